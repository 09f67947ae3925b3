' The exam window (cTest) on training2 (min 2 right) with the seed's questions t1, t2, t3 (right
' answers "2", "3", "1"), set up as fTraining.StartExam sets it up but in a fixed order. cTest_Shown
' calls fTraining.CloseApps, so these run only through tests/run.
Imports System.Drawing
Imports System.Reflection
Imports Res = TestStudent.My.Resources.Resources

Public Class ExamTests
    ''' <summary>
    ''' Fills the fields by hand: questions in the order t1 t2 t3, with one entry per id in each
    ''' list and zeros in the location and rand lists. A positive seconds overrides the training's
    ''' time, which is stored in minutes and multiplied by 60. timeFull keeps the starting value,
    ''' which the stored result reports as time (3725 in the clock test). The test waits until the
    ''' processing label is hidden.
    ''' </summary>
    Private Shared Function OpenExam(Optional seconds As Integer = 0) As cTest
        LogIn("bold01", "secret1")
        Dim t = Forms.cTest
        t.trainingDoc = Doc("training", "training2")
        t.time = If(seconds > 0, seconds, CInt(t.trainingDoc("time")) * 60)
        t.timeFull = t.time
        t.start = "2026-01-23  10:00:00" : t.test = "t1 t2 t3" : t.type = 1 : t.id = "training2"
        t.currentTest = 1 : t.finished = False : t.closeAble = False
        For Each id In t.test.Split(" "c)
            t.testList.Add(id) : t.testStatusList.Add(0) : t.testAnswerList.Add("")
            t.testLocationList.Add(0) : t.testRandList.Add(0)
        Next
        t.Show()
        Pump(Function() Not t.lblProcessing.Visible)
        Return t
    End Function

    ''' <summary>Raises a control's event as the user's click (or the window manager) does.</summary>
    Private Shared Sub Click(c As Control, Optional name As String = "OnClick")
        ' Calls the protected On... method by reflection, which raises the event through the
        ' control's own handlers as a real click would; labels and the form have no PerformClick.
        c.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Which of My.Resources.number1..5 the number label n shows (by the colour of its middle).</summary>
    Private Shared Function Mark(t As cTest, n As Integer) As Integer
        ' Only the centre pixel is compared, so the five images must differ there. FindIndex gives
        ' -1 when none matches, which makes Mark return 0.
        Dim middle = Function(b As Bitmap) b.GetPixel(b.Width \ 2, b.Height \ 2)
        Dim shown = middle(CType(CType(t.pnlNumbers.Controls("lblTest" & n), Label).Image, Bitmap))
        Dim marks = {Res.number1, Res.number2, Res.number3, Res.number4, Res.number5}
        Return Array.FindIndex(Of Bitmap)(marks, Function(b) middle(b) = shown) + 1
    End Function

    Private Shared Function Result() As Dictionary(Of String, Object)
        ' Reads student1's entry in the examResult1 map of the training2 document.
        Return CType(CType(Doc("training", "training2")("examResult1"), Dictionary(Of String, Object))("student1"), Dictionary(Of String, Object))
    End Function

    <Fact>
    Sub QuestionsAreAnsweredPostponedBrowsedAndTheResultSaved()
        Ui.Run(Sub()
                   Dim t = OpenExam()
                   Assert.Equal(3, t.testMapList.Count)
                   Dim q = Doc("test", "t1")
                   Assert.Equal(q("text0").ToString.Substring(3) & " 0", t.lblQuestion1.Text)
                   Assert.Equal({q("text1"), q("text2"), q("text3")}, {t.lblAnswer1.Text, t.lblAnswer2.Text, t.lblAnswer3.Text})
                   ' By the assertions that follow, 1 marks an answered question, 3 the current
                   ' one, 4 one not yet opened and 5 one that was postponed.
                   Assert.Equal({3, 4, 4}, {Mark(t, 1), Mark(t, 2), Mark(t, 3)})
                   Assert.False(t.lblTest4.Visible)

                   ' Answer 2 is chosen on t1 and confirmed, and the exam moves on to t2: one
                   ' answered, two not answered, one not yet opened.
                   t.rbAnswer2.Checked = True
                   Click(t.lblConfirm)
                   Assert.Equal(Doc("test", "t2")("text0") & " 0", t.lblQuestion1.Text)
                   Assert.Equal({1, 3, 4}, {Mark(t, 1), Mark(t, 2), Mark(t, 3)})
                   Assert.Equal({"Хариулсан: 1", "Хариулаагүй: 2", "Нээж үзээгүй: 1"}, {t.lblAnswered.Text, t.lblNotAnswered.Text, t.lblHidden.Text})

                   ' Postponing t2 marks it 5 and moves on to t3, which is marked current.
                   Click(t.lblPostpone)
                   Assert.Equal(3, t.currentTest)
                   Assert.Equal({1, 5, 3}, {Mark(t, 1), Mark(t, 2), Mark(t, 3)})
                   Assert.Equal("Сүүлд хариулахаар хойшлуулсан: 1", t.lblPostponed.Text)
                   Click(t.lblPrev)
                   Assert.Equal(2, t.currentTest)
                   Click(t.lblNext)
                   ' Clicking an answer's label checks its radio button. Confirming t3 with answer
                   ' 1 wraps back to question 1, whose saved answer 2 is shown checked again.
                   Click(t.lblAnswer1)
                   Assert.True(t.rbAnswer1.Checked)
                   Click(t.lblConfirm)
                   Assert.Equal(1, t.currentTest)
                   Assert.True(t.rbAnswer2.Checked)
                   Click(t.lblTest2)
                   Assert.Equal(2, t.currentTest)
                   Assert.Equal({1, 3, 1}, {Mark(t, 1), Mark(t, 2), Mark(t, 3)})

                   ' Reply answers the confirmation box; No leaves the exam running and adds only
                   ' the question to Messages.
                   Reply = Function(text) DialogResult.No
                   Click(t.lblFinish)
                   Assert.Equal("Та шалгалтаа дуусгахдаа итгэлтэй байна уу?", Messages.Last)
                   Assert.False(t.finished)
                   Reply = Function(text) DialogResult.Yes
                   Click(t.lblFinish)
                   ' Four messages: the two confirmations, then the sent notice and the result.
                   Pump(Function() Messages.Count = 4)
                   Assert.Equal("Мэдээлэл илгээгдлээ.", Messages(2))
                   Assert.Contains("Та шалгалтандаа тэнцлээ.", Messages(3))
                   Dim r = Result()
                   ' t1 answered 2 and t3 answered 1 are right, and t2 has no answer, so the count
                   ' is 2 right, 0 wrong and 1 unanswered. The answers are joined with "_", and
                   ' t2's empty answer gives "2__1"; 2 of 3 meets training2's minimum of 2.
                   Assert.Equal({"2", "0", "1", "2__1", "тэнцсэн (2/3)", "t1 t2 t3"},
                                {r("right").ToString, r("wrong").ToString, r("noAnswer").ToString, r("answer"), r("result"), r("test")})
                   Assert.False(t.rbAnswer1.Enabled)
                   Assert.True(t.picRight.Visible)
                   Assert.True(t.closeAble)
               End Sub)
    End Sub

    <Fact>
    Sub ClockCountsDownAndFinishesTheExamAtZero()
        Ui.Run(Sub()
                   Dim t = OpenExam(3725)
                   ' 3725 s = 3600 + 120 + 5, so the labels read 01, 02 and 05.
                   Pump(Function() t.lblSecond.Text = "05", 3)
                   Assert.Equal({"01", "02"}, {t.lblHour.Text, t.lblMinute.Text})
                   Pump(Function() t.lblSecond.Text = "04", 3)
                   ' Setting the field while the exam runs moves the clock on the next tick: 899 s
                   ' is 14 min 59 s.
                   t.time = 899
                   Pump(Function() t.lblSecond.Text = "59", 3)
                   Assert.Equal({"00", "14"}, {t.lblHour.Text, t.lblMinute.Text})
                   ' With 1 s left the clock reaches zero and finishes the exam with nothing
                   ' answered: 0 right and 3 unanswered. The stored time is still timeFull, 3725,
                   ' not the changed field.
                   t.time = 1
                   Pump(Function() t.finished, 4)
                   Assert.Equal({"00", "00", "00"}, {t.lblHour.Text, t.lblMinute.Text, t.lblSecond.Text})
                   Pump(Function() Messages.Count = 2)
                   Dim r = Result()
                   Assert.Equal({"3725", "0", "3", "тэнцээгүй (0/3)"}, {r("time").ToString, r("right").ToString, r("noAnswer").ToString, r("result")})
                   Assert.Contains("тэнцсэнгүй", Messages(1))
               End Sub)
    End Sub

    <Fact>
    Sub AttachmentsOpenClosingAsksAndLeavingTwiceFinishes()
        Ui.Run(Sub()
                   Dim t = OpenExam()
                   Click(t.lblAttach1)
                   Assert.True(t.picAttach.Visible)
                   Assert.Equal(Res.Attach1.Size, t.picAttach.Image.Size)
                   Click(t.picAttach)
                   Assert.False(t.picAttach.Visible)
                   Click(t.lblAttach2)
                   Assert.Equal(Res.Attach2.Size, t.picAttach.Image.Size)
                   Click(t.picAttach)

                   ' The box takes the focus from the window while it asks, as on Windows.
                   Reply = Function(text)
                               Click(t, "OnDeactivate")
                               Return DialogResult.No
                           End Function
                   ' Closing before closeAble asks with a box. No keeps the window open and the
                   ' exam unfinished, and the check timer stays on.
                   t.Close()
                   Click(t, "OnActivated")
                   Assert.StartsWith("Цонхыг хааснаар", Messages.Single)
                   Assert.True(t.Visible)
                   Assert.False(t.finished)
                   Assert.True(t.tmrCheck.Enabled)

                   ' Leaving the window the first time only shows the warning, and coming back
                   ' hides it; leaving a second time finishes the exam, stored as failed.
                   Click(t, "OnDeactivate")
                   Assert.True(t.lblWarning.Visible)
                   Assert.False(t.finished)
                   Click(t, "OnActivated")
                   Assert.False(t.lblWarning.Visible)
                   Click(t, "OnDeactivate")
                   Assert.True(t.finished)
                   ' Three messages: the close question, then the two that come after the exam is
                   ' finished.
                   Pump(Function() Messages.Count = 3)
                   Assert.Equal("тэнцээгүй (0/3)", Result()("result"))
               End Sub)
    End Sub
End Class
