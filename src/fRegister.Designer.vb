<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class fRegister
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFamily = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtRegister = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.btnRegister = New System.Windows.Forms.Button()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.rbFemale = New System.Windows.Forms.RadioButton()
        Me.rbMale = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtFacebook = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtFacebookNote = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl0 = New System.Windows.Forms.Label()
        Me.picImage = New System.Windows.Forms.PictureBox()
        Me.btnClear0 = New System.Windows.Forms.Button()
        Me.btnBrowse0 = New System.Windows.Forms.Button()
        Me.fileUpload = New System.Windows.Forms.OpenFileDialog()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.txtPassword1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPassword2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbTrainings = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(87, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 17)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Овог:"
        '
        'txtFamily
        '
        Me.txtFamily.Location = New System.Drawing.Point(130, 44)
        Me.txtFamily.Name = "txtFamily"
        Me.txtFamily.Size = New System.Drawing.Size(423, 25)
        Me.txtFamily.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(94, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 17)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Нэр:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(130, 75)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(423, 25)
        Me.txtName.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(72, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 17)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Регистр:"
        '
        'txtRegister
        '
        Me.txtRegister.Location = New System.Drawing.Point(130, 106)
        Me.txtRegister.MaxLength = 10
        Me.txtRegister.Name = "txtRegister"
        Me.txtRegister.Size = New System.Drawing.Size(423, 25)
        Me.txtRegister.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(32, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 17)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Утасны дугаар:"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(130, 137)
        Me.txtPhone.MaxLength = 8
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(423, 25)
        Me.txtPhone.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkRed
        Me.Label6.Location = New System.Drawing.Point(57, 467)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 17)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "MRA code:"
        Me.Label6.Visible = False
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(132, 463)
        Me.txtCode.MaxLength = 4
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(423, 25)
        Me.txtCode.TabIndex = 39
        Me.txtCode.Visible = False
        '
        'btnRegister
        '
        Me.btnRegister.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRegister.Enabled = False
        Me.btnRegister.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.Location = New System.Drawing.Point(430, 383)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(123, 27)
        Me.btnRegister.TabIndex = 216
        Me.btnRegister.Text = "Бүртгүүлэх"
        Me.btnRegister.UseVisualStyleBackColor = True
        '
        'lblPhone
        '
        Me.lblPhone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPhone.AutoSize = True
        Me.lblPhone.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhone.ForeColor = System.Drawing.Color.DarkRed
        Me.lblPhone.Location = New System.Drawing.Point(10, 393)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(72, 17)
        Me.lblPhone.TabIndex = 33
        Me.lblPhone.Text = "Please wait"
        Me.lblPhone.Visible = False
        '
        'rbFemale
        '
        Me.rbFemale.AutoSize = True
        Me.rbFemale.Location = New System.Drawing.Point(180, 168)
        Me.rbFemale.Name = "rbFemale"
        Me.rbFemale.Size = New System.Drawing.Size(43, 21)
        Me.rbFemale.TabIndex = 35
        Me.rbFemale.Text = "Эм"
        Me.rbFemale.UseVisualStyleBackColor = True
        '
        'rbMale
        '
        Me.rbMale.AutoSize = True
        Me.rbMale.Checked = True
        Me.rbMale.Location = New System.Drawing.Point(132, 168)
        Me.rbMale.Name = "rbMale"
        Me.rbMale.Size = New System.Drawing.Size(42, 21)
        Me.rbMale.TabIndex = 34
        Me.rbMale.TabStop = True
        Me.rbMale.Text = "Эр"
        Me.rbMale.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(461, 199)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 17)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "@gmail.com"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(73, 199)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 17)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "И-мэйл:"
        '
        'txtFacebook
        '
        Me.txtFacebook.Location = New System.Drawing.Point(130, 226)
        Me.txtFacebook.Name = "txtFacebook"
        Me.txtFacebook.Size = New System.Drawing.Size(423, 25)
        Me.txtFacebook.TabIndex = 37
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(130, 195)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(329, 25)
        Me.txtEmail.TabIndex = 36
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(32, 230)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 17)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "Facebook хаяг:"
        '
        'txtFacebookNote
        '
        Me.txtFacebookNote.Location = New System.Drawing.Point(130, 257)
        Me.txtFacebookNote.Name = "txtFacebookNote"
        Me.txtFacebookNote.Size = New System.Drawing.Size(423, 25)
        Me.txtFacebookNote.TabIndex = 38
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 261)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 17)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "Facebook тайлбар:"
        '
        'lbl0
        '
        Me.lbl0.AutoSize = True
        Me.lbl0.Location = New System.Drawing.Point(706, 132)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.Size = New System.Drawing.Size(68, 17)
        Me.lbl0.TabIndex = 216
        Me.lbl0.Text = "Loading ..."
        Me.lbl0.Visible = False
        '
        'picImage
        '
        Me.picImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picImage.Location = New System.Drawing.Point(641, 12)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(192, 269)
        Me.picImage.TabIndex = 215
        Me.picImage.TabStop = False
        Me.picImage.Visible = False
        '
        'btnClear0
        '
        Me.btnClear0.Location = New System.Drawing.Point(641, 287)
        Me.btnClear0.Name = "btnClear0"
        Me.btnClear0.Size = New System.Drawing.Size(92, 25)
        Me.btnClear0.TabIndex = 41
        Me.btnClear0.Text = "Цэвэрлэ"
        Me.btnClear0.UseVisualStyleBackColor = True
        Me.btnClear0.Visible = False
        '
        'btnBrowse0
        '
        Me.btnBrowse0.Location = New System.Drawing.Point(739, 287)
        Me.btnBrowse0.Name = "btnBrowse0"
        Me.btnBrowse0.Size = New System.Drawing.Size(94, 25)
        Me.btnBrowse0.TabIndex = 42
        Me.btnBrowse0.Text = "Browse ..."
        Me.btnBrowse0.UseVisualStyleBackColor = True
        Me.btnBrowse0.Visible = False
        '
        'fileUpload
        '
        Me.fileUpload.Title = "Choose an image"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(342, 383)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(82, 27)
        Me.btnCancel.TabIndex = 217
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'txtPassword1
        '
        Me.txtPassword1.Location = New System.Drawing.Point(130, 319)
        Me.txtPassword1.Name = "txtPassword1"
        Me.txtPassword1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword1.Size = New System.Drawing.Size(423, 25)
        Me.txtPassword1.TabIndex = 40
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(73, 323)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 17)
        Me.Label10.TabIndex = 219
        Me.Label10.Text = "Нууц үг:"
        '
        'txtPassword2
        '
        Me.txtPassword2.Location = New System.Drawing.Point(130, 351)
        Me.txtPassword2.Name = "txtPassword2"
        Me.txtPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword2.Size = New System.Drawing.Size(423, 25)
        Me.txtPassword2.TabIndex = 41
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(30, 355)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(98, 17)
        Me.Label11.TabIndex = 221
        Me.Label11.Text = "Нууц үг давтах:"
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(130, 288)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(423, 25)
        Me.txtUsername.TabIndex = 39
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(45, 292)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 17)
        Me.Label12.TabIndex = 223
        Me.Label12.Text = "Нэвтрэх нэр:"
        '
        'cmbTrainings
        '
        Me.cmbTrainings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTrainings.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrainings.FormattingEnabled = True
        Me.cmbTrainings.Location = New System.Drawing.Point(130, 12)
        Me.cmbTrainings.Name = "cmbTrainings"
        Me.cmbTrainings.Size = New System.Drawing.Size(423, 25)
        Me.cmbTrainings.TabIndex = 224
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(71, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 17)
        Me.Label13.TabIndex = 225
        Me.Label13.Text = "Сургалт:"
        '
        'fRegister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 421)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cmbTrainings)
        Me.Controls.Add(Me.txtUsername)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtPassword2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtPassword1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lbl0)
        Me.Controls.Add(Me.picImage)
        Me.Controls.Add(Me.btnClear0)
        Me.Controls.Add(Me.btnBrowse0)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtFacebook)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtFacebookNote)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.rbFemale)
        Me.Controls.Add(Me.rbMale)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtRegister)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtFamily)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fRegister"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Бүртгүүлэх"
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label2 As Label
    Friend WithEvents txtFamily As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtName As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtRegister As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtPhone As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtCode As TextBox
    Friend WithEvents btnRegister As Button
    Friend WithEvents lblPhone As Label
    Friend WithEvents rbFemale As RadioButton
    Friend WithEvents rbMale As RadioButton
    Friend WithEvents Label3 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtFacebook As TextBox
    Friend WithEvents txtEmail As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtFacebookNote As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents lbl0 As Label
    Friend WithEvents picImage As PictureBox
    Friend WithEvents btnClear0 As Button
    Friend WithEvents btnBrowse0 As Button
    Friend WithEvents fileUpload As OpenFileDialog
    Friend WithEvents btnCancel As Button
    Friend WithEvents txtPassword1 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtPassword2 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtUsername As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents cmbTrainings As ComboBox
    Friend WithEvents Label13 As Label
End Class
