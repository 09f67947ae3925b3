' Listens to the student's Firestore document, storing each snapshot in registerMap and then
' calling SetValue on the UI thread through txtListener's TextChanged; a deleted document closes
' fLogin.
Imports Google.Cloud.Firestore
Partial Public Class fAttaches
    Inherits System.Windows.Forms.Form


    Public Sub LoadData()
        ' Guards against registering a second listener on repeat calls.
        If loaded Then Return
        docRef = FS.db.Collection(FS.col).Document(FS.studentDoc.Id)

        FCL = docRef.Listen(Sub(snapshot)
                                If Not snapshot.Exists Then
                                    Invoke(Sub() fLogin.Close())
                                    Return
                                End If

                                registerMap = snapshot.ToDictionary
                                showChanges()
                            End Sub)

        loaded = True
    End Sub

    Private Sub showChanges()
        Invoke(New MethodInvoker(AddressOf changeText))
    End Sub

    Private Sub changeText()
        ' Clearing first ensures TextChanged fires again when the text already reads changed.
        txtListener.Text = ""
        txtListener.Text = "changed"
    End Sub

    Private Sub txtListener_TextChanged(sender As Object, e As EventArgs) Handles txtListener.TextChanged
        If txtListener.Text = "changed" Then SetValue()
    End Sub


End Class
