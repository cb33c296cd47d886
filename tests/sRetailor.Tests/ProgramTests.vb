' Programs: a job card (frmCallReport) saved and opened again for editing.
Public Class ProgramTests
    <Fact>
    Public Sub SavedJobCardOpensForEditing()
        FreshDatabase()
        Dim main As mdiMain = LogIn()
        Dim card As frmCallReport = Opened(Of frmCallReport)(main.lblJobCard)
        card.cmdAdd.PerformClick()
        card.txtName.Text = "ASHA"
        ' The time includes seconds, so the check below shows that the whole date and time survive
        ' the save.
        card.dtpLDate.Value = New Date(2013, 11, 1, 12, 16, 5)
        Answered(Sub() card.cmdSave.PerformClick())
        ' The saved card is the first row of the list, and it is focused before the double-click
        ' handler is called on it.
        card.lstProduct.Items(0).Focused = True
        Handle(card, "lstProduct_DoubleClick")
        Assert.Equal("ASHA", card.txtName.Text)
        Assert.Equal(New Date(2013, 11, 1, 12, 16, 5), card.dtpLDate.Value)
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub JobCardListShowsTheTotalAmount()
        FreshDatabase()
        SaveDetails("JobCard", "iCNo,wClientName,cAmount", "1~ASHA~100")
        SaveDetails("JobCard", "iCNo,wClientName,cAmount", "2~RAVI~50")
        Using card As New frmCallReport
            card.Show()
            ' The total is the sum of both cards' amounts, 100 and 50.
            Assert.Equal("150", card.lblTotalAmount.Text)
        End Using
    End Sub
End Class
