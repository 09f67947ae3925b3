Imports System.Drawing
Imports System.IO

Public Class GeneralTests
    ''' <summary>
    ''' Waits until the username shows bold01, meaning the stored record has reached the page, then
    ''' returns that form.
    ''' </summary>
    Private Shared Function Page() As TestStudent.fGeneral
        LogIn("bold01", "secret1")
        Forms.fStudent.btnGeneral.PerformClick()
        Pump(Function() Forms.fGeneral.txtUsername.Text = "bold01")
        Return Forms.fGeneral
    End Function

    Private Shared Function Picture(name As String, width As Integer, height As Integer) As String
        ' Writes a solid PNG of the given size into its own GUID-named temp folder, so the path
        ' ends in exactly the given name; Using disposes both the bitmap and the graphics after
        ' saving.
        Dim file = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "hgen-" & Guid.NewGuid.ToString("N"))).FullName, name)
        Using b As New Bitmap(width, height), g = Graphics.FromImage(b)
            g.Clear(Color.SteelBlue)
            b.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    <Fact>
    Sub ShowsTheStudentAndFollowsChangesToTheRecord()
        Ui.Run(Sub()
                   Dim f = Page()
                   Assert.Equal({"Бат", "Болд", "УБ99112233", "88112233", "bold.bat"}, {f.txtFamily.Text, f.txtName.Text, f.txtRegister.Text, f.txtPhone.Text, f.txtEmail.Text})
                   Assert.True(f.rbMale.Checked)
                   ' The store write is not awaited. Both the page and the main window's info
                   ' line, "name family (phone, register)", follow the record.
                   FS.db.Collection("student").Document("student1").UpdateAsync("phone", "99887766")
                   Pump(Function() f.txtPhone.Text = "99887766")
                   Assert.Equal("Болд Бат (99887766, УБ99112233)", Forms.fStudent.lblInfo.Text)
               End Sub)
    End Sub

    <Fact>
    Sub SaveRefusesAWrongFieldAndStoresAGoodEdit()
        Ui.Run(Sub()
                   Dim f = Page()
                   ' One field at a time gets a bad value ("Bold12" for the names and register,
                   ' seven digits for the phone) and is then restored, so exactly one field is
                   ' wrong on each Save.
                   For Each bad In {f.txtFamily, f.txtName, f.txtRegister, f.txtPhone}
                       Dim good = bad.Text
                       bad.Text = If(bad Is f.txtPhone, "8811223", "Bold12")
                       f.btnSave.PerformClick()
                       Pump(Function() Messages.Count > 0)
                       Assert.Equal("Та мэдээллээ зөв оруулна уу", Messages(0))
                       Messages.Clear()
                       bad.Text = good
                   Next
                   ' "new" is still False, so none of the refused Saves wrote the record.
                   Assert.Equal(False, Doc("student", "student1")("new"))
                   f.txtPhone.Text = "99001122"
                   ' A lower-case register is accepted and stored upper-cased. The female button
                   ' stores gender 1, and new becomes True.
                   f.txtRegister.Text = "уб99112233"
                   f.rbFemale.Checked = True
                   f.btnSave.PerformClick()
                   Pump(Function() Messages.Contains("Мэдээлэл амжилттай шинэчлэгдлээ."))
                   Dim d = Doc("student", "student1")
                   Assert.Equal({"99001122", "УБ99112233", "1", "True"}, {d("phone"), d("register"), d("gender").ToString, d("new").ToString})
               End Sub)
    End Sub

    <Fact>
    Sub PasswordChangeChecksTheOldOneAndTheNewOneTwice()
        Ui.Run(Sub()
                   Dim f = Page()
                   ' First a wrong old password, then the right one with new passwords that
                   ' differ. Each is refused with its own message, and the stored password stays
                   ' secret1.
                   f.txtOld.Text = "wrong" : f.txtNew1.Text = "newpass1" : f.txtNew2.Text = "newpass1"
                   f.btnExchange.PerformClick()
                   f.txtOld.Text = "secret1" : f.txtNew2.Text = "newpass2"
                   f.btnExchange.PerformClick()
                   Assert.Equal({"Хуучин нууц үг тохирохгүй байна", "Таны оруулсан нууц үг тохирохгүй байна. Өөр нууц үг оруулна уу"}, Messages)
                   Assert.Equal("secret1", Doc("student", "student1")("password"))
                   f.txtNew2.Text = "newpass1"
                   f.btnExchange.PerformClick()
                   Pump(Function() Messages.Contains("Нууц үг амжилттай солигдлоо."))
                   Assert.Equal("newpass1", Doc("student", "student1")("password"))
                   ' After the change the old-password box is emptied and its
                   ' AccessibleDescription holds the new password.
                   Pump(Function() f.txtOld.AccessibleDescription = "newpass1" AndAlso f.txtOld.Text = "")
               End Sub)
    End Sub

    <Fact>
    Sub ChosenPhotoIsResizedUploadedAndCleared()
        Ui.Run(Sub()
                   ' The folder is made first, so the later check that face1.png is not left in it
                   ' does not pass merely because the folder is missing.
                   Directory.CreateDirectory(Path.Combine(Application.StartupPath, "images"))
                   Dim f = Page()
                   Choose(f.btnBrowse0, f.fileUpload, Picture("face1.png", 400, 600))
                   Pump(Function() Messages.Contains("Зураг хуулагдлаа."))
                   Dim d = Doc("student", "student1")
                   Assert.Equal({"face1.png", "True"}, {d("image"), d("u0").ToString})
                   Assert.False(File.Exists(Path.Combine(Application.StartupPath, "images", "face1.png")))
                   Dim back = Path.GetTempFileName()
                   Assert.True(Wait(SF.DownloadAsync(SF.bucket, "student_student1face1.png", back, f.lbl0)))
                   Using stored = Image.FromFile(back)
                       ' The 400x600 picture is stored at 177x265 and shown at the same size,
                       ' which roughly keeps its 1.5 ratio (265/177 ≈ 1.497).
                       Assert.Equal(New Size(177, 265), stored.Size)
                   End Using
                   Assert.Equal(New Size(177, 265), f.picImage.Image.Size)

                   f.btnClear0.PerformClick()
                   ' Clear empties the record's image name and the picture box and sets u0 to
                   ' False; the failed download below shows the stored copy is gone too.
                   Pump(Function() Doc("student", "student1")("image").ToString = "" AndAlso f.picImage.Image Is Nothing)
                   Assert.Equal(False, Doc("student", "student1")("u0"))
                   Assert.False(Wait(SF.DownloadAsync(SF.bucket, "student_student1face1.png", back, f.lbl0)))
               End Sub)
    End Sub

    <Fact>
    Sub StoredPhotoIsShownFromStorage()
        Ui.Run(Sub()
                   ' The stored key follows the same "student_" plus id plus file name pattern
                   ' that the page uses for its downloads.
                   Assert.True(Wait(SF.UploadAsync(Picture("face2.png", 100, 50), "student_student1face2.png")))
                   FS.db.Collection("student").Document("student1").UpdateAsync("image", "face2.png")
                   Dim shown = Path.Combine(Application.StartupPath, "Images", "Student0.jpg")
                   ' The local copy is deleted first, so finding it afterwards shows the page
                   ' downloaded the photo from storage to that path.
                   File.Delete(shown)
                   Dim f = Page()
                   Pump(Function() f.picImage.Image IsNot Nothing)
                   Assert.Equal(New Size(100, 50), f.picImage.Image.Size)
                   Assert.True(File.Exists(shown))
               End Sub)
    End Sub
End Class
