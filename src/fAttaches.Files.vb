' Uploads a local file named in a text box to storage and records it on the current student's
' database document, or deletes that stored file and, when asked, clears the record. The object
' name is "student_", then the student document's Id, then GetFileName of the box text, with no
' separator. The text box is the only link between the two routines, because DeleteFile rebuilds
' the object name from whatever the box holds. Failures are shown in message boxes rather than
' thrown.
Imports System.IO
Partial Public Class fAttaches
    Inherits System.Windows.Forms.Form

    Private Async Function DeleteFile(_update As Boolean, _flagKey As String, _nameKey As String, _txt As TextBox) As Task(Of Boolean)

        Dim deleted As Boolean
        Try
            deleted = Await SF.DeleteAsync(SF.bucket, "student_" + FS.studentDoc.Id + GetFileName(_txt.Text))

            If deleted = True Then
                ' With _update False, the database document is left as it is and only the box is
                ' cleared.
                If _update = True Then
                    Dim registerMap As New Dictionary(Of String, Object)
                    registerMap.Add(_nameKey, "")
                    registerMap.Add(_flagKey, False)
                    registerMap.Add("new", True)
                    Await FS.db.Collection(FS.col).Document(FS.studentDoc.Id).UpdateAsync(registerMap)
                End If
                ' The box is cleared only after a confirmed delete, so a failed delete leaves the
                ' name in place for a retry.
                _txt.Text = ""
            End If
        Catch ex As Exception
            MsgBox("Интернэт холболтоо шалгана уу")
            Return False
        End Try
        ' Returns True whether the delete succeeded or failed; False only when it threw.
        Return True
    End Function

    Private Async Sub UploadFile(_txt As TextBox, _flagKey As String, _nameKey As String)
        Try
            ' A path that does not exist is skipped silently, with no message.
            If File.Exists(_txt.Text) Then

                Dim uploaded As Boolean = Await SF.UploadAsync(_txt.Text, "student_" + FS.studentDoc.Id + GetFileName(_txt.Text))
                If uploaded = True Then
                    ' From here on the box holds only the file name, which DeleteFile needs to
                    ' rebuild the object name.
                    _txt.Text = GetFileName(_txt.Text)
                    Try
                        Dim registerMap As New Dictionary(Of String, Object)
                        registerMap.Add(_nameKey, GetFileName(_txt.Text))
                        ' An empty _flagKey sets only the file-name field.
                        If _flagKey <> "" Then
                            registerMap.Add(_flagKey, True)
                        End If

                        registerMap.Add("new", True)
                        Await FS.db.Collection(FS.col).Document(FS.studentDoc.Id).UpdateAsync(registerMap)
                    Catch ex As Exception
                        MsgBox("Мэдээлэл хадгалахад алдаа гарлаа. Дахин оролдоно уу")
                        Exit Sub
                    End Try
                    MsgBox("Амжилттай хуулагдлаа.")
                Else
                    MsgBox("Файл хуулахад алдаа гарлаа.")
                End If

            End If
        Catch ex As Exception
            MsgBox("Файл хуулахад алдаа гарлаа.")
        End Try
    End Sub
End Class
