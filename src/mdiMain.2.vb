' Handles shutdown work and brand stock exports for the main MDI form. On close it sends pending
' transactions, writes one Excel stock sheet per configured brand, closes the shared connection
' and copies the database file to its backup path before exiting. Each brand is processed by
' building a temporary tmpSizewise table from ProductMaster, filling per-size quantity columns,
' exporting that table through Excel automation and then dropping it. The shared connection con
' must stay open through the export steps and is closed only before the file copy.
Imports System.Threading
Imports System.IO
Imports System.IO.Ports
Imports OpenPop
Imports OpenPop.Pop3
Imports OpenPop.Mime
Imports System.Management
Imports System.Data.OleDb
Imports System.Data
Imports System.Globalization
Imports System.Reflection

Partial Public Class mdiMain
    Inherits System.Windows.Forms.Form

    Private Sub OpenFile(sender As Object, e As EventArgs)
        ' Create a new instance of the OpenFileDialog control.
        Dim dialog As New OpenFileDialog
        ' Set the initial directory and the Filter to Text Files (*.txt) and All Files (*.*).
        dialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        dialog.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        ' Show OpenFileDialog.
        If (dialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Dim filePath As String = dialog.FileName
        End If
    End Sub

    ''' <summary>
    ''' Runs sendTransaction, the brand export, connection close, backup and exit in that order.
    ''' Brandwise needs con open, so con is closed only after it and before backUp copies the file.
    ''' </summary>
    Private Sub mdiMain_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Detaches itself first, so close events raised again by Application.Exit below do not
        ' rerun this sequence.
        RemoveHandler Closing, AddressOf mdiMain_Closing
        sendTransaction()

        ''''''''''''''''''''''''''Updating patternwise stock file
        If GetColumnData("Brandwise", "CompanySetup", "CompanyID=" & strCompanyID & "") <> "" Then
            Brandwise()
        End If

        ''''''''''''''''''''''''''Auto Backup of database
        con.Close()
        BackgroundWorker1.CancelAsync()
        backUp()
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Drives one CreateBrandwiseTbl call per comma-separated brand in CompanySetup.Brandwise and
    ''' advances pBar one step per brand. Its maximum equals the brand count, so the bar is full
    ''' after the last one.
    ''' </summary>
    Private Sub Brandwise()
        Dim Brands As String = GetColumnData("Brandwise", "CompanySetup", "CompanyID=" & strCompanyID & "")
        ' Entries are trimmed, so "A, B" yields "B" as the second brand.
        Dim templist() As String = Brands.Split(",")

        pBar.Visible = True
        PBLoad.Value = 0
        pBar.Maximum = templist.Length

        If templist.Length > 0 Then
            For i As Integer = 0 To templist.Length - 1
                CreateBrandwiseTbl(templist(i).Trim())
                pBar.PerformStep()
            Next
        End If
        PBLoad.Value = 0
        pBar.Visible = False
    End Sub

    ''' <summary>
    ''' Rebuilds tmpSizewise for one brand: one row per distinct Pattern, Color and Cup, and one
    ''' quantity column per size prefix. It then exports the table to Excel and drops it, so the
    ''' next brand takes the CREATE branch again.
    ''' </summary>
    Private Sub CreateBrandwiseTbl(ByVal Brand As String)

        'CREATING BRAND WISE TABLE
        Dim comm As OleDbCommand
        ' An existing table left from an earlier run is emptied rather than recreated.
        If DoesTableExist("tmpSizewise") = False Then
            comm = New OleDbCommand("CREATE TABLE tmpSizewise (ProductID TEXT(10),Pattern Text(255),Color Text(255),Cup Text(10))", con)
            comm.ExecuteNonQuery()
        Else
            DeleteDetails("tmpSizewise", "")
        End If

        'ADDING PATTERN,COLOR AND CUP VALUE
        Dim da As New OleDbDataAdapter("SELECT StyleCode,Shade,Right(sSize,1),LEFT(sSize,2),sSize FROM ProductMaster WHERE Brand=@Brand", con)
        da.SelectCommand.Parameters.AddWithValue("@Brand", Brand)
        Dim ds As New DataSet
        da.Fill(ds)
        ' A brand with no products returns here, leaving tmpSizewise empty and writing no
        ' spreadsheet.
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub
        Dim tableName As String = ""
        Dim tableName2 As String = ""

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Console.WriteLine(ds.Tables(0).Rows(i)("sSize").ToString)

            ' Column index 2 is Right(sSize,1), used as the cup. For example, sSize "34B" gives
            ' cup "B" and size prefix "34". Counting first keeps one row per pattern, color and
            ' cup even when several sizes share them.
            Dim cmdCount As New OleDbCommand("SELECT COUNT(*) FROM tmpSizewise WHERE Pattern=@Pattern AND Color=@Color AND Cup=@Cup", con)
            cmdCount.Parameters.AddWithValue("@Pattern", ds.Tables(0).Rows(i)("StyleCode").ToString)
            cmdCount.Parameters.AddWithValue("@Color", ds.Tables(0).Rows(i)("Shade").ToString)
            cmdCount.Parameters.AddWithValue("@Cup", ds.Tables(0).Rows(i)(2).ToString)
            Dim rowCount As Integer = CInt(cmdCount.ExecuteScalar())
            cmdCount.Dispose()

            If rowCount = 0 Then
                Dim cmdInsert As New OleDbCommand("INSERT INTO tmpSizewise (Pattern,Color,Cup) VALUES (@Pattern,@Color,@Cup)", con)
                cmdInsert.Parameters.AddWithValue("@Pattern", ds.Tables(0).Rows(i)("StyleCode").ToString)
                cmdInsert.Parameters.AddWithValue("@Color", ds.Tables(0).Rows(i)("Shade").ToString)
                cmdInsert.Parameters.AddWithValue("@Cup", ds.Tables(0).Rows(i)(2).ToString)
                cmdInsert.ExecuteNonQuery()
                cmdInsert.Dispose()
            End If

            ' Sizes shorter than two characters are used whole. For example, "5" gives prefix "5"
            ' and also cup "5".
            If ds.Tables(0).Rows(i)("sSize").ToString.Length < 2 Then
                tableName = ds.Tables(0).Rows(i)("sSize").ToString
            Else
                tableName = ds.Tables(0).Rows(i)("sSize").ToString.Substring(0, 2)
            End If
            ' Called with the prefix and a "w" in front, once per product row, so repeated sizes
            ' pass the same name again.
            DoesFieldExist("tmpSizewise", "w" & tableName)

        Next

        Thread.Sleep(2000)

        'UPDATING QUANTITY
        Dim da1 As New OleDbDataAdapter("SELECT StyleCode,Shade,Right(sSize,1),LEFT(sSize,2),sSize,Quantity FROM ProductMaster WHERE Brand=@Brand", con)
        da1.SelectCommand.Parameters.AddWithValue("@Brand", Brand)
        Dim ds1 As New DataSet
        da1.Fill(ds1)
        ' The second query reads the same products with Quantity, filling the per-size columns of
        ' the rows inserted above.
        If ds1.Tables(0).Rows.Count = 0 Then Exit Sub
        For j As Integer = 0 To ds1.Tables(0).Rows.Count - 1
            Dim comm1 As New OleDbCommand

            If ds1.Tables(0).Rows(j)("sSize").ToString.Length < 2 Then
                tableName = ds1.Tables(0).Rows(j)("sSize").ToString
            Else
                tableName = ds1.Tables(0).Rows(j)("sSize").ToString.Substring(0, 2)
            End If

            ' The column name is built from sSize text, so it cannot be passed as a parameter.
            ' Only the values are parameterised.
            comm1.CommandText = "UPDATE tmpSizewise SET " & tableName & "=@Quantity WHERE Pattern=@Pattern AND Color=@Color AND Cup=@Cup"
            comm1.Parameters.Clear()
            ' Val treats zero, negative and non-numeric quantities as 0, and these are stored as
            ' blank text. For example, "-2" or "abc" becomes "", and "7" stays "7".
            comm1.Parameters.AddWithValue("@Quantity", IIf(Val(ds1.Tables(0).Rows(j)("Quantity").ToString) <= 0, "", ds1.Tables(0).Rows(j)("Quantity").ToString))
            comm1.Parameters.AddWithValue("@Pattern", ds1.Tables(0).Rows(j)("StyleCode").ToString)
            comm1.Parameters.AddWithValue("@Color", ds1.Tables(0).Rows(j)("Shade").ToString)
            comm1.Parameters.AddWithValue("@Cup", ds1.Tables(0).Rows(j)(2).ToString)
            comm1.Connection = con
            comm1.ExecuteNonQuery()
            comm1.Dispose()
        Next

        Thread.Sleep(2000)


        ExportToExcel(Brand)
        Dim comm2 As New OleDbCommand("DROP TABLE tmpSizewise", con)
        comm2.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' Copies every column and row of tmpSizewise into a new Excel workbook through COM automation.
    ''' Header names go in row 1 and data starts in row 2. The file is saved as
    ''' StartupPath\DailyStock\ddMMyyyy\FileName.xls.
    ''' </summary>
    Private Sub ExportToExcel(ByVal FileName As String)
        Dim dataAdp As New OleDbDataAdapter()
        Dim ds As New DataSet()

        ' declare command object
        Dim sqlComm As New OleDbCommand()

        Dim dt As New DataTable
        sqlComm.Connection = con
        sqlComm.CommandType = CommandType.Text
        sqlComm.CommandText = "Select * from tmpSizewise"
        dataAdp.SelectCommand = sqlComm

        Dim xlApp As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing

        Try

            Dim c As Integer
            Dim r As Integer
            ' The culture change stays on the current thread after this method returns.
            Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")
            xlApp = CreateObject("Excel.Application")
            xlWorkBook = xlApp.Workbooks.Add
            xlWorkSheet = xlWorkBook.Worksheets(1)

            c = 0
            r = 0

            ' fill table using dataadapter
            dataAdp.Fill(dt)
            'export header
            For Each dcol As DataColumn In dt.Columns
                c = c + 1
                xlWorkSheet.Cells(1, c) = dcol.ColumnName
            Next
            ' export data
            For Each drow As DataRow In dt.Rows
                r = r + 1
                c = 0
                For Each dcol As DataColumn In dt.Columns
                    c = c + 1
                    ' r counts data rows from 1, so the first record lands in sheet row 2, below
                    ' the header.
                    xlWorkSheet.Cells(r + 1, c) = drow(dcol.ColumnName)
                Next
            Next

            FileName = FileName & ".xls"

            If Not (System.IO.Directory.Exists(Application.StartupPath & "\DailyStock")) Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\DailyStock")
            End If
            ' The invariant culture keeps the folder name as digits, for example 05032024 for 5
            ' March 2024, whatever the user's locale.
            Dim ThisDate As String = Date.Now.Date.ToString("ddMMyyyy", CultureInfo.InvariantCulture)
            If Not (System.IO.Directory.Exists(Application.StartupPath & "\DailyStock\" & ThisDate)) Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\DailyStock\" & ThisDate)
            End If
            Dim ExportLocation As String = Application.StartupPath & "\DailyStock\" & ThisDate & "\" & FileName

            xlWorkSheet.Columns.AutoFit()
            xlWorkBook.SaveAs(ExportLocation, Microsoft.Office.Interop.Excel.XlFileFormat.xlWorkbookNormal, _
                  Missing.Value, Missing.Value, Missing.Value, Missing.Value, _
                  Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlExclusive, _
                  Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value)
            ' Sheet, workbook and application are released innermost first, and Quit runs before
            ' the application is released.
            ReleaseObject(xlWorkSheet)
            xlWorkBook.Close(False)
            ReleaseObject(xlWorkBook)
            xlApp.Quit()
            ReleaseObject(xlApp)
            xlApp = Nothing
            GC.Collect()
        Catch ex As Exception
            ' On failure, cleanup runs only if Excel started. Each close step has its own Try, so
            ' one failure does not skip releasing the rest.
            If xlApp IsNot Nothing Then
                ReleaseObject(xlWorkSheet)
                Try
                    xlWorkBook.Close(False)
                Catch
                End Try
                ReleaseObject(xlWorkBook)
                Try
                    xlApp.Quit()
                Catch
                End Try
                ReleaseObject(xlApp)
                GC.Collect()
            End If
            MessageBox.Show(ex.Message, "Warning", MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' Calls ReleaseComObject until the reference count reaches zero, and ignores any exception,
    ''' including one for a Nothing argument. Setting o clears only this method's copy, so callers
    ''' clear their own variable, as ExportToExcel does with xlApp.
    ''' </summary>
    Private Sub ReleaseObject(ByVal o As Object)
        Try
            While (System.Runtime.InteropServices.Marshal.ReleaseComObject(o) > 0)

            End While
        Catch
        Finally
            o = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Copies the file named in CompanyName.Path to CompanyName.BackupPath in 1 MB chunks, using a
    ''' "~"-separated pair from GetColumnDataMulti. FileMode.Create overwrites any earlier backup.
    ''' </summary>
    Private Sub backUp()
        Dim tempList() As String = GetColumnDataMulti("Path,BackupPath", "CompanyName", "CompanyID=" & strCompanyID & "").Split("~")
        If tempList.Length > 0 Then
            Dim Source As String = tempList(0)
            Dim Destination As String = tempList(1)
            Dim src As New FileStream(Source, FileMode.Open)
            Dim dst As FileStream = Nothing
            Try
                dst = New FileStream(Destination, FileMode.Create)
                Dim sLen As Long = src.Length
                ' VB array bounds are inclusive, so the buffer holds 1,048,577 bytes, while each
                ' read asks for at most 1,048,576.
                Dim buff(1024 * 1024) As Byte
                Dim cntBytes As Integer

                pBar.Visible = True
                pBar.Maximum = 100

                ' Read returns the number of bytes it actually got, and only that count is
                ' written. The loop stops once the position reaches the length read at the start.
                While src.Position < sLen
                    cntBytes = src.Read(buff, 0, 1024 * 1024)
                    dst.Write(buff, 0, cntBytes)
                    ' For example, a 4,194,304-byte file gives sLen 4,194,304. After two reads the
                    ' position is 2,097,152, so the bar shows 50.
                    pBar.Value = CInt((src.Position / sLen) * 100)
                    ' Lets the form repaint the progress bar during long copies.
                    Application.DoEvents()
                End While
                dst.Flush()
            Finally
                If dst IsNot Nothing Then dst.Close()
                src.Close()
            End Try
        End If
    End Sub
End Class
