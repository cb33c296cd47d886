' A small stand-in for System.Data.OleDb: runs the program's Access SQL on SQLite through Mono.Data.Sqlite. The database
' file keeps its name (Database.mdb) but is an SQLite file; AccessSql.vb turns the SQL and the values into SQLite's.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Only five members exist here, each with the same number as in the real OleDbType, which has
    ''' many more.
    ''' </summary>
    Public Enum OleDbType
        [Integer] = 3
        Currency = 6
        [Date] = 7
        WChar = 130
        VarWChar = 202
    End Enum

    ''' <summary>
    ''' The constructor is public here, while the real OleDbException offers none to user code and
    ''' also carries an Errors collection, absent here.
    ''' </summary>
    Public Class OleDbException
        Inherits Global.System.Data.Common.DbException
        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    ''' <summary>
    ''' Unlike the real OleDbConnection, this class has no constructor taking a connection string
    ''' and does not implement IDisposable, so it cannot sit in a Using block.
    ''' </summary>
    Public NotInheritable Class OleDbConnection

        Shared Sub New()
            AccessSql.Register()
        End Sub

        Public Property ConnectionString As String = ""
        Friend Db As SqliteConnection
        ' The program's background worker shares the connection with the window thread.
        Friend ReadOnly Gate As New Object
        Private ReadOnly Columns As New Dictionary(Of String, Type)(StringComparer.OrdinalIgnoreCase)

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Db Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        ''' <summary>
        ''' Only the Data Source key is read and its backslashes become forward slashes; Provider is
        ''' ignored, where the real class rejects a string without one.
        ''' </summary>
        Public Sub Open()
            If Db IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim path As String = ""
            For Each part As String In ConnectionString.Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq > 0 AndAlso part.Substring(0, eq).Trim.Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    path = part.Substring(eq + 1).Trim.Trim(""""c).Replace("\"c, "/"c)
                End If
            Next
            ' Like Jet, a missing file is an error, not a new empty database.
            If Not Global.System.IO.File.Exists(path) Then Throw New OleDbException("Could not find file '" & path & "'.")
            Dim c As New SqliteConnection("Data Source=" & path)
            Try
                c.Open()
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
            Db = c
        End Sub

        Public Sub Close()
            SyncLock Gate
                If Db IsNot Nothing Then
                    Db.Dispose()
                    Db = Nothing
                End If
                Columns.Clear()
            End SyncLock
        End Sub

        ''' <summary>Only the "Tables" collection: restriction 2 is the table name (any case), 3 the type.</summary>
        Public Function GetSchema(collectionName As String, restrictionValues As String()) As DataTable
            ' Any collection name gives this four-column list of tables and views; the real
            ' GetSchema rejects unknown names, serves others such as Columns, and gives Tables
            ' more columns.
            Dim dt As New DataTable(collectionName)
            For Each c As String In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}
                dt.Columns.Add(c, GetType(String))
            Next
            Dim name As String = If(restrictionValues IsNot Nothing AndAlso restrictionValues.Length > 2, restrictionValues(2), Nothing)
            Dim kind As String = If(restrictionValues IsNot Nothing AndAlso restrictionValues.Length > 3, restrictionValues(3), Nothing)
            SyncLock Gate
                If Db Is Nothing Then Throw New InvalidOperationException("Invalid operation. The connection is closed.")
                Using cmd As SqliteCommand = Db.CreateCommand()
                    cmd.CommandText = "SELECT name, upper(type) FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%'"
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        While r.Read()
                            If name IsNot Nothing AndAlso Not String.Equals(name, r.GetString(0), StringComparison.OrdinalIgnoreCase) Then Continue While
                            If kind IsNot Nothing AndAlso Not String.Equals(kind, r.GetString(1), StringComparison.OrdinalIgnoreCase) Then Continue While
                            dt.Rows.Add(Nothing, Nothing, r.GetString(0), r.GetString(1))
                        End While
                    End Using
                End Using
            End SyncLock
            Return dt
        End Function

        ''' <summary>The type Access reports for a table's column (declared type), Nothing if unknown.</summary>
        Friend Function ColumnType(table As String, column As String) As Type
            Dim key As String = table & "." & column
            If Not Columns.ContainsKey(key) Then
                Using cmd As SqliteCommand = Db.CreateCommand()
                    cmd.CommandText = "PRAGMA table_info(""" & table.Replace("""", """""") & """)"
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        While r.Read()
                            Columns(table & "." & r.GetString(1)) = AccessSql.TypeOfDeclared(r.GetString(2))
                        End While
                    End Using
                End Using
                If Not Columns.ContainsKey(key) Then Columns(key) = Nothing
            End If
            Return Columns(key)
        End Function

        ''' <summary>Runs one statement; a query's rows come back whole, typed as Access types them.</summary>
        Friend Function Run(sql As String, parameters As OleDbParameterCollection, query As Boolean, ByRef affected As Integer) As DataTable
            Dim plan As SqlPlan
            Try
                plan = AccessSql.Translate(sql)
            Catch ex As Exception When TypeOf ex IsNot OleDbException
                Throw New OleDbException("Syntax error in query expression '" & sql & "'.", ex)
            End Try
            SyncLock Gate
                If Db Is Nothing Then Throw New InvalidOperationException("The connection's current state is closed.")
                If plan.NoOp Then Return Nothing
                If plan.Params > parameters.Count Then Throw New OleDbException("No value given for one or more required parameters.")
                Using cmd As SqliteCommand = Db.CreateCommand()
                    cmd.CommandText = plan.Sql
                    For k As Integer = 0 To plan.Params - 1
                        Dim v As Object = AccessSql.ParamValue(parameters(k))
                        If plan.Targets(k) IsNot Nothing Then v = AccessSql.ToColumn(v, ColumnType(plan.Targets(k)(0), plan.Targets(k)(1)))
                        cmd.Parameters.Add(New SqliteParameter("@p" & k, AccessSql.Bindable(v)))
                    Next
                    Dim rows As DataTable = Nothing
                    AccessSql.Failure = Nothing
                    Try
                        If plan.Ddl Then Columns.Clear()
                        If query Then
                            Using r As SqliteDataReader = cmd.ExecuteReader()
                                rows = Materialize(r)
                            End Using
                        Else
                            affected = cmd.ExecuteNonQuery()
                        End If
                    Catch ex As SqliteException
                        Throw New OleDbException(ex.Message, ex)
                    End Try
                    If AccessSql.Failure IsNot Nothing Then Throw New OleDbException(AccessSql.Failure.Message, AccessSql.Failure)
                    Return rows
                End Using
            End SyncLock
        End Function

        Private Shared Function Materialize(r As SqliteDataReader) As DataTable
            Dim n As Integer = r.FieldCount
            Dim names(n - 1) As String
            Dim types(n - 1) As Type
            For i As Integer = 0 To n - 1
                names(i) = r.GetName(i)
                types(i) = AccessSql.TypeOfDeclared(r.GetDataTypeName(i))
            Next
            Dim rows As New List(Of Object())
            While r.Read()
                Dim vals(n - 1) As Object
                For i As Integer = 0 To n - 1
                    Try
                        vals(i) = r.GetValue(i)
                    Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                        ' a date or number column holding text it cannot read
                        vals(i) = r.GetString(i)
                    End Try
                Next
                rows.Add(vals)
            End While
            ' Jet names a column that two tables share Table.Column, as in SELECT * FROM A,B.
            Dim dup As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Dim seen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each nm As String In names
                If Not seen.Add(nm) Then dup.Add(nm)
            Next
            If dup.Count > 0 Then
                Dim schema As DataTable = r.GetSchemaTable()
                For i As Integer = 0 To n - 1
                    Dim table As String = schema.Rows(i)("BaseTableName").ToString
                    If dup.Contains(names(i)) AndAlso table <> "" Then names(i) = table & "." & names(i)
                Next
            End If
            Dim dt As New DataTable
            For i As Integer = 0 To n - 1
                If types(i) Is Nothing Then types(i) = AccessSql.TypeOfValues(rows, i)
                Dim nm As String = names(i)
                Dim k As Integer = 1
                While dt.Columns.Contains(nm)
                    nm = names(i) & k
                    k += 1
                End While
                dt.Columns.Add(nm, types(i))
            Next
            dt.BeginLoadData()
            For Each vals As Object() In rows
                For i As Integer = 0 To n - 1
                    vals(i) = AccessSql.AsType(vals(i), types(i))
                Next
                dt.Rows.Add(vals)
            Next
            dt.EndLoadData()
            dt.AcceptChanges()
            Return dt
        End Function
    End Class

    ''' <summary>
    ''' Only Value is public; the real ParameterName and OleDbType properties are missing, so a name
    ''' or type given to Add is kept only in Friend fields.
    ''' </summary>
    Public NotInheritable Class OleDbParameter
        Public Property Value As Object
        Friend Name As String
        ' Nothing when added with AddWithValue: the value keeps its own type.
        Friend Type As OleDbType?
    End Class

    ''' <summary>Parameters go to the statement's placeholders by position; names are not looked at.</summary>
    Public NotInheritable Class OleDbParameterCollection
        Private ReadOnly Items As New List(Of OleDbParameter)

        Public Function Add(parameterName As String, oleDbType As OleDbType) As OleDbParameter
            Dim p As New OleDbParameter With {.Name = parameterName, .Type = oleDbType}
            Items.Add(p)
            Return p
        End Function

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.Name = parameterName, .Value = value}
            Items.Add(p)
            Return p
        End Function

        Public Sub Clear()
            Items.Clear()
        End Sub

        ''' <summary>
        ''' Count and the indexer are Friend here but public on the real collection, so the program
        ''' cannot read its parameters back.
        ''' </summary>
        Friend ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Friend ReadOnly Property Item(index As Integer) As OleDbParameter
            Get
                Return Items(index)
            End Get
        End Property
    End Class

    Public NotInheritable Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String = ""
        Public Property Connection As OleDbConnection
        ''' <summary>
        ''' CommandType is stored but never read: every command runs its text as SQL.
        ''' </summary>
        Public Property CommandType As CommandType = CommandType.Text
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Private Function Con() As OleDbConnection
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The command needs an open and available Connection. The connection's current state is closed.")
            End If
            Return Connection
        End Function

        Public Function ExecuteNonQuery() As Integer
            Dim affected As Integer = 0
            Con().Run(CommandText, Parameters, False, affected)
            Return affected
        End Function

        ''' <summary>
        ''' All rows are fetched and converted when the command runs; the real reader pulls them
        ''' from the provider as Read advances.
        ''' </summary>
        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(ExecuteReaderTable())
        End Function

        Public Function ExecuteScalar() As Object
            Dim dt As DataTable = ExecuteReaderTable()
            If dt Is Nothing OrElse dt.Rows.Count = 0 OrElse dt.Columns.Count = 0 Then Return Nothing
            Return dt.Rows(0)(0)
        End Function

        Friend Function ExecuteReaderTable() As DataTable
            Return Con().Run(CommandText, Parameters, True, 0)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Reads the rows of a query, which are fetched whole when it runs.</summary>
    Public NotInheritable Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly Rows As DataTable
        Private Pos As Integer = -1
        Private Closed As Boolean

        Friend Sub New(rows As DataTable)
            Me.Rows = If(rows, New DataTable)
        End Sub

        Public Function Read() As Boolean
            If Closed Then Throw New InvalidOperationException("Invalid attempt to call Read when reader is closed.")
            Pos += 1
            Return Pos < Rows.Rows.Count
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return Rows.Rows.Count > 0
            End Get
        End Property

        Public ReadOnly Property FieldCount As Integer
            Get
                Return Rows.Columns.Count
            End Get
        End Property

        ''' <summary>-1 for a query, as OleDb reports it.</summary>
        Public ReadOnly Property RecordsAffected As Integer
            Get
                Return -1
            End Get
        End Property

        Private Function Row() As DataRow
            If Closed OrElse Pos < 0 OrElse Pos >= Rows.Rows.Count Then Throw New InvalidOperationException("No data exists for the row/column.")
            Return Rows.Rows(Pos)
        End Function

        Public Function GetValue(ordinal As Integer) As Object
            Return Row()(ordinal)
        End Function

        Public Function IsDBNull(ordinal As Integer) As Boolean
            Return TypeOf Row()(ordinal) Is DBNull
        End Function

        Default Public ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return Row()(ordinal)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return Row()(name)
            End Get
        End Property

        Public Sub Close()
            Closed = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public NotInheritable Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(dataSet As DataSet) As Integer
            Return Fill(dataSet, "Table")
        End Function

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            If Not dataSet.Tables.Contains(srcTable) Then dataSet.Tables.Add(srcTable)
            Return Fill(dataSet.Tables(srcTable))
        End Function

        ''' <summary>Adds the rows to the table, adding the columns it lacks; a closed connection is opened for the
        ''' query and closed again, as a DataAdapter does.</summary>
        Public Function Fill(dataTable As DataTable) As Integer
            Dim con As OleDbConnection = SelectCommand.Connection
            Dim opened As Boolean = con IsNot Nothing AndAlso con.State = ConnectionState.Closed
            If opened Then con.Open()
            Dim rows As DataTable
            Try
                rows = SelectCommand.ExecuteReaderTable()
            Finally
                If opened Then con.Close()
            End Try
            For Each c As DataColumn In rows.Columns
                If Not dataTable.Columns.Contains(c.ColumnName) Then dataTable.Columns.Add(c.ColumnName, c.DataType)
            Next
            dataTable.BeginLoadData()
            For Each r As DataRow In rows.Rows
                Dim nr As DataRow = dataTable.NewRow()
                For Each c As DataColumn In rows.Columns
                    nr(c.ColumnName) = r(c)
                Next
                dataTable.Rows.Add(nr)
            Next
            dataTable.EndLoadData()
            ' This also accepts any changes already pending in dataTable, while the real adapter
            ' accepts only the rows it adds.
            dataTable.AcceptChanges()
            Return rows.Rows.Count
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
