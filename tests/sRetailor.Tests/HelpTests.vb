' Help: the update notice that the main window reads from the UpdateUrl file, and a change request saved and mailed
' through the loopback mail servers (SMTP on port 25, POP3 on 110).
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
        LoopbackMail()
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
        ' the request is in the mailbox it is sent to
        Dim body As String = Mailbox("automail@mail.example").Select(Function(m) m.TextBody).Single(Function(b) b.Contains(change))
        Assert.Contains("Window: Sale", body)
        Assert.Contains("EmailID: asha@shop.example", body)
    End Sub
End Class
