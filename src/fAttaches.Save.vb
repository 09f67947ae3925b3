' Saves the current student's attachment list when the Save button is clicked. The values
' MF.GetFileName gives for the 21 upload boxes are written to fields upload1 to upload21 of the
' student's Firestore document. Then each box whose text names an existing local file is passed to
' SF.UploadAsync. Both steps read FS.studentDoc, so a student document must be loaded before this
' form is saved. A box whose upload reports success is rewritten to the short name, which is the
' same value already stored in Firestore.
Imports System.IO
Imports Google.Cloud.Firestore
Imports Google.Cloud.Storage.V1
Partial Public Class fAttaches
    Inherits Form

    ''' <summary>
    ''' The Firestore write and the uploads run one after another. Each Await hands control back to
    ''' the form, so the window stays responsive while the work is in progress.
    ''' </summary>
    Private Async Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        ' Keys upload1 through upload21 match the box numbers one to one, and Add throws on a
        ' duplicate key, so each key must appear once. Every box is put in the map, so the
        ' Firestore fields are set whether or not the matching file uploads later.
        Dim registerMap As New Dictionary(Of String, Object)
        registerMap.Add("upload1", MF.GetFileName(txtUpload1.Text))
        registerMap.Add("upload2", MF.GetFileName(txtUpload2.Text))
        registerMap.Add("upload3", MF.GetFileName(txtUpload3.Text))
        registerMap.Add("upload4", MF.GetFileName(txtUpload4.Text))
        registerMap.Add("upload5", MF.GetFileName(txtUpload5.Text))
        registerMap.Add("upload6", MF.GetFileName(txtUpload6.Text))
        registerMap.Add("upload7", MF.GetFileName(txtUpload7.Text))
        registerMap.Add("upload8", MF.GetFileName(txtUpload8.Text))
        registerMap.Add("upload9", MF.GetFileName(txtUpload9.Text))
        registerMap.Add("upload10", MF.GetFileName(txtUpload10.Text))
        registerMap.Add("upload11", MF.GetFileName(txtUpload11.Text))
        registerMap.Add("upload12", MF.GetFileName(txtUpload12.Text))
        registerMap.Add("upload13", MF.GetFileName(txtUpload13.Text))
        registerMap.Add("upload14", MF.GetFileName(txtUpload14.Text))
        registerMap.Add("upload15", MF.GetFileName(txtUpload15.Text))
        registerMap.Add("upload16", MF.GetFileName(txtUpload16.Text))
        registerMap.Add("upload17", MF.GetFileName(txtUpload17.Text))
        registerMap.Add("upload18", MF.GetFileName(txtUpload18.Text))
        registerMap.Add("upload19", MF.GetFileName(txtUpload19.Text))
        registerMap.Add("upload20", MF.GetFileName(txtUpload20.Text))
        registerMap.Add("upload21", MF.GetFileName(txtUpload21.Text))
        Try

            ' UpdateAsync sets only the listed fields and leaves the document's other fields as
            ' they are. It fails when the document does not exist, and that failure lands in the
            ' Catch below. The write happens before any upload, so the fields can name files that
            ' are not yet stored.
            Await FS.db.Collection(FS.col).Document(FS.studentDoc.Id).UpdateAsync(registerMap)
        Catch ex As Exception
            ' The error is only shown. Execution falls through to the upload block, so files are
            ' still uploaded even when the field write failed.
            MsgBox("Мэдээлэл хадгалахад алдаа гарлаа. Дахин оролдоно уу")

        End Try

        ' All 21 uploads share one Try, so an exception from any of them skips every box after it.
        ' Boxes already handled keep their new text.
        Try

            ' File.Exists returns False for empty text and for a name that resolves to no file
            ' from the current directory. Boxes left blank, or holding a previously saved short
            ' name, are therefore normally skipped rather than uploaded again.
            If IO.File.Exists(txtUpload1.Text) Then
                ' The storage name is "student_", then the document id, then the short name, with
                ' no separator. For id "abc" and short name "cv.pdf" it becomes
                ' "student_abccv.pdf". Only a True result replaces the full path in the box; on
                ' False the path stays, so the next Save tries that file again.
                If Await SF.UploadAsync(txtUpload1.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload1.Text)) Then txtUpload1.Text = MF.GetFileName(txtUpload1.Text)
            End If

            If IO.File.Exists(txtUpload2.Text) Then
                If Await SF.UploadAsync(txtUpload2.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload2.Text)) Then txtUpload2.Text = MF.GetFileName(txtUpload2.Text)
            End If


            If IO.File.Exists(txtUpload3.Text) Then
                If Await SF.UploadAsync(txtUpload3.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload3.Text)) Then txtUpload3.Text = MF.GetFileName(txtUpload3.Text)
            End If


            If IO.File.Exists(txtUpload4.Text) Then
                If Await SF.UploadAsync(txtUpload4.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload4.Text)) Then txtUpload4.Text = MF.GetFileName(txtUpload4.Text)
            End If


            If IO.File.Exists(txtUpload5.Text) Then
                If Await SF.UploadAsync(txtUpload5.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload5.Text)) Then txtUpload5.Text = MF.GetFileName(txtUpload5.Text)
            End If


            If IO.File.Exists(txtUpload6.Text) Then
                If Await SF.UploadAsync(txtUpload6.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload6.Text)) Then txtUpload6.Text = MF.GetFileName(txtUpload6.Text)
            End If


            If IO.File.Exists(txtUpload7.Text) Then
                If Await SF.UploadAsync(txtUpload7.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload7.Text)) Then txtUpload7.Text = MF.GetFileName(txtUpload7.Text)
            End If


            If IO.File.Exists(txtUpload8.Text) Then
                If Await SF.UploadAsync(txtUpload8.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload8.Text)) Then txtUpload8.Text = MF.GetFileName(txtUpload8.Text)
            End If


            If IO.File.Exists(txtUpload9.Text) Then
                If Await SF.UploadAsync(txtUpload9.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload9.Text)) Then txtUpload9.Text = MF.GetFileName(txtUpload9.Text)
            End If


            If IO.File.Exists(txtUpload10.Text) Then
                If Await SF.UploadAsync(txtUpload10.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload10.Text)) Then txtUpload10.Text = MF.GetFileName(txtUpload10.Text)
            End If


            If IO.File.Exists(txtUpload11.Text) Then
                If Await SF.UploadAsync(txtUpload11.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload11.Text)) Then txtUpload11.Text = MF.GetFileName(txtUpload11.Text)
            End If


            If IO.File.Exists(txtUpload12.Text) Then
                If Await SF.UploadAsync(txtUpload12.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload12.Text)) Then txtUpload12.Text = MF.GetFileName(txtUpload12.Text)
            End If


            If IO.File.Exists(txtUpload13.Text) Then
                If Await SF.UploadAsync(txtUpload13.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload13.Text)) Then txtUpload13.Text = MF.GetFileName(txtUpload13.Text)
            End If


            If IO.File.Exists(txtUpload14.Text) Then
                If Await SF.UploadAsync(txtUpload14.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload14.Text)) Then txtUpload14.Text = MF.GetFileName(txtUpload14.Text)
            End If


            If IO.File.Exists(txtUpload15.Text) Then
                If Await SF.UploadAsync(txtUpload15.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload15.Text)) Then txtUpload15.Text = MF.GetFileName(txtUpload15.Text)
            End If


            If IO.File.Exists(txtUpload16.Text) Then
                If Await SF.UploadAsync(txtUpload16.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload16.Text)) Then txtUpload16.Text = MF.GetFileName(txtUpload16.Text)
            End If


            If IO.File.Exists(txtUpload17.Text) Then
                If Await SF.UploadAsync(txtUpload17.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload17.Text)) Then txtUpload17.Text = MF.GetFileName(txtUpload17.Text)
            End If


            If IO.File.Exists(txtUpload18.Text) Then
                If Await SF.UploadAsync(txtUpload18.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload18.Text)) Then txtUpload18.Text = MF.GetFileName(txtUpload18.Text)
            End If


            If IO.File.Exists(txtUpload19.Text) Then
                If Await SF.UploadAsync(txtUpload19.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload19.Text)) Then txtUpload19.Text = MF.GetFileName(txtUpload19.Text)
            End If


            If IO.File.Exists(txtUpload20.Text) Then
                If Await SF.UploadAsync(txtUpload20.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload20.Text)) Then txtUpload20.Text = MF.GetFileName(txtUpload20.Text)
            End If


            ' The last box follows the same pattern as the others. Adding a box needs both a map
            ' entry above and a block like this one.
            If IO.File.Exists(txtUpload21.Text) Then
                If Await SF.UploadAsync(txtUpload21.Text, "student_" + FS.studentDoc.Id + MF.GetFileName(txtUpload21.Text)) Then txtUpload21.Text = MF.GetFileName(txtUpload21.Text)
            End If

        Catch EX As Exception
            ' Reached when any call in the upload block throws. Boxes after the failing one keep
            ' their full paths and are tried again on the next Save.
            MsgBox("Файл сервер лүү хуулахад алдаа гарлаа. Дахин оролдоно уу")

        End Try

    End Sub
End Class
