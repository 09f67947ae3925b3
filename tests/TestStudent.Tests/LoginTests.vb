''' <summary>
''' Drives the login form as a user would, each test on its own UI thread and a fresh seed copy.
''' Each test checks which collection the account is found in, what the main window shows, and that
''' a wrong password only yields a message box.
''' </summary>
Public Class LoginTests
    <Fact>
    Sub ApprovedStudentLogsInAndEveryPageLoads()
        Ui.Run(Sub()
                   LogIn("Bold01", "secret1")
                   Assert.Equal("student", FS.col)
                   ' The info label must begin with the name stored in the student record,
                   ' whatever text follows it.
                   Assert.StartsWith(Doc("student", "student1")("name").ToString, Forms.fStudent.lblInfo.Text)
                   Assert.False(Forms.fLogin.Visible)
                   ' The username box is filled after login finishes, so Pump waits; the
                   ' mixed-case input is expected back in lowercase.
                   Pump(Function() Forms.fGeneral.txtUsername.Text = "bold01")
                   Assert.Equal(CLng(Now.ToString("yyMMdd")), Doc("student", "student1")("last"))
               End Sub)
    End Sub

    <Fact>
    Sub RegisteredApplicantLogsInFromTheRegisterCollection()
        Ui.Run(Sub()
                   LogIn("saraa01", "secret2")
                   Assert.Equal("register", FS.col)
                   Assert.Equal("register1", FS.studentDoc.Id)
                   ' Approved, the record leaves the register collection: the program closes.
                   Dim main = Forms.fLogin
                   ' The delete is not awaited: Pump keeps the UI thread running so the change can
                   ' reach the program and the login form can be disposed.
                   FS.db.Collection("register").Document("register1").DeleteAsync()
                   Pump(Function() main.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Sub WrongPasswordShowsAMessageAndOpensNothing()
        Ui.Run(Sub()
                   Forms.fLogin.Show()
                   Forms.fLogin.txtUsername.Text = "bold01"
                   Forms.fLogin.txtPassword.Text = "wrong"
                   Forms.fLogin.btnLogin.PerformClick()
                   ' Message boxes are caught by the Ui timer every 50 ms, so the click returns
                   ' before any text is recorded.
                   Pump(Function() Messages.Count > 0)
                   Assert.Equal("Нэвтрэх нэр эсвэл нууц үг буруу байна.", Messages(0))
                   Assert.False(Forms.fStudent.Visible)
               End Sub)
    End Sub
End Class
