''' <summary>
''' Charts purchase, sale and expense totals for the chosen year, either per day of the chosen month
''' or per month, when the save button is clicked. Each point is one summed query built as a filter
''' string and passed to GetColumnData, while the exit button closes the form and restores the main
''' window's panel and label.
''' </summary>
Public Class frmGraph

    Private Sub frmGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Clearing all three series first keeps repeated clicks from piling points onto the
        ' previous chart.
        Chart1.Series(0).Points.Clear()
        Chart1.Series(1).Points.Clear()
        Chart1.Series(2).Points.Clear()

        If rbDaily.Checked = True Then
            ' The month is the combo's index plus one, so its items must run January to December;
            ' index 1 in 2024 gives 29 points.
            Dim lastDate As Integer = DateTime.DaysInMonth(CInt(Val(cboYear.Text)), cboTransaction.SelectedIndex + 1)
            For I As Integer = 1 To lastDate
                Dim xDate As Date
                ' The date is built from its year, month and day parts, so the culture does not matter.
                xDate = New Date(CInt(Val(cboYear.Text)), cboTransaction.SelectedIndex + 1, I)

                ' The escaped slash forces a literal "/" in the MM/dd/yyyy date literal, whatever
                ' the culture's date separator.
                Chart1.Series("Purchase").Points.AddXY(I, Val(GetColumnData("SUM(Grandtotal)", "PurchaseInformation", "Date = CDate(#" & xDate.ToString("MM\/dd\/yyyy") & "#)")))
                Chart1.Series("Sale").Points.AddXY(I, Val(GetColumnData("SUM(Grandtotal)", "SalesInformation", "Date = CDate(#" & xDate.ToString("MM\/dd\/yyyy") & "#)")))
                ' Only rows with CashIn=0 count as expenses.
                Chart1.Series("Expenses").Points.AddXY(I, Val(GetColumnData("SUM(Amount)", "Expenses", "Date = CDate(#" & xDate.ToString("MM\/dd\/yyyy") & "#) AND CashIn=0")))
            Next
        ElseIf rbMonthly.Checked = True Then
            For I As Integer = 1 To 12
                Chart1.Series("Purchase").Points.AddXY(I, Val(GetColumnData("SUM(Grandtotal)", "PurchaseInformation", "Month(Date) =" & I & " AND Year(Date)=" & CInt(Val(cboYear.Text)) & "")))
                Chart1.Series("Sale").Points.AddXY(I, Val(GetColumnData("SUM(Grandtotal)", "SalesInformation", "Month(Date) =" & I & " AND Year(Date)=" & CInt(Val(cboYear.Text)) & "")))
                Chart1.Series("Expenses").Points.AddXY(I, Val(GetColumnData("SUM(Amount)", "Expenses", "Month(Date) =" & I & " AND Year(Date)=" & CInt(Val(cboYear.Text)) & " AND CashIn=0")))
            Next
        End If

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        ' The main window's panel is shown again and its graph label reset to white.
        mdiMain.pnlDB.Visible = True
        mdiMain.lblGraph.ForeColor = Color.White
    End Sub
End Class
