' Utility: a notification to the ticked contacts of a group (frmNotification), the group chosen after another.
Public Class UtilityTests
    <Fact>
    Public Sub NotificationIsSavedForEachTickedContact()
        FreshDatabase()
        SaveDetails("ContactBook", "iSrNo,wClientName,wCategory", "1~ASHA~Customer")
        SaveDetails("ContactBook", "iSrNo,wClientName,wCategory", "2~RAVI~Customer")
        SaveDetails("ContactBook", "iSrNo,wClientName,wCategory", "3~CEDAR~Vendor")
        Dim main As mdiMain = LogIn()
        Dim notice As frmNotification = Opened(Of frmNotification)(main.lblNotification)
        notice.cmdAdd.PerformClick()
        notice.cboTo.SelectedItem = "Vendor"
        notice.cboTo.SelectedItem = "Customer"
        notice.chkAll.Checked = True
        notice.chkBy.SetItemChecked(0, True)
        notice.txtMessage.Text = "SALE ON SUNDAY"
        Answered(Sub() notice.cmdSave.PerformClick())
        Assert.Equal("2~ASHA,RAVI", GetColumnDataMulti("COUNT(*),GROUP_CONCAT(Person)", "Notifications", "Message='SALE ON SUNDAY' AND SentBy='App' AND [To]='Customer'"))
        CloseMain(main)
    End Sub
End Class
