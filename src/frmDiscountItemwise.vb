' Lists expense records from the Expenses table in a ListView and keeps a running cash balance in
' lblTotalAmount. The list is filtered by a date range and by three combo boxes, where the text
' ALL means no filter. LoadForm fills the filters and sets defaults, then DisplayData builds and
' runs the query, and every filter or date change calls DisplayData again. An entry panel swaps
' places with the list through cmdAdd, a double-click loads a row into it, and the Delete key
' removes a row and refreshes. dtpFrom is both the filter start and the entry date, so setting it
' during entry also re-runs the query on the shared connection con.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Public Class frmDiscountItemwise
    Public Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hwndLock As IntPtr) As Integer

    ''' <summary>
    ''' True while the entry panel holds a row loaded by double-click and False for a new entry;
    ''' btsave_Click picks its message from it and resets it.
    ''' </summary>
    Dim blnEdit As Boolean
    Dim GotFocus As Boolean

    Private Sub frmCashVoucher_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadForm()
    End Sub

    ''' <summary>
    ''' Resets the form to list mode: filters back to ALL, date window to the last fifteen days,
    ''' Save disabled, and the list rebuilt.
    ''' </summary>
    Private Sub LoadForm()
        blnEdit = False
        GotFocus = False

        FillCombo(cboSDetails, "SELECT DISTINCT [Details] FROM Expenses", "Expenses", 1)
        cboSDetails.Text = "ALL"

        FillCombo(cboSName, "SELECT DISTINCT [Person] FROM Expenses", "Expenses", 1)
        cboSName.Text = "ALL"

        FillCombo(cboSAccount, "SELECT DISTINCT [Account] FROM Expenses", "Expenses", 1)
        cboSAccount.Text = "ALL"

        ChangeName(txtTitle, "SELECT DISTINCT Title FROM DiscountItem", "Title")

        ' Setting either picker can raise its ValueChanged handler, which calls DisplayData, so
        ' the list may be built more than once here; the explicit call below still builds it when
        ' neither value changed.
        cmdSave.Enabled = False
        dtpTo.Value = Date.Today
        dtpFrom.Value = Date.Today
        ' With today as the end, the start becomes today minus 15 days, so the default window
        ' spans sixteen calendar days including both ends.
        dtpFrom.Value = dtpFrom.Value.AddDays(-15)

        Call DisplayData()

    End Sub

    ''' <summary>
    ''' Rebuilds lstProduct from Expenses for the current filters and date range, ordered by ExpNo,
    ''' and recomputes lblTotalAmount from the rows shown.
    ''' </summary>
    Private Sub DisplayData()
        Dim i As Integer
        Dim SQL As String = ""

        Dim lst As New List(Of ListViewItem)
        Dim prms As New List(Of String)
        i = 0
        ' The eight branches cover every combination of ALL and not ALL across the three combos,
        ' so exactly one matches and SQL is always set.
        If cboSAccount.Text = "ALL" And cboSDetails.Text = "ALL" And cboSName.Text = "ALL" Then
            ' The escaped slashes keep a literal "/" whatever the culture's date separator, and
            ' the month comes first as the # literal expects; the fifth of March becomes 03/05
            ' followed by the year.
            SQL = "SELECT * FROM Expenses WHERE Date >= CDate(#" & dtpFrom.Value.ToString("MM\/dd\/yyyy") & _
                    "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
        ElseIf cboSAccount.Text = "ALL" And cboSDetails.Text <> "ALL" And cboSName.Text = "ALL" Then
            SQL = "SELECT * FROM Expenses WHERE [Details]= ? AND Date >= CDate(#" & _
                    dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
            prms.Add(cboSDetails.Text)
        ElseIf cboSAccount.Text = "ALL" And cboSDetails.Text = "ALL" And cboSName.Text <> "ALL" Then
            SQL = "SELECT * FROM Expenses WHERE [Person]= ? AND Date >= CDate(#" & _
                    dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
            prms.Add(cboSName.Text)
        ElseIf cboSAccount.Text = "ALL" And cboSDetails.Text <> "ALL" And cboSName.Text <> "ALL" Then
            SQL = "SELECT * FROM Expenses WHERE [Details]= ? AND [Person]= ? AND Date >= CDate(#" & _
                    dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
            prms.Add(cboSDetails.Text)
            prms.Add(cboSName.Text)
        ElseIf cboSAccount.Text <> "ALL" And cboSDetails.Text = "ALL" And cboSName.Text = "ALL" Then
            SQL = "SELECT * FROM Expenses WHERE [Account]=?  AND Date >= CDate(#" & _
                    dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
            prms.Add(cboSAccount.Text)
        ElseIf cboSAccount.Text <> "ALL" And cboSDetails.Text <> "ALL" And cboSName.Text = "ALL" Then
            SQL = "SELECT * FROM Expenses WHERE [Account]=? AND [Details]= ?  AND Date >= CDate(#" & _
                    dtpFrom.Value.ToString("MM\/dd\/yyyy") & _
                    "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
            prms.Add(cboSAccount.Text)
            prms.Add(cboSDetails.Text)
        ElseIf cboSAccount.Text <> "ALL" And cboSDetails.Text = "ALL" And cboSName.Text <> "ALL" Then
            SQL = "SELECT * FROM Expenses WHERE [Account]=? AND [Person]= ?  AND Date >= CDate(#" & _
                    dtpFrom.Value.ToString("MM\/dd\/yyyy") & _
                    "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
            prms.Add(cboSAccount.Text)
            prms.Add(cboSName.Text)
        ElseIf cboSAccount.Text <> "ALL" And cboSDetails.Text <> "ALL" And cboSName.Text <> "ALL" Then
            SQL = "SELECT * FROM Expenses WHERE [Account]=? AND [Details]= ? AND [Person]= ?  AND Date >= CDate(#" & _
                    dtpFrom.Value.ToString("MM\/dd\/yyyy") & "#) AND Date <= CDate(#" & dtpTo.Value.ToString("MM\/dd\/yyyy") & "#)"
            prms.Add(cboSAccount.Text)
            prms.Add(cboSDetails.Text)
            prms.Add(cboSName.Text)
        End If

        ' OleDb placeholders are positional and the "?" names are ignored, so prms must be filled
        ' in the same Account, Details, Person order as the ? marks in the chosen SQL.
        Dim selCmd As New OleDbCommand(SQL & " Order By ExpNo", con)
        For Each prm As String In prms
            selCmd.Parameters.AddWithValue("?", prm)
        Next
        Dim da As New OleDbDataAdapter(selCmd)
        Dim ds As New DataSet
        da.Fill(ds)

        With lstProduct
            ' Clear removes the columns as well as the items, which is why the columns are added
            ' again on every call.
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

        ' Running balance: a CashIn row adds its Amount and any other row subtracts it, so rows of
        ' 500 in and 200 out give 300.
        lblTotalAmount.Text = CStr(0)

        For i = 0 To ds.Tables(0).Rows.Count - 1
            Dim lvi As New ListViewItem
            ' Rows whose ExpNo is empty are skipped entirely and do not affect the total.
            If ds.Tables(0).Rows(i).Item("ExpNo").ToString <> "" Then
                lvi.Text = ds.Tables(0).Rows(i).Item("ExpNo").ToString
                lvi.SubItems.Add(ds.Tables(0).Rows(i).Item("Person").ToString)
                lvi.SubItems.Add(ds.Tables(0).Rows(i).Item("Date").ToString)
                lvi.SubItems.Add(ds.Tables(0).Rows(i).Item("Time").ToString)
                lvi.SubItems.Add(ds.Tables(0).Rows(i).Item("Details").ToString)
                lvi.SubItems.Add(ds.Tables(0).Rows(i).Item("Account").ToString)
                lvi.SubItems.Add(ds.Tables(0).Rows(i).Item("Amount").ToString)
                ' CashIn must hold a number here; 1 marks money in and is shown as YES with a
                ' green row, any other number is shown as NO.
                If CDbl(ds.Tables(0).Rows(i).Item("CashIn").ToString) = 1 Then
                    lvi.SubItems.Add("YES")
                    lblTotalAmount.Text = Val(lblTotalAmount.Text) + Val(ds.Tables(0).Rows(i).Item("Amount").ToString)
                    lvi.BackColor = Color.YellowGreen
                Else
                    lvi.SubItems.Add("NO")
                    lblTotalAmount.Text = Val(lblTotalAmount.Text) - Val(ds.Tables(0).Rows(i).Item("Amount").ToString)
                End If

                lst.Add(lvi)
            End If
        Next

        Me.lstProduct.Items.AddRange(lst.ToArray)

    End Sub

    ''' <summary>
    ''' Copies every row of an open reader into lvList, using field 0 as the item text and the
    ''' remaining fields as subitems in field order. Items are appended to whatever the list already
    ''' holds.
    ''' </summary>
    Public Sub FillListView(ByRef lvList As ListView, ByRef myData As OleDbDataReader)

        Dim lst As New List(Of ListViewItem)
        While myData.Read
            Dim lvi As New ListViewItem
            Dim strCol As String

            ' A null field becomes an empty string, so the subitems after a null keep their
            ' columns.
            strCol = IIf(myData.IsDBNull(0), "", myData.GetValue(0))

            lvi.Text = strCol

            For i As Integer = 1 To myData.FieldCount - 1

                If myData.IsDBNull(i) Then
                    lvi.SubItems.Add("")
                    Continue For
                End If

                lvi.SubItems.Add(myData.GetValue(i))
            Next

            lst.Add(lvi)
        End While

        lvList.Items.AddRange(lst.ToArray)
    End Sub

    ''' <summary>
    ''' Runs the stored procedure PaintingGrid on con and returns an untyped object, either the open
    ''' reader or the caught Exception, so the caller must check the type and close the reader.
    ''' </summary>
    Public Function GetDataSP()
        Dim cmd As New OleDbCommand

        Try
            cmd.Connection = con
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "PaintingGrid"
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            GetDataSP = dr
        Catch ex As Exception
            GetDataSP = ex
        End Try

    End Function

    ''' <summary>
    ''' Runs sSQL on con and, like GetDataSP, returns either the open reader or the caught
    ''' Exception.
    ''' </summary>
    Public Function GetData(ByVal sSQL As String)
        Dim cmd As New OleDbCommand(sSQL)

        Try
            cmd.Connection = con
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            GetData = dr
        Catch ex As Exception
            GetData = ex
        End Try

    End Function

    ''' <summary>
    ''' Toggles between entry mode and list mode by the button's own text: in entry mode it reads
    ''' Cancel, the list is hidden and Close is disabled until the panel is dismissed.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If cmdAdd.Text <> "&Cancel" Then
            Call ClearText()
            pnlEntry.Visible = True
            cmdAdd.Text = "&Cancel"
            lstProduct.Visible = False
            cmdSave.Enabled = True
            btclose.Enabled = False
            ' The new record number comes from GetID for the ExpNo column of Expenses.
            lblDNo.Text = GetID("Expenses", "ExpNo", "")
            ' Because dtpFrom is also the filter start, this assignment can re-run DisplayData and
            ' narrow the hidden list to today.
            dtpFrom.Value = Date.Today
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
    ''' Shows a created or updated message chosen by blnEdit, then returns to list mode through
    ''' LoadForm, which also resets the filters and dates.
    ''' </summary>
    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim myQuery As New OleDbCommand

        myQuery = New OleDbCommand
        Dim CInOut As Integer = 0

        If rbCashIn.Checked = True Then
            CInOut = 1
        ElseIf rbCashOut.Checked = True Then
            CInOut = 0
        End If

        If Not blnEdit Then
            MsgBox("New Details has been created successfully.")
        Else
            MsgBox("Details has been Updated successfully.")
            blnEdit = False
        End If
        pnlEntry.Visible = False
        cmdAdd.Text = "&Add"

        Call LoadForm()
        lstProduct.Visible = True
        btclose.Enabled = True
        cmdSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Closes the form and restores the main window's panels and label colour.
    ''' </summary>
    Private Sub btclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btclose.Click
        Me.Close()
        With mdiMain
            .pnlInfo.Visible = False
            .pnlDB.Visible = True
            .lblCashVoucher.ForeColor = Color.White
        End With
    End Sub

    Private Sub ClearText()
        lblDNo.Text = ""
        txtTitle.Text = ""
        txtAmount.Text = CStr(0)

    End Sub

    ''' <summary>
    ''' Loads the focused row into the entry panel for editing; FocusedItem must be set, otherwise
    ''' the lookups below fail.
    ''' </summary>
    Private Sub lstProduct_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProduct.DoubleClick
        pnlEntry.Visible = True
        cmdAdd.Text = "&Cancel"
        lstProduct.Visible = False
        cmdSave.Enabled = True
        btclose.Enabled = False
        blnEdit = True
        cmdSave.Enabled = True
        ' Subitem indexes follow the column order built in DisplayData: 0 ExpNo, 1 Person, 2 Date,
        ' 6 Amount, 7 CashIn.
        lblDNo.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(0).Text
        txtTitle.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(1).Text
        txtAmount.Text = lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(6).Text
        If lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(7).Text = "YES" Then
            rbCashIn.Checked = True
        Else
            rbCashOut.Checked = True
        End If
        ' CDate parses the Date column text; since dtpFrom is the filter start too, this also
        ' refilters the list to start at that row's date.
        dtpFrom.Value = CDate(lstProduct.Items(lstProduct.FocusedItem.Index).SubItems(2).Text)

    End Sub

    Private Sub lstProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstProduct.KeyDown
        ' Acts only on the Delete key with a selection, and only after the user confirms with OK.
        If e.KeyCode = Keys.Delete AndAlso Me.lstProduct.SelectedItems.Count > 0 Then
            Dim caption As String = "Confirm"
            Dim message As String = "really delete row?"
            Dim buttons As MessageBoxButtons = MessageBoxButtons.OKCancel


            If MessageBox.Show(message, caption, buttons) = System.Windows.Forms.DialogResult.OK Then

                Dim cmd As New OleDbCommand
                ' This needs a selected row. With MultiSelect off there is at most one, and with
                ' none the key is ignored above.
                cmd.CommandText = "DELETE FROM Expenses WHERE ExpNo=" & Me.lstProduct.SelectedItems.Item(0).Text & ""
                cmd.Parameters.Clear()
                cmd.Connection = con
                cmd.ExecuteNonQuery()
                MsgBox("Deleted")
                ' Rebuilds the list and total so the deleted row disappears from both.
                Call DisplayData()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shared GotFocus handler for the entry controls; sender is used late-bound, so the selection
    ''' properties are set only after confirming it is a TextBox.
    ''' </summary>
    Private Sub cntrl_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTitle.GotFocus, txtAmount.GotFocus, dtpFrom.GotFocus
        BackColorG(sender)
        If TypeOf sender Is TextBox Then
            With sender
                ' Selecting the whole text lets typing replace the old value, such as the default
                ' 0 in txtAmount.
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Shared LostFocus handler for the same controls, passing each to BackColorL.
    ''' </summary>
    Private Sub cntrl_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTitle.LostFocus, txtAmount.LostFocus, dtpFrom.LostFocus
        BackColorL(sender)
    End Sub

    Private Sub txtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress
        ' Whether the key is accepted is decided inside ValidateInput with mode "N"; this handler
        ' takes no action of its own on the result.
        If Not ValidateInput("N", e.KeyChar) Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Any change to one of the three filter combos rebuilds the list with the new filter.
    ''' </summary>
    Private Sub cboSDetails_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSDetails.SelectedIndexChanged
        Call DisplayData()
    End Sub
    Private Sub cboSName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSName.SelectedIndexChanged
        Call DisplayData()
    End Sub
    Private Sub cboSAccount_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSAccount.SelectedIndexChanged
        Call DisplayData()
    End Sub

    ''' <summary>
    ''' The start and end pickers both rebuild the list on every value change, including changes
    ''' made from code.
    ''' </summary>
    Private Sub dtpFrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFrom.ValueChanged
        Call DisplayData()
    End Sub

    Private Sub dtpTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpTo.ValueChanged
        Call DisplayData()
    End Sub
End Class
