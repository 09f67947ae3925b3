<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fTraining
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnRegister = New System.Windows.Forms.Button()
        Me.txtListener = New System.Windows.Forms.TextBox()
        Me.lvData1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lvData3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnExam = New System.Windows.Forms.Button()
        Me.btnExamRepeat = New System.Windows.Forms.Button()
        Me.btnShowPlan3 = New System.Windows.Forms.Button()
        Me.btnShowAttendance = New System.Windows.Forms.Button()
        Me.btnShowPlan1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(118, 809)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(91, 25)
        Me.btnSave.TabIndex = 236
        Me.btnSave.Text = "Хадгал"
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnSave.Visible = False
        '
        'btnRegister
        '
        Me.btnRegister.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRegister.Location = New System.Drawing.Point(1003, 367)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(135, 28)
        Me.btnRegister.TabIndex = 243
        Me.btnRegister.Text = "Бүртгүүлэх"
        Me.btnRegister.UseVisualStyleBackColor = True
        '
        'txtListener
        '
        Me.txtListener.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtListener.Location = New System.Drawing.Point(12, 810)
        Me.txtListener.Name = "txtListener"
        Me.txtListener.Size = New System.Drawing.Size(100, 25)
        Me.txtListener.TabIndex = 282
        Me.txtListener.Visible = False
        '
        'lvData1
        '
        Me.lvData1.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvData1.AllowColumnReorder = True
        Me.lvData1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvData1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader18, Me.ColumnHeader13, Me.ColumnHeader8, Me.ColumnHeader5, Me.ColumnHeader2, Me.ColumnHeader17, Me.ColumnHeader19, Me.ColumnHeader24})
        Me.lvData1.FullRowSelect = True
        Me.lvData1.GridLines = True
        Me.lvData1.HideSelection = False
        Me.lvData1.Location = New System.Drawing.Point(12, 44)
        Me.lvData1.MultiSelect = False
        Me.lvData1.Name = "lvData1"
        Me.lvData1.Size = New System.Drawing.Size(1126, 317)
        Me.lvData1.TabIndex = 284
        Me.lvData1.UseCompatibleStateImageBehavior = False
        Me.lvData1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "№"
        Me.ColumnHeader1.Width = 34
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Сургалтын нэр"
        Me.ColumnHeader3.Width = 348
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Сургалтын төрөл"
        Me.ColumnHeader18.Width = 314
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Эхлэх огноо"
        Me.ColumnHeader13.Width = 118
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Дуусах огноо"
        Me.ColumnHeader8.Width = 119
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Сургалтын хэлбэр"
        Me.ColumnHeader5.Width = 170
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ColumnHeader"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 125
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(213, 17)
        Me.Label1.TabIndex = 288
        Me.Label1.Text = "Бүртгүүлэх боломжтой сургалтууд"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 415)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(206, 17)
        Me.Label3.TabIndex = 291
        Me.Label3.Text = "Бүртгэл баталгаажсан сургалтууд"
        '
        'lvData3
        '
        Me.lvData3.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvData3.AllowColumnReorder = True
        Me.lvData3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvData3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader20, Me.ColumnHeader22, Me.ColumnHeader21, Me.ColumnHeader23, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31})
        Me.lvData3.FullRowSelect = True
        Me.lvData3.GridLines = True
        Me.lvData3.HideSelection = False
        Me.lvData3.Location = New System.Drawing.Point(12, 439)
        Me.lvData3.MultiSelect = False
        Me.lvData3.Name = "lvData3"
        Me.lvData3.Size = New System.Drawing.Size(1126, 361)
        Me.lvData3.TabIndex = 290
        Me.lvData3.UseCompatibleStateImageBehavior = False
        Me.lvData3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "№"
        Me.ColumnHeader14.Width = 34
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Сургалтын нэр"
        Me.ColumnHeader15.Width = 188
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Сургалтын төрөл"
        Me.ColumnHeader16.Width = 123
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Үндсэн шалгалт"
        Me.ColumnHeader20.Width = 125
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Үндсэн шалгалтын үр дүн"
        Me.ColumnHeader22.Width = 231
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Давтан шалгалт"
        Me.ColumnHeader21.Width = 133
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Давтан шалгалтын үр дүн"
        Me.ColumnHeader23.Width = 258
        '
        'btnExam
        '
        Me.btnExam.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExam.Location = New System.Drawing.Point(1024, 806)
        Me.btnExam.Name = "btnExam"
        Me.btnExam.Size = New System.Drawing.Size(114, 28)
        Me.btnExam.TabIndex = 293
        Me.btnExam.Text = "Шалгалт өгөх"
        Me.btnExam.UseVisualStyleBackColor = True
        '
        'btnExamRepeat
        '
        Me.btnExamRepeat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExamRepeat.Location = New System.Drawing.Point(862, 806)
        Me.btnExamRepeat.Name = "btnExamRepeat"
        Me.btnExamRepeat.Size = New System.Drawing.Size(156, 28)
        Me.btnExamRepeat.TabIndex = 294
        Me.btnExamRepeat.Text = "Давтан шалгалт өгөх"
        Me.btnExamRepeat.UseVisualStyleBackColor = True
        '
        'btnShowPlan3
        '
        Me.btnShowPlan3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowPlan3.Location = New System.Drawing.Point(742, 806)
        Me.btnShowPlan3.Name = "btnShowPlan3"
        Me.btnShowPlan3.Size = New System.Drawing.Size(114, 28)
        Me.btnShowPlan3.TabIndex = 295
        Me.btnShowPlan3.Text = "Хуваарь харах"
        Me.btnShowPlan3.UseVisualStyleBackColor = True
        '
        'btnShowAttendance
        '
        Me.btnShowAttendance.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowAttendance.Location = New System.Drawing.Point(622, 806)
        Me.btnShowAttendance.Name = "btnShowAttendance"
        Me.btnShowAttendance.Size = New System.Drawing.Size(114, 28)
        Me.btnShowAttendance.TabIndex = 296
        Me.btnShowAttendance.Text = "Ирц харах"
        Me.btnShowAttendance.UseVisualStyleBackColor = True
        Me.btnShowAttendance.Visible = False
        '
        'btnShowPlan1
        '
        Me.btnShowPlan1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowPlan1.Location = New System.Drawing.Point(883, 367)
        Me.btnShowPlan1.Name = "btnShowPlan1"
        Me.btnShowPlan1.Size = New System.Drawing.Size(114, 28)
        Me.btnShowPlan1.TabIndex = 297
        Me.btnShowPlan1.Text = "Хуваарь харах"
        Me.btnShowPlan1.UseVisualStyleBackColor = True
        '
        'fTraining
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1150, 847)
        Me.Controls.Add(Me.btnShowPlan1)
        Me.Controls.Add(Me.btnShowAttendance)
        Me.Controls.Add(Me.btnShowPlan3)
        Me.Controls.Add(Me.btnExamRepeat)
        Me.Controls.Add(Me.btnExam)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lvData3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtListener)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lvData1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "fTraining"
        Me.Text = "fTraining"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnSave As Button
    Friend WithEvents btnRegister As Button
    Friend WithEvents txtListener As TextBox
    Friend WithEvents lvData1 As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader18 As ColumnHeader
    Friend WithEvents ColumnHeader13 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lvData3 As ListView
    Friend WithEvents ColumnHeader14 As ColumnHeader
    Friend WithEvents ColumnHeader15 As ColumnHeader
    Friend WithEvents ColumnHeader16 As ColumnHeader
    Friend WithEvents ColumnHeader20 As ColumnHeader
    Friend WithEvents ColumnHeader21 As ColumnHeader
    Friend WithEvents btnExam As Button
    Friend WithEvents btnExamRepeat As Button
    Friend WithEvents ColumnHeader22 As ColumnHeader
    Friend WithEvents ColumnHeader23 As ColumnHeader
    Friend WithEvents btnShowPlan3 As Button
    Friend WithEvents btnShowAttendance As Button
    Friend WithEvents btnShowPlan1 As Button
    Friend WithEvents ColumnHeader17 As ColumnHeader
    Friend WithEvents ColumnHeader19 As ColumnHeader
    Friend WithEvents ColumnHeader24 As ColumnHeader
    Friend WithEvents ColumnHeader28 As ColumnHeader
    Friend WithEvents ColumnHeader29 As ColumnHeader
    Friend WithEvents ColumnHeader30 As ColumnHeader
    Friend WithEvents ColumnHeader31 As ColumnHeader
End Class
