' This form shows a student's education record from a Firestore document and keeps it live.
' LoadData attaches one snapshot listener, and each snapshot replaces registerMap. Through Invoke
' on the UI thread, the snapshot then toggles txtListener's text, whose TextChanged handler runs
' SetValue to fill the boxes, checkbox and list view. A missing document or a missing "name" field
' closes fLogin. Save writes the edited fields back, and Check searches the "diplom" collection,
' which is fetched once per form after the first successful read.
Imports Google.Cloud.Firestore

Public Class fEducation

    ''' <summary>
    ''' Holds the latest snapshot, replaced on every change, and stays Nothing until the first
    ''' snapshot arrives.
    ''' </summary>
    Dim registerMap As Dictionary(Of String, Object)
    Dim loaded As Boolean
    Dim FCL As FirestoreChangeListener

    Dim docRef As DocumentReference

    Public Sub LoadData()
        ' Returns early on repeat calls, so only one listener is ever attached to the document.
        If loaded Then Exit Sub

        docRef = FS.db.Collection(FS.col).Document(FS.studentDoc.Id)

        ' The callback reaches controls only through Me.Invoke, never directly.
        FCL = docRef.Listen(Sub(snapshot)
                                If snapshot.Exists = False Then
                                    Me.Invoke(Sub() fLogin.Close())
                                    Return
                                End If

                                registerMap = snapshot.ToDictionary()
                                showChanges()
                            End Sub)

        loaded = True
    End Sub

    Private Sub showChanges()
        Me.Invoke(Sub() changeText())
    End Sub

    Private Sub changeText()
        ' Clearing the text first makes every snapshot raise a change, even when the text already
        ' reads "changed". The empty-text event is ignored by the handler.
        txtListener.Text = ""
        txtListener.Text = "changed"
    End Sub

    Private Sub txtListener_TextChanged(sender As Object, e As EventArgs) Handles txtListener.TextChanged
        If txtListener.Text = "changed" Then
            SetValue()
        End If
    End Sub

    Public Sub SetValue()
        Try
            ' When no snapshot has arrived yet, Keys throws on Nothing, and the Catch closes
            ' fLogin just as a missing name does.
            If registerMap.Keys.Contains("name") = False Then
                fLogin.Close()
                Return
            End If
        Catch ex As Exception
            fLogin.Close()
            Return
        End Try

        ' Each field is found by the key's position in Keys and read at the same position in
        ' Values, which a Dictionary enumerates in matching order.
        txtSchool.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("school"))
        txtProfession.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("profession"))
        txtDiplom.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("diplom"))
        txtLevel.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("level"))
        txtNote.Text = MF.GetMapValue(registerMap, "note")

        ' Tag keeps the stored value so that user clicks can be undone. It is set first, so a box
        ' that still has the focus takes the new value.
        chkAccept0.Tag = MF.GetMapValue(registerMap, "requireEdu")
        chkAccept0.Checked = MF.GetMapValue(registerMap, "requireEdu")

        MF.SetListViewData(lvEducation, registerMap.Values(registerMap.Keys.ToList.IndexOf("education")), 7)
    End Sub

    Private Sub chkAccept0_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept0.CheckedChanged

        ' A user click happens on a focused box, so it is reverted to the stored Tag value.
        ' Assigning that value raises this handler once more, and then no further change follows.
        If chkAccept0.Focused Then
            chkAccept0.Checked = chkAccept0.Tag
        End If
        ' The colour follows the final Checked value, whether it was set by SetValue or restored
        ' here.
        chkAccept0.ForeColor = If(chkAccept0.Checked, MF.GetColor(0, 20, 0), Me.ForeColor)

    End Sub

    Private Sub btnAdd0_Click(sender As Object, e As EventArgs) Handles btnAdd0.Click
        cEducation.Add()
    End Sub

    Private Sub btnEdit0_Click(sender As Object, e As EventArgs) Handles btnEdit0.Click, lvEducation.DoubleClick
        If lvEducation.SelectedItems.Count = 0 Then Exit Sub
        cEducation.Edit(lvEducation.SelectedItems(0).Index)
    End Sub

    Private Sub btnDelete0_Click(sender As Object, e As EventArgs) Handles btnDelete0.Click
        If lvEducation.SelectedItems.Count = 0 Then Exit Sub
        ' Only the list view changes here, and the store is updated on Save.
        lvEducation.Items.RemoveAt(lvEducation.SelectedItems(0).Index)
    End Sub

    Private Sub btnCheck_Click(sender As Object, e As EventArgs) Handles btnCheck.Click
        ' The input is lowercased because CheckDiplom compares it with lowercased record values.
        CheckDiplom(txtDiplom.Text.ToLower, False, "")
    End Sub

    Private Async Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Me.UseWaitCursor = True
        ' UpdateAsync writes only these fields, so note and requireEdu in the store stay
        ' untouched. The map is this click's own: the form's registerMap stays the listener's.
        Dim registerMap As New Dictionary(Of String, Object)

        registerMap.Add("school", txtSchool.Text)
        registerMap.Add("profession", txtProfession.Text)
        ' The value is stored upper-case, which still matches because CheckDiplom lowercases both
        ' sides.
        registerMap.Add("diplom", txtDiplom.Text.ToUpper)
        registerMap.Add("level", txtLevel.Text)
        registerMap.Add("education", MF.GetListViewValues(lvEducation, ""))
        registerMap.Add("new", True)

        Try
            Await FS.db.Collection(FS.col).Document(FS.studentDoc.Id).UpdateAsync(registerMap)
            MsgBox("Мэдээлэл амжилттай шинэчлэгдлээ.")
        Catch ex As Exception
            MsgBox("Мэдээлэл хадгалахад алдаа гарлаа. Дахин оролдоно уу")
        End Try
        ' Both the success and the failure path reach this line, so the wait cursor is always
        ' cleared.
        Me.UseWaitCursor = False
    End Sub


    Dim diplomMap As Dictionary(Of String, Object)
    Dim diplom As String
    Dim diplomQuery As QuerySnapshot
    Dim loadedDiplom As Boolean

    Private Async Sub CheckDiplom(_diplom As String, Optional _found As Boolean = False, Optional _msg As String = "")

        ' A failed fetch exits before loadedDiplom is set, so the next click tries again.
        If loadedDiplom = False Then
            Try
                diplomQuery = Await FS.db.Collection("diplom").GetSnapshotAsync()
            Catch ex As Exception
                MsgBox("Интернэт холболтоо шалгана уу")
                Exit Sub
            End Try
        End If
        loadedDiplom = True

        ' Each document's "code" holds tab-separated records of seven values, with the diploma
        ' number at offset 0. With 14 values, i takes the values 0 and 7.
        For j = 0 To diplomQuery.Count - 1
            diplomMap = diplomQuery(j).ToDictionary
            diplom = MF.GetMapValue(diplomMap, "code")

            If diplom = "" Then Continue For

            For i = 0 To MF.CountOfTab(diplom) - 1 Step 7
                ' Every matching record shows its own message box, so duplicate numbers give
                ' several boxes.
                If MF.GetValueOfTab(diplom, i).ToLower = _diplom Then

                    _msg = "Сургууль: " & vbTab & MF.GetMapValue(diplomMap, "school") & vbNewLine & vbNewLine
                    _msg += "Он: " & vbTab & vbTab & MF.GetMapValue(diplomMap, "year") & vbNewLine & vbNewLine

                    _msg += "Овог: " & vbTab & vbTab & MF.GetValueOfTab(diplom, i + 3) & " / " & fGeneral.txtFamily.Text & vbNewLine & vbNewLine
                    _msg += "Нэр: " & vbTab & vbTab & MF.GetValueOfTab(diplom, i + 4) & " / " & fGeneral.txtName.Text & vbNewLine & vbNewLine
                    _msg += "Регистр: " & vbTab & vbTab & MF.GetValueOfTab(diplom, i + 5) & " / " & fGeneral.txtRegister.Text & vbNewLine & vbNewLine
                    _msg += "Мэргэжил: " & vbTab & MF.GetValueOfTab(diplom, i + 1) & " / " & txtProfession.Text & vbNewLine & vbNewLine
                    _msg += "Үнэлгээ: " & vbTab & vbTab & MF.GetValueOfTab(diplom, i + 2) & vbNewLine & vbNewLine
                    _msg += "Тайлбар: " & vbTab & MF.GetValueOfTab(diplom, i + 6)
                    MsgBox(_msg)
                    _found = True
                End If
            Next
        Next

        ' The caller passes False, so the message appears only when no record in any document
        ' matched.
        If _found = False Then
            MsgBox("Мэдээлэл олдсонгүй.")
        End If
    End Sub

End Class
