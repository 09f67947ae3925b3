''' <summary>
''' Shows a modal dialog listing a training's attendance sessions for the current student, marking
''' each session whose column 6 text contains the student's Id and counting the marked ones against
''' the training's attendance1 value.
''' </summary>
Public Class cPlan

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        Me.Close()

    End Sub

    Private Sub cPlan_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Public Sub ShowPlan(_id As String, _plan As String, _count As Integer)

        Me.Icon = fLogin.Icon

        ' Only the first training whose Id matches is used; with no match the dialog still opens
        ' unfilled.
        For i = 0 To trainingQuery.Count - 1
            If trainingQuery(i).Id = _id Then
                _plan = GetMapValue(trainingQuery(i).ToDictionary, "attendance")

                SetListViewData(lvAttendance, _plan, 6)

                For j = 0 To lvAttendance.Items.Count - 1
                    lvAttendance.Items(j).SubItems(4).Text = If(lvAttendance.Items(j).SubItems(6).Text.Contains(studentDoc.Id), "ирсэн", "")
                    ' The count adds to the caller's _count, so passing 2 with three marked rows
                    ' gives 5.
                    _count += If(lvAttendance.Items(j).SubItems(4).Text = "", 0, 1)
                Next

                If _count >= GetMapValue(trainingQuery(i).ToDictionary, "attendance1") Then
                    lblInfo.Text = "Таны ирц шалгалт өгөхөд хангалттай хүрсэн байна."
                Else
                    lblInfo.Text = "Таны ирц шалгалт өгөхөд хангалттай хүрээгүй байна."
                End If

                Exit For

            End If
        Next

        Me.ShowDialog()

    End Sub

End Class
