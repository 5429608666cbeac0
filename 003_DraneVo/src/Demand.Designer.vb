<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Demand
#Region "Windows フォーム デザイナで生成されたコード "

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub

	'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Panel101 As System.Windows.Forms.Panel
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
	'メモ: 以下のプロシージャは、Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Demand))
        Me.Label101 = New System.Windows.Forms.Label
        Me.Button104 = New System.Windows.Forms.Button
        Me.Panel101 = New System.Windows.Forms.Panel
        Me.Button101 = New System.Windows.Forms.Button
        Me.Button102 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button103 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Panel101.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Label101.Text = "請求処理"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button104
        '
        Me.Button104.BackColor = System.Drawing.SystemColors.Control
        Me.Button104.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button104.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button104.Location = New System.Drawing.Point(848, 24)
        Me.Button104.Name = "Button104"
        Me.HelpProvider1.SetShowHelp(Me.Button104, False)
        Me.Button104.Size = New System.Drawing.Size(72, 32)
        Me.Button104.TabIndex = 0
        Me.Button104.TabStop = False
        Me.Button104.Text = "戻る"
        '
        'Panel101
        '
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel101.Controls.Add(Me.Button101)
        Me.Panel101.Controls.Add(Me.Button102)
        Me.Panel101.Location = New System.Drawing.Point(16, 80)
        Me.Panel101.Name = "Panel101"
        Me.HelpProvider1.SetShowHelp(Me.Panel101, False)
        Me.Panel101.Size = New System.Drawing.Size(928, 512)
        Me.Panel101.TabIndex = 0
        '
        'Button101
        '
        Me.Button101.BackColor = System.Drawing.SystemColors.Control
        Me.Button101.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button101.Font = New System.Drawing.Font("MS UI Gothic", 20.25!)
        Me.Button101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button101.Location = New System.Drawing.Point(304, 176)
        Me.Button101.Name = "Button101"
        Me.HelpProvider1.SetShowHelp(Me.Button101, False)
        Me.Button101.Size = New System.Drawing.Size(304, 56)
        Me.Button101.TabIndex = 0
        Me.Button101.TabStop = False
        Me.Button101.Text = "請求書作成"
        '
        'Button102
        '
        Me.Button102.BackColor = System.Drawing.SystemColors.Control
        Me.Button102.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button102.Font = New System.Drawing.Font("MS UI Gothic", 20.25!)
        Me.Button102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button102.Location = New System.Drawing.Point(304, 272)
        Me.Button102.Name = "Button102"
        Me.HelpProvider1.SetShowHelp(Me.Button102, False)
        Me.Button102.Size = New System.Drawing.Size(304, 56)
        Me.Button102.TabIndex = 0
        Me.Button102.TabStop = False
        Me.Button102.Text = "領収書作成"
        '
        'Button103
        '
        Me.Button103.BackColor = System.Drawing.SystemColors.Control
        Me.Button103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button103.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button103.Location = New System.Drawing.Point(760, 24)
        Me.Button103.Name = "Button103"
        Me.HelpProvider1.SetShowHelp(Me.Button103, False)
        Me.Button103.Size = New System.Drawing.Size(72, 32)
        Me.Button103.TabIndex = 0
        Me.Button103.TabStop = False
        Me.Button103.Text = "ヘルプ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 20.25!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(384, 32)
        Me.Label1.Name = "Label1"
        Me.HelpProvider1.SetShowHelp(Me.Label1, False)
        Me.Label1.Size = New System.Drawing.Size(0, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(656, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.HelpProvider1.SetShowHelp(Me.PictureBox1, False)
        Me.PictureBox1.Size = New System.Drawing.Size(59, 18)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
        '
        'Demand
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(962, 607)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel101)
        Me.Controls.Add(Me.Button104)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Button103)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me, "DraneVo.chm")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MaximizeBox = False
        Me.Name = "Demand"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel101.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
