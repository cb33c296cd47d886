' Maintains the Notifications table over the shared OLE DB connection `con`, using a filterable
' list view and an entry panel that the Add/Cancel button swaps in and out. DisplayData rebuilds
' the list from the three filter combos, where the text "ALL" means no filter. Save deletes every
' row that has the current NNo and then inserts one row per ticked name in dgvNames, so new and
' edited notifications take the same path. Double-clicking a row loads it back into the panel, and
' pressing Delete removes it after confirmation. Two flags carry state between handlers: blnEdit
' picks the save message and blnSMS turns on the 160-character warning.
Imports System.Data.OleDb
Public Class frmNotification

    ''' <summary>
    ''' Set True by a list double-click and False by Add, LoadForm and a completed save; it only
    ''' picks which success message is shown.
    ''' </summary>
    Dim blnEdit As Boolean
    Dim GotFocus As Boolean

    ''' <summary>
    ''' Win32 LockWindowUpdate suspends drawing of the given window, and passing IntPtr.Zero
    ''' releases the lock.
    ''' </summary>
    Public Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As IntPtr) As Integer

    ''' <summary>
    ''' Fills the recipient-category combo from the distinct ContactBook categories before LoadForm
    ''' resets the form and builds the list.
    ''' </summary>
    Private Sub frmCashVoucher_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCombo(cboTo, "SELECT DISTINCT Category FROM ContactBook", "ContactBook", 0)
        LoadForm()
    End Sub
    ''' <summary>
    ''' Runs on load and after every save, putting all three filters back to "ALL" so the refreshed
    ''' list shows every notification.
    ''' </summary>
    Private Sub LoadForm()
        blnEdit = False
        GotFocus = False
        ChangeName(txtMessage, "SELECT DISTINCT Message FROM Notifications", "Message")

        cboSFrom.Text = "ALL"
        cboSSentBy.Text = "ALL"
        cboSPerson.Text = "ALL"

        cmdSave.Enabled = False
        DisplayData()
    End Sub
    ''' <summary>
    ''' Only the filters that are not "ALL" add a condition, and the eight branches cover every
    ''' combination, so iStr is always set. For example, From="Staff", Person=ALL, SentBy="SMS"
    ''' gives "WHERE [To]=? AND [SentBy]= ? Order By NNo" with parameters Staff and SMS.
    ''' </summary>
    Private Sub DisplayData()

        Dim ds As DataSet
        Dim da As OleDbDataAdapter
        Dim i As Integer
        Dim iStr As String = ""
        Dim itm As ListViewItem
        Dim litm As New List(Of ListViewItem)
        Dim column As ColumnHeader

        Dim iCount As Integer = 0

        ' cboSFrom filters the [To] column, not a "From" column.
        If cboSFrom.Text = "ALL" And cboSPerson.Text = "ALL" And cboSSentBy.Text = "ALL" Then
            iStr = "SELECT * FROM Notifications"
        ElseIf cboSFrom.Text = "ALL" And cboSPerson.Text <> "ALL" And cboSSentBy.Text = "ALL" Then
            iStr = "SELECT * FROM Notifications WHERE [Person]= ?"
        ElseIf cboSFrom.Text = "ALL" And cboSPerson.Text = "ALL" And cboSSentBy.Text <> "ALL" Then
            iStr = "SELECT * FROM Notifications WHERE [SentBy]= ?"
        ElseIf cboSFrom.Text = "ALL" And cboSPerson.Text <> "ALL" And cboSSentBy.Text <> "ALL" Then
            iStr = "SELECT * FROM Notifications WHERE [Person]= ? AND [SentBy]= ?"

        ElseIf cboSFrom.Text <> "ALL" And cboSPerson.Text = "ALL" And cboSSentBy.Text = "ALL" Then
            iStr = "SELECT * FROM Notifications WHERE [To]=?"
        ElseIf cboSFrom.Text <> "ALL" And cboSPerson.Text <> "ALL" And cboSSentBy.Text = "ALL" Then
            iStr = "SELECT * FROM Notifications WHERE [To]=? AND [Person]=?"
        ElseIf cboSFrom.Text <> "ALL" And cboSPerson.Text = "ALL" And cboSSentBy.Text <> "ALL" Then
            iStr = "SELECT * FROM Notifications WHERE [To]=? AND [SentBy]= ?"
        ElseIf cboSFrom.Text <> "ALL" And cboSPerson.Text <> "ALL" And cboSSentBy.Text <> "ALL" Then
            iStr = "SELECT * FROM Notifications WHERE [To]=? AND [Person]= ? AND [SentBy]= ?"
        End If

        da = New OleDbDataAdapter(iStr & " Order By NNo", con)
        ' OLE DB binds ? placeholders by position and ignores the @names, so these adds must stay
        ' in To, Person, SentBy order, which is the order the placeholders appear in every branch.
        If cboSFrom.Text <> "ALL" Then da.SelectCommand.Parameters.AddWithValue("@To", cboSFrom.Text)
        If cboSPerson.Text <> "ALL" Then da.SelectCommand.Parameters.AddWithValue("@Person", cboSPerson.Text)
        If cboSSentBy.Text <> "ALL" Then da.SelectCommand.Parameters.AddWithValue("@SentBy", cboSSentBy.Text)
        ds = New DataSet
        da.Fill(ds)

        With lstProduct
            ' Clear removes the columns as well as the items, which is why the five columns are
            ' added again on each call.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True

            ' This column order fixes the SubItems indexes that the double-click handler reads: 0
            ' NNo, 1 SentBy, 2 To, 3 Person, 4 Message.
            column = .Columns.Add("NNo", 50, HorizontalAlignment.Center)
            column = .Columns.Add("SentBy", 75, HorizontalAlignment.Center)
            column = .Columns.Add("To", 120, HorizontalAlignment.Center)
            column = .Columns.Add("Person", 140, HorizontalAlignment.Center)
            column = .Columns.Add("Message", 200, HorizontalAlignment.Center)
        End With
        For i = 0 To ds.Tables(0).Rows.Count - 1
            itm = New ListViewItem
            ' Rows with an empty NNo are skipped, but the stripe uses the table index i, so two
            ' neighbouring visible rows can share a colour after a skip.
            If ds.Tables(0).Rows(i)("NNo").ToString <> "" Then
                itm.Text = ds.Tables(0).Rows(i)("NNo").ToString
                itm.SubItems.Add(ds.Tables(0).Rows(i)("SentBy").ToString)
                itm.SubItems.Add(ds.Tables(0).Rows(i)("To").ToString)
                itm.SubItems.Add(ds.Tables(0).Rows(i)("Person").ToString)
                itm.SubItems.Add(ds.Tables(0).Rows(i)("Message").ToString)
                If i Mod 2 = 0 Then itm.BackColor = Color.PowderBlue
                litm.Add(itm)


            End If
        Next

        lstProduct.Items.AddRange(litm.ToArray)
    End Sub

    ''' <summary>
    ''' The button caption doubles as the mode flag. "&amp;Cancel" means the entry panel is open,
    ''' and clicking then only hides the panel without saving or reloading.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If cmdAdd.Text <> "&Cancel" Then
            ClearText()
            pnlEntry.Visible = True

            cmdAdd.Text = "&Cancel"
            lstProduct.Visible = False

            cmdSave.Enabled = True
            btclose.Enabled = False


            ' A fresh NNo is taken for a new entry, so that save's delete step matches no existing
            ' rows.
            lblNNo.Text = GetID("Notifications", "NNo", "")

            blnEdit = False
        Else

            pnlEntry.Visible = False

            cmdAdd.Text = "&Add"
            lstProduct.Visible = True
            cmdSave.Enabled = False
            btclose.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' The checked delivery methods are joined into s with a leading comma that Substring(1) drops.
    ''' For example, checking Email and SMS gives ",Email,SMS", which becomes "Email,SMS". At least
    ''' one method must be checked whenever a name is ticked, because Substring(1) on an empty
    ''' string throws.
    ''' </summary>
    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        Dim rs As DataSet
        Dim cmd As New OleDbCommand
        Dim da As OleDbDataAdapter
        Dim str As String
        cmd = New OleDbCommand
        Dim s As String = ""
        Dim i As Integer

        For i = 0 To Me.chkBy.CheckedItems.Count - 1
            s = s & "," & chkBy.CheckedItems.Item(i).ToString
        Next

        ' Removing every row with this NNo first makes the save replace the whole notification. If
        ' no name is ticked, the notification is deleted and nothing is inserted.
        DeleteDetails("Notifications", "NNo=" & Me.lblNNo.Text)
        For I = 0 To dgvNames.Rows.Count - 1
            If dgvNames.Rows(I).Cells("gSelect").Value = CheckState.Checked Then
                ' One row is inserted per ticked name, all sharing the NNo, message, methods and
                ' category. The "~"-joined values follow the order of the field list.
                SaveDetails("Notifications", "iNNo,wMessage,wSentBy,wTo,wPerson", Me.lblNNo.Text & "~" & txtMessage.Text & "~" & s.Substring(1) & "~" & cboTo.Text & "~" & dgvNames.Rows(I).Cells("gName").Value)
            End If
        Next

        If blnEdit = False Then
            MsgBox("New Details has been created successfully.")
        Else

            MsgBox("Details has been Updated successfully.")
            blnEdit = False
        End If

        pnlEntry.Visible = False
        cmdAdd.Text = "&Add"
        LoadForm()
        lstProduct.Visible = True
        btclose.Enabled = True
        cmdSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Closing also restores the main form's dashboard panel and resets the notification label
    ''' colour.
    ''' </summary>
    Private Sub btclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btclose.Click
        Me.Close()
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblNotification.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Only the number and message are cleared, so the checked methods, category and names grid
    ''' keep their previous contents.
    ''' </summary>
    Private Sub ClearText()
        Me.lblNNo.Text = ""
        Me.txtMessage.Text = ""
    End Sub

    ''' <summary>
    ''' Loads the focused list row into the entry panel in edit mode, taking the values by the
    ''' column order set in DisplayData.
    ''' </summary>
    Private Sub lstProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduct.DoubleClick
        pnlEntry.Visible = True
        cmdAdd.Text = "&Cancel"
        lstProduct.Visible = False

        cmdSave.Enabled = True
        btclose.Enabled = False
        blnEdit = True
        cmdSave.Enabled = True
        Dim msplit() As String
        ' SentBy holds the comma-joined methods written by save, so splitting it and ticking the
        ' matching chkBy items restores the checkboxes. Each change also passes through
        ' chkBy_ItemCheck and updates blnSMS.
        msplit = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(1).Text.Split(",")
        For J = 0 To chkBy.Items.Count - 1
            chkBy.SetItemCheckState(J, System.Windows.Forms.CheckState.Unchecked)
        Next
        For I = 0 To msplit.Length - 1
            For J = 0 To chkBy.Items.Count - 1
                If chkBy.Items.Item(J).ToString = msplit(I) Then
                    chkBy.SetItemCheckState(J, System.Windows.Forms.CheckState.Checked)
                End If
            Next
        Next
        Me.lblNNo.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(0).Text
        Me.cboTo.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(2).Text
        Me.txtMessage.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(4).Text

        Dim sql As String
        sql = ""
        ' Every row with this NNo is one recipient, so each Person becomes one grid row. gSelect
        ' is not set here, so a name only counts at save once it is ticked.
        sql = "SELECT Person AS ClientName FROM Notifications WHERE NNo=" & lblNNo.Text
        Dim da As New OleDbDataAdapter(sql, con)
        Dim ds As New DataSet
        da.Fill(ds)
        dgvNames.Rows.Clear()

        ' When no contact is found, the progress bar is left as it was.
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub

        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count

        For a As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' Each contact adds one grid row to the cleared grid and fills row a.
            dgvNames.RowCount = dgvNames.RowCount + 1
            dgvNames.Rows(a).Cells("gSrNo").Value = (a) + 1
            dgvNames.Rows(a).Cells("gName").Value = ds.Tables(0).Rows(a)("ClientName").ToString
            mdiMain.PBLoad.PerformStep()
        Next

        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

    ''' <summary>
    ''' Deletes every recipient row that shares the first selected item's NNo, then rebuilds the
    ''' list.
    ''' </summary>
    Private Sub lstProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown
        If e.KeyCode = Keys.Delete AndAlso lstProduct.SelectedItems.Count > 0 Then
            Dim title As String
            Dim message As String
            Dim buttons As MessageBoxButtons
            title = "Confirm"
            message = "really delete row?"
            buttons = MessageBoxButtons.OKCancel

            If MessageBox.Show(message, title, buttons) = Windows.Forms.DialogResult.OK Then
                Dim cmd As New OleDbCommand
                cmd.CommandText = "DELETE FROM Notifications WHERE NNo=" & lstProduct.SelectedItems.Item(0).Text + ""
                cmd.Parameters.Clear()
                cmd.Connection = con
                cmd.ExecuteNonQuery()
                MsgBox("Deleted")
                DisplayData()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The selection properties are reached by late binding on sender, which works for both the
    ''' TextBox and the ComboBoxes; the whole text is selected on entry.
    ''' </summary>
    Private Sub cntrl_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtMessage.GotFocus, cboSPerson.GotFocus, cboSFrom.GotFocus, cboSSentBy.GotFocus
        BackColorG(sender)
        With sender
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With

    End Sub
    ''' <summary>
    ''' True while the second delivery method (index 1) is checked, as tracked by chkBy_ItemCheck.
    ''' </summary>
    Dim blnSMS As Boolean = False
    ''' <summary>
    ''' The length label updates on every key release. With SMS on, the label text is compared with
    ''' 160 as a number, so at 161 characters or more the warning appears on each further key
    ''' release.
    ''' </summary>
    Private Sub txtMessage_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMessage.KeyUp
        lblLength.Text = txtMessage.Text.Length

        If blnSMS = True Then
            If lblLength.Text > 160 Then
                MessageBox.Show("SMS must not contain more than 160  characters...")
            Else

            End If
        Else

        End If

    End Sub

    Private Sub cntrl_LostFocus(ByVal sender As Object, ByVal e As EventArgs) _
            Handles txtMessage.LostFocus, cboSPerson.LostFocus, cboSFrom.LostFocus, cboSSentBy.LostFocus
        BackColorL(sender)
    End Sub

    ''' <summary>
    ''' Any change to one of the three filter combos re-runs the query with all current filters.
    ''' </summary>
    Private Sub cboSDetails_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSPerson.SelectedIndexChanged
        DisplayData()

    End Sub

    Private Sub cboSName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSSentBy.SelectedIndexChanged
        DisplayData()
    End Sub

    Private Sub cboSAccount_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSFrom.SelectedIndexChanged
        DisplayData()
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the change, so CurrentValue is the old state. Index 1 going from
    ''' Unchecked to Checked sets blnSMS True, the reverse sets it False, and other items are
    ''' ignored.
    ''' </summary>
    Private Sub chkBy_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chkBy.ItemCheck

        If e.Index = 1 And e.CurrentValue = CheckState.Unchecked Then
            blnSMS = True
        ElseIf e.Index = 1 And e.CurrentValue = CheckState.Checked Then
            blnSMS = False
        Else

        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvNames.CellContentClick

    End Sub

    ''' <summary>
    ''' Lists the contacts in the chosen category, or all contacts for "ALL", as candidate
    ''' recipients. lblCount shows how many were loaded.
    ''' </summary>
    Private Sub cboTo_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTo.SelectedIndexChanged
        Dim sql As String
        sql = ""

        If cboTo.Text <> "ALL" Then
            sql = "SELECT ClientName FROM ContactBook WHERE Category=?"
        ElseIf cboTo.Text = "ALL" Then
            sql = "SELECT ClientName FROM ContactBook"
        End If
        Dim da As New OleDbDataAdapter(sql, con)
        If cboTo.Text <> "ALL" Then da.SelectCommand.Parameters.AddWithValue("@Category", cboTo.Text)
        Dim ds As New DataSet
        da.Fill(ds)
        dgvNames.Rows.Clear()

        ' When the category has no contacts, the count and the progress bar keep their earlier
        ' values.
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub

        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Maximum = ds.Tables(0).Rows.Count
        lblCount.Text = 0
        For a As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' Rows are appended one per contact to the cleared grid and row a is filled.
            dgvNames.RowCount = dgvNames.RowCount + 1
            dgvNames.Rows(a).Cells("gName").Value = ds.Tables(0).Rows(a)("ClientName").ToString
            mdiMain.PBLoad.PerformStep()
        Next
        lblCount.Text = ds.Tables(0).Rows.Count
        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False
    End Sub

    ''' <summary>
    ''' Applies the "select all" box to the gSelect cell of every row currently in the grid, which
    ''' is the cell save checks.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        If chkAll.Checked = True Then
            For i As Integer = 0 To dgvNames.RowCount - 1
                dgvNames.Rows(i).Cells("gSelect").Value = CheckState.Checked
            Next
        Else
            For i As Integer = 0 To dgvNames.RowCount - 1
                dgvNames.Rows(i).Cells("gSelect").Value = CheckState.Unchecked
            Next
        End If
    End Sub

End Class
