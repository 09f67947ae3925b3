' Shows a student's work-experience record from a Firestore document and writes edits back to it.
' LoadData attaches a snapshot listener once. Each snapshot replaces registerMap and, through
' Invoke, resets txtListener's text so that its TextChanged handler calls SetValue, which fills
' the fields and the list view. If the document or its "name" key is missing, the login form is
' closed.
Imports Google.Cloud.Firestore

Public Class fExperience
    Private registerMap As Dictionary(Of String, Object)
    Private loaded As Boolean
    Dim FCL As FirestoreChangeListener
    Dim docRef As DocumentReference
    Public Sub LoadData()
        ' The flag stops a second listener being attached to the same document; it is set only
        ' after Listen returns.
        If loaded Then
            Exit Sub
        End If
        docRef = FS.db.Collection(FS.col).Document(FS.studentDoc.Id)
        ' The callback runs off the UI thread, so any control access is marshalled through Invoke.
        FCL = docRef.Listen(Sub(snapshot)
                                If Not snapshot.Exists Then
                                    Me.Invoke(Sub() fLogin.Close())
                                    Return
                                End If
                                registerMap = snapshot.ToDictionary
                                Call showChanges()
                            End Sub)
        loaded = True
    End Sub
    Private Sub showChanges()
        Me.Invoke(New MethodInvoker(AddressOf changeText))
    End Sub
    Private Sub changeText()
        ' Clearing first makes the text actually change on every snapshot, so TextChanged fires
        ' even when the previous value was already "changed".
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
            ' Before the first snapshot registerMap is Nothing; the resulting exception is caught
            ' and also closes the login form.
            If Not registerMap.Keys.Contains("name") Then
                fLogin.Close()
                Return
            End If
        Catch ex As Exception
            fLogin.Close()
            Return
        End Try
        ' The value is found by the position of its key in Keys, relying on Keys and Values
        ' enumerating in the same order.
        txtOrganization.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("organization"))
        txtPosition.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("position"))
        txtDate.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("workDate"))
        txtNote.Text = GetMapValue(registerMap, "note")
        ' Tag keeps the stored value, which the CheckedChanged handler restores after user clicks.
        chkAccept0.Tag = GetMapValue(registerMap, "requireExp")
        chkAccept0.Checked = GetMapValue(registerMap, "requireExp")
        SetListViewData(lvExperience, registerMap.Values(registerMap.Keys.ToList.IndexOf("experience")), 5)
    End Sub
    Private Sub chkAccept0_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept0.CheckedChanged
        ' Focus separates user clicks from programmatic changes, so the user cannot change the
        ' box.
        If chkAccept0.Focused Then
            chkAccept0.Checked = CBool(chkAccept0.Tag)
        End If
        chkAccept0.ForeColor = If(chkAccept0.Checked, GetColor(0, 20, 0), Me.ForeColor)
    End Sub

    Private Sub btnAdd0_Click(sender As Object, e As EventArgs) Handles btnAdd0.Click
        cExperience.Add()
    End Sub

    Private Sub btnEdit0_Click(sender As Object, e As EventArgs) Handles btnEdit0.Click, lvExperience.DoubleClick
        If lvExperience.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        cExperience.Edit(lvExperience.SelectedItems(0).Index)
    End Sub
    Private Sub btnDelete0_Click(sender As Object, e As EventArgs) Handles btnDelete0.Click
        If lvExperience.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' Removal only affects the list view and is stored only when Save is clicked.
        lvExperience.Items.RemoveAt(lvExperience.SelectedItems(0).Index)
    End Sub
    Private Async Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        UseWaitCursor = True
        ' This local map hides the field. UpdateAsync writes only these five keys and leaves the
        ' document's other fields as they are.
        Dim registerMap As New Dictionary(Of String, Object)
        registerMap.Add("organization", txtOrganization.Text)
        registerMap.Add("position", txtPosition.Text)
        registerMap.Add("workDate", txtDate.Text)
        registerMap.Add("experience", GetListViewValues(lvExperience, ""))
        registerMap.Add("new", True)
        Try
            Await FS.db.Collection(FS.col).Document(FS.studentDoc.Id).UpdateAsync(registerMap)
            MsgBox("Мэдээлэл амжилттай шинэчлэгдлээ.")
        Catch ex As Exception
            MsgBox("Мэдээлэл хадгалахад алдаа гарлаа. Дахин оролдоно уу")
        End Try
        UseWaitCursor = False
    End Sub
End Class
