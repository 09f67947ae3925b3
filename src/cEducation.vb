''' <summary>
''' A modal dialog that adds a row to, or edits a row of, fEducation.lvEducation. Callers choose Add
''' or Edit, which record the mode and index and fill the fields before ShowDialog. btnOk_Click
''' later reads that state and writes the fields back, either as a new row or into the existing one.
''' While the dialog is open, the two date pickers are kept so that the start date is never later
''' than the finish date after the user changes either one.
''' </summary>
Public Class cEducation
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub cEducation_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' KeyPreview lets the form see Escape before the focused control.
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub cEducation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = fLogin.Icon
    End Sub

    ''' <summary>
    ''' editType and index carry the mode chosen by Add or Edit through to btnOk_Click. index is
    ''' only read in Edit mode.
    ''' </summary>
    Dim editType As String = "Add"
    Dim index As Integer = 0
    Public Sub Add()
        editType = "Add"
        txtName.Text = ""
        dteStart.Value = Today()
        dteFinish.Value = Today()
        txtProfession.Text = ""
        txtValue.Text = ""
        txtCode.Text = ""
        txtNote.Text = ""
        Me.ShowDialog()
    End Sub

    ''' <summary>
    ''' The fields are filled from the first selected list item, not from Items(_index), so the
    ''' caller must pass that selected row's index. The date subitem text is converted implicitly to
    ''' Date, so text that does not parse as a date throws here.
    ''' </summary>
    Public Sub Edit(_index As Integer)
        index = _index
        editType = "Edit"
        txtName.Text = fEducation.lvEducation.SelectedItems(0).SubItems(1).Text
        dteStart.Value = fEducation.lvEducation.SelectedItems(0).SubItems(2).Text
        dteFinish.Value = fEducation.lvEducation.SelectedItems(0).SubItems(3).Text
        txtProfession.Text = fEducation.lvEducation.SelectedItems(0).SubItems(4).Text
        txtValue.Text = fEducation.lvEducation.SelectedItems(0).SubItems(5).Text
        txtCode.Text = fEducation.lvEducation.SelectedItems(0).SubItems(6).Text
        txtNote.Text = fEducation.lvEducation.SelectedItems(0).SubItems(7).Text
        Me.ShowDialog()
    End Sub

    Private Sub dteStart_ValueChanged(sender As Object, e As EventArgs) Handles dteStart.ValueChanged
        ' The Focused check limits this adjustment to user changes. When the other picker's
        ' handler sets this value, this picker is not focused, so the two handlers do not trigger
        ' each other. Example: with a finish of 1 March, picking a start of 5 March moves the
        ' finish to 5 March.
        If dteStart.Focused Then
            If dteStart.Value > dteFinish.Value Then
                dteFinish.Value = dteStart.Value
            End If
        End If
    End Sub

    Private Sub dteFinish_ValueChanged(sender As Object, e As EventArgs) Handles dteFinish.ValueChanged
        If dteFinish.Focused Then
            If dteStart.Value > dteFinish.Value Then
                dteStart.Value = dteFinish.Value
            End If
        End If
    End Sub


    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        ' Only the name is required; every other field may be left empty.
        If txtName.Text = "" Then
            MsgBox("Сургуулийн нэрийг оруулна уу")
            Exit Sub
        End If

        With fEducation
            If editType = "Add" Then
                ' A new row's first column is a 1-based sequence number: with 3 rows it shows 4.
                ' The lines below reach the new row as Count - 1, and their column order must
                ' match the SubItems(1) to SubItems(7) reads in Edit.
                .lvEducation.Items.Add(.lvEducation.Items.Count + 1)
                .lvEducation.Items(.lvEducation.Items.Count - 1).SubItems.Add(txtName.Text)
                .lvEducation.Items(.lvEducation.Items.Count - 1).SubItems.Add(dteStart.Value)
                .lvEducation.Items(.lvEducation.Items.Count - 1).SubItems.Add(dteFinish.Value)
                .lvEducation.Items(.lvEducation.Items.Count - 1).SubItems.Add(txtProfession.Text)
                .lvEducation.Items(.lvEducation.Items.Count - 1).SubItems.Add(txtValue.Text)
                .lvEducation.Items(.lvEducation.Items.Count - 1).SubItems.Add(txtCode.Text)
                .lvEducation.Items(.lvEducation.Items.Count - 1).SubItems.Add(txtNote.Text)
            Else
                ' Edit mode overwrites subitems 1 to 7 in place and keeps the row's number column
                ' unchanged.
                .lvEducation.Items(index).SubItems(1).Text = txtName.Text
                .lvEducation.Items(index).SubItems(2).Text = dteStart.Value
                .lvEducation.Items(index).SubItems(3).Text = dteFinish.Value
                .lvEducation.Items(index).SubItems(4).Text = txtProfession.Text
                .lvEducation.Items(index).SubItems(5).Text = txtValue.Text
                .lvEducation.Items(index).SubItems(6).Text = txtCode.Text
                .lvEducation.Items(index).SubItems(7).Text = txtNote.Text

            End If
        End With

        Me.Close()

    End Sub


End Class
