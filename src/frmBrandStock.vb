Imports System.Data.OleDb
''' <summary>
''' Lists BrandItemMaster rows, filtered by item and brand, and offers an entry panel that either
''' inserts a new row or updates an existing one, depending on how the panel was opened.
''' </summary>
Public Class frmBrandStock
    ''' <summary>
    ''' False makes Save insert a new row; True, set by a double-click on the list, makes Save
    ''' update the row whose BINo is shown in lblSrNo. LoadForm and a completed update reset it to
    ''' False.
    ''' </summary>
    Private blnEdit As Boolean
    Private _Previous As Nullable(Of Point) = Nothing
    Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As IntPtr) As Integer

    Private Sub frmBrandStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadForm()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch on every call, so it can run after any filter change, save or
    ''' delete; a filter combo showing "ALL" means that column is not filtered.
    ''' </summary>
    Private Sub DisplayData()
        Dim I As Integer
        Dim StrSQL As String = ""
        Dim lstView As ListViewItem
        Dim lstArray As New List(Of ListViewItem)
        Dim instock As Integer = 0
        Dim Percentage As Integer
        ' The four branches cover every combination of the two combos being "ALL" or not, so
        ' StrSQL always gets a query; for example, Item set to a value and Brand "ALL" gives one
        ' WHERE [Item]= ? clause.
        If cboSItem.Text = "ALL" And cboSBrand.Text = "ALL" Then
            StrSQL = "SELECT * FROM BrandItemMaster"
        ElseIf cboSItem.Text <> "ALL" And cboSBrand.Text = "ALL" Then
            StrSQL = "SELECT * FROM BrandItemMaster WHERE [Item]= ?"
        ElseIf cboSItem.Text = "ALL" And cboSBrand.Text <> "ALL" Then
            StrSQL = "SELECT * FROM BrandItemMaster WHERE [Brand]= ?"
        ElseIf cboSItem.Text <> "ALL" And cboSBrand.Text <> "ALL" Then
            StrSQL = "SELECT * FROM BrandItemMaster WHERE [Item]= ? AND [Brand]= ?"
        End If
        ' The ORDER BY is appended after whatever WHERE clause was chosen, so all four query forms
        ' come back sorted by BINo.
        Dim da As New OleDbDataAdapter(StrSQL & " Order By BINo", con)
        ' OleDb binds ? placeholders by position, not by name, so the Item parameter must be added
        ' before the Brand parameter to match the order in the combined query.
        If cboSItem.Text <> "ALL" Then da.SelectCommand.Parameters.AddWithValue("@Item", cboSItem.Text)
        If cboSBrand.Text <> "ALL" Then da.SelectCommand.Parameters.AddWithValue("@Brand", cboSBrand.Text)
        Dim ds As New DataSet
        da.Fill(ds)
        With lstProduct
            ' Clear removes the columns as well as the items, which is why the columns are added
            ' again here without piling up duplicates.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("BINo", 50, HorizontalAlignment.Center)
            .Columns.Add("Brand", 140, HorizontalAlignment.Center)
            .Columns.Add("Item", 140, HorizontalAlignment.Center)
            .Columns.Add("Color", 75, HorizontalAlignment.Center)
            .Columns.Add("Sizes", 75, HorizontalAlignment.Center)
            .Columns.Add("Details", 75, HorizontalAlignment.Center)
            .Columns.Add("Rate Detail", 75, HorizontalAlignment.Center)
        End With
        ' The striping uses the result-set index I, so rows 0, 2 and 4 are coloured; a row skipped
        ' for an empty BINo still counts toward I.
        For I = 0 To ds.Tables(0).Rows.Count - 1
            lstView = New ListViewItem
            If ds.Tables(0).Rows(I).Item("BINo").ToString <> "" Then
                lstView.Text = ds.Tables(0).Rows(I).Item("BINo").ToString
                lstView.SubItems.Add(ds.Tables(0).Rows(I).Item("Brand").ToString)
                lstView.SubItems.Add(ds.Tables(0).Rows(I).Item("Item").ToString)
                lstView.SubItems.Add(ds.Tables(0).Rows(I).Item("Color").ToString)
                lstView.SubItems.Add(ds.Tables(0).Rows(I).Item("Sizes").ToString)
                lstView.SubItems.Add(ds.Tables(0).Rows(I).Item("Details").ToString)
                ' The Rate value fills the "Rate Detail" column; subitem order must match the
                ' column order, because lstProduct_DoubleClick reads the values back by position.
                lstView.SubItems.Add(ds.Tables(0).Rows(I).Item("Rate").ToString)
                lstArray.Add(lstView)
                If I Mod 2 = 0 Then lstView.BackColor = Color.PowderBlue
            End If
        Next
        lstProduct.Items.AddRange(lstArray.ToArray)
    End Sub

    ''' <summary>
    ''' The button's caption records the panel state: "&amp;Cancel" means the entry panel is open.
    ''' Opening clears the fields, hides the list, disables Close and puts the next BINo from GetID
    ''' into lblSrNo. Cancelling restores the list without saving anything.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If cmdAdd.Text <> "&Cancel" Then
            ClearText()
            pnlEntry.Visible = True
            cmdAdd.Text = "&Cancel"
            lstProduct.Visible = False
            cmdSave.Enabled = True
            btclose.Enabled = False
            lblSrNo.Text = GetID("BrandItemMaster", "BINo", "")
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
    ''' The field values are joined with "~" in the same order as the column names in the list
    ''' string, so the two strings must stay aligned. An update also targets the row by the BINo
    ''' held in lblSrNo.
    ''' </summary>
    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim cmdtmp As New OleDbCommand
        cmdtmp = New OleDbCommand
        If blnEdit = False Then
            SaveDetails("BrandItemMaster", "iBINo,wBrand,wItem,wColor,wSizes,wDetails,wRate", lblSrNo.Text & "~" & txtBrand.Text & "~" & txtItem.Text & "~" & txtColor.Text & "~" & txtSizes.Text & "~" & txtDetails.Text & "~" & txtRate.Text)
        Else
            UpdateDetails("BrandItemMaster", "iBINo,wBrand,wItem,wColor,wSizes,wDetails,wRate", lblSrNo.Text & "~" & txtBrand.Text & "~" & txtItem.Text & "~" & txtColor.Text & "~" & txtSizes.Text & "~" & txtDetails.Text & "~" & txtRate.Text, "BINo='" & lblSrNo.Text & "'")
        End If
        ' The message is chosen before blnEdit is reset, so it still reflects the mode that was
        ' just saved.
        If blnEdit = False Then
            MsgBox("New Details has been created successfully.")
        Else
            MsgBox("Details has been Updated successfully.")
            blnEdit = False
        End If

        pnlEntry.Visible = False
        cmdAdd.Text = "&Add"
        ' Reloading refills the filter combos and resets them to "ALL", so a new brand or item
        ' shows up in the filters and the saved row is visible.
        LoadForm()
        lstProduct.Visible = True
        btclose.Enabled = True
        cmdSave.Enabled = False
    End Sub

    Private Sub btclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btclose.Click
        Me.Close()
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblBIM.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' lblSrNo is cleared as well; cmdAdd_Click fills it again right after calling this.
    ''' </summary>
    Private Sub ClearText()
        lblSrNo.Text = "" : txtBrand.Text = "" : txtColor.Text = ""
        txtDetails.Text = "" : txtSizes.Text = "" : txtRate.Text = ""
        txtItem.Text = ""
    End Sub

    ''' <summary>
    ''' Enters edit mode by copying the focused row into the entry fields; the BINo placed in
    ''' lblSrNo becomes the update condition when Save is clicked.
    ''' </summary>
    Private Sub lstProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduct.DoubleClick
        pnlEntry.Visible = True : cmdAdd.Text = "&Cancel" : lstProduct.Visible = False
        cmdSave.Enabled = True : btclose.Enabled = False : blnEdit = True
        cmdSave.Enabled = True
        ' Subitem indexes 0 to 6 follow the column order built in DisplayData.
        lblSrNo.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(0).Text
        txtBrand.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(1).Text
        txtItem.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(2).Text
        txtColor.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(3).Text
        txtSizes.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(4).Text
        txtDetails.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(5).Text
        txtRate.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(6).Text
    End Sub

    ''' <summary>
    ''' After an OK confirmation, only the first selected row is deleted, matched by its BINo text.
    ''' Afterwards just the list is refreshed; the filter combos keep their current entries.
    ''' </summary>
    Private Sub lstProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown
        If e.KeyCode = Keys.Delete AndAlso lstProduct.SelectedItems.Count > 0 Then
            Dim sCaption As String = "Confirm"
            Dim sMsg As String = "really delete row?"
            Dim iButtons As MessageBoxButtons = MessageBoxButtons.OKCancel
            If MessageBox.Show(sMsg, sCaption, iButtons) = DialogResult.OK Then
                Dim cmdo As New OleDbCommand
                cmdo.CommandText = "DELETE FROM BrandItemMaster WHERE BINo= ?"
                cmdo.Parameters.Clear()
                cmdo.Parameters.AddWithValue("@BINo", lstProduct.SelectedItems.Item(0).Text)
                ' The command runs on the shared connection con, which this form does not open or
                ' close.
                cmdo.Connection = con
                cmdo.ExecuteNonQuery()
                MsgBox("Deleted")
                DisplayData()
            End If
        End If
    End Sub

    ''' <summary>
    ''' sender is late-bound, so every control listed in Handles must expose SelectionStart,
    ''' SelectionLength and Text. Selecting the whole text lets typing replace the old value.
    ''' </summary>
    Private Sub cntrl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDetails.GotFocus, txtSizes.GotFocus, txtBrand.GotFocus, txtColor.GotFocus, txtItem.GotFocus, txtRate.GotFocus
        BackColorG(sender)
        With sender
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub

    Private Sub cntrl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDetails.LostFocus, txtSizes.LostFocus, txtBrand.LostFocus, txtColor.LostFocus, txtItem.LostFocus, txtRate.LostFocus
        BackColorL(sender)
    End Sub

    ''' <summary>
    ''' A change in either filter combo triggers a fresh query using both combos' current text.
    ''' </summary>
    Private Sub cboSDetails_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSItem.SelectedIndexChanged
        DisplayData()
    End Sub

    Private Sub cboSName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSBrand.SelectedIndexChanged
        DisplayData()
    End Sub

    ''' <summary>
    ''' Returns the form to insert mode and repopulates the lookups: distinct Item and Brand values
    ''' go to the filter combos, and distinct values of each column go through ChangeName to the
    ''' matching text box.
    ''' </summary>
    Private Sub LoadForm()
        blnEdit = False
        FillCombo(cboSItem, "SELECT DISTINCT [Item] FROM BrandItemMaster", "BrandItemMaster", 1)
        ' Setting "ALL" after the fill means the DisplayData call at the end loads every row
        ' unfiltered.
        cboSItem.Text = "ALL"
        FillCombo(cboSBrand, "SELECT DISTINCT [Brand] FROM BrandItemMaster", "BrandItemMaster", 1)
        cboSBrand.Text = "ALL"

        ChangeName(txtItem, "SELECT DISTINCT Item FROM BrandItemMaster", "Item")
        ChangeName(txtBrand, "SELECT DISTINCT Brand FROM BrandItemMaster", "Brand")
        ChangeName(txtColor, "SELECT DISTINCT Color FROM BrandItemMaster", "Color")
        ChangeName(txtSizes, "SELECT DISTINCT Sizes FROM BrandItemMaster", "Sizes")
        ChangeName(txtDetails, "SELECT DISTINCT Details FROM BrandItemMaster", "Details")
        ChangeName(txtRate, "SELECT DISTINCT Rate FROM BrandItemMaster", "Rate")

        ' Save stays disabled until cmdAdd or a double-click opens the entry panel.
        cmdSave.Enabled = False
        DisplayData()
    End Sub
End Class
