''' <summary>
''' A modal dialog for adding or editing one row in the list view `fExperience.lvExperience`, whose
''' columns hold a row number, name, position, start date, finish date and reason. A caller opens it
''' through `Add` or `Edit`, which preset the fields and then block on `ShowDialog`. `editType` and
''' `index` carry the chosen mode from those calls to `btnOk_Click`, which either appends a row or
''' overwrites row `index`. `Edit` reads the first selected item but writes to `Items(index)`, so
''' callers must pass that item's index.
''' </summary>
Public Class cExperience

    ''' <summary>
    ''' "Add" makes OK append a row, and any other value makes it overwrite row `index`.
    ''' </summary>
    Dim editType As String = "Add"
    Dim index As Integer = 0

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub cExperience_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub cExperience_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = fLogin.Icon
    End Sub

    Public Sub Add()
        editType = "Add"
        txtName.Text = ""
        dteStart.Value = Today
        dteFinish.Value = Today
        txtReason.Text = ""
        txtPosition.Text = ""
        Me.ShowDialog()
    End Sub

    Public Sub Edit(_index As Integer)
        index = _index
        editType = "Edit"
        ' This throws if nothing is selected. Sub-item 0 is the row number, and sub-items 1 to 5
        ' match the order that `btnOk_Click` writes.
        txtName.Text = fExperience.lvExperience.SelectedItems(0).SubItems(1).Text
        txtPosition.Text = fExperience.lvExperience.SelectedItems(0).SubItems(2).Text
        ' `CDate` parses the text that `btnOk_Click` stored through implicit date-to-string
        ' conversion, so both steps depend on the current culture.
        dteStart.Value = CDate(fExperience.lvExperience.SelectedItems(0).SubItems(3).Text)
        dteFinish.Value = CDate(fExperience.lvExperience.SelectedItems(0).SubItems(4).Text)
        txtReason.Text = fExperience.lvExperience.SelectedItems(0).SubItems(5).Text
        Me.ShowDialog()
    End Sub

    Private Sub dteStart_ValueChanged(sender As Object, e As EventArgs) Handles dteStart.ValueChanged
        ' Only a user-driven change pushes the other picker, so values set in code don't cascade.
        ' For example, moving start to May 5 while finish is May 1 sets finish to May 5.
        If dteStart.Focused Then
            If Date.Compare(dteStart.Value, dteFinish.Value) > 0 Then
                dteFinish.Value = dteStart.Value
            End If
        End If
    End Sub

    Private Sub dteFinish_ValueChanged(sender As Object, e As EventArgs) Handles dteFinish.ValueChanged
        If dteFinish.Focused Then
            If Date.Compare(dteStart.Value, dteFinish.Value) > 0 Then
                dteStart.Value = dteFinish.Value
            End If
        End If
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If txtName.Text = "" Then
            MsgBox("Байгууллагын нэрийг оруулна уу")
            Exit Sub
        ElseIf txtPosition.Text = "" Then
            MsgBox("Албан тушаалын нэрийг оруулна уу")
            Exit Sub
        Else
            With fExperience
                If editType = "Add" Then
                    ' The row number is the count plus one, so with 3 rows the new row shows "4".
                    ' The next lines reach this just-added row through `Count - 1`.
                    .lvExperience.Items.Add(.lvExperience.Items.Count + 1)
                    .lvExperience.Items(.lvExperience.Items.Count - 1).SubItems.Add(txtName.Text)
                    .lvExperience.Items(.lvExperience.Items.Count - 1).SubItems.Add(txtPosition.Text)
                    .lvExperience.Items(.lvExperience.Items.Count - 1).SubItems.Add(dteStart.Value)
                    .lvExperience.Items(.lvExperience.Items.Count - 1).SubItems.Add(dteFinish.Value)
                    .lvExperience.Items(.lvExperience.Items.Count - 1).SubItems.Add(txtReason.Text)
                Else
                    .lvExperience.Items(index).SubItems(1).Text = txtName.Text
                    .lvExperience.Items(index).SubItems(2).Text = txtPosition.Text
                    .lvExperience.Items(index).SubItems(3).Text = dteStart.Value
                    .lvExperience.Items(index).SubItems(4).Text = dteFinish.Value
                    .lvExperience.Items(index).SubItems(5).Text = txtReason.Text
                End If
            End With

            Me.Close()
        End If
    End Sub
End Class
