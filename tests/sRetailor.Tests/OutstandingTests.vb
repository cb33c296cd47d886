' Outstanding: a payment to a supplier (frmOSVendor) and one from a customer (frmOSClient) deleted, and the next one,
' under the same receipt number, deleted again; and a supplier payment on a bill with paise.
Public Class OutstandingTests
    <Fact>
    Public Sub DeletedSupplierPaymentIsNotReversedAgainByTheNext()
        FreshDatabase()
        ' SaveDetails writes one row, with the column list and the tilde-separated values paired
        ' by position. The supplier has two unpaid bills, 1000 and 500, so a 1500 cheque can
        ' settle both.
        SaveDetails("PurchaseInformation", "iTransaction,wBillNo,dDate,wName,cGrandtotal,cPaid,cBalance", "1~B1~01-11-2026~CEDAR~1000~0~1000")
        SaveDetails("PurchaseInformation", "iTransaction,wBillNo,dDate,wName,cGrandtotal,cPaid,cBalance", "2~B2~02-11-2026~CEDAR~500~0~500")
        Dim main As mdiMain = LogIn()
        Dim os As frmOSVendor = Opened(Of frmOSVendor)(main.lblVendorOS)
        os.cboName.SelectedItem = "CEDAR"
        ' a cheque paying both bills, deleted; then one paying the first bill, deleted
        For Each amount As String In {"1500", "1000"}
            os.btnNew.PerformClick()
            os.rbCheque.Checked = True
            os.txtAmount.Text = amount
            Answered(Sub() os.btnSave.PerformClick())
            ' The payment just saved is taken as the first row of the list, and the Delete key
            ' handler is then called on it directly.
            os.lvDetails.Items(0).Selected = True
            Answered(Sub() Handle(os, "lvDetails_KeyDown", New KeyEventArgs(Keys.Delete)))
        Next
        ' Each GetColumnDataMulti result is Balance and Paid joined by a tilde, B1 first and then
        ' B2. After both deletes, each bill is back to its full total with nothing paid, so
        ' neither delete undid more than its own payment.
        Assert.Equal("1000~0~500~0", GetColumnDataMulti("Balance,Paid", "PurchaseInformation", "BillNo='B1'") & "~" & GetColumnDataMulti("Balance,Paid", "PurchaseInformation", "BillNo='B2'"))
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub SupplierPaymentKeepsTheBillsPaise()
        FreshDatabase()
        ' A bill of 1000.40 paid with 1000 must leave 0.40 owing, not a balance rounded to a whole
        ' number.
        SaveDetails("PurchaseInformation", "iTransaction,wBillNo,dDate,wName,cGrandtotal,cPaid,cBalance", "1~B1~01-11-2026~CEDAR~1000.40~0~1000.40")
        Dim main As mdiMain = LogIn()
        Dim os As frmOSVendor = Opened(Of frmOSVendor)(main.lblVendorOS)
        os.cboName.SelectedItem = "CEDAR"
        os.btnNew.PerformClick()
        os.rbCheque.Checked = True
        os.txtAmount.Text = "1000"
        Answered(Sub() os.btnSave.PerformClick())
        ' GetColumnDataMulti joins the two values with a tilde, so splitting on it gives Balance
        ' first and Paid second.
        Dim bill As String() = GetColumnDataMulti("Balance,Paid", "PurchaseInformation", "BillNo='B1'").Split("~"c)
        ' The third argument compares to two decimal places, and Val reads the stored text as a
        ' number.
        Assert.Equal(0.4, Val(bill(0)), 2)
        Assert.Equal(1000.0, Val(bill(1)), 2)
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub DeletedCustomerReceiptIsNotReversedAgainByTheNext()
        FreshDatabase()
        ' These are the same two bills as in the supplier case, 1000 and 500, under one customer.
        SaveDetails("SalesInformation", "wInvoiceNo,dDate,wName,cGrandtotal,cPaid,cBalance", "000001~01-11-2026~ASHA~1000~0~1000")
        SaveDetails("SalesInformation", "wInvoiceNo,dDate,wName,cGrandtotal,cPaid,cBalance", "000002~02-11-2026~ASHA~500~0~500")
        Dim main As mdiMain = LogIn()
        Dim os As frmOSClient = Opened(Of frmOSClient)(main.lblClientOS)
        os.cboName.SelectedItem = "ASHA"
        For Each amount As String In {"1500", "1000"}
            os.btnNew.PerformClick()
            os.rbCheque.Checked = True
            os.txtAmount.Text = amount
            Answered(Sub() os.btnSave.PerformClick())
            ' the name picked again, to list the receipt
            Handle(os, "cboName_SelectedIndexChanged")
            os.lvDetails.Items(0).Selected = True
            Answered(Sub() Handle(os, "lvDetails_KeyDown", New KeyEventArgs(Keys.Delete)))
        Next
        ' This is Balance and Paid of each invoice in turn, 000001 then 000002, and both must be
        ' unpaid again.
        Assert.Equal("1000~0~500~0", GetColumnDataMulti("Balance,Paid", "SalesInformation", "InvoiceNo='000001'") & "~" & GetColumnDataMulti("Balance,Paid", "SalesInformation", "InvoiceNo='000002'"))
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub CustomerPartPaymentKeepsThePaiseOfTheBalance()
        FreshDatabase()
        SaveDetails("SalesInformation", "wInvoiceNo,dDate,wName,cGrandtotal,cPaid,cBalance", "000001~01-11-2026~ASHA~1000.40~0~1000.40")
        Dim main As mdiMain = LogIn()
        Dim os As frmOSClient = Opened(Of frmOSClient)(main.lblClientOS)
        os.cboName.SelectedItem = "ASHA"
        os.btnNew.PerformClick()
        os.rbCheque.Checked = True
        os.txtAmount.Text = "500"
        Answered(Sub() os.btnSave.PerformClick())
        ' This is compared as text: 1000.40 less 500 is stored as 500.4, so the paise survive and
        ' the value carries no trailing zero.
        Assert.Equal("500~500.4", GetColumnDataMulti("Paid,Balance", "SalesInformation", "InvoiceNo='000001'"))
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub CustomerPickedUnderGoodsReturnShowsNoOtherBills()
        FreshDatabase()
        SaveDetails("SalesInformation", "wInvoiceNo,dDate,wName,cGrandtotal,cPaid,cBalance", "000001~01-11-2026~ASHA~1000~0~1000")
        SaveDetails("SalesInformation", "wInvoiceNo,dDate,wName,cGrandtotal,cPaid,cBalance", "000002~01-11-2026~RAVI~500~0~500")
        Dim main As mdiMain = LogIn()
        Dim os As frmOSClient = Opened(Of frmOSClient)(main.lblClientOS)
        os.cboName.SelectedItem = "ASHA"
        ' The goods return status is chosen before the name changes, so the second pick runs under
        ' that status.
        os.cboStatus.SelectedItem = "GOODS RETURN(GR)"
        os.cboName.SelectedItem = "RAVI"
        ' Under goods return, RAVI's unpaid invoice 000002 must not be listed, which means no
        ' items and a zero balance.
        Assert.Equal("0~0", os.lstProduct.Items.Count & "~" & os.lblBalance.Text)
        CloseMain(main)
    End Sub
End Class
