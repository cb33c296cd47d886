''' <summary>
''' Logs in through frmLogin as the seeded admin: a wrong password shows the error and keeps the
''' form open, while the right one is answered with 500, stored as the Expenses row with OB 1, and
''' opens the main window.
''' </summary>
Public Class LoginTests
    <Fact>
    Public Sub SeededUserGetsInAndWrongPasswordStaysOut()
        FreshDatabase()
        Dim login As New frmLogin
        login.Show()
        login.UsernameTextBox.Text = "admin"
        login.PasswordTextBox.Text = "wrong"
        Answered(Sub() login.OK.PerformClick())
        Assert.Equal({"Please Enter Correct User name or Password "}, Messages)
        Assert.True(login.Visible)

        login.PasswordTextBox.Text = "admin"
        Answered(Sub() login.OK.PerformClick(), "500")
        Assert.Equal("admin", strUName)
        Assert.Equal("500", GetColumnData("Amount", "Expenses", "OB=1"))
        Dim main As mdiMain = Application.OpenForms.OfType(Of mdiMain).Single
        Assert.True(main.Visible)
        CloseMain(main)
    End Sub
End Class
