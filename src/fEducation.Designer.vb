<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fEducation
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
        Me.btnCheck = New System.Windows.Forms.Button()
        Me.btnDelete0 = New System.Windows.Forms.Button()
        Me.btnAdd0 = New System.Windows.Forms.Button()
        Me.btnEdit0 = New System.Windows.Forms.Button()
        Me.lvEducation = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtLevel = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtDiplom = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtProfession = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtSchool = New System.Windows.Forms.TextBox()
        Me.txtListener = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkAccept0 = New System.Windows.Forms.CheckBox()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(129, 448)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(91, 25)
        Me.btnSave.TabIndex = 236
        Me.btnSave.Text = "Хадгал"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCheck
        '
        Me.btnCheck.Location = New System.Drawing.Point(592, 88)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Size = New System.Drawing.Size(87, 25)
        Me.btnCheck.TabIndex = 240
        Me.btnCheck.Text = "Шалгах"
        Me.btnCheck.UseVisualStyleBackColor = True
        '
        'btnDelete0
        '
        Me.btnDelete0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete0.Location = New System.Drawing.Point(901, 448)
        Me.btnDelete0.Name = "btnDelete0"
        Me.btnDelete0.Size = New System.Drawing.Size(75, 25)
        Me.btnDelete0.TabIndex = 243
        Me.btnDelete0.Text = "Устгах"
        Me.btnDelete0.UseVisualStyleBackColor = True
        '
        'btnAdd0
        '
        Me.btnAdd0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd0.Location = New System.Drawing.Point(1063, 448)
        Me.btnAdd0.Name = "btnAdd0"
        Me.btnAdd0.Size = New System.Drawing.Size(75, 25)
        Me.btnAdd0.TabIndex = 245
        Me.btnAdd0.Text = "Нэмэх ..."
        Me.btnAdd0.UseVisualStyleBackColor = True
        '
        'btnEdit0
        '
        Me.btnEdit0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEdit0.Location = New System.Drawing.Point(982, 448)
        Me.btnEdit0.Name = "btnEdit0"
        Me.btnEdit0.Size = New System.Drawing.Size(75, 25)
        Me.btnEdit0.TabIndex = 244
        Me.btnEdit0.Text = "Засах ..."
        Me.btnEdit0.UseVisualStyleBackColor = True
        '
        'lvEducation
        '
        Me.lvEducation.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvEducation.AllowColumnReorder = True
        Me.lvEducation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvEducation.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader13, Me.ColumnHeader8, Me.ColumnHeader2, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader14})
        Me.lvEducation.FullRowSelect = True
        Me.lvEducation.GridLines = True
        Me.lvEducation.HideSelection = False
        Me.lvEducation.Location = New System.Drawing.Point(129, 184)
        Me.lvEducation.Name = "lvEducation"
        Me.lvEducation.Size = New System.Drawing.Size(1009, 258)
        Me.lvEducation.TabIndex = 242
        Me.lvEducation.UseCompatibleStateImageBehavior = False
        Me.lvEducation.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "№"
        Me.ColumnHeader1.Width = 34
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Сургуулийн нэр"
        Me.ColumnHeader3.Width = 233
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Элссэн"
        Me.ColumnHeader13.Width = 83
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Төгссөн"
        Me.ColumnHeader8.Width = 81
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Мэргэжил"
        Me.ColumnHeader2.Width = 115
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Үнэлгээ"
        Me.ColumnHeader10.Width = 57
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Дипломын дугаар"
        Me.ColumnHeader11.Width = 122
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Тайлбар"
        Me.ColumnHeader14.Width = 75
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(84, 123)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 17)
        Me.Label12.TabIndex = 249
        Me.Label12.Text = "Зэрэг:"
        '
        'txtLevel
        '
        Me.txtLevel.Location = New System.Drawing.Point(129, 119)
        Me.txtLevel.Name = "txtLevel"
        Me.txtLevel.Size = New System.Drawing.Size(456, 25)
        Me.txtLevel.TabIndex = 241
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 17)
        Me.Label11.TabIndex = 248
        Me.Label11.Text = "Дипломын дугаар:"
        '
        'txtDiplom
        '
        Me.txtDiplom.Location = New System.Drawing.Point(129, 88)
        Me.txtDiplom.Name = "txtDiplom"
        Me.txtDiplom.Size = New System.Drawing.Size(456, 25)
        Me.txtDiplom.TabIndex = 239
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(56, 61)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 17)
        Me.Label10.TabIndex = 247
        Me.Label10.Text = "Мэргэжил:"
        '
        'txtProfession
        '
        Me.txtProfession.Location = New System.Drawing.Point(129, 57)
        Me.txtProfession.Name = "txtProfession"
        Me.txtProfession.Size = New System.Drawing.Size(456, 25)
        Me.txtProfession.TabIndex = 238
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 17)
        Me.Label9.TabIndex = 246
        Me.Label9.Text = "Төгссөн сургууль:"
        '
        'txtSchool
        '
        Me.txtSchool.Location = New System.Drawing.Point(129, 26)
        Me.txtSchool.Name = "txtSchool"
        Me.txtSchool.Size = New System.Drawing.Size(456, 25)
        Me.txtSchool.TabIndex = 237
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(132, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 17)
        Me.Label1.TabIndex = 283
        Me.Label1.Text = "Үндсэн мэргэжилийн мэдээлэл"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(132, 165)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(146, 17)
        Me.Label2.TabIndex = 284
        Me.Label2.Text = "Суралцсан сургуулиуд"
        '
        'chkAccept0
        '
        Me.chkAccept0.AutoSize = True
        Me.chkAccept0.Location = New System.Drawing.Point(129, 612)
        Me.chkAccept0.Name = "chkAccept0"
        Me.chkAccept0.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept0.TabIndex = 440
        Me.chkAccept0.Text = "Зөвшөөрсөн"
        Me.chkAccept0.UseVisualStyleBackColor = True
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(129, 497)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ReadOnly = True
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(456, 109)
        Me.txtNote.TabIndex = 441
        '
        'fEducation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1150, 754)
        Me.Controls.Add(Me.txtNote)
        Me.Controls.Add(Me.chkAccept0)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtListener)
        Me.Controls.Add(Me.btnCheck)
        Me.Controls.Add(Me.btnDelete0)
        Me.Controls.Add(Me.btnAdd0)
        Me.Controls.Add(Me.btnEdit0)
        Me.Controls.Add(Me.lvEducation)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtLevel)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtDiplom)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtProfession)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtSchool)
        Me.Controls.Add(Me.btnSave)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "fEducation"
        Me.Text = "fEducation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnSave As Button
    Friend WithEvents btnCheck As Button
    Friend WithEvents btnDelete0 As Button
    Friend WithEvents btnAdd0 As Button
    Friend WithEvents btnEdit0 As Button
    Friend WithEvents lvEducation As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader13 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader10 As ColumnHeader
    Friend WithEvents ColumnHeader11 As ColumnHeader
    Friend WithEvents ColumnHeader14 As ColumnHeader
    Friend WithEvents Label12 As Label
    Friend WithEvents txtLevel As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtDiplom As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtProfession As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtSchool As TextBox
    Friend WithEvents txtListener As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents chkAccept0 As CheckBox
    Friend WithEvents txtNote As TextBox
End Class
