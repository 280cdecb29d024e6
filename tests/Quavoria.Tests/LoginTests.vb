''' <summary>
''' Checks the sign-in, password change and registration screens. The two sign-in paths that end the
''' program run through Driver.Run in a separate process and are judged by the message lines they
''' print. The other checks drive the forms in-process through Screen: text is set, clicks are
''' performed, and the last message or the ruser and user_prinerel rows are compared. The
''' password-change checks set the shared uid before opening LoginChange, because the form checks
''' the old password against that user.
''' </summary>
Public Class LoginTests
    <Fact>
    Public Sub SigningInOpensTheMainMenuWhichEndsOnTheExpiryCheck()
        ' The first pair fails and the second is accepted. StartsWith is used because the expiry
        ' message that follows may carry more text.
        Dim said = Driver.Run("login", "dratetec", "wrong", "dratetec", "dratetec")
        Assert.Equal("Wrong Authentication.", said(0))
        Assert.StartsWith("Software Has Been Expired. Renew Immediately.", said(1))
        ' Exactly two lines means "Still running." never printed, so the expiry check ended the
        ' process.
        Assert.Equal(2, said.Length)
    End Sub

    <Fact>
    Public Sub TheThirdWrongTryEndsTheProgram()
        ' Three wrong pairs print only two messages, and "Still running." does not follow, so the
        ' third failure ends the program without a message.
        Dim said = Driver.Run("login", "x", "y", "dratetec", "", "nobody", "dratetec")
        Assert.Equal({"Wrong Authentication.", "Wrong Authentication."}, said)
    End Sub

    <Fact>
    Public Sub TheSignInShortcutsFillTheUserNameButNoPassword()
        Screen.Fresh()
        Dim f As New login
        f.Show()
        ' Double-clicking fills only the user name, and clicking the picture leaves the password
        ' empty.
        Screen.Raise(Part(Of TextBox)(f, "u1"), "DoubleClick")
        Assert.Equal({"dratetec", ""}, {Part(Of TextBox)(f, "u1").Text, Part(Of TextBox)(f, "pas").Text})
        Screen.Raise(Part(Of PictureBox)(f, "pictureBox1"), "Click")
        Assert.Equal("", Part(Of TextBox)(f, "pas").Text)
        ' Opera_type's picture fills "admin" with no password, so signing in straight away is
        ' refused.
        Dim o As New Opera_type
        o.Show()
        Screen.Raise(Part(Of PictureBox)(o, "pictureBox1"), "Click")
        Assert.Equal({"admin", ""}, {o.u1.Text, o.pas.Text})
        Part(Of Button)(o, "btn_Login").PerformClick()
        Assert.Equal("Wrong User Id./Pasword.", Screen.LastSaid())
    End Sub

    <Fact>
    Public Sub ChangingThePasswordStoresTheNewOne()
        Screen.Fresh()
        ' LoginChange checks the old password of whoever uid names, so it is set first.
        uid = "dratetec"
        Dim f As New LoginChange
        f.Show()
        f.pOld.Text = "dratetec"
        f.pNew.Text = "s3cret"
        f.pCon.Text = "s3cret"
        f.OK.PerformClick()
        Assert.Equal("Password Changed.", Screen.LastSaid())
        Assert.Equal("s3cret", Screen.Rows("select passwd from ruser where userid=?", "dratetec")(0)(0))
    End Sub

    <Fact>
    Public Sub ChangingThePasswordRefusesAWrongOldOneOrAMismatch()
        Screen.Fresh()
        uid = "dratetec"
        Dim f As New LoginChange
        f.Show()
        ' The old password is checked before the confirmation, and neither failure changes the
        ' stored password.
        f.pOld.Text = "guess"
        f.pNew.Text = "new"
        f.pCon.Text = "new"
        f.OK.PerformClick()
        Assert.Equal("Wrong Old Password.", Screen.LastSaid())
        f.pOld.Text = "dratetec"
        f.pCon.Text = "neu"
        f.OK.PerformClick()
        Assert.Equal("Wrong Confirm Password.", Screen.LastSaid())
        Assert.Equal("dratetec", Screen.Rows("select passwd from ruser where userid=?", "dratetec")(0)(0))
    End Sub

    <Fact>
    Public Sub RegistrationSavesANewUser()
        Screen.Fresh()
        Dim f As New LoginCreate
        f.Show()
        f.u1.Text = "ravi"
        f.pNew.Text = "pw"
        f.pCon.Text = "pw"
        f.uNam.Text = "Ravi Kumar"
        f.uPho.Text = "98300"
        f.uMail.Text = "ravi@example.com"
        f.OK.PerformClick()
        Assert.Equal("Successfully Created.", Screen.LastSaid())
        Dim row = Screen.Rows("select * from user_prinerel where userid=?", "ravi")(0)
        ' The first five columns hold the id, password, name, phone and mail, in the order the
        ' form fills them.
        Assert.Equal({"ravi", "pw", "Ravi Kumar", "98300", "ravi@example.com"}, row.ItemArray.Take(5).Select(Function(v) v.ToString()).ToArray())
    End Sub

    <Fact>
    Public Sub RegistrationResetClearsTheFieldsAndKeepsTheDialogOpen()
        Screen.Fresh()
        Dim f As New LoginCreate
        ' ShowDialog blocks, so the typing and the reset run from the Shown handler. Button1
        ' closes the dialog with Yes after clearing it.
        AddHandler f.Shown, Sub()
                                f.u1.Text = "ravi"
                                f.Button1.PerformClick()
                            End Sub
        Assert.Equal(DialogResult.Yes, f.ShowDialog())
        Assert.Equal("", f.u1.Text)
    End Sub

    <Fact>
    Public Sub RegistrationRefusesAMismatchAnEmptyIdAndATakenId()
        Screen.Fresh()
        Dim f As New LoginCreate
        f.Show()
        ' The checks come in order: mismatch, empty id, then an id already in user_prinerel. The
        ' single row shows none of these attempts inserted anything.
        f.u1.Text = "ravi"
        f.pNew.Text = "one"
        f.pCon.Text = "two"
        f.OK.PerformClick()
        Assert.Equal("Wrong Confirm Password.", Screen.LastSaid())
        f.pCon.Text = "one"
        f.u1.Text = ""
        f.OK.PerformClick()
        Assert.Equal("Wrong User Id.", Screen.LastSaid())
        Screen.Execute("insert into user_prinerel (userid, passwd) values (?,?)", "ravi", "x")
        f.u1.Text = "ravi"
        f.OK.PerformClick()
        Assert.Equal("User Id - Already Present.", Screen.LastSaid())
        Assert.Equal(1, Screen.Rows("select * from user_prinerel").Count)
    End Sub
End Class
