<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fExperience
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
        Me.btnDelete0 = New System.Windows.Forms.Button()
        Me.btnAdd0 = New System.Windows.Forms.Button()
        Me.btnEdit0 = New System.Windows.Forms.Button()
        Me.lvExperience = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtPosition = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtOrganization = New System.Windows.Forms.TextBox()
        Me.txtListener = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.chkAccept0 = New System.Windows.Forms.CheckBox()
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
        'lvExperience
        '
        Me.lvExperience.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvExperience.AllowColumnReorder = True
        Me.lvExperience.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvExperience.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader9, Me.ColumnHeader12})
        Me.lvExperience.FullRowSelect = True
        Me.lvExperience.GridLines = True
        Me.lvExperience.HideSelection = False
        Me.lvExperience.Location = New System.Drawing.Point(129, 144)
        Me.lvExperience.Name = "lvExperience"
        Me.lvExperience.Size = New System.Drawing.Size(1009, 298)
        Me.lvExperience.TabIndex = 250
        Me.lvExperience.UseCompatibleStateImageBehavior = False
        Me.lvExperience.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "№"
        Me.ColumnHeader4.Width = 35
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Байгууллага"
        Me.ColumnHeader5.Width = 271
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Албан тушаал"
        Me.ColumnHeader6.Width = 179
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Ажилд орсон"
        Me.ColumnHeader7.Width = 95
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Гарсан он"
        Me.ColumnHeader9.Width = 90
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Гарсан шалтгаан"
        Me.ColumnHeader12.Width = 126
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(32, 61)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 17)
        Me.Label16.TabIndex = 254
        Me.Label16.Text = "Албан тушаал:"
        '
        'txtPosition
        '
        Me.txtPosition.Location = New System.Drawing.Point(129, 57)
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.Size = New System.Drawing.Size(456, 25)
        Me.txtPosition.TabIndex = 252
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(45, 30)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 17)
        Me.Label17.TabIndex = 253
        Me.Label17.Text = "Байгууллага:"
        '
        'txtOrganization
        '
        Me.txtOrganization.Location = New System.Drawing.Point(129, 26)
        Me.txtOrganization.Name = "txtOrganization"
        Me.txtOrganization.Size = New System.Drawing.Size(456, 25)
        Me.txtOrganization.TabIndex = 251
        '
        'txtListener
        '
        Me.txtListener.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtListener.Location = New System.Drawing.Point(12, 717)
        Me.txtListener.Name = "txtListener"
        Me.txtListener.Size = New System.Drawing.Size(100, 25)
        Me.txtListener.TabIndex = 283
        Me.txtListener.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(132, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 17)
        Me.Label1.TabIndex = 284
        Me.Label1.Text = "Одоо ажиллаж байгаа"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(43, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 17)
        Me.Label2.TabIndex = 286
        Me.Label2.Text = "Хэзээ орсон:"
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(129, 88)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(456, 25)
        Me.txtDate.TabIndex = 285
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(132, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(206, 17)
        Me.Label3.TabIndex = 287
        Me.Label3.Text = "Ажиллаж байсан байгууллагууд"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(129, 499)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ReadOnly = True
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(456, 109)
        Me.txtNote.TabIndex = 443
        '
        'chkAccept0
        '
        Me.chkAccept0.AutoSize = True
        Me.chkAccept0.Location = New System.Drawing.Point(129, 614)
        Me.chkAccept0.Name = "chkAccept0"
        Me.chkAccept0.Size = New System.Drawing.Size(105, 21)
        Me.chkAccept0.TabIndex = 442
        Me.chkAccept0.Text = "Зөвшөөрсөн"
        Me.chkAccept0.UseVisualStyleBackColor = True
        '
        'fExperience
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1150, 754)
        Me.Controls.Add(Me.txtNote)
        Me.Controls.Add(Me.chkAccept0)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtListener)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtPosition)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtOrganization)
        Me.Controls.Add(Me.lvExperience)
        Me.Controls.Add(Me.btnDelete0)
        Me.Controls.Add(Me.btnAdd0)
        Me.Controls.Add(Me.btnEdit0)
        Me.Controls.Add(Me.btnSave)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "fExperience"
        Me.Text = "fExperience"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSave As Button
    Friend WithEvents btnDelete0 As Button
    Friend WithEvents btnAdd0 As Button
    Friend WithEvents btnEdit0 As Button
    Friend WithEvents lvExperience As ListView
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents ColumnHeader12 As ColumnHeader
    Friend WithEvents Label16 As Label
    Friend WithEvents txtPosition As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents txtOrganization As TextBox
    Friend WithEvents txtListener As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtDate As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtNote As TextBox
    Friend WithEvents chkAccept0 As CheckBox
End Class
