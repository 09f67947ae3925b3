' Up to the exam window opening: the Trainings page, registering, the plan, starting an exam.
Imports Google.Cloud.Firestore
Imports Map = System.Collections.Generic.Dictionary(Of String, Object)

Public Class TrainingTests
    ''' <summary>The row of a list that shows the training (column 7 holds its id), or Nothing.</summary>
    Private Shared Function Row(lv As ListView, id As String) As ListViewItem
        Return lv.Items.Cast(Of ListViewItem).FirstOrDefault(Function(r) r.SubItems.Count > 7 AndAlso r.SubItems(7).Text = id)
    End Function

    Private Shared Sub Pick(lv As ListView, id As String)
        ' The lists are filled by a listener after login, so the row is waited for; clearing first
        ' leaves this training as the only selection.
        Pump(Function() Row(lv, id) IsNot Nothing)
        lv.SelectedItems.Clear()
        Row(lv, id).Selected = True
    End Sub

    Private Shared Sub Write(id As String, field As String, value As Object, Optional collection As String = "training")
        ' UpdateAsync is blocked on until it completes; a dotted field name such as
        ' examTry1.student1 updates one entry inside a map.
        FS.db.Collection(collection).Document(id).UpdateAsync(field, value).Wait()
    End Sub

    Private Shared Function Students(training As String) As List(Of Object)
        Dim d = Doc("training", training)
        ' A training with no student field counts as an empty list, so callers can use
        ' Assert.Empty.
        Return If(d.ContainsKey("student"), CType(d("student"), List(Of Object)), New List(Of Object))
    End Function

    Private Shared Function Tries() As Object
        ' Firestore returns integers as Long, which is why the asserts compare with 0L and 1L.
        Return CType(Doc("training", "training2")("examTry1"), Map)("student1")
    End Function

    <Fact>
    Sub RegisteringMovesTheTrainingFromOpenToOwn()
        Ui.Run(Sub()
                   LogIn("bold01", "secret1")
                   Dim t = Forms.fTraining
                   ' Before registering, training1 is only in the open list and training2, already
                   ' the student's, only in the own list.
                   Pick(t.lvData1, "training1")
                   Assert.Null(Row(t.lvData3, "training1"))
                   Assert.Equal(Doc("training", "training2")("name"), Row(t.lvData3, "training2").SubItems(1).Text)
                   Assert.Null(Row(t.lvData1, "training2"))
                   t.btnRegister.PerformClick()
                   ' The listener moves it from the open list to the student's own.
                   Pump(Function() Row(t.lvData3, "training1") IsNot Nothing AndAlso Row(t.lvData1, "training1") Is Nothing)
                   Assert.Equal({"Таны бүртгэл амжилттай хийгдлээ."}, Messages)
                   ' Exactly one entry, carrying the student's id, was added to the training's
                   ' student array.
                   Assert.Equal("student1", CType(Students("training1").Single, Map)("id"))
               End Sub)
    End Sub

    <Fact>
    Sub RegisteringRefusesUnapprovedApplicantsMissingDocumentsAndRepeats()
        Ui.Run(Sub()
                   ' saraa01 is found in the register collection, so the click is refused at once
                   ' and the array stays empty.
                   LogIn("saraa01", "secret2")
                   Pick(Forms.fTraining.lvData1, "training1")
                   Forms.fTraining.btnRegister.PerformClick()
                   Assert.Equal({"Таны бүртгэлийн мэдээлэл баталгаажаагүй байна."}, Messages)
                   Assert.Empty(Students("training1"))
               End Sub)
        Ui.Run(Sub()
                   ' The second run starts from a fresh seed copy with student1's education and
                   ' the second upload marked unconfirmed.
                   Write("student1", "requireEdu", False, "student")
                   Write("student1", "uploadDone2", False, "student")
                   LogIn("bold01", "secret1")
                   Dim t = Forms.fTraining
                   Pick(t.lvData1, "training1")
                   t.btnRegister.PerformClick()
                   ' After the first click is refused for education, the education is confirmed
                   ' and the form waited on before clicking again, which is refused for the upload
                   ' alone.
                   Write("student1", "requireEdu", True, "student")
                   Pump(Function() Forms.fEducation.chkAccept0.Checked)
                   t.btnRegister.PerformClick()
                   Assert.Equal({"Таны боловсролын мэдээлэл баталгаажаагүй байна.", "Иргэний үнэмлэхний зураг баталгаажаагүй байна."}, Messages)
                   Assert.Empty(Students("training1"))
                   ' Registered meanwhile, the list not yet refreshed (the UI thread is held until the
                   ' listener has the new data): refused, not added twice.
                   Write("student1", "uploadDone2", True, "student")
                   Pump(Function() Forms.fAttaches.chkAccept2.Checked)
                   Messages.Clear()
                   ' ArrayUnion adds the registration behind the form's back, as another session
                   ' would.
                   Write("training1", "student", FieldValue.ArrayUnion(New Map From {{"id", "student1"}, {"date", "2026-01-20  09:00"}}))
                   Dim until = Now.AddSeconds(5)
                   ' Sleeps rather than pumping, for up to 5 s, until trainingQuery's data shows a
                   ' student array on training1.
                   Do Until FS.trainingQuery.Any(Function(d) d.Id = "training1" AndAlso d.ToDictionary.ContainsKey("student")) OrElse Now > until
                       Threading.Thread.Sleep(10)
                   Loop
                   t.btnRegister.PerformClick()
                   ' The refusal quotes the date string stored in the array entry, double space
                   ' included.
                   Assert.Equal({"Таны бүртгэл 2026-01-20  09:00 өдөр хийгдсэн байна."}, Messages)
                   ' Still one entry, so the refused click added nothing.
                   Assert.Single(Students("training1"))
               End Sub)
    End Sub

    <Fact>
    Sub PlanShowsSessionsAttendanceAndWhetherItIsEnough()
        Ui.Run(Sub()
                   LogIn("bold01", "secret1")
                   Dim attended As String() = Nothing, info = ""
                   ' The plan opens as a modal cPlan; the handler copies the attendance column and
                   ' info text before closing it, so they are set when PerformClick returns.
                   OnDialog = Function(f)
                                  ' Ui ignores the return value, so False only means this handler
                                  ' touched nothing.
                                  If f IsNot Forms.cPlan Then Return False
                                  attended = Forms.cPlan.lvAttendance.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(4).Text).ToArray
                                  info = Forms.cPlan.lblInfo.Text
                                  f.Close()
                                  Return True
                              End Function
                   Pick(Forms.fTraining.lvData3, "training2")
                   Forms.fTraining.btnShowPlan3.PerformClick()
                   ' training2 has three sessions with the first two attended, which is enough;
                   ' training1 has four, none attended, which is not.
                   Assert.Equal({"ирсэн", "ирсэн", ""}, attended)
                   Assert.Equal("Таны ирц шалгалт өгөхөд хангалттай хүрсэн байна.", info)
                   Pick(Forms.fTraining.lvData1, "training1")
                   Forms.fTraining.btnShowPlan1.PerformClick()
                   Assert.Equal({"", "", "", ""}, attended)
                   Assert.Equal("Таны ирц шалгалт өгөхөд хангалттай хүрээгүй байна.", info)
               End Sub)
    End Sub

    ''' <summary>
    ''' Answers the code dialog with code() once ready() holds and, when the exam window has loaded
    ''' its questions, runs opened and closes the window.
    ''' </summary>
    Private Shared Sub AnswerExam(code As Func(Of String), opened As Action, Optional ready As Func(Of Boolean) = Nothing)
        OnDialog = Function(f)
                       ' While ready() is False the code dialog stays open and is offered again on
                       ' the next 50 ms tick.
                       If f Is Forms.cCode AndAlso (ready Is Nothing OrElse ready()) Then
                           Forms.cCode.txtCode.Text = code()
                           Forms.cCode.btnOk.PerformClick()
                       ElseIf f Is Forms.cTest AndAlso Not Forms.cTest.closeAble AndAlso Not Forms.cTest.lblProcessing.Visible Then
                           opened()
                           ' Closing it: after leaving the window once, closing finishes without asking.
                           Forms.cTest.closeAble = True
                           ' OnDeactivate is protected, so reflection raises Deactivate to
                           ' simulate leaving the window.
                           GetType(Form).GetMethod("OnDeactivate", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
                           ' (Outside this dialog-answering tick: closing inside it broke Mono's X connection.)
                           f.BeginInvoke(Sub() f.Close())
                       End If
                       ' True for every form, though Ui discards the value.
                       Return True
                   End Function
    End Sub

    <Fact>
    Sub ExamChecksTheCodeCountsTriesAndOpensTheQuestions()
        Ui.Run(Sub()
                   LogIn("bold01", "secret1")
                   ' The handlers read code on each tick, so reassigning it changes what the next
                   ' dialog gets; questions stays -1 until the exam window has loaded.
                   Dim t = Forms.fTraining, code = "0000", questions = -1, started As Object = Nothing, repeatOpened = False
                   AnswerExam(Function() code,
                              Sub()
                                  ' Every drawn question (3 for training2) loaded from the "test" records.
                                  questions = Forms.cTest.testMapList.Where(Function(q) CStr(q("text0")) <> "").Count
                                  ' -2 marks the two question lists disagreeing, so the later
                                  ' assert on 3 fails.
                                  If Forms.cTest.testList.Count <> questions Then questions = -2
                                  ' The result recorded for student1 while the window is open.
                                  started = CType(CType(Doc("training", "training2")("examResult1"), Map)("student1"), Map)("result")
                              End Sub,
                              Function()
                                  ' While the right code is asked, the repeat exam is opened to the student: the
                                  ' lists show it before the code is entered.
                                  If code <> "1234" OrElse Row(t.lvData3, "training2").SubItems(5).Text <> "" Then Return True
                                  ' Written once only; returning False keeps the code dialog
                                  ' waiting until column 5 of the list shows the repeat exam.
                                  If Not repeatOpened Then Write("training2", "examCode2", New List(Of Object) From {New Map From {{"id", "student1"}, {"code", "5678"}}})
                                  repeatOpened = True
                                  Return False
                              End Function)
                   Pick(t.lvData3, "training2")
                   t.btnExam.PerformClick()
                   ' A wrong code counts no try and writes no result.
                   Assert.Equal({"Таны оруулсан код буруу байна."}, Messages)
                   Assert.Equal(0L, Tries())
                   Assert.False(Doc("training", "training2").ContainsKey("examResult1"))

                   code = "1234"
                   t.btnExam.PerformClick()
                   ' Waits for the opened action to have run and the window to be closed again.
                   Pump(Function() questions <> -1 AndAlso Not Forms.cTest.Visible)
                   Assert.Equal(3, questions)
                   Assert.Equal("эхэлсэн", started)
                   ' The right code counted exactly one try.
                   Assert.Equal(1L, Tries())

                   ' A wrong code for the third time in the session (the first was above) closes the program.
                   Messages.Clear()
                   code = "0000"
                   ' The result is set back to started, and the row showing it is waited for, so
                   ' the exam is offered again.
                   Write("training2", "examResult1.student1.result", "эхэлсэн")
                   Pump(Function() Row(t.lvData3, "training2").SubItems(3).Text = "эхэлсэн")
                   Dim main = Forms.fLogin
                   t.btnExam.PerformClick()
                   ' Two wrong codes so far, and the program is still open.
                   Assert.False(main.IsDisposed)
                   t.btnExam.PerformClick()
                   Assert.Equal(Enumerable.Repeat("Таны оруулсан код буруу байна.", 2), Messages)
                   ' The program closes after the message, so its closing is waited for rather
                   ' than asserted at once.
                   Pump(Function() main.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Sub ExamWithNoTriesCountedYetOpensOnceItsStartIsSaved()
        Ui.Run(Sub()
                   ' The whole examTry1 map is removed and the document rewritten with SetAsync,
                   ' leaving training2 with no tries counted.
                   Dim training = Doc("training", "training2")
                   training.Remove("examTry1")
                   FS.db.Collection("training").Document("training2").SetAsync(training).Wait()
                   LogIn("bold01", "secret1")
                   Dim t = Forms.fTraining, opened = False
                   AnswerExam(Function() "1234", Sub() opened = True)
                   Pick(t.lvData3, "training2")
                   ' With the data file unwritable the start cannot be saved, so only the
                   ' connection message appears and no exam window opens.
                   Offline(Sub() t.btnExam.PerformClick())
                   Assert.Equal({"Интернэт холболтоо шалгана уу"}, Messages)
                   Assert.False(opened)
                   ' Back online, the same click saves the start and the window opens.
                   t.btnExam.PerformClick()
                   Pump(Function() opened AndAlso Not Forms.cTest.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub OwnTrainingsShowTheExamState()
        Ui.Run(Sub()
                   LogIn("bold01", "secret1")
                   Dim t = Forms.fTraining, dialogs = 0
                   ' shows waits up to 3 s for the cell and then asserts anyway, so a mismatch
                   ' reports the actual text instead of a TimeoutException.
                   Dim shows = Sub(column As Integer, expected As String)
                                   ' ?. yields Nothing while the row is missing, instead of
                                   ' throwing.
                                   Dim cell = Function() Row(t.lvData3, "training2")?.SubItems(column).Text
                                   Try
                                       Pump(Function() cell() = expected, 3)
                                   Catch ex As TimeoutException
                                   End Try
                                   Assert.Equal(expected, cell())
                               End Sub
                   ' Every dialog is counted and closed; none is expected in this test.
                   OnDialog = Function(f)
                                  dialogs += 1
                                  f.Close()
                                  Return True
                              End Function
                   shows(3, "идэвхитэй")
                   shows(5, "")
                   ' Three tries used with no started result makes the state inactive.
                   Write("training2", "examTry1.student1", 3)
                   shows(3, "идэвхигүй")
                   ' Three tries used up with the exam left started: no more entry (no code asked).
                   Write("training2", "examResult1.student1.result", "эхэлсэн")
                   shows(3, "эхэлсэн ...")
                   Pick(t.lvData3, "training2")
                   t.btnExam.PerformClick()
                   Assert.Equal({"Шалгалт идэвхигүй болсон байна."}, Messages)
                   ' Down to one try, the started exam is shown plain again.
                   Write("training2", "examTry1.student1", 1)
                   shows(3, "эхэлсэн")
                   Write("training2", "examResult1.student1.result", "тэнцсэн (3/3)")
                   shows(3, "тэнцсэн (3/3)")
                   ' No code for this student (and no result): no exam.
                   Write("training2", "examResult1", New Map)
                   Write("training2", "examCode1", New List(Of Object) From {New Map From {{"id", "student9"}, {"code", "1"}}})
                   shows(3, "")
                   t.btnExam.PerformClick()
                   Assert.Equal("Шалгалт идэвхигүй байна.", Messages.Last)
                   ' No code dialog was opened at any point.
                   Assert.Equal(0, dialogs)
               End Sub)
    End Sub
End Class
