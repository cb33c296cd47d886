Imports System.Data.OleDb
Imports System.Net

''' <summary>
''' Shared helpers for a Windows Forms retail program that works through the module-level OleDb
''' connection con. They cover a check of the C: volume serial against a fixed list, and query and
''' insert/update/delete builders that take field lists and "~"-joined values. They also fill combo
''' boxes and autocomplete sources, check input in text boxes, and draw labels and purchase bills
''' with GDI+. The loaders share mdiMain's PBLoad progress bar and lblCount label: each shows them
''' while loading and resets them afterwards. Every query helper expects con to be open, and only
''' GetColumnData checks this first.
''' </summary>
Module modGeneral
    ''' <summary>
    ''' Sorts ListView items by the text of one column. It plugs into ListView.ListViewItemSorter,
    ''' so every value is compared as a string.
    ''' </summary>
    Public Class ListViewItemComparer
        Implements IComparer
        ''' <summary>
        ''' Index into SubItems. Index 0 is the item's own text, and any other index picks a detail
        ''' column.
        ''' </summary>
        Private col As Integer
        Public Sub New()
            col = 0
        End Sub

        Public Sub New(ByVal column As Integer)
            col = column
        End Sub

        ''' <summary>
        ''' Uses String.Compare, which is culture-aware and case-sensitive. Numbers therefore sort
        ''' as text, so "10" comes before "9". Both objects must be ListViewItems that have a
        ''' subitem at col, or the cast or the index throws.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Return String.Compare(DirectCast(x, ListViewItem).SubItems(col).Text, DirectCast(y, ListViewItem).SubItems(col).Text)
        End Function 'IComparer.Compare

    End Class



    ''' <summary>
    ''' Volume serial strings that MatchSerialNo compares with drive C:. A field takes part only if
    ''' it is joined into the list on the first line of MatchSerialNo.
    ''' </summary>
    Public MyLaptop As String = "17986414"
    Public OfficePD As String = "87449624"
    Public OfficeD As String = "85958845"
    Public Alviren As String = "862ED48A"
    Public RedlineC As String = "63457802"
    Public Brirevel As String = "63701010"
    Public FenvinexNx As String = "49034510"
    Public Pioneer As String = "48050412"
    Public MelvivoD As String = "25121354"
    Public MelvivoClientD As String = "03416005"
    Public LordeTix As String = "38994042"
    Public AlvarenD As String = "52554555"
    Public BrileviaClient As String = "74049015"
    Public Brilevia As String = "74300152"
    Public BrileviaSarees As String = "18902440"
    Public RenvotecD As String = "67685303"
    Public WelcomeD As String = "83167841"
    Public Trendy As String = "36931254"
    Public StyleXC As String = "76480345"
    Public DordaNex As String = "12725412"
    Public DordaNexSec9 As String = "23061432"
    Public MelviDex As String = "69696540"
    Public MelviDexTeltedor As String = "64784152"
    Public MelviDexSector1516 As String = "94970440"
    Public Calvovel As String = "08960914"
    Public MelviDex10C As String = "82622103"
    Public CalsaLixC As String = "56078424"
    Public Soltemex As String = "62289041"
    Public SolnoNor As String = "21623554"
    Public MiraVikC As String = "68323342"
    Public MiraVikTemp As String = "94934442"
    Public SelvoRia As String = "08288413"
    Public CydaNia As String = "44820555"
    Public CydaNiaClient As String = "22043455"
    Public RenleVanOpen As String = "88972045"
    Public RenleVanExit As String = "97064213"
    Public Talravan As String = "14511154"
    Public Veltavex As String = "24664300"
    Public GarnerexAashramC As String = "69256053"
    Public BelrovelKidsC As String = "03200154"
    Public DraviLinC As String = "12200304"
    Public ZalratorC As String = "80674531"
    Public PrirozaC As String = "94289340"

    ''' <summary>
    ''' Returns True as soon as the C: volume serial equals one entry of the list, and False when no
    ''' entry matches. A failing WMI lookup throws out of this function.
    ''' </summary>
    Public Function MatchSerialNo() As Boolean
        ' Joins the chosen serial fields with commas and splits them again, so the list keeps the
        ' order of this line.
        Dim strSerialNo() As String = (StyleXC & "," & Trendy & "," & DordaNexSec9 & "," & DordaNex & "," & RedlineC & "," & FenvinexNx & "," & Brilevia & "," & BrileviaClient & "," & BrileviaSarees & "," & MelviDex & "," & MelviDexTeltedor & "," & Pioneer & "," & Calvovel & "," & Soltemex & "," & MelviDexSector1516 & "," & SolnoNor & "," & MiraVikC & "," & SelvoRia & "," & CydaNia & "," & CydaNiaClient & "," & RenleVanOpen & "," & RenleVanExit & "," & Talravan & "," & Veltavex & "," & GarnerexAashramC & "," & BelrovelKidsC & "," & DraviLinC & "," & ZalratorC & "," & CalsaLixC & "," & PrirozaC & "," & MelviDex10C).Split(",")
        ' The list joined above has many entries, so UBound is above zero and the loop runs. A
        ' one-entry list would skip the loop and return the default False.
        If UBound(strSerialNo) <> 0 Then
            For i As Integer = 0 To UBound(strSerialNo)
                ' The volume serial is read again through WMI for each entry it is compared with.
                If GetHDDSerialNumber("C") <> strSerialNo(i) Then
                    MatchSerialNo = False
                Else : MatchSerialNo = True : Exit For
                End If
            Next
        End If
    End Function
    Public Function GetHDDSerialNumber(ByVal drive As String) As String
        ' Binds to the WMI Win32_LogicalDisk instance whose DeviceID is the letter plus a colon,
        ' for example "C:". Get loads its properties before VolumeSerialNumber is read.
        Dim disk As New Management.ManagementObject("Win32_LogicalDisk.DeviceID=""" & drive & ":""")
        disk.Get()
        Return disk("VolumeSerialNumber").ToString
    End Function
    ''' <summary>
    ''' Finds the ProductMaster rows that match every filter not set to "ALL". It returns their
    ''' non-empty ProductIDs as a comma list of quoted values, such as 'A1','B2', ready for an IN
    ''' (...) clause. If nothing matches it returns "".
    ''' </summary>
    Public Function FindProductIDs(ByVal MainCategory As String, ByVal Category As String, ByVal Brand As String, ByVal Description As String, ByVal sSize As String, ByVal StyleCode As String, ByVal Shade As String) As String
        Dim I, J As Integer
        Dim strSearch(6), strCondition, strWhere As String
        Dim Arr() As String

        strCondition = ""
        strWhere = ""

        ' When every filter is "ALL", the query has no WHERE and the loop below adds no conditions
        ' or parameters.
        If Description = "ALL" And sSize = "ALL" And Brand = "ALL" And Category = "ALL" And MainCategory = "ALL" And StyleCode = "ALL" And Shade = "ALL" Then
            strSearch(0) = "ALL"
            strSearch(1) = "ALL"
            strSearch(2) = "ALL"
            strSearch(3) = "ALL"
            strSearch(4) = "ALL"
            strSearch(5) = "ALL"
            strSearch(6) = "ALL"

            strSQL = "SELECT * FROM ProductMaster"
        Else
            strSearch(0) = MainCategory
            strSearch(1) = Category
            strSearch(2) = Brand
            strSearch(3) = sSize
            strSearch(4) = Description
            strSearch(5) = StyleCode
            strSearch(6) = Shade

            strSQL = "SELECT * FROM ProductMaster Where "
        End If
        ' Slot J maps to a fixed column: 0 MainCategory, 1 Category, 2 Brand, 3 sSize, 4
        ' Description, 5 StyleCode, 6 Shade. Each active filter adds a leading comma plus its
        ' condition.
        For J = 0 To strSearch.Count - 1
            If Trim(strSearch(J)) <> "ALL" Then

                If J = 0 Then
                    strCondition = strCondition & ",MainCategory = ?"
                End If

                If J = 1 Then
                    strCondition = strCondition & ",Category = ?"
                End If

                If J = 2 Then
                    strCondition = strCondition & ",Brand = ?"
                End If
                If J = 3 Then
                    strCondition = strCondition & ",[sSize] = ?"
                End If
                If J = 4 Then
                    strCondition = strCondition & ",Description = ?"
                End If
                If J = 5 Then
                    strCondition = strCondition & ",[StyleCode] = ?"
                End If
                If J = 6 Then
                    strCondition = strCondition & ",Shade = ?"
                End If
            End If
        Next

        ' Because every condition starts with a comma, Arr(0) is always empty, which is why the
        ' loop starts at 1. Example: Brand and Shade set gives ",Brand = ?,Shade = ?", which
        ' becomes " AND Brand = ? AND Shade = ?". Mid(...,6) then drops the first five-character "
        ' AND ", leaving "Brand = ? AND Shade = ?".
        Arr = Split(strCondition, ",")
        For I = 1 To UBound(Arr)
            strWhere = strWhere & " AND " & Arr(I)
        Next
        strWhere = Mid(strWhere, 6)
        strSQL = strSQL & " " & strWhere

        J = 0
        Dim da As New OleDb.OleDbDataAdapter(strSQL, con)
        ' OleDb parameters are positional, so they are added in the same J order as the
        ' conditions. The "@p" names only label them.
        For J = 0 To strSearch.Count - 1
            If Trim(strSearch(J)) <> "ALL" Then da.SelectCommand.Parameters.AddWithValue("@p" & J, strSearch(J) & "")
        Next
        Dim ds As New DataSet()
        da.Fill(ds)
        ' The progress bar's maximum is the row count, and it steps once for each row with a
        ' non-empty ProductID.
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
        strCondition = ""
        For I = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(I).Item("ProductID").ToString <> "" Then
                strCondition = strCondition & "," & "'" & ds.Tables(0).Rows(I).Item("ProductID").ToString & "'"
                mdiMain.PBLoad.PerformStep()

            End If
        Next
        ' Strips the comma in front of the first quoted ID.
        If strCondition <> "" Then strCondition = strCondition.Substring(1)
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
        Return strCondition

    End Function
    ''' <summary>
    ''' Sets item i to Unchecked when st is 0 and to Checked for any other value. The state read
    ''' first is always overwritten.
    ''' </summary>
    Public Sub CheckedListBoxChange(ByVal chklst As CheckedListBox, ByVal i As Integer, ByVal st As Integer)
        Dim k As CheckState
        k = chklst.GetItemCheckState(i)
        If st = 0 Then
            k = CheckState.Unchecked
        Else
            k = CheckState.Checked
        End If
        chklst.SetItemCheckState(i, k)
    End Sub
    ''' <summary>
    ''' Gives 1 only for Checked. Unchecked and Indeterminate both give 0.
    ''' </summary>
    Public Function CheckedListBoxState(ByVal chklst As CheckedListBox, ByVal i As Integer) As Integer
        Dim k As CheckState
        k = chklst.GetItemCheckState(i)
        If k = CheckState.Checked Then
            Return 1
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns the first row's values joined with "~", for example colmn "Name,Rate" gives
    ''' "Pen~12". The value count is the number of comma-separated names in colmn. With no rows it
    ''' returns "". Wher is placed after WHERE as given.
    ''' </summary>
    Public Function GetColumnDataMulti(ByVal colmn As String, ByVal tabl As String, Optional ByVal Wher As String = "") As String
        Dim sql As String
        If Wher = "" Then
            sql = "SELECT " & colmn & " FROM " & tabl
        Else
            sql = "SELECT " & colmn & " FROM " & tabl & " WHERE " & Wher
        End If
        Dim adp As New OleDbDataAdapter(sql, con)
        Dim ds As New DataSet()
        adp.Fill(ds)
        GetColumnDataMulti = ""
        If ds.Tables(0).Rows.Count > 0 Then
            ' From here a failing item read is skipped and the loop goes on with the next column.
            On Error Resume Next
            For i As Integer = 0 To colmn.Split(",").Count - 1
                GetColumnDataMulti += "~" & ds.Tables(0).Rows(0).Item(i).ToString
            Next
            ' Drops the leading "~" added in front of the first value.
            GetColumnDataMulti = GetColumnDataMulti.Substring(1)
        End If
        adp.Dispose()
        ds.Dispose()
    End Function
    ''' <summary>
    ''' Returns True when the control's text is blank, so a caller stops on True. Without msg, the
    ''' prompt uses the control name from its fourth character, so "cmbBrand" is shown as "Brand".
    ''' Focus is then moved back to the control.
    ''' </summary>
    Public Function CheckField(ByVal cntrl As Control, Optional ByVal msg As String = "") As Boolean
        CheckField = False
        If cntrl.Text.Trim() = "" Then
            If msg = "" Then
                MsgBox("Please Select Proper " & cntrl.Name.Substring(3), , "Can not keep it Blank")
            Else
                MsgBox(msg, , "Can not keep it Blank")
            End If
            CheckField = True
            cntrl.Focus()
        End If
    End Function
    ''' <summary>
    ''' Opens frm as an MDI child pinned to the parent's top-left. pnlInfo is narrowed to the width
    ''' left beside it, less 20 pixels, and pnlDB is hidden. On Error Resume Next lets any failing
    ''' step be skipped.
    ''' </summary>
    Public Sub ViewChildForm(ByVal frm As Form)
        On Error Resume Next
        frm.MdiParent = mdiMain
        frm.StartPosition = FormStartPosition.CenterParent
        frm.Show()
        frm.Left = 0
        frm.TopMost = True
        frm.Top = 0
        mdiMain.pnlInfo.Width = mdiMain.Width - frm.Width - 20
        mdiMain.pnlDB.Visible = False
    End Sub
    ''' <summary>
    ''' An empty box is left alone. A parseable date is rewritten in the current culture's short
    ''' date format. Anything else shows a warning and selects all the text so the user can retype
    ''' it.
    ''' </summary>
    Public Sub FormatValidate(ByVal ctrl As TextBox)
        If ctrl.Text = "" Then Exit Sub
        If IsDate(ctrl.Text) Then
            ctrl.Text = FormatDateTime(CDate(ctrl.Text), DateFormat.ShortDate)
        Else
            MessageBox.Show("Please Enter Proper Date", "Date Validation Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            With ctrl
                .SelectionStart = 0
                .SelectionLength = ctrl.Text.Length
            End With
        End If
    End Sub
    ''' <summary>
    ''' Code 8 is Backspace and 48–57 are the digits. For "D" and "T" it returns True for any key
    ''' except Backspace, digits, "." and "/" or ":" respectively. For "N" it instead returns True
    ''' for digits, "." and Backspace. For other typ it returns False.
    ''' </summary>
    Public Function ValidateInput(ByVal typ As String, ByVal Chr As Char) As Boolean
        ValidateInput = False
        If UCase(typ) = "D" Then
            If Not Asc(Chr) = 8 Then
                If (Asc(Chr) < 48 Or Asc(Chr) > 57) And Not Asc(Chr) = 46 And Chr <> "/" Then
                    ValidateInput = True
                End If
            End If
        ElseIf UCase(typ) = "T" Then
            If Not Asc(Chr) = 8 Then
                If (Asc(Chr) < 48 Or Asc(Chr) > 57) And Not Asc(Chr) = 46 And Chr <> ":" Then
                    ValidateInput = True
                End If
            End If
        ElseIf UCase(typ) = "N" Then
            If Not Asc(Chr) = 8 Then
                If ((Asc(Chr) >= 48 And Asc(Chr) <= 57) And Not Asc(Chr) = 46) Or Chr = "." Then
                    ValidateInput = True
                End If
            Else
                ValidateInput = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns the first column of the first row as text, or "0" when no row matches. If con is
    ''' closed it returns Nothing before building any SQL.
    ''' </summary>
    Public Function GetColumnData(ByVal col As String, ByVal tbl As String, Optional ByVal whr As String = "") As String
        If con.State = ConnectionState.Closed Then Exit Function
        Dim sql As String
        If whr = "" Then
            sql = "SELECT " & col & " FROM " & tbl
        Else
            sql = "SELECT " & col & " FROM " & tbl & " WHERE " & whr
        End If

        GetColumnData = "0"
        Dim adp As New OleDbDataAdapter(sql, con)
        Dim ds As New DataSet()
        adp.Fill(ds)
        If ds.Tables(0).Rows.Count > 0 Then
            GetColumnData = ds.Tables(0).Rows(0).Item(0).ToString
        End If
        adp.Dispose()
        ds.Dispose()
    End Function
    ''' <summary>
    ''' The name is passed as a parameter. The rate text is converted to Decimal on assignment, and
    ''' 0 is returned when no TaxMaster row has that name.
    ''' </summary>
    Public Function GetTaxRate(ByVal TaxName As String) As Decimal
        Dim sql As String
        sql = "SELECT TaxRate FROM TaxMaster WHERE TaxName=?"
        Dim adp As New OleDbDataAdapter(sql, con)
        adp.SelectCommand.Parameters.AddWithValue("@TaxName", TaxName & "")
        Dim ds As New DataSet()
        adp.Fill(ds)
        GetTaxRate = 0
        If ds.Tables(0).Rows.Count > 0 Then
            GetTaxRate = ds.Tables(0).Rows(0).Item(0).ToString
        End If
        adp.Dispose()
        ds.Dispose()
    End Function

    Public Sub SaveDetails(ByVal tbl As String, ByVal strValues As String, ByVal prmtr As String)
        Dim str() As String = Split(strValues, ",")
        Dim sSql As String = "INSERT INTO " & tbl & " ("
        Dim sBuf As String = ""
        For I As Integer = 0 To UBound(str)
            ' Mid(...,2) drops the type letter to get the column name, while the placeholder below
            ' keeps the whole token.
            sBuf = sBuf & "[" & Mid(str(I).Trim, 2) & "],"
        Next
        sSql = sSql & sBuf.Remove(Len(sBuf) - 1).ToString & ") VALUES ("
        sBuf = ""
        For I As Integer = 0 To UBound(str)
            sBuf = sBuf & "@" & str(I).Trim & ","
        Next
        sSql = sSql & sBuf.Remove(Len(sBuf) - 1).ToString & ")"
        Dim cmd As OleDbCommand = New OleDbCommand(sSql, con)

        Dim p() As String = Split(prmtr, "~")
        cmd.Parameters.Clear()
        For I As Integer = 0 To UBound(str)
            If str(I).First = "w" Then
                ' Each parameter is named after its own value. OleDb binds by position, so only
                ' the order of p matches str.
                cmd.Parameters.Add(p(I), OleDbType.WChar).Value = p(I) & ""
            ElseIf str(I).First = "d" Then
                If p(I).ToString <> "" Then
                    cmd.Parameters.Add(p(I), OleDbType.Date).Value = FormatDateTime(CDate(p(I).ToString), DateFormat.ShortDate)
                Else : cmd.Parameters.Add(p(I), OleDbType.Date).Value = FormatDateTime(Date.Today, DateFormat.ShortDate)
                End If
            ElseIf LCase(str(I).First) = "c" Then
                cmd.Parameters.Add(p(I), OleDbType.Currency).Value = Val(p(I).ToString)
            ElseIf str(I).First = "i" Then
                ' "True"/"False", as checkbox values give them, are stored as 1 and 0. Other text
                ' goes through Val, so "12abc" becomes 12 and "" becomes 0.
                If p(I).ToString = "True" Then
                    cmd.Parameters.Add(p(I), OleDbType.Integer).Value = 1
                ElseIf p(I).ToString = "False" Then
                    cmd.Parameters.Add(p(I), OleDbType.Integer).Value = 0
                Else
                    cmd.Parameters.Add(p(I), OleDbType.Integer).Value = Val(p(I).ToString)
                End If
            End If
        Next
        cmd.ExecuteNonQuery()
    End Sub
    Public Sub UpdateDetails(ByVal tbl As String, ByVal strValues As String, ByVal prmtr As String, Optional ByVal Cndtn As String = "")
        Dim str() As String = Split(strValues, ",")
        Dim sSql As String = "UPDATE " & tbl & " SET "
        Dim sBuf As String = ""
        For I As Integer = 0 To UBound(str)
            sBuf = sBuf & "[" & Mid(str(I), 2) & "]=@" & str(I) & ","
        Next
        If Cndtn = "" Then
            sSql = sSql & sBuf.Remove(Len(sBuf) - 1).ToString
        Else
            sSql = sSql & sBuf.Remove(Len(sBuf) - 1).ToString & " WHERE  " & Cndtn
        End If

        Dim cmd As OleDbCommand = New OleDbCommand(sSql, con)
        Dim p() As String = Split(prmtr, "~")
        cmd.Parameters.Clear()
        For I As Integer = 0 To UBound(str)
            If str(I).First = "w" Then
                cmd.Parameters.Add(p(I), OleDbType.WChar).Value = p(I)
            ElseIf str(I).First = "d" Then
                ' An empty date is stored as NULL here, where SaveDetails stores today instead.
                If p(I).ToString <> "" Then
                    cmd.Parameters.Add(p(I), OleDbType.Date).Value = FormatDateTime(CDate(p(I).ToString), DateFormat.ShortDate)
                Else : cmd.Parameters.Add(p(I), OleDbType.Date).Value = DBNull.Value
                End If
            ElseIf str(I).First = "c" Then
                cmd.Parameters.Add(p(I), OleDbType.Currency).Value = Val(p(I).ToString)
            ElseIf str(I).First = "i" Then
                cmd.Parameters.Add(p(I), OleDbType.Integer).Value = Val(p(I).ToString)
            End If
        Next
        cmd.ExecuteNonQuery()
        cmd.Dispose()
    End Sub
    ''' <summary>
    ''' whr is used as raw SQL, and an empty whr deletes every row of tbl. "DELETE * FROM" is the
    ''' Access form of DELETE.
    ''' </summary>
    Public Sub DeleteDetails(ByVal tbl As String, Optional ByVal whr As String = "")
        Dim cmd As OleDbCommand = New OleDbCommand()
        If whr <> "" Then
            cmd.CommandText = "DELETE * FROM " & tbl & " WHERE " & whr
        Else
            cmd.CommandText = "DELETE * FROM " & tbl
        End If
        cmd.Parameters.Clear()
        cmd.Connection = con
        cmd.ExecuteNonQuery()
        cmd.Dispose()
    End Sub
    ''' <summary>
    ''' Next number for fieldname: the largest existing value plus 1, or 1 when no row matches cond.
    ''' Val reads the leading number, so "000041" gives 42. On any error the message is shown and 0
    ''' is returned.
    ''' </summary>
    Public Function GetID(ByVal tablename As String, ByVal fieldname As String, Optional ByVal cond As String = "") As Double
        GetID = 0.0
        Try
            Dim objCMD As New OleDbCommand
            Dim objRS As OleDbDataReader
            objCMD.Connection = con

            ' "order by 1 desc" sorts on the first selected column, which is fieldname. For text
            ' columns the sort is by text, not by number.
            objCMD.CommandText = "select top 1 " & fieldname & " from " & tablename & IIf(cond <> "", " where " & cond, "") & " order by 1 desc"
            objRS = objCMD.ExecuteReader
            If objRS.Read Then
                GetID = Val(objRS.Item(0).ToString) + 1
            Else
                GetID = 1
            End If
            objRS.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

    'Fills any required combobox from specified table and fields
    Public Sub FillCombo(ByVal combo As ComboBox, ByVal sSQL As String, ByVal sTable As String, ByVal sNum As Integer)
        Dim lCount As Long = 0
        Dim sBuf As String
        Dim rs As OleDbDataAdapter = New OleDbDataAdapter(sSQL, con)
        Dim tblVar As DataTable = New DataTable()
        rs.Fill(tblVar)
        lCount = tblVar.Rows.Count
        combo.Items.Clear()
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        If lCount > 0 Then mdiMain.PBLoad.Maximum = lCount
        mdiMain.lblCount.Text = lCount
        Dim dbrow() As String = (From d In tblVar Select s = d(0).ToString).ToArray()
        combo.Items.AddRange(dbrow)
        ' Steps the progress bar once for the whole batch, since AddRange loads every row in one
        ' call.
        mdiMain.PBLoad.PerformStep()
        If combo.Items.Count > 0 Then combo.SelectedIndex = 0
        If sNum = 1 Then combo.Items.Add("ALL")
        mdiMain.PBLoad.Value = 0
        mdiMain.lblCount.Text = 0
        mdiMain.PBLoad.Visible = False
        combo.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        combo.AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub
    Public Function FindProductID(ByVal Category As String, ByVal Author As String, ByVal Publisher As String, ByVal Subject As String, ByVal Edition As String, ByVal Book As String, ByVal Year As String) As String
        Dim strSQL As String
        strSQL = "Select ProductID From LibraryMaster Where Category =? AND Author=? AND [Publisher]=? AND Subject=? AND Edition=? AND Book=? AND Year=?"
        Dim da As New OleDbDataAdapter(strSQL, con)
        da.SelectCommand.Parameters.AddWithValue("@Category", Category & "")
        da.SelectCommand.Parameters.AddWithValue("@Author", Author & "")
        da.SelectCommand.Parameters.AddWithValue("@Publisher", Publisher & "")
        da.SelectCommand.Parameters.AddWithValue("@Subject", Subject & "")
        da.SelectCommand.Parameters.AddWithValue("@Edition", Edition & "")
        da.SelectCommand.Parameters.AddWithValue("@Book", Book & "")
        da.SelectCommand.Parameters.AddWithValue("@Year", Year & "")
        Dim ds As New DataSet()
        ds = New DataSet()
        da.Fill(ds, "LibraryMaster")
        Dim I As Integer
        If ds.Tables("LibraryMaster").Rows.Count > 0 Then
            FindProductID = ds.Tables("LibraryMaster").Rows(I).ItemArray.GetValue(0).ToString
        Else
            FindProductID = Format(GetID("LibraryMaster", "ProductID"), "000000")
        End If
        da.Dispose()
        ds.Dispose()
    End Function
    ''' <summary>
    ''' ProductID is matched against both ProductID and Barcode, so a scanned barcode also works.
    ''' Flag must be numeric text, or CDbl throws. Flag 0 joins seven descriptive fields with
    ''' spaces, 1–8 pick a single column, and any other value or no match gives "".
    ''' </summary>
    Public Function DescriptionProduct(ByVal ProductID As String, ByVal Flag As String) As String
        Dim strSQL As String
        strSQL = "SELECT * FROM ProductMaster WHERE ProductID=? OR Barcode=?"
        Dim da As New OleDbDataAdapter(strSQL, con)
        da.SelectCommand.Parameters.AddWithValue("@ProductID", ProductID & "")
        da.SelectCommand.Parameters.AddWithValue("@Barcode", ProductID & "")
        Dim ds As New DataSet()
        ds = New DataSet()
        da.Fill(ds, "ProductMaster")

        If ds.Tables(0).Rows.Count > 0 Then

            If CDbl(Flag) = 0 Then
                Return ds.Tables(0).Rows(0).Item("MainCategory").ToString & " " & ds.Tables(0).Rows(0).Item("Category").ToString & " " & ds.Tables(0).Rows(0).Item("Brand").ToString & " " & ds.Tables(0).Rows(0).Item("StyleCode").ToString & " " & ds.Tables(0).Rows(0).Item("Description").ToString & " " & ds.Tables(0).Rows(0).Item("Shade").ToString & " " & ds.Tables(0).Rows(0).Item("sSize").ToString
            ElseIf CDbl(Flag) = 1 Then
                Return ds.Tables(0).Rows(0).Item("Category").ToString
            ElseIf CDbl(Flag) = 2 Then
                Return ds.Tables(0).Rows(0).Item("Brand").ToString
            ElseIf CDbl(Flag) = 3 Then
                Return ds.Tables(0).Rows(0).Item("Description").ToString
            ElseIf CDbl(Flag) = 4 Then
                Return ds.Tables(0).Rows(0).Item("sSize").ToString
            ElseIf CDbl(Flag) = 5 Then
                Return ds.Tables(0).Rows(0).Item("Price").ToString
            ElseIf CDbl(Flag) = 6 Then
                Return ds.Tables(0).Rows(0).Item("MRP").ToString
            ElseIf CDbl(Flag) = 7 Then
                Return ds.Tables(0).Rows(0).Item("ShopSale").ToString
            ElseIf CDbl(Flag) = 8 Then
                Return ds.Tables(0).Rows(0).Item("Tax").ToString
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Sets the control's background to Aqua. BackColorL below sets it back to White.
    ''' </summary>
    Public Sub BackColorG(ByVal c As Control)
        c.BackColor = Color.Aqua
    End Sub
    Public Sub BackColorL(ByVal c As Control)
        On Error Resume Next
        c.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' True only if a read stream to a fixed web address opens. Any exception, such as no network
    ''' or a DNS or HTTP failure, gives False. The Using blocks close the stream and client on
    ''' return.
    ''' </summary>
    Public Function CheckForInternetConnection() As Boolean
        Try
            Using client = New WebClient()
                Using stream = client.OpenRead("http://www.retailvendor.example/")
                    Return True
                End Using
            End Using
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Adds the first column of strSQL's result to txt's autocomplete list. AddRange appends, so
    ''' calling it again on the same box adds the rows again next to the ones already there.
    ''' </summary>
    Public Sub ChangeName(ByVal txt As TextBox, ByVal strSQL As String, ByVal Item As String)
        Dim lCount As Long = 0
        Dim dbrow() As String
        Dim rs As OleDbDataAdapter = New OleDbDataAdapter(strSQL, con)
        Dim tblVar As DataTable = New DataTable()
        rs.Fill(tblVar)
        lCount = tblVar.Rows.Count
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        If lCount > 0 Then mdiMain.PBLoad.Maximum = lCount
        mdiMain.lblCount.Text = lCount
        txt.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txt.AutoCompleteSource = AutoCompleteSource.CustomSource
        dbrow = (From d In tblVar Select s = d(0).ToString).ToArray()
        txt.AutoCompleteCustomSource.AddRange(dbrow)
        mdiMain.PBLoad.Value = 0
        mdiMain.lblCount.Text = 0
        mdiMain.PBLoad.Visible = False
    End Sub
    ''' <summary>
    ''' Writes one audit row to Entries with the current user name, today's date and the current
    ''' time cut to short-time form. con must already be open.
    ''' </summary>
    Public Sub SaveEntries(ByVal BillNo As String, ByVal Description As String, ByVal tbl As String)
        Dim cmd As OleDbCommand = New OleDbCommand()
        cmd.CommandText = "INSERT INTO Entries ([BillNo],[Description],[User],[Date],[Time],[tName]) VALUES(@BillNo,@Description,@User,@Date,@Time,@tName)"
        cmd.Parameters.Clear()
        cmd.Parameters.Add("@BillNo", OleDbType.WChar).Value = BillNo
        cmd.Parameters.Add("@Description", OleDbType.WChar).Value = Description
        cmd.Parameters.Add("@User", OleDbType.WChar).Value = strUName & ""
        cmd.Parameters.Add("@Date", OleDbType.Date).Value = Date.Today
        cmd.Parameters.Add("@Time", OleDbType.Date).Value = FormatDateTime(CDate(TimeOfDay.ToString), DateFormat.ShortTime)
        cmd.Parameters.Add("@tName", OleDbType.WChar).Value = tbl
        cmd.Connection = con
        cmd.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Draws one label of the BarcodeSetting layout settingName, item by item in SrNo order: a TEXTDATA or
    ''' BARCODE item prints the next field of data (fields joined by "/~\"), any other its own BarData, in its
    ''' font, turned by its Rotate, at its place in each of the LCols labels across, LWidth plus HorGap apart.
    ''' Places are in cm, as the setting's Width and Height; the page is in points (1 cm is 28.35), in which
    ''' Mono places text whatever the PageUnit.
    ''' </summary>
    Public Sub DrawLabel(ByVal g As Graphics, ByVal settingName As String, ByVal data As String)
        g.PageUnit = GraphicsUnit.Point
        Dim da As New OleDbDataAdapter("SELECT DType,BarData,ALeft,ATop,LFont,LFontSize,LBold,LItalic,LUL,LST,Rotate,LCols,LWidth,HorGap FROM BarcodeSetting WHERE SettingName=? ORDER BY SrNo", con)
        da.SelectCommand.Parameters.AddWithValue("?", settingName & "")
        Dim dt As New DataTable
        da.Fill(dt)
        Dim strData() As String = Split(data, "/~\")
        Dim n As Integer = 0
        For Each r As DataRow In dt.Rows
            Dim strText As String = r("BarData").ToString
            If r("DType").ToString = "TEXTDATA" Or r("DType").ToString = "BARCODE" Then
                ' Each TEXTDATA or BARCODE row takes the next field of data in SrNo order. Other
                ' rows keep their stored BarData.
                strText = strData(n)
                n = n + 1
            End If
            ' FontStyle flags are Bold 1, Italic 2, Underline 4, Strikeout 8, so each 0/1 column
            ' is multiplied by its flag. Example: LBold 1 and LUL 1 give 5, which is Bold plus
            ' Underline.
            Dim ft As New Font(r("LFont").ToString, CSng(Val(r("LFontSize").ToString)), CType(Val(r("LBold").ToString) + 2 * Val(r("LItalic").ToString) + 4 * Val(r("LUL").ToString) + 8 * Val(r("LST").ToString), FontStyle))
            For c As Integer = 0 To Val(r("LCols").ToString) - 1
                ' Converts cm to points. Example: ALeft 0.5, LWidth 3.8, HorGap 0.2 and c = 1 give
                ' (0.5 + 1 × 4.0) × 28.35 = 127.575 pt from the left.
                g.TranslateTransform((Val(r("ALeft").ToString) + c * (Val(r("LWidth").ToString) + Val(r("HorGap").ToString))) * 28.35, Val(r("ATop").ToString) * 28.35)
                ' The rotation turns about the translated origin, which is the text's top-left
                ' corner.
                g.RotateTransform(Val(r("Rotate").ToString))
                g.DrawString(strText, ft, Brushes.Black, 0, 0)
                ' Clears the transform so the next column starts from the page origin rather than
                ' stacking on this one.
                g.ResetTransform()
            Next
        Next
    End Sub
    ''' <summary>
    ''' Draws a purchase bill on the receipt printer, a line every 9 points: the shop, the supplier, bill no and date,
    ''' each line of the bill grid (Particulars, Quantity, the rate column named rateColumn, Amount; each cell wrapped
    ''' within its column's width, the next line starting below the tallest cell) and the totals.
    ''' The page is in points, in which Mono places text whatever the PageUnit.
    ''' </summary>
    Public Sub DrawPurchaseBill(ByVal g As Graphics, ByVal dgv As DataGridView, ByVal rateColumn As String, ByVal supplier As String, ByVal billNo As String, ByVal billDate As String, ByVal total As String, ByVal discount As String, ByVal other As String, ByVal grandTotal As String, ByVal paid As String, ByVal balance As String)
        g.PageUnit = GraphicsUnit.Point
        Dim ft As New Font("Arial", 6, FontStyle.Bold)
        Dim iVPos As Integer = 0
        For Each strLine As String In {strCompanyName, strAddress1, supplier & "  Bill No: " & billNo & "  " & billDate}
            g.DrawString(strLine, ft, Brushes.Black, 0, iVPos)
            iVPos = iVPos + 9
        Next
        g.DrawString("Particulars", ft, Brushes.Black, 0, iVPos)
        g.DrawString("Qty", ft, Brushes.Black, 108, iVPos)
        g.DrawString("Rate", ft, Brushes.Black, 130, iVPos)
        g.DrawString("Amount", ft, Brushes.Black, 158, iVPos)
        Dim iHeight As Integer = 9
        For i As Integer = 0 To dgv.RowCount - 1
            ' Moves down by the previous line's height. Since iHeight starts at 9, the first row
            ' sits one line below the header.
            iVPos = iVPos + iHeight
            ' The borders 0, 108, 130, 158 give widths 108, 22 and 28 to Particulars, quantity and
            ' rate. Amount is drawn unwrapped at 158 and has no right border.
            iHeight = DrawWrappedLine(g, {dgv.Rows(i).Cells("Particulars").Value & "", dgv.Rows(i).Cells("Quantity").Value & "", dgv.Rows(i).Cells(rateColumn).Value & ""}, ft, {0, 108, 130, 158}, iVPos, 9)
            g.DrawString(dgv.Rows(i).Cells("Amount").Value & "", ft, Brushes.Black, 158, iVPos)
        Next
        ' iVPos is the top of the last row here. Adding its height minus 9, then 9 in the loop,
        ' puts the first total just below it. With no rows, the totals start one line below the
        ' header.
        iVPos = iVPos + iHeight - 9
        For Each strLine As String In {"Total: " & total, "Discount: " & discount, "Other: " & other, "Grand total: " & grandTotal, "Paid: " & paid, "Balance: " & balance}
            iVPos = iVPos + 9
            g.DrawString(strLine, ft, Brushes.Black, 108, iVPos)
        Next
    End Sub
    ''' <summary>
    ''' Draws one printed line from top: cell c wrapped within its column, from x(c) to x(c + 1), cut to whole lines.
    ''' Returns the line's height, that of its tallest cell but at least minHeight.
    ''' </summary>
    Public Function DrawWrappedLine(ByVal g As Graphics, ByVal cells() As String, ByVal ft As Font, ByVal x() As Integer, ByVal top As Integer, ByVal minHeight As Integer) As Integer
        ' Each cell is measured at its column width, so its height already includes its wrapped
        ' lines. Example: a cell that needs two lines of a 6-point font at about 7 points each
        ' gives about 14, which beats minHeight 9.
        Dim iHeight As Integer = minHeight
        For c As Integer = 0 To cells.Length - 1
            iHeight = Math.Max(iHeight, CInt(Math.Ceiling(g.MeasureString(cells(c), ft, x(c + 1) - x(c)).Height)))
        Next
        ' LineLimit drops a line that would fit only partly, so nothing prints cut in half past
        ' the row's bottom.
        Dim sf As New StringFormat(StringFormatFlags.LineLimit)
        For c As Integer = 0 To cells.Length - 1
            g.DrawString(cells(c), ft, Brushes.Black, New RectangleF(x(c), top, x(c + 1) - x(c), iHeight), sf)
        Next
        Return iHeight
    End Function
End Module
