Imports TestStudent.clsShare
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
            If Not registerMap.Keys.Contains("name") Then
                fLogin.Close()
            End If
        Catch ex As Exception
            fLogin.Close()
        End Try
        ' Each value is found by its key's position in Keys and then read at that position in
        ' Values. This relies on both collections listing entries in the same order. Reading
        ' Keys.ToList again on every line repeats the copy of the key list 105 times per call.
        txtUpload1.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload1"))
        txtUpload2.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload2"))
        txtUpload3.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload3"))
        txtUpload4.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload4"))
        txtUpload5.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload5"))
        txtUpload6.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload6"))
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
        txtUpload21.Text = registerMap.Values(registerMap.Keys.ToList.IndexOf("upload21"))

        ' AccessibleDescription keeps the path as it was loaded. Text can change later while this
        ' copy still holds the record's value.
        txtUpload1.AccessibleDescription = txtUpload1.Text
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


        ' The stored value is converted implicitly to Boolean, so it must hold something
        ' convertible, such as True, False or "True". After a slot is accepted, its file can no
        ' longer be browsed or cleared. The buttons are set from the checkbox right after it is
        ' assigned, so they always match the loaded state.
        chkAccept1.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone1"))
        btnClear1.Enabled = Not chkAccept1.Checked
        btnBrowse1.Enabled = Not chkAccept1.Checked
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
        chkAccept21.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadDone21"))
        btnClear21.Enabled = Not chkAccept21.Checked
        btnBrowse21.Enabled = Not chkAccept21.Checked
        ' Tag keeps the accepted state as loaded. This must run after every chkAccept has been
        ' set; otherwise Tag would hold the designer default instead of the record's value.
        chkAccept1.Tag = chkAccept1.Checked
        chkAccept2.Tag = chkAccept2.Checked
        chkAccept3.Tag = chkAccept3.Checked
        chkAccept4.Tag = chkAccept4.Checked
        chkAccept5.Tag = chkAccept5.Checked
        chkAccept6.Tag = chkAccept6.Checked
        chkAccept7.Tag = chkAccept7.Checked
        chkAccept8.Tag = chkAccept8.Checked
        chkAccept9.Tag = chkAccept9.Checked
        chkAccept10.Tag = chkAccept10.Checked
        chkAccept11.Tag = chkAccept11.Checked
        chkAccept12.Tag = chkAccept12.Checked
        chkAccept13.Tag = chkAccept13.Checked
        chkAccept14.Tag = chkAccept14.Checked
        chkAccept15.Tag = chkAccept15.Checked
        chkAccept16.Tag = chkAccept16.Checked
        chkAccept17.Tag = chkAccept17.Checked
        chkAccept18.Tag = chkAccept18.Checked
        chkAccept19.Tag = chkAccept19.Checked
        chkAccept20.Tag = chkAccept20.Checked
        chkAccept21.Tag = chkAccept21.Checked
        ' These checkboxes are the required flags, not the accepted flags. Slot n reads
        ' "uploadRequiren", the same implicit Boolean conversion as above.
        CheckBox1.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire1"))
        CheckBox2.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire2"))
        CheckBox3.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire3"))
        CheckBox4.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire4"))
        CheckBox5.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire5"))
        CheckBox6.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire6"))
        CheckBox7.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire7"))
        CheckBox8.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire8"))
        CheckBox9.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire9"))
        CheckBox10.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire10"))
        CheckBox11.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire11"))
        CheckBox12.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire12"))
        CheckBox13.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire13"))
        CheckBox14.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire14"))
        CheckBox15.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire15"))
        CheckBox16.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire16"))
        CheckBox17.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire17"))
        CheckBox18.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire18"))
        CheckBox19.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire19"))
        CheckBox20.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire20"))
        CheckBox21.Checked = registerMap.Values(registerMap.Keys.ToList.IndexOf("uploadRequire21"))
        ' Tag keeps the required state as loaded, so it can be compared with Checked later. This
        ' must come after the assignments above, for the same reason as the chkAccept Tags.
        CheckBox1.Tag = CheckBox1.Checked
        CheckBox2.Tag = CheckBox2.Checked
        CheckBox3.Tag = CheckBox3.Checked
        CheckBox4.Tag = CheckBox4.Checked
        CheckBox5.Tag = CheckBox5.Checked
        CheckBox6.Tag = CheckBox6.Checked
        CheckBox7.Tag = CheckBox7.Checked
        CheckBox8.Tag = CheckBox8.Checked
        CheckBox9.Tag = CheckBox9.Checked
        CheckBox10.Tag = CheckBox10.Checked
        CheckBox11.Tag = CheckBox11.Checked
        CheckBox12.Tag = CheckBox12.Checked
        CheckBox13.Tag = CheckBox13.Checked
        CheckBox14.Tag = CheckBox14.Checked
        CheckBox15.Tag = CheckBox15.Checked
        CheckBox16.Tag = CheckBox16.Checked
        CheckBox17.Tag = CheckBox17.Checked
        CheckBox18.Tag = CheckBox18.Checked
        CheckBox19.Tag = CheckBox19.Checked
        CheckBox20.Tag = CheckBox20.Checked
        CheckBox21.Tag = CheckBox21.Checked
    End Sub

End Class
