' Maintains company records in the CompanyName table of a local database: the form lists each
' record that has an ID, lets the user add one, open one by double-click to edit it, or delete the
' selected one with the Delete key. The single connection field is opened on load, reused by every
' query and closed when the form closes, so the query methods only work after load has run. The
' blnEdit flag carries the mode from Add or a double-click into the save handler, which inserts or
' updates by it, then resets the flag, restores the buttons and reloads the list.
Imports System.Drawing.printing
Imports System.Data.Odbc
Public Class frmCompanyMaster
    ''' <summary>
    ''' False makes save insert a new record; True makes it update the record whose ID is in
    ''' lblCompanyID. Only a double-click on the list sets it to True.
    ''' </summary>
    Private blnEdit As Boolean
    ''' <summary>
    ''' Shared by DisplayData, the double-click loader, GetData and GetDataSP. None of them opens
    ''' it, so they depend on the load handler having opened it.
    ''' </summary>
    Dim con As New OleDb.OleDbConnection

    Public Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As IntPtr) As Integer

    Private Sub frmCompanyMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A failing step here, such as opening the database, stops the load and is reported.
        Try
        blnEdit = False

        ' Save stays disabled until Add or a double-click puts the form into an entry mode.
        Me.cmdSave.Enabled = False
        '--------------------------------------Combo List Box-------------------------------------------------------------------------


        Dim Printer As Object
        ' Each printer box is cleared first so a reload does not double its list. All four then
        ' get the same installed printer names in the same order.
        Me.cboPrinter.Items.Clear()
        Me.cboInvoicePrinter.Items.Clear()
        Me.cboInvoicePrinter2.Items.Clear()
        Me.cboPOPrinter.Items.Clear()
        For Each Printer In Printing.PrinterSettings.InstalledPrinters
            Me.cboPrinter.Items.Add(Printer)
            Me.cboInvoicePrinter.Items.Add(Printer)
            Me.cboInvoicePrinter2.Items.Add(Printer)
            Me.cboPOPrinter.Items.Add(Printer)

        Next

        ' The connection must be closed before its ConnectionString is replaced, because the
        ' string cannot be changed while it is open.
        If (con.State = ConnectionState.Open) Then con.Close()
        con.ConnectionString = "Provider=Microsoft.ace.oledb.12.0;Data Source=" & Application.StartupPath & "\Database.mdb; jet oledb:database password=<database-password>"
        con.Open()

        Dim totRec As Long = 0
        Dim da As New OleDb.OleDbDataAdapter("SELECT DISTINCT SettingName FROM BarcodeSetting", con)
        Dim dt As New DataTable
        da.Fill(dt)
        totRec = dt.Rows.Count
        Me.cboSetting.Items.Clear()

        mdiMain.PBLoad.Visible = True
        mdiMain.PBLoad.Value = 0
        ' Maximum is set only when there are rows, so with no settings the bar keeps its previous
        ' maximum. The bar is reset and hidden a few lines later anyway.
        If totRec > 0 Then
            mdiMain.PBLoad.Maximum = totRec
        End If
        mdiMain.lblCount.Text = totRec

        ' DISTINCT means each setting name appears once. The names go in with a single AddRange,
        ' so the bar gets one step rather than one per row.
        Me.cboSetting.Items.AddRange((From d In dt Select settingName = d.Item(0).ToString()).ToArray())
        mdiMain.PBLoad.PerformStep()
        ' The first setting is selected only when one exists, which avoids an out-of-range index
        ' on an empty table.
        If Me.cboSetting.Items.Count > 0 Then Me.cboSetting.SelectedIndex = 0
        mdiMain.PBLoad.Value = 0
        mdiMain.lblCount.Text = 0
        mdiMain.PBLoad.Visible = False
        Me.cboSetting.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cboSetting.AutoCompleteSource = AutoCompleteSource.ListItems

        ' The list is loaded last because DisplayData queries through the connection opened above.
        Call DisplayData()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list view from scratch. ListView.Clear removes columns as well as items, so the
    ''' columns are recreated on each call. Rows with a blank CompanyID are skipped, and the rest
    ''' are added in one call.
    ''' </summary>
    Private Sub DisplayData()

        Dim itemY As Integer

        Dim ds As New DataSet
        Dim da As OleDb.OleDbDataAdapter

        Dim GetData As List(Of ListViewItem) = New List(Of ListViewItem)()
        Dim cList As Integer = 0

        With Me.lstProduct

            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            ' Column widths are fractions of the list width. For a width of 400, ID gets Round(28)
            ' = 28 and the name gets Round(388) = 388.
            .Columns.Add("ID", Integer.Parse(Math.Round(lstProduct.Width * (7 / 100))), HorizontalAlignment.Center)
            .Columns.Add("Company Name", Integer.Parse(Math.Round(lstProduct.Width * (97 / 100))), HorizontalAlignment.Center)
        End With

        da = New OleDb.OleDbDataAdapter("SELECT * FROM CompanyName", con)
        da.Fill(ds)

        For itemY = 0 To ds.Tables(0).Rows.Count - 1

            Dim lst As New ListViewItem

            If ds.Tables(0).Rows(itemY).Item("CompanyID").ToString <> "" Then

                lst.Text = ds.Tables(0).Rows(itemY).Item("CompanyID").ToString

                lst.SubItems.Add(ds.Tables(0).Rows(itemY).Item("CompanyName").ToString)
                GetData.Add(lst)

                ' Table rows 0, 2, 4 and so on are shaded. Skipped rows still count in the index,
                ' so the banding follows the table rather than the visible list.
                If itemY Mod 2 = 0 Then
                    lst.BackColor = System.Drawing.Color.PowderBlue
                End If
            End If

        Next
        Me.lstProduct.Items.AddRange(GetData.ToArray)
    End Sub

    ''' <summary>
    ''' Reads the reader to its end and appends one item per row to whatever the list already holds.
    ''' The first column becomes the item text, blank for DBNull. Later DBNull columns are left out
    ''' rather than added empty, so later values move left. For example, a row (5, Null, "X") gives
    ''' text "5" with one sub-item "X".
    ''' </summary>
    Public Sub FillListView(ByRef lvList As ListView, ByRef myData As OleDb.OleDbDataReader)
        Dim theCities As List(Of ListViewItem) = New List(Of ListViewItem)()
        Dim lvSet As Integer
        While myData.Read
            Dim s As String
            Dim lstv As New ListViewItem
            s = IIf(myData.IsDBNull(0), "", myData.GetValue(0))
            lstv.Text = s
            For lvSet = 1 To myData.FieldCount - 1
                If myData.IsDBNull(lvSet) = True Then
                Else
                    lstv.SubItems.Add(myData.GetValue(lvSet))
                End If
            Next
            theCities.Add(lstv)
        End While
        lvList.Items.AddRange(theCities.ToArray)

    End Sub

    ''' <summary>
    ''' Runs the stored procedure PaintingGrid on the shared connection and returns the open reader.
    ''' On failure it returns the exception object instead, so a caller has to check what type it
    ''' got back.
    ''' </summary>
    Public Function GetDataSP()
        Dim cmd As New OleDb.OleDbCommand
        Try
            cmd.Connection = Me.con
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "PaintingGrid"
            Dim rd As OleDb.OleDbDataReader = cmd.ExecuteReader()
            Return rd
        Catch ex As Exception
            Return ex
        End Try
    End Function
    ''' <summary>
    ''' Same pattern as GetDataSP, but for SQL text supplied by the caller.
    ''' </summary>
    Public Function GetData(ByVal sSQL As String)
        Dim cmd As New OleDb.OleDbCommand(sSQL)
        Try
            cmd.Connection = Me.con
            Dim rd As OleDb.OleDbDataReader = cmd.ExecuteReader()
            Return rd
        Catch ex As Exception
            Return ex
        End Try
    End Function

    ''' <summary>
    ''' The button's caption holds the mode: any caption other than "&amp;Cancel" means Add. The
    ''' caption set below must match this comparison.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

        'Add Code
        If cmdAdd.Text <> "&Cancel" Then
            'add mode   'enable save
            Call ClearText()
            cmdAdd.Text = "&Cancel"
            Me.lstProduct.Visible = False
            Me.cmdSave.Enabled = True
            Me.btclose.Enabled = False
            ' The new record's ID comes from GetID for the CompanyID column. It is placed in the
            ' label that save reads.
            Me.lblCompanyID.Text = GetID("CompanyName", "CompanyID", "")

            ' Resets the flag so save inserts, even if an earlier double-click set edit mode and
            ' was then cancelled.
            blnEdit = False
        Else
            'cancel mode 'enable close
            cmdAdd.Text = "&Add"
            ' Cancel leaves blnEdit and the entered text as they are. The next Add clears both.
            Me.lstProduct.Visible = True
            Me.cmdSave.Enabled = False
            Me.btclose.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Both branches pass the table name, the comma-separated field list and the "~"-joined values.
    ''' The update also passes a condition on CompanyID.
    ''' </summary>
    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        If blnEdit = False Then
            ' The eighteen field names and the "~"-joined values must stay in the same order and
            ' count, so a new column goes into both lists at the same position.
            Call SaveDetails("CompanyName", "wCompanyID,wCompanyName,wAddress,wTelephone,wEmail,wVAT,wCST,wSignatory,wBarcodePrinter,wBarcodeSetting,wInvoicePrinter,wPC,wPath,wReportPath,wInvoicePrinter2,wSaleFile,wPOPrinter,wWebsite", Me.lblCompanyID.Text & "~" & Me.txtName.Text & "~" & Me.txtAddress.Text & "~" & Me.txtPhoneNo.Text & "~" & Me.txtEmail.Text & "~" & Me.txtVAT.Text & "~" & Me.txtCST.Text & "~" & Me.txtSignatory.Text & "~" & Me.cboPrinter.Text & "~" & Me.cboSetting.Text & "~" & Me.cboInvoicePrinter.Text & "~" & Me.txtPC.Text & "~" & Me.txtPath.Text & "~" & Me.txtReportPath.Text & "~" & Me.cboInvoicePrinter2.Text & "~" & Me.txtSaleFile.Text & "~" & Me.cboPOPrinter.Text & "~" & Me.txtWebsite.Text)
        Else
            ' Val makes the condition numeric: a label of "12" gives CompanyID=12, and a blank
            ' label gives CompanyID=0.
            Call modGeneral.UpdateDetails("CompanyName", "wCompanyID,wCompanyName,wAddress,wTelephone,wEmail,wVAT,wCST,wSignatory,wBarcodePrinter,wBarcodeSetting,wInvoicePrinter,wPC,wPath,wReportPath,wInvoicePrinter2,wSaleFile,wPOPrinter,wWebsite", Me.lblCompanyID.Text & "~" & Me.txtName.Text & "~" & Me.txtAddress.Text & "~" & Me.txtPhoneNo.Text & "~" & Me.txtEmail.Text & "~" & Me.txtVAT.Text & "~" & Me.txtCST.Text & "~" & Me.txtSignatory.Text & "~" & Me.cboPrinter.Text & "~" & Me.cboSetting.Text & "~" & Me.cboInvoicePrinter.Text & "~" & Me.txtPC.Text & "~" & Me.txtPath.Text & "~" & Me.txtReportPath.Text & "~" & Me.cboInvoicePrinter2.Text & "~" & Me.txtSaleFile.Text & "~" & Me.cboPOPrinter.Text & "~" & Me.txtWebsite.Text, "CompanyID=" & Val(Me.lblCompanyID.Text))
        End If

        ' The message depends on the flag, so the flag is reset only after this check.
        If blnEdit = False Then
            MsgBox("New Details has been created successfully.")
        Else
            MsgBox("Details has been Updated successfully.")
            blnEdit = False
        End If
        cmdAdd.Text = "&Add"
        Me.lstProduct.Visible = True
        ' The list is reloaded so that the new or changed row appears.
        Call DisplayData()
        btclose.Enabled = True
        cmdSave.Enabled = False
    End Sub

    Private Sub frmCompanyMaster_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' After this the form's query methods can no longer use the connection.
        con.Close()
    End Sub

    Private Sub btclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btclose.Click
        Me.Close()
        ' The form is closed first; the main window's panels and label colour are then restored
        ' through mdiMain.
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblCompany.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Only the label and the text boxes listed here are blanked. The printer and setting boxes, PC
    ''' and Path keep their last values, so a new record starts with the previous printer choices.
    ''' </summary>
    Private Sub ClearText()
        Me.lblCompanyID.Text = ""
        Me.txtAddress.Text = ""
        Me.txtName.Text = ""
        Me.txtPhoneNo.Text = ""
        Me.txtEmail.Text = ""
        Me.txtWebsite.Text = ""
        Me.txtVAT.Text = ""
        Me.txtCST.Text = ""
        Me.txtSignatory.Text = ""
        Me.txtReportPath.Text = ""
        Me.txtSaleFile.Text = ""

    End Sub


    ''' <summary>
    ''' Puts the form into edit mode and loads the focused row. The ID and name come from the list
    ''' item, and the other fields come from a query on that ID.
    ''' </summary>
    Private Sub lstProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduct.DoubleClick
        Dim ds As New DataSet
        Dim da As OleDb.OleDbDataAdapter

        ' Edit mode shows pnlEntry and leaves the list visible; Add instead hides the list.
        Me.pnlEntry.Visible = True
        Me.cmdAdd.Text = "&Cancel"
        Me.cmdSave.Enabled = True
        Me.btclose.Enabled = False
        blnEdit = True
        Me.cmdSave.Enabled = True
        Me.lblCompanyID.Text = Me.lstProduct.Items(Me.lstProduct.FocusedItem.Index).SubItems.Item(0).Text
        Me.txtName.Text = Me.lstProduct.Items(Me.lstProduct.FocusedItem.Index).SubItems.Item(1).Text
        ' CompanyName is not selected because the name was already taken from the list item.
        da = New OleDb.OleDbDataAdapter("SELECT [CompanyID],[Address],[Email],[Telephone],[Website],[VAT],[CST],[Signatory],BarcodePrinter,BarcodeSetting,InvoicePrinter,Path,PC,ReportPath,InvoicePrinter2,SaleFile,POPrinter FROM [CompanyName] WHERE [CompanyID]=" & Val(Me.lblCompanyID.Text) & "", con)

        da.Fill(ds)

        ' Only the first row of the result is read, since the query filters on a single CompanyID.
        If ds.Tables(0).Rows(0).Item("CompanyID").ToString <> "" Then
            Me.txtAddress.Text = ds.Tables(0).Rows(0).Item("Address").ToString
            Me.txtEmail.Text = ds.Tables(0).Rows(0).Item("Email").ToString
            Me.txtPhoneNo.Text = ds.Tables(0).Rows(0).Item("Telephone").ToString
            Me.txtWebsite.Text = ds.Tables(0).Rows(0).Item("Website").ToString
            Me.txtVAT.Text = ds.Tables(0).Rows(0).Item("VAT").ToString
            Me.txtCST.Text = ds.Tables(0).Rows(0).Item("CST").ToString
            Me.txtSignatory.Text = ds.Tables(0).Rows(0).Item("Signatory").ToString
            Me.cboPrinter.Text = ds.Tables(0).Rows(0).Item("BarcodePrinter").ToString
            Me.cboSetting.Text = ds.Tables(0).Rows(0).Item("BarcodeSetting").ToString
            Me.cboInvoicePrinter.Text = ds.Tables(0).Rows(0).Item("InvoicePrinter").ToString
            Me.txtPath.Text = ds.Tables(0).Rows(0).Item("Path").ToString
            Me.txtPC.Text = ds.Tables(0).Rows(0).Item("PC").ToString
            Me.txtReportPath.Text = ds.Tables(0).Rows(0).Item("ReportPath").ToString
            Me.cboInvoicePrinter2.Text = ds.Tables(0).Rows(0).Item("InvoicePrinter2").ToString
            Me.txtSaleFile.Text = ds.Tables(0).Rows(0).Item("SaleFile").ToString
            Me.cboPOPrinter.Text = ds.Tables(0).Rows(0).Item("POPrinter").ToString

        End If
    End Sub

    Private Sub lstProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown
        ' Acts only on the Delete key with a selection. When several rows are selected, only the
        ' first one's ID is used.
        If e.KeyCode = Keys.Delete AndAlso Me.lstProduct.SelectedItems.Count > 0 Then
            Dim caption As String = "Confirm"
            Dim message As String = "Really Delete Row?"
            Dim buttons As MessageBoxButtons = MessageBoxButtons.OKCancel

            If MessageBox.Show(message, caption, buttons) = Windows.Forms.DialogResult.OK Then
                ' Val makes the condition numeric; for example, item text "7" gives CompanyID=7.
                Call DeleteDetails("CompanyName", "CompanyID=" & Val(Me.lstProduct.SelectedItems(0).Text) & "")
                MsgBox("Deleted")
                Call DisplayData()
                Return
            Else
                Return
            End If
        End If
    End Sub

    ''' <summary>
    ''' Highlights the control through BackColorG and selects all its text so typing replaces it.
    ''' The calls go through sender late-bound, so every handled control needs SelectionStart,
    ''' SelectionLength and Text.
    ''' </summary>
    Private Sub cntrl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrinter.GotFocus, cboSetting.GotFocus, txtName.GotFocus, txtAddress.GotFocus, txtPhoneNo.GotFocus, txtEmail.GotFocus, txtWebsite.GotFocus, txtVAT.GotFocus, txtCST.GotFocus, txtSignatory.GotFocus, cboInvoicePrinter.GotFocus, txtPC.GotFocus, txtPath.GotFocus
        Call BackColorG(sender)
        With sender
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With

    End Sub

    Private Sub cntrl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrinter.LostFocus, cboSetting.LostFocus, txtName.LostFocus, txtAddress.LostFocus, txtPhoneNo.LostFocus, txtEmail.LostFocus, txtWebsite.LostFocus, txtVAT.LostFocus, txtCST.LostFocus, txtSignatory.LostFocus, cboInvoicePrinter.LostFocus, txtPC.LostFocus, txtPath.LostFocus
        ' Restores the control's look through BackColorL when focus leaves.
        Call BackColorL(sender)
    End Sub

    ''' <summary>
    ''' Upper-cases each typed character in the listed boxes. The path, PC and printer boxes are not
    ''' listed, so they keep the case as typed.
    ''' </summary>
    Private Sub cntrl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtName.KeyPress, txtAddress.KeyPress, txtPhoneNo.KeyPress, txtEmail.KeyPress, txtWebsite.KeyPress, txtVAT.KeyPress, txtCST.KeyPress, txtSignatory.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

End Class
