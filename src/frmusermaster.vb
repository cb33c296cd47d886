''' <summary>
''' Manages user accounts on the shared connection con, with a list of every row in the Users table
''' and an entry panel for one user's details and permissions. Load fills the list. Add clears the
''' panel and takes a new UID from GetID. Save validates the required text boxes, maps each
''' checked-list-box item and check box to a column, inserts the row and reloads the list.
''' Double-clicking a row loads that user's full record and sets blnEdit, which makes Save refuse to
''' write, and the Delete key removes the selected user after confirmation. Each permission column
''' uses the same list box and item index in the save code and in the double-click loader, so both
''' places must change together.
''' </summary>
Public Class frmusermaster
    ''' <summary>
    ''' True while the panel shows a user loaded by double-click and False for a new entry. Load and
    ''' Add set it False, the double-click handler sets it True, and Save reads it to decide whether
    ''' to insert or refuse.
    ''' </summary>
    Dim blnEdit As Boolean
    ''' <summary>
    ''' Win32 call that stops repainting of the window with the given handle, or resumes painting
    ''' when passed IntPtr.Zero.
    ''' </summary>
    Public Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As IntPtr) As Integer
    ''' <summary>
    ''' Starts in new-entry mode with Save disabled. Only Add or a double-click enables Save, so
    ''' nothing can be written until one of them has prepared the panel.
    ''' </summary>
    Private Sub frmUserMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnEdit = False
        cmdSave.Enabled = False
        Call DisplayData()
    End Sub
    ''' <summary>
    ''' Rebuilds the user list from scratch. Clear removes both the items and the columns, so the
    ''' two columns are added again on every call. Every Users row is then read through a
    ''' DataAdapter and shown as UID plus UserName.
    ''' </summary>
    Private Sub DisplayData()
        Dim colListViewItems As New List(Of ListViewItem)
        Dim rCount As Integer
        rCount = 0
        With lstProduct
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            ' Column widths are fractions of the control's width. For example, a 400-pixel list
            ' gives Round(28.0) = 28 for ID and Round(388.0) = 388 for User. Math.Round returns a
            ' Double, which is turned into text implicitly before Integer.Parse reads it.
            .Columns.Add("ID", Integer.Parse(Math.Round(lstProduct.Width * 0.07)), HorizontalAlignment.Center)
            .Columns.Add("User", Integer.Parse(Math.Round(lstProduct.Width * 0.97)), HorizontalAlignment.Center)
        End With
        ' Fill opens con itself if it is closed and returns it to its earlier state afterwards, so
        ' this works whether or not the connection is already open.
        Dim rsUser As New OleDb.OleDbDataAdapter("SELECT * FROM Users", con)
        Dim dsaUser As New DataSet
        rsUser.Fill(dsaUser)
        ' Striping follows the source row index, not the displayed position. If row 1 has an empty
        ' UID and is skipped, rows 0 and 2 are both PowderBlue and appear next to each other.
        For i As Integer = 0 To dsaUser.Tables(0).Rows.Count - 1
            Dim sItem As New ListViewItem
            ' Rows whose UID is DBNull or empty give "" from ToString and are left out of the
            ' list.
            If Not dsaUser.Tables(0).Rows(i).Item("UID").ToString = "" Then
                sItem.Text = dsaUser.Tables(0).Rows(i).Item("UID").ToString
                sItem.SubItems.Add(dsaUser.Tables(0).Rows(i).Item("UserName").ToString)
                colListViewItems.Add(sItem)
                ' The item is already in the collection, but the collection holds the same object,
                ' so the colour set here still shows once it is added to the control.
                If i Mod 2 = 0 Then
                    sItem.BackColor = Color.PowderBlue
                End If
            End If
        Next
        ' Adding all items in one AddRange call updates the control once rather than once per row.
        lstProduct.Items.AddRange(colListViewItems.ToArray)
    End Sub
    ''' <summary>
    ''' Copies every row of an open reader into lvList. Field 0 becomes the item text, each later
    ''' field becomes a subitem, and DBNull is shown as "". The reader is read to its end but not
    ''' closed here, so the caller still owns it. The list's columns must already exist in the
    ''' reader's field order.
    ''' </summary>
    Public Sub FillListView(ByRef lvList As ListView, ByRef myData As OleDb.OleDbDataReader)
        Dim colListViewItems As New List(Of ListViewItem)

        Do While myData.Read
            Dim vsUID As String

            Dim lviDetail As New ListViewItem

            ' IIf returns Object, and the chosen value is converted to String on assignment, so an
            ' Integer 7 becomes "7" and a null field becomes "".
            vsUID = (IIf(myData.IsDBNull(0), "", myData.GetValue(0)))

            lviDetail.Text = vsUID

            ' Starts at field 1 because field 0 is already the item text. A reader with a single
            ' field yields items with no subitems.
            For valCount As Integer = 1 To myData.FieldCount - 1
                If Not myData.IsDBNull(valCount) Then
                    lviDetail.SubItems.Add(myData.GetValue(valCount))
                Else
                    lviDetail.SubItems.Add("")
                End If
            Next

            colListViewItems.Add(lviDetail)
        Loop

        lvList.Items.AddRange(colListViewItems.ToArray)

    End Sub
    ''' <summary>
    ''' Runs the stored procedure PaintingGrid on con and returns an open reader. On any exception
    ''' it returns the Exception object instead. The result is an Object, so callers must check its
    ''' type before reading, and must close a returned reader themselves.
    ''' </summary>
    Public Function GetDataSP()
        Dim cmdSPDS As New OleDb.OleDbCommand
        Try
            cmdSPDS.Connection = con
            cmdSPDS.CommandType = CommandType.StoredProcedure
            cmdSPDS.CommandText = "PaintingGrid"
            Dim odr As OleDb.OleDbDataReader
            odr = cmdSPDS.ExecuteReader
            Return odr
        Catch ex As Exception
            Return ex
        End Try
    End Function
    ''' <summary>
    ''' Follows the same pattern for SQL text passed in by the caller: it returns an open reader on
    ''' success and the caught Exception otherwise. sSQL is executed exactly as given.
    ''' </summary>
    Public Function GetData(ByVal sSQL As String)
        Dim cmdGetData As New OleDb.OleDbCommand(sSQL)
        Try
            cmdGetData.Connection = con

            Dim odr As OleDb.OleDbDataReader
            odr = cmdGetData.ExecuteReader
            Return odr
        Catch ex As Exception
            Return ex
        End Try
    End Function
    ''' <summary>
    ''' One button serves as both Add and Cancel, switched by its caption. The "&amp;" marks the
    ''' Alt-key mnemonic, so the comparison must include it exactly.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

        If cmdAdd.Text <> "&Cancel" Then
            ' Starting a new entry clears the panel, turns the button into Cancel, enables Save
            ' and disables Exit until the entry is saved or cancelled.
            Call ClearText()
            cmdAdd.Text = "&Cancel"
            cmdSave.Enabled = True
            cmdExit.Enabled = False
            ' GetID's result becomes the UID label, which Save later sends as @UID.
            lblUID.Text = GetID("[Users]", "[UID]", "")
            blnEdit = False
            txtName.Focus()
        Else
            ' Cancel restores the buttons but leaves the panel contents and lblUID as they are.
            ' The next Add clears them again.
            cmdAdd.Text = "&Add"
            cmdSave.Enabled = False
            cmdExit.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Validates the input, builds the insert, binds every parameter, executes on con, then returns
    ''' the form to idle and reloads the list.
    ''' </summary>
    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        Dim scommand As New OleDb.OleDbCommand
        scommand = New OleDb.OleDbCommand
        ' A True result from CheckField ends the save. Name, user name and password must each pass
        ' it before anything is written.
        If CheckField(txtName, "") Then Exit Sub
        If CheckField(txtUser, "") Then Exit Sub
        If CheckField(txtPassword, "") Then Exit Sub
        Dim sSQL As String
        ' Only a new entry is written. When blnEdit is True, the user is told to delete the user
        ' and enter it again, and the method returns before any command runs.
        If blnEdit = False Then
            sSQL = "INSERT INTO [Users] ([UID],[Name],[DOB],[UserName],[Password],[Type],[File],[Company],[WindowTheme],[Masters],[Product],[Size],[UserMaster],[TaxMaster],[Telephone],[Program],[Purchase],[Invoice],[SR],[PR],[SV],[CB],[Reports],[RPurchase],[RInvoice],[RS],[RST],[RBank],[RBS],[Trans],[RCA],[BE],[Expense],[OS],[COS],[VOS],[Discount],[Bank],[Coff],[SO],[SaleDelete],[SaleEdit],[PurDelete],[PurEdit],[SaleDelAll],[SaleEditAll],[PurDelAll],[PurEditAll],[SaleUnpaid],[SaleDiscount],SaleCommission,Stock,Scrap,PriceList,ChangeMRP,Email,Coupon,PO,JobCard,Packing,TSale,TPurchase,TStock,DECD,SaleDateChange)VALUES (@UID,@Name,@DOB,@UserName,@Password,@Type,@File,@Company,@WindowTheme,@Masters,@Product,@Size,@UserMaster,@TaxMaster,@Telephone,@Program,@Purchase,@Invoice,@SR,@PR,@SV,@CB,@Reports,@RPurchase,@RInvoice,@RS,@RST,@RBank,@RBS,@Trans,@RCA,@BE,@Expense,@OS,@COS,@VOS,@Discount,@Bank,@Coff,@SO,@SaleDelete,@SaleEdit,@PurDelete,@PurEdit,@SaleDelAll,@SaleEditAll,@PurDelAll,@PurEditAll,@SaleUnpaid,@SaleDiscount,@SaleCommission,@Stock,@Scrap,@PriceList,@ChangeMRP,@Email,@Coupon,@PO,@JobCard,@Packing,@TSale,@TPurchase,@TStock,@DECD,@SaleDateChange)"
        Else
            MsgBox("No edit possible delete and do new entry", MsgBoxStyle.OkOnly, "Warning")
            Exit Sub

        End If
        scommand.CommandText = sSQL
        ' OleDb binds parameters by position, not by name. The order of the Add calls below must
        ' therefore follow the order of the placeholders in the VALUES list, which is why @SR is
        ' added before @PR here, as the SQL lists them.
        scommand.Parameters.Clear()
        ' lblUID holds the number from GetID, and its text is converted to the Integer parameter
        ' type when the command runs.
        scommand.Parameters.Add("@UID", OleDb.OleDbType.Integer).Value = lblUID.Text
        scommand.Parameters.Add("@Name", OleDb.OleDbType.WChar).Value = txtName.Text
        scommand.Parameters.Add("@DOB", OleDb.OleDbType.WChar).Value = txtDOB.Text
        scommand.Parameters.Add("@UserName", OleDb.OleDbType.WChar).Value = txtUser.Text
        scommand.Parameters.Add("@Password", OleDb.OleDbType.WChar).Value = txtPassword.Text
        ' Type is stored as "Authorized" only when that radio button is checked. Every other state
        ' stores "Limited".
        If (rbAuthorized.Checked = True) Then
            scommand.Parameters.Add("@Type", OleDb.OleDbType.WChar).Value = "Authorized"
        Else
            scommand.Parameters.Add("@Type", OleDb.OleDbType.WChar).Value = "Limited"
        End If
        ' Each permission column takes the state of one item in a checked list box, found by list
        ' and index. The double-click loader uses the same pairs to restore them, so moving an
        ' item in a list box means changing both places.
        scommand.Parameters.Add("@File", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstFile, 0)
        scommand.Parameters.Add("@Company", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstFile, 1)
        scommand.Parameters.Add("@WindowTheme", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstFile, 2)
        scommand.Parameters.Add("@Masters", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstMaster, 0)
        ' Product and SV come from chklstStock, even though their columns sit among other groups
        ' in the SQL.
        scommand.Parameters.Add("@Product", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstStock, 1)
        scommand.Parameters.Add("@Size", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstMaster, 1)
        scommand.Parameters.Add("@UserMaster", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstMaster, 2)
        scommand.Parameters.Add("@TaxMaster", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstMaster, 3)
        scommand.Parameters.Add("@Telephone", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstMaster, 4)
        scommand.Parameters.Add("@Program", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstProgram, 0)
        scommand.Parameters.Add("@Purchase", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstProgram, 1)
        scommand.Parameters.Add("@Invoice", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstProgram, 2)
        scommand.Parameters.Add("@SR", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstProgram, 4)
        scommand.Parameters.Add("@PR", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstProgram, 3)
        scommand.Parameters.Add("@SV", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstStock, 5)
        scommand.Parameters.Add("@CB", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstProgram, 5)
        scommand.Parameters.Add("@Reports", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstReport, 0)
        scommand.Parameters.Add("@RPurchase", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstReport, 1)
        scommand.Parameters.Add("@RInvoice", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstReport, 2)
        scommand.Parameters.Add("@RS", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstReport, 3)
        scommand.Parameters.Add("@RST", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstReport, 4)
        scommand.Parameters.Add("@RBank", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstReport, 5)
        scommand.Parameters.Add("@RBS", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstReport, 6)
        scommand.Parameters.Add("@Trans", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstTrans, 0)
        scommand.Parameters.Add("@RCA", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstTrans, 1)
        scommand.Parameters.Add("@BE", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstTrans, 2)
        scommand.Parameters.Add("@Expense", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstTrans, 3)
        scommand.Parameters.Add("@OS", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstOS, 0)
        scommand.Parameters.Add("@COS", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstOS, 1)
        scommand.Parameters.Add("@VOS", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstOS, 2)
        scommand.Parameters.Add("@Discount", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstMaster, 6)
        scommand.Parameters.Add("@Bank", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstMaster, 5)
        scommand.Parameters.Add("@Coff", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstMaster, 7)
        scommand.Parameters.Add("@SO", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstProgram, 6)
        ' Day limits are stored as text, taken straight from their text boxes.
        scommand.Parameters.Add("@SaleDelete", OleDb.OleDbType.WChar).Value = txtDSDays.Text
        scommand.Parameters.Add("@SaleEdit", OleDb.OleDbType.WChar).Value = txtSEDays.Text
        scommand.Parameters.Add("@PurDelete", OleDb.OleDbType.WChar).Value = txtPDDays.Text
        scommand.Parameters.Add("@PurEdit", OleDb.OleDbType.WChar).Value = txtPEDays.Text
        ' Each of the five "all" check boxes is mapped to an explicit 1 or 0.
        If (chkDSaleAll.Checked = True) Then
            scommand.Parameters.Add("@SaleDelAll", OleDb.OleDbType.Integer).Value = 1
        Else
            scommand.Parameters.Add("@SaleDelAll", OleDb.OleDbType.Integer).Value = 0
        End If
        If (chkESaleAll.Checked = True) Then
            scommand.Parameters.Add("@SaleEditAll", OleDb.OleDbType.Integer).Value = 1
        Else
            scommand.Parameters.Add("@SaleEditAll", OleDb.OleDbType.Integer).Value = 0
        End If
        If (chkDPurAll.Checked = True) Then
            scommand.Parameters.Add("@PurDelAll", OleDb.OleDbType.Integer).Value = 1
        Else
            scommand.Parameters.Add("@PurDelAll", OleDb.OleDbType.Integer).Value = 0
        End If
        If (chkEPurAll.Checked = True) Then
            scommand.Parameters.Add("@PurEditAll", OleDb.OleDbType.Integer).Value = 1
        Else
            scommand.Parameters.Add("@PurEditAll", OleDb.OleDbType.Integer).Value = 0
        End If
        If (chkUnpaidSale.Checked = True) Then
            scommand.Parameters.Add("@SaleUnpaid", OleDb.OleDbType.Integer).Value = 1
        Else
            scommand.Parameters.Add("@SaleUnpaid", OleDb.OleDbType.Integer).Value = 0
        End If
        ' The discount and commission text goes into Integer parameters. ClearText seeds these
        ' boxes with 100 and 0.
        scommand.Parameters.Add("@SaleDiscount", OleDb.OleDbType.Integer).Value = txtDiscount.Text
        scommand.Parameters.Add("@SaleCommission", OleDb.OleDbType.Integer).Value = txtSaleComm.Text
        scommand.Parameters.Add("@Stock", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstStock, 0)
        scommand.Parameters.Add("@Scrap", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstStock, 2)
        scommand.Parameters.Add("@PriceList", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstStock, 3)
        scommand.Parameters.Add("@ChangeMRP", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstStock, 4)
        scommand.Parameters.Add("@Email", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstMaster, 8)
        scommand.Parameters.Add("@Coupon", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstMaster, 9)
        scommand.Parameters.Add("@PO", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstProgram, 7)
        scommand.Parameters.Add("@JobCard", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstProgram, 8)
        scommand.Parameters.Add("@Packing", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstProgram, 9)
        scommand.Parameters.Add("@TSale", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chkToday, 0)
        scommand.Parameters.Add("@TPurchase", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chkToday, 1)
        scommand.Parameters.Add("@TStock", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chkToday, 2)
        ' These two pass the Boolean Checked state directly rather than an explicit 1 or 0. The
        ' loader reads them back through Val.
        scommand.Parameters.Add("@DECD", OleDb.OleDbType.Integer).Value = chkDECD.Checked
        scommand.Parameters.Add("@SaleDateChange", OleDb.OleDbType.Integer).Value = chkChangeDateSale.Checked
        scommand.Parameters.Add("@DatabaseDesign", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstFile, 3)
        scommand.Parameters.Add("@Dashboard", OleDb.OleDbType.Integer).Value = CheckedListBoxState(chklstFile, 4)
        ' The shared connection is attached just before execution.
        scommand.Connection = con
        scommand.ExecuteNonQuery()
        If blnEdit = False Then

            MsgBox("New Details has been created successfully.")
        Else
            MsgBox("Details has been Updated successfully.")
            blnEdit = False
        End If
        ' After a successful insert the form returns to idle. The Add caption is restored, the
        ' list is reloaded to include the new user, Exit is enabled, and Save stays disabled until
        ' the next Add or double-click.
        cmdAdd.Text = "&Add"
        Call DisplayData()
        cmdExit.Enabled = True
        cmdSave.Enabled = False
    End Sub

    '***************************************************
    'Purpose:   Clear all the text boxes in the form.
    'Input:     None
    'Output:    None
    'Revision:  1
    '***************************************************
    Private Sub ClearText()
        lblUID.Text = ""
        txtUser.Text = ""
        txtPassword.Text = ""
        ' These are the defaults for a new entry: discount 100 and each day limit 1. Numbers
        ' assigned to Text become strings such as "100".
        txtDiscount.Text = 100
        txtDSDays.Text = 1
        txtPDDays.Text = 1
        txtPEDays.Text = 1
        txtSEDays.Text = 1
        ' Only Checked items are switched to Unchecked, so an item in the Indeterminate state
        ' keeps that state. Every item is written back whether or not it changed. The same pattern
        ' repeats for each of the eight permission lists below.
        For lstCnt As Integer = 0 To chklstFile.Items.Count - 1
            Dim eItemState As CheckState
            eItemState = chklstFile.GetItemCheckState(lstCnt)
            If eItemState = CheckState.Checked Then
                eItemState = CheckState.Unchecked
            End If
            chklstFile.SetItemCheckState(lstCnt, eItemState)
        Next
        For lstCnt As Integer = 0 To chklstMaster.Items.Count - 1
            Dim eItemState As CheckState
            eItemState = chklstMaster.GetItemCheckState(lstCnt)
            If eItemState = CheckState.Checked Then
                eItemState = CheckState.Unchecked
            End If
            chklstMaster.SetItemCheckState(lstCnt, eItemState)
        Next
        For lstCnt As Integer = 0 To chklstOS.Items.Count - 1
            Dim eItemState As CheckState
            eItemState = chklstOS.GetItemCheckState(lstCnt)
            If eItemState = CheckState.Checked Then
                eItemState = CheckState.Unchecked
            End If
            chklstOS.SetItemCheckState(lstCnt, eItemState)
        Next
        For lstCnt As Integer = 0 To chklstProgram.Items.Count - 1
            Dim eItemState As CheckState
            eItemState = chklstProgram.GetItemCheckState(lstCnt)
            If eItemState = CheckState.Checked Then
                eItemState = CheckState.Unchecked
            End If
            chklstProgram.SetItemCheckState(lstCnt, eItemState)
        Next
        For lstCnt As Integer = 0 To chklstReport.Items.Count - 1
            Dim eItemState As CheckState
            eItemState = chklstReport.GetItemCheckState(lstCnt)
            If eItemState = CheckState.Checked Then
                eItemState = CheckState.Unchecked
            End If
            chklstReport.SetItemCheckState(lstCnt, eItemState)
        Next
        For lstCnt As Integer = 0 To chklstTrans.Items.Count - 1
            Dim eItemState As CheckState
            eItemState = chklstTrans.GetItemCheckState(lstCnt)
            If eItemState = CheckState.Checked Then
                eItemState = CheckState.Unchecked
            End If
            chklstTrans.SetItemCheckState(lstCnt, eItemState)
        Next
        For lstCnt As Integer = 0 To chklstStock.Items.Count - 1
            Dim eItemState As CheckState
            eItemState = chklstStock.GetItemCheckState(lstCnt)
            If eItemState = CheckState.Checked Then
                eItemState = CheckState.Unchecked
            End If
            chklstStock.SetItemCheckState(lstCnt, eItemState)
        Next
        For lstCnt As Integer = 0 To chkToday.Items.Count - 1
            Dim eItemState As CheckState
            eItemState = chkToday.GetItemCheckState(lstCnt)
            If eItemState = CheckState.Checked Then
                eItemState = CheckState.Unchecked
            End If
            chkToday.SetItemCheckState(lstCnt, eItemState)
        Next
        ' Commission 0 and both check boxes off match what the loader shows for a stored 0.
        txtSaleComm.Text = 0
        chkDECD.Checked = False
        chkChangeDateSale.Checked = False
    End Sub

    ''' <summary>
    ''' Opens the user under the focused row. It clears the panel, sets blnEdit so Save will refuse,
    ''' copies UID and user name from the row, and then re-reads the full record by UID to fill the
    ''' remaining fields.
    ''' </summary>
    Private Sub lstProduct_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProduct.DoubleClick
        ClearText()
        pnlEntry.Visible = True
        cmdAdd.Text = "&Cancel"
        cmdSave.Enabled = True
        cmdExit.Enabled = False
        blnEdit = True
        cmdSave.Enabled = True
        ' SubItems(0) is the item text, which is the UID column, and SubItems(1) is the User
        ' column.
        lblUID.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(0).Text
        txtUser.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(1).Text
        ' Val turns the UID text into a number before it is concatenated, so "12" gives WHERE
        ' [UID]=12 and non-numeric text gives 0.
        Dim rsUsers As New OleDb.OleDbDataAdapter("SELECT * FROM [Users] WHERE [UID]=" & Val(lblUID.Text) & "", con)
        Dim dsaUsers As New DataSet
        rsUsers.Fill(dsaUsers)
        ' When no row matches, the panel keeps the cleared values from ClearText apart from the
        ' UID and user name copied above.
        If dsaUsers.Tables(0).Rows.Count > 0 Then
            If Not dsaUsers.Tables(0).Rows(0).Item("UID").ToString = "" Then
                txtName.Text = dsaUsers.Tables(0).Rows(0).Item("Name").ToString
                txtDOB.Text = dsaUsers.Tables(0).Rows(0).Item("DOB").ToString
                txtPassword.Text = dsaUsers.Tables(0).Rows(0).Item("Password").ToString
                ' Any stored Type other than "Authorized" selects Limited.
                If dsaUsers.Tables(0).Rows(0).Item("Type").ToString = "Authorized" Then
                    rbAuthorized.Checked = True
                Else
                    rbLimited.Checked = True
                End If
                ' Each test compares the field's text with 1 numerically, so "1" checks the item.
                ' ClearText has already unchecked everything, so 0 simply leaves the item
                ' unchecked. The list box and index used for each column mirror those used by
                ' Save.
                If dsaUsers.Tables(0).Rows(0).Item("File").ToString = 1 Then CheckedListBoxChange(chklstFile, 0, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Company").ToString = 1 Then CheckedListBoxChange(chklstFile, 1, 1)
                If dsaUsers.Tables(0).Rows(0).Item("WindowTheme").ToString = 1 Then CheckedListBoxChange(chklstFile, 2, 1)
                If dsaUsers.Tables(0).Rows(0).Item("DatabaseDesign").ToString = 1 Then CheckedListBoxChange(chklstFile, 3, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Dashboard").ToString = 1 Then CheckedListBoxChange(chklstFile, 4, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Stock").ToString = 1 Then CheckedListBoxChange(chklstStock, 0, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Product").ToString = 1 Then CheckedListBoxChange(chklstStock, 1, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Scrap").ToString = 1 Then CheckedListBoxChange(chklstStock, 2, 1)
                If dsaUsers.Tables(0).Rows(0).Item("PriceList").ToString = 1 Then CheckedListBoxChange(chklstStock, 3, 1)
                If dsaUsers.Tables(0).Rows(0).Item("ChangeMRP").ToString = 1 Then CheckedListBoxChange(chklstStock, 4, 1)
                If dsaUsers.Tables(0).Rows(0).Item("SV").ToString = 1 Then CheckedListBoxChange(chklstStock, 5, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Masters").ToString = 1 Then CheckedListBoxChange(chklstMaster, 0, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Size").ToString = 1 Then CheckedListBoxChange(chklstMaster, 1, 1)
                If dsaUsers.Tables(0).Rows(0).Item("UserMaster").ToString = 1 Then CheckedListBoxChange(chklstMaster, 2, 1)
                If dsaUsers.Tables(0).Rows(0).Item("TaxMaster").ToString = 1 Then CheckedListBoxChange(chklstMaster, 3, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Telephone").ToString = 1 Then CheckedListBoxChange(chklstMaster, 4, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Bank").ToString = 1 Then CheckedListBoxChange(chklstMaster, 5, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Discount").ToString = 1 Then CheckedListBoxChange(chklstMaster, 6, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Coff").ToString = 1 Then CheckedListBoxChange(chklstMaster, 7, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Email").ToString = 1 Then CheckedListBoxChange(chklstMaster, 8, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Coupon").ToString = 1 Then CheckedListBoxChange(chklstMaster, 9, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Program").ToString = 1 Then CheckedListBoxChange(chklstProgram, 0, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Purchase").ToString = 1 Then CheckedListBoxChange(chklstProgram, 1, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Invoice").ToString = 1 Then CheckedListBoxChange(chklstProgram, 2, 1)
                If dsaUsers.Tables(0).Rows(0).Item("PR").ToString = 1 Then CheckedListBoxChange(chklstProgram, 3, 1)
                If dsaUsers.Tables(0).Rows(0).Item("SR").ToString = 1 Then CheckedListBoxChange(chklstProgram, 4, 1)
                If dsaUsers.Tables(0).Rows(0).Item("CB").ToString = 1 Then CheckedListBoxChange(chklstProgram, 5, 1)
                If dsaUsers.Tables(0).Rows(0).Item("SO").ToString = 1 Then CheckedListBoxChange(chklstProgram, 6, 1)
                If dsaUsers.Tables(0).Rows(0).Item("PO").ToString = 1 Then CheckedListBoxChange(chklstProgram, 7, 1)
                If dsaUsers.Tables(0).Rows(0).Item("JobCard").ToString = 1 Then CheckedListBoxChange(chklstProgram, 8, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Packing").ToString = 1 Then CheckedListBoxChange(chklstProgram, 9, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Reports").ToString = 1 Then CheckedListBoxChange(chklstReport, 0, 1)
                If dsaUsers.Tables(0).Rows(0).Item("RPurchase").ToString = 1 Then CheckedListBoxChange(chklstReport, 1, 1)
                If dsaUsers.Tables(0).Rows(0).Item("RInvoice").ToString = 1 Then CheckedListBoxChange(chklstReport, 2, 1)
                If dsaUsers.Tables(0).Rows(0).Item("RS").ToString = 1 Then CheckedListBoxChange(chklstReport, 3, 1)
                If dsaUsers.Tables(0).Rows(0).Item("RST").ToString = 1 Then CheckedListBoxChange(chklstReport, 4, 1)
                If dsaUsers.Tables(0).Rows(0).Item("RBank").ToString = 1 Then CheckedListBoxChange(chklstReport, 5, 1)
                If dsaUsers.Tables(0).Rows(0).Item("RBS").ToString = 1 Then CheckedListBoxChange(chklstReport, 6, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Trans").ToString = 1 Then CheckedListBoxChange(chklstTrans, 0, 1)
                If dsaUsers.Tables(0).Rows(0).Item("RCA").ToString = 1 Then CheckedListBoxChange(chklstTrans, 1, 1)
                If dsaUsers.Tables(0).Rows(0).Item("BE").ToString = 1 Then CheckedListBoxChange(chklstTrans, 2, 1)
                If dsaUsers.Tables(0).Rows(0).Item("Expense").ToString = 1 Then CheckedListBoxChange(chklstTrans, 3, 1)
                If dsaUsers.Tables(0).Rows(0).Item("OS").ToString = 1 Then CheckedListBoxChange(chklstOS, 0, 1)
                If dsaUsers.Tables(0).Rows(0).Item("COS").ToString = 1 Then CheckedListBoxChange(chklstOS, 1, 1)
                If dsaUsers.Tables(0).Rows(0).Item("VOS").ToString = 1 Then CheckedListBoxChange(chklstOS, 2, 1)
                ' Day limits are copied back as stored text, the same form Save writes them in.
                txtDSDays.Text = dsaUsers.Tables(0).Rows(0).Item("SaleDelete").ToString
                txtSEDays.Text = dsaUsers.Tables(0).Rows(0).Item("SaleEdit").ToString
                txtPDDays.Text = dsaUsers.Tables(0).Rows(0).Item("PurDelete").ToString
                txtPEDays.Text = dsaUsers.Tables(0).Rows(0).Item("PurEdit").ToString
                txtDiscount.Text = dsaUsers.Tables(0).Rows(0).Item("SaleDiscount").ToString
                ' These five check boxes are set explicitly both ways, so they do not depend on
                ' the state ClearText left.
                If dsaUsers.Tables(0).Rows(0).Item("SaleUnpaid").ToString = 1 Then
                    chkUnpaidSale.Checked = True
                Else
                    chkUnpaidSale.Checked = False
                End If
                If dsaUsers.Tables(0).Rows(0).Item("SaleDelAll").ToString = 1 Then
                    chkDSaleAll.Checked = True
                Else
                    chkDSaleAll.Checked = False
                End If
                If dsaUsers.Tables(0).Rows(0).Item("SaleEditAll").ToString = 1 Then
                    chkESaleAll.Checked = True
                Else
                    chkESaleAll.Checked = False
                End If
                If dsaUsers.Tables(0).Rows(0).Item("PurDelAll").ToString = 1 Then
                    chkDPurAll.Checked = True
                Else
                    chkDPurAll.Checked = False
                End If
                If dsaUsers.Tables(0).Rows(0).Item("PurEditAll").ToString = 1 Then
                    chkEPurAll.Checked = True
                Else
                    chkEPurAll.Checked = False
                End If
                If dsaUsers.Tables(0).Rows(0).Item("TSale").ToString = 1 Then CheckedListBoxChange(chkToday, 0, 1)
                If dsaUsers.Tables(0).Rows(0).Item("TPurchase").ToString = 1 Then CheckedListBoxChange(chkToday, 1, 1)
                If dsaUsers.Tables(0).Rows(0).Item("TStock").ToString = 1 Then CheckedListBoxChange(chkToday, 2, 1)
                ' Val returns a Double, and any nonzero value converts to True. "1" gives True,
                ' while "0" or "" gives 0 and False.
                chkDECD.Checked = Val(dsaUsers.Tables(0).Rows(0).Item("DECD").ToString)
                chkChangeDateSale.Checked = Val(dsaUsers.Tables(0).Rows(0).Item("SaleDateChange").ToString)
                txtSaleComm.Text = dsaUsers.Tables(0).Rows(0).Item("SaleCommission").ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Delete key with at least one selected row asks for OK/Cancel confirmation. Only the
    ''' first selected item's UID is deleted, and the list is then reloaded.
    ''' </summary>
    Private Sub lstProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown
        If e.KeyCode = Keys.Delete AndAlso lstProduct.SelectedItems.Count > 0 Then
            Dim sCaption As String = "Confirm"
            Dim sMessage As String = "really delete row?"
            Dim buttons As MessageBoxButtons = MessageBoxButtons.OKCancel
            Dim Result As DialogResult
            ' Displays the MessageBox.
            Result = MessageBox.Show(sMessage, sCaption, buttons)
            If Result = System.Windows.Forms.DialogResult.OK Then
                ' The condition passed to DeleteDetails is the text UID='<uid>', with the list
                ' item's text placed inside quotes.
                DeleteDetails("Users", "UID='" & lstProduct.SelectedItems(0).Text & "'")
                MsgBox("Deleted")
                Call DisplayData()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shared by the text boxes in the Handles list. It recolours the box through BackColorG and
    ''' selects all its text, so typing replaces the old value. sender is late-bound, so
    ''' SelectionStart and SelectionLength are resolved at run time, and every listed control must
    ''' expose them.
    ''' </summary>
    Private Sub cntrl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.GotFocus, txtUser.GotFocus, txtSEDays.GotFocus, txtPEDays.GotFocus, txtPDDays.GotFocus, txtDiscount.GotFocus, txtDSDays.GotFocus
        BackColorG(sender)
        With sender
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub
    Private Sub cntrl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.LostFocus, txtUser.LostFocus, txtSEDays.LostFocus, txtPEDays.LostFocus, txtPDDays.LostFocus, txtDiscount.LostFocus, txtDSDays.LostFocus
        ' Restores the box's colour through BackColorL when focus leaves it.
        BackColorL(sender)
    End Sub
    ''*********************************************
    'Purpose:   Control UCASE for KeyPress Event
    'Input:     KeyAscii
    'Output:    KeyAscii
    'Revision:  1
    '***********************************************
    Private Sub cntrl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPDDays.KeyPress, txtPEDays.KeyPress, txtSEDays.KeyPress, txtDiscount.KeyPress, txtDSDays.KeyPress
        ' Replacing KeyChar changes the character the box receives. Letters become upper case,
        ' while digits and Backspace pass through unchanged.
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    ''' <summary>
    ''' Close is called first, but the lines after it still run in this handler. They then hide
    ''' mdiMain's info panel, show its database panel and reset the company label's colour.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblCompany.ForeColor = System.Drawing.Color.Black
    End Sub
End Class
