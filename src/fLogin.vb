''' <summary>
''' A login form that calls FS.ConnectDatabase on load. The login button stays disabled while
''' FS.CheckStudent runs with the lowercased user name. A result of 1 hides the form and shows
''' fStudent, while 0 and any other value each show their own message; register hides the form and
''' opens fRegister.
''' </summary>
Public Class fLogin
    ' The production account's key is not in this repository, so the test account is used.
    Public mainAccount As Boolean = False

    Private Sub fLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FS.ConnectDatabase()
    End Sub

    Private Async Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        btnLogin.Enabled = False
        Select Case Await FS.CheckStudent(txtUsername.Text.ToLower, txtPassword.Text)
            Case 1
                Me.Hide()
                fStudent.Show()
            Case 0
                MsgBox("Нэвтрэх нэр эсвэл нууц үг буруу байна.")
            Case Else
                MsgBox("Интернэт холболтоо шалгана уу")
        End Select
        btnLogin.Enabled = True
    End Sub

    Private Sub btnRegister_Click(sender As Object, e As EventArgs) Handles btnRegister.Click
        Me.Hide()
        fRegister.Show()
    End Sub
End Class
