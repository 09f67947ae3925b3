' Click handlers for the clear buttons numbered 12 through 21 on fAttaches, each handing its
' number to the shared DeleteFile routine. Every handler passes True, the key "uN", the key
' "uploadN" and the text box txtUploadN for the same N, so a new slot must keep all three in step
' with its button.
Imports Google.Cloud.Firestore

Partial Public Class fAttaches
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' As an Async Sub, the click returns to the message loop at the Await, and an exception from
    ''' DeleteFile surfaces on the UI context because no caller awaits it.
    ''' </summary>
    Private Async Sub btnClear12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear12.Click
        ' Here N is 12: if the number in the keys and the box ever differ, DeleteFile gets one
        ' slot's keys with another slot's text box.
        Await DeleteFile(True, "u12", "upload12", txtUpload12)
    End Sub

    Private Async Sub btnClear13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear13.Click
        Await DeleteFile(True, "u13", "upload13", txtUpload13)
    End Sub

    Private Async Sub btnClear14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear14.Click
        Await DeleteFile(True, "u14", "upload14", txtUpload14)
    End Sub

    Private Async Sub btnClear15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear15.Click
        Await DeleteFile(True, "u15", "upload15", txtUpload15)
    End Sub

    Private Async Sub btnClear16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear16.Click
        Await DeleteFile(True, "u16", "upload16", txtUpload16)
    End Sub

    Private Async Sub btnClear17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear17.Click
        Await DeleteFile(True, "u17", "upload17", txtUpload17)
    End Sub

    Private Async Sub btnClear18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear18.Click
        Await DeleteFile(True, "u18", "upload18", txtUpload18)
    End Sub

    Private Async Sub btnClear19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear19.Click
        Await DeleteFile(True, "u19", "upload19", txtUpload19)
    End Sub

    Private Async Sub btnClear20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear20.Click
        Await DeleteFile(True, "u20", "upload20", txtUpload20)
    End Sub

    ''' <summary>
    ''' The last of the ten handlers follows the same pattern with N = 21.
    ''' </summary>
    Private Async Sub btnClear21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear21.Click
        Await DeleteFile(True, "u21", "upload21", txtUpload21)
    End Sub

End Class
