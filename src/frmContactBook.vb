''' <summary>
''' Manages a contact list kept in the ContactBook table, with a filtered list view for browsing and
''' a hidden entry panel for adding or editing one record. Load fills the four filter combos, sets
''' each to "ALL" and calls DisplayData. Every filter change, save and delete also calls DisplayData
''' to rebuild the list from the current filter text. Add and a double-click on a row both swap the
''' list for the entry panel, and the blnEdit flag they set decides whether Save inserts or updates.
''' The coupon fields draw on the Coupon table, and all queries run on the shared connection con.
''' </summary>
Public Class frmContactBook
    ''' <summary>
    ''' True only while a row opened by double-click is being edited; btsave_Click reads it to
    ''' choose UpdateDetails over SaveDetails, then sets it back to False.
    ''' </summary>
    Private blnEdit As Boolean
    Private GotFocus As Boolean
    Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As IntPtr) As Integer

    Private Sub frmContactBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnEdit = False
        GotFocus = False

        ' The filter combos get "ALL" as their text after filling, so the DisplayData call at the
        ' end of Load starts with no conditions and lists every row.
        FillCombo(cboSCategory, "SELECT DISTINCT [Category] FROM ContactBook", "ContactBook", 1)
        cboSCategory.Text = "ALL"
        FillCombo(cboSBusiness, "SELECT DISTINCT [Business] FROM ContactBook", "ContactBook", 1)
        cboSBusiness.Text = "ALL"
        FillCombo(cboSCity, "SELECT DISTINCT [City] FROM ContactBook", "ContactBook", 1)
        cboSCity.Text = "ALL"
        FillCombo(cboSState, "SELECT DISTINCT [States] FROM ContactBook", "ContactBook", 1)
        cboSState.Text = "ALL"

        ' The coupon-type list holds only Coupon rows whose Name is 'ALL', matching the filter
        ' cboCType_SelectedIndexChanged uses to look up ValidFor and CNo.
        FillCombo(cboCType, "SELECT Ctype,FromDate,ValidFor FROM Coupon WHERE [Name]='ALL'", "Coupon", 0)

        ChangeName(txtName, "SELECT DISTINCT ClientName FROM ContactBook", "ClientName")
        ChangeName(txtCity, "SELECT DISTINCT City FROM ContactBook", "City")
        ChangeName(txtState, "SELECT DISTINCT [States] FROM ContactBook", "States")
        ChangeName(txtCountry, "SELECT DISTINCT Country FROM ContactBook", "Country")
        ChangeName(txtPerson, "SELECT DISTINCT Person FROM ContactBook", "Person")


        ' Save stays disabled until Add or a double-click opens the entry panel.
        cmdSave.Enabled = False
        DisplayData(cboSCategory.Text, cboSBusiness.Text, cboSCity.Text, cboSState.Text)

    End Sub

    ''' <summary>
    ''' Rebuilds lstProduct from ContactBook. A filter adds a condition unless its text is "ALL",
    ''' and the conditions are joined with AND. For example, Category "Customer" with the other
    ''' three at "ALL" gives "SELECT * FROM ContactBook Where [Category] = 'Customer'". Single
    ''' quotes in filter values are doubled before they go into the SQL.
    ''' </summary>
    Private Sub DisplayData(ByVal Category As String, ByVal Business As String, ByVal City As String, ByVal States As String)

        Dim intCtr As Integer
        Dim i, intColWidth, intColHeight As Integer
        Dim lstProducts As New List(Of ListViewItem)
        Dim strSQL(4) As String
        Dim Fld As String = ""
        Dim arrFld() As String
        Dim CNSQL As String = ""
        Dim Str As String = ""

        i = 0
        Str = ""
        ' With every filter at "ALL" there is no WHERE keyword. The loop then adds nothing, so the
        ' query ends with a blank CNSQL.
        If Category = "ALL" And Business = "ALL" And City = "ALL" And States = "ALL" Then
            strSQL(0) = "ALL"
            strSQL(1) = "ALL"
            strSQL(2) = "ALL"
            strSQL(3) = "ALL"
            Str = "SELECT * FROM ContactBook"
        Else
            strSQL(0) = Category
            strSQL(1) = Business
            strSQL(2) = City
            strSQL(3) = States
            Str = "SELECT * FROM ContactBook Where"
        End If

        ' strSQL has five slots, but only 0 to 3 are set. Slot 4 passes the "ALL" test but matches
        ' no branch, so it adds nothing.
        For i = 0 To strSQL.Count - 1
            ' Each condition gets a leading vbNullChar, so the split below yields an empty first
            ' element, which the loop skips by starting at 1.
            If Trim(strSQL(i)) <> "ALL" Then
                If i = 0 Then Fld = Fld & vbNullChar & "[Category] = '" & Replace(Category, "'", "''") & "'"
                If i = 1 Then Fld = Fld & vbNullChar & "[Business] = '" & Replace(Business, "'", "''") & "'"
                If i = 2 Then Fld = Fld & vbNullChar & "[City] = '" & Replace(City, "'", "''") & "'"
                If i = 3 Then Fld = Fld & vbNullChar & "[States] = '" & Replace(States, "'", "''") & "'"
            End If
        Next

        ' Splitting an empty Fld gives a single empty element, so the loop below does not run and
        ' CNSQL stays empty.
        arrFld = Split(Fld, vbNullChar)
        For i = 1 To UBound(arrFld)
            CNSQL = CNSQL & " AND " & arrFld(i)
        Next
        ' Drops the leading " AND " (five characters). " AND [City] = 'X'" becomes "[City] = 'X'".
        CNSQL = Mid(CNSQL, 6)

        Str = Str & " " & CNSQL
        Dim dadPInfo As New OleDb.OleDbDataAdapter(Str, con)
        Dim dsPInfo As New DataSet()
        dadPInfo.Fill(dsPInfo)

        intColWidth = CInt(lstProduct.Width * 0.12)
        intColHeight = CInt(lstProduct.Height * 0.12)
        With lstProduct
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            ' The seven column shares add up to 100% of the control's width. At a width of 800
            ' they come to 56, 120, 120, 200, 120, 64 and 120.
            .Columns.Add("SrNo", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("Category", Integer.Parse(Math.Round(lstProduct.Width * 0.15)), HorizontalAlignment.Center)
            .Columns.Add("Business", Integer.Parse(Math.Round(lstProduct.Width * 0.15)), HorizontalAlignment.Center)
            .Columns.Add("Name", Integer.Parse(Math.Round(lstProduct.Width * 0.25)), HorizontalAlignment.Center)
            .Columns.Add("PhoneNo", Integer.Parse(Math.Round(lstProduct.Width * 0.15)), HorizontalAlignment.Center)
            .Columns.Add("MemNo", Integer.Parse(Math.Round(lstProduct.Width * 0.08)), HorizontalAlignment.Center)
            .Columns.Add("CouponType", Integer.Parse(Math.Round(lstProduct.Width * 0.15)), HorizontalAlignment.Center)
        End With

        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        ' The bar's maximum is the row count. Each row steps it once, including rows skipped for
        ' an empty SrNo, so it ends full.
        mdiMain.PBLoad.Maximum = dsPInfo.Tables(0).Rows.Count
        For intCtr = 0 To dsPInfo.Tables(0).Rows.Count - 1
            Dim lstPro As New ListViewItem
            ' Rows with an empty SrNo are left out of the list. The stripe colour comes from the
            ' row's index in the data, so a skipped row can put two shaded or two plain lines
            ' together.
            If dsPInfo.Tables(0).Rows(intCtr).Item("SrNo").ToString <> "" Then
                lstPro.Text = dsPInfo.Tables(0).Rows(intCtr).Item("SrNo").ToString
                lstPro.SubItems.Add(dsPInfo.Tables(0).Rows(intCtr).Item("Category").ToString)
                lstPro.SubItems.Add(dsPInfo.Tables(0).Rows(intCtr).Item("Business").ToString)
                lstPro.SubItems.Add(dsPInfo.Tables(0).Rows(intCtr).Item("ClientName").ToString)
                lstPro.SubItems.Add(dsPInfo.Tables(0).Rows(intCtr).Item("PhoneNo").ToString)
                lstPro.SubItems.Add(dsPInfo.Tables(0).Rows(intCtr).Item("CouponNo").ToString)
                lstPro.SubItems.Add(dsPInfo.Tables(0).Rows(intCtr).Item("CType").ToString)
                lstProducts.Add(lstPro)
                If intCtr Mod 2 = 0 Then
                    lstPro.BackColor = Color.PowderBlue
                End If
            End If
            mdiMain.PBLoad.PerformStep()
        Next

        ' Items are collected first and added in one AddRange call after .Clear(), so the view is
        ' filled in a single update.
        lstProduct.Items.AddRange(lstProducts.ToArray)

        mdiMain.PBLoad.Value = 0
        mdiMain.PBLoad.Visible = False

    End Sub


#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
    ''' <summary>
    ''' Appends one item per reader row without clearing the list first. Column 0 becomes the item
    ''' text and each later column a subitem, with nulls shown as empty text.
    ''' </summary>
    Public Sub FillListView(ByRef lvList As ListView, ByRef myData As OleDb.OleDbDataReader)

        Dim lstProducts As New List(Of ListViewItem)
        Do While myData.Read
            Dim lvwItem As New ListViewItem
            Dim strText As String
            ' IIf evaluates both branches, so GetValue(0) runs even for a null. That is harmless,
            ' because the null branch's result is the one used.
            strText = IIf(myData.IsDBNull(0), "", myData.GetValue(0))
            lvwItem.Text = strText
            For ActCtr = 1 To myData.FieldCount - 1
                ' A null column adds an empty subitem, so later values keep their columns.
                If myData.IsDBNull(ActCtr) Then lvwItem.SubItems.Add("") : Continue For
                lvwItem.SubItems.Add(myData.GetValue(ActCtr))
            Next
            lstProducts.Add(lvwItem)
        Loop
        lvList.Items.AddRange(lstProducts.ToArray)

    End Sub

    ''' <summary>
    ''' Runs the stored procedure "PaintingGrid" on con. It returns either the open data reader or,
    ''' if the call throws, the caught Exception object, so a caller must test the type before
    ''' reading.
    ''' </summary>
    Public Function GetDataSP()
        Dim cmdDataGrid As New OleDb.OleDbCommand
        Try
            cmdDataGrid.Connection = con
            cmdDataGrid.CommandType = CommandType.StoredProcedure
            cmdDataGrid.CommandText = "PaintingGrid"
            Dim drPInfo As OleDb.OleDbDataReader = cmdDataGrid.ExecuteReader
            Return drPInfo
        Catch ex As Exception
            Return ex
        End Try
    End Function

    ''' <summary>
    ''' Executes sSQL on con. Like GetDataSP, it returns the reader on success and the Exception
    ''' object on failure.
    ''' </summary>
    Public Function GetData(ByVal sSQL As String) As Object
        Dim cmdDataGrid As New OleDb.OleDbCommand(sSQL)
        Try
            cmdDataGrid.Connection = con
            Dim drPInfo As OleDb.OleDbDataReader = cmdDataGrid.ExecuteReader
            Return drPInfo
        Catch ex As Exception
            Return ex
        End Try

    End Function
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
    ''' <summary>
    ''' No Handles clause is attached, so this runs only if other code wires it to an event.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub


    ''' <summary>
    ''' The button's caption holds the mode. "&amp;Add" opens a blank entry panel, and "&amp;Cancel"
    ''' closes it without saving. The &amp; marks the access key.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If cmdAdd.Text <> "&Cancel" Then
            ClearText()
            pnlEntry.Visible = True
            cmdAdd.Text = "&Cancel"
            lstProduct.Visible = False
            cmdSave.Enabled = True
            btclose.Enabled = False
            ' The new record's SrNo comes from GetID and is shown in lblSrNo, which Save then
            ' sends as the first value.
            lblSrNo.Text = GetID("ContactBook", "SrNo", "")
            ' Selecting the first category fires cboCategory_SelectedIndexChanged, which shows the
            ' customer or vendor panel to match.
            cboCategory.SelectedIndex = 0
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
    ''' Sends the entry panel to SaveDetails or UpdateDetails as a column list and a matching
    ''' "~"-joined value string. Then it closes the panel and reloads the list with the current
    ''' filters.
    ''' </summary>
    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim cmd As New OleDb.OleDbCommand

        cmd = New OleDb.OleDbCommand

        If blnEdit = False Then
            ' The 23 prefixed column names and the 23 "~"-separated values must stay in the same
            ' order. Adding or moving a field means changing both strings together.
            SaveDetails("ContactBook", "iSrNo,wClientName,wCategory,wAddress,wCity,wStates,wCountry,wZipcode,wEmailID,wPhoneNo,wPerson,wBusiness,wOfficeNo,wVAT,wCST,dDate,wDOB,wAnniversary,cCreditLimit,wCouponNo,wCType,iValidFor,iCNo", lblSrNo.Text & "~" & txtName.Text & "~" & cboCategory.Text & "~" & txtAddress.Text & "~" & txtCity.Text & "~" & txtState.Text & "~" & txtCountry.Text & "~" & txtZip.Text & "~" & txtEmailID.Text & "~" & txtPhoneNo.Text & "~" & txtPerson.Text & "~" & cboBusiness.Text & "~" & txtOfficeNo.Text & "~" & txtVAT.Text & "~" & txtCST.Text & "~" & dtpDate.Value & "~" & txtDOB.Text & "~" & txtAnn.Text & "~" & txtCreditLimit.Text & "~" & txtCouponNo.Text & "~" & cboCType.Text & "~" & lblValidFor.Text & "~" & lblCNo.Text)
        Else
            ' The same field and value strings as the insert path, plus a condition on the SrNo
            ' that the double-click loaded into lblSrNo.
            UpdateDetails("ContactBook", "iSrNo,wClientName,wCategory,wAddress,wCity,wStates,wCountry,wZipcode,wEmailID,wPhoneNo,wPerson,wBusiness,wOfficeNo,wVAT,wCST,dDate,wDOB,wAnniversary,cCreditLimit,wCouponNo,wCType,iValidFor,iCNo", lblSrNo.Text & "~" & txtName.Text & "~" & cboCategory.Text & "~" & txtAddress.Text & "~" & txtCity.Text & "~" & txtState.Text & "~" & txtCountry.Text & "~" & txtZip.Text & "~" & txtEmailID.Text & "~" & txtPhoneNo.Text & "~" & txtPerson.Text & "~" & cboBusiness.Text & "~" & txtOfficeNo.Text & "~" & txtVAT.Text & "~" & txtCST.Text & "~" & dtpDate.Value & "~" & txtDOB.Text & "~" & txtAnn.Text & "~" & txtCreditLimit.Text & "~" & txtCouponNo.Text & "~" & cboCType.Text & "~" & lblValidFor.Text & "~" & lblCNo.Text, "SrNo=" & lblSrNo.Text & "")
        End If

        ' blnEdit is tested again here because the message depends on it. It is reset only after
        ' the update message.
        If blnEdit = False Then
            MsgBox("New Details has been created successfully.")
        Else
            MsgBox("Details has been Updated successfully.")
            blnEdit = False
        End If

        pnlEntry.Visible = False
        cmdAdd.Text = "&Add"
        DisplayData(cboSCategory.Text, cboSBusiness.Text, cboSCity.Text, cboSState.Text)
        lstProduct.Visible = True
        btclose.Enabled = True
        cmdSave.Enabled = False

    End Sub

    Private Sub btclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Blanks the entry fields before Add. Credit limit and valid-for are set to 0 instead of left
    ''' empty, so those values still appear in the save string.
    ''' </summary>
    Private Sub ClearText()
        lblSrNo.Text = ""
        txtName.Text = ""
        txtAddress.Text = ""
        txtCity.Text = ""
        txtState.Text = ""
        txtCountry.Text = ""
        txtZip.Text = ""
        txtEmailID.Text = ""
        txtPhoneNo.Text = ""
        txtPerson.Text = ""
        txtVAT.Text = ""
        txtCST.Text = ""
        txtOfficeNo.Text = ""
        txtDOB.Text = ""
        txtAnn.Text = ""
        txtCreditLimit.Text = 0
        lblCNo.Text = ""
        lblValidFor.Text = 0
        txtCouponNo.Text = ""
        cboCType.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the entry panel in edit mode for the focused row. It reads that row's SrNo from the
    ''' first column and loads the record's fields from ContactBook.
    ''' </summary>
    Private Sub lstProduct_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProduct.DoubleClick
        Dim arrData() As String
        pnlEntry.Visible = True
        cmdAdd.Text = "&Cancel"
        lstProduct.Visible = False
        cmdSave.Enabled = True
        btclose.Enabled = False
        blnEdit = True

        cmdSave.Enabled = True
        lblSrNo.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(0).Text
        ' The values come back as one "~"-joined string in the order of this column list, which
        ' differs from the save order. EmailID comes before Zipcode, and CType before CouponNo, so
        ' the indexes below follow this list.
        arrData = Split(GetColumnDataMulti("ClientName,Category,[Address],City,States,EmailID,Zipcode,Country,PhoneNo,Person,Business,OfficeNo,VAT,CST,Date,DOB,Anniversary,CreditLimit,CTYpe,CouponNo,CNo,ValidFor", "ContactBook", "SrNo=" & lblSrNo.Text & ""), "~")
        ' If the result has no "~", the fields are left as they were instead of being filled or
        ' cleared.
        If UBound(arrData) > 0 Then
            txtName.Text = arrData(0)
            cboCategory.Text = arrData(1)
            txtAddress.Text = arrData(2)
            txtCity.Text = arrData(3)
            txtState.Text = arrData(4)
            txtEmailID.Text = arrData(5)
            txtZip.Text = arrData(6)
            txtCountry.Text = arrData(7)
            txtPhoneNo.Text = arrData(8)
            txtPerson.Text = arrData(9)
            cboBusiness.Text = arrData(10)
            txtOfficeNo.Text = arrData(11)
            txtVAT.Text = arrData(12)
            txtCST.Text = arrData(13)
            ' The date text is converted to a Date when it is assigned, so the stored value must
            ' parse as a date.
            dtpDate.Value = arrData(14)
            txtDOB.Text = arrData(15)
            txtAnn.Text = arrData(16)
            txtCreditLimit.Text = arrData(17)
            cboCType.Text = arrData(18)
            txtCouponNo.Text = arrData(19)
            lblCNo.Text = arrData(20)
            lblValidFor.Text = arrData(21)
        End If
    End Sub

    ''' <summary>
    ''' Delete removes the first selected row by SrNo after an OK/Cancel prompt, then reloads the
    ''' list with the current filters.
    ''' </summary>
    Private Sub lstProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown
        If e.KeyCode = Keys.Delete AndAlso lstProduct.SelectedItems.Count > 0 Then

            Dim title As String = "Confirm"
            Dim message As String = "really delete row?"
            Dim buttons As MessageBoxButtons = MessageBoxButtons.OKCancel
            Dim result As DialogResult = MessageBox.Show(message, title, buttons)

            If result = DialogResult.OK Then

                Dim cmd As New OleDb.OleDbCommand
                ' OleDb matches "?" placeholders by position, not name, so "@SrNo" is only a
                ' label.
                cmd.CommandText = "DELETE FROM ContactBook WHERE SrNo=?"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@SrNo", lstProduct.SelectedItems(0).Text)


                cmd.Connection = con
                cmd.ExecuteNonQuery()

                MsgBox("Deleted")
                DisplayData(cboSCategory.Text, cboSBusiness.Text, cboSCity.Text, cboSState.Text)

            End If

        End If
    End Sub

    ''' <summary>
    ''' Highlights the control through BackColorG and selects all its text. The sender is used
    ''' late-bound, so every control listed must have SelectionStart, SelectionLength and Text.
    ''' </summary>
    Private Sub cntrl_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.GotFocus, txtAddress.GotFocus, txtCity.GotFocus, txtEmailID.GotFocus, txtCountry.GotFocus, txtZip.GotFocus, txtPhoneNo.GotFocus, txtDOB.GotFocus, txtCreditLimit.GotFocus, txtAnn.GotFocus

        BackColorG(sender)

        With sender
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With

    End Sub

    ''' <summary>
    ''' txtCity is not in this list because txtCity_LostFocus restores its colour and also refreshes
    ''' the zip suggestions.
    ''' </summary>
    Private Sub cntrl_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.LostFocus, txtAddress.LostFocus, txtEmailID.LostFocus, txtCountry.LostFocus, txtZip.LostFocus, txtPhoneNo.LostFocus, txtDOB.LostFocus, txtCreditLimit.LostFocus, txtAnn.LostFocus

        BackColorL(sender)

    End Sub

    ''' <summary>
    ''' Upper-cases every typed character. A backspace also sets the shared bkspc flag.
    ''' </summary>
    Private Sub cntrl_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtName.KeyPress, txtAddress.KeyPress, txtCity.KeyPress, txtEmailID.KeyPress, txtZip.KeyPress, txtCountry.KeyPress, txtPhoneNo.KeyPress, txtDOB.KeyPress, txtCreditLimit.KeyPress, txtAnn.KeyPress
        If e.KeyChar = (ChrW(Keys.Back)) Then bkspc = True
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' The search combos re-query on both Click and SelectedIndexChanged, so a mouse selection can
    ''' run DisplayData twice. The city and state combos have no handlers here, and their text is
    ''' read when another refresh runs.
    ''' </summary>
    Private Sub cboSCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSCategory.Click
        DisplayData(cboSCategory.Text, cboSBusiness.Text, cboSCity.Text, cboSState.Text)
    End Sub

    Private Sub cboTaxName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSBusiness.Click
        DisplayData(cboSCategory.Text, cboSBusiness.Text, cboSCity.Text, cboSState.Text)
    End Sub

    Private Sub cboSCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSCategory.SelectedIndexChanged
        DisplayData(cboSCategory.Text, cboSBusiness.Text, cboSCity.Text, cboSState.Text)
    End Sub

    Private Sub cboTaxName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSBusiness.SelectedIndexChanged
        DisplayData(cboSCategory.Text, cboSBusiness.Text, cboSCity.Text, cboSState.Text)
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        ' Only the exact text "Customer" shows the customer panel. Any other value, including
        ' empty, shows the vendor panel.
        If cboCategory.Text = "Customer" Then
            pnlCustomer.Visible = True
            pnlVendor.Visible = False
        Else
            pnlCustomer.Visible = False
            pnlVendor.Visible = True
        End If

    End Sub

    Private Sub cboCType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCType.SelectedIndexChanged
        Dim arrData() As String
        ' Looks up the chosen coupon type among the Name='ALL' coupons. The values come back as
        ' ValidFor~CNo, so index 0 goes to lblValidFor and index 1 to lblCNo.
        arrData = Split(GetColumnDataMulti("ValidFor,CNo", "Coupon", "CType='" & Replace(cboCType.Text, "'", "''") & "' AND [Name]='ALL'"), "~")
        If UBound(arrData) > 0 Then
            lblCNo.Text = arrData(1)
            lblValidFor.Text = arrData(0)
        End If
    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        ' Puts the next CNo from GetID into the coupon number box. The number is only shown here
        ' until Save writes it.
        txtCouponNo.Text = GetID("Coupon", "CNo", "")
    End Sub

    Private Sub txtCity_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCity.LostFocus
        BackColorL(sender)
        ' After the city is entered, the zip code suggestions are limited to codes already stored
        ' for that city, with quotes in the city doubled.
        ChangeName(txtZip, "SELECT DISTINCT Zipcode FROM ContactBook WHERE City='" & Replace(txtCity.Text, "'", "''") & "'", "Zipcode")
    End Sub

    Private Sub lstProduct_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProduct.SelectedIndexChanged

    End Sub

End Class
