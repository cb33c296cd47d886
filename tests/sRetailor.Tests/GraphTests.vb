' Graph (frmGraph): the View button's daily columns of a month, then its monthly ones, from the saved purchases, sales and expenses.
Public Class GraphTests

    <Fact>
    Public Sub MonthHasADayPointPerSeriesFromTheSavedBills()
        FreshDatabase()
        ' The two sales on 5 March add up to 1500, and of the two expenses only the one with
        ' CashIn 0 is counted, so 20 March shows 150 rather than 1149.
        SaveDetails("SalesInformation", "wInvoiceNo,dDate,cGrandTotal", "S1~05/03/2016~1200")
        SaveDetails("SalesInformation", "wInvoiceNo,dDate,cGrandTotal", "S2~05/03/2016~300")
        SaveDetails("PurchaseInformation", "iTransaction,wBillNo,dDate,cGrandtotal", "1~B1~05/03/2016~800")
        SaveDetails("Expenses", "iExpNo,dDate,cAmount,iCashIn", "1~20/03/2016~150~0")
        SaveDetails("Expenses", "iExpNo,dDate,cAmount,iCashIn", "2~20/03/2016~999~1")

        Using f As New frmGraph
            f.Show()
            f.rbDaily.Checked = True
            ' The month picked by index 2 of 2016 has 31 days, and each series gets one point per
            ' day.
            f.cboTransaction.SelectedIndex = 2
            f.cboYear.Text = "2016"
            f.cmdSave.PerformClick()

            For Each s As String In {"Purchase", "Sale", "Expenses"}
                Assert.Equal(31, f.Chart1.Series(s).Points.Count)
            Next
            ' Points are zero-based by day: point 4 is the 5th and point 19 the 20th, and a day
            ' without bills, like the 6th, is 0.
            Assert.Equal(800, f.Chart1.Series("Purchase").Points(4).YValues(0))
            Assert.Equal(1500, f.Chart1.Series("Sale").Points(4).YValues(0))
            Assert.Equal(0, f.Chart1.Series("Sale").Points(5).YValues(0))
            Assert.Equal(150, f.Chart1.Series("Expenses").Points(19).YValues(0))

            f.rbMonthly.Checked = True
            f.cmdSave.PerformClick()
            ' In the monthly view point 2 is the third month, holding the single counted expense
            ' of 150.
            Assert.Equal(150, f.Chart1.Series("Expenses").Points(2).YValues(0))
        End Using
    End Sub
End Class
