' Keeps an English-to-Marathi word list in the EnglishMarathi table and uses it to fill the
' Marathi columns of ProductMaster and LibraryMaster. Key buttons build the Marathi text in
' txtMarathi, and clicking a grid row loads a stored pair into the boxes and turns the next save
' into an update. Saving writes the pair over the shared connection con, reloads the grid and
' starts BackgroundWorker1, which rewrites ProductMaster on a connection of its own. Adjust runs
' that worker over the whole list. blnSaved, wrkCount and wrkMsg carry the mode and the progress
' between the UI handlers and the worker.
Imports System.Text.RegularExpressions
Public Class frmLangConvert

    ''' <summary>
    ''' Number of ProductMaster rows handled for the current word and column. The worker sets it to
    ''' zero before each column pass and raises it per row. ProgressChanged shows it in
    ''' mdiMain.lblCount when that handler runs on the UI thread, so the figure shown is whatever
    ''' the count is at that moment.
    ''' </summary>
    Dim wrkCount As Long
    ''' <summary>
    ''' Status text built by the worker for the row it last handled. ProgressChanged shows it in the
    ''' main status label. Like wrkCount, it is written on the worker thread and read on the UI
    ''' thread.
    ''' </summary>
    Dim wrkMsg As String
    ''' <summary>
    ''' Mode switch read by BackgroundWorker1_DoWork. btnSave sets it to True before starting the
    ''' worker, so only the saved pair is applied. btnAdjust sets it to False, so the whole word
    ''' list is replayed.
    ''' </summary>
    Dim blnSaved As Boolean
    ''' <summary>
    ''' Becomes True when a grid row is clicked. The next btnSave or Button79 then updates the pair
    ''' matched by strOldEng and strOldMar instead of inserting one. Both save paths set it back to
    ''' False after writing.
    ''' </summary>
    Dim blnEdit As Boolean
    ''' <summary>
    ''' The English and Marathi text of the grid row last clicked. An UPDATE finds the stored pair
    ''' by these values.
    ''' </summary>
    Dim strOldEng As String
    Dim strOldMar As String
    ''' <summary>
    ''' Each key handler below adds text at the end of txtMarathi, either a fixed string or the
    ''' button's own caption. The whole Text is replaced, so where the caret stood in the box plays
    ''' no part.
    ''' </summary>
    Private Sub Button65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button65.Click
        txtMarathi.Text = txtMarathi.Text & "/"
    End Sub

    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button64.Click
        txtMarathi.Text = txtMarathi.Text & ","
    End Sub

    Private Sub Button62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button62.Click
        txtMarathi.Text = txtMarathi.Text & "O"
    End Sub

    Private Sub Button61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button61.Click
        txtMarathi.Text = txtMarathi.Text & "o"
    End Sub

    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        txtMarathi.Text = txtMarathi.Text & "U"
    End Sub

    Private Sub Button60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button60.Click
        txtMarathi.Text = txtMarathi.Text & "u"
    End Sub

    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button59.Click
        txtMarathi.Text = txtMarathi.Text & "I"
    End Sub

    ''' <summary>
    ''' Unlike the other keys, this one puts its character in front of everything already typed.
    ''' With txtMarathi holding "k", the box becomes "ik".
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        txtMarathi.Text = "i" & txtMarathi.Text
    End Sub

    Private Sub Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button55.Click
        txtMarathi.Text = txtMarathi.Text & "a"
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' Caption keys append Button17.Text itself, so changing the caption in the designer
        ' changes what this key types.
        txtMarathi.Text = txtMarathi.Text & Button17.Text
    End Sub

    Private Sub btBillBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBillBack.Click
        ' The form is only hidden, not closed or disposed. The grid, the text boxes and the edit
        ' state in blnEdit, strOldEng and strOldMar are all still there when it is shown again.
        Me.Visible = False
        ' TimeOfDay is turned into text and parsed back by FormatDateTime, which then formats it
        ' as a short time for the main window's status label.
        mdiMain.ToolStripStatusLabel1.Text = "Marathi Translator closed at " & FormatDateTime(TimeOfDay.ToString, DateFormat.ShortTime)
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        txtMarathi.Text = txtMarathi.Text & Button16.Text
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        txtMarathi.Text = txtMarathi.Text & Button15.Text
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        txtMarathi.Text = txtMarathi.Text & Button14.Text
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        txtMarathi.Text = txtMarathi.Text & Button13.Text
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        txtMarathi.Text = txtMarathi.Text & Button12.Text
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        txtMarathi.Text = txtMarathi.Text & Button18.Text
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtMarathi.Text = txtMarathi.Text & Button11.Text
    End Sub

    Private Sub Button69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button69.Click
        txtMarathi.Text = txtMarathi.Text & Button69.Text
    End Sub

    Private Sub Button70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button70.Click
        txtMarathi.Text = txtMarathi.Text & Button70.Text
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        txtMarathi.Text = txtMarathi.Text & Button20.Text
    End Sub

    Private Sub btnA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnA.Click
        txtMarathi.Text = txtMarathi.Text & btnA.Text
    End Sub

    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button72.Click
        txtMarathi.Text = txtMarathi.Text & "a"
    End Sub

    Private Sub Button66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button66.Click
        txtMarathi.Text = txtMarathi.Text & ":"
    End Sub

    Private Sub Button67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button67.Click
        txtMarathi.Text = txtMarathi.Text & "\"
    End Sub

    Private Sub Button68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button68.Click
        txtMarathi.Text = txtMarathi.Text & "<"
    End Sub

    Private Sub Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button54.Click
        txtMarathi.Text = txtMarathi.Text & Button54.Text
    End Sub

    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button53.Click
        txtMarathi.Text = txtMarathi.Text & Button53.Text
    End Sub

    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click
        txtMarathi.Text = txtMarathi.Text & Button52.Text
    End Sub

    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
        txtMarathi.Text = txtMarathi.Text & Button51.Text
    End Sub

    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        txtMarathi.Text = txtMarathi.Text & Button50.Text
    End Sub

    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        txtMarathi.Text = txtMarathi.Text & Button49.Text
    End Sub

    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        txtMarathi.Text = txtMarathi.Text & Button46.Text
    End Sub

    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        txtMarathi.Text = txtMarathi.Text & Button48.Text
    End Sub

    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        txtMarathi.Text = txtMarathi.Text & Button47.Text
    End Sub

    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        txtMarathi.Text = txtMarathi.Text & Button45.Text
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        txtMarathi.Text = txtMarathi.Text & Button1.Text
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        txtMarathi.Text = txtMarathi.Text & Button3.Text
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        txtMarathi.Text = txtMarathi.Text & Button2.Text
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        txtMarathi.Text = txtMarathi.Text & Button7.Text
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        txtMarathi.Text = txtMarathi.Text & Button6.Text
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        txtMarathi.Text = txtMarathi.Text & Button5.Text
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        txtMarathi.Text = txtMarathi.Text & Button4.Text
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        txtMarathi.Text = txtMarathi.Text & Button8.Text
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        txtMarathi.Text = txtMarathi.Text & Button37.Text
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        txtMarathi.Text = txtMarathi.Text & Button27.Text

    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        txtMarathi.Text = txtMarathi.Text & Button26.Text
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        txtMarathi.Text = txtMarathi.Text & Button25.Text
    End Sub

    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button71.Click
        txtMarathi.Text = txtMarathi.Text & Button71.Text
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        txtMarathi.Text = txtMarathi.Text & Button24.Text
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        txtMarathi.Text = txtMarathi.Text & Button23.Text
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        txtMarathi.Text = txtMarathi.Text & Button22.Text
    End Sub

    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        txtMarathi.Text = txtMarathi.Text & Button44.Text
    End Sub

    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        txtMarathi.Text = txtMarathi.Text & Button43.Text
    End Sub

    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        txtMarathi.Text = txtMarathi.Text & Button42.Text
    End Sub

    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        txtMarathi.Text = txtMarathi.Text & Button41.Text
    End Sub

    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        txtMarathi.Text = txtMarathi.Text & Button40.Text
    End Sub

    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        txtMarathi.Text = txtMarathi.Text & Button39.Text
    End Sub

    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        txtMarathi.Text = txtMarathi.Text & Button38.Text
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        txtMarathi.Text = txtMarathi.Text & Button9.Text
    End Sub

    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        txtMarathi.Text = txtMarathi.Text & Button36.Text
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        txtMarathi.Text = txtMarathi.Text & Button21.Text
    End Sub

    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click
        txtMarathi.Text = txtMarathi.Text & Button58.Text
    End Sub

    Private Sub Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button57.Click
        txtMarathi.Text = txtMarathi.Text & Button57.Text
    End Sub

    Private Sub Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button56.Click
        txtMarathi.Text = txtMarathi.Text & Button56.Text
    End Sub

    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        txtMarathi.Text = txtMarathi.Text & Button35.Text
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        txtMarathi.Text = txtMarathi.Text & Button19.Text
    End Sub

    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        txtMarathi.Text = txtMarathi.Text & Button34.Text
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        txtMarathi.Text = txtMarathi.Text & Button33.Text
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        txtMarathi.Text = txtMarathi.Text & Button32.Text
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        txtMarathi.Text = txtMarathi.Text & Button31.Text
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        txtMarathi.Text = txtMarathi.Text & Button30.Text
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        txtMarathi.Text = txtMarathi.Text & Button29.Text
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        txtMarathi.Text = txtMarathi.Text & Button28.Text
    End Sub

    Private Sub frmLangConvert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting SelectedIndex to 0 needs at least one item in each combo box. On an empty list
        ' it throws ArgumentOutOfRangeException, and DisplayData below is never reached.
        cboFrom.SelectedIndex = 0
        cboTo.SelectedIndex = 0
        DisplayData()
    End Sub

    ''' <summary>
    ''' Reloads the whole EnglishMarathi table into the unbound grid dgvDetails, one row per record.
    ''' The main window's PBLoad bar is stepped once per record. Fill opens con itself when it is
    ''' closed and returns it to the state it found, so this method works whether or not con is
    ''' open.
    ''' </summary>
    Private Sub DisplayData()
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM EnglishMarathi", con)
        Dim ds As New DataSet
        da.Fill(ds)
        Dim row As Integer
        ' EditOnEnter keeps the current cell in edit; Mono's Rows.Clear leaves such a cell current
        ' though its row is gone, and the next clear fails on it, so the edit is given up first.
        Me.dgvDetails.CancelEdit()
        Me.dgvDetails.Rows.Clear()
        ' The grid starts with a single row and gains one after each record is written, so the row
        ' being filled always exists. With 3 records, RowCount goes 1, 2, 3, 4 and the last row
        ' stays blank. That blank row has no ID, which the Delete key handler checks for.
        Me.dgvDetails.RowCount = 1
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        ' Maximum is the record count, and each PerformStep moves the bar by its Step size. The
        ' bar is reset and hidden again after the loop.
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
        For row = 0 To ds.Tables(0).Rows.Count - 1
            Me.dgvDetails.Rows(row).Cells("ID").Value = ds.Tables(0).Rows(row).Item("ID")
            Me.dgvDetails.Rows(row).Cells("English").Value = ds.Tables(0).Rows(row).Item("EngWord").ToString
            Me.dgvDetails.Rows(row).Cells("Marathi").Value = ds.Tables(0).Rows(row).Item("MarWord").ToString
            ' Only the Marathi cells get the Shivaji01 font at size 16, and a new Font object is
            ' created for each row.
            Me.dgvDetails.Rows(row).Cells("Marathi").Style.Font = New Font("Shivaji01", 16)
            Me.dgvDetails.RowCount = Me.dgvDetails.RowCount + 1
            mdiMain.PBLoad.PerformStep()
        Next row
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

    ''' <summary>
    ''' Performs the same insert-or-update as Button79, then hands the ProductMaster update to the
    ''' worker.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim cmd As New OleDb.OleDbCommand
        cmd = New OleDb.OleDbCommand
        ' blnEdit chooses the statement. The UPDATE matches on the old English and Marathi text,
        ' not on ID, so every stored row holding exactly that pair is changed. If none matches,
        ' nothing is written and no error is raised.
        If blnEdit Then
            cmd.CommandText = "UPDATE EnglishMarathi SET EngWord=@EngWord,MarWord=@MarWord,sDate=@Date WHERE EngWord=@OldEngWord AND MarWord=@OldMarWord"
        Else
            cmd.CommandText = "INSERT INTO EnglishMarathi ([EngWord],[MarWord],[sDate]) VALUES(@EngWord,@MarWord,@Date)"
        End If

        ' OleDb binds parameters by position, not by name. The Add calls must therefore follow the
        ' order of the placeholders: EngWord, MarWord and Date, then the two old values that only
        ' the UPDATE uses.
        cmd.Parameters.Clear()
        ' The English word is taken from txtExpDate and stored as typed, with no trimming or
        ' change of case.
        cmd.Parameters.Add("@EngWord", OleDb.OleDbType.WChar).Value = Me.txtExpDate.Text
        cmd.Parameters.Add("@MarWord", OleDb.OleDbType.WChar).Value = Me.txtMarathi.Text
        ' Date.Today carries no time of day, so sDate holds only the date, both on insert and on
        ' update.
        cmd.Parameters.Add("@Date", OleDb.OleDbType.Date).Value = Date.Today
        If blnEdit Then
            cmd.Parameters.Add("@OldEngWord", OleDb.OleDbType.WChar).Value = strOldEng
            cmd.Parameters.Add("@OldMarWord", OleDb.OleDbType.WChar).Value = strOldMar
        End If
        ' ExecuteNonQuery needs con to be open already; unlike Fill, it does not open the
        ' connection itself.
        cmd.Connection = con
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' blnSaved must be True before RunWorkerAsync so that the worker takes the single-pair
        ' branch. Clearing blnEdit means the next save inserts, unless a row is clicked again
        ' first.
        blnSaved = True
        blnEdit = False
        ' The grid is reloaded before the worker starts, so the new or changed pair is already
        ' listed while ProductMaster is being rewritten.
        DisplayData()
        ' RunWorkerAsync throws InvalidOperationException if the worker is still busy. Save or
        ' Adjust during a run then fails at this call, after the row has already been written.
        ' The worker is handed the saved pair, so later edits of the boxes do not reach it.
        BackgroundWorker1.RunWorkerAsync(New String() {txtExpDate.Text, txtMarathi.Text})
    End Sub

    Private Sub btnAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjust.Click
        ' A click during a run returns at once and starts nothing.
        If BackgroundWorker1.IsBusy Then Exit Sub
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
        ' False sends the worker into the branch that replays the whole word list. No argument is
        ' passed, and that branch does not read e.Argument.
        blnSaved = False
        BackgroundWorker1.RunWorkerAsync()
        ' The bar is shown after the worker starts. DoWork never touches PBLoad, and the worker
        ' changes mdiMain's labels only through ProgressChanged and Invoke.
        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
    End Sub

    Private Sub Button73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button73.Click
        ' This key adds a two-character sequence, "a" then "^". One Backspace in the box removes
        ' only the "^".
        txtMarathi.Text = txtMarathi.Text & "a^"
    End Sub

    Private Sub txtExpDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtExpDate.KeyPress


    End Sub
    ''' <summary>
    ''' Maps one Latin letter, optionally with the letter before it, to a short Latin string. The
    ''' first test picks the base: w becomes v, h after s becomes Sa, i gets the previous letter
    ''' appended, and anything else is kept. An "a" is then added when the previous letter is b or
    ''' g, or when the letter itself is y, s, j, l, v, n or m. For example, ("w") gives "v", ("h",
    ''' "s") gives "Sa", ("j") gives "ja", and ("i", "b") gives "ib" and then "iba".
    ''' </summary>
    Private Function MarAlpha(ByVal Alpha As Char, Optional ByVal PriAlpha As Char = "") As String
        If Alpha = "w" Then
            MarAlpha = "v"
        ElseIf Alpha = "h" And PriAlpha = "s" Then
            MarAlpha = "Sa"
        ElseIf Alpha = "i" Then
            MarAlpha = Alpha & PriAlpha
        Else
            MarAlpha = Alpha

        End If
        ' The suffix tests look at Alpha as passed, not at the mapped result. So "w" mapped to "v"
        ' does not pick up the "a" that a "v" passed in would get.
        If PriAlpha = "b" Or PriAlpha = "g" Or Alpha = "y" Or Alpha = "s" _
        Or Alpha = "j" Or Alpha = "l" Or Alpha = "v" Or Alpha = "n" Or Alpha = "m" Then
            MarAlpha = MarAlpha & "a"
        End If
    End Function
    ''' <summary>
    ''' Runs on a thread-pool thread. All database work here goes through a connection of its own,
    ''' opened on the module con's connection string, so the UI handlers keep con to themselves.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' The copy is opened here and closed as the method's last step.
        Dim con As New OleDb.OleDbConnection With {.ConnectionString = modConDiscon.con.ConnectionString}
        con.Open()
        Dim wReplace As String, wrkWord As String
        ' blnSaved picks the mode. False (Adjust) runs the whole EnglishMarathi list against the
        ' Mar* columns. True (after a save) applies only the pair that Save hands over.
        If Not blnSaved Then
            ' DISTINCT drops repeated pairs, and Len(EngWord) > 1 leaves out one-letter words, so
            ' Adjust never applies a one-letter entry. Ordering by EngWord fixes the order in
            ' which words are applied, and each later word works on the text left by earlier ones.
            Dim dta As New OleDb.OleDbDataAdapter("SELECT DISTINCT EngWord,MarWord FROM EnglishMarathi Where Len(EngWord) > 1 Order By EngWord", con)
            Dim dts As New DataSet
            Dim cmd As New OleDb.OleDbCommand
            dta.Fill(dts)
            Dim ii As Integer
            For ii = 0 To dts.Tables(0).Rows.Count - 1
                ' An empty EngWord skips the four passes, but ReportProgress below still runs for
                ' it.
                If dts.Tables(0).Rows(ii).Item("EngWord").ToString <> "" Then

                    wrkWord = UCase(Trim(dts.Tables(0).Rows(ii).Item("EngWord").ToString))
                    ' Rows are chosen because their English Category contains the upper-cased word
                    ' anywhere, but the replacement runs on MarCategory. MarCategory must
                    ' therefore already hold text: a null one becomes an empty string and stays
                    ' empty. With Category and MarCategory both "HAIR OIL" and pairs for HAIR and
                    ' OIL, HAIR is applied first, and OIL is then replaced inside the
                    ' half-translated text.
                    Dim da As New OleDb.OleDbDataAdapter("SELECT Category,ProductID,MarCategory FROM ProductMaster WHERE Category Like @word", con)
                    da.SelectCommand.Parameters.AddWithValue("@word", "%" & wrkWord & "%")
                    Dim ds As New DataSet
                    da.Fill(ds)
                    Dim i As Integer
                    wrkCount = 0
                    ' Invoke runs ResetCount on the UI thread and waits until it finishes, because
                    ' mdiMain's label must not be set from this thread. The shown count goes back
                    ' to zero for each word.
                    Me.Invoke(New MethodInvoker(AddressOf ResetCount))
                    For i = 0 To ds.Tables(0).Rows.Count - 1
                        ' wrkWord is reused. Before this point it held the plain upper-cased word
                        ' for the LIKE; from here on it is the regex pattern.
                        wrkWord = String.Format("\b{0}\b", Regex.Escape(UCase(Trim(dts.Tables(0).Rows(ii).Item("EngWord").ToString))))
                        ' The pattern wraps the English word in \b anchors with IgnoreCase, so
                        ' only whole words match. With EngWord "oil", "HAIR OIL" becomes "HAIR "
                        ' followed by MarWord, while "OILY" is left alone. EngWord is escaped, so
                        ' a character such as "." or "+" in it matches itself. Every "$" in
                        ' MarWord is doubled, so it is inserted as literal text.
                        wReplace = Regex.Replace(ds.Tables(0).Rows(i).Item("MarCategory").ToString, wrkWord, Trim(dts.Tables(0).Rows(ii).Item("MarWord").ToString).Replace("$", "$$"), RegexOptions.IgnoreCase)
                        ' Each selected row is written back by ProductID, even when the
                        ' replacement left MarCategory as it was.
                        Dim cmds As New OleDb.OleDbCommand("UPDATE ProductMaster SET MarCategory=@temp WHERE ProductID = @id", con)
                        cmds.Parameters.Clear()
                        cmds.Parameters.Add("@temp", OleDb.OleDbType.WChar).Value = wReplace
                        ' The ID is sent as text, using the string form of the ProductID value
                        ' read above.
                        cmds.Parameters.Add("@id", OleDb.OleDbType.WChar).Value = ds.Tables(0).Rows(i).Item("ProductID").ToString
                        cmds.ExecuteNonQuery()
                        cmds.Dispose()
                        wrkCount = Val(wrkCount) + 1
                        ' The text after "NOW:" is MarCategory as read before this update, not the
                        ' value just written.
                        wrkMsg = "Finding In Category " & UCase(dts.Tables(0).Rows(ii).Item("EngWord").ToString) & " in " & ds.Tables(0).Rows(i).Item("Category").ToString & " for replacing with " & dts.Tables(0).Rows(ii).Item("MarWord").ToString & "NOW: " & ds.Tables(0).Rows(i).Item("MarCategory").ToString
                        ' RefreshMain repaints mdiMain through Invoke after each Category and
                        ' Brand row. The Description and Size loops below do not call it.
                        Me.Invoke(New MethodInvoker(AddressOf RefreshMain))
                    Next i
                    ' Brand pass, with the same selection and replacement as Category but writing
                    ' MarBrand. wrkCount restarts at zero, but the label is not reset through
                    ' ResetCount here.
                    Dim da1 As New OleDb.OleDbDataAdapter("SELECT BRAND,ProductID,MarBRAND FROM ProductMaster WHERE BRAND Like @word", con)
                    da1.SelectCommand.Parameters.AddWithValue("@word", "%" & UCase(Trim(dts.Tables(0).Rows(ii).Item("EngWord").ToString)) & "%")
                    Dim ds1 As New DataSet
                    da1.Fill(ds1)
                    wrkCount = 0
                    For i = 0 To ds1.Tables(0).Rows.Count - 1
                        wrkWord = String.Format("\b{0}\b", Regex.Escape(UCase(Trim(dts.Tables(0).Rows(ii).Item("EngWord").ToString))))
                        ' The column is named "MarBRand" here. DataRow lookup by name falls back
                        ' to a case-insensitive match, so this finds MarBrand.
                        wReplace = Regex.Replace(ds1.Tables(0).Rows(i).Item("MarBRand").ToString, wrkWord, Trim(dts.Tables(0).Rows(ii).Item("MarWord").ToString).Replace("$", "$$"), RegexOptions.IgnoreCase)
                        Dim cmds As New OleDb.OleDbCommand("UPDATE ProductMaster SET MarBrand=@temp WHERE ProductID = @id", con)
                        cmds.Parameters.Clear()
                        cmds.Parameters.Add("@temp", OleDb.OleDbType.WChar).Value = wReplace
                        cmds.Parameters.Add("@id", OleDb.OleDbType.WChar).Value = ds1.Tables(0).Rows(i).Item("ProductID").ToString
                        cmds.ExecuteNonQuery()
                        cmds.Dispose()
                        wrkCount = Val(wrkCount) + 1
                        wrkMsg = "Finding In Brand " & UCase(dts.Tables(0).Rows(ii).Item("EngWord").ToString) & " in " & ds1.Tables(0).Rows(i).Item("Brand").ToString & " for replacing with " & dts.Tables(0).Rows(ii).Item("MarWord").ToString & "NOW: " & ds1.Tables(0).Rows(i).Item("MarBrand").ToString
                        Me.Invoke(New MethodInvoker(AddressOf RefreshMain))
                    Next i

                    ' Description pass, writing MarDescription. Its status text is only built per
                    ' row; it reaches the screen through the single ReportProgress call made after
                    ' all four passes for this word.
                    Dim da2 As New OleDb.OleDbDataAdapter("SELECT Description,ProductID,MarDescription FROM ProductMaster WHERE Description Like @word", con)
                    da2.SelectCommand.Parameters.AddWithValue("@word", "%" & UCase(Trim(dts.Tables(0).Rows(ii).Item("EngWord").ToString)) & "%")
                    Dim ds2 As New DataSet
                    da2.Fill(ds2)
                    Dim j As Integer
                    wrkCount = 0
                    For j = 0 To ds2.Tables(0).Rows.Count - 1
                        wrkWord = String.Format("\b{0}\b", Regex.Escape(UCase(Trim(dts.Tables(0).Rows(ii).Item("EngWord").ToString))))
                        wReplace = Regex.Replace(ds2.Tables(0).Rows(j).Item("MarDescription").ToString, wrkWord, Trim(dts.Tables(0).Rows(ii).Item("MarWord").ToString).Replace("$", "$$"), RegexOptions.IgnoreCase)
                        Dim cmds As New OleDb.OleDbCommand("UPDATE ProductMaster SET MarDescription=@temp WHERE ProductID = @id", con)
                        cmds.Parameters.Clear()
                        cmds.Parameters.Add("@temp", OleDb.OleDbType.WChar).Value = wReplace
                        cmds.Parameters.Add("@id", OleDb.OleDbType.WChar).Value = ds2.Tables(0).Rows(j).Item("ProductID").ToString
                        cmds.ExecuteNonQuery()
                        cmds.Dispose()
                        wrkCount = Val(wrkCount) + 1
                        wrkMsg = "Finding In Description " & UCase(dts.Tables(0).Rows(ii).Item("EngWord").ToString) & " in " & ds2.Tables(0).Rows(j).Item("Description").ToString & " for replacing with " & _
                        dts.Tables(0).Rows(ii).Item("MarWord").ToString & "NOW: " & ds2.Tables(0).Rows(j).Item("MarDescription").ToString
                    Next j
                    Dim da3 As New OleDb.OleDbDataAdapter("SELECT sSize,ProductID,MarSize FROM ProductMaster WHERE sSize Like @word", con)
                    da3.SelectCommand.Parameters.AddWithValue("@word", "%" & UCase(Trim(dts.Tables(0).Rows(ii).Item("EngWord").ToString)) & "%")
                    Dim ds3 As New DataSet
                    da3.Fill(ds3)
                    Dim k As Integer
                    wrkCount = 0
                    For k = 0 To ds3.Tables(0).Rows.Count - 1
                        wrkWord = String.Format("\b{0}\b", Regex.Escape(UCase(Trim(dts.Tables(0).Rows(ii).Item("EngWord").ToString))))
                        wReplace = Regex.Replace(ds3.Tables(0).Rows(k).Item("MarSize").ToString, wrkWord, Trim(dts.Tables(0).Rows(ii).Item("MarWord").ToString).Replace("$", "$$"), RegexOptions.IgnoreCase)
                        ' The Size pass writes only when the result differs from the English
                        ' sSize, and counts only the rows it writes. With sSize and MarSize both
                        ' "1 LITRE" and a pair for LITRE, the result differs and is written. With
                        ' no match and MarSize still equal to sSize, the row is skipped.
                        If wReplace <> ds3.Tables(0).Rows(k).Item("sSize").ToString Then
                            Dim cmds As New OleDb.OleDbCommand("UPDATE ProductMaster SET MarSize=@temp WHERE ProductID = @id", con)
                            cmds.Parameters.Clear()
                            cmds.Parameters.Add("@temp", OleDb.OleDbType.WChar).Value = wReplace
                            cmds.Parameters.Add("@id", OleDb.OleDbType.WChar).Value = ds3.Tables(0).Rows(k).Item("ProductID").ToString
                            cmds.ExecuteNonQuery()
                            cmds.Dispose()
                            wrkCount = Val(wrkCount) + 1
                        End If

                        wrkMsg = "Finding In Size " & UCase(dts.Tables(0).Rows(ii).Item("EngWord").ToString) & " in " & ds3.Tables(0).Rows(k).Item("sSize").ToString & " for replacing with " & _
                        dts.Tables(0).Rows(ii).Item("MarWord").ToString & "NOW: " & ds3.Tables(0).Rows(k).Item("MarSize").ToString
                    Next k
                End If

                ' Called once per word, after all four passes. The value passed is the word's row
                ' index, which ProgressChanged ignores. That handler reads wrkCount and wrkMsg as
                ' they stand when it runs instead.
                BackgroundWorker1.ReportProgress(ii)

            Next ii
        Else
            ' e.Argument holds the array built by btnSave: index 0 is the English word and index 1
            ' the Marathi text. The index is taken on an Object, so this line relies on late
            ' binding.
            Dim strEng As String = e.Argument(0)
            Dim strMar As String = e.Argument(1)
            ' LIKE uses the English word as typed, untrimmed and in any case, while the regex below
            ' uses the trimmed, upper-cased word.
            Dim dta As New OleDb.OleDbDataAdapter("SELECT ProductID,Category FROM ProductMaster WHERE Category Like @word", con)
            dta.SelectCommand.Parameters.AddWithValue("@word", "%" & strEng & "%")
            Dim dts As New DataSet
            dta.Fill(dts)
            Dim i As Integer
            wrkCount = 0
            For i = 0 To dts.Tables(0).Rows.Count - 1
                Dim wrking = String.Format("\b{0}\b", Regex.Escape(UCase(Trim(strEng))))
                ' Unlike Adjust, this branch runs the replacement on the English Category and
                ' writes the result to MarCategory. MarCategory is rebuilt from Category with only
                ' this one word translated. With Category "HAIR OIL" and a saved pair for OIL,
                ' MarCategory becomes "HAIR " plus the Marathi text, whatever it held before.
                wReplace = Regex.Replace(dts.Tables(0).Rows(i).Item("Category").ToString, wrking, Trim(strMar).Replace("$", "$$"), RegexOptions.IgnoreCase)
                Dim cmds As New OleDb.OleDbCommand("UPDATE ProductMaster SET MarCategory=@temp WHERE ProductID = @id", con)
                cmds.Parameters.Clear()
                cmds.Parameters.Add("@temp", OleDb.OleDbType.WChar).Value = wReplace
                cmds.Parameters.Add("@id", OleDb.OleDbType.WChar).Value = dts.Tables(0).Rows(i).Item("ProductID").ToString
                cmds.ExecuteNonQuery()
                cmds.Dispose()

                wrkCount = Val(wrkCount) + 1
                wrkMsg = "Finding Category " & UCase(strEng) & " in " & dts.Tables(0).Rows(i).Item("Category").ToString & " for replacing with " & strMar
                ' Here ReportProgress is called once per row, with the row's index within this
                ' column's pass, and wrkCount restarts at zero for each column.
                BackgroundWorker1.ReportProgress(i)

            Next i
            dta.Dispose()
            dts.Dispose()
            ' Brand pass: Brand is rewritten into MarBrand in the same way as Category above.
            Dim da1 As New OleDb.OleDbDataAdapter("SELECT ProductID,Brand FROM ProductMaster WHERE Brand Like @word", con)
            da1.SelectCommand.Parameters.AddWithValue("@word", "%" & strEng & "%")
            Dim ds1 As New DataSet
            da1.Fill(ds1)
            Dim j As Integer
            wrkCount = 0
            For j = 0 To ds1.Tables(0).Rows.Count - 1
                Dim wReplace1 As String
                Dim wrking1 = String.Format("\b{0}\b", Regex.Escape(UCase(Trim(strEng))))
                wReplace1 = Regex.Replace(ds1.Tables(0).Rows(j).Item("Brand").ToString, wrking1, Trim(strMar).Replace("$", "$$"), RegexOptions.IgnoreCase)
                Dim cmds As New OleDb.OleDbCommand("UPDATE ProductMaster SET MarBrand=@temp WHERE ProductID = @id", con)
                cmds.Parameters.Clear()
                cmds.Parameters.Add("@temp", OleDb.OleDbType.WChar).Value = wReplace1
                cmds.Parameters.Add("@id", OleDb.OleDbType.WChar).Value = ds1.Tables(0).Rows(j).Item("ProductID").ToString
                cmds.ExecuteNonQuery()
                cmds.Dispose()
                wrkCount = Val(wrkCount) + 1
                wrkMsg = "Finding in Brand" & UCase(strEng) & " in " & ds1.Tables(0).Rows(j).Item("Brand").ToString & " for replacing with " & strMar
                BackgroundWorker1.ReportProgress(j)
            Next j
            da1.Dispose()
            ds1.Dispose()
            ' Description pass: Description is rewritten into MarDescription in the same way.
            Dim da2 As New OleDb.OleDbDataAdapter("SELECT ProductID,Description FROM ProductMaster WHERE Description Like @word", con)
            da2.SelectCommand.Parameters.AddWithValue("@word", "%" & strEng & "%")
            Dim ds2 As New DataSet
            da2.Fill(ds2)
            Dim k As Integer
            wrkCount = 0
            For k = 0 To ds2.Tables(0).Rows.Count - 1
                Dim wReplace2 As String
                Dim wrking2 = String.Format("\b{0}\b", Regex.Escape(UCase(Trim(strEng))))
                wReplace2 = Regex.Replace(ds2.Tables(0).Rows(k).Item("Description").ToString, wrking2, Trim(strMar).Replace("$", "$$"), RegexOptions.IgnoreCase)
                Dim cmds As New OleDb.OleDbCommand("UPDATE ProductMaster SET MarDescription=@temp WHERE ProductID = @id", con)
                cmds.Parameters.Clear()
                cmds.Parameters.Add("@temp", OleDb.OleDbType.WChar).Value = wReplace2
                cmds.Parameters.Add("@id", OleDb.OleDbType.WChar).Value = ds2.Tables(0).Rows(k).Item("ProductID").ToString
                cmds.ExecuteNonQuery()
                cmds.Dispose()
                wrkCount = Val(wrkCount) + 1
                wrkMsg = "Finding in Description " & UCase(strEng) & " in " & ds2.Tables(0).Rows(k).Item("Description").ToString & " for replacing with " & strMar
                BackgroundWorker1.ReportProgress(k)
            Next k
            da2.Dispose()
            ds2.Dispose()
            ' The Size pass writes every selected row. It does not compare the result with the
            ' original, as the Adjust branch does.
            Dim da3 As New OleDb.OleDbDataAdapter("SELECT [ProductID],sSize FROM ProductMaster WHERE sSize Like @word", con)
            da3.SelectCommand.Parameters.AddWithValue("@word", "%" & strEng & "%")
            Dim ds3 As New DataSet
            da3.Fill(ds3)
            Dim l As Integer
            wrkCount = 0
            For l = 0 To ds3.Tables(0).Rows.Count - 1
                Dim wReplace3 As String
                Dim wrking3 = String.Format("\b{0}\b", Regex.Escape(UCase(Trim(strEng))))
                wReplace3 = Regex.Replace(ds3.Tables(0).Rows(l).Item("sSize").ToString, wrking3, Trim(strMar).Replace("$", "$$"), RegexOptions.IgnoreCase)
                Dim cmds As New OleDb.OleDbCommand("UPDATE ProductMaster SET MarSize=@temp WHERE ProductID = @id", con)
                cmds.Parameters.Clear()
                cmds.Parameters.Add("@temp", OleDb.OleDbType.WChar).Value = wReplace3
                cmds.Parameters.Add("@id", OleDb.OleDbType.WChar).Value = ds3.Tables(0).Rows(l).Item("ProductID").ToString
                cmds.ExecuteNonQuery()
                cmds.Dispose()
                wrkCount = Val(wrkCount) + 1
                wrkMsg = "Finding in size " & UCase(strEng) & " in " & ds3.Tables(0).Rows(l).Item("sSize").ToString & " for replacing with " & strMar
                BackgroundWorker1.ReportProgress(l)
            Next l
            da3.Dispose()
            ds3.Dispose()
            wrkMsg = "Marathi Conversion successfully done!!"
            dta.Dispose()
        End If
        con.Close()
    End Sub

    ''' <summary>
    ''' Raised on the UI thread for each ReportProgress call. It shows the shared wrkCount and
    ''' wrkMsg, which the worker may have changed again since the call was made.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        mdiMain.lblCount.Text = wrkCount
        mdiMain.ToolStripStatusLabel1.Text = wrkMsg
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Only a failed run is handled here. An exception thrown in DoWork arrives as e.Error; the
        ' bar is reset and hidden, and the message is shown. A run that ends normally does nothing
        ' in this handler.
        If e.Error IsNot Nothing Then
            mdiMain.PBLoad.Value = 0
            mdiMain.PBLoad.Visible = False
            MsgBox(e.Error.Message)
        End If
    End Sub

    ''' <summary>
    ''' Called from the worker through Me.Invoke, so the label is set on the UI thread.
    ''' </summary>
    Private Sub ResetCount()
        mdiMain.lblCount.Text = 0
    End Sub

    ''' <summary>
    ''' Invoked from the worker after each Category and Brand row to repaint the main window.
    ''' </summary>
    Private Sub RefreshMain()
        mdiMain.Refresh()
    End Sub

    Private Sub Button75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button75.Click
        txtMarathi.Text = txtMarathi.Text & "`"
    End Sub

    Private Sub Button74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button74.Click
        txtMarathi.Text = txtMarathi.Text & "M"
    End Sub

    Private Sub dgvDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvDetails.KeyDown
        ' Delete asks for confirmation and then removes the current grid row's pair from
        ' EnglishMarathi. The row is matched on ID and both texts, so a grid row whose text no
        ' longer matches the table is not deleted.
        If e.KeyCode = Keys.Delete Then
            Dim strTitle = "Confirm"
            Dim strPrompt = "really delete row?"
            Dim strButtons As MessageBoxButtons = MessageBoxButtons.OKCancel
            Dim iResult As DialogResult = MessageBox.Show(strPrompt, strTitle, strButtons)
            ' AndAlso checks the ID only after OK. A row without an ID, such as the blank last row
            ' that DisplayData leaves, is passed over even after OK.
            If iResult = Windows.Forms.DialogResult.OK AndAlso Me.dgvDetails.Rows(Me.dgvDetails.CurrentRow.Index).Cells("ID").Value IsNot Nothing Then

                Dim cmd As New OleDb.OleDbCommand
                cmd.CommandText = "DELETE FROM EnglishMarathi WHERE ID=@ID AND EngWord=@EngWord AND MarWord=@MarWord"
                cmd.Parameters.Clear()
                ' AddWithValue takes each parameter's type from the cell value. As with the other
                ' commands, the values must be added in the order ID, EngWord, MarWord.
                cmd.Parameters.AddWithValue("@ID", Me.dgvDetails.Rows(Me.dgvDetails.CurrentRow.Index).Cells("ID").Value)
                cmd.Parameters.AddWithValue("@EngWord", Me.dgvDetails.Rows(Me.dgvDetails.CurrentRow.Index).Cells("English").Value)
                cmd.Parameters.AddWithValue("@MarWord", Me.dgvDetails.Rows(Me.dgvDetails.CurrentRow.Index).Cells("Marathi").Value)
                cmd.Connection = con
                cmd.ExecuteNonQuery()
                MsgBox("Deleted")
                ' The grid is reloaded so that it matches the table after the delete.
                DisplayData()
            End If

        End If
    End Sub


    Private Sub dgvDetails_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDetails.CellContentClick
        ' Loads the clicked row into the two boxes and records the same text in strOldEng and
        ' strOldMar, so a later save can find the stored pair. The current row is used, which
        ' after a click is the row just clicked.
        txtExpDate.Text = Me.dgvDetails.Rows(Me.dgvDetails.CurrentRow.Index).Cells("English").Value
        txtMarathi.Text = Me.dgvDetails.Rows(Me.dgvDetails.CurrentRow.Index).Cells("Marathi").Value
        strOldEng = txtExpDate.Text
        strOldMar = txtMarathi.Text
        ' Clicking another row before saving only replaces the recorded pair. In this form,
        ' blnEdit goes back to False only through btnSave or Button79.
        blnEdit = True

    End Sub

    Private Sub Button76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button76.Click
        txtMarathi.Text = txtMarathi.Text & Button76.Text
    End Sub


    Private Sub Button77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button77.Click
        txtMarathi.Text = txtMarathi.Text & Button77.Text
    End Sub


    Private Sub Button78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button78.Click
        txtMarathi.Text = txtMarathi.Text & Button78.Text
    End Sub


    ''' <summary>
    ''' The "not for Users" key. It writes the pair the same way as btnSave, then applies it to the
    ''' Author, Publisher, Book and Year fields of LibraryMaster synchronously. The form stays
    ''' unresponsive until all four loops finish.
    ''' </summary>
    Private Sub Button79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button79.Click
        Dim cmd As New OleDb.OleDbCommand
        cmd = New OleDb.OleDbCommand
        If blnEdit Then
            cmd.CommandText = "UPDATE EnglishMarathi SET EngWord=@EngWord,MarWord=@MarWord,sDate=@Date WHERE EngWord=@OldEngWord AND MarWord=@OldMarWord"
        Else
            cmd.CommandText = "INSERT INTO EnglishMarathi ([EngWord],[MarWord],[sDate]) VALUES(@EngWord,@MarWord,@Date)"
        End If

        cmd.Parameters.Clear()
        cmd.Parameters.Add("@EngWord", OleDb.OleDbType.WChar).Value = Me.txtExpDate.Text
        cmd.Parameters.Add("@MarWord", OleDb.OleDbType.WChar).Value = Me.txtMarathi.Text
        cmd.Parameters.Add("@Date", OleDb.OleDbType.Date).Value = Date.Today
        If blnEdit Then
            cmd.Parameters.Add("@OldEngWord", OleDb.OleDbType.WChar).Value = strOldEng
            cmd.Parameters.Add("@OldMarWord", OleDb.OleDbType.WChar).Value = strOldMar
        End If
        cmd.Connection = con
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        blnSaved = True
        blnEdit = False
        Dim wReplace As String, wrkWord As String

        ' The LIKE compares the upper-cased column with the upper-cased, untrimmed English word,
        ' so case plays no part in the selection; the regex below uses the trimmed word. As in the
        ' worker's Adjust branch, the replacement runs on the existing MarAuthor, so a null
        ' MarAuthor stays empty.
        Dim da As New OleDb.OleDbDataAdapter("SELECT MarAuthor,[Author] FROM LibraryMaster WHERE UCASE([Author]) Like @word", con)
        da.SelectCommand.Parameters.AddWithValue("@word", "%" & UCase(txtExpDate.Text) & "%")

        Dim ds As New DataSet
        da.Fill(ds)
        Dim i As Integer
        ' Each field pass resets PBLoad and lblCount. The bar's Maximum is that pass's row count,
        ' and the label counts the rows handled in that pass.
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
        mdiMain.lblCount.Text = 0
        For i = 0 To ds.Tables(0).Rows.Count - 1
            wrkWord = String.Format("\b{0}\b", Regex.Escape(UCase(Trim(txtExpDate.Text))))
            wReplace = Regex.Replace(ds.Tables(0).Rows(i).Item("MarAuthor").ToString, wrkWord, Trim(txtMarathi.Text).Replace("$", "$$"), RegexOptions.IgnoreCase)
            ' The UPDATE is keyed on the upper-cased Author, not on a row id, so each statement
            ' rewrites every row with that author. When two selected rows share an author, the
            ' second iteration overwrites both with the value computed from the second row's
            ' MarAuthor.
            Dim cmds As New OleDb.OleDbCommand("UPDATE LibraryMaster SET MarAuthor=@temp WHERE UCASE([Author]) = @key", con)
            cmds.Parameters.Clear()
            cmds.Parameters.Add("@temp", OleDb.OleDbType.WChar).Value = wReplace
            cmds.Parameters.Add("@key", OleDb.OleDbType.WChar).Value = UCase(ds.Tables(0).Rows(i).Item("Author").ToString)
            cmds.ExecuteNonQuery()
            cmds.Dispose()
            mdiMain.lblCount.Text = Val(mdiMain.lblCount.Text) + 1
            mdiMain.PBLoad.PerformStep()
            mdiMain.ToolStripStatusLabel1.Text = "Finding Author " & UCase(txtExpDate.Text) & " in " & ds.Tables(0).Rows(i).Item("Author").ToString & " for replacing with " & txtMarathi.Text
            ' Everything here runs on the UI thread, so this Refresh is what repaints the bar and
            ' labels between rows. The Publisher loop below has no Refresh call.
            mdiMain.Refresh()
        Next i
        da.Dispose()
        ds.Dispose()
        ' Publisher pass. The same keying applies: every row with the same upper-cased Publisher
        ' is rewritten by each statement.
        Dim da1 As New OleDb.OleDbDataAdapter("SELECT MarPublisher,Publisher FROM LibraryMaster WHERE UCASE(Publisher) Like @word", con)
        da1.SelectCommand.Parameters.AddWithValue("@word", "%" & UCase(txtExpDate.Text) & "%")

        Dim ds1 As New DataSet
        da1.Fill(ds1)
        Dim j As Integer
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds1.Tables(0).Rows.Count
        mdiMain.lblCount.Text = 0
        For j = 0 To ds1.Tables(0).Rows.Count - 1
            wrkWord = String.Format("\b{0}\b", Regex.Escape(UCase(Trim(txtExpDate.Text))))
            wReplace = Regex.Replace(ds1.Tables(0).Rows(j).Item("MarPublisher").ToString, wrkWord, Trim(txtMarathi.Text).Replace("$", "$$"), RegexOptions.IgnoreCase)
            Dim cmds As New OleDb.OleDbCommand("UPDATE LibraryMaster SET MarPublisher=@temp WHERE UCASE(Publisher) = @key", con)
            cmds.Parameters.Clear()
            cmds.Parameters.Add("@temp", OleDb.OleDbType.WChar).Value = wReplace
            cmds.Parameters.Add("@key", OleDb.OleDbType.WChar).Value = UCase(ds1.Tables(0).Rows(j).Item("Publisher").ToString)
            cmds.ExecuteNonQuery()
            cmds.Dispose()
            mdiMain.PBLoad.PerformStep()
            mdiMain.lblCount.Text = Val(mdiMain.lblCount.Text) + 1
            mdiMain.ToolStripStatusLabel1.Text = "Finding in Publisher" & UCase(txtExpDate.Text) & " in " & ds1.Tables(0).Rows(j).Item("Publisher").ToString & " for replacing with " & txtMarathi.Text
        Next j
        da1.Dispose()
        ds1.Dispose()

        ' Book pass, with the same selection and keying on the upper-cased Book.
        Dim da2 As New OleDb.OleDbDataAdapter("SELECT MarBook,Book FROM LibraryMaster WHERE UCASE(Book) Like @word", con)
        da2.SelectCommand.Parameters.AddWithValue("@word", "%" & UCase(txtExpDate.Text) & "%")

        Dim ds2 As New DataSet
        da2.Fill(ds2)
        Dim k As Integer
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds2.Tables(0).Rows.Count
        mdiMain.lblCount.Text = 0
        For k = 0 To ds2.Tables(0).Rows.Count - 1
            wrkWord = String.Format("\b{0}\b", Regex.Escape(UCase(Trim(txtExpDate.Text))))
            wReplace = Regex.Replace(ds2.Tables(0).Rows(k).Item("MarBook").ToString, wrkWord, Trim(txtMarathi.Text).Replace("$", "$$"), RegexOptions.IgnoreCase)
            Dim cmds As New OleDb.OleDbCommand("UPDATE LibraryMaster SET MarBook=@temp WHERE UCASE(Book) = @key", con)
            cmds.Parameters.Clear()
            cmds.Parameters.Add("@temp", OleDb.OleDbType.WChar).Value = wReplace
            cmds.Parameters.Add("@key", OleDb.OleDbType.WChar).Value = UCase(ds2.Tables(0).Rows(k).Item("Book").ToString)
            cmds.ExecuteNonQuery()
            cmds.Dispose()
            mdiMain.lblCount.Text = Val(mdiMain.lblCount.Text) + 1
            mdiMain.PBLoad.PerformStep()
            mdiMain.ToolStripStatusLabel1.Text = "Finding in Book " & UCase(txtExpDate.Text) & " in " & ds2.Tables(0).Rows(k).Item("Book").ToString & " for replacing with " & txtMarathi.Text
            mdiMain.Refresh()
        Next k
        da2.Dispose()
        ds2.Dispose()
        ' Year is bracketed in both statements and upper-cased the same way as the text fields.
        Dim da3 As New OleDb.OleDbDataAdapter("SELECT MarYear,[Year] FROM LibraryMaster WHERE UCASE([Year]) Like @word", con)
        da3.SelectCommand.Parameters.AddWithValue("@word", "%" & UCase(txtExpDate.Text) & "%")
        Dim ds3 As New DataSet
        da3.Fill(ds3)
        Dim l As Integer
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds3.Tables(0).Rows.Count
        mdiMain.lblCount.Text = 0
        For l = 0 To ds3.Tables(0).Rows.Count - 1
            wrkWord = String.Format("\b{0}\b", Regex.Escape(UCase(Trim(txtExpDate.Text))))
            wReplace = Regex.Replace(ds3.Tables(0).Rows(l).Item("MarYear").ToString, wrkWord, Trim(txtMarathi.Text).Replace("$", "$$"), RegexOptions.IgnoreCase)
            Dim cmds As New OleDb.OleDbCommand("UPDATE LibraryMaster SET MarYear=@temp WHERE UCASE([Year]) = @key", con)
            cmds.Parameters.Clear()
            cmds.Parameters.Add("@temp", OleDb.OleDbType.WChar).Value = wReplace
            cmds.Parameters.Add("@key", OleDb.OleDbType.WChar).Value = UCase(ds3.Tables(0).Rows(l).Item("Year").ToString)
            cmds.ExecuteNonQuery()
            cmds.Dispose()
            mdiMain.PBLoad.PerformStep()
            mdiMain.lblCount.Text = Val(mdiMain.lblCount.Text) + 1
            mdiMain.ToolStripStatusLabel1.Text = "Finding in Year " & UCase(txtExpDate.Text) & " in " & ds3.Tables(0).Rows(l).Item("Year").ToString & " for replacing with " & txtMarathi.Text
            mdiMain.Refresh()

        Next l
        da3.Dispose()
        ds3.Dispose()
        ' The closing message and the hidden bar are reached only if no statement above threw. An
        ' exception ends the method and leaves the bar as it was.
        mdiMain.ToolStripStatusLabel1.Text = "Marathi Conversion successfully done!!"
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
        da.Dispose()
    End Sub

    Private Sub Button80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button80.Click
        txtMarathi.Text = txtMarathi.Text & "E"
    End Sub

    Private Sub Button81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button81.Click
        txtMarathi.Text = txtMarathi.Text & "-"
    End Sub

    Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' Button11's Click event is handled here, so this key types a fixed "Q" rather than its
        ' caption.
        txtMarathi.Text = txtMarathi.Text & "Q"
    End Sub

    Private Sub Button82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button82.Click
        txtMarathi.Text = txtMarathi.Text & "Y"
    End Sub

    Private Sub Button83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button83.Click
        txtMarathi.Text = txtMarathi.Text & "H"
    End Sub

    Private Sub Button84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button84.Click
        ' Inside a string literal, & is plain text, so the box receives a single ampersand.
        txtMarathi.Text = txtMarathi.Text & "&"
    End Sub
End Class
