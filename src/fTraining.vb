Imports Google.Cloud.Firestore
Public Class fTraining
    ''' <summary>
    ''' Both flags are set once the matching listener is registered, so repeated calls to
    ''' LoadDataType and LoadData never attach a second listener.
    ''' </summary>
    Dim loaded, loadedType As Boolean
    Dim FCL As FirestoreChangeListener, colRef As Query
    Dim FCLType As FirestoreChangeListener, colRefType As Query
    ''' <summary>
    ''' Holds the training document that ShowData is currently placing. The row builders and
    ''' CheckRegistered/CheckStudent read it without taking it as a parameter, so it must be set
    ''' before they are called. btnRegister_Click also reuses it for the new registration entry.
    ''' </summary>
    Dim maps As New Dictionary(Of String, Object)
    Dim trainingMap As New Dictionary(Of String, Object)
    Dim studentsList As New List(Of Object)
    Dim requestMap As New Dictionary(Of String, Object)
    Dim examMap As Dictionary(Of String, Object)
    Dim resultMap As Dictionary(Of String, Object)
    Dim examList As List(Of Object)
    ''' <summary>
    ''' Counts wrong exam codes across every CheckExam call for the life of the form. It is never
    ''' reset here, so the third wrong code closes fLogin, even when the three wrong codes were
    ''' entered on different trainings.
    ''' </summary>
    Dim count As Integer = 0
    Dim testList As New List(Of String)
    Dim testMap As Dictionary(Of String, Object)
    Dim appMap As Dictionary(Of String, Object)
    ''' <summary>
    ''' Entry point of the loading chain. Training rows show category names looked up in
    ''' FS.trainingTypesQuery, so the training listener is only attached once the first
    ''' trainingTypes snapshot has arrived.
    ''' </summary>
    Sub LoadDataType()
        If loadedType = True Then
            Exit Sub
        End If
        ' The date ordering fixes each type's position, and GetCategoryName turns that position
        ' into the number shown before the type name.
        colRefType = FS.db.Collection("trainingTypes").OrderBy("date")
        FCLType = colRefType.Listen(
        Sub(snapshot)
            FS.trainingTypesQuery = snapshot
            ' The first snapshot starts the training listener, which draws the lists itself. Later
            ' type snapshots only redraw, so renamed or reordered types show up in the rows
            ' already listed.
            If loaded = True Then
                showChanges()
            Else
                LoadData()
            End If
        End Sub)
        loadedType = True
    End Sub
    Sub LoadData()
        If loaded = True Then
            Exit Sub
        End If
        ' Only training documents whose done field is true reach either list. Every change to them
        ' replaces FS.trainingQuery as a whole.
        colRef = FS.db.Collection("training").WhereEqualTo("done", True)
        FCL = colRef.Listen(
        Sub(snapshot)
            FS.trainingQuery = snapshot
            showChanges()
        End Sub)
        loaded = True
    End Sub
    ''' <summary>
    ''' Listener callbacks do not run on the UI thread, so Invoke moves the redraw onto the form's
    ''' thread before any ListView is touched.
    ''' </summary>
    Private Sub showChanges()
        Invoke(New MethodInvoker(AddressOf changeText))
    End Sub
    Private Sub changeText()
        ' Clearing first makes sure the Text really changes each time. WinForms does not raise
        ' TextChanged when the same value is assigned again, so writing "changed" twice in a row
        ' would skip the second redraw.
        txtListener.Text = ""
        txtListener.Text = "changed"
    End Sub
    ''' <summary>
    ''' The empty-string change raised by changeText also arrives here and is ignored, so each
    ''' snapshot triggers exactly one ShowData.
    ''' </summary>
    Private Sub txtListener_TextChanged(sender As Object, e As EventArgs) Handles txtListener.TextChanged
        If txtListener.Text = "changed" Then
            ShowData(0)
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds both lists from FS.trainingQuery. _count is the next row to fill, and existing rows
    ''' are overwritten in place rather than cleared, so the selection and scroll position survive a
    ''' refresh.
    ''' </summary>
    Private Sub ShowData(_count As Integer)
        For i = 0 To FS.trainingQuery.Count - 1
            maps = FS.trainingQuery(i).ToDictionary
            ' The first pass lists only the trainings whose student array does not contain the
            ' current student, i.e. the ones still open for registration.
            If CheckRegistered() = True Then
                Continue For
            End If
            ' While there are existing rows they are reused. Once _count passes the end of the
            ' list, new rows are appended.
            If _count < lvData1.Items.Count Then
                SetRow1(lvData1, _count, i)
            Else
                AddRow1(lvData1, i)
            End If
            _count = _count + 1
        Next
        ' Trims the surplus rows. The loop bounds are evaluated once, and each removal shifts the
        ' tail down, so the same index is removed each time. Example: 5 rows and 3 trainings shown
        ' gives two passes, each removing index 3.
        For i = _count To lvData1.Items.Count - 1
            lvData1.Items.RemoveAt(_count)
        Next
        _count = 0
        For i = 0 To FS.trainingQuery.Count - 1
            maps = FS.trainingQuery(i).ToDictionary
            ' CheckStudent returns True when the student is absent. The second pass therefore
            ' lists only the trainings the student is registered in.
            If CheckStudent() = True Then
                Continue For
            End If
            If _count < lvData3.Items.Count Then
                SetRow3(lvData3, _count, i)
            Else
                AddRow3(lvData3, i)
            End If
            _count = _count + 1
        Next
        For i = _count To lvData3.Items.Count - 1
            lvData3.Items.RemoveAt(_count)
        Next
    End Sub
    ''' <summary>
    ''' Column 0 keeps the row number it was created with, which still matches because the row stays
    ''' at the same position. Column 7 carries the document id that the buttons use to find the
    ''' training again.
    ''' </summary>
    Private Sub SetRow1(_lv As ListView, _index As Integer, _i As Integer)
        ' A value is found by taking the key's position in Keys and reading Values at that
        ' position. This relies on a Dictionary enumerating keys and values in the same order.
        _lv.Items.Item(_index).SubItems(1).Text = maps.Values(maps.Keys.ToList.IndexOf("name"))
        _lv.Items.Item(_index).SubItems(2).Text = GetCategoryName(maps.Values(maps.Keys.ToList.IndexOf("category")))
        _lv.Items.Item(_index).SubItems(3).Text = GetMapValue(maps, "start")
        _lv.Items.Item(_index).SubItems(4).Text = GetMapValue(maps, "finish")
        _lv.Items.Item(_index).SubItems(5).Text = GetMapValue(maps, "type")
        _lv.Items.Item(_index).SubItems(6).Text = ""
        _lv.Items.Item(_index).SubItems(7).Text = FS.trainingQuery(_i).Id
    End Sub
    ''' <summary>
    ''' Columns 3 to 6 show the first and second exam statuses for the current student, computed by
    ''' GetExam from the same snapshot document.
    ''' </summary>
    Private Sub SetRow3(_lv As ListView, _index As Integer, _i As Integer)
        _lv.Items.Item(_index).SubItems(1).Text = maps.Values(maps.Keys.ToList.IndexOf("name"))
        _lv.Items.Item(_index).SubItems(2).Text = GetCategoryName(maps.Values(maps.Keys.ToList.IndexOf("category")))
        _lv.Items.Item(_index).SubItems(3).Text = GetExam(FS.trainingQuery(_i).Id, 1)
        _lv.Items.Item(_index).SubItems(4).Text = GetExamResult(FS.trainingQuery(_i).Id, 1)
        _lv.Items.Item(_index).SubItems(5).Text = GetExam(FS.trainingQuery(_i).Id, 2)
        _lv.Items.Item(_index).SubItems(6).Text = GetExamResult(FS.trainingQuery(_i).Id, 2)
        _lv.Items.Item(_index).SubItems(7).Text = FS.trainingQuery(_i).Id
    End Sub
    Private Sub AddRow1(_lv As ListView, _index As Integer)
        ' The first subitem is the 1-based row number as text. Adding to a 4-row list gives "5".
        _lv.Items.Add(_lv.Items.Count + 1)
        _lv.Items.Item(_lv.Items.Count - 1).SubItems.Add(maps.Values(maps.Keys.ToList.IndexOf("name")))
        _lv.Items.Item(_lv.Items.Count - 1).SubItems.Add(GetCategoryName(maps.Values(maps.Keys.ToList.IndexOf("category"))))
        _lv.Items.Item(_lv.Items.Count - 1).SubItems.Add(GetMapValue(maps, "start"))
        _lv.Items.Item(_lv.Items.Count - 1).SubItems.Add(GetMapValue(maps, "finish"))
        _lv.Items.Item(_lv.Items.Count - 1).SubItems.Add(GetMapValue(maps, "type"))
        _lv.Items.Item(_lv.Items.Count - 1).SubItems.Add("")
        _lv.Items.Item(_lv.Items.Count - 1).SubItems.Add(FS.trainingQuery(_index).Id)
    End Sub
    Private Sub AddRow3(_lv As ListView, _index As Integer)
        _lv.Items.Add(_lv.Items.Count + 1)
        _lv.Items.Item(_lv.Items.Count - 1).SubItems.Add(maps.Values(maps.Keys.ToList.IndexOf("name")))
        _lv.Items.Item(_lv.Items.Count - 1).SubItems.Add(GetCategoryName(maps.Values(maps.Keys.ToList.IndexOf("category"))))
        _lv.Items.Item(_lv.Items.Count - 1).SubItems.Add(GetExam(FS.trainingQuery(_index).Id, 1))
        _lv.Items.Item(_lv.Items.Count - 1).SubItems.Add(GetExamResult(FS.trainingQuery(_index).Id, 1))
        _lv.Items.Item(_lv.Items.Count - 1).SubItems.Add(GetExam(FS.trainingQuery(_index).Id, 2))
        _lv.Items.Item(_lv.Items.Count - 1).SubItems.Add(GetExamResult(FS.trainingQuery(_index).Id, 2))
        _lv.Items.Item(_lv.Items.Count - 1).SubItems.Add(FS.trainingQuery(_index).Id)
    End Sub
    ''' <summary>
    ''' Maps a trainingTypes document id to a label made of its 1-based position in the date-ordered
    ''' snapshot and its type field.
    ''' </summary>
    Private Function GetCategoryName(_id As String) As String
        For i = 0 To FS.trainingTypesQuery.Count - 1
            If FS.trainingTypesQuery(i).Id = _id Then
                ' Example: a match at index 2 whose type field is "Basic" yields "3. Basic".
                Return (i + 1).ToString & ". " & FS.trainingTypesQuery(i).ToDictionary.Values(FS.trainingTypesQuery(i).ToDictionary.Keys.ToList.IndexOf("type"))
            End If
        Next
        ' An id with no matching type document is shown as the raw id rather than left blank.
        Return _id
    End Function
    ''' <summary>
    ''' Returns True when any entry in the training's student array has an id equal to
    ''' FS.studentDoc.Id. A training without a student key counts as not registered.
    ''' </summary>
    Private Function CheckRegistered() As Boolean
        trainingMap = maps
        studentsList.Clear()
        If trainingMap.Keys.Contains("student") Then
            studentsList = trainingMap.Values(trainingMap.Keys.ToList.IndexOf("student"))
            For k = 0 To studentsList.Count - 1
                requestMap = studentsList(k)
                If requestMap.Values(requestMap.Keys.ToList.IndexOf("id")) = FS.studentDoc.Id Then
                    Return True
                End If
            Next
        End If
        Return False
    End Function
    ''' <summary>
    ''' Same search as CheckRegistered, with the results reversed: it returns True when the student
    ''' is not listed or there is no student key.
    ''' </summary>
    Private Function CheckStudent() As Boolean
        trainingMap = maps
        If trainingMap.Keys.Contains("student") Then
            studentsList = trainingMap.Values(trainingMap.Keys.ToList.IndexOf("student"))
            For k = 0 To studentsList.Count - 1
                requestMap = studentsList(k)
                If requestMap.Values(requestMap.Keys.ToList.IndexOf("id")) = FS.studentDoc.Id Then
                    Return False
                End If
            Next
        End If
        Return True
    End Function
    ''' <summary>
    ''' Reads trainingMap, so the caller must load the selected training into it first. Returns
    ''' True, after showing a message, at the first unmet requirement. Returns False only when every
    ''' check passes.
    ''' </summary>
    Private Function CheckAttaches() As Boolean
        ' Education and experience approval are required for every training, whatever its require
        ' flags say.
        If fEducation.chkAccept0.Checked = False Then
            MsgBox("Таны боловсролын мэдээлэл баталгаажаагүй байна.")
            Return True
        End If
        If fExperience.chkAccept0.Checked = False Then
            MsgBox("Таны ажлын туршлагын мэдээлэл баталгаажаагүй байна.")
            Return True
        End If

        ' Each requireN flag on the training document decides whether the matching approval
        ' checkbox on another form must be checked. And does not short-circuit, so both sides are
        ' always evaluated.
        If GetMapValue(trainingMap, "require0") And fGeneral.chkAccept0.Checked = False Then
            MsgBox("Таны зураг баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require1") And fAttaches.chkAccept1.Checked = False Then
            MsgBox("Таны дипломын хуулбар баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require2") And fAttaches.chkAccept2.Checked = False Then
            MsgBox("Иргэний үнэмлэхний зураг баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require3") And fAttaches.chkAccept3.Checked = False Then
            MsgBox("Ажил байдлын тодорхойлолт баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require4") And fAttaches.chkAccept4.Checked = False Then
            MsgBox("Сүүлийн 5 жилийн ажилласан баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require5") And fAttaches.chkAccept5.Checked = False Then
            MsgBox("Мэргэшсэн инженерийн зэрэг горилох сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require6") And fAttaches.chkAccept6.Checked = False Then
            MsgBox("Мэргэшсэн инженерийн зэрэг горилох сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require7") And fAttaches.chkAccept7.Checked = False Then
            MsgBox("Мэргэшсэн инженерийн зэрэг сунгах сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require8") And fAttaches.chkAccept8.Checked = False Then
            MsgBox("Мэргэшсэн инженерийн зэрэг сунгах  сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require9") And fAttaches.chkAccept9.Checked = False Then
            MsgBox("Мэргэшсэн төсөвчний зэрэг горилох сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require10") And fAttaches.chkAccept10.Checked = False Then
            MsgBox("Мэргэшсэн төсөвчний зэрэг горилох сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require11") And fAttaches.chkAccept11.Checked = False Then
            MsgBox("Мэргэшсэн төсөвчний зэрэг горилох сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require12") And fAttaches.chkAccept12.Checked = False Then
            MsgBox("Зөвлөх инженерийн зэрэг горилох сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require13") And fAttaches.chkAccept13.Checked = False Then
            MsgBox("Зөвлөх инженерийн зэрэг горилох сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require14") And fAttaches.chkAccept14.Checked = False Then
            MsgBox("Зөвлөх инженерийн зэрэг сунгах сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require15") And fAttaches.chkAccept15.Checked = False Then
            MsgBox("Зөвлөх инженерийн зэрэг сунгах сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require16") And fAttaches.chkAccept16.Checked = False Then
            MsgBox("Тэргүүлэх төсөвчний зэрэг горилох сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require17") And fAttaches.chkAccept17.Checked = False Then
            MsgBox("Тэргүүлэх төсөвчний зэрэг горилох сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require18") And fAttaches.chkAccept18.Checked = False Then
            MsgBox("Тэргүүлэх төсөвчний зэрэг горилох сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require19") And fAttaches.chkAccept19.Checked = False Then
            MsgBox("Хяналтын инженерийн зэрэг сунгах сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require20") And fAttaches.chkAccept20.Checked = False Then
            MsgBox("Хяналтын инженерийн зэрэг сунгах сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        If GetMapValue(trainingMap, "require21") And fAttaches.chkAccept21.Checked = False Then
            MsgBox("Хяналтын инженерийн зэрэг сунгах сургалтын материал баталгаажаагүй байна.")
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Uses the trainingMap set by btnRegister_Click. When the student is already in the student
    ''' array, it shows the date stored with that entry and returns True so that no second entry is
    ''' written.
    ''' </summary>
    Private Function ContainsAlready() As Boolean
        studentsList.Clear()
        If trainingMap.Keys.Contains("student") Then
            studentsList = trainingMap.Values(trainingMap.Keys.ToList.IndexOf("student"))
            For k = 0 To studentsList.Count - 1
                requestMap = studentsList(k)
                If requestMap.Values(requestMap.Keys.ToList.IndexOf("id")) = FS.studentDoc.Id Then
                    MsgBox("Таны бүртгэл " & requestMap.Values(requestMap.Keys.ToList.IndexOf("date")) & " өдөр хийгдсэн байна.")
                    Return True
                End If
            Next
        End If
        Return False
    End Function
    ''' <summary>
    ''' Both plan buttons pass the hidden document id from column 7. With nothing selected they do
    ''' nothing.
    ''' </summary>
    Private Sub btnShowPlan1_Click(sender As Object, e As EventArgs) Handles btnShowPlan1.Click
        If lvData1.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        cPlan.ShowPlan(lvData1.SelectedItems(0).SubItems(7).Text, "", 0)
    End Sub
    Private Sub btnShowPlan3_Click(sender As Object, e As EventArgs) Handles btnShowPlan3.Click
        If lvData3.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        cPlan.ShowPlan(lvData3.SelectedItems(0).SubItems(7).Text, "", 0)
    End Sub
    ''' <summary>
    ''' Column 3 holds GetExam's status for exam 1. Only the exact texts идэвхитэй and эхэлсэн go on
    ''' to CheckExam. The variant "эхэлсэн ..." that GetExam returns once tries are used up is
    ''' refused here.
    ''' </summary>
    Private Sub btnExam_Click(sender As Object, e As EventArgs) Handles btnExam.Click
        If lvData3.SelectedItems.Count = 0 Then
            MsgBox("Сургалт сонгоно уу")
            Exit Sub
        End If
        If lvData3.SelectedItems.Item(0).SubItems(3).Text = "" Then
            MsgBox("Шалгалт идэвхигүй байна.")
            Exit Sub
        End If
        If lvData3.SelectedItems.Item(0).SubItems(3).Text <> "идэвхитэй" And lvData3.SelectedItems.Item(0).SubItems(3).Text <> "эхэлсэн" Then
            MsgBox("Шалгалт идэвхигүй болсон байна.")
            Exit Sub
        End If
        CheckExam(lvData3.SelectedItems.Item(0).SubItems(7).Text, 1)
    End Sub
    ''' <summary>
    ''' Same checks as btnExam_Click, but on column 5 and exam type 2.
    ''' </summary>
    Private Sub btnExamRepeat_Click(sender As Object, e As EventArgs) Handles btnExamRepeat.Click
        If lvData3.SelectedItems.Count = 0 Then
            MsgBox("Сургалт сонгоно уу")
            Exit Sub
        End If
        If lvData3.SelectedItems.Item(0).SubItems(5).Text = "" Then
            MsgBox("Шалгалт идэвхигүй байна.")
            Exit Sub
        End If
        If lvData3.SelectedItems.Item(0).SubItems(5).Text <> "идэвхитэй" And lvData3.SelectedItems.Item(0).SubItems(5).Text <> "эхэлсэн" Then
            MsgBox("Шалгалт идэвхигүй болсон байна.")
            Exit Sub
        End If
        CheckExam(lvData3.SelectedItems.Item(0).SubItems(7).Text, 2)
    End Sub
    Private Async Sub CheckExam(_id As String, _type As Integer)
        ' Maps of its own: a training snapshot that arrives while the code is asked redraws the
        ' lists, and GetExam fills the form's maps.
        Dim examMap, resultMap As Dictionary(Of String, Object)
        ' Other windowed programs must be closed, or allowed by CheckSkipApp, before anything else
        ' is checked. Cancelling that prompt aborts without a message.
        If CheckApp(0, "") = False Then
            Exit Sub
        End If
        For k = 0 To FS.trainingQuery.Count - 1
            If _id = FS.trainingQuery(k).Id Then
                examMap = FS.trainingQuery(k).ToDictionary
                ' _type picks the field set: type 1 uses examCode1, examResult1 and examTry1. A
                ' training without the code field has no exam enabled.
                If examMap.Keys.Contains("examCode" & _type) = False Then
                    MsgBox("Шалгалт идэвхижээгүй байна.")
                    Exit Sub
                End If
                If examMap.Keys.Contains("examResult" & _type) = True Then
                    resultMap = examMap.Values(examMap.Keys.ToList.IndexOf("examResult" & _type))
                    If resultMap.ContainsKey(FS.studentDoc.Id) Then
                        resultMap = resultMap.Values(resultMap.Keys.ToList.IndexOf(FS.studentDoc.Id))
                        ' A stored result blocks a new attempt unless it is still the started
                        ' marker эхэлсэн. An interrupted exam can therefore be resumed.
                        If resultMap.Values(resultMap.Keys.ToList.IndexOf("result")).ToString <> "эхэлсэн" Then
                            MsgBox("Та шалгалтаа өмнө өгсөн байна.")
                            Exit Sub
                        End If
                    End If
                End If
                ' Looks for the student's entry in the examCode list. The typed code must equal
                ' the code stored in that entry.
                examList = examMap.Values(examMap.Keys.ToList.IndexOf("examCode" & _type))
                For i = 0 To examList.Count - 1
                    resultMap = examList(i)
                    If resultMap.Values(resultMap.Keys.ToList.IndexOf("id")).ToString = FS.studentDoc.Id Then
                        ' An empty input is treated as going back: nothing is counted and no
                        ' message is shown.
                        Dim codeInput As String = cCode.GetInputCode 'code oruulah
                        If codeInput = resultMap.Values(resultMap.Keys.ToList.IndexOf("code")).ToString Then
                            examMap = examMap.Values(examMap.Keys.ToList.IndexOf("examTry" & _type))
                            ' The try limit is checked and the counter incremented only when
                            ' examTry already holds an entry for this student. Otherwise the exam
                            ' starts without touching the counter.
                            If examMap IsNot Nothing AndAlso examMap.ContainsKey(FS.studentDoc.Id) Then
                                If examMap.Values(examMap.Keys.ToList.IndexOf(FS.studentDoc.Id)) >= 3 Then
                                    MsgBox("Таны энэ шалгалтын нэвтрэх эрх дууссан байна.")
                                    Exit Sub
                                End If
                                Try
                                    ' The dotted path increments only this student's counter
                                    ' inside the examTry map. Increment is applied on the server,
                                    ' so concurrent writers do not overwrite each other.
                                    Await FS.db.Collection("training").Document(_id).UpdateAsync("examTry" & _type & "." & FS.studentDoc.Id, Google.Cloud.Firestore.FieldValue.Increment(1))
                                Catch ex As Exception
                                    MsgBox("Интернэт холболтоо шалгана уу")
                                    Exit Sub
                                End Try
                            End If
                            ' StartExam is Async Sub and is not awaited, so CheckExam returns
                            ' while the exam record is still being written.
                            StartExam(_id, _type)
                        ElseIf codeInput = "" Then
                            'butsah
                        Else
                            ' A wrong code increases the form-level count. The third one closes
                            ' fLogin.
                            count += 1
                            MsgBox("Таны оруулсан код буруу байна.")
                            If count = 3 Then
                                fLogin.Close()
                            End If
                        End If
                        Exit Sub
                    End If
                Next
                ' Reaching this line means the training was found but the student has no entry in
                ' its code list. Control falls through to the not-activated message, which is also
                ' shown when no training matches _id.
                Exit For
            End If
        Next
        MsgBox("Таны шалгалт идэвхижээгүй байна.")
    End Sub
    ''' <summary>
    ''' Derives the status text for one exam of one training for the current student. It writes to
    ''' the form-level examMap, resultMap and examList, and returns "" when the training or its
    ''' examCode field is missing.
    ''' </summary>
    Private Function GetExam(_id As String, _type As Integer) As String
        For k = 0 To FS.trainingQuery.Count - 1
            If _id = FS.trainingQuery(k).Id Then
                examMap = FS.trainingQuery(k).ToDictionary
                If examMap.Keys.Contains("examCode" & _type) = True Then
                    ' With results present: three or more tries make the exam inactive, unless the
                    ' stored result is still started. In that case "эхэлсэн ..." is returned
                    ' instead.
                    If examMap.Keys.Contains("examResult" & _type) = True Then
                        If examMap.ContainsKey("examTry" & _type) = True Then
                            resultMap = examMap.Values(examMap.Keys.ToList.IndexOf("examTry" & _type))
                            If resultMap.ContainsKey(FS.studentDoc.Id) = True Then
                                ' Example: examTry1 holding 3 for this student and examResult1
                                ' whose result is эхэлсэн gives "эхэлсэн ..."; any other result
                                ' gives идэвхигүй.
                                If resultMap.Values(resultMap.Keys.ToList.IndexOf(FS.studentDoc.Id)) >= 3 Then
                                    resultMap = examMap.Values(examMap.Keys.ToList.IndexOf("examResult" & _type))
                                    If resultMap.ContainsKey(FS.studentDoc.Id) Then
                                        resultMap = resultMap.Values(resultMap.Keys.ToList.IndexOf(FS.studentDoc.Id))
                                        If resultMap.Values(resultMap.Keys.ToList.IndexOf("result")).ToString = "эхэлсэн" Then
                                            Return "эхэлсэн ..."
                                        End If
                                    End If
                                    Return "идэвхигүй"
                                End If
                            End If
                        End If
                        ' Under three tries, a stored result wins, and its result text is shown as
                        ' is.
                        resultMap = examMap.Values(examMap.Keys.ToList.IndexOf("examResult" & _type))
                        If resultMap.ContainsKey(FS.studentDoc.Id) Then
                                resultMap = resultMap.Values(resultMap.Keys.ToList.IndexOf(FS.studentDoc.Id))
                                Return resultMap.Values(resultMap.Keys.ToList.IndexOf("result")).ToString
                        End If
                        ' No result yet: the student counts as active only if listed in the
                        ' examCode array. Otherwise the status is empty.
                        examList = examMap.Values(examMap.Keys.ToList.IndexOf("examCode" & _type))
                        For i = 0 To examList.Count - 1
                            resultMap = examList(i)
                            If resultMap.Values(resultMap.Keys.ToList.IndexOf("id")).ToString = FS.studentDoc.Id Then
                                Return "идэвхитэй"
                            End If
                        Next
                        Return ""
                    Else
                        ' Without any examResult field, only the try limit and membership in the
                        ' code list decide the status.
                        If examMap.ContainsKey("examTry" & _type) = True Then
                            resultMap = examMap.Values(examMap.Keys.ToList.IndexOf("examTry" & _type))
                            If resultMap.ContainsKey(FS.studentDoc.Id) Then
                                If resultMap.Values(resultMap.Keys.ToList.IndexOf(FS.studentDoc.Id)) >= 3 Then
                                    Return "идэвхигүй"
                                End If
                            End If
                        End If
                        examList = examMap.Values(examMap.Keys.ToList.IndexOf("examCode" & _type))
                        For i = 0 To examList.Count - 1
                            resultMap = examList(i)
                            If resultMap.Values(resultMap.Keys.ToList.IndexOf("id")).ToString = FS.studentDoc.Id Then
                                Return "идэвхитэй"
                            End If
                        Next
                        Return ""
                    End If
                End If
                Return ""
            End If
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Returns exactly GetExam's text, so the status and result columns of each exam always show
    ''' the same value.
    ''' </summary>
    Private Function GetExamResult(_id As String, _type As Integer) As String
        Return GetExam(_id, _type)
    End Function
    ''' <summary>
    ''' Resets the question state on cTest and fills it from the training's test map, drawing
    ''' questions at random. Returns the chosen question tokens joined by spaces. _rand's incoming
    ''' value is overwritten before use.
    ''' </summary>
    Private Function GetTestList(_id As String, _count As Integer, _rand As Integer) As String
        cTest.testList.Clear()
        cTest.testStatusList.Clear()
        cTest.testAnswerList.Clear()
        cTest.testLocationList.Clear()
        cTest.testRandList.Clear()
        Dim testNumList As New Dictionary(Of String, Object)
        For i = 0 To FS.trainingQuery.Count - 1
            If _id = FS.trainingQuery(i).Id Then
                testMap = FS.trainingQuery(i).ToDictionary
                cTest.trainingDoc = FS.trainingQuery(i).ToDictionary
                ' The training's time value is multiplied by 60, so 45 becomes 2700. timeFull
                ' keeps that starting value alongside time.
                cTest.time = testMap.Values(testMap.Keys.ToList.IndexOf("time")) * 60
                cTest.timeFull = cTest.time
                testNumList = testMap.Values(testMap.Keys.ToList.IndexOf("test"))
                For j = 0 To testNumList.Values.Count - 1
                    ' Each entry of the test map is a space-separated string whose last token is
                    ' the number of questions to draw from that group.
                    testList = testNumList.Values(j).ToString.Split(" ").ToList
                    ' Example: "q1 q2 q3 q4 2" gives a loop bound of 2, so two tokens are drawn.
                    For k = 0 To testList(testList.Count - 1) - 1
                        _rand = GetRandom(0, testList.Count - 1)
                        ' The recorded index is the position in the list as it stands at that
                        ' draw, not the original position, because every chosen token is removed
                        ' before the next draw.
                        cTest.testRandList.Add(_rand)
                        cTest.testList.Add(testList(_rand))
                        cTest.testStatusList.Add(0)
                        cTest.testAnswerList.Add("")
                        ' Every drawn question gets status 0, an empty answer and a random
                        ' location value from GetRandom(0, 6), so all five cTest lists stay the
                        ' same length and index-aligned.
                        cTest.testLocationList.Add(GetRandom(0, 6)) 'random around locations
                        testList.RemoveAt(_rand)
                    Next
                Next
                Exit For
            End If
        Next
        Return String.Join(" ", cTest.testList)
    End Function
    ''' <summary>
    ''' Returns True once no blocking window remains. On OK it kills those programs and calls itself
    ''' again with a fresh count, so the prompt repeats as long as anything that could not be killed
    ''' is still open.
    ''' </summary>
    Private Function CheckApp(_count As Integer, _msg As String) As Boolean
        For Each proc As Process In Process.GetProcesses()
            If proc.Id = Process.GetCurrentProcess.Id Then
                Continue For
            End If
            If CheckSkipApp(proc.MainWindowTitle) Then
                Continue For
            End If
            ' A process blocks only if it has a non-empty main window title other than the two
            ' VALNERIO titles. Processes without a window are ignored.
            If proc.MainWindowTitle <> "" And proc.MainWindowTitle <> "VALNERIO Student" And proc.MainWindowTitle <> "VALNERIO" Then
                _msg = _msg & " - " & proc.MainWindowTitle & vbNewLine & vbNewLine
                _count = _count + 1
            End If
        Next
        If _count > 0 Then
            If MessageBox.Show("Шалгалт өгөхийн тулд нээлттай байгаа бусад програмуудыг хаах шаардлагатай", "VALNERIO", MessageBoxButtons.OKCancel) = DialogResult.OK Then
                CloseApps()
                Return CheckApp(0, "")
            Else
                Return False
            End If
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Uses the same filter as CheckApp, so exactly the programs that caused the prompt are
    ''' targeted.
    ''' </summary>
    Sub CloseApps()
        For Each proc As Process In Process.GetProcesses()
            If proc.Id = Process.GetCurrentProcess.Id Then
                Continue For
            End If
            If CheckSkipApp(proc.MainWindowTitle) Then
                Continue For
            End If
            If proc.MainWindowTitle <> "" And proc.MainWindowTitle <> "VALNERIO Student" And proc.MainWindowTitle <> "VALNERIO" Then
                Try
                    ' A failed Kill is ignored. Such a process is found again by the recursive
                    ' CheckApp call.
                    proc.Kill()
                Catch ex As Exception
                End Try
            End If
        Next
    End Sub
    ''' <summary>
    ''' Reads the selected row of lvData3, so it needs a selection. Both callers are reached only
    ''' from exam buttons that require one.
    ''' </summary>
    Private Function CheckSkipApp(_title As String)
        For i = 0 To FS.trainingQuery.Count - 1
            If FS.trainingQuery(i).Id = lvData3.SelectedItems.Item(0).SubItems(7).Text Then
                appMap = FS.trainingQuery(i).ToDictionary
                If GetMapValue(appMap, "app1") Then
                    ' FS.app has its | separators turned into tabs, so GetValueOfTab can take
                    ' field 1 or 2. A window whose title contains that text is allowed when the
                    ' training's app1 or app2 flag is set.
                    If _title.Contains(GetValueOfTab(FS.app.Replace("|", vbTab), 1)) = True Then
                        Return True
                    End If
                End If
                If GetMapValue(appMap, "app2") Then
                    If _title.Contains(GetValueOfTab(FS.app.Replace("|", vbTab), 2)) = True Then
                        Return True
                    End If
                End If
                Exit For
            End If
        Next
        Return False
    End Function
    Private Async Sub btnRegister_Click(sender As Object, e As EventArgs) Handles btnRegister.Click
        If lvData1.SelectedItems.Count = 0 Then
            MsgBox("Сургалт сонгоно уу")
            Exit Sub
        End If
        ' Registration is only allowed when FS.col equals "student".
        If FS.col <> "student" Then
            MsgBox("Таны бүртгэлийн мэдээлэл баталгаажаагүй байна.")
            Exit Sub
        End If
        For i = 0 To FS.trainingQuery.Count - 1
            If FS.trainingQuery(i).Id = lvData1.SelectedItems.Item(0).SubItems(7).Text Then
                ' trainingMap must be set here, because both CheckAttaches and ContainsAlready
                ' read it rather than taking the training as an argument.
                trainingMap = FS.trainingQuery(i).ToDictionary
                If CheckAttaches() = True Then
                    Exit Sub
                End If
                If ContainsAlready() = True Then
                    Exit Sub
                End If
                maps = New Dictionary(Of String, Object)
                maps.Add("id", FS.studentDoc.Id)
                ' The date is built as year-MM-dd, two spaces, then HH:mm, from the local clock.
                maps.Add("date", Now.Year & "-" & Now.Month.ToString("00") & "-" & Now.Day.ToString("00") & "  " & Now.Hour.ToString("00") & ":" & Now.Minute.ToString("00"))
                Try
                    ' ArrayUnion appends the map to the student array on the server without
                    ' overwriting entries added meanwhile by other students. The listener then
                    ' moves the training from lvData1 to lvData3.
                    Await FS.db.Collection("training").Document(lvData1.SelectedItems.Item(0).SubItems(7).Text).UpdateAsync("student", FieldValue.ArrayUnion(maps))
                    MsgBox("Таны бүртгэл амжилттай хийгдлээ.")
                Catch ex As Exception
                    MsgBox("Интернэт холболтоо шалгана уу")
                End Try
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Has no Handles clause. It appends to the request array rather than student, and stops only
    ''' when an entry with the same id is already there.
    ''' </summary>
    Private Async Sub btnRegister_Click()
        If lvData1.SelectedItems.Count = 0 Then
            MsgBox("Сургалт сонгоно уу")
            Exit Sub
        End If
        maps = New Dictionary(Of String, Object)
        For i = 0 To FS.trainingQuery.Count - 1
            If FS.trainingQuery(i).Id = lvData1.SelectedItems.Item(0).SubItems(7).Text Then
                trainingMap = FS.trainingQuery(i).ToDictionary
                studentsList.Clear()
                If trainingMap.Keys.Contains("request") Then
                    studentsList = trainingMap.Values(trainingMap.Keys.ToList.IndexOf("request"))
                    For j = 0 To studentsList.Count - 1
                        requestMap = studentsList(j)
                        If requestMap.Values(requestMap.Keys.ToList.IndexOf("id")) = FS.studentDoc.Id Then
                            MsgBox("Таны бүртгэл " & requestMap.Values(requestMap.Keys.ToList.IndexOf("date")) & " өдөр хийгдсэн байна." & FS.trainingQuery(i).Id)
                            Exit Sub
                        End If
                    Next
                End If
                ' Exit For also runs when the student was not found, so the write below happens
                ' after the first matching training. It happens as well when no training matched
                ' at all.
                Exit For
            End If
        Next
        maps.Add("id", FS.studentDoc.Id)
        maps.Add("date", Now.Year & "-" & Now.Month.ToString("00") & "-" & Now.Day.ToString("00") & "  " & Now.Hour.ToString("00") & ":" & Now.Minute.ToString("00"))
        Try
            Await FS.db.Collection("training").Document(lvData1.SelectedItems.Item(0).SubItems(7).Text).UpdateAsync("request", FieldValue.ArrayUnion(maps))
            MsgBox("Таны бүртгэл амжилттай хийгдлээ.")
        Catch ex As Exception
            MsgBox("Интернэт холболтоо шалгана уу")
        End Try
    End Sub
    ''' <summary>
    ''' Records the exam as started in Firestore before opening the test dialog. The dialog opens
    ''' only if that write succeeds.
    ''' </summary>
    Private Async Sub StartExam(_id As String, _type As Integer)
        examMap = New Dictionary(Of String, Object)
        ' Unlike the registration date, this timestamp includes seconds.
        cTest.start = Now.Year & "-" & Now.Month.ToString("00") & "-" & Now.Day.ToString("00") & "  " & Now.Hour.ToString("00") & ":" & Now.Minute.ToString("00") & ":" & Now.Second.ToString("00")
        ' GetTestList fills cTest's question lists as a side effect. Its joined result is both
        ' kept on cTest and saved in the result record.
        cTest.test = GetTestList(_id, 0, 0)
        cTest.type = _type
        cTest.id = _id
        cTest.currentTest = 1
        cTest.finished = False
        cTest.closeAble = False
        'save test info
        examMap.Add("start", cTest.start)
        examMap.Add("finish", "")
        examMap.Add("right", 0)
        examMap.Add("wrong", 0)
        examMap.Add("noAnswer", 0)
        examMap.Add("test", cTest.test)
        examMap.Add("answer", "")
        examMap.Add("id", FS.studentDoc.Id)
        ' Storing the started marker is what lets CheckExam admit the student again. It also makes
        ' GetExam report эхэлсэн until the result changes.
        examMap.Add("result", "эхэлсэн")
        examMap.Add("time", 0)
        Try
            ' The dotted path replaces only this student's entry in the examResult map. A resumed
            ' attempt overwrites the earlier record, test list included.
            Await FS.db.Collection("training").Document(_id).UpdateAsync("examResult" & _type & "." & FS.studentDoc.Id, examMap)
        Catch ex As Exception
            MsgBox("Интернэт холболтоо шалгана уу")
            Exit Sub
        End Try
        ' The test form opens modally, so the rest of the application waits until it closes.
        cTest.ShowDialog()
    End Sub
End Class
