' Part of the small stand-in for System.Data.OleDb (see OleDb.vb): turns the Access (Jet) SQL the program sends into
' SQLite SQL, converts values the way Jet stores and returns them, and supplies the Access functions the SQL calls.
Imports System.Globalization
Imports System.Text
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>One token of a statement. Kind: W word, Q identifier, S string, N number, P parameter, D #date#,
    ''' O operator, G parenthesised group (Items).</summary>
    Friend NotInheritable Class SqlTok
        Public Kind As Char
        Public Text As String
        ''' <summary>
        ''' Filled only for G tokens, by Group; every other kind leaves it Nothing.
        ''' </summary>
        Public Items As List(Of SqlTok)
        Public Sub New(kind As Char, text As String)
            Me.Kind = kind
            Me.Text = text
        End Sub
        ''' <summary>
        ''' Kind must match exactly while the text is compared without case, so Is_("W"c, "select")
        ''' also matches SELECT; every keyword and operator test below goes through it.
        ''' </summary>
        Public Function Is_(kind As Char, text As String) As Boolean
            Return Me.Kind = kind AndAlso String.Equals(Me.Text, text, StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    ''' <summary>A statement ready for SQLite: Params is the number of distinct placeholders (@p0, @p1 ...), Targets
    ''' names for a placeholder the table and column it is written to (or Nothing).</summary>
    Friend NotInheritable Class SqlPlan
        ''' <summary>
        ''' Left Nothing when NoOp is set, because Translate returns before emitting anything.
        ''' </summary>
        Public Sql As String
        Public Params As Integer
        ''' <summary>
        ''' Translate puts one Nothing here for each parameter, so FindTargets can fill a slot by
        ''' its placeholder number; a slot stays Nothing when its placeholder is not written
        ''' straight into a column.
        ''' </summary>
        Public Targets As New List(Of String())
        ''' <summary>
        ''' Set for CREATE, ALTER and DROP, which skip parameter numbering and every DML rewrite.
        ''' </summary>
        Public Ddl As Boolean
        Public NoOp As Boolean
    End Class

    ''' <summary>
    ''' Every member is Shared. Translate turns a statement into a SqlPlan through Lex, the token
    ''' rewrites and Emit. The value helpers convert parameters and stored values. The Acc* classes
    ''' below call its Access-function helpers from inside SQLite.
    ''' </summary>
    Friend NotInheritable Class AccessSql
        ''' <summary>
        ''' Used only by IsAtom: a W token in this set is not an operand, so Plus stops its search
        ''' for a + operand at words such as WHERE, AS or THEN.
        ''' </summary>
        Private Shared ReadOnly Keywords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "SELECT", "DISTINCT", "FROM", "WHERE", "AND", "OR", "NOT", "AS", "ON", "SET", "BY", "GROUP", "ORDER", "HAVING",
            "LIKE", "IN", "IS", "BETWEEN", "THEN", "ELSE", "WHEN", "CASE", "END", "DESC", "ASC", "LIMIT", "VALUES", "INTO",
            "UPDATE", "DELETE", "INSERT", "JOIN", "INNER", "LEFT", "RIGHT", "OUTER", "EXISTS", "UNION", "ALL", "TOP", "COLLATE"}
        ' Access functions the statements call, by the SQLite function that does the work.
        Private Shared ReadOnly Functions As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
            {"Mid", "substr"}, {"UCase", "upper"}, {"Len", "length"}, {"Left", "acc_left"}, {"Right", "acc_right"},
            {"Format", "acc_format"}, {"Month", "acc_month"}, {"Year", "acc_year"}, {"Round", "acc_round"},
            {"CDate", "acc_cdate"}}
        ''' <summary>
        ''' Every date takes this text form in the SQLite file: DateLiteral, Bindable and acc_cdate
        ''' write it, and ParseDate and TypeOfValues read it. With four-digit years, text order is
        ''' date order, so comparisons and sorting on it work as text.
        ''' </summary>
        Friend Const IsoFormat As String = "yyyy-MM-dd HH:mm:ss"

        ' ---------------------------------------------------------------- reading the statement

        Private Shared Function Lex(sql As String) As List(Of SqlTok)
            ' One left-to-right scan in which each branch leaves i on the first character after
            ' its token. An unterminated quote, bracket or #date runs to the end of the text
            ' instead of failing.
            Dim toks As New List(Of SqlTok)
            Dim i As Integer = 0
            Dim n As Integer = sql.Length
            While i < n
                Dim c As Char = sql(i)
                If Char.IsWhiteSpace(c) Then
                    i += 1
                ElseIf c = "'"c OrElse c = """"c Then
                    ' Access reads both '...' and "..." as text; a doubled quote stands for one.
                    Dim sb As New StringBuilder
                    i += 1
                    While i < n
                        If sql(i) = c Then
                            If i + 1 < n AndAlso sql(i + 1) = c Then
                                sb.Append(c)
                                i += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        sb.Append(sql(i))
                        i += 1
                    End While
                    ' Steps past the closing quote, or past the end when there is none, which ends
                    ' the scan.
                    i += 1
                    toks.Add(New SqlTok("S"c, sb.ToString))
                ElseIf c = "["c OrElse c = "#"c Then
                    Dim close As Char = If(c = "["c, "]"c, "#"c)
                    Dim j As Integer = sql.IndexOf(close, i + 1)
                    If j < 0 Then j = n
                    ' [name] becomes Q and #date# becomes D, each keeping the raw text between its
                    ' marks.
                    toks.Add(New SqlTok(If(c = "["c, "Q"c, "D"c), sql.Substring(i + 1, j - i - 1)))
                    i = j + 1
                ElseIf c = "?"c Then
                    ' Each ? is its own token; Translate later gives each one a new number.
                    toks.Add(New SqlTok("P"c, "?"))
                    i += 1
                ElseIf c = "@"c OrElse Char.IsLetter(c) OrElse c = "_"c OrElse Char.IsDigit(c) OrElse
                        (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1)) AndAlso
                         (toks.Count = 0 OrElse toks(toks.Count - 1).Kind = "O"c)) Then
                    ' A leading dot starts a number only where an operand is expected (first token
                    ' or after an operator), so .5 is a number while the dot in T.col stays an
                    ' operator.
                    Dim j As Integer = i + 1
                    Dim number As Boolean = Char.IsDigit(c) OrElse c = "."c
                    ' Only a token that began with a digit or a dot may take in further dots, so
                    ' 1.5 is one token while abc.def splits into abc, the operator ., and def.
                    While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c OrElse
                                         (number AndAlso sql(j) = "."c))
                        j += 1
                    End While
                    Dim word As String = sql.Substring(i, j - i)
                    If c = "@"c Then
                        ' @name keeps its @; Translate matches repeated names without case.
                        toks.Add(New SqlTok("P"c, word))
                    ElseIf number Then
                        ' A name such as 2XL (a size column) is an identifier, not a number.
                        Dim d As Double
                        ' Read with the invariant culture, so the decimal mark is a dot whatever
                        ' the regional settings are.
                        toks.Add(New SqlTok(If(Double.TryParse(word, NumberStyles.Float, CultureInfo.InvariantCulture, d), "N"c, "Q"c), word))
                    Else
                        ' Keywords, column names and function names are all W here; the later
                        ' steps tell them apart.
                        toks.Add(New SqlTok("W"c, word))
                    End If
                    i = j
                Else
                    ' Two-character operators are tried first so that <> stays one token; every
                    ' other character, including ; , ( ) and ., becomes a one-character O.
                    Dim two As String = If(i + 1 < n, sql.Substring(i, 2), "")
                    If two = "<>" OrElse two = "<=" OrElse two = ">=" OrElse two = "!=" OrElse two = "||" Then
                        toks.Add(New SqlTok("O"c, two))
                        i += 2
                    Else
                        toks.Add(New SqlTok("O"c, c.ToString))
                        i += 1
                    End If
                End If
            End While
            Return toks
        End Function

        ' ---------------------------------------------------------------- Access SQL to SQLite

        Public Shared Function Translate(sql As String) As SqlPlan
            Dim plan As New SqlPlan
            ' Trailing semicolons are dropped so that the last token is the real end of the
            ' statement for the appended LIMIT and for the end checks in UpdateJoin and
            ' FindTargets.
            Dim t As List(Of SqlTok) = Lex(sql)
            While t.Count > 0 AndAlso t(t.Count - 1).Is_("O"c, ";")
                t.RemoveAt(t.Count - 1)
            End While
            ' The first word decides which path the statement takes; an empty statement gives ""
            ' and goes the DML way.
            Dim first As String = If(t.Count > 0, t(0).Text.ToUpperInvariant, "")
            If first = "CREATE" OrElse first = "ALTER" OrElse first = "DROP" Then
                plan.Ddl = True
                ' In ALTER TABLE name ALTER COLUMN ..., token 3 is the second ALTER, which marks a
                ' change of a column's type.
                If first = "ALTER" AndAlso t.Count > 4 AndAlso t(3).Is_("W"c, "ALTER") Then
                    ' SQLite cannot change a column's type; the program asks for it only when the type differs.
                    plan.NoOp = True
                    Return plan
                End If
                ' DDL is emitted without COLLATE NOCASE after literals, so DEFAULT values and the
                ' like stay plain.
                plan.Sql = Emit(Ddl(t), False)
                Return plan
            End If

            ' Placeholders: every ? is a new one; a repeated @name is one parameter, as in Jet.
            Dim names As New List(Of String)
            Dim out As New List(Of SqlTok)
            ' depth counts open parentheses. clause and limit are kept per depth, so a subquery's
            ' own SELECT, WHERE or TOP leaves the outer statement's state alone.
            Dim depth As Integer = 0
            Dim clause As New Dictionary(Of Integer, String)
            Dim limit As New Dictionary(Of Integer, String)
            ' The outer level starts in the clause named by the first word, so a plain SELECT is
            ' already in its select list and an UPDATE reaches SET later.
            clause(0) = first
            For i As Integer = 0 To t.Count - 1
                Dim k As SqlTok = t(i)
                Dim nxt As SqlTok = If(i + 1 < t.Count, t(i + 1), Nothing)
                Dim prev As SqlTok = If(out.Count > 0, out(out.Count - 1), Nothing)
                Select Case k.Kind
                    Case "P"c
                        ' names holds one entry per placeholder number: "" for each ?, and the
                        ' name for each new @name. For example, @a, ?, @A become @p0, @p1, @p0,
                        ' and Params is 2.
                        Dim idx As Integer = If(k.Text = "?", -1, names.FindIndex(Function(x) String.Equals(x, k.Text, StringComparison.OrdinalIgnoreCase)))
                        If idx < 0 Then
                            names.Add(If(k.Text = "?", "", k.Text))
                            idx = names.Count - 1
                        End If
                        out.Add(New SqlTok("P"c, "@p" & idx))
                        Continue For
                    Case "D"c
                        ' The literal becomes ISO text, which compares correctly with the ISO text
                        ' stored for dates.
                        out.Add(New SqlTok("S"c, DateLiteral(k.Text)))
                        Continue For
                    Case "Q"c
                        Dim dot As Integer = k.Text.IndexOf("."c)
                        If dot > 0 AndAlso Not Char.IsDigit(k.Text(0)) AndAlso dot + 1 < k.Text.Length AndAlso Not Char.IsDigit(k.Text(dot + 1)) Then
                            ' [Table.Column] names that column; in a select list Jet also calls the result so. [CGST 2.5%] is one name.
                            out.Add(New SqlTok("Q"c, k.Text.Substring(0, dot)))
                            out.Add(New SqlTok("O"c, "."))
                            out.Add(New SqlTok("Q"c, k.Text.Substring(dot + 1)))
                            ' Only a name that stands alone as a select item (followed by a comma,
                            ' FROM or the end) gets AS [Table.Column]. So SELECT [T.Qty] FROM T
                            ' yields a result column named T.Qty, while the same name in WHERE
                            ' stays plain.
                            If clause(depth) = "SELECT" AndAlso (nxt Is Nothing OrElse nxt.Is_("O"c, ",") OrElse nxt.Is_("W"c, "FROM")) Then
                                out.Add(New SqlTok("W"c, "AS"))
                                out.Add(New SqlTok("Q"c, k.Text))
                            End If
                            Continue For
                        End If
                    Case "N"c
                        ' UPDATE tmpSizewise SET 32=@Quantity: a size column named by a number.
                        If nxt IsNot Nothing AndAlso nxt.Is_("O"c, "=") AndAlso prev IsNot Nothing AndAlso clause(depth) = "SET" AndAlso
                                (prev.Is_("W"c, "SET") OrElse prev.Is_("O"c, ",")) Then
                            ' Emitted quoted, so SQLite reads 32 as a column name rather than the
                            ' number 32.
                            out.Add(New SqlTok("Q"c, k.Text))
                            Continue For
                        End If
                    Case "W"c
                        Dim u As String = k.Text.ToUpperInvariant
                        Select Case u
                            Case "SELECT", "FROM", "WHERE", "SET", "VALUES", "GROUP", "ORDER", "HAVING", "ON"
                                ' Records which clause the current depth is in; TOP handling, the
                                ' SET test for numbered columns and FindTargets' shapes depend on
                                ' these words.
                                clause(depth) = u
                            Case "TRANSACTION"
                                ' Emitted as a quoted identifier, so SQLite reads TRANSACTION as a
                                ' name rather than as its keyword.
                                out.Add(New SqlTok("Q"c, k.Text))
                                Continue For
                            Case "TOP"
                                ' TOP n in a select list is dropped here and n is saved for this
                                ' depth. A LIMIT n is emitted at the matching ) or, at depth 0,
                                ' after the last token, so SELECT TOP 5 * FROM T ORDER BY x
                                ' becomes SELECT * FROM T ORDER BY x LIMIT 5.
                                If nxt IsNot Nothing AndAlso nxt.Kind = "N"c AndAlso clause(depth) = "SELECT" Then
                                    limit(depth) = nxt.Text
                                    i += 1
                                    Continue For
                                End If
                            Case "CDATE"
                                ' CDate(#...#) around a lone date literal is folded into the ISO
                                ' text itself; every other CDate call goes to acc_cdate through
                                ' the Functions table.
                                If nxt IsNot Nothing AndAlso nxt.Is_("O"c, "(") AndAlso i + 3 < t.Count AndAlso t(i + 2).Kind = "D"c AndAlso t(i + 3).Is_("O"c, ")") Then
                                    out.Add(New SqlTok("S"c, DateLiteral(t(i + 2).Text)))
                                    i += 3
                                    Continue For
                                End If
                        End Select
                        ' A name counts as a call only when ( follows it, so a column called Left
                        ' or Month is left as it is.
                        If nxt IsNot Nothing AndAlso nxt.Is_("O"c, "(") AndAlso Functions.ContainsKey(k.Text) Then
                            out.Add(New SqlTok("W"c, Functions(k.Text)))
                            Continue For
                        End If
                    Case "O"c
                        Select Case k.Text
                            Case "("
                                ' Each ( opens a fresh level with no clause and no pending TOP.
                                depth += 1
                                clause(depth) = ""
                                limit.Remove(depth)
                            Case ")"
                                ' The LIMIT saved for this level's TOP goes before the ), which is
                                ' added below, so it stays inside the subquery.
                                If limit.ContainsKey(depth) Then
                                    out.Add(New SqlTok("W"c, "LIMIT"))
                                    out.Add(New SqlTok("N"c, limit(depth)))
                                    limit.Remove(depth)
                                End If
                                depth -= 1
                            Case "*"
                                ' DELETE * FROM
                                If prev IsNot Nothing AndAlso prev.Is_("W"c, "DELETE") Then Continue For
                            Case "/"
                                ' Access divides in floating point, also for whole numbers.
                                out.Add(New SqlTok("O"c, "*"))
                                out.Add(New SqlTok("N"c, "1.0"))
                        End Select
                End Select
                ' Every token not consumed or replaced above is copied unchanged.
                out.Add(k)
            Next
            ' A TOP at the outer level gets its LIMIT after the last token, after any ORDER BY,
            ' where SQLite expects it.
            If limit.ContainsKey(0) Then
                out.Add(New SqlTok("W"c, "LIMIT"))
                out.Add(New SqlTok("N"c, limit(0)))
            End If
            plan.Params = names.Count
            For i As Integer = 0 To names.Count - 1
                plan.Targets.Add(Nothing)
            Next

            ' Order matters here. UpdateJoin and FindTargets work on the flat list, and
            ' FindTargets needs the @pN names made above. Group then nests the parentheses so that
            ' Plus and Aliases can treat each ( ) as one operand. Plus runs before Aliases, so an
            ' expression that Aliases copies already holds its acc_plus calls.
            out = UpdateJoin(out)
            FindTargets(out, plan)
            Dim tree As List(Of SqlTok) = Group(out, 0)
            Plus(tree)
            Aliases(tree)
            plan.Sql = Emit(tree, True)
            Return plan
        End Function

        ''' <summary>UPDATE A INNER JOIN B ON c SET A.x = ... [WHERE w] becomes UPDATE A SET x = ... FROM B WHERE c [AND (w)].</summary>
        Private Shared Function UpdateJoin(t As List(Of SqlTok)) As List(Of SqlTok)
            ' Handles only the exact shape UPDATE A INNER JOIN B ON ...: A is token 1, B is token
            ' 4, and the ON condition starts at token 6. Any other statement comes back unchanged.
            If t.Count < 8 OrElse Not t(0).Is_("W"c, "UPDATE") OrElse Not t(2).Is_("W"c, "INNER") OrElse Not t(3).Is_("W"c, "JOIN") OrElse Not t(5).Is_("W"c, "ON") Then Return t
            Dim a As String = t(1).Text
            ' The first SET, and then the first WHERE after it, are found at parenthesis depth 0,
            ' so the words inside a subquery do not count; whereAt stays at the end when there is
            ' no WHERE.
            Dim setAt As Integer = -1, whereAt As Integer = t.Count, depth As Integer = 0
            For i As Integer = 6 To t.Count - 1
                If t(i).Is_("O"c, "(") Then depth += 1
                If t(i).Is_("O"c, ")") Then depth -= 1
                If depth = 0 AndAlso setAt < 0 AndAlso t(i).Is_("W"c, "SET") Then setAt = i
                If depth = 0 AndAlso setAt >= 0 AndAlso t(i).Is_("W"c, "WHERE") Then
                    whereAt = i
                    Exit For
                End If
            Next
            If setAt < 0 Then Return t
            Dim r As New List(Of SqlTok) From {t(0), t(1), t(setAt)}
            For i As Integer = setAt + 1 To whereAt - 1
                ' SQLite names the column to set without its table.
                If (i = setAt + 1 OrElse t(i - 1).Is_("O"c, ",")) AndAlso String.Equals(t(i).Text, a, StringComparison.OrdinalIgnoreCase) AndAlso
                        i + 1 < whereAt AndAlso t(i + 1).Is_("O"c, ".") Then
                    ' Skips A and the dot; the column name after them is copied on the next pass,
                    ' so A.Qty = B.Qty becomes Qty = B.Qty.
                    i += 1
                    Continue For
                End If
                r.Add(t(i))
            Next
            r.Add(New SqlTok("W"c, "FROM"))
            r.Add(t(4))
            r.Add(New SqlTok("W"c, "WHERE"))
            ' The ON condition, tokens 6 up to SET, becomes the WHERE condition.
            r.AddRange(t.GetRange(6, setAt - 6))
            ' The original WHERE is kept in parentheses after AND, so an OR inside it cannot
            ' loosen the join condition.
            If whereAt < t.Count Then
                r.Add(New SqlTok("W"c, "AND"))
                r.Add(New SqlTok("O"c, "("))
                r.AddRange(t.GetRange(whereAt + 1, t.Count - whereAt - 1))
                r.Add(New SqlTok("O"c, ")"))
            End If
            Return r
        End Function

        ''' <summary>Notes the column a lone placeholder is written to (INSERT INTO T (cols) VALUES (...), UPDATE T SET
        ''' col=@p), so that its value can be stored as Jet would convert it for that column.</summary>
        Private Shared Sub FindTargets(t As List(Of SqlTok), plan As SqlPlan)
            ' Neither shape fits in fewer than four tokens.
            If t.Count < 4 Then Return
            ' In INSERT INTO T (c1, c2) VALUES (...), the column names are read up to the first ),
            ' and the values are counted by top-level commas so that the nth value pairs with the
            ' nth column.
            If t(0).Is_("W"c, "INSERT") AndAlso t(1).Is_("W"c, "INTO") AndAlso t(3).Is_("O"c, "(") Then
                Dim table As String = t(2).Text
                Dim cols As New List(Of String)
                Dim i As Integer = 4
                While i < t.Count AndAlso Not t(i).Is_("O"c, ")")
                    ' Any token that is not an operator is taken as a column name; the commas are
                    ' skipped.
                    If t(i).Kind <> "O"c Then cols.Add(t(i).Text)
                    i += 1
                End While
                If i + 2 >= t.Count OrElse Not t(i + 1).Is_("W"c, "VALUES") OrElse Not t(i + 2).Is_("O"c, "(") Then Return
                i += 3
                Dim col As Integer = 0, depth As Integer = 0
                ' Stops once every column has had its value; i + 1 < t.Count leaves room to look
                ' at the token after the current one.
                While i + 1 < t.Count AndAlso col < cols.Count
                    If t(i).Is_("O"c, "(") Then depth += 1
                    If t(i).Is_("O"c, ")") Then depth -= 1
                    ' Only a placeholder that is the whole value, between ( or , and , or ), gets
                    ' a target; @p0 + 1 or a placeholder inside a nested call gets none.
                    If depth = 0 AndAlso t(i).Kind = "P"c AndAlso (t(i + 1).Is_("O"c, ",") OrElse t(i + 1).Is_("O"c, ")")) AndAlso
                            (t(i - 1).Is_("O"c, ",") OrElse t(i - 1).Is_("O"c, "(")) Then
                        ' After Translate, each P token reads @pN, so Substring(2) gives the slot
                        ' N.
                        plan.Targets(CInt(t(i).Text.Substring(2))) = New String() {table, cols(col)}
                    End If
                    If depth = 0 AndAlso t(i).Is_("O"c, ",") Then col += 1
                    i += 1
                End While
            ElseIf t(0).Is_("W"c, "UPDATE") AndAlso t(2).Is_("W"c, "SET") Then
                ' In UPDATE T SET c = @p, ..., each col = lone placeholder in the SET list is
                ' paired with T and c. The scan stops at WHERE, or at FROM after UpdateJoin, and
                ' stops two tokens short of the end so that i + 2 exists.
                For i As Integer = 3 To t.Count - 3
                    If t(i).Is_("W"c, "WHERE") OrElse t(i).Is_("W"c, "FROM") Then Exit For
                    If t(i + 1).Is_("O"c, "=") AndAlso t(i + 2).Kind = "P"c AndAlso (t(i - 1).Is_("W"c, "SET") OrElse t(i - 1).Is_("O"c, ",")) AndAlso
                            (i + 3 = t.Count OrElse t(i + 3).Is_("O"c, ",") OrElse t(i + 3).Is_("W"c, "WHERE")) Then
                        plan.Targets(CInt(t(i + 2).Text.Substring(2))) = New String() {t(1).Text, t(i).Text}
                    End If
                Next
            End If
        End Sub

        Private Shared Function Group(t As List(Of SqlTok), ByRef i As Integer) As List(Of SqlTok)
            ' Nests the tokens by parentheses: each ( ... ) becomes one G token whose Items hold
            ' its contents without the marks, and Emit puts the marks back. i is passed ByRef so
            ' the caller resumes after the ). An unmatched ) ends the current level early, and an
            ' unclosed ( runs to the end.
            Dim r As New List(Of SqlTok)
            While i < t.Count
                Dim k As SqlTok = t(i)
                i += 1
                If k.Is_("O"c, "(") Then
                    Dim g As New SqlTok("G"c, "")
                    g.Items = Group(t, i)
                    r.Add(g)
                ElseIf k.Is_("O"c, ")") Then
                    Return r
                Else
                    r.Add(k)
                End If
            End While
            Return r
        End Function

        Private Shared Function IsAtom(k As SqlTok) As Boolean
            ' Anything but an operator or a listed keyword is an operand, so names, literals,
            ' placeholders, groups and function names all count.
            Return k.Kind <> "O"c AndAlso Not (k.Kind = "W"c AndAlso Keywords.Contains(k.Text))
        End Function

        Private Shared Function IsTight(k As SqlTok) As Boolean
            ' These operators bind tighter than +, together with the dot of T.col, so Plus keeps
            ' a*b or T.col whole as one operand.
            Return k.Kind = "O"c AndAlso (k.Text = "*" OrElse k.Text = "/" OrElse k.Text = "%" OrElse k.Text = ".")
        End Function

        ''' <summary>Access's + joins text and adds numbers, by the values it meets; a + b becomes acc_plus(a, b).</summary>
        Private Shared Sub Plus(t As List(Of SqlTok))
            ' Groups are rewritten first, inner ones before outer, so a + inside parentheses is
            ' handled at its own level.
            For Each k As SqlTok In t
                If k.Kind = "G"c Then Plus(k.Items)
            Next
            Dim p As Integer = 0
            While p < t.Count
                If Not t(p).Is_("O"c, "+") Then
                    p += 1
                    Continue While
                End If
                ' Left operand: back over tighter operators and - (same level, to the left).
                Dim s As Integer = p - 1
                ' A + with no operand to its left, such as a unary plus or one right after a
                ' keyword, is left as it is.
                If s < 0 OrElse Not IsAtom(t(s)) Then
                    p += 1
                    Continue While
                End If
                Do
                    ' A group after a word is a function call, so the name and its argument group
                    ' are taken together.
                    If t(s).Kind = "G"c AndAlso s > 0 AndAlso t(s - 1).Kind = "W"c AndAlso IsAtom(t(s - 1)) Then s -= 1
                    ' Extends left over tighter operators and over -, so a - b + c becomes
                    ' acc_plus(a - b, c), which keeps Access's left-to-right order.
                    If s >= 2 AndAlso (IsTight(t(s - 1)) OrElse t(s - 1).Is_("O"c, "-")) AndAlso IsAtom(t(s - 2)) Then
                        s -= 2
                    ElseIf s >= 1 AndAlso t(s - 1).Is_("O"c, "-") Then
                        ' A minus with no operand before it is the operand's sign: -a + b becomes
                        ' acc_plus(-a, b).
                        s -= 1
                        Exit Do
                    Else
                        Exit Do
                    End If
                Loop
                ' Right operand: forward over tighter operators only.
                Dim e As Integer = p + 1
                ' Signs right after the + are skipped and end up in the right operand, so a + -b
                ' passes -b.
                While e < t.Count AndAlso (t(e).Is_("O"c, "-") OrElse t(e).Is_("O"c, "+"))
                    e += 1
                End While
                If e >= t.Count OrElse Not IsAtom(t(e)) Then
                    p += 1
                    Continue While
                End If
                Do
                    If t(e).Kind = "W"c AndAlso e + 1 < t.Count AndAlso t(e + 1).Kind = "G"c Then e += 1
                    ' The right side takes only a call and tighter operators, so a + b * c passes
                    ' b * c, while a + b - c gives acc_plus(a, b) - c.
                    If e + 2 < t.Count AndAlso IsTight(t(e + 1)) AndAlso IsAtom(t(e + 2)) Then
                        e += 2
                    Else
                        Exit Do
                    End If
                Loop
                ' The two operands are joined by a comma inside a new group, so Emit writes
                ' acc_plus (left , right).
                Dim args As New SqlTok("G"c, "")
                args.Items = t.GetRange(s, p - s)
                args.Items.Add(New SqlTok("O"c, ","))
                args.Items.AddRange(t.GetRange(p + 1, e - p))
                t.RemoveRange(s, e - s + 1)
                t.Insert(s, New SqlTok("W"c, "acc_plus"))
                t.Insert(s + 1, args)
                ' Scanning resumes after the new call, so a following + takes the whole call as
                ' its left operand: a + b + c becomes acc_plus(acc_plus(a, b), c).
                p = s + 2
            End While
        End Sub

        ''' <summary>Access lets a select list use an alias made earlier in it, as in (SELECT ...) AS tQuantity,
        ''' (tQuantity*PurRate) AS TotalAmount; SQLite gets the aliased expression there instead.</summary>
        Private Shared Sub Aliases(t As List(Of SqlTok))
            ' Nested groups are done first, so each subquery keeps its own set of aliases.
            For Each k As SqlTok In t
                If k.Kind = "G"c Then Aliases(k.Items)
            Next
            If t.Count = 0 OrElse Not t(0).Is_("W"c, "SELECT") Then Return
            Dim known As New Dictionary(Of String, List(Of SqlTok))(StringComparer.OrdinalIgnoreCase)
            Dim start As Integer = If(t.Count > 1 AndAlso t(1).Is_("W"c, "DISTINCT"), 2, 1)
            ' Walks the select list one item at a time. Each item ends at a top-level comma, at
            ' FROM or at the end of the list, and start marks the item's first token; a group
            ' counts as one token, so commas inside it are not seen.
            For i As Integer = start To t.Count
                If i < t.Count AndAlso Not t(i).Is_("O"c, ",") AndAlso Not t(i).Is_("W"c, "FROM") Then Continue For
                ' Earlier aliases are put into this item before its own alias is recorded, so an
                ' item never uses its own alias.
                If known.Count > 0 Then UseAliases(t, start, i - 1, known)
                ' An alias that shadows a column its own expression uses (SUM(Amount) AS Amount) is left alone.
                If i - start >= 3 AndAlso t(i - 2).Is_("W"c, "AS") AndAlso Not Uses(t.GetRange(start, i - 2 - start), t(i - 1).Text) Then
                    known(t(i - 1).Text) = t.GetRange(start, i - 2 - start)
                End If
                If i = t.Count OrElse t(i).Is_("W"c, "FROM") Then Exit For
                start = i + 1
            Next
        End Sub

        ''' <summary>
        ''' Searches nested groups too, without case, for the name as a plain word or a bracketed
        ''' name.
        ''' </summary>
        Private Shared Function Uses(t As List(Of SqlTok), name As String) As Boolean
            For Each k As SqlTok In t
                If k.Kind = "G"c AndAlso Uses(k.Items, name) Then Return True
                If (k.Kind = "W"c OrElse k.Kind = "Q"c) AndAlso String.Equals(k.Text, name, StringComparison.OrdinalIgnoreCase) Then Return True
            Next
            Return False
        End Function

        Private Shared Sub UseAliases(t As List(Of SqlTok), first As Integer, last As Integer, known As Dictionary(Of String, List(Of SqlTok)))
            For i As Integer = first To last
                Dim k As SqlTok = t(i)
                ' Goes down into parentheses but not into a subquery, which has names of its own.
                If k.Kind = "G"c AndAlso Not (k.Items.Count > 0 AndAlso k.Items(0).Is_("W"c, "SELECT")) Then
                    UseAliases(k.Items, 0, k.Items.Count - 1, known)
                ElseIf k.Kind = "W"c AndAlso known.ContainsKey(k.Text) AndAlso Not (i > 0 AndAlso t(i - 1).Is_("O"c, ".")) AndAlso
                        Not (i + 1 < t.Count AndAlso t(i + 1).Is_("O"c, ".")) AndAlso Not (i > 0 AndAlso t(i - 1).Is_("W"c, "AS")) Then
                    ' Only a plain word is replaced: not either side of a dot, and not the name
                    ' after AS. The replacement is a group, so Emit writes the expression in
                    ' parentheses and tQuantity*PurRate keeps its precedence.
                    Dim g As New SqlTok("G"c, "")
                    g.Items = known(k.Text)
                    t(i) = g
                End If
            Next
        End Sub

        ''' <summary>Access DDL types as declared types the reader maps back: Number (Double), Integer/Long (Long
        ''' Integer), Currency, Text(n) (compared without case), Date/Time.</summary>
        Private Shared Function Ddl(t As List(Of SqlTok)) As List(Of SqlTok)
            Dim r As New List(Of SqlTok)
            For i As Integer = 0 To t.Count - 1
                Dim k As SqlTok = t(i)
                Dim prev As SqlTok = If(r.Count > 0, r(r.Count - 1), Nothing)
                ' COLUMN is dropped everywhere and put back only after ADD.
                If k.Is_("W"c, "COLUMN") Then Continue For
                ' A column name is the token after ADD or, in CREATE, after ( or , past the table
                ' name (i > 3). It is quoted, so names such as 32 or 2XL are valid.
                If prev IsNot Nothing AndAlso k.Kind <> "O"c AndAlso (prev.Is_("W"c, "ADD") OrElse
                        (t(0).Is_("W"c, "CREATE") AndAlso i > 3 AndAlso (prev.Is_("O"c, "(") OrElse prev.Is_("O"c, ",")))) Then
                    ' a column name
                    If prev.Is_("W"c, "ADD") Then r.Add(New SqlTok("W"c, "COLUMN"))
                    r.Add(New SqlTok("Q"c, k.Text))
                    Continue For
                End If
                ' A type word counts as one only when it follows a column name just emitted as Q.
                If k.Kind = "W"c AndAlso prev IsNot Nothing AndAlso prev.Kind = "Q"c Then
                    Select Case k.Text.ToUpperInvariant
                        Case "TEXT", "CHAR", "VARCHAR", "MEMO", "STRING"
                            r.Add(New SqlTok("W"c, "TEXT"))
                            ' The length in Text(50) is kept: the three tokens ( 50 ) are copied
                            ' and skipped.
                            If i + 3 < t.Count AndAlso t(i + 1).Is_("O"c, "(") AndAlso t(i + 3).Is_("O"c, ")") Then
                                r.AddRange(t.GetRange(i + 1, 3))
                                i += 3
                            End If
                            ' With COLLATE NOCASE on the column, comparisons and sorting on it
                            ' ignore case.
                            r.Add(New SqlTok("W"c, "COLLATE"))
                            r.Add(New SqlTok("W"c, "NOCASE"))
                            Continue For
                        Case "DATE", "TIME", "DATETIME"
                            r.Add(New SqlTok("W"c, "DATETIME"))
                            ' Date/Time lexes as Date, /, Time; the / and Time are skipped.
                            If i + 2 < t.Count AndAlso t(i + 1).Is_("O"c, "/") AndAlso t(i + 2).Is_("W"c, "TIME") Then i += 2
                            Continue For
                        Case "NUMBER", "DOUBLE", "FLOAT", "SINGLE"
                            ' Written as NUMBER so that TypeOfDeclared reads the column back as
                            ' Double.
                            r.Add(New SqlTok("W"c, "NUMBER"))
                            Continue For
                        Case "INTEGER", "LONG", "INT", "SHORT", "BYTE", "YESNO", "BIT", "COUNTER"
                            ' LONG is the declared name for every Access whole-number type here,
                            ' and TypeOfDeclared reads it back as Integer.
                            r.Add(New SqlTok("W"c, "LONG"))
                            Continue For
                    End Select
                End If
                r.Add(k)
            Next
            Return r
        End Function

        Private Shared Function Emit(t As List(Of SqlTok), dml As Boolean) As String
            Dim sb As New StringBuilder
            For Each k As SqlTok In t
                ' Tokens are joined by single spaces; SQLite reads T . col and acc_plus (a , b) as
                ' it would without them.
                If sb.Length > 0 Then sb.Append(" "c)
                Select Case k.Kind
                    Case "G"c
                        sb.Append("(").Append(Emit(k.Items, dml)).Append(")")
                    Case "Q"c
                        ' A quote inside a name is doubled, the SQL way of escaping it.
                        sb.Append(""""c).Append(k.Text.Replace("""", """""")).Append(""""c)
                    Case "S"c
                        sb.Append("'"c).Append(k.Text.Replace("'", "''")).Append("'"c)
                        ' Access compares text without regard to case.
                        If dml Then sb.Append(" COLLATE NOCASE")
                    Case "P"c
                        sb.Append(k.Text)
                        ' Placeholders get the clause too, so col = @p0 ignores case when text is
                        ' bound.
                        If dml Then sb.Append(" COLLATE NOCASE")
                    Case Else
                        sb.Append(k.Text)
                End Select
            Next
            Return sb.ToString
        End Function

        ' ---------------------------------------------------------------- dates

        ''' <summary>#a/b/c [time]#: year first when a has four digits; otherwise month first when that makes a valid
        ''' date, else day first (the Jet rule). Separators / - . all count.</summary>
        Friend Shared Function DateLiteral(text As String) As String
            Dim s As String = text.Trim
            Dim datePart As String = s, timePart As String = ""
            ' The first space splits the date from the time.
            Dim sp As Integer = s.IndexOf(" "c)
            If sp > 0 Then
                datePart = s.Substring(0, sp)
                timePart = s.Substring(sp + 1).Trim
            End If
            ' A literal with only a time keeps the day 1899-12-30, Access's day zero.
            Dim d As Date = New Date(1899, 12, 30)
            If datePart.Contains(":") Then
                ' A colon in the first part means the whole literal is a time, as in #10:30#.
                timePart = s
            Else
                Dim p() As String = datePart.Split("/"c, "-"c, "."c)
                ' Any count of parts other than three leaves the date at day zero.
                If p.Length = 3 Then
                    Dim a As Integer = CInt(p(0)), b As Integer = CInt(p(1)), c As Integer = CInt(p(2))
                    If p(0).Length = 4 Then
                        d = New Date(a, b, c)
                    Else
                        ' Two-digit years 00 to 29 become 2000s and 30 to 99 become 1900s, so
                        ' #1/2/25# is 2 January 2025.
                        If c < 100 Then c += If(c < 30, 2000, 1900)
                        ' a <= 12 is tested first, so DaysInMonth never sees a month above 12.
                        ' #13/2/2024# has no month 13, so it becomes 13 February 2024.
                        If a <= 12 AndAlso b <= Date.DaysInMonth(c, a) Then
                            d = New Date(c, a, b)
                        Else
                            d = New Date(c, b, a)
                        End If
                    End If
                End If
            End If
            ' The time is read with the invariant culture and only its time of day is added:
            ' #2024-01-05 14:30# gives 2024-01-05 14:30:00.
            If timePart <> "" Then d = d.Add(Date.Parse(timePart, CultureInfo.InvariantCulture).TimeOfDay)
            Return d.ToString(IsoFormat, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Reads a stored or written date: the ISO text this database keeps, else the current culture's.</summary>
        Friend Shared Function ParseDate(v As Object, ByRef d As Date) As Boolean
            If TypeOf v Is Date Then
                d = CDate(v)
                Return True
            End If
            ' Numbers and other non-text values never count as dates.
            If TypeOf v IsNot String Then Return False
            Dim s As String = CStr(v).Trim
            ' The ISO forms are tried first with the invariant culture, so stored text reads the
            ' same under every regional setting; only other text falls back to the current
            ' culture.
            If Date.TryParseExact(s, {IsoFormat, "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss"}, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return True
            Return Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d)
        End Function

        ' ---------------------------------------------------------------- values

        ''' <summary>A parameter's value as OleDb hands it to Jet for its OleDbType, as SQLite binds it.</summary>
        Friend Shared Function ParamValue(p As OleDbParameter) As Object
            Dim v As Object = p.Value
            ' A parameter whose value was never set fails with Access's message, while DBNull
            ' binds as a SQL Null.
            If v Is Nothing Then Throw New OleDbException("Parameter " & p.Name & " has no default value.")
            If TypeOf v Is DBNull Then Return DBNull.Value
            ' Without a declared OleDbType the value goes through as given; with one it is
            ' converted under the current culture, so the text "5" for an Integer parameter
            ' becomes 5.
            If p.Type.HasValue Then
                Select Case p.Type.Value
                    Case OleDbType.WChar, OleDbType.VarWChar
                        v = Convert.ToString(v, CultureInfo.CurrentCulture)
                    Case OleDbType.Integer
                        v = Convert.ToInt32(v, CultureInfo.CurrentCulture)
                    Case OleDbType.Currency
                        v = Convert.ToDecimal(v, CultureInfo.CurrentCulture)
                    Case OleDbType.Date
                        v = Convert.ToDateTime(v, CultureInfo.CurrentCulture)
                End Select
            End If
            Return v
        End Function

        ''' <summary>A value as SQLite binds it: text, whole number, real, dates as ISO text, True as -1.</summary>
        Friend Shared Function Bindable(v As Object) As Object
            If TypeOf v Is String OrElse TypeOf v Is DBNull Then Return v
            ' True binds as -1, Access's value for Yes.
            If TypeOf v Is Boolean Then Return If(CBool(v), -1L, 0L)
            ' Dates bind as ISO text, so they compare with stored dates and with translated #date#
            ' literals.
            If TypeOf v Is Date Then Return CDate(v).ToString(IsoFormat, CultureInfo.InvariantCulture)
            If TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then Return Convert.ToInt64(v)
            If TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then
                Dim d As Double = Convert.ToDouble(v)
                ' A whole-valued real below 1e15 in size, well within the range where a Double
                ' holds whole numbers exactly, binds as an integer. So 5.0 binds as 5, while 2.5
                ' stays real.
                If d = Math.Floor(d) AndAlso Math.Abs(d) < 1.0E+15 Then Return CLng(d)
                Return d
            End If
            ' Any other type binds as its current-culture text.
            Return Convert.ToString(v, CultureInfo.CurrentCulture)
        End Function

        ''' <summary>Jet converts a value to the type of the column it is written to, or fails.</summary>
        Friend Shared Function ToColumn(v As Object, column As Type) As Object
            ' With no known column (no target) or a Null, the value is returned unchanged.
            If column Is Nothing OrElse TypeOf v Is DBNull Then Return v
            If column Is GetType(Date) Then
                Dim d As Date
                If TypeOf v Is String Then
                    ' Text written to a date column must read as a date, ISO first and then the
                    ' current culture, or the write fails with Access's mismatch message.
                    If Not ParseDate(v, d) Then Throw New OleDbException("Data type mismatch in criteria expression.")
                    Return d
                End If
            ElseIf column Is GetType(String) Then
                ' A date written to a text column is kept as Access shows it.
                If TypeOf v Is Date Then Return CStr(CDate(v))
            ElseIf TypeOf v Is String Then
                ' Any other column counts as numeric. Text must read as a number in the current
                ' culture, with thousands separators allowed, or the write fails: "1,250" becomes
                ' 1250 where a comma groups thousands. Values that are not text pass through.
                Dim n As Double
                If Not Double.TryParse(CStr(v), NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, n) Then
                    Throw New OleDbException("Data type mismatch in criteria expression.")
                End If
                Return n
            End If
            Return v
        End Function

        ''' <summary>The .NET type Access reports for a declared column type; Nothing for an expression.</summary>
        Friend Shared Function TypeOfDeclared(decl As String) As Type
            ' No declared type means an expression, so the type is left undecided.
            If String.IsNullOrEmpty(decl) Then Return Nothing
            Dim u As String = decl.ToUpperInvariant
            ' The prefixes are checked in this order, so DATETIME is a Date and INTEGER an
            ' Integer; a type name that matches nothing reads as String.
            If u.StartsWith("TEXT") OrElse u.StartsWith("CHAR") OrElse u.StartsWith("VARCHAR") OrElse u.StartsWith("MEMO") Then Return GetType(String)
            If u.StartsWith("CURRENCY") OrElse u.StartsWith("DECIMAL") OrElse u.StartsWith("NUMERIC") OrElse u.StartsWith("MONEY") Then Return GetType(Decimal)
            If u.StartsWith("DATE") OrElse u.StartsWith("TIME") Then Return GetType(Date)
            If u.StartsWith("NUMBER") OrElse u.StartsWith("DOUBLE") OrElse u.StartsWith("FLOAT") OrElse u.StartsWith("REAL") Then Return GetType(Double)
            If u.StartsWith("LONG") OrElse u.StartsWith("INT") OrElse u.StartsWith("SHORT") OrElse u.StartsWith("BYTE") OrElse u.StartsWith("COUNTER") Then Return GetType(Integer)
            Return GetType(String)
        End Function

        ''' <summary>A stored value as the type of its column; Nothing when it cannot be one.</summary>
        Friend Shared Function AsType(v As Object, ty As Type) As Object
            ' Nothing and DBNull both come back as DBNull.
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            Try
                If ty Is GetType(Date) Then
                    Dim d As Date
                    ' Text in a date column that reads as no date gives DBNull instead of failing.
                    If ParseDate(v, d) Then Return d
                    Return DBNull.Value
                End If
                ' Strings use the invariant culture, so a stored 2.5 reads as "2.5" under every
                ' regional setting.
                If ty Is GetType(String) Then Return Convert.ToString(v, CultureInfo.InvariantCulture)
                ' Numeric text is read with the invariant culture and then converted. "12.50" in a
                ' Currency column gives 12.5, a stored 2.7 in an Integer column gives 3, and a
                ' value too large for Int32 gives DBNull through the Catch.
                If TypeOf v Is String Then v = Double.Parse(CStr(v), NumberStyles.Float, CultureInfo.InvariantCulture)
                Return Convert.ChangeType(v, ty, CultureInfo.InvariantCulture)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is InvalidCastException
                Return DBNull.Value
            End Try
        End Function

        ''' <summary>Type of a computed column from its values: whole numbers Int32 (Int64 if larger), other numbers
        ''' Double, ISO date text DateTime, else String.</summary>
        Friend Shared Function TypeOfValues(rows As List(Of Object()), col As Integer) As Type
            Dim ty As Type = Nothing
            For Each r As Object() In rows
                Dim v As Object = r(col)
                ' Nulls have no say in the type.
                If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                Dim t As Type
                If TypeOf v Is Long Then
                    ' SQLite returns whole numbers as Int64; those that fit in Int32 count as
                    ' Integer.
                    t = If(CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue, GetType(Integer), GetType(Long))
                ElseIf TypeOf v Is Double Then
                    t = GetType(Double)
                ElseIf TypeOf v Is String AndAlso CStr(v).Length = 19 AndAlso Date.TryParseExact(CStr(v), IsoFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, Nothing) Then
                    t = GetType(Date)
                Else
                    ' Any other value, such as plain text, makes the whole column String at once.
                    Return GetType(String)
                End If
                If ty Is Nothing OrElse ty Is t Then
                    ty = t
                ElseIf (ty Is GetType(Integer) OrElse ty Is GetType(Long) OrElse ty Is GetType(Double)) AndAlso
                       (t Is GetType(Integer) OrElse t Is GetType(Long) OrElse t Is GetType(Double)) Then
                    ' Mixed numbers widen: Integer with Long gives Long, and either with Double
                    ' gives Double. So 3, 4.5 gives Double, and 3, 5000000000 gives Long.
                    ty = If(ty Is GetType(Double) OrElse t Is GetType(Double), GetType(Double), GetType(Long))
                Else
                    ' Numbers mixed with dates give String.
                    Return GetType(String)
                End If
            Next
            ' A column that is all Null, or has no rows, is String.
            Return If(ty, GetType(String))
        End Function

        ' ---------------------------------------------------------------- Access functions

        ''' <summary>The first error an Access function met in the statement running on this thread.</summary>
        <ThreadStatic> Friend Shared Failure As Exception

        Friend Shared Sub Register()
            ' Registers the eight Acc* classes by their SqliteFunction attributes; the names there
            ' must match what Translate writes (acc_plus and the values in Functions).
            For Each f As Type In {GetType(AccPlus), GetType(AccLeft), GetType(AccRight), GetType(AccFormat), GetType(AccMonth),
                                   GetType(AccYear), GetType(AccRound), GetType(AccCDate)}
                SqliteFunction.RegisterFunction(f)
            Next
        End Sub

        ''' <summary>
        ''' Covers both forms a missing value can take.
        ''' </summary>
        Friend Shared Function IsNull(v As Object) As Boolean
            Return v Is Nothing OrElse TypeOf v Is DBNull
        End Function

        ''' <summary>Access's Format for the date and time patterns the program uses (d, m, y, h, n, s; m after h is
        ''' minutes; / and : are the regional separators).</summary>
        Friend Shared Function Format(v As Object, fmt As String) As Object
            ' Null in gives Null out.
            If IsNull(v) Then Return Nothing
            Dim d As Date
            ' Only text that reads as a date is formatted as a date; numbers and other text come
            ' back as invariant text, and the pattern is ignored.
            If TypeOf v Is String AndAlso ParseDate(v, d) Then
                Dim sb As New StringBuilder
                ' The pattern is read in lower case, so D and d mean the same, and each run of one
                ' letter is handled as a whole.
                Dim f As String = fmt.ToLowerInvariant
                Dim i As Integer = 0
                Dim lastHour As Boolean = False
                Dim ampm As Boolean = f.Contains("am/pm")
                While i < f.Length
                    Dim c As Char = f(i)
                    Dim j As Integer = i
                    While j < f.Length AndAlso f(j) = c
                        j += 1
                    End While
                    Dim n As Integer = j - i
                    Select Case c
                        Case "d"c
                            ' A lone d becomes %d, because a single-letter .NET custom pattern
                            ' needs the %; dd to dddd pass on, capped at four (dddd is the weekday
                            ' name).
                            sb.Append(If(n = 1, "%d", New String("d"c, Math.Min(n, 4))))
                        Case "y"c
                            ' y and yy give a two-digit year, and longer runs give four digits.
                            sb.Append(If(n <= 2, "yy", "yyyy"))
                        Case "h"c
                            ' Hours are on the 12-hour clock only when the pattern has am/pm;
                            ' otherwise they use the 24-hour clock.
                            sb.Append(New String(If(ampm, "h"c, "H"c), Math.Min(n, 2)))
                            lastHour = True
                        Case "n"c
                            sb.Append(If(n = 1, "%m", "mm"))
                        Case "m"c
                            ' m means minutes right after an hour or just before seconds;
                            ' otherwise it is the month. So dd/mm/yyyy hh:mm becomes dd/MM/yyyy
                            ' HH:mm, with the space escaped.
                            If lastHour OrElse f.Substring(j).TrimStart(":"c).StartsWith("s") Then
                                sb.Append(If(n = 1, "%m", "mm"))
                                lastHour = False
                            Else
                                sb.Append(If(n = 1, "%M", New String("M"c, Math.Min(n, 4))))
                            End If
                        Case "s"c
                            sb.Append(If(n = 1, "%s", "ss"))
                        Case "a"c
                            ' am/pm becomes tt, the culture's AM/PM text, and its five characters
                            ' are skipped; any other a is a literal a.
                            If f.Substring(i).StartsWith("am/pm") Then
                                sb.Append("tt")
                                j = i + 5
                            Else
                                sb.Append("\a")
                            End If
                        Case "/"c, ":"c
                            sb.Append(c)
                        Case Else
                            ' Every other character is escaped so it prints as itself; the text is
                            ' taken from fmt, so a literal keeps its original case.
                            For Each ch As Char In fmt.Substring(i, n)
                                sb.Append("\"c).Append(ch)
                            Next
                    End Select
                    i = j
                End While
                ' The current culture supplies the names, the AM/PM text and the separators.
                Return d.ToString(sb.ToString, CultureInfo.CurrentCulture)
            End If
            Return Text(v)
        End Function

        Friend Shared Function DatePartOf(v As Object, part As Char) As Object
            Dim d As Date
            If IsNull(v) OrElse Not ParseDate(v, d) Then Return Nothing
            ' Returns the month for "m" and the year for any other part, as a whole number; Null,
            ' or text that reads as no date, gives Null.
            Return CLng(If(part = "m"c, d.Month, d.Year))
        End Function

        ''' <summary>Access's +: text + text joins, numbers add (numeric text counts as a number), Null gives Null.</summary>
        Friend Shared Function Add(a As Object, b As Object) As Object
            If IsNull(a) OrElse IsNull(b) Then Return Nothing
            If TypeOf a Is String AndAlso TypeOf b Is String Then Return CStr(a) & CStr(b)
            ' Two Int64s stay whole, so 2 + 3 gives 5. "2" + 3 gives 5.0 as a Double, and "a" + 3
            ' raises the mismatch, which AccFunction turns into Null plus Failure.
            If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return CLng(a) + CLng(b)
            Return Number(a) + Number(b)
        End Function

        Private Shared Function Number(v As Object) As Double
            If TypeOf v Is String Then
                Dim n As Double
                ' Numeric text is read with the invariant culture, matching the way SQLite writes
                ' numbers.
                If Double.TryParse(CStr(v), NumberStyles.Float, CultureInfo.InvariantCulture, n) Then Return n
                Throw New OleDbException("Data type mismatch in criteria expression.")
            End If
            Return Convert.ToDouble(v, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Access rounds halves to even.</summary>
        Friend Shared Function Round(v As Object) As Object
            If IsNull(v) Then Return Nothing
            ' Rounds to a whole number and returns it as a Double: 2.5 gives 2 and 3.5 gives 4.
            Return Math.Round(Number(v), MidpointRounding.ToEven)
        End Function

        Friend Shared Function Text(v As Object) As String
            ' The invariant culture makes 2.5 print as "2.5".
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function
    End Class

    ''' <summary>An Access function for SQLite. An error in it (Access's "Data type mismatch") is not thrown through
    ''' SQLite: the call gives Null and the statement reports the error when it has run (AccessSql.Failure).</summary>
    Friend MustInherit Class AccFunction
        Inherits SqliteFunction
        Public NotOverridable Overrides Function Invoke(args() As Object) As Object
            Try
                Return Calc(args)
            Catch ex As Exception
                ' Only the first error is kept; Failure is thread-static, so a statement on
                ' another thread never sees it.
                If AccessSql.Failure Is Nothing Then AccessSql.Failure = ex
                Return Nothing
            End Try
        End Function
        Protected MustOverride Function Calc(args() As Object) As Object
    End Class

    ''' <summary>
    ''' Name must match what Translate emits, and Arguments sets how many arguments SQLite accepts
    ''' for the call.
    ''' </summary>
    <SqliteFunction(Name:="acc_plus", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class AccPlus
        Inherits AccFunction
        Protected Overrides Function Calc(args() As Object) As Object
            Return AccessSql.Add(args(0), args(1))
        End Function
    End Class

    <SqliteFunction(Name:="acc_left", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class AccLeft
        Inherits AccFunction
        Protected Overrides Function Calc(args() As Object) As Object
            If AccessSql.IsNull(args(0)) Then Return Nothing
            Dim s As String = AccessSql.Text(args(0))
            ' A count above the length takes the whole text: Left("abc", 5) is "abc".
            Return s.Substring(0, Math.Min(s.Length, CInt(args(1))))
        End Function
    End Class

    <SqliteFunction(Name:="acc_right", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class AccRight
        Inherits AccFunction
        Protected Overrides Function Calc(args() As Object) As Object
            If AccessSql.IsNull(args(0)) Then Return Nothing
            Dim s As String = AccessSql.Text(args(0))
            Dim n As Integer = Math.Min(s.Length, CInt(args(1)))
            ' Takes the last n characters: Right("abcde", 2) is "de".
            Return s.Substring(s.Length - n)
        End Function
    End Class

    <SqliteFunction(Name:="acc_format", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class AccFormat
        Inherits AccFunction
        Protected Overrides Function Calc(args() As Object) As Object
            ' The pattern argument is turned into text first, so a pattern given as a number also
            ' works.
            Return AccessSql.Format(args(0), AccessSql.Text(args(1)))
        End Function
    End Class

    <SqliteFunction(Name:="acc_month", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class AccMonth
        Inherits AccFunction
        Protected Overrides Function Calc(args() As Object) As Object
            Return AccessSql.DatePartOf(args(0), "m"c)
        End Function
    End Class

    <SqliteFunction(Name:="acc_year", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class AccYear
        Inherits AccFunction
        Protected Overrides Function Calc(args() As Object) As Object
            Return AccessSql.DatePartOf(args(0), "y"c)
        End Function
    End Class

    <SqliteFunction(Name:="acc_round", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class AccRound
        Inherits AccFunction
        Protected Overrides Function Calc(args() As Object) As Object
            Return AccessSql.Round(args(0))
        End Function
    End Class

    <SqliteFunction(Name:="acc_cdate", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class AccCDate
        Inherits AccFunction
        Protected Overrides Function Calc(args() As Object) As Object
            Dim d As Date
            If AccessSql.IsNull(args(0)) OrElse Not AccessSql.ParseDate(args(0), d) Then Return Nothing
            ' Gives ISO text rather than a Date, so the result compares as text with the stored
            ' dates.
            Return d.ToString(AccessSql.IsoFormat, CultureInfo.InvariantCulture)
        End Function
    End Class

End Namespace
