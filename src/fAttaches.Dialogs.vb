Imports Google.Apis.Storage.v1.Data
Imports Google.Cloud.Firestore

Partial Public Class fAttaches
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when the user confirms a file. Tag holds the slot number set by the browse click,
    ''' and a tag outside "1" to "21" matches no case and does nothing. The box gets the chosen path
    ''' before it is handed to UploadFile.
    ''' </summary>
    Private Sub fileUpload_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles fileUpload.FileOk
        ' The browse handler writes Tag just before ShowDialog, so this matches the slot whose
        ' button opened the dialog. The case labels are text, so Tag must be the bare digits, for
        ' example "12", with no padding or prefix.
        Select Case fileUpload.Tag
            ' Only slots 1 to 4 pass a non-empty second argument to UploadFile. Slots 5 to 21 pass
            ' "", so keep that split when adding or moving slots.
            Case "1" : txtUpload1.Text = fileUpload.FileName : UploadFile(txtUpload1, "u1", "upload1")
            ' Each case pairs one slot's label, text box, first key and field name, and all four
            ' must carry the same number. A mismatch would show the path in one slot's box while
            ' storing it under another slot's field.
            Case "2" : txtUpload2.Text = fileUpload.FileName : UploadFile(txtUpload2, "u2", "upload2")
            Case "3" : txtUpload3.Text = fileUpload.FileName : UploadFile(txtUpload3, "u3", "upload3")
            ' Slot 4 is the last case that passes a key made of "u" and the slot number. The next
            ' case is where the empty key begins.
            Case "4" : txtUpload4.Text = fileUpload.FileName : UploadFile(txtUpload4, "u4", "upload4")
            Case "5" : txtUpload5.Text = fileUpload.FileName : UploadFile(txtUpload5, "", "upload5")
            Case "6" : txtUpload6.Text = fileUpload.FileName : UploadFile(txtUpload6, "", "upload6")
            ' Example: choosing a file after clicking btnBrowse7 gives Tag "7". txtUpload7 then
            ' shows the path, and UploadFile receives txtUpload7, an empty key and "upload7".
            Case "7" : txtUpload7.Text = fileUpload.FileName : UploadFile(txtUpload7, "", "upload7")
            Case "8" : txtUpload8.Text = fileUpload.FileName : UploadFile(txtUpload8, "", "upload8")
            Case "9" : txtUpload9.Text = fileUpload.FileName : UploadFile(txtUpload9, "", "upload9")
            Case "10" : txtUpload10.Text = fileUpload.FileName : UploadFile(txtUpload10, "", "upload10")
            Case "11" : txtUpload11.Text = fileUpload.FileName : UploadFile(txtUpload11, "", "upload11")
            Case "12" : txtUpload12.Text = fileUpload.FileName : UploadFile(txtUpload12, "", "upload12")
            Case "13" : txtUpload13.Text = fileUpload.FileName : UploadFile(txtUpload13, "", "upload13")
            Case "14" : txtUpload14.Text = fileUpload.FileName : UploadFile(txtUpload14, "", "upload14")
            ' The field names here are the same texts the clear buttons pass to DeleteFile. For
            ' example, "upload15" here and in btnClear15 must stay identical, or clearing and
            ' uploading would touch different fields.
            Case "15" : txtUpload15.Text = fileUpload.FileName : UploadFile(txtUpload15, "", "upload15")
            Case "16" : txtUpload16.Text = fileUpload.FileName : UploadFile(txtUpload16, "", "upload16")
            Case "17" : txtUpload17.Text = fileUpload.FileName : UploadFile(txtUpload17, "", "upload17")
            Case "18" : txtUpload18.Text = fileUpload.FileName : UploadFile(txtUpload18, "", "upload18")
            Case "19" : txtUpload19.Text = fileUpload.FileName : UploadFile(txtUpload19, "", "upload19")
            Case "20" : txtUpload20.Text = fileUpload.FileName : UploadFile(txtUpload20, "", "upload20")
            ' FileName is the full local path, so after any case runs the box holds text with
            ' backslashes. Its font switches to Label20's only when the box is next clicked,
            ' through the shared click handler below, not at the moment the text is set.
            Case "21" : txtUpload21.Text = fileUpload.FileName : UploadFile(txtUpload21, "", "upload21")
        End Select
    End Sub

    ''' <summary>
    ''' Despite its name, this one handler serves all twenty-one browse buttons, and the order of
    ''' the Handles list does not matter. A new slot needs its button added here and a matching case
    ''' in FileOk.
    ''' </summary>
    Private Sub btnBrowse1_Click(sender As Object, e As EventArgs) Handles btnBrowse21.Click, btnBrowse20.Click, btnBrowse19.Click, btnBrowse18.Click, btnBrowse17.Click, btnBrowse16.Click, _
        btnBrowse15.Click, btnBrowse14.Click, btnBrowse13.Click, btnBrowse12.Click, btnBrowse11.Click, btnBrowse10.Click, btnBrowse9.Click, btnBrowse8.Click, btnBrowse7.Click, _
        btnBrowse4.Click, btnBrowse3.Click, btnBrowse2.Click, btnBrowse6.Click, btnBrowse5.Click, btnBrowse1.Click
        ' The slot number comes from the button's name, so "btnBrowse12" gives "12". Renaming a
        ' browse button breaks its slot unless the new name still ends in the bare number that
        ' FileOk matches. Name is read late-bound from sender.
        fileUpload.Tag = sender.Name.Replace("btnBrowse", "")
        ' The filter is set again on every click because the same dialog serves all twenty-one
        ' slots. It limits the picker to pdf, doc, docx, jpg and png.
        fileUpload.Filter = "Document files (*.pdf, *.doc, *.docx, *.jpg, *.png)|*.pdf; *.doc; *.docx; *.jpg; *.png"
        ' The dialog is modal and raises FileOk before this call returns, and only when the user
        ' confirms. On cancel no case runs, Tag keeps this slot's number until the next browse
        ' click, and the DialogResult is not used.
        fileUpload.ShowDialog()
    End Sub

    ''' <summary>
    ''' One handler serves all twenty-one boxes despite its name. Because sender is Object, Text and
    ''' Font are resolved late-bound at run time, so every control wired here must expose both.
    ''' </summary>
    Private Sub txtUpload1_Click(sender As Object, e As EventArgs) Handles txtUpload21.Click, txtUpload20.Click, txtUpload19.Click, txtUpload18.Click, txtUpload17.Click, txtUpload16.Click, _
        txtUpload15.Click, txtUpload14.Click, txtUpload13.Click, txtUpload12.Click, txtUpload11.Click, txtUpload10.Click, txtUpload9.Click, txtUpload8.Click, txtUpload7.Click, _
        txtUpload4.Click, txtUpload3.Click, txtUpload2.Click, txtUpload6.Click, txtUpload5.Click, txtUpload1.Click
        ' A backslash means the box holds a local path, and it then takes Label20's font. Any
        ' other text, including empty, takes Label24's font.
        sender.Font = If(sender.Text.Contains("\"), Label20.Font, Label24.Font)
    End Sub

    ''' <summary>
    ''' Each download button builds the save filter from the text after the last dot in its box. For
    ''' example, "report.final.pdf" gives "Files (*.pdf)|*.pdf". Text with no dot, including an
    ''' empty box, falls back to the catch-all filter.
    ''' </summary>
    Private Sub btnDownload1_Click(sender As Object, e As EventArgs) Handles btnDownload1.Click
        ' Example: a box holding "notes." has its last dot at the end, so the extension is empty
        ' and the filter becomes "Files (*.)|*.". A box holding "a.tar.gz" gives only "gz". The
        ' two Substring calls compute the same text, so a change to one must be made to both.
        fileDownload.Filter = If(txtUpload1.Text.Contains("."),
            "Files (*." & txtUpload1.Text.Substring(txtUpload1.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload1.Text.Substring(txtUpload1.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        ' The dialog opens with the box's current text as the suggested name.
        fileDownload.FileName = txtUpload1.Text
        ' The slot number is taken from the button name the same way as for browsing, so
        ' "btnDownload7" gives "7". It tells the dialog's handlers which slot is being saved.
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        ' Filter, FileName and Tag are written before this call because one fileDownload dialog is
        ' shared by all twenty-one buttons. Without them it would still hold the previous slot's
        ' values. The DialogResult is not used here.
        fileDownload.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same steps as slot 1, with only the box and button changed. The twenty-one handlers must be
    ''' kept in step by hand.
    ''' </summary>
    Private Sub btnDownload2_Click(sender As Object, e As EventArgs) Handles btnDownload2.Click
        ' The extension keeps the case it was typed in, so "scan.PNG" gives "Files (*.PNG)|*.PNG".
        fileDownload.Filter = If(txtUpload2.Text.Contains("."),
            "Files (*." & txtUpload2.Text.Substring(txtUpload2.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload2.Text.Substring(txtUpload2.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload2.Text
        ' Name is read late-bound from sender and gives the string "2" here. The dialog handlers
        ' match on this text, not on a number.
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload3_Click(sender As Object, e As EventArgs) Handles btnDownload3.Click
        fileDownload.Filter = If(txtUpload3.Text.Contains("."),
            "Files (*." & txtUpload3.Text.Substring(txtUpload3.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload3.Text.Substring(txtUpload3.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload3.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload4_Click(sender As Object, e As EventArgs) Handles btnDownload4.Click
        fileDownload.Filter = If(txtUpload4.Text.Contains("."),
            "Files (*." & txtUpload4.Text.Substring(txtUpload4.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload4.Text.Substring(txtUpload4.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        ' Slots 1 to 4 differ from the others only at upload time. Their download handlers run the
        ' same four steps as every other slot.
        fileDownload.FileName = txtUpload4.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload5_Click(sender As Object, e As EventArgs) Handles btnDownload5.Click
        fileDownload.Filter = If(txtUpload5.Text.Contains("."),
            "Files (*." & txtUpload5.Text.Substring(txtUpload5.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload5.Text.Substring(txtUpload5.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload5.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload6_Click(sender As Object, e As EventArgs) Handles btnDownload6.Click
        fileDownload.Filter = If(txtUpload6.Text.Contains("."),
            "Files (*." & txtUpload6.Text.Substring(txtUpload6.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload6.Text.Substring(txtUpload6.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload6.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload7_Click(sender As Object, e As EventArgs) Handles btnDownload7.Click
        fileDownload.Filter = If(txtUpload7.Text.Contains("."),
            "Files (*." & txtUpload7.Text.Substring(txtUpload7.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload7.Text.Substring(txtUpload7.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload7.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload8_Click(sender As Object, e As EventArgs) Handles btnDownload8.Click
        fileDownload.Filter = If(txtUpload8.Text.Contains("."),
            "Files (*." & txtUpload8.Text.Substring(txtUpload8.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload8.Text.Substring(txtUpload8.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload8.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload9_Click(sender As Object, e As EventArgs) Handles btnDownload9.Click
        fileDownload.Filter = If(txtUpload9.Text.Contains("."),
            "Files (*." & txtUpload9.Text.Substring(txtUpload9.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload9.Text.Substring(txtUpload9.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload9.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload10_Click(sender As Object, e As EventArgs) Handles btnDownload10.Click
        fileDownload.Filter = If(txtUpload10.Text.Contains("."),
            "Files (*." & txtUpload10.Text.Substring(txtUpload10.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload10.Text.Substring(txtUpload10.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload10.Text
        ' Tag comes from the sender, not from a fixed value, while the filter and name come from
        ' txtUpload10. Wiring this handler to another button would therefore mix that button's
        ' slot with this box's text.
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload11_Click(sender As Object, e As EventArgs) Handles btnDownload11.Click
        fileDownload.Filter = If(txtUpload11.Text.Contains("."),
            "Files (*." & txtUpload11.Text.Substring(txtUpload11.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload11.Text.Substring(txtUpload11.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload11.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload12_Click(sender As Object, e As EventArgs) Handles btnDownload12.Click
        fileDownload.Filter = If(txtUpload12.Text.Contains("."),
            "Files (*." & txtUpload12.Text.Substring(txtUpload12.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload12.Text.Substring(txtUpload12.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload12.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload13_Click(sender As Object, e As EventArgs) Handles btnDownload13.Click
        fileDownload.Filter = If(txtUpload13.Text.Contains("."),
            "Files (*." & txtUpload13.Text.Substring(txtUpload13.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload13.Text.Substring(txtUpload13.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload13.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload14_Click(sender As Object, e As EventArgs) Handles btnDownload14.Click
        fileDownload.Filter = If(txtUpload14.Text.Contains("."),
            "Files (*." & txtUpload14.Text.Substring(txtUpload14.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload14.Text.Substring(txtUpload14.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        ' The whole box text is passed unchanged, folder part included, not just the file name.
        fileDownload.FileName = txtUpload14.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload15_Click(sender As Object, e As EventArgs) Handles btnDownload15.Click
        fileDownload.Filter = If(txtUpload15.Text.Contains("."),
            "Files (*." & txtUpload15.Text.Substring(txtUpload15.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload15.Text.Substring(txtUpload15.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload15.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload16_Click(sender As Object, e As EventArgs) Handles btnDownload16.Click
        fileDownload.Filter = If(txtUpload16.Text.Contains("."),
            "Files (*." & txtUpload16.Text.Substring(txtUpload16.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload16.Text.Substring(txtUpload16.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload16.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload17_Click(sender As Object, e As EventArgs) Handles btnDownload17.Click
        fileDownload.Filter = If(txtUpload17.Text.Contains("."),
            "Files (*." & txtUpload17.Text.Substring(txtUpload17.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload17.Text.Substring(txtUpload17.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload17.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload18_Click(sender As Object, e As EventArgs) Handles btnDownload18.Click
        fileDownload.Filter = If(txtUpload18.Text.Contains("."),
            "Files (*." & txtUpload18.Text.Substring(txtUpload18.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload18.Text.Substring(txtUpload18.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload18.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload19_Click(sender As Object, e As EventArgs) Handles btnDownload19.Click
        fileDownload.Filter = If(txtUpload19.Text.Contains("."),
            "Files (*." & txtUpload19.Text.Substring(txtUpload19.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload19.Text.Substring(txtUpload19.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload19.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    Private Sub btnDownload20_Click(sender As Object, e As EventArgs) Handles btnDownload20.Click
        fileDownload.Filter = If(txtUpload20.Text.Contains("."),
            "Files (*." & txtUpload20.Text.Substring(txtUpload20.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload20.Text.Substring(txtUpload20.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload20.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    ''' <summary>
    ''' This is the last download handler. Browsing uses one shared handler, but each download
    ''' button has its own, tied to its own box. A new slot needs a copy of these four steps naming
    ''' its box.
    ''' </summary>
    Private Sub btnDownload21_Click(sender As Object, e As EventArgs) Handles btnDownload21.Click
        fileDownload.Filter = If(txtUpload21.Text.Contains("."),
            "Files (*." & txtUpload21.Text.Substring(txtUpload21.Text.LastIndexOf(".") + 1) & ")|*." & txtUpload21.Text.Substring(txtUpload21.Text.LastIndexOf(".") + 1),
            "All files (*., *.)|*.")
        fileDownload.FileName = txtUpload21.Text
        fileDownload.Tag = sender.Name.Replace("btnDownload", "")
        fileDownload.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs for each new snapshot of the registration record. When the record no longer exists, the
    ''' login form is closed, and the lines below still run for that same snapshot.
    ''' </summary>
    Private Sub RegisterSnapshotChanged(snapshot As DocumentSnapshot)
        ' My.Forms.fLogin returns the form's default instance and creates one if none exists yet.
        ' Reading it here, then, can create a login form just before closing it.
        If Not snapshot.Exists Then My.Forms.fLogin.Close()
        ' The map is replaced before showChanges is called, so the form is redrawn from this
        ' snapshot and not the previous one.
        registerMap = snapshot.ToDictionary()
        showChanges()
    End Sub

End Class
