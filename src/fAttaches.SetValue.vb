Imports Google.Cloud.Storage.V1
Imports Google.Cloud.Firestore
Imports Google.Apis.Storage.v1

Partial Public Class fAttaches
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the 21 upload slots from registerMap: path text, accepted state and required state.
    ''' Each slot n reads the keys "uploadn", "uploadDonen" and "uploadRequiren", so slot numbers
    ''' and key suffixes must stay in step.
    ''' </summary>
    Public Sub SetValue()

        ' A missing "name" key is taken to mean no record is loaded. The Catch covers a lookup
        ' that throws, such as when registerMap is Nothing, and closes the login window the same
        ' way.
        Try
            ' SetValue runs on the form's thread. The listener stores snapshot.ToDictionary in
            ' registerMap, then reaches this method through showChanges, changeText and
            ' txtListener_TextChanged. Because showChanges uses Invoke, the listener callback
            ' waits until this method finishes. btnSave_Click, UploadFile and DeleteFile each
            ' declare their own local registerMap, so their writes never touch the field read
            ' here.
            If Not registerMap.Keys.Contains("name") Then
                ' The listener also closes fLogin when the snapshot does not exist, so a record
                ' without "name" is handled the same way as a missing document.
                fLogin.Close()
                ' Leaving here keeps every box, checkbox and button as the previous snapshot set
                ' them; nothing below runs.
                Return
            End If
        Catch ex As Exception
            ' Returning here too keeps the slot assignments below from running against a
            ' registerMap that could not be read.
            fLogin.Close()
            Return
        End Try
        ' Each value is found by its key's position in Keys and then read at that position in
        ' Values. This relies on both collections listing entries in the same order. Reading
        ' Keys.ToList again on every line repeats the copy of the key list 105 times per call.
        txtUpload1.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload1"))
        ' Worked example of the pairing every line uses: if Keys lists "name", "upload2",
        ' "upload1", IndexOf("upload1") gives 2, and Values at position 2 is upload1's value. The
        ' Object read back is converted to String on assignment. That fits the file names
        ' btnSave_Click and UploadFile write and the empty string DeleteFile writes, which leaves
        ' the box empty.
        txtUpload2.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload2"))
        txtUpload3.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload3"))
        txtUpload4.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload4"))
        txtUpload5.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload5"))
        txtUpload6.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload6"))
        ' Every snapshot the listener receives runs this method again. So once UploadFile,
        ' DeleteFile or btnSave_Click has updated the document, these boxes are refilled from the
        ' record, replacing any local path still sitting in a box.
        txtUpload7.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload7"))
        txtUpload8.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload8"))
        txtUpload9.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload9"))
        txtUpload10.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload10"))
        txtUpload11.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload11"))
        txtUpload12.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload12"))
        txtUpload13.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload13"))
        txtUpload14.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload14"))
        txtUpload15.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload15"))
        txtUpload16.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload16"))
        txtUpload17.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload17"))
        txtUpload18.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload18"))
        txtUpload19.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload19"))
        txtUpload20.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload20"))
        ' After slot 21, every Text holds the record's stored name. The AccessibleDescription
        ' copies below are taken from these refilled values, not from what the boxes held before
        ' the snapshot.
        txtUpload21.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload21"))

        ' AccessibleDescription keeps the path as it was loaded. Text can change later while this
        ' copy still holds the record's value.
        txtUpload1.AccessibleDescription = txtUpload1.Text
        ' Because each copy is taken after Text was refilled, an empty stored name, as DeleteFile
        ' writes, gives an empty AccessibleDescription for that slot as well.
        txtUpload2.AccessibleDescription = txtUpload2.Text
        txtUpload3.AccessibleDescription = txtUpload3.Text
        txtUpload4.AccessibleDescription = txtUpload4.Text
        txtUpload5.AccessibleDescription = txtUpload5.Text
        txtUpload6.AccessibleDescription = txtUpload6.Text
        txtUpload7.AccessibleDescription = txtUpload7.Text
        txtUpload8.AccessibleDescription = txtUpload8.Text
        txtUpload9.AccessibleDescription = txtUpload9.Text
        txtUpload10.AccessibleDescription = txtUpload10.Text
        txtUpload11.AccessibleDescription = txtUpload11.Text
        txtUpload12.AccessibleDescription = txtUpload12.Text
        txtUpload13.AccessibleDescription = txtUpload13.Text
        txtUpload14.AccessibleDescription = txtUpload14.Text
        txtUpload15.AccessibleDescription = txtUpload15.Text
        txtUpload16.AccessibleDescription = txtUpload16.Text
        txtUpload17.AccessibleDescription = txtUpload17.Text
        txtUpload18.AccessibleDescription = txtUpload18.Text
        txtUpload19.AccessibleDescription = txtUpload19.Text
        txtUpload20.AccessibleDescription = txtUpload20.Text
        txtUpload21.AccessibleDescription = txtUpload21.Text


        ' Tag keeps the accepted state as stored. It is set before Checked: a box that has the focus
        ' is put back to its Tag when it changes, so it then takes the stored value too.
        chkAccept1.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone1"))
        ' Tag receives the record's raw Object, not a converted Boolean, so it keeps the stored
        ' type. For example, Tag can hold the string "True" while Checked, assigned below, holds
        ' the Boolean True.
        chkAccept2.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone2"))
        chkAccept3.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone3"))
        chkAccept4.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone4"))
        chkAccept5.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone5"))
        chkAccept6.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone6"))
        chkAccept7.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone7"))
        chkAccept8.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone8"))
        chkAccept9.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone9"))
        chkAccept10.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone10"))
        chkAccept11.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone11"))
        chkAccept12.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone12"))
        chkAccept13.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone13"))
        chkAccept14.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone14"))
        chkAccept15.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone15"))
        chkAccept16.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone16"))
        chkAccept17.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone17"))
        chkAccept18.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone18"))
        chkAccept19.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone19"))
        chkAccept20.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone20"))
        chkAccept21.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone21"))
        ' The stored value is converted implicitly to Boolean, so it must hold something
        ' convertible, such as True, False or "True". After a slot is accepted, its file can no
        ' longer be browsed or cleared. The buttons are set from the checkbox right after it is
        ' assigned, so they always match the loaded state.
        chkAccept1.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone1"))
        ' Worked example: if uploadDone1 is True, chkAccept1.Checked becomes True, and Not True
        ' disables both btnClear1 and btnBrowse1. A later snapshot with False enables them again,
        ' since every call sets both buttons afresh.
        btnClear1.Enabled = Not chkAccept1.Checked
        btnBrowse1.Enabled = Not chkAccept1.Checked
        ' Each slot's buttons follow only its own checkbox, so accepting slot 1 leaves slot 2's
        ' buttons to whatever uploadDone2 holds.
        chkAccept2.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone2"))
        btnClear2.Enabled = Not chkAccept2.Checked
        btnBrowse2.Enabled = Not chkAccept2.Checked
        chkAccept3.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone3"))
        btnClear3.Enabled = Not chkAccept3.Checked
        btnBrowse3.Enabled = Not chkAccept3.Checked
        chkAccept4.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone4"))
        btnClear4.Enabled = Not chkAccept4.Checked
        btnBrowse4.Enabled = Not chkAccept4.Checked
        chkAccept5.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone5"))
        btnClear5.Enabled = Not chkAccept5.Checked
        btnBrowse5.Enabled = Not chkAccept5.Checked
        chkAccept6.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone6"))
        btnClear6.Enabled = Not chkAccept6.Checked
        btnBrowse6.Enabled = Not chkAccept6.Checked
        chkAccept7.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone7"))
        btnClear7.Enabled = Not chkAccept7.Checked
        btnBrowse7.Enabled = Not chkAccept7.Checked
        chkAccept8.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone8"))
        btnClear8.Enabled = Not chkAccept8.Checked
        btnBrowse8.Enabled = Not chkAccept8.Checked
        chkAccept9.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone9"))
        btnClear9.Enabled = Not chkAccept9.Checked
        btnBrowse9.Enabled = Not chkAccept9.Checked
        ' Each pair of button lines must stay below its Checked assignment. Above it, they would
        ' copy the previous snapshot's accepted state instead of this one.
        chkAccept10.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone10"))
        btnClear10.Enabled = Not chkAccept10.Checked
        btnBrowse10.Enabled = Not chkAccept10.Checked
        chkAccept11.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone11"))
        btnClear11.Enabled = Not chkAccept11.Checked
        btnBrowse11.Enabled = Not chkAccept11.Checked
        chkAccept12.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone12"))
        btnClear12.Enabled = Not chkAccept12.Checked
        btnBrowse12.Enabled = Not chkAccept12.Checked
        chkAccept13.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone13"))
        btnClear13.Enabled = Not chkAccept13.Checked
        btnBrowse13.Enabled = Not chkAccept13.Checked
        chkAccept14.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone14"))
        btnClear14.Enabled = Not chkAccept14.Checked
        btnBrowse14.Enabled = Not chkAccept14.Checked
        chkAccept15.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone15"))
        btnClear15.Enabled = Not chkAccept15.Checked
        btnBrowse15.Enabled = Not chkAccept15.Checked
        chkAccept16.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone16"))
        btnClear16.Enabled = Not chkAccept16.Checked
        btnBrowse16.Enabled = Not chkAccept16.Checked
        chkAccept17.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone17"))
        btnClear17.Enabled = Not chkAccept17.Checked
        btnBrowse17.Enabled = Not chkAccept17.Checked
        chkAccept18.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone18"))
        btnClear18.Enabled = Not chkAccept18.Checked
        btnBrowse18.Enabled = Not chkAccept18.Checked
        chkAccept19.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone19"))
        btnClear19.Enabled = Not chkAccept19.Checked
        btnBrowse19.Enabled = Not chkAccept19.Checked
        chkAccept20.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone20"))
        btnClear20.Enabled = Not chkAccept20.Checked
        btnBrowse20.Enabled = Not chkAccept20.Checked
        ' Slot 21 closes the accepted block. From here, each of the 21 accept boxes and its 2
        ' buttons match this snapshot.
        chkAccept21.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone21"))
        btnClear21.Enabled = Not chkAccept21.Checked
        btnBrowse21.Enabled = Not chkAccept21.Checked
        ' These checkboxes are the required flags, not the accepted flags. Slot n reads
        ' "uploadRequiren", the same implicit Boolean conversion as above.
        ' Tag keeps the required state as stored, so it can be compared with Checked later. It is
        ' set before Checked, for the same reason as the chkAccept Tags.
        chkRequire1.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire1"))
        ' As with the chkAccept Tags, each Tag takes the raw stored value of its own
        ' "uploadRequiren" key, unconverted.
        chkRequire2.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire2"))
        chkRequire3.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire3"))
        chkRequire4.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire4"))
        chkRequire5.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire5"))
        chkRequire6.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire6"))
        chkRequire7.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire7"))
        chkRequire8.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire8"))
        chkRequire9.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire9"))
        chkRequire10.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire10"))
        chkRequire11.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire11"))
        chkRequire12.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire12"))
        chkRequire13.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire13"))
        chkRequire14.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire14"))
        chkRequire15.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire15"))
        chkRequire16.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire16"))
        chkRequire17.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire17"))
        chkRequire18.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire18"))
        chkRequire19.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire19"))
        chkRequire20.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire20"))
        chkRequire21.Tag = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire21"))
        ' All 21 required Tags are assigned before any required box is checked. Unlike the accept
        ' boxes, no button's Enabled state is derived from these checkboxes in this method.
        chkRequire1.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire1"))
        chkRequire2.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire2"))
        chkRequire3.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire3"))
        chkRequire4.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire4"))
        chkRequire5.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire5"))
        chkRequire6.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire6"))
        chkRequire7.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire7"))
        chkRequire8.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire8"))
        chkRequire9.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire9"))
        chkRequire10.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire10"))
        ' Conversion example: a stored True or "True" checks the box, and False or "False" clears
        ' it. Anything not convertible to Boolean throws here, leaving the boxes from slot 11 on,
        ' and all later required boxes, as the previous snapshot set them.
        chkRequire11.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire11"))
        chkRequire12.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire12"))
        chkRequire13.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire13"))
        chkRequire14.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire14"))
        chkRequire15.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire15"))
        chkRequire16.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire16"))
        chkRequire17.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire17"))
        chkRequire18.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire18"))
        chkRequire19.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire19"))
        chkRequire20.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire20"))
        ' After slot 21 the fill is complete. The next snapshot from the listener repeats the
        ' whole sequence, from the "name" check down to here.
        chkRequire21.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire21"))
    End Sub

End Class
