<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fStudent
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnTakeExam = New System.Windows.Forms.Button()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.btnAttaches = New System.Windows.Forms.Button()
        Me.btnExperience = New System.Windows.Forms.Button()
        Me.btnEducation = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnGeneral = New System.Windows.Forms.Button()
        Me.btnTrainings = New System.Windows.Forms.Button()
        Me.pnlForm = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Panel1.Controls.Add(Me.btnTakeExam)
        Me.Panel1.Controls.Add(Me.lblInfo)
        Me.Panel1.Controls.Add(Me.btnAttaches)
        Me.Panel1.Controls.Add(Me.btnExperience)
        Me.Panel1.Controls.Add(Me.btnEducation)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.btnGeneral)
        Me.Panel1.Controls.Add(Me.btnTrainings)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 738)
        Me.Panel1.TabIndex = 1
        '
        'btnTakeExam
        '
        Me.btnTakeExam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTakeExam.FlatAppearance.BorderSize = 0
        Me.btnTakeExam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTakeExam.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnTakeExam.Location = New System.Drawing.Point(0, 350)
        Me.btnTakeExam.Name = "btnTakeExam"
        Me.btnTakeExam.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.btnTakeExam.Size = New System.Drawing.Size(300, 50)
        Me.btnTakeExam.TabIndex = 20
        Me.btnTakeExam.Text = "Шалгалт өгөх"
        Me.btnTakeExam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTakeExam.UseVisualStyleBackColor = True
        Me.btnTakeExam.Visible = False
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(0, 69)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.lblInfo.Size = New System.Drawing.Size(55, 17)
        Me.lblInfo.TabIndex = 19
        Me.lblInfo.Text = "User"
        '
        'btnAttaches
        '
        Me.btnAttaches.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAttaches.FlatAppearance.BorderSize = 0
        Me.btnAttaches.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAttaches.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.btnAttaches.Location = New System.Drawing.Point(0, 300)
        Me.btnAttaches.Name = "btnAttaches"
        Me.btnAttaches.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.btnAttaches.Size = New System.Drawing.Size(300, 50)
        Me.btnAttaches.TabIndex = 12
        Me.btnAttaches.Text = "Хавсралтууд"
        Me.btnAttaches.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAttaches.UseVisualStyleBackColor = True
        '
        'btnExperience
        '
        Me.btnExperience.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExperience.FlatAppearance.BorderSize = 0
        Me.btnExperience.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExperience.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExperience.Location = New System.Drawing.Point(0, 250)
        Me.btnExperience.Name = "btnExperience"
        Me.btnExperience.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.btnExperience.Size = New System.Drawing.Size(300, 50)
        Me.btnExperience.TabIndex = 11
        Me.btnExperience.Text = "Ажлын туршлага"
        Me.btnExperience.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExperience.UseVisualStyleBackColor = True
        '
        'btnEducation
        '
        Me.btnEducation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEducation.FlatAppearance.BorderSize = 0
        Me.btnEducation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEducation.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEducation.Location = New System.Drawing.Point(0, 200)
        Me.btnEducation.Name = "btnEducation"
        Me.btnEducation.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.btnEducation.Size = New System.Drawing.Size(300, 50)
        Me.btnEducation.TabIndex = 10
        Me.btnEducation.Text = "Боловсрол"
        Me.btnEducation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEducation.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Image = My.Resources.Resources.Logo_4
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 60)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'btnGeneral
        '
        Me.btnGeneral.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGeneral.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.btnGeneral.FlatAppearance.BorderSize = 0
        Me.btnGeneral.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGeneral.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGeneral.Location = New System.Drawing.Point(0, 150)
        Me.btnGeneral.Name = "btnGeneral"
        Me.btnGeneral.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.btnGeneral.Size = New System.Drawing.Size(300, 50)
        Me.btnGeneral.TabIndex = 1
        Me.btnGeneral.Text = "Үндсэн мэдээлэл"
        Me.btnGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGeneral.UseVisualStyleBackColor = False
        '
        'btnTrainings
        '
        Me.btnTrainings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTrainings.BackColor = System.Drawing.SystemColors.ControlDark
        Me.btnTrainings.FlatAppearance.BorderSize = 0
        Me.btnTrainings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTrainings.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTrainings.Location = New System.Drawing.Point(0, 100)
        Me.btnTrainings.Name = "btnTrainings"
        Me.btnTrainings.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.btnTrainings.Size = New System.Drawing.Size(300, 50)
        Me.btnTrainings.TabIndex = 0
        Me.btnTrainings.Text = "Сургалтууд"
        Me.btnTrainings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTrainings.UseVisualStyleBackColor = False
        '
        'pnlForm
        '
        Me.pnlForm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlForm.BackColor = System.Drawing.SystemColors.Control
        Me.pnlForm.Location = New System.Drawing.Point(300, 0)
        Me.pnlForm.Name = "pnlForm"
        Me.pnlForm.Size = New System.Drawing.Size(954, 738)
        Me.pnlForm.TabIndex = 2
        '
        'fStudent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1254, 738)
        Me.Controls.Add(Me.pnlForm)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "fStudent"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VALNERIO Student"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnAttaches As Button
    Friend WithEvents btnExperience As Button
    Friend WithEvents btnEducation As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents btnGeneral As Button
    Friend WithEvents btnTrainings As Button
    Friend WithEvents lblInfo As Label
    Friend WithEvents pnlForm As Panel
    Friend WithEvents btnTakeExam As Button
End Class
