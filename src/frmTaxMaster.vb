' Maintains the TaxMaster table and pushes tax settings onto ProductMaster rows, all over the
' shared connection con. Tax rows (serial number, tax name, category, rate) appear in a list view
' filtered by two combos, where the text "ALL" means no filter. An entry panel adds or edits a
' row, and the Delete key removes one. The blnEdit field and the caption of cmdAdd together hold
' the form's mode: cmdAdd's caption switches between list and entry, and blnEdit picks insert or
' update on save. DisplayData rebuilds the list after load, save, delete and every filter change,
' and a separate button writes GST fields to products matching seven filters.
Imports System.Data.OleDb
Public Class frmTaxMaster
    ''' <summary>
    ''' Set to True only by double-clicking a list row; the save handler inserts when it is False
    ''' and updates when it is True, then resets it to False.
    ''' </summary>
    Dim blnEdit As Boolean
    Dim GotFocus As Boolean
    Public Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As IntPtr) As Integer
    ''' <summary>
    ''' Fills every combo and suggestion box first and calls DisplayData last, so the first list is
    ''' built with both tax filters already set to ALL.
    ''' </summary>
    Private Sub frmTaxMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnEdit = False
        GotFocus = False

        FillCombo(cboSCategory, "SELECT DISTINCT [Category] FROM TaxMaster", "TaxMaster", 1)
        cboSCategory.Text = "ALL"
        FillCombo(cboTaxName, "SELECT DISTINCT [TaxName] FROM TaxMaster", "TaxMaster", 1)
        cboTaxName.Text = "ALL"

        ' The tax rate box gets no suggestions here; it is filled only when the category box loses
        ' focus.
        ChangeName(txtCategory, "SELECT DISTINCT Category FROM TaxMaster", "Category")

        cmdSave.Enabled = False
        FillCombo(cboMainCat, "SELECT DISTINCT MainCategory FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboCategory, "SELECT DISTINCT Category FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboBrand, "SELECT DISTINCT Brand FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboType, "SELECT DISTINCT Description FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboStyleCode, "SELECT DISTINCT StyleCode FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboColor, "SELECT DISTINCT Shade FROM ProductMaster", "ProductMaster", 1)
        FillCombo(cboSize, "SELECT DISTINCT sSize FROM ProductMaster", "ProductMaster", 1)

        cboMainCat.Text = "ALL"
        cboCategory.Text = "ALL"
        cboBrand.Text = "ALL"
        cboType.Text = "ALL"
        cboStyleCode.Text = "ALL"
        cboColor.Text = "ALL"
        cboSize.Text = "ALL"
        ChangeName(txtCGSTPer, "SELECT DISTINCT CGSTPer FROM ProductMaster", "CGSTPer")
        ChangeName(txtSGSTPer, "SELECT DISTINCT SGSTPer FROM ProductMaster", "SGSTPer")
        ChangeName(txtCGSTPerAfter, "SELECT DISTINCT CGSTPer FROM ProductMaster", "CGSTPer")
        ChangeName(txtSGSTPerAfter, "SELECT DISTINCT SGSTPer FROM ProductMaster", "SGSTPer")

        DisplayData()
    End Sub
    ''' <summary>
    ''' Builds the TaxMaster query from the two filter combos, and the four branches cover every
    ''' ALL/not-ALL pair. It then redraws the list view from scratch and shades alternate rows.
    ''' </summary>
    Private Sub DisplayData()
        Dim i As Integer
        Dim strSQL As String = ""

        Dim lnTotalRows As Integer
        Dim k As Integer
        Dim CurItem As ListViewItem, lstItems As New List(Of ListViewItem)

        k = 0
        If cboSCategory.Text = "ALL" And cboTaxName.Text = "ALL" Then
            strSQL = "SELECT * FROM TaxMaster"
        ElseIf cboSCategory.Text <> "ALL" And cboTaxName.Text = "ALL" Then
            strSQL = "SELECT * FROM TaxMaster" & " WHERE Category= ?"
        ElseIf cboSCategory.Text = "ALL" And cboTaxName.Text <> "ALL" Then
            strSQL = "SELECT * FROM TaxMaster" & " WHERE [TaxName]= ?"
        ElseIf cboSCategory.Text <> "ALL" And cboTaxName.Text <> "ALL" Then
            strSQL = "SELECT * FROM TaxMaster" & " WHERE Category= ? AND [TaxName]= ?"
        End If

        ' OleDb binds parameters by position, not by name, so they are added in placeholder order:
        ' Category before TaxName. With both filters set, "WHERE Category= ? AND [TaxName]= ?"
        ' gets Category first, as required.
        Dim cmd As New OleDbDataAdapter(strSQL & " Order By SrNo", con)
        If cboSCategory.Text <> "ALL" Then cmd.SelectCommand.Parameters.AddWithValue("@Category", cboSCategory.Text)
        If cboTaxName.Text <> "ALL" Then cmd.SelectCommand.Parameters.AddWithValue("@TaxName", cboTaxName.Text)
        Dim ds As New DataSet
        cmd.Fill(ds)

        With lstProduct
            ' Clear removes the columns as well as the items, so adding the four columns again on
            ' every call never duplicates them.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("SrNo", 50, HorizontalAlignment.Center)
            .Columns.Add("TaxName", 140, HorizontalAlignment.Center)
            .Columns.Add("Category", 140, HorizontalAlignment.Center)
            .Columns.Add("TaxRate", 75, HorizontalAlignment.Center)

        End With

        ' Rows are collected in a list and added in one AddRange call at the end rather than one
        ' at a time.
        For i = 0 To ds.Tables(0).Rows.Count - 1
            Dim Lvitems As New ListViewItem
            ' Rows with an empty SrNo are skipped, but shading still follows the dataset index i.
            ' If row 1 is skipped, rows 0 and 2 are both shaded and appear next to each other.
            If ds.Tables(0).Rows(i).Item("SrNo").ToString <> "" Then

                Lvitems.Text = ds.Tables(0).Rows(i).Item("SrNo").ToString
                Lvitems.SubItems.Add(ds.Tables(0).Rows(i).Item("TaxName").ToString)
                Lvitems.SubItems.Add(ds.Tables(0).Rows(i).Item("Category").ToString)
                Lvitems.SubItems.Add(ds.Tables(0).Rows(i).Item("TaxRate").ToString)

                lstItems.Add(Lvitems)
                If i Mod 2 = 0 Then
                    Lvitems.BackColor = Color.PowderBlue
                End If
            End If
        Next

        lstProduct.Items.AddRange(lstItems.ToArray)
    End Sub
    ''' <summary>
    ''' Turns every row of an open reader into a list item, with column 0 as the item text and later
    ''' columns as subitems. A null later column is left out, so the columns after it move one place
    ''' left in that item.
    ''' </summary>
    Public Sub FillListView(ByRef lvList As ListView, ByRef myData As OleDbDataReader)
        Dim CurItem As ListViewItem, lstItems As New List(Of ListViewItem)
        Dim strItem As String
        Dim i As Integer
        Do While myData.Read
            CurItem = New ListViewItem
            ' IIf evaluates both branches, and GetValue(0) on a null column returns DBNull rather
            ' than failing, so the null case still yields "".
            strItem = IIf(myData.IsDBNull(0), "", myData.GetValue(0))
            CurItem.Text = strItem
            For i = 1 To myData.FieldCount - 1
                If Not myData.IsDBNull(i) Then
                    CurItem.SubItems.Add(myData.GetValue(i))
                End If
            Next
            lstItems.Add(CurItem)
        Loop

        lvList.Items.AddRange(lstItems.ToArray)
    End Sub
    ''' <summary>
    ''' Runs the stored procedure "PaintingGrid" on con. The untyped result is the open reader on
    ''' success or the caught exception on failure, so a caller must check its type, and it owns
    ''' closing the reader.
    ''' </summary>
    Public Function GetDataSP()

        Dim objCmd As New OleDbCommand

        Try

            objCmd.Connection = con
            objCmd.CommandType = CommandType.StoredProcedure
            objCmd.CommandText = "PaintingGrid"

            Dim myDR As OleDbDataReader


            myDR = objCmd.ExecuteReader

            GetDataSP = myDR

            'get the returned datareader
        Catch myException As Exception
            GetDataSP = myException

        End Try

    End Function
    ''' <summary>
    ''' Runs the given SQL text on con and returns either the open reader or the caught exception,
    ''' in the same way as GetDataSP.
    ''' </summary>
    Public Function GetData(ByVal sSQL As String)

        Dim objCmd As New OleDbCommand(sSQL)

        Try

            objCmd.Connection = con

            Dim myDR As OleDbDataReader


            myDR = objCmd.ExecuteReader

            GetData = myDR

            'get the returned datareader
        Catch myException As Exception
            GetData = myException

        End Try

    End Function
    ''' <summary>
    ''' The caption "&amp;Cancel" marks entry mode. In that mode a second click hides the panel and
    ''' throws away the input; otherwise the fields are cleared, lblSrNo is set from GetID, and Exit
    ''' stays disabled until the panel is closed again.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If cmdAdd.Text <> "&Cancel" Then
            ClearText()
            pnlEntry.Visible = True
            cmdAdd.Text = "&Cancel"
            lstProduct.Visible = False
            cmdSave.Enabled = True
            cmdExit.Enabled = False
            lblSrNo.Text = GetID("TaxMaster", "SrNo", "")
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
    ''' The field list and the "~"-joined values are matched by position, four names to four values,
    ''' so both strings must be changed together.
    ''' </summary>
    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim cmd2 As New OleDbCommand
        cmd2 = New OleDbCommand

        If blnEdit = False Then

            SaveDetails("TaxMaster", "iSrNo,wTaxName,wCategory,wTaxRate", lblSrNo.Text & "~" & txtTaxName.Text & "~" & txtCategory.Text & "~" & txtTaxRate.Text)

        Else

            ' An update targets the row whose SrNo equals the serial number shown in lblSrNo,
            ' which is the one loaded by the double-click handler.
            UpdateDetails("TaxMaster", "iSrNo,wTaxName,wCategory,wTaxRate", lblSrNo.Text & "~" & txtTaxName.Text & "~" & txtCategory.Text & "~" & txtTaxRate.Text, "SrNo='" & lblSrNo.Text & "'")

        End If

        ' blnEdit still holds the mode used for the save, so it picks the message and only then
        ' goes back to False for the next Add.
        If blnEdit = False Then
            MsgBox("New Details has been created successfully.")
        Else
            MsgBox("Details has been Updated successfully.")
            blnEdit = False
        End If

        ' Returns to list mode and reloads, so the new or changed row shows under the current
        ' filters.
        pnlEntry.Visible = False
        cmdAdd.Text = "&Add"
        DisplayData()
        lstProduct.Visible = True
        cmdExit.Enabled = True
        cmdSave.Enabled = False
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        ' The main window's info panel is hidden and its database panel shown again; the tax label
        ' colour is set back to white.
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblTax.ForeColor = Color.White
    End Sub

    Private Sub ClearText()
        lblSrNo.Text = ""
        txtTaxName.Text = ""
        txtCategory.Text = ""
        ' Assigning the integer 0 to Text stores the string "0", so an Add starts with a rate of 0
        ' instead of a blank box.
        txtTaxRate.Text = 0
    End Sub

    ''' <summary>
    ''' Loads the focused row into the entry panel for editing. Subitems 0 to 3 follow the column
    ''' order DisplayData creates: SrNo, TaxName, Category, TaxRate.
    ''' </summary>
    Private Sub lstProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduct.DoubleClick
        pnlEntry.Visible = True
        cmdAdd.Text = "&Cancel"
        lstProduct.Visible = False
        cmdSave.Enabled = True
        cmdExit.Enabled = False
        blnEdit = True
        cmdSave.Enabled = True
        lblSrNo.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(0).Text
        txtTaxName.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(1).Text
        txtCategory.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(2).Text
        txtTaxRate.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(3).Text

    End Sub

    Private Sub lstProduct_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles lstProduct.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim title = "Confirm"
            Dim message = "really delete row?"
            Dim buttons As MessageBoxButtons = MessageBoxButtons.OKCancel

            Dim dr As DialogResult = MessageBox.Show(message, title, buttons)
            ' Pressing OK with nothing selected deletes nothing. Only the first selected item's
            ' SrNo is deleted, even if several rows are selected.
            If dr = System.Windows.Forms.DialogResult.OK AndAlso lstProduct.SelectedItems.Count > 0 Then

                Dim cmd As New OleDbCommand
                cmd.CommandText = "DELETE FROM TaxMaster WHERE SrNo=?"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@SrNo", lstProduct.SelectedItems(0).Text)
                cmd.Connection = con
                cmd.ExecuteNonQuery()
                MsgBox("Deleted")
                ' The list is reloaded so the deleted row disappears under the current filters.
                DisplayData()

            End If
        End If
    End Sub

    ''' <summary>
    ''' On focus the box is highlighted and its whole text selected, so typing replaces the old
    ''' value.
    ''' </summary>
    Private Sub txtTaxName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxName.GotFocus
        BackColorG(txtTaxName)

        With txtTaxName
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub

    Private Sub txtTaxName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxName.LostFocus
        BackColorL(txtTaxName)
        ' Offers the categories already stored with this tax name. Quotes are doubled inside the
        ' literal, so a name like O'X becomes 'O''X' in the query.
        ChangeName(txtCategory, "SELECT DISTINCT [Category] FROM TaxMaster WHERE TaxName = '" & Replace(txtTaxName.Text, "'", "''") & "'", "[Category]")

    End Sub

    Private Sub txtTaxName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTaxName.KeyPress
        ' Keystrokes are forced to upper case, and backspace also sets the bkspc flag.
        If e.KeyChar = vbBack Then bkspc = True
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' One handler serves both the category and rate boxes; it reads the box from sender.
    ''' </summary>
    Private Sub cntrl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCategory.GotFocus, txtTaxRate.GotFocus
        Dim txt As TextBox = CType(sender, TextBox)
        BackColorG(txt)

        With txt
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub

    Private Sub txtCategory_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCategory.LostFocus
        BackColorL(txtCategory)

        ' Offers the rates already stored with this category, with the same quote doubling as for
        ' tax names.
        ChangeName(txtTaxRate, "SELECT DISTINCT [TaxRate] FROM TaxMaster WHERE Category = '" & Replace(txtCategory.Text, "'", "''") & "'", "[TaxRate]")
    End Sub

    Private Sub txtCategory_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtCategory.KeyPress
        If e.KeyChar = vbBack Then bkspc = True
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub txtTaxRate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTaxRate.KeyPress
        If ValidateInput("N", e.KeyChar) = False Then

        End If
    End Sub

    ''' <summary>
    ''' The list refreshes on both Click and SelectedIndexChanged for each filter combo, so a single
    ''' mouse pick can rebuild it twice.
    ''' </summary>
    Private Sub cboCategory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSCategory.Click
        DisplayData()
    End Sub

    Private Sub cboTaxName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTaxName.Click
        DisplayData()
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSCategory.SelectedIndexChanged
        DisplayData()
    End Sub

    Private Sub cboTaxName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTaxName.SelectedIndexChanged
        DisplayData()
    End Sub

    ''' <summary>
    ''' Writes the ten tax fields from the lower panel to every ProductMaster row that matches the
    ''' seven product filters.
    ''' </summary>
    Private Sub btnSaveItemwise_Click(sender As Object, e As EventArgs) Handles btnSaveItemwise.Click
        Dim k As Integer
        Dim i As Integer
        Dim FilterFields As Integer

        Dim CurItem As ListViewItem, lstItems As New List(Of ListViewItem)


        Dim lblFilters(7) As String
        Dim StrFilter As String = ""
        Dim StrVal() As String, StrStr As String = "", StrNewFilter As String = ""

        k = 0
        ' When all seven combos say ALL, all eight slots are set to ALL. Otherwise slot 7 stays
        ' Nothing; Trim turns that into "", which is not "ALL", but no branch handles i = 7, so it
        ' adds nothing.
        If cboMainCat.Text = "ALL" And cboCategory.Text = "ALL" And cboBrand.Text = "ALL" And cboType.Text = "ALL" And cboStyleCode.Text = "ALL" And cboColor.Text = "ALL" And cboSize.Text = "ALL" Then
            lblFilters(0) = "ALL"
            lblFilters(1) = "ALL"
            lblFilters(2) = "ALL"
            lblFilters(3) = "ALL"
            lblFilters(4) = "ALL"
            lblFilters(5) = "ALL"
            lblFilters(6) = "ALL"
            lblFilters(7) = "ALL"

        Else

            lblFilters(0) = cboMainCat.Text
            lblFilters(1) = cboCategory.Text
            lblFilters(2) = cboBrand.Text
            lblFilters(3) = cboType.Text
            lblFilters(4) = cboStyleCode.Text
            lblFilters(5) = cboColor.Text
            lblFilters(6) = cboSize.Text

        End If


        For i = 0 To lblFilters.Count - 1
            If Trim(lblFilters(i)) = "ALL" Then
            Else
                ' Each active filter is added with a leading null character as separator, and
                ' quotes are doubled as in the focus handlers.
                If i = 0 Then StrFilter = StrFilter & vbNullChar & "[MainCategory] = '" & Replace(cboMainCat.Text, "'", "''") & "'"
                If i = 1 Then StrFilter = StrFilter & vbNullChar & "[Category] = '" & Replace(cboCategory.Text, "'", "''") & "'"
                If i = 2 Then StrFilter = StrFilter & vbNullChar & "[Brand] = '" & Replace(cboBrand.Text, "'", "''") & "'"
                If i = 3 Then StrFilter = StrFilter & vbNullChar & "[Description] = '" & Replace(cboType.Text, "'", "''") & "'"
                If i = 4 Then StrFilter = StrFilter & vbNullChar & "[StyleCode] = '" & Replace(cboStyleCode.Text, "'", "''") & "'"
                If i = 5 Then StrFilter = StrFilter & vbNullChar & "[Shade] = '" & Replace(cboColor.Text, "'", "''") & "'"
                If i = 6 Then StrFilter = StrFilter & vbNullChar & "[sSize] = '" & Replace(cboSize.Text, "'", "''") & "'"
            End If

        Next

        ' Every condition was added with a leading separator, so element 0 of the split is always
        ' empty and the loop below starts at 1.
        StrVal = Split(StrFilter, vbNullChar)

        StrNewFilter = ""
        For FilterFields = 1 To UBound(StrVal)
            StrNewFilter = StrNewFilter & " AND " & StrVal(FilterFields)
        Next

        ' This drops the first " AND " (5 characters). For example, main category X and brand Y
        ' give two conditions, which become "[MainCategory] = 'X' AND
        ' [Brand] = 'Y'". When every filter is ALL, the result is an empty string.
        StrNewFilter = Mid(StrNewFilter, 6)


        ' Ten field names and ten "~"-joined values are paired by position. The row filter is the
        ' string built above, and it is empty when every combo is ALL.
        UpdateDetails("ProductMaster", "iTaxChangeAfter,wCGSTPer,cCGST,wSGSTPer,cSGST,wCGSTPerAfter,cCGSTAfter," & _
                      "wSGSTPerAfter,cSGSTAfter,wHSNCode", txtTaxChangeAfter.Text & "~" & txtCGSTPer.Text & _
                      "~" & txtCGST.Text & "~" & txtSGSTPer.Text & "~" & txtSGST.Text & "~" & txtCGSTPerAfter.Text & _
                      "~" & txtCGSTAfter.Text & "~" & txtSGSTPerAfter.Text & "~" & txtSGSTAfter.Text & _
                      "~" & txtHSNCode.Text, StrNewFilter)

        ' The percentage suggestions are reloaded after the update so the new values appear. The
        ' "after" boxes also draw on the CGSTPer and SGSTPer columns, as on load.
        ChangeName(txtCGSTPer, "SELECT DISTINCT CGSTPer FROM ProductMaster", "CGSTPer")
        ChangeName(txtSGSTPer, "SELECT DISTINCT SGSTPer FROM ProductMaster", "SGSTPer")
        ChangeName(txtCGSTPerAfter, "SELECT DISTINCT CGSTPer FROM ProductMaster", "CGSTPer")
        ChangeName(txtSGSTPerAfter, "SELECT DISTINCT SGSTPer FROM ProductMaster", "SGSTPer")
    End Sub
End Class
