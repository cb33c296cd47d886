''' <summary>
''' Maintains the coupon records in the Coupon table. A filtered, date-bounded grid lists the
''' coupons, and an entry panel creates, edits or deletes one coupon at a time. DisplayData rebuilds
''' the grid from the name, type and date filters, and it runs again after each filter change, save
''' and delete. Add and a grid double-click both open the entry panel and change the Add caption to
''' Cancel; blnEdit records whether Save must first delete the row with the same CNo before it
''' inserts. Grouped product coupons take their criteria from the shared frmFilters form, which
''' ClearText resets, Save reads and the double-click handler refills.
''' </summary>
Public Class frmCouponMaster

    Private blnEdit As Boolean
    Private GotFocus As Boolean
    Public Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As IntPtr) As Integer

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, so it's becomes
    ''' it''s.
    ''' </summary>
    Private Function SqlText(ByVal sValue As String) As String
        Return Replace(sValue, "'", "''")
    End Function

    Private Sub frmCouponMaster_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnEdit = False
        GotFocus = False

        ' The search lists are filled from values already stored in Coupon; both start at ALL,
        ' which DisplayData reads as no filter on that column.
        Call FillCombo(cboSName, "SELECT DISTINCT [Name] FROM [Coupon]", "[Coupon]", 1)
        Call FillCombo(cboSType, "SELECT DISTINCT [CType] FROM [Coupon]", "[Coupon]", 1)

        cboSName.Text = "ALL"
        cboSType.Text = "ALL"

        ' txtName is given the distinct ContactBook client names in the Customer category.
        Call ChangeName(txtName, "SELECT DISTINCT ClientName FROM ContactBook WHERE Category='Customer'", "ClientName")
        cmdSave.Enabled = False
        ' dtpFromDate is the entry panel's start date, while dtpFrom and dtpTo bound the grid.
        dtpFromDate.Value = Date.Today
        dtpTo.Value = Date.Today
        dtpFrom.Value = Date.Today
        dtpFrom.Value = dtpFrom.Value.AddDays(-15)
        ' Each assignment here that changes a picker's value fires its ValueChanged handler, and
        ' that handler calls DisplayData. The grid is therefore rebuilt several times during load,
        ' and the last rebuild uses the month-start range set below.
        DisplayData()
        ' The range opens on the first of the current month.
        dtpFrom.Value = New Date(Date.Today.Year, Date.Today.Month, 1)
        dtpTo.Value = Date.Today

    End Sub
    Private Sub DisplayData()
        Dim dRows As Integer
        Dim sSQL As String
        Dim dtFRom As Date
        Dim dtpTo1 As Date
        Dim I As Integer
        Dim objItem As ListViewItem
        Dim objLst As New List(Of ListViewItem)
        Dim ds As DataSet
        Dim da As OleDb.OleDbDataAdapter
        sSQL = ""
        I = 0
        ' FormatDateTime gives a date-only string that converts back to Date, so the time part is
        ' dropped and the bounds compare whole days.
        dtFRom = FormatDateTime(dtpFrom.Value, DateFormat.ShortDate)
        dtpTo1 = FormatDateTime(dtpTo.Value, DateFormat.ShortDate)
        ' The four branches cover each ALL/specific pairing of name and type. Each keeps the
        ' inclusive FromDate range, so a coupon is listed by its start date alone, whatever its
        ' ValidFor.
        If cboSName.Text = "ALL" And cboSType.Text = "ALL" Then
            ' The escaped slashes in "MM\/dd\/yyyy" force a literal slash whatever the culture's
            ' date separator, giving the month-first order that #...# literals read; day 5 of
            ' month 3 becomes 03/05/yyyy.
            sSQL = "SELECT * FROM Coupon WHERE FromDate >= CDate( #" & dtFRom.ToString("MM\/dd\/yyyy") & "#) AND FromDate <= CDate(#" & dtpTo1.ToString("MM\/dd\/yyyy") & "#)"

        ElseIf cboSName.Text <> "ALL" And cboSType.Text = "ALL" Then
            sSQL = "SELECT * FROM Coupon WHERE [Name]= '" & SqlText(cboSName.Text) & "' AND FromDate >= CDate( #" & dtFRom.ToString("MM\/dd\/yyyy") & "#) AND FromDate <= CDate(#" & dtpTo1.ToString("MM\/dd\/yyyy") & "#)"

        ElseIf cboSName.Text = "ALL" And cboSType.Text <> "ALL" Then
            sSQL = "SELECT * FROM Coupon WHERE CType= '" & SqlText(cboSType.Text) & "' AND FromDate >= CDate( #" & dtFRom.ToString("MM\/dd\/yyyy") & "#) AND FromDate <= CDate(#" & dtpTo1.ToString("MM\/dd\/yyyy") & "#)"

        ElseIf cboSName.Text <> "ALL" And cboSType.Text <> "ALL" Then
            sSQL = "SELECT * FROM Coupon WHERE [Name]= '" & SqlText(cboSName.Text) & "' AND CType= '" & SqlText(cboSType.Text) & "' AND FromDate >= CDate( #" & dtFRom.ToString("MM\/dd\/yyyy") & "#) AND FromDate <= CDate(#" & dtpTo1.ToString("MM\/dd\/yyyy") & "#)"


        End If
        ' The whole result is loaded into a DataSet, ordered by CNo, before the list is touched.
        da = New OleDb.OleDbDataAdapter(sSQL & " Order By CNo", con)
        ds = New DataSet
        da.Fill(ds)
        With lstProduct
            ' Clear removes the columns as well as the items, which is why every column is added
            ' again on each refresh.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            ' Widths are fractions of the list's current width, so a 1000-pixel list gives CNo 70
            ' and Name 220. The fractions add up to 1.30, so the columns run past the visible
            ' width and the list scrolls sideways.
            .Columns.Add("CNo", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("FromDate", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("ValidFor", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("Name", Integer.Parse(Math.Round(lstProduct.Width * 0.22)), HorizontalAlignment.Center)
            .Columns.Add("MemberNo", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("PhoneNo", Integer.Parse(Math.Round(lstProduct.Width * 0.19)), HorizontalAlignment.Center)
            .Columns.Add("Amount", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("Type", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("SubType", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("Offer", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("%", Integer.Parse(Math.Round(lstProduct.Width * 0.04)), HorizontalAlignment.Center)
            .Columns.Add("I.Point", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("GrpdDetails", Integer.Parse(Math.Round(lstProduct.Width * 0.22)), HorizontalAlignment.Center)

        End With
        For dRows = 0 To ds.Tables(0).Rows.Count - 1
            objItem = New ListViewItem
            ' Rows with an empty CNo are left out of the list.
            If ds.Tables(0).Rows(dRows)("CNo").ToString <> "" Then
                objItem.Text = ds.Tables(0).Rows(dRows)("CNo").ToString
                objItem.SubItems.Add(ds.Tables(0).Rows(dRows)("FromDate").ToString)
                objItem.SubItems.Add(ds.Tables(0).Rows(dRows)("ValidFor").ToString)
                objItem.SubItems.Add(ds.Tables(0).Rows(dRows)("Name").ToString)
                ' The stored MemNo column appears under the MemberNo header.
                objItem.SubItems.Add(ds.Tables(0).Rows(dRows)("MemNo").ToString)
                objItem.SubItems.Add(ds.Tables(0).Rows(dRows)("PhoneNo").ToString)
                objItem.SubItems.Add(ds.Tables(0).Rows(dRows)("Amount").ToString)
                objItem.SubItems.Add(ds.Tables(0).Rows(dRows)("CType").ToString)
                ' SubType follows the stored CSubType. Rows without one, such as amount, percentage
                ' and point coupons, show it empty.
                If ds.Tables(0).Rows(dRows)("CSubType").ToString = "GROUPED" Then
                    objItem.SubItems.Add("Grouped")
                ElseIf ds.Tables(0).Rows(dRows)("CSubType").ToString = "SINGLE" Then
                    objItem.SubItems.Add("Single")
                Else
                    objItem.SubItems.Add(ds.Tables(0).Rows(dRows)("CSubType").ToString)
                End If
                objItem.SubItems.Add(ds.Tables(0).Rows(dRows)("Offer").ToString)
                objItem.SubItems.Add(ds.Tables(0).Rows(dRows)("Percentage").ToString)
                objItem.SubItems.Add(ds.Tables(0).Rows(dRows)("InitalPoint").ToString)
                ' Joins the two comma lists that Save writes for grouped coupons, for example
                ' "Brand,Color : X,Red". When both fields are empty, the cell reads just " : ".
                objItem.SubItems.Add(ds.Tables(0).Rows(dRows)("FilterCriteria").ToString & " : " & ds.Tables(0).Rows(dRows)("FilterData").ToString)
                objLst.Add(objItem)
                ' Shading follows dRows, the row's index in the result, not its position in the
                ' list.
                If dRows Mod 2 = 0 Then objItem.BackColor = Color.PowderBlue

            End If

        Next
        ' Items are gathered in objLst and added in one AddRange call rather than one at a time.
        lstProduct.Items.AddRange(objLst.ToArray)


    End Sub
    ''' <summary>
    ''' Copies every row of an open reader into lvList: the first column becomes the item text, the
    ''' others become sub-items, and DBNull shows as empty. Existing items are kept, and the reader
    ''' is read to the end but not closed here.
    ''' </summary>
    Public Sub FillListView(ByRef lvList As ListView, ByRef myData As OleDb.OleDbDataReader)
        Dim objItem As ListViewItem
        Dim objLst As New List(Of ListViewItem)
        Dim lText As String
        Dim lCtr As Integer

        'loop thru the records
        While myData.Read
            objItem = New ListViewItem
            'get the first column of the reader
            lText = IIf(myData.IsDBNull(0) = True, "", myData.GetValue(0))
            objItem.Text = lText

            'get the subsequent columns of the reader as subItems
            For lCtr = 1 To myData.FieldCount - 1
                If myData.IsDBNull(lCtr) = True Then
                    objItem.SubItems.Add("")
                    Continue For
                End If
                objItem.SubItems.Add(myData.GetValue(lCtr))
            Next
            objLst.Add(objItem)
        End While
        lvList.Items.AddRange(objLst.ToArray)
    End Sub
    ''' <summary>
    ''' Runs the stored procedure PaintingGrid on the shared connection con. The function has no
    ''' declared type, so it returns an Object: the open reader on success or the caught Exception
    ''' on failure, and a caller has to check which one it got.
    ''' </summary>
    Function GetDataSP()
        Dim cmd As New OleDb.OleDbCommand
        Dim myData As OleDb.OleDbDataReader

        Try

            With cmd
                .Connection = con
                .CommandType = CommandType.StoredProcedure
                .CommandText = "PaintingGrid"

                myData = .ExecuteReader()
                Return myData
            End With
        Catch ex As Exception
            Return ex
        End Try
    End Function
    ''' <summary>
    ''' Runs sSQL on con and returns, as an Object, either the open reader or the caught Exception,
    ''' in the same way as GetDataSP.
    ''' </summary>
    Function GetData(ByVal sSQL As String)
        Dim cmd As New OleDb.OleDbCommand(sSQL)
        Dim myData As OleDb.OleDbDataReader
        Try
            With cmd
                .Connection = con
                myData = .ExecuteReader()

                Return myData
            End With

        Catch ex As Exception
            Return ex
        End Try
    End Function

    Private Sub cmdAdd_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' The button caption doubles as the mode flag. Any caption other than &Cancel opens a
        ' blank entry panel, and &Cancel closes the panel without saving.
        If cmdAdd.Text <> "&Cancel" Then
            Call ClearText()
            pnlEntry.Visible = True
            cmdAdd.Text = "&Cancel"
            lstProduct.Visible = False
            cmdSave.Enabled = True
            btclose.Enabled = False
            ' With blnEdit False, the next Save inserts without deleting first.
            blnEdit = False

            ' lblCNo holds the number that Save writes as iCNo; it comes from GetID over
            ' Coupon.CNo.
            lblCNo.Text = GetID("Coupon", "CNo", "")
            ' The main category list starts the cascade that fills the category, brand and
            ' description lists, which Save stores only for point coupons.
            Call FillCombo(cboMainCat, "SELECT DISTINCT MainCategory FROM ProductMaster", "ProuductMaster", 1)

        Else
            ' Cancel leaves the field values as they are; the next Add clears them through
            ' ClearText.
            pnlEntry.Visible = False
            cmdAdd.Text = "&Add"
            lstProduct.Visible = True
            cmdSave.Enabled = False
            btclose.Enabled = True
        End If

    End Sub

    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim cmd As New OleDb.OleDbCommand
        cmd = New OleDb.OleDbCommand

        Dim iSaleDisc As Integer = 0
        ' The sale discount box is stored as 1 or 0.
        If chkSaleDiscount.Checked = True Then iSaleDisc = 1 Else iSaleDisc = 0

        ' A coupon type must be chosen, and a product coupon also needs Grouped or Single;
        ' otherwise nothing is written or deleted.
        If Not (rbAmountwise.Checked OrElse rbPercentage.Checked OrElse rbPoints.Checked OrElse (rbProduct.Checked AndAlso (rbGrouped.Checked OrElse rbSingle.Checked))) Then
            MsgBox("Select the coupon type.")
            Exit Sub
        End If

        ' An edit deletes the existing row with this CNo and inserts a new one below, keeping
        ' lblCNo's number. The type check above ensures that one of the branches writes the
        ' replacement row.
        If blnEdit = False Then
        Else
            DeleteDetails("Coupon", "CNo=" & lblCNo.Text & "")
        End If
        ' Each type passes a field list and a ~-joined value string whose entries line up by
        ' position. AMOUNT coupons store txtExtraAmount as cOffer.
        If rbAmountwise.Checked = True Then
            SaveDetails("Coupon", "iCNo,dFromDate,iValidFor,wMemNo,wName,wPhoneNo,cAmount,wCType,cOffer,iSaleDiscount", lblCNo.Text & "~" & dtpFromDate.Value & "~" & nudValid.Value & "~" & txtCouponNo.Text & "~" & txtName.Text & "~" & lblPhoneNo.Text & "~" & txtCAmount.Text & "~" & "AMOUNT" & "~" & txtExtraAmount.Text & "~" & iSaleDisc)
        ElseIf rbPercentage.Checked = True Then
            SaveDetails("Coupon", "iCNo,dFromDate,iValidFor,wMemNo,wName,wPhoneNo,cAmount,wCType,cPercentage,iSaleDiscount", lblCNo.Text & "~" & dtpFromDate.Value & "~" & nudValid.Value & "~" & txtCouponNo.Text & "~" & txtName.Text & "~" & lblPhoneNo.Text & "~" & txtCAmount.Text & "~" & "PERCENTAGE" & "~" & txtPercentage.Text & "~" & iSaleDisc)
        ElseIf rbPoints.Checked = True Then
            ' Point coupons also store the multiple and product-point settings together with the
            ' four category lists.
            SaveDetails("Coupon", "iCNo,dFromDate,iValidFor,wMemNo,wName,wPhoneNo,cAmount,wCType,iInitalPoint,iSaleDiscount,iMulti,iMultiPoint,wMainCategory,wCategory,wBrand,wDescription,iProdPoint", lblCNo.Text & "~" & dtpFromDate.Value & "~" & nudValid.Value & "~" & txtCouponNo.Text & "~" & txtName.Text & "~" & lblPhoneNo.Text & "~" & txtCAmount.Text & "~" & "POINT" & "~" & txtPoints.Text & "~" & iSaleDisc & "~" & txtMultiple.Text & "~" & txtMultiPoint.Text & "~" & cboMainCat.Text & "~" & cboCategory.Text & "~" & cboBrand.Text & "~" & cboDescription.Text & "~" & txtProdPoint.Text)
        ElseIf rbProduct.Checked = True Then
            If rbGrouped.Checked = True Then
                ' Builds parallel lists: the Tag of each ticked filter and the text of its combo,
                ' in the fixed order main category, category, brand, description, style code,
                ' colour, size.
                Dim sChkFil As String = ""
                Dim sChkData As String = ""
                If frmFilters.chkMainCat.Checked = True Then sChkFil = sChkFil & "," & frmFilters.chkMainCat.Tag : sChkData += "," & frmFilters.cboMainCat.Text
                If frmFilters.chkCategory.Checked = True Then sChkFil = sChkFil & "," & frmFilters.chkCategory.Tag : sChkData += "," & frmFilters.cboCategory.Text
                If frmFilters.chkBrand.Checked = True Then sChkFil = sChkFil & "," & frmFilters.chkBrand.Tag : sChkData += "," & frmFilters.cboBrand.Text
                If frmFilters.chkDescription.Checked = True Then sChkFil = sChkFil & "," & frmFilters.chkDescription.Tag : sChkData += "," & frmFilters.cboDescription.Text
                If frmFilters.chkStyleCode.Checked = True Then sChkFil = sChkFil & "," & frmFilters.chkStyleCode.Tag : sChkData += "," & frmFilters.cboStyleCode.Text
                If frmFilters.chkColor.Checked = True Then sChkFil = sChkFil & "," & frmFilters.chkColor.Tag : sChkData += "," & frmFilters.cboColor.Text
                If frmFilters.chkSize.Checked = True Then sChkFil = sChkFil & "," & frmFilters.chkSize.Tag : sChkData += "," & frmFilters.cboSize.Text
                '-----------------------------------------------------
                If sChkFil <> "" Then sChkFil = sChkFil.Substring(1) : sChkData = sChkData.Substring(1)

                SaveDetails("Coupon", "iCNo,dFromDate,iValidFor,wMemNo,wName,wPhoneNo,cAmount,wCType,wCSubType,wFilterCriteria,wFilterData,cPercentage,iSaleDiscount", lblCNo.Text & "~" & dtpFromDate.Value & "~" & nudValid.Value & "~" & txtCouponNo.Text & "~" & txtName.Text & "~" & lblPhoneNo.Text & "~" & txtCAmount.Text & "~" & "PRODUCT" & "~" & "GROUPED" & "~" & sChkFil & "~" & sChkData & "~" & txtPercentage.Text & "~" & iSaleDisc)
            ElseIf rbSingle.Checked = True Then
                ' Stores the ProductID found by matching the scanned text against either ProductID
                ' or Barcode, not the scanned text itself.
                SaveDetails("Coupon", "iCNo,dFromDate,iValidFor,wMemNo,wName,wPhoneNo,cAmount,wCType,wCSubType,wProduct,cPercentage,iSaleDiscount", lblCNo.Text & "~" & dtpFromDate.Value & "~" & nudValid.Value & "~" & txtCouponNo.Text & "~" & txtName.Text & "~" & lblPhoneNo.Text & "~" & txtCAmount.Text & "~" & "PRODUCT" & "~" & "SINGLE" & "~" & GetColumnData("ProductID", "ProductMaster", "ProductID='" & SqlText(Trim(txtScan.Text)) & "' OR Barcode='" & SqlText(Trim(txtScan.Text)) & "'") & "~" & txtPercentage.Text & "~" & iSaleDisc)
            End If
        End If

        ' The message depends on blnEdit, which is then reset so the next save counts as an insert
        ' again.
        If blnEdit = False Then
            MsgBox("New Details has been created successfully.")
        Else
            MsgBox("Details has been Updated successfully.")
            blnEdit = False
        End If
        ' Returns to the list and refreshes it so the saved row appears.
        pnlEntry.Visible = False
        cmdAdd.Text = "&Add"
        Call DisplayData()
        lstProduct.Visible = True
        btclose.Enabled = True
        cmdSave.Enabled = False
    End Sub

    Private Sub btclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btclose.Click
        Me.Close()

        ' After the form closes, the parent window's panels and the menu label colour are
        ' restored.
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblCouponMaster.ForeColor = System.Drawing.Color.White
    End Sub
    ''' <summary>
    ''' Resets the entry fields and unticks every frmFilters checkbox, so a grouped coupon starts
    ''' with no criteria. The type radios, filter combo texts, dates and point-coupon fields keep
    ''' their values.
    ''' </summary>
    Private Sub ClearText()
        txtName.Text = ""
        lblPhoneNo.Text = ""
        txtCouponNo.Text = ""
        txtCAmount.Text = 0
        txtExtraAmount.Text = 0
        txtPercentage.Text = ""
        txtPoints.Text = 0
        txtScan.Text = ""
        chkSaleDiscount.Checked = False
        frmFilters.chkBrand.Checked = False
        frmFilters.chkCategory.Checked = False
        frmFilters.chkColor.Checked = False
        frmFilters.chkDescription.Checked = False
        frmFilters.chkMainCat.Checked = False
        frmFilters.chkSize.Checked = False
        frmFilters.chkStyleCode.Checked = False

    End Sub

    Private Sub lstProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduct.DoubleClick
        With lstProduct
            pnlEntry.Visible = True
            cmdAdd.Text = "&Cancel"
            lstProduct.Visible = False
            cmdSave.Enabled = True
            btclose.Enabled = False
            blnEdit = True
            cmdSave.Enabled = True

            ' The coupon number is taken from the focused item, and the full record is read again
            ' from Coupon rather than from the grid.
            lblCNo.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(0).Text

            ' The fields come back joined by ~, so the indexes follow this list: 0 FromDate, 6
            ' CType, 7 CSubType, 11 Product, 12 and 13 the criteria and their data, 16 to 19 the
            ' category lists.
            Dim Memb As String = GetColumnDataMulti("FromDate,ValidFor,MemNo,[Name],PhoneNo,Amount,CType,CSubType,Offer,[Percentage],InitalPoint,Product,FilterCriteria,FilterData,Multi,MultiPoint,MainCategory,Category,Brand,Description,ProdPoint", "Coupon", "CNo=" & lblCNo.Text)
            Dim iCount As String() = Split(Memb, "~")
            ' UBound > 0 needs at least two pieces; an empty result leaves the panel with its
            ' previous values.
            If UBound(iCount) > 0 Then
                dtpFromDate.Value = CDate(iCount(0))
                nudValid.Value = CDec(iCount(1))
                txtCouponNo.Text = iCount(2)
                ' Setting txtName fires its phone lookup, and the stored PhoneNo assigned next
                ' overwrites that result.
                txtName.Text = iCount(3)
                lblPhoneNo.Text = iCount(4)
                txtCAmount.Text = iCount(5)
                If iCount(6) = "AMOUNT" Then
                    rbAmountwise.Checked = True
                ElseIf iCount(6) = "PERCENTAGE" Then
                    rbPercentage.Checked = True
                ElseIf iCount(6) = "POINT" Then
                    rbPoints.Checked = True
                ElseIf iCount(6) = "PRODUCT" Then
                    ' rbProduct is checked before rbGrouped, so rbGrouped's handler sees Product
                    ' selected and opens frmFilters.
                    rbProduct.Checked = True
                    If iCount(7) = "SINGLE" Then
                        rbSingle.Checked = True
                    ElseIf iCount(7) = "GROUPED" Then
                        rbGrouped.Checked = True
                    End If

                End If
                ' Offer goes back into txtExtraAmount, the box Save reads for AMOUNT coupons.
                ' Product goes into txtScan, whose TextChanged handler then shows the product
                ' description.
                txtExtraAmount.Text = iCount(8)
                txtPercentage.Text = iCount(9)
                txtPoints.Text = iCount(10)
                txtScan.Text = iCount(11)

                ' An empty criteria string splits into one empty entry, which matches no Case.
                Dim sFil As String() = Split(iCount(12), ",")
                Dim sDt As String() = Split(iCount(13), ",")
                ' Every criterion in the list is restored, matched by name wherever it sits. Its
                ' value is read from the same position in the data.
                For iFil As Integer = 0 To UBound(sFil)
                    Dim sVal As String = ""
                    ' If the data list is shorter than the criteria list, the missing values are
                    ' treated as empty.
                    If iFil <= UBound(sDt) Then sVal = sDt(iFil)
                    ' Names that no Case lists are skipped.
                    Select Case sFil(iFil)
                        Case "MainCategory"
                            frmFilters.chkMainCat.Checked = True
                            frmFilters.cboMainCat.Text = sVal
                        Case "Category"
                            frmFilters.chkCategory.Checked = True
                            frmFilters.cboCategory.Text = sVal
                        Case "Brand"
                            frmFilters.chkBrand.Checked = True
                            frmFilters.cboBrand.Text = sVal
                        Case "Description"
                            frmFilters.chkDescription.Checked = True
                            frmFilters.cboDescription.Text = sVal
                        Case "StyleCode"
                            frmFilters.chkStyleCode.Checked = True
                            frmFilters.cboStyleCode.Text = sVal
                        Case "Color"
                            frmFilters.chkColor.Checked = True
                            frmFilters.cboColor.Text = sVal
                        Case "sSize"
                            frmFilters.chkSize.Checked = True
                            frmFilters.cboSize.Text = sVal
                    End Select
                Next
                txtMultiple.Text = iCount(14)
                txtMultiPoint.Text = iCount(15)
                cboMainCat.Text = iCount(16)
                cboCategory.Text = iCount(17)
                cboBrand.Text = iCount(18)
                cboDescription.Text = iCount(19)
                txtProdPoint.Text = iCount(20)
            End If


        End With


    End Sub

    Private Sub lstProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown

        ' Delete removes the first selected coupon by its CNo after the user confirms; Cancel
        ' leaves it in place.
        If e.KeyCode = Keys.Delete AndAlso lstProduct.SelectedItems.Count > 0 Then
            Dim myTitle As String = "Confirm"
            Dim myText As String = "really delete row?"
            Dim myButtons As MessageBoxButtons = MessageBoxButtons.OKCancel
            Dim myResult = MessageBox.Show(myText, myTitle, myButtons)
            If myResult = Windows.Forms.DialogResult.OK Then
                DeleteDetails("Coupon", "CNo=" & lstProduct.SelectedItems(0).Text)
                MsgBox("Deleted")
                DisplayData()
            End If

        End If
    End Sub

    ''' <summary>
    ''' A change to either bound of the date range rebuilds the grid.
    ''' </summary>
    Private Sub dtpFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFrom.ValueChanged
        Call DisplayData()
    End Sub

    Private Sub dtpTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTo.ValueChanged
        Call DisplayData()
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is bound to SelectedIndexChanged on both search lists.
    ''' </summary>
    Private Sub cboSName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSName.SelectedIndexChanged, cboSType.SelectedIndexChanged
        DisplayData()
    End Sub

    Private Sub frmCouponMaster_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' A 1000-wide form gives a 980-wide list; a 300-wide pnlFilterDate then sits at 490 - 150
        ' = 340, centred. pnlButton ends where the list's width does.
        lstProduct.Width = Me.Width - 20
        pnlFilter.Left = lstProduct.Left
        pnlButton.Left = lstProduct.Width - pnlButton.Width
        pnlFilterDate.Left = (lstProduct.Width / 2) - (pnlFilterDate.Width / 2)
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        ' Runs on every change, so the phone label follows the typing; the trimmed name is matched
        ' exactly against ClientName.
        lblPhoneNo.Text = GetColumnData("PhoneNo", "ContactBook", "ClientName='" & SqlText(Trim(txtName.Text)) & "'")

    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        ' Copies the coupon number into txtCouponNo, which Save stores as wMemNo.
        txtCouponNo.Text = lblCNo.Text
    End Sub

    Private Sub txtScan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScan.TextChanged
        If Trim(txtScan.Text) = "" Then Exit Sub

        ' The scan is looked up by ProductID or Barcode, and its description is shown in
        ' lblProduct.
        lblProduct.Text = DescriptionProduct(GetColumnData("ProductID", "ProductMaster", "ProductID='" & SqlText(Trim(txtScan.Text)) & "' OR Barcode='" & SqlText(Trim(txtScan.Text)) & "'"), 0)

    End Sub

    ''' <summary>
    ''' This fires when rbGrouped is checked or unchecked, and opens the filters form only when
    ''' it is checked while Product is selected.
    ''' </summary>
    Private Sub rbGrouped_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGrouped.CheckedChanged
        If rbProduct.Checked = True AndAlso rbGrouped.Checked = True Then
            frmFilters.MdiParent = mdiMain
            frmFilters.StartPosition = FormStartPosition.CenterParent
            ' frmFilters is the form's default instance, so these are the same checkboxes that
            ' Save and ClearText use.
            frmFilters.Show()
            ' The position and size are set after Show: top at half the parent's height, width at
            ' half the parent's width.
            frmFilters.Top = mdiMain.Height / 2
            frmFilters.Width = mdiMain.Width / 2
            frmFilters.TopMost = True
        End If
    End Sub

    Private Sub cboMainCat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMainCat.SelectedIndexChanged
        ' At each level of the cascade, ALL removes the filter and refills the next list from all
        ' of ProductMaster.
        If cboMainCat.Text = "ALL" Then
            Call FillCombo(cboCategory, "SELECT DISTINCT Category FROM ProductMaster", "ProuductMaster", 1)
        Else
            Call FillCombo(cboCategory, "SELECT DISTINCT Category FROM ProductMaster WHERE MainCategory='" & SqlText(cboMainCat.Text) & "'", "ProuductMaster", 1)
        End If
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        If cboCategory.Text = "ALL" Then
            Call FillCombo(cboBrand, "SELECT DISTINCT Brand FROM ProductMaster", "ProuductMaster", 1)
        Else
            ' Brands are filtered by main category and category together, so main category X with
            ' category Y lists only the brands found under both.
            Call FillCombo(cboBrand, "SELECT DISTINCT Brand FROM ProductMaster WHERE MainCategory='" & SqlText(cboMainCat.Text) & "' AND Category='" & SqlText(cboCategory.Text) & "'", "ProuductMaster", 1)
        End If
    End Sub

    Private Sub cboBrand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBrand.SelectedIndexChanged
        If cboBrand.Text = "ALL" Then
            Call FillCombo(cboDescription, "SELECT DISTINCT [Description] FROM ProductMaster", "ProuductMaster", 1)
        Else
            ' Descriptions are narrowed by all three chosen levels at once.
            Call FillCombo(cboDescription, "SELECT DISTINCT [Description] FROM ProductMaster WHERE MainCategory='" & SqlText(cboMainCat.Text) & "' AND Category='" & SqlText(cboCategory.Text) & "' AND Brand='" & SqlText(cboBrand.Text) & "'", "ProuductMaster", 1)
        End If
    End Sub

    Private Sub rbInd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbInd.CheckedChanged
        ' rbInd and rbAll mirror each other, and both handlers fire on a switch, so they end in
        ' the same state. ALL in txtName stands for all customers and also triggers the phone
        ' lookup.
        If rbInd.Checked = True Then
            pnlInd.Enabled = True
            txtName.Text = ""
        Else
            pnlInd.Enabled = False
            txtName.Text = "ALL"
        End If
    End Sub

    Private Sub rbAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAll.CheckedChanged
        If rbAll.Checked = True Then
            pnlInd.Enabled = False
            txtName.Text = "ALL"

        Else
            pnlInd.Enabled = True
            txtName.Text = ""
        End If
    End Sub
End Class
