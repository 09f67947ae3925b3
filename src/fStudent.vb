' Runs the student window: on load it takes element 0 of studentQuery, fills lblInfo from that
' document's fields, and loads data into every tab form. Each side button highlights itself
' through SetSelectedButton and embeds its form in pnlForm through AddForm, which clears the panel
' first, so only one form shows at a time. Closing this window also closes fLogin.
Imports Google.Cloud.Firestore

Public Class fStudent
    Dim userMap As Dictionary(Of String, Object)
    Private Sub fStudent_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = fLogin.Icon
        studentDoc = studentQuery(0)
        userMap = studentDoc.ToDictionary

        ' Each value is found by taking the key's position in Keys and reading the same position
        ' in Values, which relies on a Dictionary listing keys and values in matching order.
        lblInfo.Text = userMap.Values(userMap.Keys.ToList.IndexOf("name")) & " " & userMap.Values(userMap.Keys.ToList.IndexOf("family")) & " (" & userMap.Values(userMap.Keys.ToList.IndexOf("phone")) & ", " & userMap.Values(userMap.Keys.ToList.IndexOf("register")) & ")"

        'Load all forms
        AddForm(fGeneral)
        ' Each AddForm clears the panel, so only the last one added (fTraining) stays visible,
        ' matching the initial highlight of btnTrainings.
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

    Private Sub btnTrainings_Click(sender As Object, e As EventArgs) Handles btnTrainings.Click
        SetSelectedButton(sender.name)
        AddForm(fTraining)
    End Sub

    Private Sub btnGeneral_Click(sender As Object, e As EventArgs) Handles btnGeneral.Click
        SetSelectedButton(sender.name)
        AddForm(fGeneral)
    End Sub

    Private Sub btnEducation_Click(sender As Object, e As EventArgs) Handles btnEducation.Click
        SetSelectedButton(sender.name)
        AddForm(fEducation)
    End Sub

    Private Sub btnExperience_Click(sender As Object, e As EventArgs) Handles btnExperience.Click
        SetSelectedButton(sender.name)
        AddForm(fExperience)
    End Sub

    Private Sub btnAttaches_Click(sender As Object, e As EventArgs) Handles btnAttaches.Click
        SetSelectedButton(sender.name)
        AddForm(fAttaches)
    End Sub
    Private Sub btnTakeExam_Click(sender As Object, e As EventArgs) Handles btnTakeExam.Click
        ' Only the highlight changes here; no form is embedded.
        SetSelectedButton(sender.name)
    End Sub


    ''' <summary>
    ''' The button whose Name matches gets GetColor(160) and all others GetColor(200). Renaming a
    ''' button in the designer means it no longer matches.
    ''' </summary>
    Private Sub SetSelectedButton(_name As String)
        btnTrainings.BackColor = If(_name = "btnTrainings", GetColor(160), GetColor(200))
        btnGeneral.BackColor = If(_name = "btnGeneral", GetColor(160), GetColor(200))
        btnEducation.BackColor = If(_name = "btnEducation", GetColor(160), GetColor(200))
        btnExperience.BackColor = If(_name = "btnExperience", GetColor(160), GetColor(200))
        btnAttaches.BackColor = If(_name = "btnAttaches", GetColor(160), GetColor(200))
        btnTakeExam.BackColor = If(_name = "btnTakeExam", GetColor(160), GetColor(200))
    End Sub
    Private Sub AddForm(_form As Form)
        Cursor = Cursors.WaitCursor
        ' Fits the panel to the window with a 40-pixel bottom margin, e.g. Height 600 and Top 100
        ' give 460.
        pnlForm.Height = Height - pnlForm.Top - 40
        pnlForm.Controls.Clear()
        _form.FormBorderStyle = FormBorderStyle.None
        _form.Size = pnlForm.Size
        ' A Form must stop being top-level before it can be added as a child control.
        _form.TopLevel = False
        pnlForm.Controls.Add(_form)
        ' Anchoring all four sides makes the embedded form resize along with the panel.
        _form.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        pnlForm.BringToFront()
        _form.Show()
        Cursor = Cursors.Arrow
    End Sub
End Class
