<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class fGeneral
    Inherits System.Windows.Forms.Form

    'Form don-n11/ g overrides hiij baigaa tsewerlene.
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

    'Windows Form-iin xintai dizaincher shaardlagatai
    Private components As System.ComponentModel.IContainer

    'HUMUUS: Doorh procediur nи Windows Form dizaincher-т шareejtoi
    'Dizaincher ashiglan zasварlaj bolno. 
    'Code edit ashiglasan bol zasahgui!
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lbl0 = New System.Windows.Forms.Label()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtFacebook = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rbFemale = New System.Windows.Forms.RadioButton()
        Me.txtFacebookNote = New System.Windows.Forms.TextBox()
        Me.rbMale = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtRegister = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFamily = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.btnClear0 = New System.Windows.Forms.Button()
        Me.btnBrowse0 = New System.Windows.Forms.Button()
        Me.picImage = New System.Windows.Forms.PictureBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.chkFull = New System.Windows.Forms.CheckBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.fileUpload = New System.Windows.Forms.OpenFileDialog()
        Me.tmrImage = New System.Windows.Forms.Timer(Me.components)
        Me.txtListener = New System.Windows.Forms.TextBox()
        Me.txtNew1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNew2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtOld = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnExchange = New System.Windows.Forms.Button()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.chkAccept0 = New System.Windows.Forms.CheckBox()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl0
        '
        Me.lbl0.AutoSize = True
        Me.lbl0.Location = New System.Drawing.Point(808, 150)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.Size = New System.Drawing.Size(68, 17)
        Me.lbl0.TabIndex = 235
        Me.lbl0.Text = "Loading ..."
        Me.lbl0.Visible = False
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(148, 274)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.ReadOnly = True
        Me.txtUsername.Size = New System.Drawing.Size(456, 25)
        Me.txtUsername.TabIndex = 222
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(63, 278)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(83, 17)
        Me.Label48.TabIndex = 234
        Me.Label48.Text = "Нэвтрэх нэр:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(606, 185)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 17)
        Me.Label6.TabIndex = 229
        Me.Label6.Text = "@gmail.com"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(91, 185)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 17)
        Me.Label5.TabIndex = 228
        Me.Label5.Text = "И-мэйл:"
        '
        'txtFacebook
        '
        Me.txtFacebook.Location = New System.Drawing.Point(148, 212)
        Me.txtFacebook.Name = "txtFacebook"
        Me.txtFacebook.Size = New System.Drawing.Size(456, 25)
        Me.txtFacebook.TabIndex = 220
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(148, 181)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(456, 25)
        Me.txtEmail.TabIndex = 219
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(50, 216)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 17)
        Me.Label7.TabIndex = 230
        Me.Label7.Text = "Facebook хаяг:"
        '
        'rbFemale
        '
        Me.rbFemale.AutoSize = True
        Me.rbFemale.Location = New System.Drawing.Point(196, 92)
        Me.rbFemale.Name = "rbFemale"
        Me.rbFemale.Size = New System.Drawing.Size(43, 21)
        Me.rbFemale.TabIndex = 216
        Me.rbFemale.Text = "Эм"
        Me.rbFemale.UseVisualStyleBackColor = True
        '
        'txtFacebookNote
        '
        Me.txtFacebookNote.Location = New System.Drawing.Point(148, 243)
        Me.txtFacebookNote.Name = "txtFacebookNote"
        Me.txtFacebookNote.Size = New System.Drawing.Size(456, 25)
        Me.txtFacebookNote.TabIndex = 221
        '
        'rbMale
        '
        Me.rbMale.AutoSize = True
        Me.rbMale.Checked = True
        Me.rbMale.Location = New System.Drawing.Point(148, 92)
        Me.rbMale.Name = "rbMale"
        Me.rbMale.Size = New System.Drawing.Size(42, 21)
        Me.rbMale.TabIndex = 215
        Me.rbMale.TabStop = True
        Me.rbMale.Text = "Эр"
        Me.rbMale.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(26, 247)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 17)
        Me.Label8.TabIndex = 231
        Me.Label8.Text = "Facebook тайлбар:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(90, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 17)
        Me.Label2.TabIndex = 227
        Me.Label2.Text = "Регистр:"
        '
        'txtRegister
        '
        Me.txtRegister.Location = New System.Drawing.Point(148, 119)
        Me.txtRegister.Name = "txtRegister"
        Me.txtRegister.Size = New System.Drawing.Size(456, 25)
        Me.txtRegister.TabIndex = 217
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(112, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 17)
        Me.Label1.TabIndex = 226
        Me.Label1.Text = "Нэр:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(148, 61)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(456, 25)
        Me.txtName.TabIndex = 214
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(105, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 17)
        Me.Label3.TabIndex = 225
        Me.Label3.Text = "Овог:"
        '
        'txtFamily
        '
        Me.txtFamily.Location = New System.Drawing.Point(148, 30)
        Me.txtFamily.Name = "txtFamily"
        Me.txtFamily.Size = New System.Drawing.Size(456, 25)
        Me.txtFamily.TabIndex = 213
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(50, 154)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(96, 17)
        Me.Label18.TabIndex = 232
        Me.Label18.Text = "Утасны дугаар:"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(148, 150)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(456, 25)
        Me.txtPhone.TabIndex = 218
        '
        'btnClear0
        '
        Me.btnClear0.Location = New System.Drawing.Point(743, 301)
        Me.btnClear0.Name = "btnClear0"
        Me.btnClear0.Size = New System.Drawing.Size(95, 25)
        Me.btnClear0.TabIndex = 223
        Me.btnClear0.Text = "Цэвэрлэ"
        Me.btnClear0.UseVisualStyleBackColor = True
        '
        'btnBrowse0
        '
        Me.btnBrowse0.Location = New System.Drawing.Point(844, 301)
        Me.btnBrowse0.Name = "btnBrowse0"
        Me.btnBrowse0.Size = New System.Drawing.Size(91, 25)
        Me.btnBrowse0.TabIndex = 224
        Me.btnBrowse0.Text = "Browse ..."
        Me.btnBrowse0.UseVisualStyleBackColor = True
        '
        'picImage
        '
        Me.picImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picImage.Location = New System.Drawing.Point(743, 30)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(192, 265)
        Me.picImage.TabIndex = 233
        Me.picImage.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(513, 519)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(91, 25)
        Me.btnSave.TabIndex = 236
        Me.btnSave.Text = "Хадгал"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'chkFull
        '
        Me.chkFull.AutoSize = True
        Me.chkFull.Enabled = False
        Me.chkFull.Location = New System.Drawing.Point(148, 519)
        Me.chkFull.Name = "chkFull"
        Me.chkFull.Size = New System.Drawing.Size(152, 21)
        Me.chkFull.TabIndex = 237
        Me.chkFull.Text = "Мэдээлэл бүрэн эсэх"
        Me.chkFull.UseVisualStyleBackColor = True
        Me.chkFull.Visible = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(84, 407)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(62, 17)
        Me.Label47.TabIndex = 280
        Me.Label47.Text = "Тайлбар:"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(148, 404)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ReadOnly = True
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(456, 109)
        Me.txtNote.TabIndex = 279
        '
        'fileUpload
        '
        Me.fileUpload.Title = "Choose an image"
        '
        'tmrImage
        '
        '
        'txtListener
        '
        Me.txtListener.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtListener.Location = New System.Drawing.Point(12, 717)
        Me.txtListener.Name = "txtListener"
        Me.txtListener.Size = New System.Drawing.Size(100, 25)
        Me.txtListener.TabIndex = 281
        Me.txtListener.Visible = False
        '
        'txtNew1
        '
        Me.txtNew1.Location = New System.Drawing.Point(148, 336)
        Me.txtNew1.Name = "txtNew1"
        Me.txtNew1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNew1.Size = New System.Drawing.Size(456, 25)
        Me.txtNew1.TabIndex = 282
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(56, 340)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 17)
        Me.Label4.TabIndex = 283
        Me.Label4.Text = "Шинэ нууц үг:"
        '
        'txtNew2
        '
        Me.txtNew2.Location = New System.Drawing.Point(148, 367)
        Me.txtNew2.Name = "txtNew2"
        Me.txtNew2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNew2.Size = New System.Drawing.Size(456, 25)
        Me.txtNew2.TabIndex = 284
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(13, 371)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(133, 17)
        Me.Label9.TabIndex = 285
        Me.Label9.Text = "Шинэ нууц үг давтах:"
        '
        'txtOld
        '
        Me.txtOld.Location = New System.Drawing.Point(148, 305)
        Me.txtOld.Name = "txtOld"
        Me.txtOld.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOld.Size = New System.Drawing.Size(456, 25)
        Me.txtOld.TabIndex = 286
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(48, 309)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 17)
        Me.Label10.TabIndex = 287
        Me.Label10.Text = "Хуучин нууц үг:"
        '
        'btnExchange
        '
        Me.btnExchange.Location = New System.Drawing.Point(610, 367)
        Me.btnExchange.Name = "btnExchange"
        Me.btnExchange.Size = New System.Drawing.Size(91, 25)
        Me.btnExchange.TabIndex = 288
        Me.btnExchange.Text = "Солих"
        Me.btnExchange.UseVisualStyleBackColor = True
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Location = New System.Drawing.Point(808, 339)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(82, 17)
        Me.lbl1.TabIndex = 289
        Me.lbl1.Text = "Uploading ..."
        Me.lbl1.Visible = False
        '
        'chkAccept0
        '
        Me.chkAccept0.AutoSize = True
        Me.chkAccept0.Location = New System.Drawing.Point(941, 169)
        Me.chkAccept0.Name = "chkAccept0"
        Me.chkAccept0.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept0.TabIndex = 439
        Me.chkAccept0.Text = "Зөвшөөрсөн"
        Me.chkAccept0.UseVisualStyleBackColor = True
        '
        'fGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1150, 754)
        Me.Controls.Add(Me.chkAccept0)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.btnExchange)
        Me.Controls.Add(Me.txtOld)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtNew2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtNew1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtListener)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.txtNote)
        Me.Controls.Add(Me.chkFull)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lbl0)
        Me.Controls.Add(Me.txtUsername)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtFacebook)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.rbFemale)
        Me.Controls.Add(Me.txtFacebookNote)
        Me.Controls.Add(Me.rbMale)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtRegister)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtFamily)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.picImage)
        Me.Controls.Add(Me.btnClear0)
        Me.Controls.Add(Me.btnBrowse0)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "fGeneral"
        Me.Text = "fGeneral"
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl0 As Label
    Friend WithEvents txtUsername As TextBox
    Friend WithEvents Label48 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtFacebook As TextBox
    Friend WithEvents txtEmail As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents rbFemale As RadioButton
    Friend WithEvents txtFacebookNote As TextBox
    Friend WithEvents rbMale As RadioButton
    Friend WithEvents Label8 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtRegister As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtName As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtFamily As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents txtPhone As TextBox
    Friend WithEvents picImage As PictureBox
    Friend WithEvents btnClear0 As Button
    Friend WithEvents btnBrowse0 As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents chkFull As CheckBox
    Friend WithEvents Label47 As Label
    Friend WithEvents txtNote As TextBox
    Friend WithEvents fileUpload As OpenFileDialog
    Friend WithEvents tmrImage As Timer
    Friend WithEvents txtListener As TextBox
    Friend WithEvents txtNew1 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtNew2 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtOld As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents btnExchange As Button
    Friend WithEvents lbl1 As Label
    Friend WithEvents chkAccept0 As CheckBox
End Class
