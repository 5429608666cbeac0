Partial Public Class InpPW
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextBox101 As System.Windows.Forms.TextBox
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Label101 As System.Windows.Forms.Label
    '注: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TextBox101 = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TextBox101
        '
        Me.TextBox101.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!)
        Me.TextBox101.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox101.Location = New System.Drawing.Point(104, 24)
        Me.TextBox101.MaxLength = 8
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox101.Size = New System.Drawing.Size(96, 28)
        Me.TextBox101.TabIndex = 101
        Me.TextBox101.Text = ""
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.SystemColors.Control
        Me.Label101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label101.Location = New System.Drawing.Point(16, 24)
        Me.Label101.Name = "Label101"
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
        Me.Button101.Size = New System.Drawing.Size(72, 32)
        Me.Button101.TabIndex = 104
        Me.Button101.TabStop = False
        Me.Button101.Text = "ＯＫ"
        '
        'InpPW
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 16)
        Me.ClientSize = New System.Drawing.Size(226, 119)
        Me.Controls.Add(Me.Button102)
        Me.Controls.Add(Me.Button101)
        Me.Controls.Add(Me.TextBox101)
        Me.Controls.Add(Me.Label101)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MaximizeBox = False
        Me.Name = "InpPW"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "パスワード"
        Me.ResumeLayout(False)

    End Sub

End Class
