Public Class LoginTests
    <Fact>
    Public Sub RegistrationRefusesAMismatchedConfirmation()
        Screen.Fresh()
        Dim f As New LoginCreate
        f.Show()
        f.u1.Text = "ravi"
        f.pNew.Text = "one"
        f.pCon.Text = "two"
        f.OK.PerformClick()
        Assert.Equal("Wrong Confirm Password.", Screen.LastSaid())
    End Sub
End Class
