Imports Google.Cloud.Firestore

''' <summary>
''' Keeps a student profile form in step with one Firestore document and writes the user's edits
''' back to it. LoadData attaches a single snapshot listener. Each snapshot replaces registerMap
''' and, through Invoke and a toggle of txtListener, makes SetValue refill the controls on the
''' form's thread. Saving, password change, image upload and image delete each send partial updates
''' to the same document, which the listener then echoes back. picImage.AccessibleName carries the
''' current image name, or a local path during upload, and is shared by the upload, delete and
''' timer-driven download paths.
''' </summary>
Public Class fGeneral
    ''' <summary>
    ''' Latest snapshot as a dictionary; it is Nothing until the first snapshot arrives, so an
    ''' earlier SetValue call throws inside its Try and closes fLogin.
    ''' </summary>
    Dim registerMap As Dictionary(Of String, Object)
    Dim loaded As Boolean
    Private FCL As FirestoreChangeListener
    Private docRef As DocumentReference
    Public Sub LoadData()
        ' Guard so repeated calls never attach a second listener to the same document.
        If loaded Then
            Return
        End If

        docRef = db.Collection(col).Document(studentDoc.Id)

        FCL = docRef.Listen(Sub(snapshot)

                                ' A missing document closes fLogin, marshalled through Invoke
                                ' because the form's controls must be touched on its own thread.
                                If Not snapshot.Exists Then
                                    Me.Invoke(Sub() fLogin.Close())
                                    Return
                                End If

                                registerMap = snapshot.ToDictionary
                                showChanges()
                            End Sub)

        loaded = True
    End Sub

    Private Sub showChanges()
        Me.Invoke(New MethodInvoker(AddressOf changeText))
    End Sub

    Private Sub changeText()
        ' Clearing first makes TextChanged fire on every snapshot; setting "changed" twice in a
        ' row would raise no event, and later updates would never reach SetValue.
        txtListener.Text = ""
        txtListener.Text = "changed"
    End Sub

    Private Sub txtListener_TextChanged(sender As Object, e As EventArgs) Handles txtListener.TextChanged
        If txtListener.Text = "changed" Then
            SetValue()
        End If
    End Sub

    Private Sub chkAccept0_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept0.CheckedChanged
        ' Only a user click gives the box focus, so a click is reverted to the document value kept
        ' in Tag, while SetValue's own assignments pass through unchanged.
        If chkAccept0.Focused Then
            chkAccept0.Checked = chkAccept0.Tag
        End If
        chkAccept0.ForeColor = If(chkAccept0.Checked, GetColor(0, 20, 0), Me.ForeColor)
    End Sub

    Public Sub SetValue()
        Try
            ' A snapshot without a "name" key, or no snapshot yet, is treated as an unusable
            ' account and closes the login form.
            If Not registerMap.Keys.Contains("name") Then
                fLogin.Close()
                Return
            End If
        Catch ex As Exception
            fLogin.Close()
            Return
        End Try

        txtUsername.Text = GetMapValue(registerMap, "username")
        txtOld.Text = ""
        txtNew1.Text = ""
        txtNew2.Text = ""
        ' The stored password is kept in AccessibleDescription so btnExchange_Click can compare
        ' the typed old password with it.
        txtOld.AccessibleDescription = GetMapValue(registerMap, "password")
        ' Each value is found by its key's position in Keys and read at that same position in
        ' Values, which relies on both collections enumerating in the same order.
        txtFamily.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("family"))
        txtName.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("name"))
        txtRegister.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("register"))
        txtPhone.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("phone"))

        ' Only "0" selects male; any other value selects female. btnSave_Click writes 0 or 1.
        If registerMap.Values(registerMap.Keys.ToList.IndexOf("gender")) = "0" Then
            rbMale.Checked = True
        Else
            rbFemale.Checked = True
        End If

        txtEmail.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("email"))
        txtFacebook.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("facebook"))
        txtFacebookNote.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("facebookNote"))
        txtNote.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("note"))
        chkFull.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("full"))

        fStudent.lblInfo.Text = txtName.Text & " " & txtFamily.Text & " (" & txtPhone.Text & ", " & txtRegister.Text & ")"

        ' Tag keeps the document's uploadDone0 flag for chkAccept0_CheckedChanged; once it is set,
        ' clearing and browsing for a new image are disabled.
        chkAccept0.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone0"))
        chkAccept0.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone0"))
        btnClear0.Enabled = Not chkAccept0.Checked
        btnBrowse0.Enabled = Not chkAccept0.Checked

        ' The picture is downloaded again only when the stored image name differs from the one
        ' shown: the old image is cleared and tmrImage starts the fetch.
        If picImage.AccessibleName <> registerMap.Values(registerMap.Keys.ToList.IndexOf("image")) Then
            picImage.Image = Nothing
            picImage.AccessibleName = registerMap.Values(registerMap.Keys.ToList.IndexOf("image"))
            picImage.AccessibleDescription = picImage.AccessibleName
            tmrImage.Start()
        End If

    End Sub

    ''' <summary>
    ''' Checks run in order and the first failing field gets focus. For example, register
    ''' "АБ12345678" passes with 10 characters, its first two checked by CheckMongolian and its
    ''' remaining 8 numeric; phone "99112233" passes with 8 numeric characters.
    ''' </summary>
    Public Function CheckAvailable() As Boolean
        If Not CheckMongolian(txtFamily.Text) Then
            txtFamily.Focus()
            Return False
        End If

        If Not CheckMongolian(txtName.Text) Then
            txtName.Focus()
            Return False
        End If

        ' The length check comes first so the Substring calls below cannot fail on shorter input.
        If Not txtRegister.Text.Count = 10 Then
            txtRegister.Focus()
            Return False
        End If

        If Not CheckMongolian(txtRegister.Text.Substring(0, 2)) Then
            txtRegister.Focus()
            Return False
        End If

        If Not IsNumeric(txtRegister.Text.Substring(2)) Then
            txtRegister.Focus()
            Return False
        End If

        If Not txtPhone.Text.Count = 8 Then
            txtPhone.Focus()
            Return False
        End If

        If Not IsNumeric(txtPhone.Text) Then
            txtPhone.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub btnBrowse0_Click(sender As Object, e As EventArgs) Handles btnBrowse0.Click
        ' Tag gets the button name minus "btnBrowse", which is "0" here; the rest of the work
        ' happens in fileUpload_FileOk.
        fileUpload.Tag = sender.Name.Replace("btnBrowse", "")
        fileUpload.Filter = "Image files (*.jpg, *.png)|*.jpg;*.png"
        fileUpload.ShowDialog()
    End Sub

    Private Async Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Not CheckAvailable() Then
            MsgBox("Та мэдээллээ зөв оруулна уу")
            Return
        End If

        Me.UseWaitCursor = True
        ' This local dictionary shadows the field. Only these keys are sent, so username,
        ' password, image and the other fields stay as stored. The register is upper-cased, and
        ' "new" is always set True.
        Dim registerMap As New Dictionary(Of String, Object)
        registerMap.Add("family", txtFamily.Text)
        registerMap.Add("name", txtName.Text)
        registerMap.Add("register", txtRegister.Text.ToUpper)
        registerMap.Add("phone", txtPhone.Text)
        registerMap.Add("gender", If(rbMale.Checked, 0, 1))
        registerMap.Add("email", txtEmail.Text)
        registerMap.Add("facebook", txtFacebook.Text)
        registerMap.Add("facebookNote", txtFacebookNote.Text)
        registerMap.Add("new", True)

        Try
            Await db.Collection(col).Document(studentDoc.Id).UpdateAsync(registerMap)
            MsgBox("Мэдээлэл амжилттай шинэчлэгдлээ.")
        Catch ex As Exception
            MsgBox("Мэдээлэл хадгалахад алдаа гарлаа. Дахин оролдоно уу")
        End Try

        Me.UseWaitCursor = False

    End Sub

    ''' <summary>
    ''' Expects AccessibleName to hold a local path and uploads it as "student_" plus the document
    ''' id plus the file name. On success AccessibleName keeps only the file name, and the document
    ''' gets that image name with u0 set True.
    ''' </summary>
    Private Async Sub UploadImage()
        If Not System.IO.File.Exists(picImage.AccessibleName) Then
            Return
        End If

        If Await SF.UploadAsync(picImage.AccessibleName, "student_" & studentDoc.Id & GetFileName(picImage.AccessibleName)) Then
            picImage.AccessibleName = GetFileName(picImage.AccessibleName)

            Try
                Dim registerMap As New Dictionary(Of String, Object)
                registerMap.Add("image", GetFileName(picImage.AccessibleName))
                registerMap.Add("u0", True)
                registerMap.Add("new", True)
                Await db.Collection(col).Document(studentDoc.Id).UpdateAsync(registerMap)
            Catch ex As Exception
                MsgBox("Мэдээлэл хадгалахад алдаа гарлаа. Дахин оролдоно уу")
                Return
            End Try

            MsgBox("Зураг хуулагдлаа.")
        Else
            MsgBox("Зураг хуулахад алдаа гарлаа.")
        End If
    End Sub

    Private Async Sub btnClear0_Click(sender As Object, e As EventArgs) Handles btnClear0.Click
        Await DeleteImage()
    End Sub

    ''' <summary>
    ''' Returns True when there is nothing to delete or the delete call finished, and False only
    ''' when an exception was caught. A False result from DeleteAsync leaves the picture and the
    ''' document untouched. Passing _update False skips clearing the document's image fields.
    ''' </summary>
    Private Async Function DeleteImage(Optional _update As Boolean = True) As Task(Of Boolean)
        If picImage.AccessibleName = Nothing Then
            Return True
        End If
        Try
            If Await SF.DeleteAsync(SF.bucket, "student_" & studentDoc.Id & GetFileName(picImage.AccessibleName)) Then
                If _update Then

                    Dim registerMap As New Dictionary(Of String, Object)
                    registerMap.Add("image", "")
                    registerMap.Add("u0", False)
                    registerMap.Add("new", True)
                    Await db.Collection(col).Document(studentDoc.Id).UpdateAsync(registerMap)
                End If

                picImage.AccessibleName = ""
                picImage.Image = Nothing
            End If
            Return True
        Catch ex As Exception
            MsgBox("Интернэт холболтоо шалгана уу")
            Return False
        End Try
    End Function

    Private Async Sub fileUpload_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles fileUpload.FileOk

        Try
            ' The chosen file is copied into the startup "images" folder, overwriting any file of
            ' the same name, and the dialog's FileName is pointed at that copy.
            System.IO.File.Copy(fileUpload.FileName, IO.Path.Combine(Application.StartupPath, "images", IO.Path.GetFileName(fileUpload.FileName)), True)
            fileUpload.FileName = IO.Path.Combine(Application.StartupPath, "images", IO.Path.GetFileName(fileUpload.FileName))
        Catch ex As Exception
            MsgBox("Зураг хуулагдсангүй")
            Exit Sub
        End Try

        ' The old stored image is removed without a document update, because UploadImage writes
        ' the new image name itself.
        Await DeleteImage(False)

        ' SetImage's return value becomes AccessibleName, which UploadImage then reads as the
        ' local path to upload. UploadImage is started without being awaited.
        picImage.AccessibleName = SetImage(fileUpload.FileName, picImage, True)
        UploadImage()

        Try
            System.IO.File.Delete(IO.Path.Combine(Application.StartupPath, "images", IO.Path.GetFileName(fileUpload.FileName)))
        Catch ex As Exception
        End Try
    End Sub

    Private Async Sub tmrImage_Tick(sender As Object, e As EventArgs) Handles tmrImage.Tick
        ' Stopping first makes each start from SetValue cause exactly one download.
        tmrImage.Stop()
        Me.UseWaitCursor = True
        Await ShowImage(picImage.AccessibleName, picImage, 0, lbl0)
        Me.UseWaitCursor = False
    End Sub


    ''' <summary>
    ''' Every download overwrites the same local file, "Student" plus _index plus ".jpg" in Images.
    ''' An empty name just clears the picture, and the function returns True on every path, errors
    ''' included.
    ''' </summary>
    Private Async Function ShowImage(_name As String, _pic As PictureBox, _index As Integer, _lbl As System.Windows.Forms.Label) As Task(Of Boolean)
        If _name = "" Then
            _pic.Image = Nothing
            Return True
        End If

        Try
            If Not System.IO.Directory.Exists(IO.Path.Combine(Application.StartupPath, "Images")) Then
                System.IO.Directory.CreateDirectory(IO.Path.Combine(Application.StartupPath, "Images"))
            End If

            If Await SF.DownloadAsync(SF.bucket, "student_" & studentDoc.Id & _name, IO.Path.Combine(Application.StartupPath, "Images", "Student" & _index & ".jpg"), _lbl) Then
                SetImage(IO.Path.Combine(Application.StartupPath, "Images", "Student" & _index & ".jpg"), _pic, False)
            Else
                _pic.Image = Nothing
            End If

        Catch ex As Exception
            MsgBox(_name)
        End Try
        Return True
    End Function

    Private Async Sub btnExchange_Click(sender As Object, e As EventArgs) Handles btnExchange.Click

        ' The typed old password is compared with the value SetValue stored. A successful update
        ' changes only "password", and the listener then refreshes the stored copy.
        If txtOld.Text <> txtOld.AccessibleDescription Then
            MsgBox("Хуучин нууц үг тохирохгүй байна")
            txtOld.Focus()
            Exit Sub
        End If

        If Not CheckPassword(txtNew1, txtNew2) Then
            MsgBox("Таны оруулсан нууц үг тохирохгүй байна. Өөр нууц үг оруулна уу")
            txtNew1.Focus()
            Exit Sub
        End If

        Try
            Await db.Collection(col).Document(studentDoc.Id).UpdateAsync("password", txtNew1.Text)
            MsgBox("Нууц үг амжилттай солигдлоо.")
            Exit Sub
        Catch ex As Exception
            MsgBox("Интернэт холболтоо шалгана уу.")
            Exit Sub
        End Try

    End Sub
End Class
