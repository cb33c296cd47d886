' A Windows form that records cash-in and cash-out entries in the Expenses table, lists them with
' filters and shows a net total. Load, Cancel and Save all run LoadForm, which refills the filter
' combos, resets the form and calls DisplayData; every change to a filter or date picker calls
' DisplayData again. Add opens an empty entry panel, and a double-click fills that panel from the
' focused row; Save then inserts or updates depending on blnEdit. blnDatewise is set while the
' list holds per-account summary rows, and while it is set, editing and deleting are blocked.
' Queries go through the shared connection con.
Imports System.Data.OleDb
Imports System.Collections.Generic

Public Class frmCashVoucher
    ''' <summary>
    ''' True only after a double-click has loaded a row for editing, so Save calls UpdateDetails
    ''' rather than SaveDetails. LoadForm, Add and Save reset it to False.
    ''' </summary>
    Dim blnEdit As Boolean
    Dim GotFocus As Boolean
    ''' <summary>
    ''' True after btnDatewise_Click fills the list with grouped summary rows. DisplayData sets it
    ''' back to False when it lists individual entries again.
    ''' </summary>
    Dim blnDatewise As Boolean
    ''' <summary>
    ''' Win32 user32 import. Passing a window handle stops that window from repainting, and passing
    ''' IntPtr.Zero lets it repaint again.
    ''' </summary>
    Public Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As IntPtr) As Integer
    '*****************************************************************************************************************************
    Private Sub frmCashVoucher_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Cancel and Save paths reuse LoadForm, so all three end with the same reset state.
        LoadForm()
    End Sub
    '*****************************************************************************************************************************
    Private Sub LoadForm()
        ' Clears the mode flags so the form starts in insert mode with the detailed list.
        blnEdit = False
        GotFocus = False
        blnDatewise = False

        ' Each filter combo is filled with the distinct values of one column and then set to
        ' "ALL". DisplayData reads "ALL" as "no filter on this column".
        FillCombo(cboSDetails, "SELECT DISTINCT [Details] FROM Expenses", "Expenses", 1)
        cboSDetails.Text = "ALL"
        FillCombo(cboSName, "SELECT DISTINCT [Person] FROM Expenses", "Expenses", 1)
        cboSName.Text = "ALL"
        FillCombo(cboSAccount, "SELECT DISTINCT [Account] FROM Expenses", "Expenses", 1)
        cboSAccount.Text = "ALL"

        ChangeName(txtName, "SELECT DISTINCT Person FROM Expenses", "Person")
        ChangeName(txtDetails, "SELECT DISTINCT [Details] FROM Expenses", "[Details]")
        cmdSave.Enabled = False
        ' dtpTo is set before dtpFrom, and dtpFrom is then moved back 15 days, so the default
        ' range runs from 15 days ago through today. For example, on the 20th it covers the 5th to
        ' the 20th. Each change raises ValueChanged, which runs DisplayData.
        dtpTo.Value = Date.Today
        dtpFrom.Value = Date.Today
        dtpFrom.Value = dtpFrom.Value.AddDays(-15)
        cboType.Text = "ALL"
        pnlEntry.Visible = False
        cmdAdd.Text = "&Add"
        lstProduct.Visible = True
        btclose.Enabled = True
        ' An explicit refresh, so the list matches the final filter and date settings even if no
        ' change event fired.
        DisplayData()
        ' Looks up the DECD value for the logged-in user in strUName. When it equals 1, the list,
        ' its panel and the total are hidden, leaving only the entry controls.
        Dim oUserCmd As New OleDbCommand("SELECT DECD FROM Users WHERE [UserName]=?", con)
        oUserCmd.Parameters.AddWithValue("@UserName", strUName)
        Dim oDECD As Object = oUserCmd.ExecuteScalar()
        ' The Nothing and DBNull checks come first because CDbl would fail on a missing or null
        ' value.
        If oDECD IsNot Nothing AndAlso Not IsDBNull(oDECD) AndAlso CDbl(oDECD) = 1 Then
            Panel2.Visible = False
            lstProduct.Visible = False
            Label10.Visible = False
            lblTotalAmount.Visible = False
        End If
        '--------------------------------------------------------------------------------------------

    End Sub
    '*****************************************************************************************************************************
    Private Sub DisplayData()
        Dim intCtr As Integer

        Dim myADO As OleDbDataAdapter
        Dim myDS As DataSet
        Dim sSQL As String = ""
        Dim iCnt As Integer
        Dim myLst As New List(Of ListViewItem)
        Dim iCashN As Integer
        blnDatewise = False
        iCnt = 0
        ' Maps the type combo to a CashIn value: 1 for CASH IN, 0 for CASH OUT, and 2 for ALL or
        ' any other text. The value 2 means no CashIn condition is added.
        iCashN = 2
        If cboType.Text = "CASH IN" Then
            iCashN = 1
        ElseIf cboType.Text = "CASH OUT" Then
            iCashN = 0
        ElseIf cboType.Text = "ALL" Then
            iCashN = 2
        End If


        ' The 16 branches cover every combination of three combos (ALL or not) and iCashN (2 or
        ' not), so sSQL is always set. Each combo that is not "ALL" adds a placeholder, and iCashN
        ' other than 2 adds "AND CashIn=0" or "AND CashIn=1". The dates are written as
        ' #MM/dd/yyyy# literals, and the escaped slashes stay literal whatever the culture's date
        ' separator is.
        If cboSAccount.Text = "ALL" And cboSDetails.Text = "ALL" And cboSName.Text = "ALL" And iCashN = 2 Then
            sSQL = "SELECT * FROM Expenses WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSAccount.Text = "ALL" And cboSDetails.Text <> "ALL" And cboSName.Text = "ALL" And iCashN = 2 Then
            sSQL = "SELECT * FROM Expenses WHERE [Details]= ? AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSAccount.Text = "ALL" And cboSDetails.Text = "ALL" And cboSName.Text <> "ALL" And iCashN = 2 Then
            sSQL = "SELECT * FROM Expenses WHERE [Person]= ? AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSAccount.Text = "ALL" And cboSDetails.Text <> "ALL" And cboSName.Text <> "ALL" And iCashN = 2 Then
            sSQL = "SELECT * FROM Expenses WHERE [Details]= ? AND [Person]= ? AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSAccount.Text <> "ALL" And cboSDetails.Text = "ALL" And cboSName.Text = "ALL" And iCashN = 2 Then
            sSQL = "SELECT * FROM Expenses WHERE [Account]= ? " & " AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSAccount.Text <> "ALL" And cboSDetails.Text <> "ALL" And cboSName.Text = "ALL" And iCashN = 2 Then
            sSQL = "SELECT * FROM Expenses WHERE [Account]= ?" & " AND [Details]= ? " & " AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSAccount.Text <> "ALL" And cboSDetails.Text = "ALL" And cboSName.Text <> "ALL" And iCashN = 2 Then
            sSQL = "SELECT * FROM Expenses WHERE [Account]= ?" & " AND [Person]= ? " & " AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSAccount.Text <> "ALL" And cboSDetails.Text <> "ALL" And cboSName.Text <> "ALL" And iCashN = 2 Then
            sSQL = "SELECT * FROM Expenses WHERE [Account]= ?" & " AND [Details]= ?" & " AND [Person]= ? " & " AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
            '---------------------------------------------------------------------------------------
        ElseIf cboSAccount.Text = "ALL" And cboSDetails.Text = "ALL" And cboSName.Text = "ALL" And iCashN <> 2 Then
            sSQL = "SELECT * FROM Expenses WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) AND CashIn=" & iCashN
        ElseIf cboSAccount.Text = "ALL" And cboSDetails.Text <> "ALL" And cboSName.Text = "ALL" And iCashN <> 2 Then
            sSQL = "SELECT * FROM Expenses WHERE [Details]= ? AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) AND CashIn=" & iCashN
        ElseIf cboSAccount.Text = "ALL" And cboSDetails.Text = "ALL" And cboSName.Text <> "ALL" And iCashN <> 2 Then
            sSQL = "SELECT * FROM Expenses WHERE [Person]= ? AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) AND CashIn=" & iCashN
        ElseIf cboSAccount.Text = "ALL" And cboSDetails.Text <> "ALL" And cboSName.Text <> "ALL" And iCashN <> 2 Then
            sSQL = "SELECT * FROM Expenses WHERE [Details]= ? AND [Person]= ? AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) AND CashIn=" & iCashN
        ElseIf cboSAccount.Text <> "ALL" And cboSDetails.Text = "ALL" And cboSName.Text = "ALL" And iCashN <> 2 Then
            sSQL = "SELECT * FROM Expenses WHERE [Account]= ? " & " AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) " & " AND CashIn=" & iCashN
        ElseIf cboSAccount.Text <> "ALL" And cboSDetails.Text <> "ALL" And cboSName.Text = "ALL" And iCashN <> 2 Then
            sSQL = "SELECT * FROM Expenses WHERE [Account]= ?" & " AND [Details]= ? " & " AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) " & " AND CashIn=" & iCashN
        ElseIf cboSAccount.Text <> "ALL" And cboSDetails.Text = "ALL" And cboSName.Text <> "ALL" And iCashN <> 2 Then
            sSQL = "SELECT * FROM Expenses WHERE [Account]= ?" & " AND [Person]= ? " & " AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) " & " AND CashIn=" & iCashN
        ElseIf cboSAccount.Text <> "ALL" And cboSDetails.Text <> "ALL" And cboSName.Text <> "ALL" And iCashN <> 2 Then
            sSQL = "SELECT * FROM Expenses WHERE [Account]= ?" & " AND [Details]= ?" & " AND [Person]= ? " & " AND Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) " & " AND CashIn=" & iCashN
        End If
        myADO = New OleDbDataAdapter(sSQL & " Order By ExpNo", con)
        ' OleDb binds "?" placeholders by position, not by name. Parameters must therefore be
        ' added as Account, then Details, then Person, the same order every branch uses. For
        ' example, with Account and Person chosen and Details "ALL", the SQL has two placeholders
        ' and exactly those two values are added.
        If cboSAccount.Text <> "ALL" Then myADO.SelectCommand.Parameters.AddWithValue("@Account", cboSAccount.Text)
        If cboSDetails.Text <> "ALL" Then myADO.SelectCommand.Parameters.AddWithValue("@Details", cboSDetails.Text)
        If cboSName.Text <> "ALL" Then myADO.SelectCommand.Parameters.AddWithValue("@Person", cboSName.Text)
        myDS = New DataSet
        myADO.Fill(myDS)

        With lstProduct
            ' Clear removes the columns as well as the items, so the columns are rebuilt on every
            ' call. Their order must match the SubItems indexes read in lstProduct_DoubleClick.
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("ExpNo", 50, HorizontalAlignment.Center)
            .Columns.Add("To", 140, HorizontalAlignment.Center)
            .Columns.Add("Date", 75, HorizontalAlignment.Center)
            .Columns.Add("Time", 75, HorizontalAlignment.Center)
            .Columns.Add("Details", 120, HorizontalAlignment.Center)
            .Columns.Add("Account", 120, HorizontalAlignment.Center)
            .Columns.Add("Amount", 75, HorizontalAlignment.Center)
            .Columns.Add("CashIn", 50, HorizontalAlignment.Center)
        End With
        ' The net total is rebuilt from zero. Each row's Amount is added when CashIn is 1 and
        ' subtracted otherwise, so 500 in and 200 out shows 300.
        lblTotalAmount.Text = 0
        For intCtr = 0 To myDS.Tables(0).Rows.Count - 1
            Dim item As New ListViewItem
            ' Stops at the first row with an empty ExpNo, so later rows are not listed or
            ' totalled.
            If myDS.Tables(0).Rows(intCtr).Item("ExpNo").ToString = "" Then Exit For
            item.Text = myDS.Tables(0).Rows(intCtr).Item("ExpNo").ToString
            item.SubItems.Add(myDS.Tables(0).Rows(intCtr).Item("Person").ToString)
            item.SubItems.Add(myDS.Tables(0).Rows(intCtr).Item("Date").ToString)
            item.SubItems.Add(myDS.Tables(0).Rows(intCtr).Item("Time").ToString)
            item.SubItems.Add(myDS.Tables(0).Rows(intCtr).Item("Details").ToString)
            item.SubItems.Add(myDS.Tables(0).Rows(intCtr).Item("Account").ToString)
            item.SubItems.Add(myDS.Tables(0).Rows(intCtr).Item("Amount").ToString)
            If CDbl(myDS.Tables(0).Rows(intCtr).Item("CashIn").ToString) = 1 Then

                item.SubItems.Add("YES")
                ' The running total is kept as label text and re-parsed with Val on each row. Val
                ' turns non-numeric text into 0.
                lblTotalAmount.Text = Val(lblTotalAmount.Text) + Val(myDS.Tables(0).Rows(intCtr).Item("Amount").ToString)
                item.BackColor = Color.YellowGreen
            Else
                item.SubItems.Add("NO")
                lblTotalAmount.Text = Val(lblTotalAmount.Text) - Val(myDS.Tables(0).Rows(intCtr).Item("Amount").ToString)
            End If

            ' Items are collected first and added in one AddRange call rather than one at a time.
            myLst.Add(item)
        Next
        lstProduct.Items.AddRange(myLst.ToArray)

    End Sub
    '*****************************************************************************************************************************
    Public Sub FillListView(ByRef lvList As ListView, ByRef myData As OleDbDataReader)

        ' Appends one item per reader row without clearing the list: field 0 becomes the item text
        ' and the remaining fields become subitems in column order. The reader is only read here;
        ' it is not closed.
        Dim myItems As New List(Of System.Windows.Forms.ListViewItem)
        While myData.Read
            Dim newItem As New System.Windows.Forms.ListViewItem
            ' A null column becomes empty text, so every value stays in its own column.
            Dim sItem As String = IIf(myData.IsDBNull(0), "", myData.GetValue(0))
            newItem.Text = sItem
            ' Null fields get an empty subitem, so later values keep their column positions.
            For i = 1 To myData.FieldCount - 1
                If myData.IsDBNull(i) Then newItem.SubItems.Add("") : Continue For
                newItem.SubItems.Add(myData.GetValue(i))
            Next

            myItems.Add(newItem)
        End While
        lvList.Items.AddRange(myItems.ToArray)

    End Sub
    '*****************************************************************************************************************************
    Function GetDataSP()
        ' Runs the stored query PaintingGrid. The return is untyped: the open OleDbDataReader on
        ' success, or the caught Exception object on failure, so callers must check which type
        ' they received.
        Dim oCmd As New OleDbCommand
        Try
            oCmd.Connection = con
            oCmd.CommandType = CommandType.StoredProcedure
            oCmd.CommandText = "PaintingGrid"
            Dim myDR As OleDbDataReader = oCmd.ExecuteReader
            Return myDR
        Catch ex As Exception
            Return ex
        End Try

    End Function
    '*****************************************************************************************************************************
    Function GetData(ByVal sSQL As String)
        ' Same contract as GetDataSP, but for caller-supplied SQL text: returns either a reader or
        ' the exception.
        Dim oCmd As New OleDbCommand(sSQL)
        Try
            oCmd.Connection = con
            Dim myDR As OleDbDataReader = oCmd.ExecuteReader
            Return myDR
        Catch ex As Exception
            Return ex
        End Try
    End Function
    '*****************************************************************************************************************************
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        'Purpose:Clear the Data 
        'Inputs :  
        'Returns : Nothing

        If cmdAdd.Text <> "&Cancel" Then
            ' The button caption doubles as the mode flag. Any caption other than "&Cancel" opens
            ' a blank entry panel, and "&Cancel" falls through to LoadForm, which hides the panel
            ' and restores the list.
            ClearText()
            pnlEntry.Visible = True
            cmdAdd.Text = "&Cancel"
            lstProduct.Visible = False
            cmdSave.Enabled = True
            btclose.Enabled = False
            ' GetID supplies the number shown in lblExpNo. Save later writes that label text as
            ' the entry number.
            lblExpNo.Text = GetID("Expenses", "ExpNo", "")
            dtpDate.Value = Date.Today
            txtTime.Text = FormatDateTime(TimeOfDay.ToString, DateFormat.ShortTime)
            ' The Add path always inserts, even if an earlier edit was abandoned without saving.
            blnEdit = False
        Else
            LoadForm()
        End If
        '--------------------------------------------------------------------------------------------

    End Sub
    '*****************************************************************************************************************************
    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        'Purpose:Save the product Data 
        'Inputs :  
        'Returns : Nothing

        Dim sSQl As String
        Dim i As Integer
        Dim oCmd As New OleDbCommand
        oCmd = New OleDbCommand
        Dim iCashIn As Integer
        iCashIn = 0

        ' If neither radio button is checked, iCashIn stays 0, so the entry is saved as cash out.
        If rbCashIn.Checked = True Then
            iCashIn = 1
        ElseIf rbCashOut.Checked = True Then
            iCashIn = 0
        End If
        If blnEdit = False Then
            ' The field list and the "~"-joined values are matched by position, so the nine values
            ' must stay in the same order as the nine names. Val turns a blank or non-numeric
            ' amount into 0.
            SaveDetails("Expenses", "iExpNo,dDate,wTime,wPerson,wAccount,wDetails,cAmount,iCashIn,wDrawer", lblExpNo.Text & "~" & dtpDate.Value & "~" & txtTime.Text & "~" & txtName.Text & "~" & cboAccount.Text & "~" & txtDetails.Text & "~" & Val(txtAmount.Text) & "~" & iCashIn & "~" & strPC)
        Else
            ' The update targets the row whose ExpNo equals lblExpNo, which the double-click
            ' filled from the list.
            UpdateDetails("Expenses", "iExpNo,dDate,wTime,wPerson,wAccount,wDetails,cAmount,iCashIn,wDrawer", lblExpNo.Text & "~" & dtpDate.Value & "~" & txtTime.Text & "~" & txtName.Text & "~" & cboAccount.Text & "~" & txtDetails.Text & "~" & Val(txtAmount.Text) & "~" & iCashIn & "~" & strPC, "ExpNo=" & lblExpNo.Text)
        End If
        If blnEdit = False Then
            MsgBox("New Details has been created successfully.", MsgBoxStyle.OkOnly)
        Else
            MsgBox("Details has been Updated successfully.", MsgBoxStyle.OkOnly)
            ' Clears edit mode before LoadForm runs, although LoadForm also resets it.
            blnEdit = False
        End If
        pnlEntry.Visible = False
        cmdAdd.Text = "&Add"
        ' Reloading refreshes the combos, so newly typed names, details or accounts appear in the
        ' filters.
        LoadForm()
        lstProduct.Visible = True
        btclose.Enabled = True
        cmdSave.Enabled = False
        '--------------------------------------------------------------------------------------------
    End Sub
    '*****************************************************************************************************************************
    Private Sub btclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btclose.Click
        'Purpose:Close the window 
        'Inputs :  
        'Returns : Nothing
        Me.Close()
        ' After the form closes, the main window's info panel is hidden, its dashboard panel is
        ' shown, and the cash voucher label colour is reset.
        mdiMain.pnlInfo.Visible = False
        mdiMain.pnlDB.Visible = True
        mdiMain.lblCashVoucher.ForeColor = Color.White
        '--------------------------------------------------------------------------------------------

    End Sub
    '*****************************************************************************************************************************
    '*****************************************************************************************************************************
    '*****************************************************************************************************************************
    Private Sub ClearText()
        lblExpNo.Text = ""
        txtName.Text = ""
        ' The amount box restarts at 0 rather than blank.
        txtAmount.Text = 0
        txtDetails.Text = ""
    End Sub
    '*****************************************************************************************************************************
    Private Sub lstProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduct.DoubleClick
        'Purpose:Edit the Data 
        'Inputs :  
        'Returns : Nothing

        If blnDatewise = True Then Exit Sub
        ' Switches the form into edit mode for the focused row; Save will then update instead of
        ' insert.
        pnlEntry.Visible = True
        cmdAdd.Text = "&Cancel"
        lstProduct.Visible = False
        cmdSave.Enabled = True
        btclose.Enabled = False
        blnEdit = True
        cmdSave.Enabled = True
        ' The values are read by column index from the layout built in DisplayData: 0 ExpNo, 1
        ' person, 2 date, 3 time, 4 details, 5 account, 6 amount, 7 YES/NO.
        lblExpNo.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(0).Text
        txtName.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(1).Text
        ' The date column text is converted implicitly to a Date to set the picker.
        dtpDate.Value = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(2).Text
        txtTime.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(3).Text
        txtDetails.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(4).Text
        cboAccount.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(5).Text
        txtAmount.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(6).Text
        ' The "YES" written by DisplayData for CashIn = 1 restores the cash-in radio button, and
        ' anything else selects cash out.
        If lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(7).Text = "YES" Then
            rbCashIn.Checked = True
        Else
            rbCashOut.Checked = True
        End If
        '--------------------------------------------------------------------------------------------
    End Sub
    '*****************************************************************************************************************************
    Private Sub lstProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown
        'Purpose:Delete Product Details
        'Inputs : lstProduct 
        'Returns : Nothing
        If blnDatewise = True Then Exit Sub
        ' Only the Delete key with a selected row proceeds. With several rows selected, only the
        ' first one's ExpNo is deleted.
        If e.KeyCode = Keys.Delete AndAlso lstProduct.SelectedItems.Count > 0 Then

            Dim strCaption As String = "Confirm"
            Dim msgText As String = "really delete row?"
            Dim btn As MessageBoxButtons = MessageBoxButtons.OKCancel
            If MessageBox.Show(msgText, strCaption, btn) = DialogResult.OK Then
                Dim oCmd As New OleDbCommand
                oCmd.CommandText = "DELETE FROM Expenses WHERE ExpNo=?"
                oCmd.Parameters.Clear()
                ' Column 0 of a detailed row holds ExpNo, which is why the summary view must be
                ' excluded before this point.
                oCmd.Parameters.AddWithValue("@ExpNo", lstProduct.SelectedItems(0).Text)
                oCmd.Connection = con
                oCmd.ExecuteNonQuery()
                MsgBox("Deleted")
                ' Refreshes the list and total so the deleted row disappears.
                DisplayData()
            End If
        End If
    End Sub
    '*****************************************************************************************************************************
    '*****************************************************************************************************************************
    '*****************************************************************************************************************************
    Private Sub cntrl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    txtName.GotFocus, txtDetails.GotFocus, cboAccount.GotFocus, txtAmount.GotFocus, txtTime.GotFocus, dtpDate.GotFocus

        ' BackColorG and BackColorL are paired on focus gain and loss for the same six entry
        ' controls.
        BackColorG(sender)
        ' Late-bound on sender, so any control passed must expose SelectionStart, SelectionLength
        ' and Text. Selecting the whole text lets typing replace the current value.
        With sender
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With

    End Sub
    Private Sub cntrl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    txtName.LostFocus, txtDetails.LostFocus, cboAccount.LostFocus, txtAmount.LostFocus, txtTime.LostFocus, dtpDate.LostFocus

        BackColorL(sender)
    End Sub

    Private Sub txtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress
        If Not (ValidateInput("N", e.KeyChar)) Then
        End If
        '--------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' One handler for all four filter combos: any selection change rebuilds the detailed list.
    ''' </summary>
    Private Sub cboSDetails_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSName.SelectedIndexChanged, cboSDetails.SelectedIndexChanged, cboSAccount.SelectedIndexChanged, cboType.SelectedIndexChanged
        DisplayData()
    End Sub

    ''' <summary>
    ''' Changing either date bound re-runs the query immediately. The From and To pickers have
    ''' separate handlers with the same effect.
    ''' </summary>
    Private Sub dtpFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFrom.ValueChanged
        DisplayData()
    End Sub

    Private Sub dtpTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTo.ValueChanged
        DisplayData()
    End Sub
    Private Sub btnDatewise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatewise.Click
        'Purpose:Display the datewise incomings/outgoings
        'Inputs : dtpFrom,dtpTo 
        'Returns : Nothing

        Dim intCtr As Integer
        Dim myADO As OleDbDataAdapter
        Dim myDS As DataSet
        Dim sSQL As String = ""
        Dim iCnt As Integer
        Dim myLst As New List(Of ListViewItem)
        iCnt = 0

        ' Groups the date range by Account and CashIn and ignores the account, details, person and
        ' type filters. The SUM column has no alias, so it is read by position as Item(2).
        myADO = New OleDbDataAdapter("SELECT Account,CashIn,SUM(Amount) FROM Expenses WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#) GROUP By Account,CashIn", con)
        myDS = New DataSet
        myADO.Fill(myDS)
        ' Set so lstProduct_DoubleClick and lstProduct_KeyDown ignore these summary rows. Their
        ' first column is an account, not an ExpNo.
        blnDatewise = True
        With lstProduct
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("Account", 220, HorizontalAlignment.Center)
            .Columns.Add("Amount", 75, HorizontalAlignment.Center)
            .Columns.Add("CashIn", 50, HorizontalAlignment.Center)
        End With
        ' The net total uses the same rule as DisplayData, applied to the grouped sums: CashIn 1
        ' adds, anything else subtracts.
        lblTotalAmount.Text = 0
        For intCtr = 0 To myDS.Tables(0).Rows.Count - 1
            Dim item As New ListViewItem
            ' Stops at the first group with an empty Account, so groups for blank or null accounts
            ' and any after them are left out.
            If myDS.Tables(0).Rows(intCtr).Item("Account").ToString = "" Then Exit For
            item.Text = myDS.Tables(0).Rows(intCtr).Item("Account").ToString
            item.SubItems.Add(myDS.Tables(0).Rows(intCtr).Item(2).ToString)

            If CDbl(myDS.Tables(0).Rows(intCtr).Item("CashIn").ToString) = 1 Then

                item.SubItems.Add("YES")
                lblTotalAmount.Text = Val(lblTotalAmount.Text) + Val(myDS.Tables(0).Rows(intCtr).Item(2).ToString)
                item.BackColor = Color.YellowGreen
            Else
                item.SubItems.Add("NO")
                lblTotalAmount.Text = Val(lblTotalAmount.Text) - Val(myDS.Tables(0).Rows(intCtr).Item(2).ToString)
            End If

            myLst.Add(item)
        Next
        lstProduct.Items.AddRange(myLst.ToArray)
        '--------------------------------------------------------------------------------------------
    End Sub

End Class
