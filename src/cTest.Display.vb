' Runs the full-screen test window: it pins the form to the top-left corner at the primary
' screen's size, keeps the cursor inside it on each tmrCheck tick, and calls FinishTest on a
' second loss of focus or a confirmed close. Questions come from the shared per-question lists
' testMapList, testAnswerList, testStatusList and testLocationList, indexed from zero, while
' currentTest and the lblTestN labels count from one. ShowTest fills and lays out the question and
' answer controls, orders them through SetLocation and refreshes the counters through
' ShowStatistic. SetStatus colours the number labels from the same status list.
Imports Google.Cloud.Firestore
Partial Public Class cTest
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' deactiveCount is reset here and when the student declines the program's own question to
    ''' close or finish, so returning to the window never clears an earlier departure.
    ''' </summary>
    Private Sub cTest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        deactiveCount = 0
        Me.Icon = fLogin.Icon
        lblProcessing.Top = 0
        lblProcessing.Left = 0
        ' Equal minimum and maximum sizes lock the form to the screen size, so lblProcessing,
        ' sized from Me.Width and Me.Height afterwards, covers the whole window.
        Me.MinimumSize = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height)
        Me.MaximumSize = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height)
        lblProcessing.Width = Me.Width
        lblProcessing.Height = Me.Height
        lblFinish.Enabled = True
        lblPostpone.Enabled = True
        lblConfirm.Enabled = True
    End Sub

    Private Sub cTest_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Call fTraining.CloseApps()
        tmrCheck.Start()
        Call SetTest()
    End Sub

    ''' <summary>
    ''' Any move snaps the window back to 0,0. MouseIn depends on this, because it compares screen
    ''' cursor coordinates with the form's width and height.
    ''' </summary>
    Private Sub cTest_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Me.Top = 0
        Me.Left = 0
    End Sub

    ''' <summary>
    ''' Each loss of focus counts as a departure. While the test is unfinished, the title and
    ''' lblWarning show a warning. The second departure finishes the test, and Activated does not
    ''' lower the count.
    ''' </summary>
    Private Sub cTest_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        If finished = False Then
            Me.Text = "Та дахин өөр зүйл хийвэл програм автоматаар дуусах бөгөөд таны одоогийн хариулсан байдлаар шалгалтыг дуусгах болно."
        End If
        If finished = False Then lblWarning.Visible = True
        deactiveCount += 1
        If deactiveCount > 1 Then
            Call FinishTest()
        End If
    End Sub

    ''' <summary>
    ''' Each return clears the warning and calls fTraining.CloseApps again.
    ''' </summary>
    Private Sub cTest_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Text = "VALNERIO"
        lblWarning.Visible = False
        Call fTraining.CloseApps()
    End Sub

    Private Sub tmrCheck_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrCheck.Tick
        Call MouseIn()
    End Sub

    ''' <summary>
    ''' A cursor outside the form is pulled 50 pixels back inside that edge. For example, on a
    ''' 1920-wide form, X 1950 becomes X 1870 and Y is kept. MousePosition is reread before each
    ''' test, so a corner is corrected one axis after the other.
    ''' </summary>
    Private Sub MouseIn()
        If Control.MousePosition.X > Me.Width Then
            Cursor.Position = New Point(Me.Width - 50, Control.MousePosition.Y)
        End If
        If Control.MousePosition.Y > Me.Height Then
            Cursor.Position = New Point(Control.MousePosition.X, Me.Height - 50)
        End If
        If Control.MousePosition.X < Me.Left Then
            Cursor.Position = New Point(Me.Left + 50, Control.MousePosition.Y)
        End If
        If Control.MousePosition.Y < Me.Top Then
            Cursor.Position = New Point(Control.MousePosition.X, Me.Top + 50)
        End If
    End Sub

    ''' <summary>
    ''' When closeAble is False, this close request is cancelled whichever branch follows. After any
    ''' departure the test finishes without asking; otherwise only Yes finishes it and stops
    ''' tmrCheck.
    ''' </summary>
    Private Sub cTest_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If closeAble = False Then e.Cancel = True
        If deactiveCount >= 1 Then
            Call FinishTest()
        Else
            Dim answer As DialogResult = MessageBox.Show("Цонхыг хааснаар таны шалгалт одоогийн хариулсан байдлаар дуусах болно. Цонхыг хаах уу?", "VALNERIO", MessageBoxButtons.YesNoCancel)
            If answer = DialogResult.Yes Then
                Call FinishTest()
                tmrCheck.Stop()
            Else
                e.Cancel = True
                ' The box itself took the focus from the window while it asked; that is no departure.
                deactiveCount = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' For example, with 40 questions lblTest1 to lblTest40 are shown and lblTest41 onward are
    ''' hidden.
    ''' </summary>
    Private Sub SetVisible()
        Dim ind As Integer
        For ind = 1 To 100
            pnlNumbers.Controls("lblTest" & ind).Visible = ind <= testList.Count
        Next
    End Sub

    ''' <summary>
    ''' The current question's label always gets number3, whatever its status. A status outside 0 to
    ''' 3 leaves a label's image unchanged.
    ''' </summary>
    Private Sub SetStatus()
        If testStatusList(currentTest - 1) = 0 Then testStatusList(currentTest - 1) = 1
        Dim ind As Integer
        For ind = 1 To testStatusList.Count
            Dim testStatus As Integer = testStatusList(ind - 1)
            Select Case testStatus
                Case 0
                    CType(pnlNumbers.Controls("lblTest" & ind), Label).Image = If((currentTest = ind), My.Resources.number3, My.Resources.number4)
                Case 1
                    CType(pnlNumbers.Controls("lblTest" & ind), Label).Image = If((currentTest = ind), My.Resources.number3, My.Resources.number2)
                Case 2
                    CType(pnlNumbers.Controls("lblTest" & ind), Label).Image = If((currentTest = ind), My.Resources.number3, My.Resources.number1)
                Case 3
                    CType(pnlNumbers.Controls("lblTest" & ind), Label).Image = If((currentTest = ind), My.Resources.number3, My.Resources.number5)
            End Select
        Next
    End Sub

    Private Sub ShowTest(ByVal _index As Integer, ByVal _text As String, ByVal _pic As String, ByVal _a1 As String, ByVal _a2 As String, ByVal _a3 As String, ByVal _p1 As String, ByVal _p2 As String, ByVal _p3 As String)
        lblQuestion1.Height = 99
        currentTest = _index + 1
        ' Only _index is used as passed. The text and picture arguments are overwritten from
        ' testMapList by the keys text0 to text3 and pic0 to pic3, and each key's position in Keys
        ' selects its entry in Values.
        _text = testMapList(_index).Values(testMapList(_index).Keys.ToList.IndexOf("text0"))
        If testStatusList(_index) = 0 Then testStatusList(_index) = 1
        ' A numeric prefix before the first period is removed along with up to two spaces, so "12.
        ' Which" becomes "Which". Text whose prefix isn't numeric is kept whole.
        If _text.Contains(".") Then
            If IsNumeric(_text.Substring(0, _text.IndexOf("."))) Then
                _text = _text.Substring(_text.IndexOf(".") + 1)
                If _text.StartsWith(" ") Then _text = _text.Substring(1)
                If _text.StartsWith(" ") Then _text = _text.Substring(1)
            End If
        End If
        lblQuestion1.Text = _text
        lblQuestion2.Text = _text
        _a1 = testMapList(_index).Values(testMapList(_index).Keys.ToList.IndexOf("text1"))
        _a2 = testMapList(_index).Values(testMapList(_index).Keys.ToList.IndexOf("text2"))
        _a3 = testMapList(_index).Values(testMapList(_index).Keys.ToList.IndexOf("text3"))
        _pic = testMapList(_index).Values(testMapList(_index).Keys.ToList.IndexOf("pic0"))
        _p1 = testMapList(_index).Values(testMapList(_index).Keys.ToList.IndexOf("pic1"))
        _p2 = testMapList(_index).Values(testMapList(_index).Keys.ToList.IndexOf("pic2"))
        _p3 = testMapList(_index).Values(testMapList(_index).Keys.ToList.IndexOf("pic3"))

        ' An empty value hides its control, so an answer can be text only, picture only, or both.
        picQuestion.Visible = _pic <> ""
        picAnswer1.Visible = _p1 <> ""
        picAnswer2.Visible = _p2 <> ""
        picAnswer3.Visible = _p3 <> ""

        lblAnswer1.Visible = _a1 <> ""
        lblAnswer2.Visible = _a2 <> ""
        lblAnswer3.Visible = _a3 <> ""

        lblAnswer1.Text = _a1
        lblAnswer2.Text = _a2
        lblAnswer3.Text = _a3

        ' A stored "1", "2" or "3" rechecks the matching button, and an empty answer leaves all
        ' three unchecked.
        rbAnswer1.Checked = testAnswerList(_index) = "1"
        rbAnswer2.Checked = testAnswerList(_index) = "2"
        rbAnswer3.Checked = testAnswerList(_index) = "3"

        ' When a row has both text and a picture, the row is split. For example, with Width 1920
        ' and label Left 60, the label gets (1920-60-6)/2-6 = 921, and the picture starts at 987
        ' with width 927.
        If _p1 <> "" And _a1 <> "" Then
            lblAnswer1.Width = ((Me.Width - lblAnswer1.Left - 6) / 2) - 6
            picAnswer1.Left = (lblAnswer1.Right + 6)
            picAnswer1.Width = Me.Width - picAnswer1.Left - 6
        End If
        If _p2 <> "" And _a2 <> "" Then
            lblAnswer2.Width = ((Me.Width - lblAnswer2.Left - 6) / 2) - 6
            picAnswer2.Left = (lblAnswer2.Right + 6)
            picAnswer2.Width = Me.Width - picAnswer2.Left - 6
        End If
        If _p3 <> "" And _a3 <> "" Then
            lblAnswer3.Width = ((Me.Width - lblAnswer3.Left - 6) / 2) - 6
            picAnswer3.Left = (lblAnswer3.Right + 6)
            picAnswer3.Width = Me.Width - picAnswer3.Left - 6
        End If
        ' A row without a picture gives its label the full width. A row without text moves its
        ' picture to lblAnswer1's left edge with that full width.
        If _p1 = "" Then lblAnswer1.Width = Me.Width - lblAnswer1.Left - 6
        If _p2 = "" Then lblAnswer2.Width = Me.Width - lblAnswer2.Left - 6
        If _p3 = "" Then lblAnswer3.Width = Me.Width - lblAnswer3.Left - 6
        If _a1 = "" Then
            picAnswer1.Left = lblAnswer1.Left
            picAnswer1.Width = Me.Width - lblAnswer1.Left - 6
        End If
        If _a2 = "" Then
            picAnswer2.Left = lblAnswer1.Left
            picAnswer2.Width = Me.Width - lblAnswer2.Left - 6
        End If
        If _a3 = "" Then
            picAnswer3.Left = lblAnswer1.Left
            picAnswer3.Width = Me.Width - lblAnswer3.Left - 6
        End If

        ' Old images are cleared and each picture box keeps its key in AccessibleName before
        ' tmrImage is started.
        picQuestion.Image = Nothing
        lbl0.Visible = False
        picQuestion.AccessibleName = _pic
        picAnswer1.Image = Nothing
        lbl1.Visible = False
        picAnswer1.AccessibleName = _p1
        picAnswer2.Image = Nothing
        lbl2.Visible = False
        picAnswer2.AccessibleName = _p2
        picAnswer3.Image = Nothing
        lbl3.Visible = False
        picAnswer3.AccessibleName = _p3

        ' This question's testLocationList value is appended to the question after a space, and
        ' SetLocation uses the same value to order the rows.
        lblQuestion1.Text = lblQuestion1.Text & " " & testLocationList(_index)
        Call SetLocation(_index)

        tmrImage.Start()
        Call ShowStatistic(0)
        picAttach.Visible = False

        SetEnabled()
    End Sub

    ''' <summary>
    ''' The values 0 to 5 choose the six orders of the three answers over the fixed slots
    ''' lblLocation1 to lblLocation3. For example, 3 puts answer 1 in slot 2, answer 2 in slot 3 and
    ''' answer 3 in slot 1. Any other value leaves the rows in place.
    ''' </summary>
    Private Sub SetLocation(ByVal _index As Integer)
        Select Case testLocationList(_index)
            Case 0
                lblAnswer1.Top = lblLocation1.Top
                lblAnswer2.Top = lblLocation2.Top
                lblAnswer3.Top = lblLocation3.Top
            Case 1
                lblAnswer1.Top = lblLocation1.Top
                lblAnswer2.Top = lblLocation3.Top
                lblAnswer3.Top = lblLocation2.Top
            Case 2
                lblAnswer1.Top = lblLocation2.Top
                lblAnswer2.Top = lblLocation1.Top
                lblAnswer3.Top = lblLocation3.Top
            Case 3
                lblAnswer1.Top = lblLocation2.Top
                lblAnswer2.Top = lblLocation3.Top
                lblAnswer3.Top = lblLocation1.Top
            Case 4
                lblAnswer1.Top = lblLocation3.Top
                lblAnswer2.Top = lblLocation2.Top
                lblAnswer3.Top = lblLocation1.Top
            Case 5
                lblAnswer1.Top = lblLocation3.Top
                lblAnswer2.Top = lblLocation1.Top
                lblAnswer3.Top = lblLocation2.Top
        End Select
        ' Each picture and radio button follows its label, with the button half a label height
        ' below the label's top.
        picAnswer1.Top = lblAnswer1.Top
        picAnswer2.Top = lblAnswer2.Top
        picAnswer3.Top = lblAnswer3.Top

        rbAnswer1.Top = lblAnswer1.Top + (lblAnswer1.Height / 2)
        rbAnswer2.Top = lblAnswer2.Top + (lblAnswer2.Height / 2)
        rbAnswer3.Top = lblAnswer3.Top + (lblAnswer3.Height / 2)
    End Sub

    ''' <summary>
    ''' _count is the starting tally for answered questions, and every non-empty answer adds one;
    ''' the rest of the list counts as unanswered. The variable is then reset to count status 0
    ''' entries and then status 3 entries.
    ''' </summary>
    Private Sub ShowStatistic(ByVal _count As Integer)
        Dim ind As Integer
        For ind = 0 To testAnswerList.Count - 1
            If testAnswerList(ind) <> "" Then _count += 1
        Next
        lblAnswered.Text = "Хариулсан: " & _count
        lblNotAnswered.Text = "Хариулаагүй: " & (testAnswerList.Count - _count)
        _count = 0
        For ind = 0 To testStatusList.Count - 1
            If testStatusList(ind) = 0 Then _count += 1
        Next
        lblHidden.Text = "Нээж үзээгүй: " & _count
        _count = 0
        For ind = 0 To testStatusList.Count - 1
            If testStatusList(ind) = 3 Then _count += 1
        Next
        lblPostponed.Text = "Сүүлд хариулахаар хойшлуулсан: " & _count
    End Sub
End Class
