Imports Google.Cloud.Firestore

Public Class fRegister
    ''' <summary>
    ''' Number of failed registration attempts on this form: an existing register number, a taken
    ''' username or a failed write each add one. The click handler closes the form when the count
    ''' reaches exactly 10.
    ''' </summary>
    Dim count As Integer = 0
    ''' <summary>
    ''' Re-entry guard for the async register click. It is set before the first await and cleared on
    ''' every exit path, so a second click during the awaits returns at once.
    ''' </summary>
    Dim loading As Boolean
    ''' <summary>
    ''' Rebuilt as a new dictionary on each CreateStudent call. Dictionary.Add throws on a duplicate
    ''' key, so reusing the previous attempt's map would fail.
    ''' </summary>
    Dim registerMap As Dictionary(Of String, Object)

    ''' <summary>
    ''' Closing this form brings the login form back. The successful path uses Hide rather than
    ''' Close, so it shows the login form itself.
    ''' </summary>
    Private Sub fRegister_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        fLogin.Show()
    End Sub

    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure, which moves focus to that
    ''' field. Hyphens are removed from the family name and given name before they are checked, so
    ''' hyphenated names pass.
    ''' </summary>
    Function CheckAvailable() As Boolean
        If Not MF.CheckMongolian(txtFamily.Text.Replace("-", "")) Then
            txtFamily.Focus()
            Return False
        End If
        If Not MF.CheckMongolian(txtName.Text.Replace("-", "")) Then
            txtName.Focus()
            Return False
        End If
        ' String.Count is the LINQ character count, so the register number must be exactly 10
        ' characters. Because of this check, the Substring calls that follow cannot run past the
        ' end.
        If Not txtRegister.Text.Count = 10 Then
            txtRegister.Focus()
            Return False
        End If
        ' A register number is split 2 + 8: the first two characters go to MF.CheckMongolian, and
        ' the last eight must be numeric.
        If Not MF.CheckMongolian(txtRegister.Text.Substring(0, 2)) Then
            txtRegister.Focus()
            Return False
        End If
        If Not IsNumeric(txtRegister.Text.Substring(2)) Then
            txtRegister.Focus()
            Return False
        End If
        ' Phone is accepted only as exactly 8 characters that IsNumeric accepts.
        If Not txtPhone.Text.Count = 8 Then
            txtPhone.Focus()
            Return False
        End If
        If Not IsNumeric(txtPhone.Text) Then
            txtPhone.Focus()
            Return False
        End If
        If Not MF.CheckUsername(txtUsername.Text) Then
            txtUsername.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub btnBrowse0_Click(sender As Object, e As EventArgs) Handles btnBrowse0.Click

    End Sub

    Private Sub fileUpload_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles fileUpload.FileOk

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears both the picture and the AccessibleName that Shown also resets together with it.
    ''' </summary>
    Private Sub btnClear0_Click(sender As Object, e As EventArgs) Handles btnClear0.Click
        picImage.AccessibleName = ""
        picImage.Image = Nothing
    End Sub

    Private Sub txtRegister_DoubleClick(sender As Object, e As EventArgs) Handles txtRegister.DoubleClick
        FS.CheckRegisterContainsId(txtRegister.Text)
    End Sub

    ''' <summary>
    ''' Validation runs in this order: the field format checks, then the password pair, then
    ''' register-number existence, then username existence, and finally the document write. Every
    ''' branch falls through to the shared code at the end, which re-enables the button.
    ''' </summary>
    Private Async Sub btnRegister_Click(sender As Object, e As EventArgs) Handles btnRegister.Click
        If loading Then Return

        btnRegister.Enabled = False
        loading = True
        If Not CheckAvailable() Then
            MsgBox("Та мэдээллээ зөв оруулна уу")
            btnRegister.Enabled = True
            loading = False
            Return
        End If

        If Not MF.CheckPassword(txtPassword1, txtPassword2) Then
            MsgBox("Таны оруулсан нууц үг тохирохгүй байна. Өөр нууц үг оруулна уу")
            txtPassword1.Focus()
            btnRegister.Enabled = True
            loading = False
            Return
        End If

        ' The register number is checked before the username. A match reveals lblPhone, whose text
        ' Shown loaded, and counts as a failed attempt.
        Dim exist As Boolean = Await FS.CheckRegisterContains(txtRegister.Text)
        If exist Then
            lblPhone.Visible = True
            MsgBox("Таны регистрийн дугаар дээр бүртгэл байгаа тул та нэвтрэх нэр болон нууц үгээрээ нэвтрэн орно уу? Хэрэв нэвтрэх нэр болон нууц үгээ санахгүй байгаа бол доорх дугаараар холбоо барина уу.")
            count = count + 1
        Else
            ' The username is lowercased here, matching the lowercased value that CreateStudent
            ' stores. Two names differing only in case therefore collide.
            Dim isExist As Boolean = Await FS.CheckUserNameExist(txtUsername.Text.ToLower)

            If isExist Then
                MsgBox("Энэ нэвтрэх нэрээр өөр хэрэглэгч бүртгүүлсэн байна.")
                count = count + 1
            Else
                ' The same SelectedIndex reads both FS.trainingSnapshot and
                ' AutoCompleteCustomSource. Shown fills both lists in one loop, so position i
                ' refers to the same training in each.
                Dim registered As Boolean = Await CreateStudent(FS.trainingSnapshot(cmbTrainings.SelectedIndex).ToDictionary, cmbTrainings.AutoCompleteCustomSource(cmbTrainings.SelectedIndex))
                If registered Then
                    ' Pre-fills the login form with the new credentials. Hide is used instead of
                    ' Close so FormClosed does not fire a second Show.
                    fLogin.txtUsername.Text = txtUsername.Text
                    fLogin.txtPassword.Text = txtPassword1.Text
                    MsgBox("Таны мэдээлэл амжилттай бүртгэгдлээ. Та регистрийн дугаар болон бүртгүүлсэн кодоороо нэвтрэн орно уу.")
                    Me.Hide()
                    fLogin.Show()
                Else
                    MsgBox("Бүртгэл амжилтгүй боллоо. Дахин оролдоно уу")
                    count = count + 1
                End If
            End If
        End If

        ' Only the tenth failure closes the form. The count goes up by one at a time and is never
        ' reset here, so it passes 10 only once.
        If count = 10 Then Me.Close()
        btnRegister.Enabled = True
        loading = False
    End Sub

    ''' <summary>
    ''' Builds the full document for a new registration from the form fields, blank or False
    ''' defaults, and the training's upload requirements. It writes the document and returns False
    ''' if the write throws, True otherwise. The wait cursor is cleared on both paths.
    ''' </summary>
    Public Async Function CreateStudent(_trainingMap As Dictionary(Of String, Object), _trainingID As String) As Task(Of Boolean)
        Me.UseWaitCursor = True

        registerMap = New Dictionary(Of String, Object)

        ' The lowercased username matches the lowercase lookup in the click handler.
        registerMap.Add("username", txtUsername.Text.ToLower)
        registerMap.Add("password", txtPassword1.Text)
        registerMap.Add("reason", "")
        registerMap.Add("agree", False)
        registerMap.Add("workDate", "")
        registerMap.Add("u0", False)
        registerMap.Add("u1", False)
        registerMap.Add("u2", False)
        registerMap.Add("u3", False)
        registerMap.Add("u4", False)
        registerMap.Add("requireEdu", False)
        registerMap.Add("requireExp", False)

        registerMap.Add("new", True)
        registerMap.Add("family", txtFamily.Text)
        registerMap.Add("name", txtName.Text)
        ' The register number is stored in upper case.
        registerMap.Add("register", txtRegister.Text.ToUpper)
        registerMap.Add("phone", txtPhone.Text)
        ' Gender is stored as 0 when rbMale is checked, and as 1 in every other case, including
        ' when neither option is checked.
        registerMap.Add("gender", If(rbMale.Checked, 0, 1))
        registerMap.Add("email", txtEmail.Text)
        registerMap.Add("facebook", txtFacebook.Text)
        registerMap.Add("facebookNote", txtFacebookNote.Text)
        registerMap.Add("code", txtCode.Text)
        ' A 17-digit timestamp: 4-digit year, then month, day, hour, minute, second, each 2
        ' digits, then 3 digits of milliseconds. InvariantCulture keeps the digits
        ' culture-independent, and the fixed width makes string order match time order.
        registerMap.Add("date", Now.ToString("yyyyMMddHHmmssfff", Globalization.CultureInfo.InvariantCulture))
        registerMap.Add("full", False)
        registerMap.Add("exam", False)
        registerMap.Add("school", "")
        registerMap.Add("profession", "")
        registerMap.Add("diplom", "")
        registerMap.Add("level", "")
        registerMap.Add("organization", "")
        registerMap.Add("position", "")
        registerMap.Add("note", "")
        registerMap.Add("education", "")
        registerMap.Add("experience", "")
        registerMap.Add("training", _trainingID)
        registerMap.Add("image", "")
        registerMap.Add("upload1", "")
        registerMap.Add("upload2", "")
        registerMap.Add("upload3", "")
        registerMap.Add("upload4", "")
        registerMap.Add("upload5", "")
        registerMap.Add("upload6", "")
        registerMap.Add("upload7", "")
        registerMap.Add("upload8", "")
        registerMap.Add("upload9", "")
        registerMap.Add("upload10", "")
        registerMap.Add("upload11", "")
        registerMap.Add("upload12", "")
        registerMap.Add("upload13", "")
        registerMap.Add("upload14", "")
        registerMap.Add("upload15", "")
        registerMap.Add("upload16", "")
        registerMap.Add("upload17", "")
        registerMap.Add("upload18", "")
        registerMap.Add("upload19", "")
        registerMap.Add("upload20", "")
        registerMap.Add("upload21", "")

        ' Every uploadDone flag starts False for a new registration.
        registerMap.Add("uploadDone0", False)
        registerMap.Add("uploadDone1", False)
        registerMap.Add("uploadDone2", False)
        registerMap.Add("uploadDone3", False)
        registerMap.Add("uploadDone4", False)
        registerMap.Add("uploadDone5", False)
        registerMap.Add("uploadDone6", False)
        registerMap.Add("uploadDone7", False)
        registerMap.Add("uploadDone8", False)
        registerMap.Add("uploadDone9", False)
        registerMap.Add("uploadDone10", False)
        registerMap.Add("uploadDone11", False)
        registerMap.Add("uploadDone12", False)
        registerMap.Add("uploadDone13", False)
        registerMap.Add("uploadDone14", False)
        registerMap.Add("uploadDone15", False)
        registerMap.Add("uploadDone16", False)
        registerMap.Add("uploadDone17", False)
        registerMap.Add("uploadDone18", False)
        registerMap.Add("uploadDone19", False)
        registerMap.Add("uploadDone20", False)
        registerMap.Add("uploadDone21", False)

        ' Each uploadRequireN copies the selected training's requireN entry through
        ' MF.GetMapValue, so the upload requirements are fixed at the moment of registration.
        registerMap.Add("uploadRequire0", MF.GetMapValue(_trainingMap, "require0"))
        registerMap.Add("uploadRequire1", MF.GetMapValue(_trainingMap, "require1"))
        registerMap.Add("uploadRequire2", MF.GetMapValue(_trainingMap, "require2"))
        registerMap.Add("uploadRequire3", MF.GetMapValue(_trainingMap, "require3"))
        registerMap.Add("uploadRequire4", MF.GetMapValue(_trainingMap, "require4"))
        registerMap.Add("uploadRequire5", MF.GetMapValue(_trainingMap, "require5"))
        registerMap.Add("uploadRequire6", MF.GetMapValue(_trainingMap, "require6"))
        registerMap.Add("uploadRequire7", MF.GetMapValue(_trainingMap, "require7"))
        registerMap.Add("uploadRequire8", MF.GetMapValue(_trainingMap, "require8"))
        registerMap.Add("uploadRequire9", MF.GetMapValue(_trainingMap, "require9"))
        registerMap.Add("uploadRequire10", MF.GetMapValue(_trainingMap, "require10"))
        registerMap.Add("uploadRequire11", MF.GetMapValue(_trainingMap, "require11"))
        registerMap.Add("uploadRequire12", MF.GetMapValue(_trainingMap, "require12"))
        registerMap.Add("uploadRequire13", MF.GetMapValue(_trainingMap, "require13"))
        registerMap.Add("uploadRequire14", MF.GetMapValue(_trainingMap, "require14"))
        registerMap.Add("uploadRequire15", MF.GetMapValue(_trainingMap, "require15"))
        registerMap.Add("uploadRequire16", MF.GetMapValue(_trainingMap, "require16"))
        registerMap.Add("uploadRequire17", MF.GetMapValue(_trainingMap, "require17"))
        registerMap.Add("uploadRequire18", MF.GetMapValue(_trainingMap, "require18"))
        registerMap.Add("uploadRequire19", MF.GetMapValue(_trainingMap, "require19"))
        registerMap.Add("uploadRequire20", MF.GetMapValue(_trainingMap, "require20"))
        registerMap.Add("uploadRequire21", MF.GetMapValue(_trainingMap, "require21"))

        Try
            Await FS.db.Collection("register").Document.SetAsync(registerMap)
        Catch ex As Exception
            Me.UseWaitCursor = False
            Return False
        End Try

        Me.UseWaitCursor = False
        Return True
    End Function

    ''' <summary>
    ''' Loads the contact phone first, then the training list, keeping the wait cursor on across
    ''' both awaits.
    ''' </summary>
    Private Async Sub fRegister_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        lblPhone.Visible = False
        picImage.AccessibleName = ""
        picImage.AccessibleDescription = ""
        Me.UseWaitCursor = True
        lblPhone.Text = Await FS.GetRegisterPhone()

        cmbTrainings.Items.Clear()
        cmbTrainings.AutoCompleteCustomSource.Clear()
        Dim isLoaded As Boolean = Await FS.LoadTraining()
        If isLoaded Then
            For i As Integer = 0 To FS.trainingSnapshot.Count - 1
                ' Each item is shown as its 1-based position, a period and the training's name
                ' entry; for example, index 0 becomes "1. " followed by the name. The matching
                ' document ID goes into AutoCompleteCustomSource at the same index.
                cmbTrainings.Items.Add((i + 1) & ". " & MF.GetMapValue(FS.trainingSnapshot(i).ToDictionary, "name"))
                cmbTrainings.AutoCompleteCustomSource.Add(FS.trainingSnapshot(i).Id)
            Next
            ' Selecting the first training gives the click handler a valid index from the start.
            cmbTrainings.SelectedIndex = 0
        Else
            ' When no training loads, the register button is disabled, so no registration can be
            ' attempted.
            btnRegister.Enabled = False
            MsgBox("Одоогоор бүртгэл авч байгаа сургалт байхгүй байна.")
        End If

        Me.UseWaitCursor = False
    End Sub
End Class
