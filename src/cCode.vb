''' <summary>
''' Shows a modal code-entry dialog and returns the typed text if OK was pressed, otherwise an empty
''' string.
''' </summary>
Public Class cCode

    Public Function GetInputCode() As String
        Icon = fLogin.Icon
        ' Clears the box so an earlier entry isn't returned when the dialog is reused.
        txtCode.Text = ""
        txtCode.Focus()
        Me.ShowDialog()
        If Me.DialogResult = DialogResult.OK Then
            Return txtCode.Text
        End If
        ' Reached on Cancel or when the window is closed another way.
        Return ""
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
