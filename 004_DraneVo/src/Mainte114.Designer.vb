<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mainte114
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel101 As System.Windows.Forms.Panel
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents LabelMsg As System.Windows.Forms.Label
    Friend WithEvents Edit105 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit104 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit103 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit102 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit101 As GrapeCity.Win.Input.Edit
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Mainte114))
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel101 = New System.Windows.Forms.Panel()
        Me.Edit105 = New GrapeCity.Win.Input.Edit()
        Me.Edit104 = New GrapeCity.Win.Input.Edit()
        Me.Edit103 = New GrapeCity.Win.Input.Edit()
        Me.Edit102 = New GrapeCity.Win.Input.Edit()
        Me.Edit101 = New GrapeCity.Win.Input.Edit()
        Me.LabelMsg = New System.Windows.Forms.Label()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Panel101.SuspendLayout()
        CType(Me.Edit105, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit101, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.Label102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label102.Location = New System.Drawing.Point(292, 144)
        Me.Label102.Name = "Label102"
        Me.HelpProvider1.SetShowHelp(Me.Label102, False)
        Me.Label102.Size = New System.Drawing.Size(17, 22)
        Me.Label102.TabIndex = 0
        Me.Label102.Text = "-"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.Label103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label103.Location = New System.Drawing.Point(388, 144)
        Me.Label103.Name = "Label103"
        Me.HelpProvider1.SetShowHelp(Me.Label103, False)
        Me.Label103.Size = New System.Drawing.Size(17, 22)
        Me.Label103.TabIndex = 0
        Me.Label103.Text = "-"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.Label104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label104.Location = New System.Drawing.Point(484, 144)
        Me.Label104.Name = "Label104"
        Me.HelpProvider1.SetShowHelp(Me.Label104, False)
        Me.Label104.Size = New System.Drawing.Size(17, 22)
        Me.Label104.TabIndex = 0
        Me.Label104.Text = "-"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.Label105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label105.Location = New System.Drawing.Point(580, 144)
        Me.Label105.Name = "Label105"
        Me.HelpProvider1.SetShowHelp(Me.Label105, False)
        Me.Label105.Size = New System.Drawing.Size(17, 22)
        Me.Label105.TabIndex = 0
        Me.Label105.Text = "-"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button101
        '
        Me.Button101.BackColor = System.Drawing.SystemColors.Control
        Me.Button101.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button101.Location = New System.Drawing.Point(720, 144)
        Me.Button101.Name = "Button101"
        Me.HelpProvider1.SetShowHelp(Me.Button101, False)
        Me.Button101.Size = New System.Drawing.Size(72, 32)
        Me.Button101.TabIndex = 0
        Me.Button101.TabStop = False
        Me.Button101.Text = "確定"
        '
        'Panel101
        '
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel101.Controls.Add(Me.Edit105)
        Me.Panel101.Controls.Add(Me.Edit104)
        Me.Panel101.Controls.Add(Me.Edit103)
        Me.Panel101.Controls.Add(Me.Edit102)
        Me.Panel101.Controls.Add(Me.Edit101)
        Me.Panel101.Controls.Add(Me.LabelMsg)
        Me.Panel101.Controls.Add(Me.Button101)
        Me.Panel101.Controls.Add(Me.Label105)
        Me.Panel101.Controls.Add(Me.Label104)
        Me.Panel101.Controls.Add(Me.Label103)
        Me.Panel101.Controls.Add(Me.Label102)
        Me.Panel101.Location = New System.Drawing.Point(16, 80)
        Me.Panel101.Name = "Panel101"
        Me.HelpProvider1.SetShowHelp(Me.Panel101, False)
        Me.Panel101.Size = New System.Drawing.Size(928, 512)
        Me.Panel101.TabIndex = 0
        '
        'Edit105
        '
        Me.Edit105.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.Edit105.CausesValidation = False
        Me.Edit105.ExitOnLastChar = True
        Me.Edit105.ExitOnLeftRightKey = GrapeCity.Win.Input.ExitOnLeftRightKey.Both
        Me.Edit105.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Edit105.Format = "A9"
        Me.Edit105.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Edit105.Location = New System.Drawing.Point(600, 144)
        Me.Edit105.MaxLength = 5
        Me.Edit105.Name = "Edit105"
        Me.HelpProvider1.SetShowHelp(Me.Edit105, False)
        Me.Edit105.Size = New System.Drawing.Size(72, 23)
        Me.Edit105.TabIndex = 105
        Me.Edit105.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Edit105.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'Edit104
        '
        Me.Edit104.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.Edit104.CausesValidation = False
        Me.Edit104.ExitOnLastChar = True
        Me.Edit104.ExitOnLeftRightKey = GrapeCity.Win.Input.ExitOnLeftRightKey.Both
        Me.Edit104.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Edit104.Format = "A9"
        Me.Edit104.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Edit104.Location = New System.Drawing.Point(504, 144)
        Me.Edit104.MaxLength = 5
        Me.Edit104.Name = "Edit104"
        Me.HelpProvider1.SetShowHelp(Me.Edit104, False)
        Me.Edit104.Size = New System.Drawing.Size(72, 23)
        Me.Edit104.TabIndex = 104
        Me.Edit104.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Edit104.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'Edit103
        '
        Me.Edit103.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.Edit103.CausesValidation = False
        Me.Edit103.ExitOnLastChar = True
        Me.Edit103.ExitOnLeftRightKey = GrapeCity.Win.Input.ExitOnLeftRightKey.Both
        Me.Edit103.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Edit103.Format = "A9"
        Me.Edit103.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Edit103.Location = New System.Drawing.Point(408, 144)
        Me.Edit103.MaxLength = 5
        Me.Edit103.Name = "Edit103"
        Me.HelpProvider1.SetShowHelp(Me.Edit103, False)
        Me.Edit103.Size = New System.Drawing.Size(72, 23)
        Me.Edit103.TabIndex = 103
        Me.Edit103.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Edit103.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'Edit102
        '
        Me.Edit102.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.Edit102.CausesValidation = False
        Me.Edit102.ExitOnLastChar = True
        Me.Edit102.ExitOnLeftRightKey = GrapeCity.Win.Input.ExitOnLeftRightKey.Both
        Me.Edit102.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Edit102.Format = "A9"
        Me.Edit102.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Edit102.Location = New System.Drawing.Point(312, 144)
        Me.Edit102.MaxLength = 5
        Me.Edit102.Name = "Edit102"
        Me.HelpProvider1.SetShowHelp(Me.Edit102, False)
        Me.Edit102.Size = New System.Drawing.Size(72, 23)
        Me.Edit102.TabIndex = 102
        Me.Edit102.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Edit102.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'Edit101
        '
        Me.Edit101.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.Edit101.CausesValidation = False
        Me.Edit101.ExitOnLastChar = True
        Me.Edit101.ExitOnLeftRightKey = GrapeCity.Win.Input.ExitOnLeftRightKey.Both
        Me.Edit101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Edit101.Format = "A9"
        Me.Edit101.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Edit101.Location = New System.Drawing.Point(224, 144)
        Me.Edit101.MaxLength = 4
        Me.Edit101.Name = "Edit101"
        Me.HelpProvider1.SetShowHelp(Me.Edit101, False)
        Me.Edit101.Size = New System.Drawing.Size(64, 23)
        Me.Edit101.TabIndex = 101
        Me.Edit101.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Edit101.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'LabelMsg
        '
        Me.LabelMsg.AutoSize = True
        Me.LabelMsg.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.LabelMsg.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelMsg.Location = New System.Drawing.Point(256, 88)
        Me.LabelMsg.Name = "LabelMsg"
        Me.HelpProvider1.SetShowHelp(Me.LabelMsg, False)
        Me.LabelMsg.Size = New System.Drawing.Size(0, 19)
        Me.LabelMsg.TabIndex = 0
        '
        'Button102
        '
        Me.Button102.BackColor = System.Drawing.SystemColors.Control
        Me.Button102.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button102.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button102.Location = New System.Drawing.Point(848, 24)
        Me.Button102.Name = "Button102"
        Me.HelpProvider1.SetShowHelp(Me.Button102, False)
        Me.Button102.Size = New System.Drawing.Size(72, 32)
        Me.Button102.TabIndex = 0
        Me.Button102.TabStop = False
        Me.Button102.Text = "中止"
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.Teal
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label101.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Italic)
        Me.Label101.ForeColor = System.Drawing.Color.White
        Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label101.Location = New System.Drawing.Point(40, 16)
        Me.Label101.Name = "Label101"
        Me.HelpProvider1.SetShowHelp(Me.Label101, False)
        Me.Label101.Size = New System.Drawing.Size(256, 48)
        Me.Label101.TabIndex = 0
        Me.Label101.Text = "ライセンスキー入力"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button103
        '
        Me.Button103.BackColor = System.Drawing.SystemColors.Control
        Me.Button103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button103.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button103.Location = New System.Drawing.Point(760, 24)
        Me.Button103.Name = "Button103"
        Me.HelpProvider1.SetShowHelp(Me.Button103, False)
        Me.Button103.Size = New System.Drawing.Size(72, 32)
        Me.Button103.TabIndex = 0
        Me.Button103.TabStop = False
        Me.Button103.Text = "ヘルプ"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
        '
        'Mainte114
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(962, 607)
        Me.Controls.Add(Me.Button102)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Panel101)
        Me.Controls.Add(Me.Button103)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me, "DraneVo.chm")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Mainte114"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel101.ResumeLayout(False)
        CType(Me.Edit105, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit101, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
