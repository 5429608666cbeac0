Option Strict Off
Option Explicit On

Partial Class DemoForm
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

	Public Sub New()
		MyBase.New()

		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub

	'フォームは、コンポーネント一覧をクリーンアップするために Dispose をオーバーライドします。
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

	Friend WithEvents Label101 As System.Windows.Forms.Label
	Friend WithEvents Panel101 As System.Windows.Forms.Panel
	Friend WithEvents Panel102 As System.Windows.Forms.Panel
	Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents LinkLabel12 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabel11 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabel13 As System.Windows.Forms.LinkLabel
	Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Button102 As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DemoForm))
        Me.Button101 = New System.Windows.Forms.Button
        Me.Label101 = New System.Windows.Forms.Label
        Me.Panel101 = New System.Windows.Forms.Panel
        Me.Panel102 = New System.Windows.Forms.Panel
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel
        Me.Label3 = New System.Windows.Forms.Label
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.LinkLabel12 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel13 = New System.Windows.Forms.LinkLabel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Button102 = New System.Windows.Forms.Button
        Me.Panel101.SuspendLayout()
        Me.Panel102.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button101
        '
        Me.Button101.BackColor = System.Drawing.SystemColors.Control
        Me.Button101.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button101.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button101.Location = New System.Drawing.Point(848, 24)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(72, 32)
        Me.Button101.TabIndex = 0
        Me.Button101.TabStop = False
        Me.Button101.Text = "戻る"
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
        Me.Label101.Size = New System.Drawing.Size(256, 48)
        Me.Label101.TabIndex = 1
        Me.Label101.Text = "操作デモ"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel101
        '
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel101.Controls.Add(Me.Panel102)
        Me.Panel101.Location = New System.Drawing.Point(16, 80)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(928, 512)
        Me.Panel101.TabIndex = 0
        '
        'Panel102
        '
        Me.Panel102.Controls.Add(Me.LinkLabel4)
        Me.Panel102.Controls.Add(Me.LinkLabel3)
        Me.Panel102.Controls.Add(Me.LinkLabel2)
        Me.Panel102.Controls.Add(Me.Label1)
        Me.Panel102.Controls.Add(Me.LinkLabel1)
        Me.Panel102.Controls.Add(Me.LinkLabel6)
        Me.Panel102.Controls.Add(Me.LinkLabel7)
        Me.Panel102.Controls.Add(Me.LinkLabel8)
        Me.Panel102.Controls.Add(Me.LinkLabel5)
        Me.Panel102.Controls.Add(Me.Label2)
        Me.Panel102.Controls.Add(Me.LinkLabel9)
        Me.Panel102.Controls.Add(Me.Label3)
        Me.Panel102.Controls.Add(Me.LinkLabel10)
        Me.Panel102.Controls.Add(Me.Label4)
        Me.Panel102.Controls.Add(Me.LinkLabel12)
        Me.Panel102.Controls.Add(Me.LinkLabel11)
        Me.Panel102.Controls.Add(Me.LinkLabel13)
        Me.Panel102.Location = New System.Drawing.Point(154, 30)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(616, 448)
        Me.Panel102.TabIndex = 0
        '
        'LinkLabel4
        '
        Me.LinkLabel4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel4.Location = New System.Drawing.Point(88, 96)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(352, 23)
        Me.LinkLabel4.TabIndex = 104
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "ヘルパー員別実績入力例"
        Me.LinkLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel3
        '
        Me.LinkLabel3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(88, 76)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(352, 23)
        Me.LinkLabel3.TabIndex = 103
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "ヘルパー員予定入力例（ヘルパー員予定表参照入力）"
        Me.LinkLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(88, 56)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(352, 23)
        Me.LinkLabel2.TabIndex = 102
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "ヘルパー員予定入力例"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(56, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "●日常データ管理"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(88, 36)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(352, 23)
        Me.LinkLabel1.TabIndex = 101
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "利用者予定入力（行の追加例）"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel6
        '
        Me.LinkLabel6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel6.Location = New System.Drawing.Point(88, 166)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(352, 23)
        Me.LinkLabel6.TabIndex = 106
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "勤務形態一覧表・提出用の印刷例"
        Me.LinkLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel7
        '
        Me.LinkLabel7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel7.Location = New System.Drawing.Point(88, 186)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(352, 23)
        Me.LinkLabel7.TabIndex = 107
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "ヘルパー員月間予定表の印刷例"
        Me.LinkLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel8
        '
        Me.LinkLabel8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel8.Location = New System.Drawing.Point(88, 206)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(352, 23)
        Me.LinkLabel8.TabIndex = 108
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "ヘルパー員月間勤務割表の印刷例"
        Me.LinkLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel5
        '
        Me.LinkLabel5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel5.Location = New System.Drawing.Point(88, 146)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(352, 23)
        Me.LinkLabel5.TabIndex = 105
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "サービス利用票の印刷例"
        Me.LinkLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(56, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "●各種資料印刷（プレビュー）"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel9
        '
        Me.LinkLabel9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel9.Location = New System.Drawing.Point(88, 256)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(352, 23)
        Me.LinkLabel9.TabIndex = 109
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "請求書の印刷例（プレビュー）"
        Me.LinkLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(56, 236)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "●請求処理"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel10
        '
        Me.LinkLabel10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel10.Location = New System.Drawing.Point(88, 306)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(352, 23)
        Me.LinkLabel10.TabIndex = 110
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "利用者管理データの編集例"
        Me.LinkLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(56, 286)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "●マスターデータ管理"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel12
        '
        Me.LinkLabel12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel12.Location = New System.Drawing.Point(88, 346)
        Me.LinkLabel12.Name = "LinkLabel12"
        Me.LinkLabel12.Size = New System.Drawing.Size(352, 23)
        Me.LinkLabel12.TabIndex = 112
        Me.LinkLabel12.TabStop = True
        Me.LinkLabel12.Text = "祝祭日データの入力例"
        Me.LinkLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel11
        '
        Me.LinkLabel11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel11.Location = New System.Drawing.Point(88, 326)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(352, 23)
        Me.LinkLabel11.TabIndex = 111
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "ヘルパー員管理データの編集例"
        Me.LinkLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel13
        '
        Me.LinkLabel13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel13.Location = New System.Drawing.Point(56, 376)
        Me.LinkLabel13.Name = "LinkLabel13"
        Me.LinkLabel13.Size = New System.Drawing.Size(352, 23)
        Me.LinkLabel13.TabIndex = 113
        Me.LinkLabel13.TabStop = True
        Me.LinkLabel13.Text = "●データバックアップ"
        Me.LinkLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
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
        'DemoForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(962, 607)
        Me.Controls.Add(Me.Button102)
        Me.Controls.Add(Me.Panel101)
        Me.Controls.Add(Me.Button101)
        Me.Controls.Add(Me.Label101)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DemoForm"
        Me.Panel101.ResumeLayout(False)
        Me.Panel102.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
