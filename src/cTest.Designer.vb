Partial Class cTest
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblProcessing = New System.Windows.Forms.Label()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.picAttach = New System.Windows.Forms.PictureBox()
        Me.pnlNumbers = New System.Windows.Forms.Panel()
        Me.lblTest1 = NewNumber(1)
        Me.lblTest2 = NewNumber(2)
        Me.lblTest3 = NewNumber(3)
        Me.lblTest4 = NewNumber(4)
        Me.lblTest5 = NewNumber(5)
        Me.lblTest6 = NewNumber(6)
        Me.lblTest7 = NewNumber(7)
        Me.lblTest8 = NewNumber(8)
        Me.lblTest9 = NewNumber(9)
        Me.lblTest10 = NewNumber(10)
        Me.lblTest11 = NewNumber(11)
        Me.lblTest12 = NewNumber(12)
        Me.lblTest13 = NewNumber(13)
        Me.lblTest14 = NewNumber(14)
        Me.lblTest15 = NewNumber(15)
        Me.lblTest16 = NewNumber(16)
        Me.lblTest17 = NewNumber(17)
        Me.lblTest18 = NewNumber(18)
        Me.lblTest19 = NewNumber(19)
        Me.lblTest20 = NewNumber(20)
        Me.lblTest21 = NewNumber(21)
        Me.lblTest22 = NewNumber(22)
        Me.lblTest23 = NewNumber(23)
        Me.lblTest24 = NewNumber(24)
        Me.lblTest25 = NewNumber(25)
        Me.lblTest26 = NewNumber(26)
        Me.lblTest27 = NewNumber(27)
        Me.lblTest28 = NewNumber(28)
        Me.lblTest29 = NewNumber(29)
        Me.lblTest30 = NewNumber(30)
        Me.lblTest31 = NewNumber(31)
        Me.lblTest32 = NewNumber(32)
        Me.lblTest33 = NewNumber(33)
        Me.lblTest34 = NewNumber(34)
        Me.lblTest35 = NewNumber(35)
        Me.lblTest36 = NewNumber(36)
        Me.lblTest37 = NewNumber(37)
        Me.lblTest38 = NewNumber(38)
        Me.lblTest39 = NewNumber(39)
        Me.lblTest40 = NewNumber(40)
        Me.lblTest41 = NewNumber(41)
        Me.lblTest42 = NewNumber(42)
        Me.lblTest43 = NewNumber(43)
        Me.lblTest44 = NewNumber(44)
        Me.lblTest45 = NewNumber(45)
        Me.lblTest46 = NewNumber(46)
        Me.lblTest47 = NewNumber(47)
        Me.lblTest48 = NewNumber(48)
        Me.lblTest49 = NewNumber(49)
        Me.lblTest50 = NewNumber(50)
        Me.lblTest51 = NewNumber(51)
        Me.lblTest52 = NewNumber(52)
        Me.lblTest53 = NewNumber(53)
        Me.lblTest54 = NewNumber(54)
        Me.lblTest55 = NewNumber(55)
        Me.lblTest56 = NewNumber(56)
        Me.lblTest57 = NewNumber(57)
        Me.lblTest58 = NewNumber(58)
        Me.lblTest59 = NewNumber(59)
        Me.lblTest60 = NewNumber(60)
        Me.lblTest61 = NewNumber(61)
        Me.lblTest62 = NewNumber(62)
        Me.lblTest63 = NewNumber(63)
        Me.lblTest64 = NewNumber(64)
        Me.lblTest65 = NewNumber(65)
        Me.lblTest66 = NewNumber(66)
        Me.lblTest67 = NewNumber(67)
        Me.lblTest68 = NewNumber(68)
        Me.lblTest69 = NewNumber(69)
        Me.lblTest70 = NewNumber(70)
        Me.lblTest71 = NewNumber(71)
        Me.lblTest72 = NewNumber(72)
        Me.lblTest73 = NewNumber(73)
        Me.lblTest74 = NewNumber(74)
        Me.lblTest75 = NewNumber(75)
        Me.lblTest76 = NewNumber(76)
        Me.lblTest77 = NewNumber(77)
        Me.lblTest78 = NewNumber(78)
        Me.lblTest79 = NewNumber(79)
        Me.lblTest80 = NewNumber(80)
        Me.lblTest81 = NewNumber(81)
        Me.lblTest82 = NewNumber(82)
        Me.lblTest83 = NewNumber(83)
        Me.lblTest84 = NewNumber(84)
        Me.lblTest85 = NewNumber(85)
        Me.lblTest86 = NewNumber(86)
        Me.lblTest87 = NewNumber(87)
        Me.lblTest88 = NewNumber(88)
        Me.lblTest89 = NewNumber(89)
        Me.lblTest90 = NewNumber(90)
        Me.lblTest91 = NewNumber(91)
        Me.lblTest92 = NewNumber(92)
        Me.lblTest93 = NewNumber(93)
        Me.lblTest94 = NewNumber(94)
        Me.lblTest95 = NewNumber(95)
        Me.lblTest96 = NewNumber(96)
        Me.lblTest97 = NewNumber(97)
        Me.lblTest98 = NewNumber(98)
        Me.lblTest99 = NewNumber(99)
        Me.lblTest100 = NewNumber(100)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblQuestion1 = New System.Windows.Forms.Label()
        Me.lblQuestion2 = New System.Windows.Forms.Label()
        Me.picQuestion = New System.Windows.Forms.PictureBox()
        Me.lbl0 = New System.Windows.Forms.Label()
        Me.lblLocation1 = New System.Windows.Forms.Label()
        Me.lblLocation2 = New System.Windows.Forms.Label()
        Me.lblLocation3 = New System.Windows.Forms.Label()
        Me.rbAnswer1 = New System.Windows.Forms.RadioButton()
        Me.rbAnswer2 = New System.Windows.Forms.RadioButton()
        Me.rbAnswer3 = New System.Windows.Forms.RadioButton()
        Me.lblAnswer1 = New System.Windows.Forms.Label()
        Me.lblAnswer2 = New System.Windows.Forms.Label()
        Me.lblAnswer3 = New System.Windows.Forms.Label()
        Me.picAnswer1 = New System.Windows.Forms.PictureBox()
        Me.picAnswer2 = New System.Windows.Forms.PictureBox()
        Me.picAnswer3 = New System.Windows.Forms.PictureBox()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.picRight = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblHour = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblMinute = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblSecond = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.picTime1 = New System.Windows.Forms.PictureBox()
        Me.picTime2 = New System.Windows.Forms.PictureBox()
        Me.picTime3 = New System.Windows.Forms.PictureBox()
        Me.picTime4 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.lblAnswered = New System.Windows.Forms.Label()
        Me.lblNotAnswered = New System.Windows.Forms.Label()
        Me.lblHidden = New System.Windows.Forms.Label()
        Me.lblPostponed = New System.Windows.Forms.Label()
        Me.lblOpen = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.pnlAttaches = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblAttach1 = New System.Windows.Forms.Label()
        Me.lblAttach2 = New System.Windows.Forms.Label()
        Me.lblAttach3 = New System.Windows.Forms.Label()
        Me.lblPrev = New System.Windows.Forms.Label()
        Me.lblNext = New System.Windows.Forms.Label()
        Me.lblConfirm = New System.Windows.Forms.Label()
        Me.lblPostpone = New System.Windows.Forms.Label()
        Me.lblFinish = New System.Windows.Forms.Label()
        Me.tmrTime = New System.Windows.Forms.Timer(Me.components)
        Me.tmrCheck = New System.Windows.Forms.Timer(Me.components)
        Me.tmrImage = New System.Windows.Forms.Timer(Me.components)
        Me.pnlNumbers.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlAttaches.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblProcessing
        '
        Me.lblProcessing.BackColor = System.Drawing.Color.White
        Me.lblProcessing.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcessing.ForeColor = System.Drawing.Color.FromArgb(0, 102, 178)
        Me.lblProcessing.Location = New System.Drawing.Point(0, 0)
        Me.lblProcessing.Name = "lblProcessing"
        Me.lblProcessing.Size = New System.Drawing.Size(1366, 768)
        Me.lblProcessing.TabIndex = 0
        Me.lblProcessing.Text = "Тестийг боловсруулж байна түр хүлээнэ үү."
        Me.lblProcessing.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWarning
        '
        Me.lblWarning.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWarning.BackColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.lblWarning.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.White
        Me.lblWarning.Location = New System.Drawing.Point(60, 186)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(1300, 30)
        Me.lblWarning.TabIndex = 1
        Me.lblWarning.Text = "Та шалгалтын цонхноос гарлаа. Дахин гарвал шалгалт автоматаар дуусна."
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblWarning.Visible = False
        '
        'picAttach
        '
        Me.picAttach.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picAttach.BackColor = System.Drawing.Color.White
        Me.picAttach.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picAttach.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picAttach.Location = New System.Drawing.Point(60, 116)
        Me.picAttach.Name = "picAttach"
        Me.picAttach.Size = New System.Drawing.Size(1300, 560)
        Me.picAttach.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAttach.TabIndex = 2
        Me.picAttach.TabStop = False
        Me.picAttach.Visible = False
        '
        'pnlNumbers
        '
        Me.pnlNumbers.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblTest1, Me.lblTest2, Me.lblTest3, Me.lblTest4, Me.lblTest5, _
            Me.lblTest6, Me.lblTest7, Me.lblTest8, Me.lblTest9, Me.lblTest10, Me.lblTest11, Me.lblTest12, Me.lblTest13, Me.lblTest14, Me.lblTest15, _
            Me.lblTest16, Me.lblTest17, Me.lblTest18, Me.lblTest19, Me.lblTest20, Me.lblTest21, Me.lblTest22, Me.lblTest23, Me.lblTest24, Me.lblTest25, _
            Me.lblTest26, Me.lblTest27, Me.lblTest28, Me.lblTest29, Me.lblTest30, Me.lblTest31, Me.lblTest32, Me.lblTest33, Me.lblTest34, Me.lblTest35, _
            Me.lblTest36, Me.lblTest37, Me.lblTest38, Me.lblTest39, Me.lblTest40, Me.lblTest41, Me.lblTest42, Me.lblTest43, Me.lblTest44, Me.lblTest45, _
            Me.lblTest46, Me.lblTest47, Me.lblTest48, Me.lblTest49, Me.lblTest50, Me.lblTest51, Me.lblTest52, Me.lblTest53, Me.lblTest54, Me.lblTest55, _
            Me.lblTest56, Me.lblTest57, Me.lblTest58, Me.lblTest59, Me.lblTest60, Me.lblTest61, Me.lblTest62, Me.lblTest63, Me.lblTest64, Me.lblTest65, _
            Me.lblTest66, Me.lblTest67, Me.lblTest68, Me.lblTest69, Me.lblTest70, Me.lblTest71, Me.lblTest72, Me.lblTest73, Me.lblTest74, Me.lblTest75, _
            Me.lblTest76, Me.lblTest77, Me.lblTest78, Me.lblTest79, Me.lblTest80, Me.lblTest81, Me.lblTest82, Me.lblTest83, Me.lblTest84, Me.lblTest85, _
            Me.lblTest86, Me.lblTest87, Me.lblTest88, Me.lblTest89, Me.lblTest90, Me.lblTest91, Me.lblTest92, Me.lblTest93, Me.lblTest94, Me.lblTest95, _
            Me.lblTest96, Me.lblTest97, Me.lblTest98, Me.lblTest99, Me.lblTest100})
        Me.pnlNumbers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlNumbers.Location = New System.Drawing.Point(6, 6)
        Me.pnlNumbers.Name = "pnlNumbers"
        Me.pnlNumbers.Size = New System.Drawing.Size(806, 102)
        Me.pnlNumbers.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(2, 116)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 20)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Асуулт"
        '
        'lblQuestion1
        '
        Me.lblQuestion1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblQuestion1.BackColor = System.Drawing.Color.White
        Me.lblQuestion1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuestion1.Location = New System.Drawing.Point(60, 116)
        Me.lblQuestion1.Name = "lblQuestion1"
        Me.lblQuestion1.Size = New System.Drawing.Size(1300, 99)
        Me.lblQuestion1.TabIndex = 5
        Me.lblQuestion1.Text = "Асуулт"
        '
        'lblQuestion2
        '
        Me.lblQuestion2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuestion2.Location = New System.Drawing.Point(60, 116)
        Me.lblQuestion2.Name = "lblQuestion2"
        Me.lblQuestion2.Size = New System.Drawing.Size(1300, 99)
        Me.lblQuestion2.TabIndex = 6
        Me.lblQuestion2.Text = "Асуулт"
        Me.lblQuestion2.Visible = False
        '
        'picQuestion
        '
        Me.picQuestion.Location = New System.Drawing.Point(60, 220)
        Me.picQuestion.Name = "picQuestion"
        Me.picQuestion.Size = New System.Drawing.Size(640, 170)
        Me.picQuestion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picQuestion.TabIndex = 7
        Me.picQuestion.TabStop = False
        '
        'lbl0
        '
        Me.lbl0.AutoSize = True
        Me.lbl0.Location = New System.Drawing.Point(64, 224)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.Size = New System.Drawing.Size(68, 17)
        Me.lbl0.TabIndex = 8
        Me.lbl0.Text = "Loading ..."
        Me.lbl0.Visible = False
        '
        'lblLocation1
        '
        Me.lblLocation1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation1.Location = New System.Drawing.Point(6, 400)
        Me.lblLocation1.Name = "lblLocation1"
        Me.lblLocation1.Size = New System.Drawing.Size(26, 40)
        Me.lblLocation1.TabIndex = 9
        Me.lblLocation1.Text = "А"
        Me.lblLocation1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLocation2
        '
        Me.lblLocation2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation2.Location = New System.Drawing.Point(6, 490)
        Me.lblLocation2.Name = "lblLocation2"
        Me.lblLocation2.Size = New System.Drawing.Size(26, 40)
        Me.lblLocation2.TabIndex = 10
        Me.lblLocation2.Text = "Б"
        Me.lblLocation2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLocation3
        '
        Me.lblLocation3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation3.Location = New System.Drawing.Point(6, 580)
        Me.lblLocation3.Name = "lblLocation3"
        Me.lblLocation3.Size = New System.Drawing.Size(26, 40)
        Me.lblLocation3.TabIndex = 11
        Me.lblLocation3.Text = "В"
        Me.lblLocation3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbAnswer1
        '
        Me.rbAnswer1.Location = New System.Drawing.Point(36, 440)
        Me.rbAnswer1.Name = "rbAnswer1"
        Me.rbAnswer1.Size = New System.Drawing.Size(17, 17)
        Me.rbAnswer1.TabIndex = 12
        Me.rbAnswer1.TabStop = False
        Me.rbAnswer1.UseVisualStyleBackColor = True
        '
        'rbAnswer2
        '
        Me.rbAnswer2.Location = New System.Drawing.Point(36, 530)
        Me.rbAnswer2.Name = "rbAnswer2"
        Me.rbAnswer2.Size = New System.Drawing.Size(17, 17)
        Me.rbAnswer2.TabIndex = 13
        Me.rbAnswer2.TabStop = False
        Me.rbAnswer2.UseVisualStyleBackColor = True
        '
        'rbAnswer3
        '
        Me.rbAnswer3.Location = New System.Drawing.Point(36, 620)
        Me.rbAnswer3.Name = "rbAnswer3"
        Me.rbAnswer3.Size = New System.Drawing.Size(17, 17)
        Me.rbAnswer3.TabIndex = 14
        Me.rbAnswer3.TabStop = False
        Me.rbAnswer3.UseVisualStyleBackColor = True
        '
        'lblAnswer1
        '
        Me.lblAnswer1.BackColor = System.Drawing.Color.White
        Me.lblAnswer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAnswer1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAnswer1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnswer1.Location = New System.Drawing.Point(60, 400)
        Me.lblAnswer1.Name = "lblAnswer1"
        Me.lblAnswer1.Size = New System.Drawing.Size(1300, 80)
        Me.lblAnswer1.TabIndex = 15
        Me.lblAnswer1.Text = "Хариулт 1"
        Me.lblAnswer1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAnswer2
        '
        Me.lblAnswer2.BackColor = System.Drawing.Color.White
        Me.lblAnswer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAnswer2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAnswer2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnswer2.Location = New System.Drawing.Point(60, 490)
        Me.lblAnswer2.Name = "lblAnswer2"
        Me.lblAnswer2.Size = New System.Drawing.Size(1300, 80)
        Me.lblAnswer2.TabIndex = 16
        Me.lblAnswer2.Text = "Хариулт 2"
        Me.lblAnswer2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAnswer3
        '
        Me.lblAnswer3.BackColor = System.Drawing.Color.White
        Me.lblAnswer3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAnswer3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAnswer3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnswer3.Location = New System.Drawing.Point(60, 580)
        Me.lblAnswer3.Name = "lblAnswer3"
        Me.lblAnswer3.Size = New System.Drawing.Size(1300, 80)
        Me.lblAnswer3.TabIndex = 17
        Me.lblAnswer3.Text = "Хариулт 3"
        Me.lblAnswer3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picAnswer1
        '
        Me.picAnswer1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picAnswer1.Location = New System.Drawing.Point(710, 400)
        Me.picAnswer1.Name = "picAnswer1"
        Me.picAnswer1.Size = New System.Drawing.Size(650, 80)
        Me.picAnswer1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAnswer1.TabIndex = 18
        Me.picAnswer1.TabStop = False
        Me.picAnswer1.Visible = False
        '
        'picAnswer2
        '
        Me.picAnswer2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picAnswer2.Location = New System.Drawing.Point(710, 490)
        Me.picAnswer2.Name = "picAnswer2"
        Me.picAnswer2.Size = New System.Drawing.Size(650, 80)
        Me.picAnswer2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAnswer2.TabIndex = 19
        Me.picAnswer2.TabStop = False
        Me.picAnswer2.Visible = False
        '
        'picAnswer3
        '
        Me.picAnswer3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picAnswer3.Location = New System.Drawing.Point(710, 580)
        Me.picAnswer3.Name = "picAnswer3"
        Me.picAnswer3.Size = New System.Drawing.Size(650, 80)
        Me.picAnswer3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAnswer3.TabIndex = 20
        Me.picAnswer3.TabStop = False
        Me.picAnswer3.Visible = False
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Location = New System.Drawing.Point(714, 404)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(68, 17)
        Me.lbl1.TabIndex = 21
        Me.lbl1.Text = "Loading ..."
        Me.lbl1.Visible = False
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Location = New System.Drawing.Point(714, 494)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(68, 17)
        Me.lbl2.TabIndex = 22
        Me.lbl2.Text = "Loading ..."
        Me.lbl2.Visible = False
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.Location = New System.Drawing.Point(714, 584)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(68, 17)
        Me.lbl3.TabIndex = 23
        Me.lbl3.Text = "Loading ..."
        Me.lbl3.Visible = False
        '
        'picRight
        '
        Me.picRight.Image = Global.TestStudent.My.Resources.Resources.right
        Me.picRight.Location = New System.Drawing.Point(36, 462)
        Me.picRight.Name = "picRight"
        Me.picRight.Size = New System.Drawing.Size(16, 16)
        Me.picRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRight.TabIndex = 24
        Me.picRight.TabStop = False
        Me.picRight.Visible = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(830, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(180, 22)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Үлдсэн хугацаа"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHour
        '
        Me.lblHour.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour.ForeColor = System.Drawing.Color.FromArgb(0, 102, 178)
        Me.lblHour.Location = New System.Drawing.Point(840, 38)
        Me.lblHour.Name = "lblHour"
        Me.lblHour.Size = New System.Drawing.Size(44, 40)
        Me.lblHour.TabIndex = 26
        Me.lblHour.Text = "00"
        Me.lblHour.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(0, 102, 178)
        Me.Label18.Location = New System.Drawing.Point(884, 38)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 40)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = ":"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMinute
        '
        Me.lblMinute.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinute.ForeColor = System.Drawing.Color.FromArgb(0, 102, 178)
        Me.lblMinute.Location = New System.Drawing.Point(900, 38)
        Me.lblMinute.Name = "lblMinute"
        Me.lblMinute.Size = New System.Drawing.Size(44, 40)
        Me.lblMinute.TabIndex = 28
        Me.lblMinute.Text = "00"
        Me.lblMinute.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(0, 102, 178)
        Me.Label19.Location = New System.Drawing.Point(944, 38)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(16, 40)
        Me.Label19.TabIndex = 29
        Me.Label19.Text = ":"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSecond
        '
        Me.lblSecond.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecond.ForeColor = System.Drawing.Color.FromArgb(0, 102, 178)
        Me.lblSecond.Location = New System.Drawing.Point(960, 38)
        Me.lblSecond.Name = "lblSecond"
        Me.lblSecond.Size = New System.Drawing.Size(44, 40)
        Me.lblSecond.TabIndex = 30
        Me.lblSecond.Text = "00"
        Me.lblSecond.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(830, 88)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(180, 18)
        Me.Label20.TabIndex = 31
        Me.Label20.Text = "цаг      мин      сек"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picTime1
        '
        Me.picTime1.BackColor = System.Drawing.Color.FromArgb(0, 102, 178)
        Me.picTime1.Location = New System.Drawing.Point(830, 30)
        Me.picTime1.Name = "picTime1"
        Me.picTime1.Size = New System.Drawing.Size(180, 4)
        Me.picTime1.TabIndex = 32
        Me.picTime1.TabStop = False
        '
        'picTime2
        '
        Me.picTime2.BackColor = System.Drawing.Color.FromArgb(0, 102, 178)
        Me.picTime2.Location = New System.Drawing.Point(830, 82)
        Me.picTime2.Name = "picTime2"
        Me.picTime2.Size = New System.Drawing.Size(180, 4)
        Me.picTime2.TabIndex = 33
        Me.picTime2.TabStop = False
        '
        'picTime3
        '
        Me.picTime3.BackColor = System.Drawing.Color.FromArgb(0, 102, 178)
        Me.picTime3.Location = New System.Drawing.Point(830, 30)
        Me.picTime3.Name = "picTime3"
        Me.picTime3.Size = New System.Drawing.Size(4, 56)
        Me.picTime3.TabIndex = 34
        Me.picTime3.TabStop = False
        '
        'picTime4
        '
        Me.picTime4.BackColor = System.Drawing.Color.FromArgb(0, 102, 178)
        Me.picTime4.Location = New System.Drawing.Point(1006, 30)
        Me.picTime4.Name = "picTime4"
        Me.picTime4.Size = New System.Drawing.Size(4, 56)
        Me.picTime4.TabIndex = 35
        Me.picTime4.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.lblOpen)
        Me.Panel1.Controls.Add(Me.lblPostponed)
        Me.Panel1.Controls.Add(Me.lblHidden)
        Me.Panel1.Controls.Add(Me.lblNotAnswered)
        Me.Panel1.Controls.Add(Me.lblAnswered)
        Me.Panel1.Controls.Add(Me.PictureBox10)
        Me.Panel1.Controls.Add(Me.PictureBox9)
        Me.Panel1.Controls.Add(Me.PictureBox8)
        Me.Panel1.Controls.Add(Me.PictureBox7)
        Me.Panel1.Controls.Add(Me.PictureBox6)
        Me.Panel1.Location = New System.Drawing.Point(1020, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(340, 102)
        Me.Panel1.TabIndex = 36
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = Global.TestStudent.My.Resources.Resources.number1
        Me.PictureBox6.Location = New System.Drawing.Point(4, 3)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 0
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = Global.TestStudent.My.Resources.Resources.number2
        Me.PictureBox7.Location = New System.Drawing.Point(4, 23)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 1
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = Global.TestStudent.My.Resources.Resources.number4
        Me.PictureBox8.Location = New System.Drawing.Point(4, 43)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 2
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = Global.TestStudent.My.Resources.Resources.number5
        Me.PictureBox9.Location = New System.Drawing.Point(4, 63)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 3
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = Global.TestStudent.My.Resources.Resources.number3
        Me.PictureBox10.Location = New System.Drawing.Point(4, 83)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 4
        Me.PictureBox10.TabStop = False
        '
        'lblAnswered
        '
        Me.lblAnswered.Location = New System.Drawing.Point(34, 1)
        Me.lblAnswered.Name = "lblAnswered"
        Me.lblAnswered.Size = New System.Drawing.Size(300, 20)
        Me.lblAnswered.TabIndex = 5
        Me.lblAnswered.Text = "Хариулсан: 0"
        '
        'lblNotAnswered
        '
        Me.lblNotAnswered.Location = New System.Drawing.Point(34, 21)
        Me.lblNotAnswered.Name = "lblNotAnswered"
        Me.lblNotAnswered.Size = New System.Drawing.Size(300, 20)
        Me.lblNotAnswered.TabIndex = 6
        Me.lblNotAnswered.Text = "Хариулаагүй: 0"
        '
        'lblHidden
        '
        Me.lblHidden.Location = New System.Drawing.Point(34, 41)
        Me.lblHidden.Name = "lblHidden"
        Me.lblHidden.Size = New System.Drawing.Size(300, 20)
        Me.lblHidden.TabIndex = 7
        Me.lblHidden.Text = "Нээж үзээгүй: 0"
        '
        'lblPostponed
        '
        Me.lblPostponed.Location = New System.Drawing.Point(34, 61)
        Me.lblPostponed.Name = "lblPostponed"
        Me.lblPostponed.Size = New System.Drawing.Size(300, 20)
        Me.lblPostponed.TabIndex = 8
        Me.lblPostponed.Text = "Сүүлд хариулахаар хойшлуулсан: 0"
        '
        'lblOpen
        '
        Me.lblOpen.Location = New System.Drawing.Point(34, 81)
        Me.lblOpen.Name = "lblOpen"
        Me.lblOpen.Size = New System.Drawing.Size(300, 20)
        Me.lblOpen.TabIndex = 9
        Me.lblOpen.Text = "Одоо нээлттэй асуулт"
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox5.BackColor = System.Drawing.Color.Silver
        Me.PictureBox5.Location = New System.Drawing.Point(0, 111)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(1366, 2)
        Me.PictureBox5.TabIndex = 37
        Me.PictureBox5.TabStop = False
        '
        'Label84
        '
        Me.Label84.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label84.BackColor = System.Drawing.Color.Silver
        Me.Label84.Location = New System.Drawing.Point(0, 684)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(1366, 2)
        Me.Label84.TabIndex = 38
        '
        'pnlAttaches
        '
        Me.pnlAttaches.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlAttaches.Controls.Add(Me.lblAttach3)
        Me.pnlAttaches.Controls.Add(Me.lblAttach2)
        Me.pnlAttaches.Controls.Add(Me.lblAttach1)
        Me.pnlAttaches.Controls.Add(Me.Label1)
        Me.pnlAttaches.Location = New System.Drawing.Point(6, 694)
        Me.pnlAttaches.Name = "pnlAttaches"
        Me.pnlAttaches.Size = New System.Drawing.Size(420, 60)
        Me.pnlAttaches.TabIndex = 39
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Хавсралт:"
        '
        'lblAttach1
        '
        Me.lblAttach1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAttach1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAttach1.Location = New System.Drawing.Point(90, 14)
        Me.lblAttach1.Name = "lblAttach1"
        Me.lblAttach1.Size = New System.Drawing.Size(100, 30)
        Me.lblAttach1.TabIndex = 1
        Me.lblAttach1.Text = "Хавсралт 1"
        Me.lblAttach1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAttach2
        '
        Me.lblAttach2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAttach2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAttach2.Location = New System.Drawing.Point(200, 14)
        Me.lblAttach2.Name = "lblAttach2"
        Me.lblAttach2.Size = New System.Drawing.Size(100, 30)
        Me.lblAttach2.TabIndex = 2
        Me.lblAttach2.Text = "Хавсралт 2"
        Me.lblAttach2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAttach3
        '
        Me.lblAttach3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAttach3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAttach3.Location = New System.Drawing.Point(310, 14)
        Me.lblAttach3.Name = "lblAttach3"
        Me.lblAttach3.Size = New System.Drawing.Size(100, 30)
        Me.lblAttach3.TabIndex = 3
        Me.lblAttach3.Text = "Хавсралт 3"
        Me.lblAttach3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPrev
        '
        Me.lblPrev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPrev.BackColor = System.Drawing.Color.FromArgb(0, 102, 178)
        Me.lblPrev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPrev.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrev.ForeColor = System.Drawing.Color.White
        Me.lblPrev.Location = New System.Drawing.Point(560, 702)
        Me.lblPrev.Name = "lblPrev"
        Me.lblPrev.Size = New System.Drawing.Size(150, 44)
        Me.lblPrev.TabIndex = 40
        Me.lblPrev.Text = "<< Өмнөх"
        Me.lblPrev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNext
        '
        Me.lblNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNext.BackColor = System.Drawing.Color.FromArgb(0, 102, 178)
        Me.lblNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblNext.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNext.ForeColor = System.Drawing.Color.White
        Me.lblNext.Location = New System.Drawing.Point(720, 702)
        Me.lblNext.Name = "lblNext"
        Me.lblNext.Size = New System.Drawing.Size(150, 44)
        Me.lblNext.TabIndex = 41
        Me.lblNext.Text = "Дараах >>"
        Me.lblNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblConfirm
        '
        Me.lblConfirm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblConfirm.BackColor = System.Drawing.Color.FromArgb(0, 140, 70)
        Me.lblConfirm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblConfirm.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfirm.ForeColor = System.Drawing.Color.White
        Me.lblConfirm.Location = New System.Drawing.Point(880, 702)
        Me.lblConfirm.Name = "lblConfirm"
        Me.lblConfirm.Size = New System.Drawing.Size(150, 44)
        Me.lblConfirm.TabIndex = 42
        Me.lblConfirm.Text = "Хариулт батлах"
        Me.lblConfirm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPostpone
        '
        Me.lblPostpone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPostpone.BackColor = System.Drawing.Color.FromArgb(230, 100, 0)
        Me.lblPostpone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPostpone.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPostpone.ForeColor = System.Drawing.Color.White
        Me.lblPostpone.Location = New System.Drawing.Point(1040, 702)
        Me.lblPostpone.Name = "lblPostpone"
        Me.lblPostpone.Size = New System.Drawing.Size(150, 44)
        Me.lblPostpone.TabIndex = 43
        Me.lblPostpone.Text = "Хойшлуулах"
        Me.lblPostpone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFinish
        '
        Me.lblFinish.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFinish.BackColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.lblFinish.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFinish.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinish.ForeColor = System.Drawing.Color.White
        Me.lblFinish.Location = New System.Drawing.Point(1200, 702)
        Me.lblFinish.Name = "lblFinish"
        Me.lblFinish.Size = New System.Drawing.Size(150, 44)
        Me.lblFinish.TabIndex = 44
        Me.lblFinish.Text = "Шалгалт дуусгах"
        Me.lblFinish.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrTime
        '
        Me.tmrTime.Interval = 1000
        '
        'tmrCheck
        '
        Me.tmrCheck.Interval = 100
        '
        'tmrImage
        '
        Me.tmrImage.Interval = 100
        '
        'cTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1366, 768)
        Me.Controls.Add(Me.lblProcessing)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.picAttach)
        Me.Controls.Add(Me.lbl0)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.lbl3)
        Me.Controls.Add(Me.picRight)
        Me.Controls.Add(Me.rbAnswer1)
        Me.Controls.Add(Me.rbAnswer2)
        Me.Controls.Add(Me.rbAnswer3)
        Me.Controls.Add(Me.picAnswer1)
        Me.Controls.Add(Me.picAnswer2)
        Me.Controls.Add(Me.picAnswer3)
        Me.Controls.Add(Me.lblAnswer1)
        Me.Controls.Add(Me.lblAnswer2)
        Me.Controls.Add(Me.lblAnswer3)
        Me.Controls.Add(Me.picQuestion)
        Me.Controls.Add(Me.lblQuestion1)
        Me.Controls.Add(Me.lblQuestion2)
        Me.Controls.Add(Me.lblLocation1)
        Me.Controls.Add(Me.lblLocation2)
        Me.Controls.Add(Me.lblLocation3)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblHour)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lblMinute)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lblSecond)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.picTime1)
        Me.Controls.Add(Me.picTime2)
        Me.Controls.Add(Me.picTime3)
        Me.Controls.Add(Me.picTime4)
        Me.Controls.Add(Me.pnlNumbers)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.pnlAttaches)
        Me.Controls.Add(Me.lblPrev)
        Me.Controls.Add(Me.lblNext)
        Me.Controls.Add(Me.lblConfirm)
        Me.Controls.Add(Me.lblPostpone)
        Me.Controls.Add(Me.lblFinish)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "cTest"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "VALNERIO"
        Me.pnlNumbers.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlAttaches.ResumeLayout(False)
        Me.pnlAttaches.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    'One small number label of pnlNumbers: 25 to a row, 4 rows; lblTest1 shows "1".
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Function NewNumber(ByVal number As Integer) As System.Windows.Forms.Label
        Dim label As New System.Windows.Forms.Label()
        label.Cursor = System.Windows.Forms.Cursors.Hand
        label.Location = New System.Drawing.Point(3 + ((number - 1) Mod 25) * 32, 3 + ((number - 1) \ 25) * 24)
        label.Name = "lblTest" & number
        label.Size = New System.Drawing.Size(30, 22)
        label.TabIndex = number - 1
        label.Text = number.ToString()
        label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Return label
    End Function


    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents Label13 As Label
    Friend WithEvents picTime4 As PictureBox
    Friend WithEvents picTime3 As PictureBox
    Friend WithEvents picTime2 As PictureBox
    Friend WithEvents picTime1 As PictureBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents lblSecond As Label
    Friend WithEvents lblMinute As Label
    Friend WithEvents lblHour As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents pnlNumbers As Panel
    Friend WithEvents Label84 As Label
    Friend WithEvents lblTest100 As Label
    Friend WithEvents lblTest99 As Label
    Friend WithEvents lblTest98 As Label
    Friend WithEvents lblTest97 As Label
    Friend WithEvents lblTest96 As Label
    Friend WithEvents lblTest95 As Label
    Friend WithEvents lblTest94 As Label
    Friend WithEvents lblTest93 As Label
    Friend WithEvents lblTest92 As Label
    Friend WithEvents lblTest91 As Label
    Friend WithEvents lblTest90 As Label
    Friend WithEvents lblTest89 As Label
    Friend WithEvents lblTest88 As Label
    Friend WithEvents lblTest87 As Label
    Friend WithEvents lblTest86 As Label
    Friend WithEvents lblTest85 As Label
    Friend WithEvents lblTest84 As Label
    Friend WithEvents lblTest83 As Label
    Friend WithEvents lblTest82 As Label
    Friend WithEvents lblTest81 As Label
    Friend WithEvents lblTest80 As Label
    Friend WithEvents lblTest79 As Label
    Friend WithEvents lblTest78 As Label
    Friend WithEvents lblTest77 As Label
    Friend WithEvents lblTest76 As Label
    Friend WithEvents lblTest75 As Label
    Friend WithEvents lblTest74 As Label
    Friend WithEvents lblTest73 As Label
    Friend WithEvents lblTest72 As Label
    Friend WithEvents lblTest71 As Label
    Friend WithEvents lblTest70 As Label
    Friend WithEvents lblTest69 As Label
    Friend WithEvents lblTest68 As Label
    Friend WithEvents lblTest67 As Label
    Friend WithEvents lblTest66 As Label
End Class
