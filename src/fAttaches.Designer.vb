Partial Class fAttaches
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.txtListener = New System.Windows.Forms.TextBox()
        Me.pnlItems = New System.Windows.Forms.Panel()
        Me.chkRequire21 = New System.Windows.Forms.CheckBox()
        Me.chkRequire20 = New System.Windows.Forms.CheckBox()
        Me.chkRequire19 = New System.Windows.Forms.CheckBox()
        Me.chkRequire18 = New System.Windows.Forms.CheckBox()
        Me.chkRequire17 = New System.Windows.Forms.CheckBox()
        Me.chkRequire16 = New System.Windows.Forms.CheckBox()
        Me.chkRequire15 = New System.Windows.Forms.CheckBox()
        Me.chkRequire14 = New System.Windows.Forms.CheckBox()
        Me.chkRequire13 = New System.Windows.Forms.CheckBox()
        Me.chkRequire12 = New System.Windows.Forms.CheckBox()
        Me.chkRequire11 = New System.Windows.Forms.CheckBox()
        Me.chkRequire10 = New System.Windows.Forms.CheckBox()
        Me.chkRequire9 = New System.Windows.Forms.CheckBox()
        Me.chkRequire8 = New System.Windows.Forms.CheckBox()
        Me.chkRequire7 = New System.Windows.Forms.CheckBox()
        Me.chkRequire6 = New System.Windows.Forms.CheckBox()
        Me.chkRequire5 = New System.Windows.Forms.CheckBox()
        Me.chkRequire4 = New System.Windows.Forms.CheckBox()
        Me.chkRequire3 = New System.Windows.Forms.CheckBox()
        Me.chkRequire2 = New System.Windows.Forms.CheckBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.btnDownload21 = New System.Windows.Forms.Button()
        Me.btnBrowse21 = New System.Windows.Forms.Button()
        Me.btnClear21 = New System.Windows.Forms.Button()
        Me.txtUpload21 = New System.Windows.Forms.TextBox()
        Me.chkAccept21 = New System.Windows.Forms.CheckBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.btnDownload20 = New System.Windows.Forms.Button()
        Me.btnBrowse20 = New System.Windows.Forms.Button()
        Me.btnClear20 = New System.Windows.Forms.Button()
        Me.txtUpload20 = New System.Windows.Forms.TextBox()
        Me.chkAccept20 = New System.Windows.Forms.CheckBox()
        Me.btnDownload19 = New System.Windows.Forms.Button()
        Me.btnBrowse19 = New System.Windows.Forms.Button()
        Me.btnClear19 = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtUpload19 = New System.Windows.Forms.TextBox()
        Me.chkAccept19 = New System.Windows.Forms.CheckBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.btnDownload18 = New System.Windows.Forms.Button()
        Me.btnBrowse18 = New System.Windows.Forms.Button()
        Me.btnClear18 = New System.Windows.Forms.Button()
        Me.txtUpload18 = New System.Windows.Forms.TextBox()
        Me.chkAccept18 = New System.Windows.Forms.CheckBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.btnDownload17 = New System.Windows.Forms.Button()
        Me.btnBrowse17 = New System.Windows.Forms.Button()
        Me.btnClear17 = New System.Windows.Forms.Button()
        Me.txtUpload17 = New System.Windows.Forms.TextBox()
        Me.chkAccept17 = New System.Windows.Forms.CheckBox()
        Me.btnDownload16 = New System.Windows.Forms.Button()
        Me.btnBrowse16 = New System.Windows.Forms.Button()
        Me.btnClear16 = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtUpload16 = New System.Windows.Forms.TextBox()
        Me.chkAccept16 = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.btnDownload15 = New System.Windows.Forms.Button()
        Me.btnBrowse15 = New System.Windows.Forms.Button()
        Me.btnClear15 = New System.Windows.Forms.Button()
        Me.txtUpload15 = New System.Windows.Forms.TextBox()
        Me.chkAccept15 = New System.Windows.Forms.CheckBox()
        Me.btnDownload14 = New System.Windows.Forms.Button()
        Me.btnBrowse14 = New System.Windows.Forms.Button()
        Me.btnClear14 = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtUpload14 = New System.Windows.Forms.TextBox()
        Me.chkAccept14 = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btnDownload13 = New System.Windows.Forms.Button()
        Me.btnBrowse13 = New System.Windows.Forms.Button()
        Me.btnClear13 = New System.Windows.Forms.Button()
        Me.txtUpload13 = New System.Windows.Forms.TextBox()
        Me.chkAccept13 = New System.Windows.Forms.CheckBox()
        Me.btnDownload12 = New System.Windows.Forms.Button()
        Me.btnBrowse12 = New System.Windows.Forms.Button()
        Me.btnClear12 = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtUpload12 = New System.Windows.Forms.TextBox()
        Me.chkAccept12 = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.btnDownload11 = New System.Windows.Forms.Button()
        Me.btnBrowse11 = New System.Windows.Forms.Button()
        Me.btnClear11 = New System.Windows.Forms.Button()
        Me.txtUpload11 = New System.Windows.Forms.TextBox()
        Me.chkAccept11 = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.btnDownload10 = New System.Windows.Forms.Button()
        Me.btnBrowse10 = New System.Windows.Forms.Button()
        Me.btnClear10 = New System.Windows.Forms.Button()
        Me.txtUpload10 = New System.Windows.Forms.TextBox()
        Me.chkAccept10 = New System.Windows.Forms.CheckBox()
        Me.btnDownload9 = New System.Windows.Forms.Button()
        Me.btnBrowse9 = New System.Windows.Forms.Button()
        Me.btnClear9 = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtUpload9 = New System.Windows.Forms.TextBox()
        Me.chkAccept9 = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.btnDownload8 = New System.Windows.Forms.Button()
        Me.btnBrowse8 = New System.Windows.Forms.Button()
        Me.btnClear8 = New System.Windows.Forms.Button()
        Me.txtUpload8 = New System.Windows.Forms.TextBox()
        Me.chkAccept8 = New System.Windows.Forms.CheckBox()
        Me.btnDownload7 = New System.Windows.Forms.Button()
        Me.btnBrowse7 = New System.Windows.Forms.Button()
        Me.btnClear7 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtUpload7 = New System.Windows.Forms.TextBox()
        Me.chkAccept7 = New System.Windows.Forms.CheckBox()
        Me.btnDownload4 = New System.Windows.Forms.Button()
        Me.btnBrowse4 = New System.Windows.Forms.Button()
        Me.btnClear4 = New System.Windows.Forms.Button()
        Me.txtUpload4 = New System.Windows.Forms.TextBox()
        Me.chkAccept4 = New System.Windows.Forms.CheckBox()
        Me.btnDownload3 = New System.Windows.Forms.Button()
        Me.btnBrowse3 = New System.Windows.Forms.Button()
        Me.btnClear3 = New System.Windows.Forms.Button()
        Me.txtUpload3 = New System.Windows.Forms.TextBox()
        Me.chkAccept3 = New System.Windows.Forms.CheckBox()
        Me.btnDownload2 = New System.Windows.Forms.Button()
        Me.btnBrowse2 = New System.Windows.Forms.Button()
        Me.btnClear2 = New System.Windows.Forms.Button()
        Me.txtUpload2 = New System.Windows.Forms.TextBox()
        Me.chkAccept2 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnDownload6 = New System.Windows.Forms.Button()
        Me.btnBrowse6 = New System.Windows.Forms.Button()
        Me.btnClear6 = New System.Windows.Forms.Button()
        Me.txtUpload6 = New System.Windows.Forms.TextBox()
        Me.chkAccept6 = New System.Windows.Forms.CheckBox()
        Me.btnDownload5 = New System.Windows.Forms.Button()
        Me.btnBrowse5 = New System.Windows.Forms.Button()
        Me.btnClear5 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtUpload5 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.btnDownload1 = New System.Windows.Forms.Button()
        Me.btnBrowse1 = New System.Windows.Forms.Button()
        Me.btnClear1 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtUpload1 = New System.Windows.Forms.TextBox()
        Me.chkAccept5 = New System.Windows.Forms.CheckBox()
        Me.chkAccept1 = New System.Windows.Forms.CheckBox()
        Me.chkRequire1 = New System.Windows.Forms.CheckBox()
        Me.fileUpload = New System.Windows.Forms.OpenFileDialog()
        Me.fileDownload = New System.Windows.Forms.SaveFileDialog()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.pnlItems.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtListener
        '
        Me.txtListener.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtListener.Location = New System.Drawing.Point(12, 717)
        Me.txtListener.Name = "txtListener"
        Me.txtListener.Size = New System.Drawing.Size(100, 25)
        Me.txtListener.TabIndex = 282
        Me.txtListener.Visible = False
        '
        'pnlItems
        '
        Me.pnlItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlItems.AutoScroll = True
        Me.pnlItems.Controls.Add(Me.chkRequire21)
        Me.pnlItems.Controls.Add(Me.chkRequire20)
        Me.pnlItems.Controls.Add(Me.chkRequire19)
        Me.pnlItems.Controls.Add(Me.chkRequire18)
        Me.pnlItems.Controls.Add(Me.chkRequire17)
        Me.pnlItems.Controls.Add(Me.chkRequire16)
        Me.pnlItems.Controls.Add(Me.chkRequire15)
        Me.pnlItems.Controls.Add(Me.chkRequire14)
        Me.pnlItems.Controls.Add(Me.chkRequire13)
        Me.pnlItems.Controls.Add(Me.chkRequire12)
        Me.pnlItems.Controls.Add(Me.chkRequire11)
        Me.pnlItems.Controls.Add(Me.chkRequire10)
        Me.pnlItems.Controls.Add(Me.chkRequire9)
        Me.pnlItems.Controls.Add(Me.chkRequire8)
        Me.pnlItems.Controls.Add(Me.chkRequire7)
        Me.pnlItems.Controls.Add(Me.chkRequire6)
        Me.pnlItems.Controls.Add(Me.chkRequire5)
        Me.pnlItems.Controls.Add(Me.chkRequire4)
        Me.pnlItems.Controls.Add(Me.chkRequire3)
        Me.pnlItems.Controls.Add(Me.chkRequire2)
        Me.pnlItems.Controls.Add(Me.Label43)
        Me.pnlItems.Controls.Add(Me.btnDownload21)
        Me.pnlItems.Controls.Add(Me.btnBrowse21)
        Me.pnlItems.Controls.Add(Me.btnClear21)
        Me.pnlItems.Controls.Add(Me.txtUpload21)
        Me.pnlItems.Controls.Add(Me.chkAccept21)
        Me.pnlItems.Controls.Add(Me.Label44)
        Me.pnlItems.Controls.Add(Me.Label45)
        Me.pnlItems.Controls.Add(Me.btnDownload20)
        Me.pnlItems.Controls.Add(Me.btnBrowse20)
        Me.pnlItems.Controls.Add(Me.btnClear20)
        Me.pnlItems.Controls.Add(Me.txtUpload20)
        Me.pnlItems.Controls.Add(Me.chkAccept20)
        Me.pnlItems.Controls.Add(Me.btnDownload19)
        Me.pnlItems.Controls.Add(Me.btnBrowse19)
        Me.pnlItems.Controls.Add(Me.btnClear19)
        Me.pnlItems.Controls.Add(Me.Label46)
        Me.pnlItems.Controls.Add(Me.txtUpload19)
        Me.pnlItems.Controls.Add(Me.chkAccept19)
        Me.pnlItems.Controls.Add(Me.Label39)
        Me.pnlItems.Controls.Add(Me.btnDownload18)
        Me.pnlItems.Controls.Add(Me.btnBrowse18)
        Me.pnlItems.Controls.Add(Me.btnClear18)
        Me.pnlItems.Controls.Add(Me.txtUpload18)
        Me.pnlItems.Controls.Add(Me.chkAccept18)
        Me.pnlItems.Controls.Add(Me.Label40)
        Me.pnlItems.Controls.Add(Me.Label41)
        Me.pnlItems.Controls.Add(Me.btnDownload17)
        Me.pnlItems.Controls.Add(Me.btnBrowse17)
        Me.pnlItems.Controls.Add(Me.btnClear17)
        Me.pnlItems.Controls.Add(Me.txtUpload17)
        Me.pnlItems.Controls.Add(Me.chkAccept17)
        Me.pnlItems.Controls.Add(Me.btnDownload16)
        Me.pnlItems.Controls.Add(Me.btnBrowse16)
        Me.pnlItems.Controls.Add(Me.btnClear16)
        Me.pnlItems.Controls.Add(Me.Label42)
        Me.pnlItems.Controls.Add(Me.txtUpload16)
        Me.pnlItems.Controls.Add(Me.chkAccept16)
        Me.pnlItems.Controls.Add(Me.Label36)
        Me.pnlItems.Controls.Add(Me.Label37)
        Me.pnlItems.Controls.Add(Me.btnDownload15)
        Me.pnlItems.Controls.Add(Me.btnBrowse15)
        Me.pnlItems.Controls.Add(Me.btnClear15)
        Me.pnlItems.Controls.Add(Me.txtUpload15)
        Me.pnlItems.Controls.Add(Me.chkAccept15)
        Me.pnlItems.Controls.Add(Me.btnDownload14)
        Me.pnlItems.Controls.Add(Me.btnBrowse14)
        Me.pnlItems.Controls.Add(Me.btnClear14)
        Me.pnlItems.Controls.Add(Me.Label38)
        Me.pnlItems.Controls.Add(Me.txtUpload14)
        Me.pnlItems.Controls.Add(Me.chkAccept14)
        Me.pnlItems.Controls.Add(Me.Label33)
        Me.pnlItems.Controls.Add(Me.Label34)
        Me.pnlItems.Controls.Add(Me.btnDownload13)
        Me.pnlItems.Controls.Add(Me.btnBrowse13)
        Me.pnlItems.Controls.Add(Me.btnClear13)
        Me.pnlItems.Controls.Add(Me.txtUpload13)
        Me.pnlItems.Controls.Add(Me.chkAccept13)
        Me.pnlItems.Controls.Add(Me.btnDownload12)
        Me.pnlItems.Controls.Add(Me.btnBrowse12)
        Me.pnlItems.Controls.Add(Me.btnClear12)
        Me.pnlItems.Controls.Add(Me.Label35)
        Me.pnlItems.Controls.Add(Me.txtUpload12)
        Me.pnlItems.Controls.Add(Me.chkAccept12)
        Me.pnlItems.Controls.Add(Me.Label32)
        Me.pnlItems.Controls.Add(Me.btnDownload11)
        Me.pnlItems.Controls.Add(Me.btnBrowse11)
        Me.pnlItems.Controls.Add(Me.btnClear11)
        Me.pnlItems.Controls.Add(Me.txtUpload11)
        Me.pnlItems.Controls.Add(Me.chkAccept11)
        Me.pnlItems.Controls.Add(Me.Label29)
        Me.pnlItems.Controls.Add(Me.Label30)
        Me.pnlItems.Controls.Add(Me.btnDownload10)
        Me.pnlItems.Controls.Add(Me.btnBrowse10)
        Me.pnlItems.Controls.Add(Me.btnClear10)
        Me.pnlItems.Controls.Add(Me.txtUpload10)
        Me.pnlItems.Controls.Add(Me.chkAccept10)
        Me.pnlItems.Controls.Add(Me.btnDownload9)
        Me.pnlItems.Controls.Add(Me.btnBrowse9)
        Me.pnlItems.Controls.Add(Me.btnClear9)
        Me.pnlItems.Controls.Add(Me.Label31)
        Me.pnlItems.Controls.Add(Me.txtUpload9)
        Me.pnlItems.Controls.Add(Me.chkAccept9)
        Me.pnlItems.Controls.Add(Me.Label26)
        Me.pnlItems.Controls.Add(Me.Label27)
        Me.pnlItems.Controls.Add(Me.btnDownload8)
        Me.pnlItems.Controls.Add(Me.btnBrowse8)
        Me.pnlItems.Controls.Add(Me.btnClear8)
        Me.pnlItems.Controls.Add(Me.txtUpload8)
        Me.pnlItems.Controls.Add(Me.chkAccept8)
        Me.pnlItems.Controls.Add(Me.btnDownload7)
        Me.pnlItems.Controls.Add(Me.btnBrowse7)
        Me.pnlItems.Controls.Add(Me.btnClear7)
        Me.pnlItems.Controls.Add(Me.Label28)
        Me.pnlItems.Controls.Add(Me.txtUpload7)
        Me.pnlItems.Controls.Add(Me.chkAccept7)
        Me.pnlItems.Controls.Add(Me.btnDownload4)
        Me.pnlItems.Controls.Add(Me.btnBrowse4)
        Me.pnlItems.Controls.Add(Me.btnClear4)
        Me.pnlItems.Controls.Add(Me.txtUpload4)
        Me.pnlItems.Controls.Add(Me.chkAccept4)
        Me.pnlItems.Controls.Add(Me.btnDownload3)
        Me.pnlItems.Controls.Add(Me.btnBrowse3)
        Me.pnlItems.Controls.Add(Me.btnClear3)
        Me.pnlItems.Controls.Add(Me.txtUpload3)
        Me.pnlItems.Controls.Add(Me.chkAccept3)
        Me.pnlItems.Controls.Add(Me.btnDownload2)
        Me.pnlItems.Controls.Add(Me.btnBrowse2)
        Me.pnlItems.Controls.Add(Me.btnClear2)
        Me.pnlItems.Controls.Add(Me.txtUpload2)
        Me.pnlItems.Controls.Add(Me.chkAccept2)
        Me.pnlItems.Controls.Add(Me.Label4)
        Me.pnlItems.Controls.Add(Me.Label25)
        Me.pnlItems.Controls.Add(Me.btnDownload6)
        Me.pnlItems.Controls.Add(Me.btnBrowse6)
        Me.pnlItems.Controls.Add(Me.btnClear6)
        Me.pnlItems.Controls.Add(Me.txtUpload6)
        Me.pnlItems.Controls.Add(Me.chkAccept6)
        Me.pnlItems.Controls.Add(Me.btnDownload5)
        Me.pnlItems.Controls.Add(Me.btnBrowse5)
        Me.pnlItems.Controls.Add(Me.btnClear5)
        Me.pnlItems.Controls.Add(Me.Label24)
        Me.pnlItems.Controls.Add(Me.txtUpload5)
        Me.pnlItems.Controls.Add(Me.Label23)
        Me.pnlItems.Controls.Add(Me.Label22)
        Me.pnlItems.Controls.Add(Me.Label21)
        Me.pnlItems.Controls.Add(Me.btnDownload1)
        Me.pnlItems.Controls.Add(Me.btnBrowse1)
        Me.pnlItems.Controls.Add(Me.btnClear1)
        Me.pnlItems.Controls.Add(Me.Label20)
        Me.pnlItems.Controls.Add(Me.txtUpload1)
        Me.pnlItems.Controls.Add(Me.chkAccept5)
        Me.pnlItems.Controls.Add(Me.chkAccept1)
        Me.pnlItems.Controls.Add(Me.chkRequire1)
        Me.pnlItems.Location = New System.Drawing.Point(0, 0)
        Me.pnlItems.Name = "pnlItems"
        Me.pnlItems.Size = New System.Drawing.Size(1150, 711)
        Me.pnlItems.TabIndex = 437
        '
        'chkRequire21
        '
        Me.chkRequire21.AutoSize = True
        Me.chkRequire21.Location = New System.Drawing.Point(14, 1297)
        Me.chkRequire21.Name = "chkRequire21"
        Me.chkRequire21.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire21.TabIndex = 563
        Me.chkRequire21.Text = "Шаардлагатай"
        Me.chkRequire21.UseVisualStyleBackColor = True
        '
        'chkRequire20
        '
        Me.chkRequire20.AutoSize = True
        Me.chkRequire20.Location = New System.Drawing.Point(14, 1245)
        Me.chkRequire20.Name = "chkRequire20"
        Me.chkRequire20.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire20.TabIndex = 555
        Me.chkRequire20.Text = "Шаардлагатай"
        Me.chkRequire20.UseVisualStyleBackColor = True
        '
        'chkRequire19
        '
        Me.chkRequire19.AutoSize = True
        Me.chkRequire19.Location = New System.Drawing.Point(14, 1195)
        Me.chkRequire19.Name = "chkRequire19"
        Me.chkRequire19.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire19.TabIndex = 548
        Me.chkRequire19.Text = "Шаардлагатай"
        Me.chkRequire19.UseVisualStyleBackColor = True
        '
        'chkRequire18
        '
        Me.chkRequire18.AutoSize = True
        Me.chkRequire18.Location = New System.Drawing.Point(14, 1109)
        Me.chkRequire18.Name = "chkRequire18"
        Me.chkRequire18.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire18.TabIndex = 541
        Me.chkRequire18.Text = "Шаардлагатай"
        Me.chkRequire18.UseVisualStyleBackColor = True
        '
        'chkRequire17
        '
        Me.chkRequire17.AutoSize = True
        Me.chkRequire17.Location = New System.Drawing.Point(14, 1057)
        Me.chkRequire17.Name = "chkRequire17"
        Me.chkRequire17.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire17.TabIndex = 536
        Me.chkRequire17.Text = "Шаардлагатай"
        Me.chkRequire17.UseVisualStyleBackColor = True
        '
        'chkRequire16
        '
        Me.chkRequire16.AutoSize = True
        Me.chkRequire16.Location = New System.Drawing.Point(14, 1007)
        Me.chkRequire16.Name = "chkRequire16"
        Me.chkRequire16.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire16.TabIndex = 529
        Me.chkRequire16.Text = "Шаардлагатай"
        Me.chkRequire16.UseVisualStyleBackColor = True
        '
        'chkRequire15
        '
        Me.chkRequire15.AutoSize = True
        Me.chkRequire15.Location = New System.Drawing.Point(14, 918)
        Me.chkRequire15.Name = "chkRequire15"
        Me.chkRequire15.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire15.TabIndex = 523
        Me.chkRequire15.Text = "Шаардлагатай"
        Me.chkRequire15.UseVisualStyleBackColor = True
        '
        'chkRequire14
        '
        Me.chkRequire14.AutoSize = True
        Me.chkRequire14.Location = New System.Drawing.Point(14, 868)
        Me.chkRequire14.Name = "chkRequire14"
        Me.chkRequire14.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire14.TabIndex = 518
        Me.chkRequire14.Text = "Шаардлагатай"
        Me.chkRequire14.UseVisualStyleBackColor = True
        '
        'chkRequire13
        '
        Me.chkRequire13.AutoSize = True
        Me.chkRequire13.Location = New System.Drawing.Point(14, 785)
        Me.chkRequire13.Name = "chkRequire13"
        Me.chkRequire13.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire13.TabIndex = 512
        Me.chkRequire13.Text = "Шаардлагатай"
        Me.chkRequire13.UseVisualStyleBackColor = True
        '
        'chkRequire12
        '
        Me.chkRequire12.AutoSize = True
        Me.chkRequire12.Location = New System.Drawing.Point(14, 735)
        Me.chkRequire12.Name = "chkRequire12"
        Me.chkRequire12.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire12.TabIndex = 505
        Me.chkRequire12.Text = "Шаардлагатай"
        Me.chkRequire12.UseVisualStyleBackColor = True
        '
        'chkRequire11
        '
        Me.chkRequire11.AutoSize = True
        Me.chkRequire11.Location = New System.Drawing.Point(14, 649)
        Me.chkRequire11.Name = "chkRequire11"
        Me.chkRequire11.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire11.TabIndex = 499
        Me.chkRequire11.Text = "Шаардлагатай"
        Me.chkRequire11.UseVisualStyleBackColor = True
        '
        'chkRequire10
        '
        Me.chkRequire10.AutoSize = True
        Me.chkRequire10.Location = New System.Drawing.Point(14, 597)
        Me.chkRequire10.Name = "chkRequire10"
        Me.chkRequire10.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire10.TabIndex = 492
        Me.chkRequire10.Text = "Шаардлагатай"
        Me.chkRequire10.UseVisualStyleBackColor = True
        '
        'chkRequire9
        '
        Me.chkRequire9.AutoSize = True
        Me.chkRequire9.Location = New System.Drawing.Point(14, 547)
        Me.chkRequire9.Name = "chkRequire9"
        Me.chkRequire9.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire9.TabIndex = 486
        Me.chkRequire9.Text = "Шаардлагатай"
        Me.chkRequire9.UseVisualStyleBackColor = True
        '
        'chkRequire8
        '
        Me.chkRequire8.AutoSize = True
        Me.chkRequire8.Location = New System.Drawing.Point(14, 464)
        Me.chkRequire8.Name = "chkRequire8"
        Me.chkRequire8.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire8.TabIndex = 480
        Me.chkRequire8.Text = "Шаардлагатай"
        Me.chkRequire8.UseVisualStyleBackColor = True
        '
        'chkRequire7
        '
        Me.chkRequire7.AutoSize = True
        Me.chkRequire7.Location = New System.Drawing.Point(14, 414)
        Me.chkRequire7.Name = "chkRequire7"
        Me.chkRequire7.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire7.TabIndex = 475
        Me.chkRequire7.Text = "Шаардлагатай"
        Me.chkRequire7.UseVisualStyleBackColor = True
        '
        'chkRequire6
        '
        Me.chkRequire6.AutoSize = True
        Me.chkRequire6.Location = New System.Drawing.Point(14, 332)
        Me.chkRequire6.Name = "chkRequire6"
        Me.chkRequire6.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire6.TabIndex = 469
        Me.chkRequire6.Text = "Шаардлагатай"
        Me.chkRequire6.UseVisualStyleBackColor = True
        '
        'chkRequire5
        '
        Me.chkRequire5.AutoSize = True
        Me.chkRequire5.Location = New System.Drawing.Point(14, 282)
        Me.chkRequire5.Name = "chkRequire5"
        Me.chkRequire5.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire5.TabIndex = 462
        Me.chkRequire5.Text = "Шаардлагатай"
        Me.chkRequire5.UseVisualStyleBackColor = True
        '
        'chkRequire4
        '
        Me.chkRequire4.AutoSize = True
        Me.chkRequire4.Location = New System.Drawing.Point(14, 200)
        Me.chkRequire4.Name = "chkRequire4"
        Me.chkRequire4.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire4.TabIndex = 456
        Me.chkRequire4.Text = "Шаардлагатай"
        Me.chkRequire4.UseVisualStyleBackColor = True
        '
        'chkRequire3
        '
        Me.chkRequire3.AutoSize = True
        Me.chkRequire3.Location = New System.Drawing.Point(14, 142)
        Me.chkRequire3.Name = "chkRequire3"
        Me.chkRequire3.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire3.TabIndex = 450
        Me.chkRequire3.Text = "Шаардлагатай"
        Me.chkRequire3.UseVisualStyleBackColor = True
        '
        'chkRequire2
        '
        Me.chkRequire2.AutoSize = True
        Me.chkRequire2.Location = New System.Drawing.Point(14, 88)
        Me.chkRequire2.Name = "chkRequire2"
        Me.chkRequire2.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire2.TabIndex = 444
        Me.chkRequire2.Text = "Шаардлагатай"
        Me.chkRequire2.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label43.Location = New System.Drawing.Point(320, 1275)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(279, 17)
        Me.Label43.TabIndex = 590
        Me.Label43.Text = "Хяналтын инженерийн итгэмжлэхийн хуулбар"
        '
        'btnDownload21
        '
        Me.btnDownload21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload21.Location = New System.Drawing.Point(1010, 1294)
        Me.btnDownload21.Name = "btnDownload21"
        Me.btnDownload21.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload21.TabIndex = 568
        Me.btnDownload21.Text = "Download"
        Me.btnDownload21.UseVisualStyleBackColor = True
        '
        'btnBrowse21
        '
        Me.btnBrowse21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse21.Location = New System.Drawing.Point(929, 1294)
        Me.btnBrowse21.Name = "btnBrowse21"
        Me.btnBrowse21.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse21.TabIndex = 566
        Me.btnBrowse21.Text = "Browse ..."
        Me.btnBrowse21.UseVisualStyleBackColor = True
        '
        'btnClear21
        '
        Me.btnClear21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear21.Location = New System.Drawing.Point(848, 1294)
        Me.btnClear21.Name = "btnClear21"
        Me.btnClear21.Size = New System.Drawing.Size(75, 25)
        Me.btnClear21.TabIndex = 565
        Me.btnClear21.Text = "Цэвэрлэ"
        Me.btnClear21.UseVisualStyleBackColor = True
        '
        'txtUpload21
        '
        Me.txtUpload21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload21.Location = New System.Drawing.Point(317, 1294)
        Me.txtUpload21.Name = "txtUpload21"
        Me.txtUpload21.ReadOnly = True
        Me.txtUpload21.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload21.TabIndex = 564
        '
        'chkAccept21
        '
        Me.chkAccept21.AutoSize = True
        Me.chkAccept21.Location = New System.Drawing.Point(133, 1297)
        Me.chkAccept21.Name = "chkAccept21"
        Me.chkAccept21.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept21.TabIndex = 562
        Me.chkAccept21.Text = "Зөвшөөрсөн"
        Me.chkAccept21.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label44.Location = New System.Drawing.Point(319, 1223)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(273, 17)
        Me.Label44.TabIndex = 589
        Me.Label44.Text = "Магистр эсвэл докторын дипломын хуулбар"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label45.Location = New System.Drawing.Point(320, 1173)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(707, 17)
        Me.Label45.TabIndex = 588
        Me.Label45.Text = "Мэргэжил дээшлүүлсэн байдал  /Мэргэшсэн инженерийн гэрчилгээ эсвэл зөвлөх инженер" &
    "ийн гэрчилгээний хуулбар"
        '
        'btnDownload20
        '
        Me.btnDownload20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload20.Location = New System.Drawing.Point(1010, 1242)
        Me.btnDownload20.Name = "btnDownload20"
        Me.btnDownload20.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload20.TabIndex = 560
        Me.btnDownload20.Text = "Download"
        Me.btnDownload20.UseVisualStyleBackColor = True
        '
        'btnBrowse20
        '
        Me.btnBrowse20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse20.Location = New System.Drawing.Point(929, 1242)
        Me.btnBrowse20.Name = "btnBrowse20"
        Me.btnBrowse20.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse20.TabIndex = 559
        Me.btnBrowse20.Text = "Browse ..."
        Me.btnBrowse20.UseVisualStyleBackColor = True
        '
        'btnClear20
        '
        Me.btnClear20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear20.Location = New System.Drawing.Point(848, 1242)
        Me.btnClear20.Name = "btnClear20"
        Me.btnClear20.Size = New System.Drawing.Size(75, 25)
        Me.btnClear20.TabIndex = 558
        Me.btnClear20.Text = "Цэвэрлэ"
        Me.btnClear20.UseVisualStyleBackColor = True
        '
        'txtUpload20
        '
        Me.txtUpload20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload20.Location = New System.Drawing.Point(317, 1242)
        Me.txtUpload20.Name = "txtUpload20"
        Me.txtUpload20.ReadOnly = True
        Me.txtUpload20.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload20.TabIndex = 557
        '
        'chkAccept20
        '
        Me.chkAccept20.AutoSize = True
        Me.chkAccept20.Location = New System.Drawing.Point(133, 1245)
        Me.chkAccept20.Name = "chkAccept20"
        Me.chkAccept20.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept20.TabIndex = 556
        Me.chkAccept20.Text = "Зөвшөөрсөн"
        Me.chkAccept20.UseVisualStyleBackColor = True
        '
        'btnDownload19
        '
        Me.btnDownload19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload19.Location = New System.Drawing.Point(1010, 1192)
        Me.btnDownload19.Name = "btnDownload19"
        Me.btnDownload19.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload19.TabIndex = 554
        Me.btnDownload19.Text = "Download"
        Me.btnDownload19.UseVisualStyleBackColor = True
        '
        'btnBrowse19
        '
        Me.btnBrowse19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse19.Location = New System.Drawing.Point(929, 1192)
        Me.btnBrowse19.Name = "btnBrowse19"
        Me.btnBrowse19.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse19.TabIndex = 552
        Me.btnBrowse19.Text = "Browse ..."
        Me.btnBrowse19.UseVisualStyleBackColor = True
        '
        'btnClear19
        '
        Me.btnClear19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear19.Location = New System.Drawing.Point(848, 1192)
        Me.btnClear19.Name = "btnClear19"
        Me.btnClear19.Size = New System.Drawing.Size(75, 25)
        Me.btnClear19.TabIndex = 551
        Me.btnClear19.Text = "Цэвэрлэ"
        Me.btnClear19.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(267, 1149)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(282, 17)
        Me.Label46.TabIndex = 587
        Me.Label46.Text = "Хяналтын инженерийн зэрэг сунгах сургалт"
        '
        'txtUpload19
        '
        Me.txtUpload19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload19.Location = New System.Drawing.Point(317, 1192)
        Me.txtUpload19.Name = "txtUpload19"
        Me.txtUpload19.ReadOnly = True
        Me.txtUpload19.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload19.TabIndex = 550
        '
        'chkAccept19
        '
        Me.chkAccept19.AutoSize = True
        Me.chkAccept19.Location = New System.Drawing.Point(133, 1195)
        Me.chkAccept19.Name = "chkAccept19"
        Me.chkAccept19.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept19.TabIndex = 549
        Me.chkAccept19.Text = "Зөвшөөрсөн"
        Me.chkAccept19.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label39.Location = New System.Drawing.Point(319, 1087)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(178, 17)
        Me.Label39.TabIndex = 586
        Me.Label39.Text = "Батлагдсан төсвийн нүүрүүд"
        '
        'btnDownload18
        '
        Me.btnDownload18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload18.Location = New System.Drawing.Point(1010, 1106)
        Me.btnDownload18.Name = "btnDownload18"
        Me.btnDownload18.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload18.TabIndex = 547
        Me.btnDownload18.Text = "Download"
        Me.btnDownload18.UseVisualStyleBackColor = True
        '
        'btnBrowse18
        '
        Me.btnBrowse18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse18.Location = New System.Drawing.Point(929, 1106)
        Me.btnBrowse18.Name = "btnBrowse18"
        Me.btnBrowse18.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse18.TabIndex = 545
        Me.btnBrowse18.Text = "Browse ..."
        Me.btnBrowse18.UseVisualStyleBackColor = True
        '
        'btnClear18
        '
        Me.btnClear18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear18.Location = New System.Drawing.Point(848, 1106)
        Me.btnClear18.Name = "btnClear18"
        Me.btnClear18.Size = New System.Drawing.Size(75, 25)
        Me.btnClear18.TabIndex = 544
        Me.btnClear18.Text = "Цэвэрлэ"
        Me.btnClear18.UseVisualStyleBackColor = True
        '
        'txtUpload18
        '
        Me.txtUpload18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload18.Location = New System.Drawing.Point(317, 1106)
        Me.txtUpload18.Name = "txtUpload18"
        Me.txtUpload18.ReadOnly = True
        Me.txtUpload18.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload18.TabIndex = 543
        '
        'chkAccept18
        '
        Me.chkAccept18.AutoSize = True
        Me.chkAccept18.Location = New System.Drawing.Point(133, 1109)
        Me.chkAccept18.Name = "chkAccept18"
        Me.chkAccept18.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept18.TabIndex = 542
        Me.chkAccept18.Text = "Зөвшөөрсөн"
        Me.chkAccept18.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label40.Location = New System.Drawing.Point(319, 1035)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(408, 17)
        Me.Label40.TabIndex = 585
        Me.Label40.Text = "Төсвийн жагсаалт /Тэргүүлэх төсөвчнөөр баталгаажуулсан байх / "
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label41.Location = New System.Drawing.Point(320, 985)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(476, 17)
        Me.Label41.TabIndex = 584
        Me.Label41.Text = "Мэргэжил дээшлүүлсэн байдал  /Мэргэшсэн төсөвчний гэрчилгээний хуулбар"
        '
        'btnDownload17
        '
        Me.btnDownload17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload17.Location = New System.Drawing.Point(1010, 1054)
        Me.btnDownload17.Name = "btnDownload17"
        Me.btnDownload17.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload17.TabIndex = 540
        Me.btnDownload17.Text = "Download"
        Me.btnDownload17.UseVisualStyleBackColor = True
        '
        'btnBrowse17
        '
        Me.btnBrowse17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse17.Location = New System.Drawing.Point(929, 1054)
        Me.btnBrowse17.Name = "btnBrowse17"
        Me.btnBrowse17.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse17.TabIndex = 539
        Me.btnBrowse17.Text = "Browse ..."
        Me.btnBrowse17.UseVisualStyleBackColor = True
        '
        'btnClear17
        '
        Me.btnClear17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear17.Location = New System.Drawing.Point(848, 1054)
        Me.btnClear17.Name = "btnClear17"
        Me.btnClear17.Size = New System.Drawing.Size(75, 25)
        Me.btnClear17.TabIndex = 538
        Me.btnClear17.Text = "Цэвэрлэ"
        Me.btnClear17.UseVisualStyleBackColor = True
        '
        'txtUpload17
        '
        Me.txtUpload17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload17.Location = New System.Drawing.Point(317, 1054)
        Me.txtUpload17.Name = "txtUpload17"
        Me.txtUpload17.ReadOnly = True
        Me.txtUpload17.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload17.TabIndex = 537
        '
        'chkAccept17
        '
        Me.chkAccept17.AutoSize = True
        Me.chkAccept17.Location = New System.Drawing.Point(133, 1057)
        Me.chkAccept17.Name = "chkAccept17"
        Me.chkAccept17.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept17.TabIndex = 535
        Me.chkAccept17.Text = "Зөвшөөрсөн"
        Me.chkAccept17.UseVisualStyleBackColor = True
        '
        'btnDownload16
        '
        Me.btnDownload16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload16.Location = New System.Drawing.Point(1010, 1004)
        Me.btnDownload16.Name = "btnDownload16"
        Me.btnDownload16.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload16.TabIndex = 534
        Me.btnDownload16.Text = "Download"
        Me.btnDownload16.UseVisualStyleBackColor = True
        '
        'btnBrowse16
        '
        Me.btnBrowse16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse16.Location = New System.Drawing.Point(929, 1004)
        Me.btnBrowse16.Name = "btnBrowse16"
        Me.btnBrowse16.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse16.TabIndex = 533
        Me.btnBrowse16.Text = "Browse ..."
        Me.btnBrowse16.UseVisualStyleBackColor = True
        '
        'btnClear16
        '
        Me.btnClear16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear16.Location = New System.Drawing.Point(848, 1004)
        Me.btnClear16.Name = "btnClear16"
        Me.btnClear16.Size = New System.Drawing.Size(75, 25)
        Me.btnClear16.TabIndex = 532
        Me.btnClear16.Text = "Цэвэрлэ"
        Me.btnClear16.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(267, 961)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(278, 17)
        Me.Label42.TabIndex = 583
        Me.Label42.Text = "Тэргүүлэх төсөвчний зэрэг горилох сургалт"
        '
        'txtUpload16
        '
        Me.txtUpload16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload16.Location = New System.Drawing.Point(317, 1004)
        Me.txtUpload16.Name = "txtUpload16"
        Me.txtUpload16.ReadOnly = True
        Me.txtUpload16.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload16.TabIndex = 531
        '
        'chkAccept16
        '
        Me.chkAccept16.AutoSize = True
        Me.chkAccept16.Location = New System.Drawing.Point(133, 1007)
        Me.chkAccept16.Name = "chkAccept16"
        Me.chkAccept16.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept16.TabIndex = 530
        Me.chkAccept16.Text = "Зөвшөөрсөн"
        Me.chkAccept16.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label36.Location = New System.Drawing.Point(321, 896)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(46, 17)
        Me.Label36.TabIndex = 582
        Me.Label36.Text = "Бүтээл"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label37.Location = New System.Drawing.Point(320, 846)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(463, 17)
        Me.Label37.TabIndex = 581
        Me.Label37.Text = "Мэргэжил дээшлүүлсэн байдал  /Зөвлөх инженерийн гэрчилгээний хуулбар"
        '
        'btnDownload15
        '
        Me.btnDownload15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload15.Location = New System.Drawing.Point(1010, 915)
        Me.btnDownload15.Name = "btnDownload15"
        Me.btnDownload15.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload15.TabIndex = 528
        Me.btnDownload15.Text = "Download"
        Me.btnDownload15.UseVisualStyleBackColor = True
        '
        'btnBrowse15
        '
        Me.btnBrowse15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse15.Location = New System.Drawing.Point(929, 915)
        Me.btnBrowse15.Name = "btnBrowse15"
        Me.btnBrowse15.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse15.TabIndex = 527
        Me.btnBrowse15.Text = "Browse ..."
        Me.btnBrowse15.UseVisualStyleBackColor = True
        '
        'btnClear15
        '
        Me.btnClear15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear15.Location = New System.Drawing.Point(848, 915)
        Me.btnClear15.Name = "btnClear15"
        Me.btnClear15.Size = New System.Drawing.Size(75, 25)
        Me.btnClear15.TabIndex = 526
        Me.btnClear15.Text = "Цэвэрлэ"
        Me.btnClear15.UseVisualStyleBackColor = True
        '
        'txtUpload15
        '
        Me.txtUpload15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload15.Location = New System.Drawing.Point(317, 915)
        Me.txtUpload15.Name = "txtUpload15"
        Me.txtUpload15.ReadOnly = True
        Me.txtUpload15.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload15.TabIndex = 525
        '
        'chkAccept15
        '
        Me.chkAccept15.AutoSize = True
        Me.chkAccept15.Location = New System.Drawing.Point(133, 918)
        Me.chkAccept15.Name = "chkAccept15"
        Me.chkAccept15.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept15.TabIndex = 524
        Me.chkAccept15.Text = "Зөвшөөрсөн"
        Me.chkAccept15.UseVisualStyleBackColor = True
        '
        'btnDownload14
        '
        Me.btnDownload14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload14.Location = New System.Drawing.Point(1010, 865)
        Me.btnDownload14.Name = "btnDownload14"
        Me.btnDownload14.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload14.TabIndex = 522
        Me.btnDownload14.Text = "Download"
        Me.btnDownload14.UseVisualStyleBackColor = True
        '
        'btnBrowse14
        '
        Me.btnBrowse14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse14.Location = New System.Drawing.Point(929, 865)
        Me.btnBrowse14.Name = "btnBrowse14"
        Me.btnBrowse14.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse14.TabIndex = 521
        Me.btnBrowse14.Text = "Browse ..."
        Me.btnBrowse14.UseVisualStyleBackColor = True
        '
        'btnClear14
        '
        Me.btnClear14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear14.Location = New System.Drawing.Point(848, 865)
        Me.btnClear14.Name = "btnClear14"
        Me.btnClear14.Size = New System.Drawing.Size(75, 25)
        Me.btnClear14.TabIndex = 520
        Me.btnClear14.Text = "Цэвэрлэ"
        Me.btnClear14.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(267, 822)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(265, 17)
        Me.Label38.TabIndex = 580
        Me.Label38.Text = "Зөвлөх инженерийн зэрэг сунгах сургалт"
        '
        'txtUpload14
        '
        Me.txtUpload14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload14.Location = New System.Drawing.Point(317, 865)
        Me.txtUpload14.Name = "txtUpload14"
        Me.txtUpload14.ReadOnly = True
        Me.txtUpload14.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload14.TabIndex = 519
        '
        'chkAccept14
        '
        Me.chkAccept14.AutoSize = True
        Me.chkAccept14.Location = New System.Drawing.Point(133, 867)
        Me.chkAccept14.Name = "chkAccept14"
        Me.chkAccept14.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept14.TabIndex = 517
        Me.chkAccept14.Text = "Зөвшөөрсөн"
        Me.chkAccept14.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label33.Location = New System.Drawing.Point(321, 763)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(46, 17)
        Me.Label33.TabIndex = 579
        Me.Label33.Text = "Бүтээл"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label34.Location = New System.Drawing.Point(320, 713)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(487, 17)
        Me.Label34.TabIndex = 578
        Me.Label34.Text = "Мэргэжил дээшлүүлсэн байдал  /Мэргэшсэн инженерийн гэрчилгээний хуулбар"
        '
        'btnDownload13
        '
        Me.btnDownload13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload13.Location = New System.Drawing.Point(1010, 782)
        Me.btnDownload13.Name = "btnDownload13"
        Me.btnDownload13.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload13.TabIndex = 516
        Me.btnDownload13.Text = "Download"
        Me.btnDownload13.UseVisualStyleBackColor = True
        '
        'btnBrowse13
        '
        Me.btnBrowse13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse13.Location = New System.Drawing.Point(929, 782)
        Me.btnBrowse13.Name = "btnBrowse13"
        Me.btnBrowse13.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse13.TabIndex = 515
        Me.btnBrowse13.Text = "Browse ..."
        Me.btnBrowse13.UseVisualStyleBackColor = True
        '
        'btnClear13
        '
        Me.btnClear13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear13.Location = New System.Drawing.Point(848, 782)
        Me.btnClear13.Name = "btnClear13"
        Me.btnClear13.Size = New System.Drawing.Size(75, 25)
        Me.btnClear13.TabIndex = 514
        Me.btnClear13.Text = "Цэвэрлэ"
        Me.btnClear13.UseVisualStyleBackColor = True
        '
        'txtUpload13
        '
        Me.txtUpload13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload13.Location = New System.Drawing.Point(317, 782)
        Me.txtUpload13.Name = "txtUpload13"
        Me.txtUpload13.ReadOnly = True
        Me.txtUpload13.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload13.TabIndex = 513
        '
        'chkAccept13
        '
        Me.chkAccept13.AutoSize = True
        Me.chkAccept13.Location = New System.Drawing.Point(133, 785)
        Me.chkAccept13.Name = "chkAccept13"
        Me.chkAccept13.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept13.TabIndex = 511
        Me.chkAccept13.Text = "Зөвшөөрсөн"
        Me.chkAccept13.UseVisualStyleBackColor = True
        '
        'btnDownload12
        '
        Me.btnDownload12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload12.Location = New System.Drawing.Point(1010, 732)
        Me.btnDownload12.Name = "btnDownload12"
        Me.btnDownload12.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload12.TabIndex = 510
        Me.btnDownload12.Text = "Download"
        Me.btnDownload12.UseVisualStyleBackColor = True
        '
        'btnBrowse12
        '
        Me.btnBrowse12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse12.Location = New System.Drawing.Point(929, 732)
        Me.btnBrowse12.Name = "btnBrowse12"
        Me.btnBrowse12.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse12.TabIndex = 509
        Me.btnBrowse12.Text = "Browse ..."
        Me.btnBrowse12.UseVisualStyleBackColor = True
        '
        'btnClear12
        '
        Me.btnClear12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear12.Location = New System.Drawing.Point(848, 732)
        Me.btnClear12.Name = "btnClear12"
        Me.btnClear12.Size = New System.Drawing.Size(75, 25)
        Me.btnClear12.TabIndex = 508
        Me.btnClear12.Text = "Цэвэрлэ"
        Me.btnClear12.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(267, 689)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(276, 17)
        Me.Label35.TabIndex = 577
        Me.Label35.Text = "Зөвлөх инженерийн зэрэг горилох сургалт"
        '
        'txtUpload12
        '
        Me.txtUpload12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload12.Location = New System.Drawing.Point(317, 732)
        Me.txtUpload12.Name = "txtUpload12"
        Me.txtUpload12.ReadOnly = True
        Me.txtUpload12.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload12.TabIndex = 507
        '
        'chkAccept12
        '
        Me.chkAccept12.AutoSize = True
        Me.chkAccept12.Location = New System.Drawing.Point(133, 735)
        Me.chkAccept12.Name = "chkAccept12"
        Me.chkAccept12.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept12.TabIndex = 506
        Me.chkAccept12.Text = "Зөвшөөрсөн"
        Me.chkAccept12.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label32.Location = New System.Drawing.Point(319, 627)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(178, 17)
        Me.Label32.TabIndex = 576
        Me.Label32.Text = "Батлагдсан төсвийн нүүрүүд"
        '
        'btnDownload11
        '
        Me.btnDownload11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload11.Location = New System.Drawing.Point(1010, 646)
        Me.btnDownload11.Name = "btnDownload11"
        Me.btnDownload11.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload11.TabIndex = 504
        Me.btnDownload11.Text = "Download"
        Me.btnDownload11.UseVisualStyleBackColor = True
        '
        'btnBrowse11
        '
        Me.btnBrowse11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse11.Location = New System.Drawing.Point(929, 646)
        Me.btnBrowse11.Name = "btnBrowse11"
        Me.btnBrowse11.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse11.TabIndex = 503
        Me.btnBrowse11.Text = "Browse ..."
        Me.btnBrowse11.UseVisualStyleBackColor = True
        '
        'btnClear11
        '
        Me.btnClear11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear11.Location = New System.Drawing.Point(848, 646)
        Me.btnClear11.Name = "btnClear11"
        Me.btnClear11.Size = New System.Drawing.Size(75, 25)
        Me.btnClear11.TabIndex = 502
        Me.btnClear11.Text = "Цэвэрлэ"
        Me.btnClear11.UseVisualStyleBackColor = True
        '
        'txtUpload11
        '
        Me.txtUpload11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload11.Location = New System.Drawing.Point(317, 646)
        Me.txtUpload11.Name = "txtUpload11"
        Me.txtUpload11.ReadOnly = True
        Me.txtUpload11.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload11.TabIndex = 501
        '
        'chkAccept11
        '
        Me.chkAccept11.AutoSize = True
        Me.chkAccept11.Location = New System.Drawing.Point(133, 649)
        Me.chkAccept11.Name = "chkAccept11"
        Me.chkAccept11.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept11.TabIndex = 500
        Me.chkAccept11.Text = "Зөвшөөрсөн"
        Me.chkAccept11.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label29.Location = New System.Drawing.Point(319, 575)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(404, 17)
        Me.Label29.TabIndex = 575
        Me.Label29.Text = "Төсвийн жагсаалт /Тэргүүлэх төсөвчнөөр баталгаажуулсан байх/ "
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label30.Location = New System.Drawing.Point(320, 525)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(703, 17)
        Me.Label30.TabIndex = 574
        Me.Label30.Text = "Мэргэжил дээшлүүлсэн байдал  /Төсөвчний анхан шатны сургалтын, Мэргэшсэн инженер" &
    "ийн гэрчилгээний хуулбар"
        '
        'btnDownload10
        '
        Me.btnDownload10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload10.Location = New System.Drawing.Point(1010, 594)
        Me.btnDownload10.Name = "btnDownload10"
        Me.btnDownload10.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload10.TabIndex = 498
        Me.btnDownload10.Text = "Download"
        Me.btnDownload10.UseVisualStyleBackColor = True
        '
        'btnBrowse10
        '
        Me.btnBrowse10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse10.Location = New System.Drawing.Point(929, 594)
        Me.btnBrowse10.Name = "btnBrowse10"
        Me.btnBrowse10.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse10.TabIndex = 497
        Me.btnBrowse10.Text = "Browse ..."
        Me.btnBrowse10.UseVisualStyleBackColor = True
        '
        'btnClear10
        '
        Me.btnClear10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear10.Location = New System.Drawing.Point(848, 594)
        Me.btnClear10.Name = "btnClear10"
        Me.btnClear10.Size = New System.Drawing.Size(75, 25)
        Me.btnClear10.TabIndex = 496
        Me.btnClear10.Text = "Цэвэрлэ"
        Me.btnClear10.UseVisualStyleBackColor = True
        '
        'txtUpload10
        '
        Me.txtUpload10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload10.Location = New System.Drawing.Point(317, 594)
        Me.txtUpload10.Name = "txtUpload10"
        Me.txtUpload10.ReadOnly = True
        Me.txtUpload10.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload10.TabIndex = 495
        '
        'chkAccept10
        '
        Me.chkAccept10.AutoSize = True
        Me.chkAccept10.Location = New System.Drawing.Point(133, 597)
        Me.chkAccept10.Name = "chkAccept10"
        Me.chkAccept10.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept10.TabIndex = 493
        Me.chkAccept10.Text = "Зөвшөөрсөн"
        Me.chkAccept10.UseVisualStyleBackColor = True
        '
        'btnDownload9
        '
        Me.btnDownload9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload9.Location = New System.Drawing.Point(1010, 544)
        Me.btnDownload9.Name = "btnDownload9"
        Me.btnDownload9.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload9.TabIndex = 491
        Me.btnDownload9.Text = "Download"
        Me.btnDownload9.UseVisualStyleBackColor = True
        '
        'btnBrowse9
        '
        Me.btnBrowse9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse9.Location = New System.Drawing.Point(929, 544)
        Me.btnBrowse9.Name = "btnBrowse9"
        Me.btnBrowse9.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse9.TabIndex = 490
        Me.btnBrowse9.Text = "Browse ..."
        Me.btnBrowse9.UseVisualStyleBackColor = True
        '
        'btnClear9
        '
        Me.btnClear9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear9.Location = New System.Drawing.Point(848, 544)
        Me.btnClear9.Name = "btnClear9"
        Me.btnClear9.Size = New System.Drawing.Size(75, 25)
        Me.btnClear9.TabIndex = 489
        Me.btnClear9.Text = "Цэвэрлэ"
        Me.btnClear9.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(267, 501)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(287, 17)
        Me.Label31.TabIndex = 573
        Me.Label31.Text = "Мэргэшсэн төсөвчний зэрэг горилох сургалт"
        '
        'txtUpload9
        '
        Me.txtUpload9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload9.Location = New System.Drawing.Point(317, 544)
        Me.txtUpload9.Name = "txtUpload9"
        Me.txtUpload9.ReadOnly = True
        Me.txtUpload9.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload9.TabIndex = 488
        '
        'chkAccept9
        '
        Me.chkAccept9.AutoSize = True
        Me.chkAccept9.Location = New System.Drawing.Point(133, 547)
        Me.chkAccept9.Name = "chkAccept9"
        Me.chkAccept9.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept9.TabIndex = 487
        Me.chkAccept9.Text = "Зөвшөөрсөн"
        Me.chkAccept9.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label26.Location = New System.Drawing.Point(321, 442)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(46, 17)
        Me.Label26.TabIndex = 572
        Me.Label26.Text = "Бүтээл"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label27.Location = New System.Drawing.Point(320, 392)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(725, 17)
        Me.Label27.TabIndex = 571
        Me.Label27.Text = "Мэргэжил дээшлүүлсэн байдал  /Дадлагажсан инженерийн болон мэргэшсэн инженерийн а" &
    "нхны гэрчилгээний хуулбар"
        '
        'btnDownload8
        '
        Me.btnDownload8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload8.Location = New System.Drawing.Point(1010, 461)
        Me.btnDownload8.Name = "btnDownload8"
        Me.btnDownload8.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload8.TabIndex = 485
        Me.btnDownload8.Text = "Download"
        Me.btnDownload8.UseVisualStyleBackColor = True
        '
        'btnBrowse8
        '
        Me.btnBrowse8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse8.Location = New System.Drawing.Point(929, 461)
        Me.btnBrowse8.Name = "btnBrowse8"
        Me.btnBrowse8.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse8.TabIndex = 484
        Me.btnBrowse8.Text = "Browse ..."
        Me.btnBrowse8.UseVisualStyleBackColor = True
        '
        'btnClear8
        '
        Me.btnClear8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear8.Location = New System.Drawing.Point(848, 461)
        Me.btnClear8.Name = "btnClear8"
        Me.btnClear8.Size = New System.Drawing.Size(75, 25)
        Me.btnClear8.TabIndex = 483
        Me.btnClear8.Text = "Цэвэрлэ"
        Me.btnClear8.UseVisualStyleBackColor = True
        '
        'txtUpload8
        '
        Me.txtUpload8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload8.Location = New System.Drawing.Point(317, 461)
        Me.txtUpload8.Name = "txtUpload8"
        Me.txtUpload8.ReadOnly = True
        Me.txtUpload8.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload8.TabIndex = 482
        '
        'chkAccept8
        '
        Me.chkAccept8.AutoSize = True
        Me.chkAccept8.Location = New System.Drawing.Point(133, 464)
        Me.chkAccept8.Name = "chkAccept8"
        Me.chkAccept8.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept8.TabIndex = 481
        Me.chkAccept8.Text = "Зөвшөөрсөн"
        Me.chkAccept8.UseVisualStyleBackColor = True
        '
        'btnDownload7
        '
        Me.btnDownload7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload7.Location = New System.Drawing.Point(1010, 411)
        Me.btnDownload7.Name = "btnDownload7"
        Me.btnDownload7.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload7.TabIndex = 479
        Me.btnDownload7.Text = "Download"
        Me.btnDownload7.UseVisualStyleBackColor = True
        '
        'btnBrowse7
        '
        Me.btnBrowse7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse7.Location = New System.Drawing.Point(929, 411)
        Me.btnBrowse7.Name = "btnBrowse7"
        Me.btnBrowse7.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse7.TabIndex = 478
        Me.btnBrowse7.Text = "Browse ..."
        Me.btnBrowse7.UseVisualStyleBackColor = True
        '
        'btnClear7
        '
        Me.btnClear7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear7.Location = New System.Drawing.Point(848, 411)
        Me.btnClear7.Name = "btnClear7"
        Me.btnClear7.Size = New System.Drawing.Size(75, 25)
        Me.btnClear7.TabIndex = 477
        Me.btnClear7.Text = "Цэвэрлэ"
        Me.btnClear7.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(267, 368)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(304, 17)
        Me.Label28.TabIndex = 570
        Me.Label28.Text = "Мэргэшсэн инженерийн зэрэг сунгах сургалтад"
        '
        'txtUpload7
        '
        Me.txtUpload7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload7.Location = New System.Drawing.Point(317, 411)
        Me.txtUpload7.Name = "txtUpload7"
        Me.txtUpload7.ReadOnly = True
        Me.txtUpload7.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload7.TabIndex = 476
        '
        'chkAccept7
        '
        Me.chkAccept7.AutoSize = True
        Me.chkAccept7.Location = New System.Drawing.Point(133, 414)
        Me.chkAccept7.Name = "chkAccept7"
        Me.chkAccept7.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept7.TabIndex = 474
        Me.chkAccept7.Text = "Зөвшөөрсөн"
        Me.chkAccept7.UseVisualStyleBackColor = True
        '
        'btnDownload4
        '
        Me.btnDownload4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload4.Location = New System.Drawing.Point(1010, 197)
        Me.btnDownload4.Name = "btnDownload4"
        Me.btnDownload4.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload4.TabIndex = 460
        Me.btnDownload4.Text = "Download"
        Me.btnDownload4.UseVisualStyleBackColor = True
        '
        'btnBrowse4
        '
        Me.btnBrowse4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse4.Location = New System.Drawing.Point(929, 197)
        Me.btnBrowse4.Name = "btnBrowse4"
        Me.btnBrowse4.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse4.TabIndex = 459
        Me.btnBrowse4.Text = "Browse ..."
        Me.btnBrowse4.UseVisualStyleBackColor = True
        '
        'btnClear4
        '
        Me.btnClear4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear4.Location = New System.Drawing.Point(848, 197)
        Me.btnClear4.Name = "btnClear4"
        Me.btnClear4.Size = New System.Drawing.Size(75, 25)
        Me.btnClear4.TabIndex = 458
        Me.btnClear4.Text = "Цэвэрлэ"
        Me.btnClear4.UseVisualStyleBackColor = True
        '
        'txtUpload4
        '
        Me.txtUpload4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload4.Location = New System.Drawing.Point(279, 197)
        Me.txtUpload4.Name = "txtUpload4"
        Me.txtUpload4.ReadOnly = True
        Me.txtUpload4.Size = New System.Drawing.Size(563, 25)
        Me.txtUpload4.TabIndex = 457
        '
        'chkAccept4
        '
        Me.chkAccept4.AutoSize = True
        Me.chkAccept4.Location = New System.Drawing.Point(133, 200)
        Me.chkAccept4.Name = "chkAccept4"
        Me.chkAccept4.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept4.TabIndex = 455
        Me.chkAccept4.Text = "Зөвшөөрсөн"
        Me.chkAccept4.UseVisualStyleBackColor = True
        '
        'btnDownload3
        '
        Me.btnDownload3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload3.Location = New System.Drawing.Point(1010, 139)
        Me.btnDownload3.Name = "btnDownload3"
        Me.btnDownload3.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload3.TabIndex = 454
        Me.btnDownload3.Text = "Download"
        Me.btnDownload3.UseVisualStyleBackColor = True
        '
        'btnBrowse3
        '
        Me.btnBrowse3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse3.Location = New System.Drawing.Point(929, 139)
        Me.btnBrowse3.Name = "btnBrowse3"
        Me.btnBrowse3.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse3.TabIndex = 453
        Me.btnBrowse3.Text = "Browse ..."
        Me.btnBrowse3.UseVisualStyleBackColor = True
        '
        'btnClear3
        '
        Me.btnClear3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear3.Location = New System.Drawing.Point(848, 139)
        Me.btnClear3.Name = "btnClear3"
        Me.btnClear3.Size = New System.Drawing.Size(75, 25)
        Me.btnClear3.TabIndex = 452
        Me.btnClear3.Text = "Цэвэрлэ"
        Me.btnClear3.UseVisualStyleBackColor = True
        '
        'txtUpload3
        '
        Me.txtUpload3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload3.Location = New System.Drawing.Point(279, 139)
        Me.txtUpload3.Name = "txtUpload3"
        Me.txtUpload3.ReadOnly = True
        Me.txtUpload3.Size = New System.Drawing.Size(563, 25)
        Me.txtUpload3.TabIndex = 451
        '
        'chkAccept3
        '
        Me.chkAccept3.AutoSize = True
        Me.chkAccept3.Location = New System.Drawing.Point(133, 142)
        Me.chkAccept3.Name = "chkAccept3"
        Me.chkAccept3.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept3.TabIndex = 449
        Me.chkAccept3.Text = "Зөвшөөрсөн"
        Me.chkAccept3.UseVisualStyleBackColor = True
        '
        'btnDownload2
        '
        Me.btnDownload2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload2.Location = New System.Drawing.Point(1010, 85)
        Me.btnDownload2.Name = "btnDownload2"
        Me.btnDownload2.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload2.TabIndex = 448
        Me.btnDownload2.Text = "Download"
        Me.btnDownload2.UseVisualStyleBackColor = True
        '
        'btnBrowse2
        '
        Me.btnBrowse2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse2.Location = New System.Drawing.Point(929, 85)
        Me.btnBrowse2.Name = "btnBrowse2"
        Me.btnBrowse2.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse2.TabIndex = 447
        Me.btnBrowse2.Text = "Browse ..."
        Me.btnBrowse2.UseVisualStyleBackColor = True
        '
        'btnClear2
        '
        Me.btnClear2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear2.Location = New System.Drawing.Point(848, 85)
        Me.btnClear2.Name = "btnClear2"
        Me.btnClear2.Size = New System.Drawing.Size(75, 25)
        Me.btnClear2.TabIndex = 446
        Me.btnClear2.Text = "Цэвэрлэ"
        Me.btnClear2.UseVisualStyleBackColor = True
        '
        'txtUpload2
        '
        Me.txtUpload2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload2.Location = New System.Drawing.Point(279, 85)
        Me.txtUpload2.Name = "txtUpload2"
        Me.txtUpload2.ReadOnly = True
        Me.txtUpload2.Size = New System.Drawing.Size(563, 25)
        Me.txtUpload2.TabIndex = 445
        '
        'chkAccept2
        '
        Me.chkAccept2.AutoSize = True
        Me.chkAccept2.Location = New System.Drawing.Point(133, 88)
        Me.chkAccept2.Name = "chkAccept2"
        Me.chkAccept2.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept2.TabIndex = 443
        Me.chkAccept2.Text = "Зөвшөөрсөн"
        Me.chkAccept2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label4.Location = New System.Drawing.Point(321, 310)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 17)
        Me.Label4.TabIndex = 569
        Me.Label4.Text = "Бүтээл"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label25.Location = New System.Drawing.Point(320, 260)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(498, 17)
        Me.Label25.TabIndex = 494
        Me.Label25.Text = "Мэргэжил дээшлүүлсэн байдал  /Дадлагажсан инженерийн гэрчилгээний хуулбар"
        '
        'btnDownload6
        '
        Me.btnDownload6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload6.Location = New System.Drawing.Point(1010, 329)
        Me.btnDownload6.Name = "btnDownload6"
        Me.btnDownload6.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload6.TabIndex = 473
        Me.btnDownload6.Text = "Download"
        Me.btnDownload6.UseVisualStyleBackColor = True
        '
        'btnBrowse6
        '
        Me.btnBrowse6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse6.Location = New System.Drawing.Point(929, 329)
        Me.btnBrowse6.Name = "btnBrowse6"
        Me.btnBrowse6.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse6.TabIndex = 472
        Me.btnBrowse6.Text = "Browse ..."
        Me.btnBrowse6.UseVisualStyleBackColor = True
        '
        'btnClear6
        '
        Me.btnClear6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear6.Location = New System.Drawing.Point(848, 329)
        Me.btnClear6.Name = "btnClear6"
        Me.btnClear6.Size = New System.Drawing.Size(75, 25)
        Me.btnClear6.TabIndex = 471
        Me.btnClear6.Text = "Цэвэрлэ"
        Me.btnClear6.UseVisualStyleBackColor = True
        '
        'txtUpload6
        '
        Me.txtUpload6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload6.Location = New System.Drawing.Point(317, 329)
        Me.txtUpload6.Name = "txtUpload6"
        Me.txtUpload6.ReadOnly = True
        Me.txtUpload6.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload6.TabIndex = 470
        '
        'chkAccept6
        '
        Me.chkAccept6.AutoSize = True
        Me.chkAccept6.Location = New System.Drawing.Point(133, 332)
        Me.chkAccept6.Name = "chkAccept6"
        Me.chkAccept6.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept6.TabIndex = 468
        Me.chkAccept6.Text = "Зөвшөөрсөн"
        Me.chkAccept6.UseVisualStyleBackColor = True
        '
        'btnDownload5
        '
        Me.btnDownload5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload5.Location = New System.Drawing.Point(1010, 279)
        Me.btnDownload5.Name = "btnDownload5"
        Me.btnDownload5.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload5.TabIndex = 467
        Me.btnDownload5.Text = "Download"
        Me.btnDownload5.UseVisualStyleBackColor = True
        '
        'btnBrowse5
        '
        Me.btnBrowse5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse5.Location = New System.Drawing.Point(929, 279)
        Me.btnBrowse5.Name = "btnBrowse5"
        Me.btnBrowse5.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse5.TabIndex = 466
        Me.btnBrowse5.Text = "Browse ..."
        Me.btnBrowse5.UseVisualStyleBackColor = True
        '
        'btnClear5
        '
        Me.btnClear5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear5.Location = New System.Drawing.Point(848, 279)
        Me.btnClear5.Name = "btnClear5"
        Me.btnClear5.Size = New System.Drawing.Size(75, 25)
        Me.btnClear5.TabIndex = 465
        Me.btnClear5.Text = "Цэвэрлэ"
        Me.btnClear5.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(267, 236)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(315, 17)
        Me.Label24.TabIndex = 461
        Me.Label24.Text = "Мэргэшсэн инженерийн зэрэг горилох сургалтад"
        '
        'txtUpload5
        '
        Me.txtUpload5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload5.Location = New System.Drawing.Point(317, 279)
        Me.txtUpload5.Name = "txtUpload5"
        Me.txtUpload5.ReadOnly = True
        Me.txtUpload5.Size = New System.Drawing.Size(525, 25)
        Me.txtUpload5.TabIndex = 464
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label23.Location = New System.Drawing.Point(282, 178)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(243, 17)
        Me.Label23.TabIndex = 567
        Me.Label23.Text = "Сүүлийн 5 жилийн ажилласан төслүүд :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label22.Location = New System.Drawing.Point(282, 120)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(186, 17)
        Me.Label22.TabIndex = 561
        Me.Label22.Text = "Ажил байдлын тодорхойлолт:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label21.Location = New System.Drawing.Point(282, 66)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(113, 17)
        Me.Label21.TabIndex = 553
        Me.Label21.Text = "Иргэний үнэмлэх:"
        '
        'btnDownload1
        '
        Me.btnDownload1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload1.Location = New System.Drawing.Point(1010, 29)
        Me.btnDownload1.Name = "btnDownload1"
        Me.btnDownload1.Size = New System.Drawing.Size(75, 25)
        Me.btnDownload1.TabIndex = 442
        Me.btnDownload1.Text = "Download"
        Me.btnDownload1.UseVisualStyleBackColor = True
        '
        'btnBrowse1
        '
        Me.btnBrowse1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse1.Location = New System.Drawing.Point(929, 29)
        Me.btnBrowse1.Name = "btnBrowse1"
        Me.btnBrowse1.Size = New System.Drawing.Size(75, 25)
        Me.btnBrowse1.TabIndex = 441
        Me.btnBrowse1.Text = "Browse ..."
        Me.btnBrowse1.UseVisualStyleBackColor = True
        '
        'btnClear1
        '
        Me.btnClear1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear1.Location = New System.Drawing.Point(848, 29)
        Me.btnClear1.Name = "btnClear1"
        Me.btnClear1.Size = New System.Drawing.Size(75, 25)
        Me.btnClear1.TabIndex = 440
        Me.btnClear1.Text = "Цэвэрлэ"
        Me.btnClear1.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label20.Location = New System.Drawing.Point(282, 10)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(126, 17)
        Me.Label20.TabIndex = 546
        Me.Label20.Text = "Дипломын хуулбар:"
        '
        'txtUpload1
        '
        Me.txtUpload1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUpload1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtUpload1.Location = New System.Drawing.Point(279, 29)
        Me.txtUpload1.Name = "txtUpload1"
        Me.txtUpload1.ReadOnly = True
        Me.txtUpload1.Size = New System.Drawing.Size(563, 25)
        Me.txtUpload1.TabIndex = 439
        '
        'chkAccept5
        '
        Me.chkAccept5.AutoSize = True
        Me.chkAccept5.Location = New System.Drawing.Point(133, 282)
        Me.chkAccept5.Name = "chkAccept5"
        Me.chkAccept5.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept5.TabIndex = 463
        Me.chkAccept5.Text = "Зөвшөөрсөн"
        Me.chkAccept5.UseVisualStyleBackColor = True
        '
        'chkAccept1
        '
        Me.chkAccept1.AutoSize = True
        Me.chkAccept1.Location = New System.Drawing.Point(133, 32)
        Me.chkAccept1.Name = "chkAccept1"
        Me.chkAccept1.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept1.TabIndex = 438
        Me.chkAccept1.Text = "Зөвшөөрсөн"
        Me.chkAccept1.UseVisualStyleBackColor = True
        '
        'chkRequire1
        '
        Me.chkRequire1.AutoSize = True
        Me.chkRequire1.Location = New System.Drawing.Point(15, 32)
        Me.chkRequire1.Name = "chkRequire1"
        Me.chkRequire1.Size = New System.Drawing.Size(114, 21)
        Me.chkRequire1.TabIndex = 437
        Me.chkRequire1.Text = "Шаардлагатай"
        Me.chkRequire1.UseVisualStyleBackColor = True
        '
        'fileUpload
        '
        Me.fileUpload.Title = "Choose an image"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(1047, 717)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(91, 25)
        Me.btnSave.TabIndex = 438
        Me.btnSave.Text = "Хадгал"
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnSave.Visible = False
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Location = New System.Drawing.Point(118, 721)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(98, 17)
        Me.lbl1.TabIndex = 503
        Me.lbl1.Text = "Downloading ..."
        Me.lbl1.Visible = False
        '
        'fAttaches
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1150, 754)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtListener)
        Me.Controls.Add(Me.pnlItems)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "fAttaches"
        Me.Text = "fAttaches"
        Me.pnlItems.ResumeLayout(False)
        Me.pnlItems.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
