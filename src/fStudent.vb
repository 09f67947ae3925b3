Imports Google.Cloud.Firestore

Public Class fStudent
    Dim userMap As Dictionary(Of String, Object)
    Private Sub fStudent_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = fLogin.Icon
        ' Takes the first query result, so the query must hold at least one document before this
        ' form loads.
        studentDoc = studentQuery(0)
        userMap = studentDoc.ToDictionary

        ' Pairs keys with values by position, which holds because both come from the same
        ' unchanged dictionary.
        lblInfo.Text = userMap.Values(userMap.Keys.ToList.IndexOf("name")) & " " & userMap.Values(userMap.Keys.ToList.IndexOf("family")) & " (" & userMap.Values(userMap.Keys.ToList.IndexOf("phone")) & ", " & userMap.Values(userMap.Keys.ToList.IndexOf("register")) & ")"

        'Load all forms
        AddForm(fGeneral)
        ' Each AddForm clears the panel, so only the last one added (fTraining) stays visible,
        ' matching btn1's initial highlight.
        AddForm(fEducation)
        AddForm(fExperience)
        AddForm(fAttaches)
        AddForm(fTraining)

        'Load all data
        fGeneral.LoadData()
        fEducation.LoadData()
        fExperience.LoadData()
        fAttaches.LoadData()
        fTraining.LoadDataType()

        SetLast()

        RemoveUnnecessaryColumns(fTraining.lvData1)
        RemoveUnnecessaryColumns(fTraining.lvData3)
        RemoveUnnecessaryColumns(cPlan.lvAttendance)
    End Sub
    Private Sub fStudent_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        fLogin.Close()
    End Sub

    Private Sub btn1_Click(sender As Object, e As EventArgs) Handles btn1.Click
        SetSelectedButton(sender.name)
        AddForm(fTraining)
    End Sub

    Private Sub btn2_Click(sender As Object, e As EventArgs) Handles btn2.Click
        SetSelectedButton(sender.name)
        AddForm(fGeneral)
    End Sub

    Private Sub btn3_Click(sender As Object, e As EventArgs) Handles btn3.Click
        SetSelectedButton(sender.name)
        AddForm(fEducation)
    End Sub

    Private Sub btn4_Click(sender As Object, e As EventArgs) Handles btn4.Click
        SetSelectedButton(sender.name)
        AddForm(fExperience)
    End Sub

    Private Sub btn5_Click(sender As Object, e As EventArgs) Handles btn5.Click
        SetSelectedButton(sender.name)
        AddForm(fAttaches)
    End Sub
    Private Sub btn6_Click(sender As Object, e As EventArgs) Handles btn6.Click
        SetSelectedButton(sender.name)
    End Sub


    Private Sub SetSelectedButton(_name As String)
        ' Only the matching button gets the darker shade.
        btn1.BackColor = If(_name = "btn1", GetColor(160), GetColor(200))
        btn2.BackColor = If(_name = "btn2", GetColor(160), GetColor(200))
        btn3.BackColor = If(_name = "btn3", GetColor(160), GetColor(200))
        btn4.BackColor = If(_name = "btn4", GetColor(160), GetColor(200))
        btn5.BackColor = If(_name = "btn5", GetColor(160), GetColor(200))
        btn6.BackColor = If(_name = "btn6", GetColor(160), GetColor(200))
    End Sub
    Private Sub AddForm(_form As Form)
        Cursor = Cursors.WaitCursor
        pnlForm.Height = Height - pnlForm.Top - 40
        ' Clear detaches without disposing, so a page can be re-added later with its state kept.
        pnlForm.Controls.Clear()
        _form.FormBorderStyle = FormBorderStyle.None
        _form.Size = pnlForm.Size
        ' A form must stop being top-level before it can be added to another control.
        _form.TopLevel = False
        pnlForm.Controls.Add(_form)
        _form.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        pnlForm.BringToFront()
        _form.Show()
        Cursor = Cursors.Arrow
    End Sub
End Class
