' Utility: a notification to the ticked contacts of a group (frmNotification), the group chosen after another, then edited.
Public Class UtilityTests
    <Fact>
    Public Sub NotificationIsSavedForEachTickedContact()
        ' Each test rebuilds the database so the counts and the NNo=1 check below see only the
        ' rows seeded here.
        FreshDatabase()
        ' Two Customer contacts and one Vendor contact; only the Customers should receive the
        ' notice.
        SaveDetails("ContactBook", "iSrNo,wClientName,wCategory", "1~ASHA~Customer")
        SaveDetails("ContactBook", "iSrNo,wClientName,wCategory", "2~RAVI~Customer")
        SaveDetails("ContactBook", "iSrNo,wClientName,wCategory", "3~CEDAR~Vendor")
        Dim main As mdiMain = LogIn()
        Dim notice As frmNotification = Opened(Of frmNotification)(main.lblNotification)
        notice.cmdAdd.PerformClick()
        ' Choosing Vendor before Customer checks that the contact list follows the latest group
        ' chosen, so CEDAR is left out.
        notice.cboTo.SelectedItem = "Vendor"
        notice.cboTo.SelectedItem = "Customer"
        notice.chkAll.Checked = True
        ' The first channel, which the check below expects to be stored as SentBy='App'.
        notice.chkBy.SetItemChecked(0, True)
        notice.txtMessage.Text = "SALE ON SUNDAY"
        Answered(Sub() notice.cmdSave.PerformClick())
        ' One row per ticked contact: two rows, with the names joined as ASHA,RAVI.
        Assert.Equal("2~ASHA,RAVI", GetColumnDataMulti("COUNT(*),GROUP_CONCAT(Person)", "Notifications", "Message='SALE ON SUNDAY' AND SentBy='App' AND [To]='Customer'"))

        ' edited: a double-click lists exactly the saved contacts, and the changed message is saved to them
        notice.lstProduct.Items(0).Focused = True
        ' Double-clicking the focused row loads that notification back into the form for editing.
        Fire(notice.lstProduct, "DoubleClick")
        ' The grid's blank new row is skipped, so only the saved contacts are compared.
        Assert.Equal({"1 ASHA", "2 RAVI"}, notice.dgvNames.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("gSrNo").Value & " " & r.Cells("gName").Value))
        notice.chkAll.Checked = False
        ' Unticking and then ticking chkAll ticks every loaded contact again before the save.
        notice.chkAll.Checked = True
        notice.txtMessage.Text = "SALE ON MONDAY"
        Answered(Sub() notice.cmdSave.PerformClick())
        ' A single box holding the update text shows that the edit path ran rather than a new
        ' save.
        Assert.Equal({"Details has been Updated successfully."}, Messages)
        Assert.Equal("2~ASHA,RAVI", GetColumnDataMulti("COUNT(*),GROUP_CONCAT(Person)", "Notifications", "Message='SALE ON MONDAY' AND NNo=1"))
        ' The old rows are replaced, not kept beside the new ones.
        Assert.Equal("0", GetColumnData("COUNT(*)", "Notifications", "Message='SALE ON SUNDAY'"))
        ' The list row is refreshed with the new message in its fifth column.
        Assert.Equal("SALE ON MONDAY", notice.lstProduct.Items(0).SubItems(4).Text)
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub EditedNotificationKeepsOnlyItsOwnChannels()
        FreshDatabase()
        SaveDetails("ContactBook", "iSrNo,wClientName,wCategory", "1~ASHA~Customer")
        ' Two notifications for the same contact, on different channels: App and SMS.
        SaveDetails("Notifications", "iNNo,wMessage,wSentBy,wTo,wPerson", "1~SALE ON SUNDAY~App~Customer~ASHA")
        SaveDetails("Notifications", "iNNo,wMessage,wSentBy,wTo,wPerson", "2~SALE ON MONDAY~SMS~Customer~ASHA")
        Dim main As mdiMain = LogIn()
        Dim notice As frmNotification = Opened(Of frmNotification)(main.lblNotification)
        notice.lstProduct.Items(0).Focused = True
        Fire(notice.lstProduct, "DoubleClick")
        ' Add clears the form before the second notification is loaded; the check below makes sure
        ' the first one's App channel is not saved onto it.
        notice.cmdAdd.PerformClick()
        notice.lstProduct.Items(1).Focused = True
        Fire(notice.lstProduct, "DoubleClick")
        notice.chkAll.Checked = True
        Answered(Sub() notice.cmdSave.PerformClick())
        Assert.Equal("SMS", GetColumnData("SentBy", "Notifications", "NNo=2"))
        CloseMain(main)
    End Sub
End Class
