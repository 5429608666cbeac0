Option Strict Off
Option Explicit On
Partial Class InpPW
#Region "Windows フォーム デザイナで生成されたコード "
	
	'Windows フォーム デザイナから生成された場合、この呼び出しが必要です。
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Friend WithEvents Button102 As System.Windows.Forms.Button
	Friend WithEvents Button101 As System.Windows.Forms.Button
	Friend WithEvents Label101 As System.Windows.Forms.Label
	Friend WithEvents Edit101 As GrapeCity.Win.Input.Edit
	Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
           Me.Label101 = New System.Windows.Forms.Label()
           Me.Button102 = New System.Windows.Forms.Button()
           Me.Button101 = New System.Windows.Forms.Button()
           Me.Edit101 = New GrapeCity.Win.Input.Edit()
           Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
           CType(Me.Edit101, System.ComponentModel.ISupportInitialize).BeginInit()
           Me.SuspendLayout()
           '
           'Label101
           '
           Me.Label101.BackColor = System.Drawing.SystemColors.Control
           Me.Label101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
           Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
           Me.Label101.Location = New System.Drawing.Point(16, 24)
           Me.Label101.Name = "Label101"
           Me.HelpProvider1.SetShowHelp(Me.Label101, False)
           Me.Label101.Size = New System.Drawing.Size(88, 26)
           Me.Label101.TabIndex = 0
           Me.Label101.Text = "パスワード："
           Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
           '
           'Button102
           '
           Me.Button102.BackColor = System.Drawing.SystemColors.Control
           Me.Button102.Cursor = System.Windows.Forms.Cursors.Hand
           Me.Button102.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
           Me.Button102.ImeMode = System.Windows.Forms.ImeMode.NoControl
           Me.Button102.Location = New System.Drawing.Point(128, 72)
           Me.Button102.Name = "Button102"
           Me.HelpProvider1.SetShowHelp(Me.Button102, False)
           Me.Button102.Size = New System.Drawing.Size(72, 32)
           Me.Button102.TabIndex = 105
           Me.Button102.TabStop = False
           Me.Button102.Text = "中止"
           '
           'Button101
           '
           Me.Button101.BackColor = System.Drawing.SystemColors.Control
           Me.Button101.Cursor = System.Windows.Forms.Cursors.Hand
           Me.Button101.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
           Me.Button101.ImeMode = System.Windows.Forms.ImeMode.NoControl
           Me.Button101.Location = New System.Drawing.Point(40, 72)
           Me.Button101.Name = "Button101"
           Me.HelpProvider1.SetShowHelp(Me.Button101, False)
           Me.Button101.Size = New System.Drawing.Size(72, 32)
           Me.Button101.TabIndex = 104
           Me.Button101.TabStop = False
           Me.Button101.Text = "ＯＫ"
           '
           'Edit101
           '
           Me.Edit101.Font = New System.Drawing.Font("MS UI Gothic", 15.75!)
           Me.Edit101.ImeMode = System.Windows.Forms.ImeMode.Off
           Me.Edit101.Location = New System.Drawing.Point(104, 24)
           Me.Edit101.MaxLength = 8
           Me.Edit101.Name = "Edit101"
           Me.Edit101.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
           Me.HelpProvider1.SetShowHelp(Me.Edit101, False)
           Me.Edit101.Size = New System.Drawing.Size(96, 28)
           Me.Edit101.TabIndex = 101
           Me.Edit101.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
           Me.Edit101.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
           '
           'HelpProvider1
           '
           Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
           '
           'InpPW
           '
           Me.AutoScaleBaseSize = New System.Drawing.Size(7, 16)
           Me.ClientSize = New System.Drawing.Size(226, 119)
           Me.Controls.Add(Me.Edit101)
           Me.Controls.Add(Me.Button102)
           Me.Controls.Add(Me.Button101)
           Me.Controls.Add(Me.Label101)
           Me.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
           Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
           Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
           Me.HelpProvider1.SetHelpString(Me, "DraneVo.chm")
           Me.MaximizeBox = False
           Me.Name = "InpPW"
           Me.HelpProvider1.SetShowHelp(Me, True)
           Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
           Me.Text = "パスワード"
           CType(Me.Edit101, System.ComponentModel.ISupportInitialize).EndInit()
           Me.ResumeLayout(False)

       End Sub
#End Region
End Class
