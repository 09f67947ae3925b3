Imports System.IO

Public Class AttachmentTests
    ''' <summary>
    ''' Logs in as the seeded student, opens the attachments page and waits until slot 1 shows
    ''' diplom.pdf, which means the stored record has reached the page, then returns that same form
    ''' for the test to drive.
    ''' </summary>
    Private Shared Function Page() As TestStudent.fAttaches
        LogIn("bold01", "secret1")
        Forms.fStudent.btnAttaches.PerformClick()
        Pump(Function() Forms.fAttaches.txtUpload1.Text = "diplom.pdf")
        Return Forms.fAttaches
    End Function

    Private Shared Function LocalFile(name As String, text As String) As String
        ' Each call makes its own folder under the temp path, named by a new GUID in "N" form, so
        ' two files of the same name never collide and the path ends in exactly the given name,
        ' which is the name the upload stores for the slot.
        Dim file = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "hgen-" & Guid.NewGuid.ToString("N"))).FullName, name)
        IO.File.WriteAllText(file, text)
        Return file
    End Function

    <Fact>
    Sub SlotsShowNameAcceptedAndRequiredState()
        Ui.Run(Sub()
                   Dim f = Page()
                   Assert.Equal("unemleh.jpg", f.txtUpload2.Text)
                   ' chkRequire1 holds the focus while loading, and a focused box is put back to its Tag.
                   Assert.True(f.chkAccept1.Checked AndAlso f.chkAccept2.Checked AndAlso f.chkRequire1.Checked AndAlso f.chkRequire2.Checked)
                   ' A slot with a stored, accepted file has its browse and clear buttons off,
                   ' while the empty slot 3 is unchecked and keeps both on.
                   Assert.False(f.btnBrowse2.Enabled OrElse f.btnClear2.Enabled)
                   Assert.Equal("", f.txtUpload3.Text)
                   Assert.False(f.chkAccept3.Checked OrElse f.chkRequire3.Checked)
                   Assert.True(f.btnBrowse3.Enabled AndAlso f.btnClear3.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub FileUploadedToASlotIsDownloadedAndCleared()
        Ui.Run(Sub()
                   Dim f = Page()
                   Choose(f.btnBrowse3, f.fileUpload, LocalFile("a.pdf", "the pdf"))
                   ' The upload is done only once this message appears, so the record is read
                   ' after the Pump and not right after the click.
                   Pump(Function() Messages.Contains("Амжилттай хуулагдлаа."))
                   Dim d = Doc("student", "student1")
                   ' The record keeps only the bare file name in upload3, with its folder dropped,
                   ' and sets u3 to True.
                   Assert.Equal({"a.pdf", "True"}, {d("upload3"), d("u3").ToString})
                   Assert.Equal("a.pdf", f.txtUpload3.Text)

                   ' A fresh, unique target path so the downloaded text can be compared with what
                   ' was uploaded.
                   Dim target = Path.Combine(Path.GetTempPath(), "hgen-" & Guid.NewGuid.ToString("N") & ".pdf")
                   Choose(f.btnDownload3, f.fileDownload, target)
                   Pump(Function() Messages.Contains("Амжилттай татагдлаа." & vbCrLf & target))
                   Assert.Equal("the pdf", File.ReadAllText(target))
                   ' diplom.pdf is named in the record but was never stored.
                   Choose(f.btnDownload1, f.fileDownload, target & "1")
                   Pump(Function() Messages.Contains("Download хийхэд алдаа гарлаа."))
                   Assert.False(File.Exists(target & "1"))

                   ' Clear empties both the record's name and the text box, and sets u3 back to
                   ' False.
                   f.btnClear3.PerformClick()
                   Pump(Function() Doc("student", "student1")("upload3").ToString = "" AndAlso f.txtUpload3.Text = "")
                   Assert.Equal(False, Doc("student", "student1")("u3"))
                   ' Stored objects are keyed as "student_" plus the document id plus the file
                   ' name, here student_student1a.pdf; the download failing after Clear shows the
                   ' stored object is gone as well as the name.
                   Assert.False(Wait(SF.DownloadAsync(SF.bucket, "student_student1a.pdf", target, f.lbl1)))
               End Sub)
    End Sub

    <Fact>
    Sub SaveWritesTheNamesAndUploadsAFileStillGivenByPath()
        Ui.Run(Sub()
                   Dim f = Page()
                   ' What a failed upload leaves in its slot: the local path.
                   f.txtUpload5.Text = LocalFile("b.pdf", "the other pdf")
                   f.btnSave.Visible = True ' the designer hides it
                   f.btnSave.PerformClick()
                   ' Save swaps a path left in a slot for its bare name once that file is
                   ' uploaded, so waiting for "b.pdf" waits for the upload to finish.
                   Pump(Function() f.txtUpload5.Text = "b.pdf")
                   Dim d = Doc("student", "student1")
                   ' Names already in the record are written back unchanged, and an empty slot is
                   ' stored as an empty string.
                   Assert.Equal({"diplom.pdf", "unemleh.jpg", "b.pdf", ""}, {d("upload1"), d("upload2"), d("upload5"), d("upload6")})
                   Dim back = Path.GetTempFileName()
                   Assert.True(Wait(SF.DownloadAsync(SF.bucket, "student_student1b.pdf", back, f.lbl1)))
                   Assert.Equal("the other pdf", File.ReadAllText(back))
               End Sub)
    End Sub

    <Fact>
    Sub GetFileNameTakesTheNameOffAPathOfThisMachine()
        ' A path using this machine's "/" separator gives its last part, a bare name comes back as
        ' is, and Nothing gives an empty string rather than Nothing.
        Assert.Equal("a.pdf", MF.GetFileName("/tmp/x/a.pdf"))
        Assert.Equal("a.pdf", MF.GetFileName("a.pdf"))
        Assert.Equal("", MF.GetFileName(Nothing))
    End Sub
End Class
