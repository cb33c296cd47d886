' Runs a job-card report and entry screen over the JobCard table. DisplayData builds a filtered
' query from three search combos and a date range, loads the rows into lstProduct and totals the
' Amount column. cmdAdd_Click and a double-click on a row open pnlEntry for a new or existing
' card, and btsave_Click writes it back through SaveDetails or UpdateDetails. blnEdit is the
' shared flag that tells btsave_Click which of the two to call. After a save, LoadForm runs again
' so the combos, the date range and the list are rebuilt from the database.
Imports System.Data.OleDb

Public Class frmCallReport
    ''' <summary>
    ''' True only while pnlEntry holds a row opened by double-click; btsave_Click reads it to pick
    ''' UpdateDetails over SaveDetails and resets it after the update.
    ''' </summary>
    Dim blnEdit As Boolean
    Dim GotFocus As Boolean

    Public Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As IntPtr) As Integer

    Private Sub frmCallReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadForm()
    End Sub

    ''' <summary>
    ''' Called on load and after every save, so it must leave the form in its browse state: filters
    ''' at ALL, save disabled, a 15-day window ending today.
    ''' </summary>
    Private Sub LoadForm()
        blnEdit = False
        GotFocus = False

        ' Each search combo is filled from the distinct values in JobCard and then set to ALL, the
        ' text that DisplayData treats as "no filter" for that column.
        FillCombo(cboSName, "SELECT DISTINCT [ClientName] FROM JobCard", "JobCard", 1)
        cboSName.Text = "ALL"
        FillCombo(cboSEngineer, "SELECT DISTINCT [AName] FROM JobCard", "JobCard", 1)
        cboSEngineer.Text = "ALL"
        FillCombo(cboSStatus, "SELECT DISTINCT [Status] FROM JobCard", "JobCard", 1)
        cboSStatus.Text = "ALL"

        ' Each entry box is passed together with a distinct-values query on its matching JobCard
        ' column.
        ChangeName(txtName, "SELECT DISTINCT [ClientName] FROM JobCard", "JobCard")
        ChangeName(txtProblem, "SELECT DISTINCT [Problem] FROM JobCard", "JobCard")
        ChangeName(txtRemark, "SELECT DISTINCT [Remark] FROM JobCard", "JobCard")
        ChangeName(txtAName, "SELECT DISTINCT [AName] FROM JobCard", "JobCard")
        ChangeName(txtCName, "SELECT DISTINCT [CName] FROM JobCard", "JobCard")
        ChangeName(txtExpName, "SELECT DISTINCT [EName] FROM JobCard", "JobCard")

        cmdSave.Enabled = False
        ' Setting the pickers fires their ValueChanged handlers, so DisplayData may already run
        ' here; the explicit call below still refreshes the list when the values did not change.
        dtpTo.Value = Date.Today
        dtpFrom.Value = Date.Today
        ' From starts at today minus 15 days, so the first view covers the last 15 days up to and
        ' including today.
        dtpFrom.Value = dtpFrom.Value.AddDays(-15)
        Call DisplayData()

        lstProduct.BringToFront()
    End Sub
    ''' <summary>
    ''' Rebuilds lstProduct from scratch on every filter change, save or delete, and sets
    ''' lblTotalAmount to the sum of Amount over the rows it shows.
    ''' </summary>
    Private Sub DisplayData()
        Dim iCounter As Integer
        Dim sSQL As String = ""
        Dim lvItemList As List(Of ListViewItem) = New List(Of ListViewItem)
        Dim iCount As Integer = 0
        Dim dTotalAmount As Decimal = 0

        ' The eight branches cover every ALL / not-ALL mix of engineer, status and client name.
        ' Only the all-ALL case leaves out the CDate range, so it returns every row in JobCard.
        If cboSEngineer.Text = "ALL" And cboSStatus.Text = "ALL" And cboSName.Text = "ALL" Then
            sSQL = "SELECT * FROM JobCard"
        ElseIf cboSEngineer.Text = "ALL" And cboSStatus.Text <> "ALL" And cboSName.Text = "ALL" Then
            ' Dates are formatted as MM/dd/yyyy because Access reads #...# literals month first;
            ' the escaped slash keeps a literal slash even when the current culture uses another
            ' date separator.
            sSQL = "SELECT * FROM JobCard WHERE [Status]= ? AND CDate >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND CDate <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSEngineer.Text = "ALL" And cboSStatus.Text = "ALL" And cboSName.Text <> "ALL" Then
            sSQL = "SELECT * FROM JobCard WHERE [ClientName]= ? AND CDate >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND CDate <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSEngineer.Text = "ALL" And cboSStatus.Text <> "ALL" And cboSName.Text <> "ALL" Then
            sSQL = "SELECT * FROM JobCard WHERE [Status]= ? AND [ClientName]= ? AND CDate >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND CDate <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSEngineer.Text <> "ALL" And cboSStatus.Text = "ALL" And cboSName.Text = "ALL" Then
            sSQL = "SELECT * FROM JobCard WHERE [AName]=?  AND [CDate] >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND [CDate] <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSEngineer.Text <> "ALL" And cboSStatus.Text <> "ALL" And cboSName.Text = "ALL" Then
            sSQL = "SELECT * FROM JobCard WHERE [AName]=? AND [Status]= ?  AND CDate >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND CDate <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSEngineer.Text <> "ALL" And cboSStatus.Text = "ALL" And cboSName.Text <> "ALL" Then
            sSQL = "SELECT * FROM JobCard WHERE [AName]=? AND [ClientName]= ?  AND CDate >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND CDate <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSEngineer.Text <> "ALL" And cboSStatus.Text <> "ALL" And cboSName.Text <> "ALL" Then
            sSQL = "SELECT * FROM JobCard WHERE [AName]=? AND [Status]= ? AND [ClientName]= ?  AND CDate >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND CDate <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
        End If
        ' OleDb parameters are matched by position, not by name, so they must be added in the same
        ' order the ? marks appear in every branch: AName, then Status, then ClientName.
        Dim da As New OleDbDataAdapter(sSQL & " Order By CNo", modConDiscon.con)
        If cboSEngineer.Text <> "ALL" Then
            da.SelectCommand.Parameters.AddWithValue("@AName", cboSEngineer.Text)
        End If
        If cboSStatus.Text <> "ALL" Then
            da.SelectCommand.Parameters.AddWithValue("@Status", cboSStatus.Text)
        End If
        If cboSName.Text <> "ALL" Then
            da.SelectCommand.Parameters.AddWithValue("@ClientName", cboSName.Text)
        End If
        Dim ds As New DataSet
        ' The columns added below are read back by index in lstProduct_DoubleClick, so their order
        ' must stay in step with the sub-items added in the loop and with those indexes.
        da.Fill(ds)
        With lstProduct
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("CNo", 30, HorizontalAlignment.Center)
            .Columns.Add("Client Name", 140, HorizontalAlignment.Center)
            .Columns.Add("Location", 100, HorizontalAlignment.Center)
            .Columns.Add("CDate", 70, HorizontalAlignment.Center)
            .Columns.Add("CTime", 50, HorizontalAlignment.Center)
            .Columns.Add("Problem", 120, HorizontalAlignment.Center)
            .Columns.Add("EName", 120, HorizontalAlignment.Center)
            .Columns.Add("EDate", 70, HorizontalAlignment.Center)
            .Columns.Add("ETime", 50, HorizontalAlignment.Center)
            .Columns.Add("AName", 120, HorizontalAlignment.Center)
            .Columns.Add("ADate", 70, HorizontalAlignment.Center)
            .Columns.Add("ATime", 50, HorizontalAlignment.Center)
            .Columns.Add("LDate", 70, HorizontalAlignment.Center)
            .Columns.Add("LTime", 50, HorizontalAlignment.Center)
            .Columns.Add("Remark", 120, HorizontalAlignment.Center)
            .Columns.Add("ClientType", 120, HorizontalAlignment.Center)
            .Columns.Add("Status", 120, HorizontalAlignment.Center)
            .Columns.Add("Amount", 50, HorizontalAlignment.Center)
            .Columns.Add("BadDebt", 50, HorizontalAlignment.Center)
            .Columns.Add("Paid", 50, HorizontalAlignment.Center)
            .Columns.Add("Balance", 50, HorizontalAlignment.Center)
            .Columns.Add("Expense", 50, HorizontalAlignment.Center)
            ' The last five columns have width 0, so they stay hidden but still carry address,
            ' phone, email, CName and service type for the edit panel. The header says Caller
            ' while the data put there is CName.
            .Columns.Add("Address", 0, HorizontalAlignment.Center)
            .Columns.Add("PhoneNo", 0, HorizontalAlignment.Center)
            .Columns.Add("EmailID", 0, HorizontalAlignment.Center)
            .Columns.Add("Caller", 0, HorizontalAlignment.Center)
            .Columns.Add("ServiceType", 0, HorizontalAlignment.Center)
        End With
        ' Reset before the loop so an empty result shows 0 rather than the previous total.
        lblTotalAmount.Text = 0
        For iCounter = 0 To ds.Tables(0).Rows.Count - 1
            Dim item As New ListViewItem
            ' Rows whose CNo is null or empty are left out of both the list and the total.
            If ds.Tables(0).Rows(iCounter).Item("CNo").ToString <> "" Then
                item.Text = ds.Tables(0).Rows(iCounter).Item("CNo").ToString
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("ClientName").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("Location").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("CDate").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("CTime").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("Problem").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("EName").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("EDate").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("ETime").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("AName").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("ADate").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("ATime").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("LDate").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("LTime").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("Remark").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("ClientType").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("Status").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("Amount").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("BadDebt").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("Paid").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("Balance").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("Expense").ToString)
                ' Null amounts are skipped rather than converted; for example, Amount values 100,
                ' null and 250 give a total of 350.
                If Not IsDBNull(ds.Tables(0).Rows(iCounter).Item("Amount")) Then
                    dTotalAmount += CDec(ds.Tables(0).Rows(iCounter).Item("Amount"))
                End If

                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("Address").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("PhoneNo").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("EmailID").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("CName").ToString)
                item.SubItems.Add(ds.Tables(0).Rows(iCounter).Item("ServiceType").ToString)
                lvItemList.Add(item)
            End If
        Next iCounter
        lblTotalAmount.Text = dTotalAmount
        ' Items are collected first and added in one AddRange call instead of one Add per row.
        lstProduct.Items.AddRange(lvItemList.ToArray())
    End Sub
    ''' <summary>
    ''' Adds one ListViewItem per reader row, with column 0 as the item text (empty when null) and
    ''' the remaining non-null columns as sub-items in reader order.
    ''' </summary>
    Public Sub FillListView(ByRef lvList As ListView, ByRef myData As OleDbDataReader)
        Dim lvItemList As List(Of ListViewItem) = New List(Of ListViewItem)
        Do While myData.Read
            Dim sFirstCol As String
            Dim lvItem As New ListViewItem
            sFirstCol = IIf(myData.IsDBNull(0), "", myData.GetValue(0))
            lvItem.Text = sFirstCol
            Dim iCount As Integer
            For iCount = 1 To myData.FieldCount - 1
                If (Not myData.IsDBNull(iCount)) Then
                    lvItem.SubItems.Add(myData.GetValue(iCount))
                End If
            Next
            lvItemList.Add(lvItem)
        Loop
        lvList.Items.AddRange(lvItemList.ToArray())
    End Sub
    ''' <summary>
    ''' Runs the stored query PaintingGrid on con. The return is either the open reader or the
    ''' caught exception, so a caller has to check the type before using it.
    ''' </summary>
    Public Function GetDataSP() As Object ' Function used when getting multiple values from a table
        Dim dr As OleDbDataReader
        Dim cmd As New OleDbCommand
        Try
            With cmd
                .Connection = con  ' A command can work through a connection
                .CommandType = CommandType.StoredProcedure ' You define the commandtype
                .CommandText = "PaintingGrid" ' The command text is the name of your query
                dr = .ExecuteReader 'With your command defined, execute the reader
            End With
            Return dr
        Catch ex As Exception
            Return ex
        End Try
    End Function
    ''' <summary>
    ''' Executes the given SQL text on con as is. Like GetDataSP, it returns the reader on success
    ''' and the exception object on failure.
    ''' </summary>
    Public Function GetData(ByVal sSQL As String) As Object 'Function used when only reading field an existing recoed
        Dim dr As OleDbDataReader
        Dim cmd As New OleDbCommand(sSQL)
        Try
            With cmd
                .Connection = con
                dr = .ExecuteReader
            End With
            Return dr
        Catch w As Exception
            Return w
        End Try
    End Function

    ''' <summary>
    ''' The button caption is the mode flag: anything other than &amp;Cancel opens a blank entry
    ''' panel, and &amp;Cancel closes it again without saving.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If cmdAdd.Text <> "&Cancel" Then
            Call ClearText()
            pnlEntry.Visible = True
            cmdAdd.Text = "&Cancel"
            lstProduct.Visible = False
            cmdSave.Enabled = True
            cmdExit.Enabled = False
            ' The number shown here becomes the iCNo value sent by SaveDetails, and the CNo= key
            ' when the card is later updated.
            lblCNo.Text = GetID("JobCard", "CNo", "")
            dtpCDate.Value = Date.Today
            txtCTime.Text = FormatDateTime(TimeOfDay.ToString, DateFormat.ShortTime)
            ' The expected date defaults to tomorrow, and both time boxes get the current time in
            ' short time format.
            dtpExpDate.Value = Date.Today
            dtpExpDate.Value = dtpExpDate.Value.AddDays(1)
            txtExpTime.Text = FormatDateTime(TimeOfDay.ToString, DateFormat.ShortTime)
            blnEdit = False
        Else
            pnlEntry.Visible = False
            cmdAdd.Text = "&Add"
            lstProduct.Visible = True
            cmdSave.Enabled = False
            cmdExit.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Sends 27 field names and 27 values joined with ~, and the two lists must line up one to one
    ''' in count and order. A ~ typed into any text box would split into an extra value, so entry
    ''' text must not contain ~.
    ''' </summary>
    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim cmd As OleDbCommand = New OleDbCommand
        cmd = New OleDbCommand
        Dim iRowCount As Integer = 0
        If blnEdit = False Then
            ' Val turns each money box into a number and drops anything that is not numeric, so
            ' "12abc" is sent as 12 and an empty box as 0. Balance is taken as it stands from
            ' lblBalance; this method does not calculate it.
            SaveDetails("JobCard", "iCNo,wClientName,wAddress,wLocation,wCName,wCDate,wCTime,wEName,wEDate,wETime,wAName,wADate,wATime,wLDate,wLTime,wProblem,wRemark,wClientType,cAmount,cBadDebt,cPaid,cBalance,cExpense,wStatus,wPhoneNo,wEmailID,wServiceType", lblCNo.Text & "~" & txtName.Text & "~" & txtAddress.Text & "~" & txtLocation.Text & "~" & txtCName.Text & "~" & dtpCDate.Value & "~" & txtCTime.Text & "~" & txtExpName.Text & "~" & dtpExpDate.Value & "~" & txtExpTime.Text & "~" & txtAName.Text & "~" & dtpADate.Value & "~" & txtATime.Text & "~" & dtpLDate.Value & "~" & txtLTime.Text & "~" & txtProblem.Text & "~" & txtRemark.Text & "~" & cboType.Text & "~" & Val(txtAmount.Text) & "~" & Val(txtBadDebt.Text) & "~" & Val(txtPaid.Text) & "~" & Val(lblBalance.Text) & "~" & Val(txtExpense.Text) & "~" & cboStatus.Text & "~" & txtPhoneNo.Text & "~" & txtEmail.Text & "~" & cboServiceType.Text)
        Else ' Edit Mode
            ' The same field and value lists as the insert, plus the condition CNo=<lblCNo> that
            ' picks the row to overwrite.
            UpdateDetails("JobCard", "iCNo,wClientName,wAddress,wLocation,wCName,wCDate,wCTime,wEName,wEDate,wETime,wAName,wADate,wATime,wLDate,wLTime,wProblem,wRemark,wClientType,cAmount,cBadDebt,cPaid,cBalance,cExpense,wStatus,wPhoneNo,wEmailID,wServiceType", lblCNo.Text & "~" & txtName.Text & "~" & txtAddress.Text & "~" & txtLocation.Text & "~" & txtCName.Text & "~" & dtpCDate.Value & "~" & txtCTime.Text & "~" & txtExpName.Text & "~" & dtpExpDate.Value & "~" & txtExpTime.Text & "~" & txtAName.Text & "~" & dtpADate.Value & "~" & txtATime.Text & "~" & dtpLDate.Value & "~" & txtLTime.Text & "~" & txtProblem.Text & "~" & txtRemark.Text & "~" & cboType.Text & "~" & Val(txtAmount.Text) & "~" & Val(txtBadDebt.Text) & "~" & Val(txtPaid.Text) & "~" & Val(lblBalance.Text) & "~" & Val(txtExpense.Text) & "~" & cboStatus.Text & "~" & txtPhoneNo.Text & "~" & txtEmail.Text & "~" & cboServiceType.Text, "CNo=" & lblCNo.Text & "")
        End If
        If blnEdit = False Then
            MsgBox("New Details has been created successfully.")
        Else
            MsgBox("Details has been Updated successfully.")
            blnEdit = False
        End If
        pnlEntry.Visible = False
        cmdAdd.Text = "&Add"
        ' LoadForm resets the filters to ALL and the date window to the last 15 days, so the saved
        ' card shows in the list only if its CDate falls in that window.
        LoadForm()
        lstProduct.Visible = True
        cmdExit.Enabled = True
        cmdSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears only the text boxes and labels. Combos and date pickers keep their last values, and
    ''' cmdAdd_Click then sets the dates itself. The money fields are set to 0 rather than empty, so
    ''' Val reads them as 0.
    ''' </summary>
    Private Sub ClearText()
        lblCNo.Text = ""
        txtName.Text = ""
        txtPhoneNo.Text = ""
        txtAddress.Text = ""
        txtEmail.Text = ""
        txtLocation.Text = ""
        txtCName.Text = ""
        txtCTime.Text = ""
        txtExpName.Text = ""
        txtExpTime.Text = ""
        txtAName.Text = ""
        txtATime.Text = ""
        txtLTime.Text = ""
        txtProblem.Text = ""
        txtRemark.Text = ""
        txtAmount.Text = 0
        txtBadDebt.Text = 0
        txtPaid.Text = 0
        lblBalance.Text = 0
        txtExpense.Text = 0
    End Sub

    ''' <summary>
    ''' Fills the entry panel from the focused row's sub-items. Each index here must match the
    ''' column order built in DisplayData, including the hidden columns 22 to 26.
    ''' </summary>
    Private Sub lstProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduct.DoubleClick
        pnlEntry.Visible = True
        cmdAdd.Text = "&Cancel"
        lstProduct.Visible = False
        cmdSave.Enabled = True
        cmdExit.Enabled = False
        blnEdit = True
        cmdSave.Enabled = True
        lblCNo.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(0).Text
        txtName.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(1).Text
        txtLocation.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(2).Text
        ' Date columns were written with ToString in DisplayData and are parsed back with CDate in
        ' the same current culture.
        dtpCDate.Value = CDate(lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(3).Text)
        txtCTime.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(4).Text
        txtProblem.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(5).Text
        txtExpName.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(6).Text
        dtpExpDate.Value = CDate(lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(7).Text)
        txtExpTime.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(8).Text
        txtAName.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(9).Text
        dtpADate.Value = CDate(lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(10).Text)
        txtATime.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(11).Text
        dtpLDate.Value = CDate(lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(12).Text)
        txtLTime.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(13).Text
        txtRemark.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(14).Text
        cboType.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(15).Text
        cboStatus.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(16).Text
        txtAmount.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(17).Text
        txtBadDebt.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(18).Text
        txtPaid.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(19).Text
        lblBalance.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(20).Text
        txtExpense.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(21).Text
        txtAddress.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(22).Text
        txtPhoneNo.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(23).Text
        txtEmail.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(24).Text
        txtCName.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(25).Text
        cboServiceType.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(26).Text
    End Sub

    ''' <summary>
    ''' Delete removes only the first selected row, after an OK/Cancel prompt, keyed on Val of its
    ''' CNo text. The list is then queried again rather than having the item removed locally.
    ''' </summary>
    Private Sub lstProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown
        If e.KeyCode = Keys.Delete AndAlso lstProduct.SelectedItems.Count > 0 Then
            Dim caption As String = "Confirm"
            Dim message As String = "really delete row?"
            Dim buttons As MessageBoxButtons = MessageBoxButtons.OKCancel

            If MessageBox.Show(message, caption, buttons) = Windows.Forms.DialogResult.OK Then
                Dim cmd As OleDbCommand = New OleDbCommand
                cmd.CommandText = "DELETE FROM JobCard WHERE CNo=?"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@CNo", Val(lstProduct.SelectedItems.Item(0).Text))
                cmd.Connection = con
                cmd.ExecuteNonQuery()
                MsgBox("Deleted")
                DisplayData()
            End If
        End If
    End Sub

    ''' <summary>
    ''' txtName is in the GotFocus list but not in the LostFocus list, because txtName_LostFocus
    ''' does its own lookup and then calls BackColorL itself.
    ''' </summary>
    Private Sub cntrl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.GotFocus, txtPhoneNo.GotFocus, txtCTime.GotFocus, dtpCDate.GotFocus, txtCName.GotFocus, txtExpTime.GotFocus, dtpExpDate.GotFocus, txtExpName.GotFocus, txtATime.GotFocus, dtpADate.GotFocus, txtAName.GotFocus, txtLTime.GotFocus, dtpLDate.GotFocus, txtProblem.GotFocus, txtRemark.GotFocus, cboType.GotFocus, cboStatus.GotFocus, txtAmount.GotFocus, txtBadDebt.GotFocus, txtPaid.GotFocus, txtExpense.GotFocus, cboSEngineer.GotFocus, cboSName.GotFocus, cboSStatus.GotFocus, txtLocation.GotFocus
        BackColorG(sender)
    End Sub
    Private Sub cntrl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPhoneNo.LostFocus, txtCTime.LostFocus, dtpCDate.LostFocus, txtCName.LostFocus, txtExpTime.LostFocus, dtpExpDate.LostFocus, txtExpName.LostFocus, txtATime.LostFocus, dtpADate.LostFocus, txtAName.LostFocus, txtLTime.LostFocus, dtpLDate.LostFocus, txtProblem.LostFocus, txtRemark.LostFocus, cboType.LostFocus, cboStatus.LostFocus, txtAmount.LostFocus, txtBadDebt.LostFocus, txtPaid.LostFocus, txtExpense.LostFocus, cboSEngineer.LostFocus, cboSName.LostFocus, cboSStatus.LostFocus, txtLocation.LostFocus
        BackColorL(sender)
    End Sub
    ''' <summary>
    ''' Shared by the four money boxes.
    ''' </summary>
    Private Sub cntrlNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPaid.KeyPress, txtAmount.KeyPress, txtExpense.KeyPress, txtBadDebt.KeyPress
        If ValidateInput("N", e.KeyChar) = False Then
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Each search filter change reruns the whole query in DisplayData, and so do the date pickers
    ''' below.
    ''' </summary>
    Private Sub cbosstatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSStatus.SelectedIndexChanged
        Call DisplayData()
    End Sub

    Private Sub cboSName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSName.SelectedIndexChanged
        Call DisplayData()
    End Sub

    Private Sub cboSEngineer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSEngineer.SelectedIndexChanged
        Call DisplayData()
    End Sub

    Private Sub dtpFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFrom.ValueChanged
        Call DisplayData()
    End Sub

    Private Sub dtpTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTo.ValueChanged
        Call DisplayData()
    End Sub

    ''' <summary>
    ''' Closes the form and then changes the panels and label colour on mdiMain.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblJobCard.ForeColor = Color.White

    End Sub

    ''' <summary>
    ''' When a client name is typed, the address, email, phone and location stored for that name in
    ''' JobCard are copied into the panel. Single quotes are doubled so the name stays a valid SQL
    ''' literal; for example, Joe's Shop is sent as Joe''s Shop.
    ''' </summary>
    Private Sub txtName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.LostFocus
        Dim sAddress_EmailID_PhoneNO As String
        sAddress_EmailID_PhoneNO = GetColumnDataMulti("Address,EmailID,PhoneNo,Location", "JobCard", "ClientName='" & Replace(txtName.Text, "'", "''") & "'")
        Dim sVal() As String
        sVal = Split(sAddress_EmailID_PhoneNO, "~")
        ' The four fields are copied only when the split yields at least four parts (upper bound
        ' 3); otherwise the boxes keep what they already hold.
        If UBound(sVal) >= 3 Then
            txtAddress.Text = sVal(0)
            txtEmail.Text = sVal(1)
            txtPhoneNo.Text = sVal(2)
            txtLocation.Text = sVal(3)
        End If
        BackColorL(txtName)
    End Sub
End Class
