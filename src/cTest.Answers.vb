' Runs the answering side of the test window. It lets the user pick one of three answers, move
' between tests, mark a test confirmed or postponed, watch the countdown, finish, and get a score.
' SetTest starts things off: it loads every test document into testMapList in testList order, then
' shows the current test and starts the timer. The 1-based currentTest indexes testMapList,
' testAnswerList and testStatusList at currentTest - 1, so all three must stay aligned with
' testList. The finished flag locks selection, and GetRight must run before GetResult, which reads
' the rightCount it leaves behind.
Imports Google.Cloud.Firestore

Partial Public Class cTest
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The radio buttons lock once finished is set. The marker is then placed 5 pixels below the
    ''' radio button whose number matches the current test's "right" value, which is compared as the
    ''' text "1", "2" or "3".
    ''' </summary>
    Private Sub SetEnabled()
        rbAnswer1.Enabled = Not finished
        rbAnswer2.Enabled = Not finished
        rbAnswer3.Enabled = Not finished

        If finished Then
            picRight.Visible = True
            ' The "right" value is found by taking its position among the Keys and reading Values
            ' at that same position; the two collections enumerate in matching order.
            Select Case testMapList(currentTest - 1).Values(testMapList(currentTest - 1).Keys.ToList.IndexOf("right"))
                Case "1"
                    picRight.Top = rbAnswer1.Bottom + 5
                Case "2"
                    picRight.Top = rbAnswer2.Bottom + 5
                Case "3"
                    picRight.Top = rbAnswer3.Bottom + 5
            End Select
        Else
            picRight.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Clicking the answer's label or its picture selects that radio button, but only while the
    ''' test is unfinished.
    ''' </summary>
    Private Sub lblAnswer1_Click(sender As Object, e As EventArgs) Handles lblAnswer1.Click, picAnswer1.Click
        If Not finished Then
            rbAnswer1.Checked = True
        End If
    End Sub

    Private Sub lblAnswer2_Click(sender As Object, e As EventArgs) Handles lblAnswer2.Click, picAnswer2.Click
        If Not finished Then
            rbAnswer2.Checked = True
        End If
    End Sub

    Private Sub lblAnswer3_Click(sender As Object, e As EventArgs) Handles lblAnswer3.Click, picAnswer3.Click
        If Not finished Then
            rbAnswer3.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The label name gives the test number. For example, "lblTest7" becomes "7", and late-bound
    ''' conversion minus 1 gives the zero-based index 6 passed to ShowTest.
    ''' </summary>
    Private Sub lblTest1_Click(sender As Object, e As EventArgs) Handles lblTest1.Click, lblTest2.Click, lblTest3.Click, lblTest4.Click, lblTest5.Click, lblTest6.Click, lblTest7.Click, lblTest8.Click, lblTest9.Click, lblTest10.Click, lblTest11.Click, lblTest12.Click, lblTest13.Click, lblTest14.Click, lblTest15.Click, lblTest16.Click, lblTest17.Click, lblTest18.Click, lblTest19.Click, lblTest20.Click, lblTest21.Click, lblTest22.Click, lblTest23.Click, lblTest24.Click, lblTest25.Click, lblTest26.Click, lblTest27.Click, lblTest28.Click, lblTest29.Click, lblTest30.Click, lblTest31.Click, lblTest32.Click, lblTest33.Click, lblTest34.Click, lblTest35.Click, lblTest36.Click, lblTest37.Click, lblTest38.Click, lblTest39.Click, lblTest40.Click, lblTest41.Click, lblTest42.Click, lblTest43.Click, lblTest44.Click, lblTest45.Click, lblTest46.Click, lblTest47.Click, lblTest48.Click, lblTest49.Click, lblTest50.Click, lblTest51.Click, lblTest52.Click, lblTest53.Click, lblTest54.Click, lblTest55.Click, lblTest56.Click, lblTest57.Click, lblTest58.Click, lblTest59.Click, lblTest60.Click, lblTest61.Click, lblTest62.Click, lblTest63.Click, lblTest64.Click, lblTest65.Click, lblTest66.Click, lblTest67.Click, lblTest68.Click, lblTest69.Click, lblTest70.Click, lblTest71.Click, lblTest72.Click, lblTest73.Click, lblTest74.Click, lblTest75.Click, lblTest76.Click, lblTest77.Click, lblTest78.Click, lblTest79.Click, lblTest80.Click, lblTest81.Click, lblTest82.Click, lblTest83.Click, lblTest84.Click, lblTest85.Click, lblTest86.Click, lblTest87.Click, lblTest88.Click, lblTest89.Click, lblTest90.Click, lblTest91.Click, lblTest92.Click, lblTest93.Click, lblTest94.Click, lblTest95.Click, lblTest96.Click, lblTest97.Click, lblTest98.Click, lblTest99.Click, lblTest100.Click
        ShowTest(sender.name.replace("lblTest", "") - 1, "", "", "", "", "", "", "", "")
        SetStatus()
    End Sub

    ''' <summary>
    ''' Nothing happens unless an answer is selected. The chosen number 1 to 3 is stored, the status
    ''' becomes 2, and the view moves on through lblNext_Click.
    ''' </summary>
    Private Sub lblConfirm_Click(sender As Object, e As EventArgs) Handles lblConfirm.Click
        If rbAnswer1.Checked Or rbAnswer2.Checked Or rbAnswer3.Checked Then
            testAnswerList(currentTest - 1) = If(rbAnswer1.Checked, 1, If(rbAnswer2.Checked, 2, If(rbAnswer3.Checked, 3, 2)))
            testStatusList(currentTest - 1) = 2
            lblNext_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Moves forward with wrap-around. With 10 tests, currentTest 10 becomes 11 and then wraps to
    ''' 1.
    ''' </summary>
    Private Sub lblNext_Click(sender As Object, e As EventArgs) Handles lblNext.Click
        currentTest += 1
        If currentTest > testList.Count Then
            currentTest = 1
        End If
        ShowTest(currentTest - 1, "", "", "", "", "", "", "", "")
        SetStatus()
    End Sub

    ''' <summary>
    ''' Moves back with wrap-around. currentTest 1 becomes 0 and then wraps to testList.Count.
    ''' </summary>
    Private Sub lblPrev_Click(sender As Object, e As EventArgs) Handles lblPrev.Click
        currentTest -= 1
        If currentTest = 0 Then
            currentTest = testList.Count
        End If
        ShowTest(currentTest - 1, "", "", "", "", "", "", "", "")
        SetStatus()
    End Sub

    ''' <summary>
    ''' Sets status 3 without storing an answer, so a postponed test still counts as unanswered in
    ''' GetNoAnswer.
    ''' </summary>
    Private Sub lblPostpone_Click(sender As Object, e As EventArgs) Handles lblPostpone.Click
        testStatusList(currentTest - 1) = 3
        lblNext_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Shows time as hh:mm:ss before decrementing it. For example, time 3725 displays 01:02:05:
    ''' 3725\3600 = 1, 125\60 = 2, and 3725 - 3720 = 5.
    ''' </summary>
    Private Sub tmrTime_Tick(sender As Object, e As EventArgs) Handles tmrTime.Tick
        lblHour.Text = (time \ 3600).ToString("00")
        lblMinute.Text = ((time - ((time \ 3600) * 3600)) \ 60).ToString("00")
        lblSecond.Text = (time - ((time \ 60) * 60)).ToString("00")
        ' When time reaches 0, the four markers are left visible, the timer stops and the test is
        ' finished automatically.
        If time = 0 Then
            picTime1.Visible = True
            picTime2.Visible = True
            picTime3.Visible = True
            picTime4.Visible = True
            tmrTime.Stop()
            FinishTest()
        Else
            ' At 60 seconds or less, and again from 61 to 180, the markers take that band's colour
            ' and flip visibility on each tick, so they blink. From 181 to 300, and above 300,
            ' they stay visible in a steady colour.
            If time <= 60 Then
                lblHour.ForeColor = GetColor(192, 0, 0)
                lblMinute.ForeColor = GetColor(192, 0, 0)
                lblSecond.ForeColor = GetColor(192, 0, 0)
                picTime1.BackColor = GetColor(192, 0, 0)
                picTime2.BackColor = GetColor(192, 0, 0)
                picTime3.BackColor = GetColor(192, 0, 0)
                picTime4.BackColor = GetColor(192, 0, 0)
                picTime1.Visible = Not picTime1.Visible
                picTime2.Visible = Not picTime2.Visible
                picTime3.Visible = Not picTime3.Visible
                picTime4.Visible = Not picTime4.Visible
            ElseIf time <= 180 Then
                lblHour.ForeColor = GetColor(230, 100, 0)
                lblMinute.ForeColor = GetColor(230, 100, 0)
                lblSecond.ForeColor = GetColor(230, 100, 0)
                picTime1.BackColor = GetColor(230, 100, 0)
                picTime2.BackColor = GetColor(230, 100, 0)
                picTime3.BackColor = GetColor(230, 100, 0)
                picTime4.BackColor = GetColor(230, 100, 0)
                picTime1.Visible = Not picTime1.Visible
                picTime2.Visible = Not picTime2.Visible
                picTime3.Visible = Not picTime3.Visible
                picTime4.Visible = Not picTime4.Visible
            ElseIf time <= 300 Then
                lblHour.ForeColor = GetColor(150, 0, 220)
                lblMinute.ForeColor = GetColor(150, 0, 220)
                lblSecond.ForeColor = GetColor(150, 0, 220)
                picTime1.BackColor = GetColor(150, 0, 220)
                picTime2.BackColor = GetColor(150, 0, 220)
                picTime3.BackColor = GetColor(150, 0, 220)
                picTime4.BackColor = GetColor(150, 0, 220)
                picTime1.Visible = True
                picTime2.Visible = True
                picTime3.Visible = True
                picTime4.Visible = True
            Else
                lblHour.ForeColor = GetColor(0, 102, 178)
                lblMinute.ForeColor = GetColor(0, 102, 178)
                lblSecond.ForeColor = GetColor(0, 102, 178)
                picTime1.BackColor = GetColor(0, 102, 178)
                picTime2.BackColor = GetColor(0, 102, 178)
                picTime3.BackColor = GetColor(0, 102, 178)
                picTime4.BackColor = GetColor(0, 102, 178)
                picTime1.Visible = True
                picTime2.Visible = True
                picTime3.Visible = True
                picTime4.Visible = True
            End If
            time -= 1
        End If
    End Sub

    ''' <summary>
    ''' Counts answered tests whose stored answer equals their "right" value, skipping blank
    ''' answers. It also leaves the total in rightCount for GetResult.
    ''' </summary>
    Private Function GetRight() As Integer
        rightCount = 0
        For i = 0 To testMapList.Count - 1
            If testAnswerList(i) = "" Then Continue For

            If testMapList(i).Values(testMapList(i).Keys.ToList.IndexOf("right")) = testAnswerList(i) Then
                rightCount += 1
            End If
        Next
        Return rightCount
    End Function

    ''' <summary>
    ''' Counts answered tests whose answer differs from "right". Together with GetRight and
    ''' GetNoAnswer it covers every entry of testMapList. For example, answers "", right, wrong,
    ''' right, "" give 2 right, 1 wrong and 2 blank.
    ''' </summary>
    Private Function GetWrong() As Integer
        wrongCount = 0
        For i = 0 To testMapList.Count - 1
            If testAnswerList(i) = "" Then Continue For

            If testMapList(i).Values(testMapList(i).Keys.ToList.IndexOf("right")) <> testAnswerList(i) Then
                wrongCount += 1
            End If
        Next
        Return wrongCount
    End Function

    ''' <summary>
    ''' Counts blank answers, which covers both skipped and postponed tests.
    ''' </summary>
    Private Function GetNoAnswer() As Integer
        noCount = 0
        For i = 0 To testMapList.Count - 1
            If testAnswerList(i) = "" Then
                noCount += 1
            End If
        Next
        Return noCount
    End Function

    ''' <summary>
    ''' Compares the rightCount left by GetRight with the training document's "min" value. It
    ''' returns one of two labels followed by "(right/total)", for example "(7/10)".
    ''' </summary>
    Private Function GetResult() As String

        If rightCount >= trainingDoc.Values(trainingDoc.Keys.ToList.IndexOf("min")) Then
            Return "тэнцсэн" & " (" & rightCount & "/" & testList.Count & ")"
        Else
            Return "тэнцээгүй" & " (" & rightCount & "/" & testList.Count & ")"
        End If
    End Function

    ''' <summary>
    ''' With deactiveCount below 1, the user is asked to confirm. Any answer other than Yes cancels
    ''' and resets the count. A count of 1 or more finishes the test without asking.
    ''' </summary>
    Private Sub lblFinish_Click(sender As Object, e As EventArgs) Handles lblFinish.Click
        If deactiveCount < 1 Then
            If MessageBox.Show("Та шалгалтаа дуусгахдаа итгэлтэй байна уу?", "VALNERIO", MessageBoxButtons.YesNoCancel) = vbYes Then
                FinishTest()
            Else
                ' The box itself took the focus from the window while it asked; that is no departure.
                deactiveCount = 0
            End If
        Else
            FinishTest()
        End If
    End Sub

    Private Sub lblAttach1_Click(sender As Object, e As EventArgs) Handles lblAttach1.Click
        ' The overlay is brought to the front before it is shown, so it covers the other controls.
        ' Clicking it hides it again.
        picAttach.BringToFront()
        picAttach.Visible = True
        picAttach.Image = My.Resources.Attach1
    End Sub

    Private Sub lblAttach2_Click(sender As Object, e As EventArgs) Handles lblAttach2.Click
        picAttach.BringToFront()
        picAttach.Visible = True
        picAttach.Image = My.Resources.Attach2
    End Sub

    Private Sub picAttach_Click(sender As Object, e As EventArgs) Handles picAttach.Click
        picAttach.Visible = False
    End Sub

    ''' <summary>
    ''' Each click grows the question label by 20 pixels with no upper limit. lblWarning is raised
    ''' afterward so it stays above the enlarged label.
    ''' </summary>
    Private Sub lblQuestion1_Click(sender As Object, e As EventArgs) Handles lblQuestion1.Click
        lblQuestion1.Height += 20
        lblQuestion1.BringToFront()
        lblWarning.BringToFront()
    End Sub

    ''' <summary>
    ''' The order matters. Tests must be loaded before ShowTest reads testMapList, and the countdown
    ''' starts only after loading, so no time is used while documents download.
    ''' </summary>
    Private Async Sub SetTest()
        SetVisible()
        SetStatus()
        Await LoadTest()

        ShowTest(currentTest - 1, "", "", "", "", "", "", "", "")
        ShowStatistic(0)
        TopMost = True
        tmrTime.Start()
        lblProcessing.Visible = False
    End Sub

    ''' <summary>
    ''' Fetches each test document one after another from the "test" collection by its id. Each one
    ''' is appended so index i in testMapList matches testList(i), and the progress label shows a
    ''' count such as "3/10".
    ''' </summary>
    Private Async Function LoadTest() As Task(Of Boolean)
        testMapList.Clear()
        For i = 0 To testList.Count - 1
            lblProcessing.Text = "Тестийг боловсруулж байна түр хүлээнэ үү. " & i + 1 & "/" & testList.Count
            testDoc = Await FS.db.Collection("test").Document(testList(i)).GetSnapshotAsync
            testMapList.Add(testDoc.ToDictionary)
        Next
        Return True
    End Function

    ''' <summary>
    ''' The timer stops itself so each tick triggers a single load pass. Images for the question
    ''' (slot 0) and the three answers (slots 1 to 3) load one at a time, using the file names
    ''' stored in each picture box's AccessibleName.
    ''' </summary>
    Private Async Sub tmrImage_Tick(sender As Object, e As EventArgs) Handles tmrImage.Tick
        tmrImage.Stop()
        Await ShowImage(picQuestion.AccessibleName, picQuestion, 0, lbl0)
        Await ShowImage(picAnswer1.AccessibleName, picAnswer1, 1, lbl1)
        Await ShowImage(picAnswer2.AccessibleName, picAnswer2, 2, lbl2)
        Await ShowImage(picAnswer3.AccessibleName, picAnswer3, 3, lbl3)
    End Sub

    ''' <summary>
    ''' A blank name clears the picture. Otherwise "test_" plus the name is downloaded into
    ''' Images\test_&lt;index&gt;.jpg, a fixed file per slot that each download overwrites.
    ''' </summary>
    Private Async Function ShowImage(_name As String, _pic As PictureBox, _index As Integer, _lbl As Label) As Task(Of Boolean)
        If _name = "" Then
            _pic.Image = Nothing
            Return True
        End If

        Try
            If Not IO.Directory.Exists(IO.Path.Combine(Application.StartupPath, "Images")) Then
                IO.Directory.CreateDirectory(IO.Path.Combine(Application.StartupPath, "Images"))
            End If
            ' A failed download clears the picture. Any exception leaves the picture unchanged,
            ' and the function still returns True.
            If Await SF.DownloadAsync(SF.bucket, "test_" & _name, IO.Path.Combine(Application.StartupPath, "Images", "test_" & _index & ".jpg"), _lbl) Then
                SetImage(IO.Path.Combine(Application.StartupPath, "Images", "test_" & _index & ".jpg"), _pic, False)
            Else
                _pic.Image = Nothing
            End If
        Catch ex As Exception

        End Try
        Return True
    End Function

End Class
