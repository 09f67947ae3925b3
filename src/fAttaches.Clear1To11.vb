Partial Public Class fAttaches
    Inherits Form

    ''' <summary>
    ''' As an Async Sub, the click returns to the form once DeleteFile first awaits. A failure
    ''' inside it surfaces on the UI thread instead of coming back here, and a second click can
    ''' start another delete of the same slot before the first finishes.
    ''' </summary>
    Private Async Sub btnClear1_Click(sender As Object, e As EventArgs) Handles btnClear1.Click
        ' Each slot passes its own number in all three arguments, here 1 for "u1", "upload1" and
        ' txtUpload1.
        Await DeleteFile(True, "u1", "upload1", txtUpload1)

    End Sub
    Private Async Sub btnClear2_Click(sender As Object, e As EventArgs) Handles btnClear2.Click
        Await DeleteFile(True, "u2", "upload2", txtUpload2)

    End Sub
    Private Async Sub btnClear3_Click(sender As Object, e As EventArgs) Handles btnClear3.Click
        Await DeleteFile(True, "u3", "upload3", txtUpload3)

    End Sub
    Private Async Sub btnClear4_Click(sender As Object, e As EventArgs) Handles btnClear4.Click
        Await DeleteFile(True, "u4", "upload4", txtUpload4)
    End Sub
    Private Async Sub btnClear5_Click(sender As Object, e As EventArgs) Handles btnClear5.Click
        Await DeleteFile(True, "u5", "upload5", txtUpload5)

    End Sub
    Private Async Sub btnClear6_Click(sender As Object, e As EventArgs) Handles btnClear6.Click
        Await DeleteFile(True, "u6", "upload6", txtUpload6)

    End Sub
    Private Async Sub btnClear7_Click(sender As Object, e As EventArgs) Handles btnClear7.Click
        Await DeleteFile(True, "u7", "upload7", txtUpload7)

    End Sub
    Private Async Sub btnClear8_Click(sender As Object, e As EventArgs) Handles btnClear8.Click
        Await DeleteFile(True, "u8", "upload8", txtUpload8)

    End Sub
    Private Async Sub btnClear9_Click(sender As Object, e As EventArgs) Handles btnClear9.Click
        Await DeleteFile(True, "u9", "upload9", txtUpload9)

    End Sub
    Private Async Sub btnClear10_Click(sender As Object, e As EventArgs) Handles btnClear10.Click
        Await DeleteFile(True, "u10", "upload10", txtUpload10)

    End Sub
    Private Async Sub btnClear11_Click(sender As Object, e As EventArgs) Handles btnClear11.Click
        Await DeleteFile(True, "u11", "upload11", txtUpload11)

    End Sub

End Class
