' Downloads one of twenty-one attachment slots after the user confirms a destination in the
' fileDownload save dialog. The dialog's Tag, compared against the strings "1" to "21", selects
' which txtUploadN box supplies the name suffix. That suffix is appended to "student_" and
' FS.studentDoc.Id to form the object name. The name goes to SF.DownloadAsync together with
' SF.bucket, the chosen local path and lbl1. The awaited result is reported as success or failure
' in a message box. Every slot repeats the same guard, call and report, so changing the key format
' or the messages means editing all twenty-one branches alike.
Partial Class fAttaches
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the user confirms the save dialog, so fileDownload.FileName already holds the
    ''' destination path. Because this is an Async Sub, the handler returns to the dialog at the
    ''' first Await, so the dialog closes while the transfer is still running. Nothing sets
    ''' e.Cancel. If Tag matches none of the twenty-one strings, for example when it is Nothing, no
    ''' branch runs and nothing is shown.
    ''' </summary>
    Private Async Sub fileDownload_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles fileDownload.FileOk
        ' Worked example for slot 1: with Tag "1", FS.studentDoc.Id "42" and txtUpload1.Text
        ' "_cv.pdf", the object name becomes "student_42_cv.pdf". No separator is inserted, so any
        ' separator must already be part of the box's text.
        If fileDownload.Tag = "1" Then
            ' An empty box, or one whose text contains a backslash, ends the handler silently with
            ' no message, so the user sees nothing happen. Both tests are evaluated because Or
            ' does not short-circuit.
            If txtUpload1.Text = "" Or txtUpload1.Text.Contains("\") Then Exit Sub
            ' The awaited result decides the branch: True reports success and False falls to the
            ' error message. The same lbl1 is passed in this and every other branch rather than a
            ' per-slot label.
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload1.Text, fileDownload.FileName, lbl1) Then
                ' Success message followed on a new line by the destination path chosen in the
                ' dialog.
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                ' Reached whenever DownloadAsync yields False; the message gives no detail of the
                ' cause.
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "2" Then
            ' The same guard applies per slot, so a slot whose box is empty or holds a backslash
            ' path is skipped without any message.
            If txtUpload2.Text = "" Or txtUpload2.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload2.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "3" Then
            If txtUpload3.Text = "" Or txtUpload3.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload3.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "4" Then
            If txtUpload4.Text = "" Or txtUpload4.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload4.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "5" Then
            If txtUpload5.Text = "" Or txtUpload5.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload5.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "6" Then
            If txtUpload6.Text = "" Or txtUpload6.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload6.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "7" Then
            If txtUpload7.Text = "" Or txtUpload7.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload7.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "8" Then
            If txtUpload8.Text = "" Or txtUpload8.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload8.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "9" Then
            If txtUpload9.Text = "" Or txtUpload9.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload9.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "10" Then
            ' Tags are compared as whole strings, so "10" matches only this branch and is never
            ' confused with "1".
            If txtUpload10.Text = "" Or txtUpload10.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload10.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "11" Then
            If txtUpload11.Text = "" Or txtUpload11.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload11.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "12" Then
            If txtUpload12.Text = "" Or txtUpload12.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload12.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "13" Then
            If txtUpload13.Text = "" Or txtUpload13.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload13.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "14" Then
            If txtUpload14.Text = "" Or txtUpload14.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload14.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "15" Then
            If txtUpload15.Text = "" Or txtUpload15.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload15.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "16" Then
            If txtUpload16.Text = "" Or txtUpload16.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload16.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "17" Then
            If txtUpload17.Text = "" Or txtUpload17.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload17.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "18" Then
            If txtUpload18.Text = "" Or txtUpload18.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload18.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "19" Then
            If txtUpload19.Text = "" Or txtUpload19.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload19.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "20" Then
            If txtUpload20.Text = "" Or txtUpload20.Text.Contains("\") Then Exit Sub
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload20.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        ElseIf fileDownload.Tag = "21" Then
            ' Slot 21 is the last; a Tag past it falls through the End If with no download and no
            ' message.
            If txtUpload21.Text = "" Or txtUpload21.Text.Contains("\") Then Exit Sub
            ' The same key rule holds here: Tag "21" with Id "42" and text ".zip" gives
            ' "student_42.zip".
            If Await SF.DownloadAsync(SF.bucket, "student_" & FS.studentDoc.Id & txtUpload21.Text, fileDownload.FileName, lbl1) Then
                MsgBox("Амжилттай татагдлаа." & vbCrLf & fileDownload.FileName)
            Else
                MsgBox("Download хийхэд алдаа гарлаа.")
            End If
        End If
    End Sub

End Class
