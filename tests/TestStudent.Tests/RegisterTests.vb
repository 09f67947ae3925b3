Imports System.Reflection

Public Class RegisterTests
    ''' <summary>
    ''' The generic refusal shared by every invalid-field case below.
    ''' </summary>
    Const Wrong = "Та мэдээллээ зөв оруулна уу"

    ''' <summary>Opens fRegister from fLogin, as the Бүртгүүлэх button does, and waits for its data.</summary>
    Private Function OpenRegister() As fRegister
        Forms.fLogin.Show()
        Forms.fLogin.btnRegister.PerformClick()
        Dim f = Forms.fRegister
        ' SelectedIndex reaches 0 only after the trainings have been put into the combo box, so it
        ' marks the form as loaded.
        Pump(Function() f.cmbTrainings.SelectedIndex = 0)
        Return f
    End Function

    ''' <summary>
    ''' Values that pass every check, including a lowercase register number and a username with a
    ''' space, which the next test expects to come back uppercased and stripped.
    ''' </summary>
    Private Sub FillGoodForm(f As fRegister)
        f.txtFamily.Text = "Бат-Эрдэнэ"
        f.txtName.Text = "Дорж"
        f.txtRegister.Text = "ус01020304"
        f.txtPhone.Text = "99112233"
        f.txtUsername.Text = "Dorj 01"
        f.txtPassword1.Text = "secret3"
        f.txtPassword2.Text = "secret3"
    End Sub

    ''' <summary>Clicks Бүртгүүлэх and returns the message it shows.</summary>
    Private Function Register(f As fRegister) As String
        ' The count before the click makes Messages(n) the message from this click, even after
        ' earlier refusals in the same test.
        Dim n = Messages.Count
        f.btnRegister.PerformClick()
        ' Waiting for the button to be enabled again means the handler has finished, not merely
        ' shown its message.
        Pump(Function() Messages.Count > n AndAlso f.btnRegister.Enabled)
        Return Messages(n)
    End Function

    <Fact>
    Sub NewApplicantRegistersAndTheLoginBoxesAreFilled()
        Ui.Run(Sub()
                   Dim f = OpenRegister()
                   ' The contact phone label is filled while the form loads, from the admin phone
                   ' document read in PhoneAndOpenTrainingsAreRead.
                   Assert.Equal("77001122", f.lblPhone.Text)
                   ' Each open training appears numbered from 1, in document order.
                   Assert.Equal({"1. " & Doc("training", "training1")("name").ToString, "2. " & Doc("training", "training2")("name").ToString},
                                f.cmbTrainings.Items.Cast(Of String))
                   FillGoodForm(f)
                   f.btnRegister.PerformClick()
                   ' Success hides fRegister and shows fLogin again, so that visibility ends the
                   ' wait.
                   Pump(Function() Forms.fLogin.Visible)
                   Assert.Equal("Таны мэдээлэл амжилттай бүртгэгдлээ. Та регистрийн дугаар болон бүртгүүлсэн кодоороо нэвтрэн орно уу.", Messages.Single())
                   Assert.False(f.Visible)
                   ' The space is dropped from the username copied back ("Dorj 01" becomes
                   ' "Dorj01"), while the stored record holds it in lowercase.
                   Assert.Equal("Dorj01", Forms.fLogin.txtUsername.Text)
                   Assert.Equal("secret3", Forms.fLogin.txtPassword.Text)
                   Dim stored = FS.db.Collection("register").WhereEqualTo("username", "dorj01").GetSnapshotAsync().Result.Single().ToDictionary()
                   Assert.Equal("secret3", stored("password"))
                   ' The register number typed in lowercase is stored uppercased.
                   Assert.Equal("УС01020304", stored("register"))
                   Assert.Equal("Бат-Эрдэнэ", stored("family"))
                   Assert.Equal("training1", stored("training"))
                   Assert.Equal({False, True, True, False}, {stored("uploadRequire0"), stored("uploadRequire1"), stored("uploadRequire2"), stored("uploadRequire3")})
               End Sub)
    End Sub

    <Fact>
    Sub BadFieldsDifferentPasswordsAndTakenRegisterOrUsernameAreRefused()
        Ui.Run(Sub()
                   Dim f = OpenRegister()
                   ' Nothing filled in yet, so the empty form gets the generic refusal.
                   Assert.Equal(Wrong, Register(f))
                   FillGoodForm(f)
                   ' A Latin family name fails the Cyrillic-letter rule.
                   f.txtFamily.Text = "Bat"
                   Assert.Equal(Wrong, Register(f))
                   FillGoodForm(f)
                   ' A letter among the trailing digits makes the register number invalid.
                   f.txtRegister.Text = "УС0102030A"
                   Assert.Equal(Wrong, Register(f))
                   FillGoodForm(f)
                   f.txtPassword2.Text = "secret4"
                   Assert.Equal("Таны оруулсан нууц үг тохирохгүй байна. Өөр нууц үг оруулна уу", Register(f))
                   FillGoodForm(f)
                   ' This number is held by an existing record, so the refusal names it and the
                   ' contact phone label is shown.
                   f.txtRegister.Text = "уб99112233"
                   Assert.StartsWith("Таны регистрийн дугаар дээр бүртгэл байгаа", Register(f))
                   Assert.True(f.lblPhone.Visible)
                   FillGoodForm(f)
                   ' An existing user's name typed in a different case is still refused.
                   f.txtUsername.Text = "Bold01"
                   Assert.Equal("Энэ нэвтрэх нэрээр өөр хэрэглэгч бүртгүүлсэн байна.", Register(f))
                   ' After all these refusals the register collection still holds only its one
                   ' seeded record, so nothing was written.
                   Assert.Equal(1, FS.db.Collection("register").GetSnapshotAsync().Result.Count)
                   Assert.True(f.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub FailedSaveShowsItsMessageAndKeepsTheForm()
        Ui.Run(Sub()
                   Dim f = OpenRegister()
                   FillGoodForm(f)
                   ' Offline replaces the data file with a directory, so the save fails and its
                   ' own failure message is expected.
                   Offline(Sub() Assert.Equal("Бүртгэл амжилтгүй боллоо. Дахин оролдоно уу", Register(f)))
                   Assert.True(f.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub ClosedRegistrationShowsItsMessageAndCloses()
        Ui.Run(Sub()
                   ' Setting available to False in the admin phone document makes the register
                   ' click close both forms with a message instead of opening fRegister.
                   FS.db.Collection("admin").Document("phone").UpdateAsync("available", False).Wait()
                   Dim login = Forms.fLogin
                   login.Show()
                   ' References are taken before the click so their disposal can be observed;
                   ' My.Forms would hand out a new instance once the old one is disposed.
                   Dim f = Forms.fRegister
                   login.btnRegister.PerformClick()
                   Pump(Function() f.IsDisposed AndAlso login.IsDisposed)
                   Assert.Equal("Одоогоор бүртгэл хийгдээгүй байгаа тул та дараа бүртгэл идэвхжсэн үед бүртгүүлнэ үү", Messages.Single())
               End Sub)
    End Sub

    <Fact>
    Sub DoubleClickOnTheRegisterBoxListsWhoHoldsTheNumber()
        Ui.Run(Sub()
                   ' A draft record holding the same number in uppercase, so the number is held in
                   ' two collections.
                   FS.db.Collection("draft").Document("draft1").SetAsync(New Dictionary(Of String, Object) From {{"register", "УБ99112233"}}).Wait()
                   Dim f = OpenRegister()
                   f.txtRegister.Text = "уб99112233"
                   ' OnDoubleClick is protected, so reflection raises the DoubleClick event as a
                   ' real double click would.
                   GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txtRegister, {EventArgs.Empty})
                   Pump(Function() Messages.Count = 2)
                   ' One message per holder, given as collection then document id, the student
                   ' record before the draft.
                   Assert.Equal({"student student1", "draft draft1"}, Messages)
               End Sub)
    End Sub

    <Fact>
    Sub LookupsSearchStudentRegisterAndDraft()
        Ui.Run(Sub()
                   FS.db.Collection("draft").Document("draft1").SetAsync(New Dictionary(Of String, Object) From {
                       {"username", "tuya01"}, {"password", "secret4"}, {"register", "ДА97010203"}}).Wait()
                   ' The credentials match only the draft record: the result is 1 and col and
                   ' studentQuery are expected to point at it.
                   Assert.Equal(1, FS.CheckStudent("tuya01", "secret4").Result)
                   Assert.Equal("draft", FS.col)
                   Assert.Equal("draft1", FS.studentQuery(0).Id)
                   ' A wrong password for the same username gives 0.
                   Assert.Equal(0, FS.CheckStudent("tuya01", "secret1").Result)
                   ' Numbers in either case, from student, register and draft records, all count
                   ' as taken; the new applicant's number does not.
                   For Each number In {"уб99112233", "АБ98051566", "да97010203"}
                       Assert.True(FS.CheckRegisterContains(number).Result, number)
                   Next
                   Assert.False(FS.CheckRegisterContains("УС01020304").Result)
                   ' Usernames from all three collections count as existing; the new one does not.
                   For Each name In {"bold01", "saraa01", "tuya01"}
                       Assert.True(FS.CheckUserNameExist(name).Result, name)
                   Next
                   Assert.False(FS.CheckUserNameExist("dorj01").Result)
               End Sub)
    End Sub

    <Fact>
    Sub PhoneAndOpenTrainingsAreRead()
        Ui.Run(Sub()
                   Assert.Equal("77001122", FS.GetRegisterPhone().Result)
                   ' Reading the phone is expected to leave fRegister's button enabled.
                   Assert.True(Forms.fRegister.btnRegister.Enabled)
                   Assert.True(FS.LoadTraining().Result)
                   Assert.Equal({"training1", "training2"}, FS.trainingSnapshot.Documents.Select(Function(d) d.Id))
                   ' With the phone document gone and both trainings set to done = False, the
                   ' phone read returns the connection text and no training loads, all without a
                   ' message box.
                   FS.db.Collection("admin").Document("phone").DeleteAsync().Wait()
                   For Each id In {"training1", "training2"}
                       FS.db.Collection("training").Document(id).UpdateAsync("done", False).Wait()
                   Next
                   Assert.Equal("Интернэт холболтоо шалгана уу", FS.GetRegisterPhone().Result)
                   Assert.False(FS.LoadTraining().Result)
                   Assert.Empty(Messages)
               End Sub)
    End Sub
End Class
