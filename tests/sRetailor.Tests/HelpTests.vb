' Help: the update notice that the main window reads from the UpdateUrl file, and a change request saved and mailed
' through the loopback mail servers (SMTP on port 25, POP3 on 110).
Imports MailKit.Net.Pop3

Public Class HelpTests
    <Fact>
    Public Sub UpdateNoticeShowsANewerVersionOnly()
        FreshDatabase()
        Dim main As mdiMain = LogIn()
        Try
            Handle(main, "Timer2_Tick")
            Assert.Equal("Software Updates", main.lblSoftwareUpdate.Text)
            IO.File.WriteAllText(IO.Path.Combine(Application.StartupPath, "um1.txt"), "sRetailor|99.0.0.0||||VERSION 99 IS OUT")
            Handle(main, "Timer2_Tick")
            Assert.Equal("VERSION 99 IS OUT", main.lblSoftwareUpdate.Text)
            Assert.True(main.Timer3.Enabled)
        Finally
            CloseMain(main)
        End Try
    End Sub

    <Fact>
    Public Sub ChangeRequestIsSavedAndMailed()
        Dim mail As Global.sRetailor.My.MySettings = Global.sRetailor.My.MySettings.Default
        mail("SmtpHost") = "127.0.0.1"
        mail("SmtpPort") = 25
        mail("SmtpSsl") = False
        FreshDatabase()
        Dim change As String = "GST NUMBER ON THE BILL " & Now.Ticks
        Using f As New frmSoftUpdation
            f.Show()
            f.btnUpdateMe.PerformClick()
            f.txtName.Text = "ASHA"
            f.txtDetails.Text = change
            f.cboWindow.Text = "Sale"
            f.txtEmailID.Text = "asha@shop.example"
            Answered(Sub() f.cmdSave.PerformClick())
        End Using
        Assert.Equal({"Request Send Successful."}, Messages)
        Assert.Equal("Sale~asha@shop.example~1", GetColumnDataMulti("WinForm,EmailID,Needs", "SoftVersion", "SoftChange='" & change & "'"))
        ' the request is in the mailbox it is sent to, within 10 seconds
        Dim body As String = ""
        Using pop As New Pop3Client()
            For wait As Integer = 1 To 50
                pop.Connect("127.0.0.1", 110, False)
                pop.Authenticate("automail@mail.example", "any")
                body = If(pop.GetMessages(0, pop.Count).Select(Function(m) m.TextBody).FirstOrDefault(Function(b) b.Contains(change)), "")
                pop.Disconnect(True)
                If body <> "" Then Exit For
                Threading.Thread.Sleep(200)
            Next
        End Using
        Assert.Contains("Window: Sale", body)
        Assert.Contains("EmailID: asha@shop.example", body)
    End Sub
End Class
