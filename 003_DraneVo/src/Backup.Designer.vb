Partial Class Backup
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents Edit1 As GrapeCity.Win.Input.Edit
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Backup))
        Me.Button103 = New System.Windows.Forms.Button
        Me.Label101 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Edit1 = New GrapeCity.Win.Input.Edit
        Me.Button104 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button102 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button101 = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Panel1.SuspendLayout()
        CType(Me.Edit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button103
        '
        Me.Button103.BackColor = System.Drawing.SystemColors.Control
        Me.Button103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button103.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button103.Location = New System.Drawing.Point(848, 24)
        Me.Button103.Name = "Button103"
        Me.HelpProvider1.SetShowHelp(Me.Button103, False)
        Me.Button103.Size = New System.Drawing.Size(72, 32)
        Me.Button103.TabIndex = 0
        Me.Button103.TabStop = False
        Me.Button103.Text = "戻る"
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
        Me.Label101.Text = "データバックアップ"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Edit1)
        Me.Panel1.Controls.Add(Me.Button104)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(16, 80)
        Me.Panel1.Name = "Panel1"
        Me.HelpProvider1.SetShowHelp(Me.Panel1, False)
        Me.Panel1.Size = New System.Drawing.Size(928, 512)
        Me.Panel1.TabIndex = 3
        '
        'Edit1
        '
        Me.Edit1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Edit1.Location = New System.Drawing.Point(80, 88)
        Me.Edit1.Name = "Edit1"
        Me.HelpProvider1.SetShowHelp(Me.Edit1, False)
        Me.Edit1.Size = New System.Drawing.Size(320, 24)
        Me.Edit1.TabIndex = 1
        Me.Edit1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.Edit1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'Button104
        '
        Me.Button104.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button104.Location = New System.Drawing.Point(400, 88)
        Me.Button104.Name = "Button104"
        Me.HelpProvider1.SetShowHelp(Me.Button104, False)
        Me.Button104.Size = New System.Drawing.Size(56, 24)
        Me.Button104.TabIndex = 0
        Me.Button104.TabStop = False
        Me.Button104.Text = "設定"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(64, 64)
        Me.Label2.Name = "Label2"
        Me.HelpProvider1.SetShowHelp(Me.Label2, False)
        Me.Label2.Size = New System.Drawing.Size(124, 19)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "保存先フォルダー："
        '
        'Button102
        '
        Me.Button102.BackColor = System.Drawing.SystemColors.Control
        Me.Button102.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button102.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button102.Location = New System.Drawing.Point(760, 24)
        Me.Button102.Name = "Button102"
        Me.HelpProvider1.SetShowHelp(Me.Button102, False)
        Me.Button102.Size = New System.Drawing.Size(72, 32)
        Me.Button102.TabIndex = 0
        Me.Button102.TabStop = False
        Me.Button102.Text = "ヘルプ"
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
        'Button101
        '
        Me.Button101.BackColor = System.Drawing.SystemColors.Control
        Me.Button101.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button101.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button101.Location = New System.Drawing.Point(672, 24)
        Me.Button101.Name = "Button101"
        Me.HelpProvider1.SetShowHelp(Me.Button101, False)
        Me.Button101.Size = New System.Drawing.Size(72, 32)
        Me.Button101.TabIndex = 0
        Me.Button101.TabStop = False
        Me.Button101.Text = "実行"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
        '
        'Backup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(962, 607)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button103)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Button102)
        Me.Controls.Add(Me.Button101)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MaximizeBox = False
        Me.Name = "Backup"
        Me.HelpProvider1.SetShowHelp(Me, False)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        CType(Me.Edit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
