Option Explicit On
Option Strict On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mainte03
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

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
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents Button105 As System.Windows.Forms.Button
    Friend WithEvents Button106 As System.Windows.Forms.Button
    Friend WithEvents Button107 As System.Windows.Forms.Button
    Friend WithEvents Button108 As System.Windows.Forms.Button
    Friend WithEvents Button109 As System.Windows.Forms.Button
    Friend WithEvents Button110 As System.Windows.Forms.Button
    Friend WithEvents Button114 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Edit102 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit103 As GrapeCity.Win.Input.Edit
    Friend WithEvents Mask104 As GrapeCity.Win.Input.Mask
    Friend WithEvents Edit105 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit106 As GrapeCity.Win.Input.Edit
    Friend WithEvents fg101 As C1.Win.C1FlexGrid.C1FlexGrid

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.Button105 = New System.Windows.Forms.Button()
        Me.Button106 = New System.Windows.Forms.Button()
        Me.Button107 = New System.Windows.Forms.Button()
        Me.Button108 = New System.Windows.Forms.Button()
        Me.Button109 = New System.Windows.Forms.Button()
        Me.Button110 = New System.Windows.Forms.Button()
        Me.Button111 = New System.Windows.Forms.Button()
        Me.Button112 = New System.Windows.Forms.Button()
        Me.Button113 = New System.Windows.Forms.Button()
        Me.Button114 = New System.Windows.Forms.Button()
        Me.RadioButton301 = New System.Windows.Forms.RadioButton()
        Me.RadioButton302 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Number101 = New GrapeCity.Win.Input.Number()
        Me.Edit102 = New GrapeCity.Win.Input.Edit()
        Me.Edit103 = New GrapeCity.Win.Input.Edit()
        Me.Mask104 = New GrapeCity.Win.Input.Mask()
        Me.Edit105 = New GrapeCity.Win.Input.Edit()
        Me.Edit106 = New GrapeCity.Win.Input.Edit()
        Me.Edit107 = New GrapeCity.Win.Input.Edit()
        Me.Edit108 = New GrapeCity.Win.Input.Edit()
        Me.Edit109 = New GrapeCity.Win.Input.Edit()
        Me.Panel201 = New System.Windows.Forms.Panel()
        Me.Button201 = New System.Windows.Forms.Button()
        Me.Button202 = New System.Windows.Forms.Button()
        Me.Button203 = New System.Windows.Forms.Button()
        Me.Button204 = New System.Windows.Forms.Button()
        Me.Button205 = New System.Windows.Forms.Button()
        Me.Button206 = New System.Windows.Forms.Button()
        Me.Button207 = New System.Windows.Forms.Button()
        Me.Button208 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Number201 = New GrapeCity.Win.Input.Number()
        Me.Number202 = New GrapeCity.Win.Input.Number()
        Me.Edit203 = New GrapeCity.Win.Input.Edit()
        Me.Edit204 = New GrapeCity.Win.Input.Edit()
        Me.fg201 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.fg101 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Number401 = New GrapeCity.Win.Input.Number()
        Me.Number402 = New GrapeCity.Win.Input.Number()
        Me.dsCompany = New DraneVo.dsCompany()
        Me.dsStaff = New DraneVo.dsStaff()
        Me.dsMail = New DraneVo.dsMail()
        Me.DataView101 = New System.Data.DataView()
        Me.DataView201 = New System.Data.DataView()
        Me.odaCompany = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.ocnCompany = New System.Data.OleDb.OleDbConnection()
        Me.odaStaff = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.ocnStaff = New System.Data.OleDb.OleDbConnection()
        Me.odaMail = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.ocnMail = New System.Data.OleDb.OleDbConnection()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Panel201.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.Teal
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label101.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Italic)
        Me.Label101.ForeColor = System.Drawing.Color.White
        Me.Label101.Location = New System.Drawing.Point(16, 16)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(320, 48)
        Me.Label101.TabIndex = 0
        Me.Label101.Text = "居宅介護支援事業所"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button101
        '
        Me.Button101.Location = New System.Drawing.Point(352, 16)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(40, 28)
        Me.Button101.TabIndex = 0
        Me.Button101.TabStop = False
        Me.Button101.Text = "◀"
        '
        'Button102
        '
        Me.Button102.Location = New System.Drawing.Point(396, 16)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(40, 28)
        Me.Button102.TabIndex = 0
        Me.Button102.TabStop = False
        Me.Button102.Text = "▶"
        '
        'Button103
        '
        Me.Button103.Location = New System.Drawing.Point(440, 16)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(44, 28)
        Me.Button103.TabIndex = 0
        Me.Button103.TabStop = False
        Me.Button103.Text = "◀◀"
        '
        'Button104
        '
        Me.Button104.Location = New System.Drawing.Point(488, 16)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(44, 28)
        Me.Button104.TabIndex = 0
        Me.Button104.TabStop = False
        Me.Button104.Text = "▶▶"
        '
        'Button105
        '
        Me.Button105.Location = New System.Drawing.Point(552, 16)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(64, 28)
        Me.Button105.TabIndex = 0
        Me.Button105.TabStop = False
        Me.Button105.Text = "新規"
        '
        'Button106
        '
        Me.Button106.Location = New System.Drawing.Point(620, 16)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(64, 28)
        Me.Button106.TabIndex = 0
        Me.Button106.TabStop = False
        Me.Button106.Text = "保存"
        '
        'Button107
        '
        Me.Button107.Location = New System.Drawing.Point(688, 16)
        Me.Button107.Name = "Button107"
        Me.Button107.Size = New System.Drawing.Size(64, 28)
        Me.Button107.TabIndex = 0
        Me.Button107.TabStop = False
        Me.Button107.Text = "削除"
        '
        'Button108
        '
        Me.Button108.Location = New System.Drawing.Point(756, 16)
        Me.Button108.Name = "Button108"
        Me.Button108.Size = New System.Drawing.Size(64, 28)
        Me.Button108.TabIndex = 0
        Me.Button108.TabStop = False
        Me.Button108.Text = "取消"
        '
        'Button111
        '
        Me.Button111.Location = New System.Drawing.Point(840, 16)
        Me.Button111.Name = "Button111"
        Me.Button111.Size = New System.Drawing.Size(72, 28)
        Me.Button111.TabIndex = 0
        Me.Button111.TabStop = False
        Me.Button111.Text = "ヘルプ"
        '
        'Button110
        '
        Me.Button110.Location = New System.Drawing.Point(916, 16)
        Me.Button110.Name = "Button110"
        Me.Button110.Size = New System.Drawing.Size(72, 28)
        Me.Button110.TabIndex = 0
        Me.Button110.TabStop = False
        Me.Button110.Text = "戻る"
        '
        'Button112
        '
        Me.Button112.Location = New System.Drawing.Point(352, 52)
        Me.Button112.Name = "Button112"
        Me.Button112.Size = New System.Drawing.Size(88, 28)
        Me.Button112.TabIndex = 0
        Me.Button112.TabStop = False
        Me.Button112.Text = "名前検索"
        '
        'Button113
        '
        Me.Button113.Location = New System.Drawing.Point(444, 52)
        Me.Button113.Name = "Button113"
        Me.Button113.Size = New System.Drawing.Size(88, 28)
        Me.Button113.TabIndex = 0
        Me.Button113.TabStop = False
        Me.Button113.Text = "カナ検索"
        '
        'RadioButton301
        '
        Me.RadioButton301.Location = New System.Drawing.Point(552, 52)
        Me.RadioButton301.Name = "RadioButton301"
        Me.RadioButton301.Size = New System.Drawing.Size(120, 28)
        Me.RadioButton301.TabIndex = 0
        Me.RadioButton301.TabStop = False
        Me.RadioButton301.Text = "あいうえお順"
        '
        'RadioButton302
        '
        Me.RadioButton302.Location = New System.Drawing.Point(676, 52)
        Me.RadioButton302.Name = "RadioButton302"
        Me.RadioButton302.Size = New System.Drawing.Size(88, 28)
        Me.RadioButton302.TabIndex = 0
        Me.RadioButton302.TabStop = False
        Me.RadioButton302.Text = "番号順"
        '
        'Button109
        '
        Me.Button109.Location = New System.Drawing.Point(800, 52)
        Me.Button109.Name = "Button109"
        Me.Button109.Size = New System.Drawing.Size(72, 28)
        Me.Button109.TabIndex = 0
        Me.Button109.TabStop = False
        Me.Button109.Text = "印刷"
        '
        'Button114
        '
        Me.Button114.Location = New System.Drawing.Point(876, 52)
        Me.Button114.Name = "Button114"
        Me.Button114.Size = New System.Drawing.Size(112, 28)
        Me.Button114.TabIndex = 0
        Me.Button114.TabStop = False
        Me.Button114.Text = "プレビュー"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(16, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "事業所番号"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(16, 124)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "事業所名"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(16, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "事業所カナ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(16, 180)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "郵便番号"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(16, 208)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "住所１"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(16, 236)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "住所２"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(16, 264)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "電話番号"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(16, 292)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "ＦＡＸ"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(16, 320)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "支援事業所番号"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Number101
        '
        Me.Number101.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "居宅支援事業所番号"))
        Me.Number101.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number101.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number101.Location = New System.Drawing.Point(140, 96)
        Me.Number101.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Number101.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number101.Name = "Number101"
        Me.Number101.Size = New System.Drawing.Size(64, 23)
        Me.Number101.TabIndex = 101
        Me.Number101.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number101.Value = Nothing
        '
        'Edit102
        '
        Me.Edit102.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "居宅支援事業所名"))
        Me.Edit102.Format = "ＺH"
        Me.Edit102.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Edit102.Location = New System.Drawing.Point(140, 124)
        Me.Edit102.MaxLength = 40
        Me.Edit102.Name = "Edit102"
        Me.Edit102.Size = New System.Drawing.Size(320, 23)
        Me.Edit102.TabIndex = 102
        '
        'Edit103
        '
        Me.Edit103.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "居宅支援事業所カナ"))
        Me.Edit103.Format = "K"
        Me.Edit103.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.Edit103.Location = New System.Drawing.Point(140, 152)
        Me.Edit103.MaxLength = 40
        Me.Edit103.Name = "Edit103"
        Me.Edit103.Size = New System.Drawing.Size(320, 23)
        Me.Edit103.TabIndex = 103
        '
        'Mask104
        '
        Me.Mask104.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "郵便番号"))
        Me.Mask104.Format = New GrapeCity.Win.Input.MaskFormat("\D{3}-\D{4}", "", "")
        Me.Mask104.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask104.Location = New System.Drawing.Point(140, 180)
        Me.Mask104.Name = "Mask104"
        Me.Mask104.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask104.Size = New System.Drawing.Size(96, 23)
        Me.Mask104.TabIndex = 104
        Me.Mask104.Value = ""
        '
        'Edit105
        '
        Me.Edit105.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "住所１"))
        Me.Edit105.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Edit105.Location = New System.Drawing.Point(140, 208)
        Me.Edit105.MaxLength = 40
        Me.Edit105.Name = "Edit105"
        Me.Edit105.Size = New System.Drawing.Size(320, 23)
        Me.Edit105.TabIndex = 105
        '
        'Edit106
        '
        Me.Edit106.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "住所２"))
        Me.Edit106.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Edit106.Location = New System.Drawing.Point(140, 236)
        Me.Edit106.MaxLength = 30
        Me.Edit106.Name = "Edit106"
        Me.Edit106.Size = New System.Drawing.Size(320, 23)
        Me.Edit106.TabIndex = 106
        '
        'Edit107
        '
        Me.Edit107.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "電話番号"))
        Me.Edit107.Format = "9#"
        Me.Edit107.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Edit107.Location = New System.Drawing.Point(140, 264)
        Me.Edit107.MaxLength = 15
        Me.Edit107.Name = "Edit107"
        Me.Edit107.Size = New System.Drawing.Size(160, 23)
        Me.Edit107.TabIndex = 107
        '
        'Edit108
        '
        Me.Edit108.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "ＦＡＸ"))
        Me.Edit108.Format = "9#"
        Me.Edit108.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Edit108.Location = New System.Drawing.Point(140, 292)
        Me.Edit108.MaxLength = 15
        Me.Edit108.Name = "Edit108"
        Me.Edit108.Size = New System.Drawing.Size(160, 23)
        Me.Edit108.TabIndex = 108
        '
        'Edit109
        '
        Me.Edit109.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "支援事業所番号"))
        Me.Edit109.Format = "A9"
        Me.Edit109.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Edit109.Location = New System.Drawing.Point(140, 320)
        Me.Edit109.MaxLength = 10
        Me.Edit109.Name = "Edit109"
        Me.Edit109.Size = New System.Drawing.Size(120, 23)
        Me.Edit109.TabIndex = 109
        '
        'Panel201
        '
        Me.Panel201.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel201.Controls.Add(Me.Button201)
        Me.Panel201.Controls.Add(Me.Button202)
        Me.Panel201.Controls.Add(Me.Button203)
        Me.Panel201.Controls.Add(Me.Button204)
        Me.Panel201.Controls.Add(Me.Button205)
        Me.Panel201.Controls.Add(Me.Button206)
        Me.Panel201.Controls.Add(Me.Button207)
        Me.Panel201.Controls.Add(Me.Button208)
        Me.Panel201.Controls.Add(Me.Label13)
        Me.Panel201.Controls.Add(Me.Number201)
        Me.Panel201.Controls.Add(Me.Label14)
        Me.Panel201.Controls.Add(Me.Number202)
        Me.Panel201.Controls.Add(Me.Label15)
        Me.Panel201.Controls.Add(Me.Edit203)
        Me.Panel201.Controls.Add(Me.Label16)
        Me.Panel201.Controls.Add(Me.Edit204)
        Me.Panel201.Controls.Add(Me.fg201)
        Me.Panel201.Location = New System.Drawing.Point(480, 96)
        Me.Panel201.Name = "Panel201"
        Me.Panel201.Size = New System.Drawing.Size(508, 252)
        Me.Panel201.TabIndex = 200
        '
        'Button201
        '
        Me.Button201.Location = New System.Drawing.Point(8, 8)
        Me.Button201.Name = "Button201"
        Me.Button201.Size = New System.Drawing.Size(40, 28)
        Me.Button201.TabIndex = 0
        Me.Button201.TabStop = False
        Me.Button201.Text = "◀"
        '
        'Button202
        '
        Me.Button202.Location = New System.Drawing.Point(52, 8)
        Me.Button202.Name = "Button202"
        Me.Button202.Size = New System.Drawing.Size(40, 28)
        Me.Button202.TabIndex = 0
        Me.Button202.TabStop = False
        Me.Button202.Text = "▶"
        '
        'Button203
        '
        Me.Button203.Location = New System.Drawing.Point(96, 8)
        Me.Button203.Name = "Button203"
        Me.Button203.Size = New System.Drawing.Size(44, 28)
        Me.Button203.TabIndex = 0
        Me.Button203.TabStop = False
        Me.Button203.Text = "◀◀"
        '
        'Button204
        '
        Me.Button204.Location = New System.Drawing.Point(144, 8)
        Me.Button204.Name = "Button204"
        Me.Button204.Size = New System.Drawing.Size(44, 28)
        Me.Button204.TabIndex = 0
        Me.Button204.TabStop = False
        Me.Button204.Text = "▶▶"
        '
        'Button205
        '
        Me.Button205.Location = New System.Drawing.Point(208, 8)
        Me.Button205.Name = "Button205"
        Me.Button205.Size = New System.Drawing.Size(64, 28)
        Me.Button205.TabIndex = 0
        Me.Button205.TabStop = False
        Me.Button205.Text = "新規"
        '
        'Button206
        '
        Me.Button206.Location = New System.Drawing.Point(276, 8)
        Me.Button206.Name = "Button206"
        Me.Button206.Size = New System.Drawing.Size(64, 28)
        Me.Button206.TabIndex = 0
        Me.Button206.TabStop = False
        Me.Button206.Text = "保存"
        '
        'Button207
        '
        Me.Button207.Location = New System.Drawing.Point(344, 8)
        Me.Button207.Name = "Button207"
        Me.Button207.Size = New System.Drawing.Size(64, 28)
        Me.Button207.TabIndex = 0
        Me.Button207.TabStop = False
        Me.Button207.Text = "削除"
        '
        'Button208
        '
        Me.Button208.Location = New System.Drawing.Point(412, 8)
        Me.Button208.Name = "Button208"
        Me.Button208.Size = New System.Drawing.Size(64, 28)
        Me.Button208.TabIndex = 0
        Me.Button208.TabStop = False
        Me.Button208.Text = "取消"
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(8, 44)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 23)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "事業所番号"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Number201
        '
        Me.Number201.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView201, "居宅支援事業所番号"))
        Me.Number201.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number201.Enabled = False
        Me.Number201.Location = New System.Drawing.Point(112, 44)
        Me.Number201.Name = "Number201"
        Me.Number201.Size = New System.Drawing.Size(64, 23)
        Me.Number201.TabIndex = 201
        Me.Number201.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number201.Value = Nothing
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Location = New System.Drawing.Point(208, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "社員番号"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Number202
        '
        Me.Number202.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView201, "番号"))
        Me.Number202.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number202.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number202.Location = New System.Drawing.Point(312, 44)
        Me.Number202.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Number202.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number202.Name = "Number202"
        Me.Number202.Size = New System.Drawing.Size(64, 23)
        Me.Number202.TabIndex = 202
        Me.Number202.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number202.Value = Nothing
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Location = New System.Drawing.Point(8, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 23)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "社員名"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit203
        '
        Me.Edit203.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView201, "社員名"))
        Me.Edit203.Format = "ＺH"
        Me.Edit203.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Edit203.Location = New System.Drawing.Point(112, 72)
        Me.Edit203.MaxLength = 20
        Me.Edit203.Name = "Edit203"
        Me.Edit203.Size = New System.Drawing.Size(240, 23)
        Me.Edit203.TabIndex = 203
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Location = New System.Drawing.Point(8, 100)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 23)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "社員カナ名"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit204
        '
        Me.Edit204.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView201, "社員カナ名"))
        Me.Edit204.Format = "K"
        Me.Edit204.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.Edit204.Location = New System.Drawing.Point(112, 100)
        Me.Edit204.MaxLength = 40
        Me.Edit204.Name = "Edit204"
        Me.Edit204.Size = New System.Drawing.Size(240, 23)
        Me.Edit204.TabIndex = 204
        '
        'fg201
        '
        Me.fg201.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.fg201.AllowEditing = False
        Me.fg201.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.fg201.ColumnInfo = "3,0,0,0,0,95,Columns:0{Name:""番号"";Caption:""社員番号"";DataType:System.Int16;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "1{Name:""社員名"";Caption:""社員名"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "2{Name:""社員カナ名"";Caption:""社員カナ名"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fg201.DataSource = Me.DataView201
        Me.fg201.Location = New System.Drawing.Point(8, 132)
        Me.fg201.Name = "fg201"
        Me.fg201.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fg201.Size = New System.Drawing.Size(488, 110)
        Me.fg201.TabIndex = 0
        Me.fg201.TabStop = False
        '
        'fg101
        '
        Me.fg101.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.fg101.AllowEditing = False
        Me.fg101.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.fg101.ColumnInfo = "9,0,0,0,0,95,Columns:0{Name:""居宅支援事業所番号"";Caption:""番号"";DataType:System.Int16;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "1{Name:""居宅支援事業所名"";Caption:""事業所名"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "2{Name:""居宅支援事業所カナ"";Caption:""事業所カナ"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "3{Name:""郵便番号"";Caption:""郵便番号"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "4{Name:""住所１"";Caption:""住所１"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "5{Name:""住所２"";Caption:""住所２"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "6{Name:""電話番号"";Caption:""電話番号"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "7{Name:""ＦＡＸ"";Caption:""ＦＡＸ"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "8{Name:""支援事業所番号"";Caption:""支援事業所番号"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fg101.DataSource = Me.DataView101
        Me.fg101.Location = New System.Drawing.Point(16, 360)
        Me.fg101.Name = "fg101"
        Me.fg101.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fg101.Size = New System.Drawing.Size(972, 232)
        Me.fg101.TabIndex = 0
        Me.fg101.TabStop = False
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(16, 604)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(96, 23)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "印刷左余白"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Number401
        '
        Me.Number401.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##0", "", "", "-", "", "", "")
        Me.Number401.Format = New GrapeCity.Win.Input.NumberFormat("##0", "", "", "-", "", "", "")
        Me.Number401.Location = New System.Drawing.Point(116, 604)
        Me.Number401.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number401.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number401.Name = "Number401"
        Me.Number401.Size = New System.Drawing.Size(48, 23)
        Me.Number401.TabIndex = 401
        Me.Number401.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number401.Value = Nothing
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(168, 604)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 23)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "mm"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(216, 604)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(96, 23)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "印刷上余白"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Number402
        '
        Me.Number402.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##0", "", "", "-", "", "", "")
        Me.Number402.Format = New GrapeCity.Win.Input.NumberFormat("##0", "", "", "-", "", "", "")
        Me.Number402.Location = New System.Drawing.Point(316, 604)
        Me.Number402.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number402.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number402.Name = "Number402"
        Me.Number402.Size = New System.Drawing.Size(48, 23)
        Me.Number402.TabIndex = 402
        Me.Number402.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number402.Value = Nothing
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(368, 604)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 23)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "mm"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dsCompany
        '
        Me.dsCompany.DataSetName = "dsCompany"
        Me.dsCompany.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'dsStaff
        '
        Me.dsStaff.DataSetName = "dsStaff"
        Me.dsStaff.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'dsMail
        '
        Me.dsMail.DataSetName = "dsMail"
        Me.dsMail.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DataView101
        '
        Me.DataView101.Table = Me.dsCompany.介護事業所
        '
        'DataView201
        '
        Me.DataView201.Table = Me.dsStaff.介護事業所社員
        '
        'ocnCompany
        '
        Me.ocnCompany.ConnectionString = DBCONNECT
        '
        'odaCompany
        '
        Me.odaCompany.DeleteCommand = Me.OleDbDeleteCommand1
        Me.odaCompany.InsertCommand = Me.OleDbInsertCommand1
        Me.odaCompany.SelectCommand = Me.OleDbSelectCommand1
        Me.odaCompany.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護事業所", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("居宅支援事業所番号", "居宅支援事業所番号"), New System.Data.Common.DataColumnMapping("居宅支援事業所名", "居宅支援事業所名"), New System.Data.Common.DataColumnMapping("居宅支援事業所カナ", "居宅支援事業所カナ"), New System.Data.Common.DataColumnMapping("郵便番号", "郵便番号"), New System.Data.Common.DataColumnMapping("住所１", "住所１"), New System.Data.Common.DataColumnMapping("住所２", "住所２"), New System.Data.Common.DataColumnMapping("電話番号", "電話番号"), New System.Data.Common.DataColumnMapping("ＦＡＸ", "ＦＡＸ"), New System.Data.Common.DataColumnMapping("支援事業所番号", "支援事業所番号")})})
        Me.odaCompany.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT 居宅支援事業所番号, 居宅支援事業所名, 居宅支援事業所カナ, 郵便番号, 住所１, 住所２, 電話番号, ＦＡＸ, 支援事業所番号 FROM 介護事業所"
        Me.OleDbSelectCommand1.Connection = Me.ocnCompany
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO 介護事業所 (居宅支援事業所番号, 居宅支援事業所名, 居宅支援事業所カナ, 郵便番号, 住所１, 住所２, 電話番号, ＦＡＸ, 支援事業所番号) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.ocnCompany
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("居宅支援事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, "居宅支援事業所番号"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("居宅支援事業所名", System.Data.OleDb.OleDbType.VarWChar, 40, "居宅支援事業所名"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("居宅支援事業所カナ", System.Data.OleDb.OleDbType.VarWChar, 40, "居宅支援事業所カナ"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("郵便番号", System.Data.OleDb.OleDbType.VarWChar, 8, "郵便番号"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("住所１", System.Data.OleDb.OleDbType.VarWChar, 40, "住所１"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("住所２", System.Data.OleDb.OleDbType.VarWChar, 30, "住所２"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("電話番号", System.Data.OleDb.OleDbType.VarWChar, 15, "電話番号"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ＦＡＸ", System.Data.OleDb.OleDbType.VarWChar, 15, "ＦＡＸ"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("支援事業所番号", System.Data.OleDb.OleDbType.VarWChar, 10, "支援事業所番号"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE 介護事業所 SET 居宅支援事業所番号 = ?, 居宅支援事業所名 = ?, 居宅支援事業所カナ = ?, 郵便番号 = ?, 住所１ = ?, 住所２ = ?, 電話番号 = ?, ＦＡＸ = ?, 支援事業所番号 = ? WHERE (居宅支援事業所番号 = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.ocnCompany
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("居宅支援事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, "居宅支援事業所番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("居宅支援事業所名", System.Data.OleDb.OleDbType.VarWChar, 40, "居宅支援事業所名"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("居宅支援事業所カナ", System.Data.OleDb.OleDbType.VarWChar, 40, "居宅支援事業所カナ"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("郵便番号", System.Data.OleDb.OleDbType.VarWChar, 8, "郵便番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("住所１", System.Data.OleDb.OleDbType.VarWChar, 40, "住所１"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("住所２", System.Data.OleDb.OleDbType.VarWChar, 30, "住所２"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("電話番号", System.Data.OleDb.OleDbType.VarWChar, 15, "電話番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ＦＡＸ", System.Data.OleDb.OleDbType.VarWChar, 15, "ＦＡＸ"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("支援事業所番号", System.Data.OleDb.OleDbType.VarWChar, 10, "支援事業所番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_居宅支援事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "居宅支援事業所番号", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM 介護事業所 WHERE (居宅支援事業所番号 = ?) AND (住所１ = ? OR ? IS NULL A" & _
            "ND 住所１ IS NULL) AND (住所２ = ? OR ? IS NULL AND 住所２ IS NULL) AND (居宅支援事業所カナ" & _
            " = ? OR ? IS NULL AND 居宅支援事業所カナ IS NULL) AND (居宅支援事業所名 = ? OR ? IS NULL AND 居" & _
            "宅支援事業所名 IS NULL) AND (支援事業所番号 = ? OR ? IS NULL AND 支援事業所番号 IS NUL" & _
            "L) AND (郵便番号 = ? OR ? IS NULL AND 郵便番号 IS NULL) AND (電話番号 = ? OR ? IS NULL" & _
            " AND 電話番号 IS NULL) AND (ＦＡＸ = ? OR ? IS NULL AND ＦＡＸ IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.ocnCompany
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_居宅支援事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "居宅支援事業所番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所１", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所１1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所２", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所２1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_居宅支援事業所カナ", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "居宅支援事業所カナ", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_居宅支援事業所カナ1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "居宅支援事業所カナ", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_居宅支援事業所名", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "居宅支援事業所名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_居宅支援事業所名1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "居宅支援事業所名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_支援事業所番号", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "支援事業所番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_支援事業所番号1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "支援事業所番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_郵便番号", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "郵便番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_郵便番号1", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "郵便番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_電話番号", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "電話番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_電話番号1", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "電話番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ＦＡＸ", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ＦＡＸ", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ＦＡＸ1", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ＦＡＸ", System.Data.DataRowVersion.Original, Nothing))
        '
        'ocnStaff
        '
        Me.ocnStaff.ConnectionString = DBCONNECT
        '
        'odaStaff
        '
        Me.odaStaff.DeleteCommand = Me.OleDbCommand1
        Me.odaStaff.InsertCommand = Me.OleDbCommand2
        Me.odaStaff.SelectCommand = Me.OleDbCommand3
        Me.odaStaff.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護事業所社員", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("番号", "番号"), New System.Data.Common.DataColumnMapping("社員名", "社員名"), New System.Data.Common.DataColumnMapping("社員カナ名", "社員カナ名"), New System.Data.Common.DataColumnMapping("居宅支援事業所番号", "居宅支援事業所番号")})})
        Me.odaStaff.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM 介護事業所社員 WHERE (番号 = ?)"
        Me.OleDbCommand1.Connection = Me.ocnStaff
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "番号", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = "INSERT INTO 介護事業所社員 (番号, 社員名, 社員カナ名, 居宅支援事業所番号) VALUES (?, ?, ?, ?)"
        Me.OleDbCommand2.Connection = Me.ocnStaff
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("番号", System.Data.OleDb.OleDbType.SmallInt, 0, "番号"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("社員名", System.Data.OleDb.OleDbType.VarWChar, 20, "社員名"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("社員カナ名", System.Data.OleDb.OleDbType.VarWChar, 40, "社員カナ名"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("居宅支援事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, "居宅支援事業所番号"))
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT 番号, 社員名, 社員カナ名, 居宅支援事業所番号 FROM 介護事業所社員"
        Me.OleDbCommand3.Connection = Me.ocnStaff
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = "UPDATE 介護事業所社員 SET 番号 = ?, 社員名 = ?, 社員カナ名 = ?, 居宅支援事業所番号 = ? WHERE (番号 = ?)"
        Me.OleDbCommand4.Connection = Me.ocnStaff
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("番号", System.Data.OleDb.OleDbType.SmallInt, 0, "番号"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("社員名", System.Data.OleDb.OleDbType.VarWChar, 20, "社員名"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("社員カナ名", System.Data.OleDb.OleDbType.VarWChar, 40, "社員カナ名"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("居宅支援事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, "居宅支援事業所番号"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "番号", System.Data.DataRowVersion.Original, Nothing))
        '
        'ocnMail
        '
        Me.ocnMail.ConnectionString = DBCONNECT
        '
        'odaMail
        '
        Me.odaMail.SelectCommand = Me.OleDbSelectCommand2
        Me.odaMail.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "郵便番号テーブル", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("郵便番号", "郵便番号"), New System.Data.Common.DataColumnMapping("都道府県", "都道府県"), New System.Data.Common.DataColumnMapping("住所", "住所")})})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT 郵便番号, 都道府県, 住所 FROM 郵便番号テーブル"
        Me.OleDbSelectCommand2.Connection = Me.ocnMail
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
        '
        'Mainte03
        '
        Me.ClientSize = New System.Drawing.Size(1004, 640)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Button101)
        Me.Controls.Add(Me.Button102)
        Me.Controls.Add(Me.Button103)
        Me.Controls.Add(Me.Button104)
        Me.Controls.Add(Me.Button105)
        Me.Controls.Add(Me.Button106)
        Me.Controls.Add(Me.Button107)
        Me.Controls.Add(Me.Button108)
        Me.Controls.Add(Me.Button109)
        Me.Controls.Add(Me.Button110)
        Me.Controls.Add(Me.Button111)
        Me.Controls.Add(Me.Button112)
        Me.Controls.Add(Me.Button113)
        Me.Controls.Add(Me.Button114)
        Me.Controls.Add(Me.RadioButton301)
        Me.Controls.Add(Me.RadioButton302)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Number101)
        Me.Controls.Add(Me.Edit102)
        Me.Controls.Add(Me.Edit103)
        Me.Controls.Add(Me.Mask104)
        Me.Controls.Add(Me.Edit105)
        Me.Controls.Add(Me.Edit106)
        Me.Controls.Add(Me.Edit107)
        Me.Controls.Add(Me.Edit108)
        Me.Controls.Add(Me.Edit109)
        Me.Controls.Add(Me.Panel201)
        Me.Controls.Add(Me.fg101)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Number401)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Number402)
        Me.Controls.Add(Me.Label25)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Mainte03"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel201.ResumeLayout(False)
        Me.ResumeLayout(False)
        ' Bound values reach the row as .NET's data binding writes them (stubs/Binding).
        WriteThrough(Me)

    End Sub
End Class
