Partial Class Mainte111
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Edit108 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit110 As GrapeCity.Win.Input.Edit
    Friend WithEvents Mask103 As GrapeCity.Win.Input.Mask
    Friend WithEvents Edit105 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit104 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit102 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit107 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit106 As GrapeCity.Win.Input.Edit
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonDown1 As System.Windows.Forms.Button
    Friend WithEvents ButtonDown2 As System.Windows.Forms.Button
    Friend WithEvents LabelMsg4 As System.Windows.Forms.Label
    Friend WithEvents LabelMsg3 As System.Windows.Forms.Label
    Friend WithEvents LabelMsg2 As System.Windows.Forms.Label
    Friend WithEvents LabelMsg1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton132 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton133 As System.Windows.Forms.RadioButton
    Friend WithEvents Mask128 As GrapeCity.Win.Input.Mask
    Friend WithEvents Combo131 As GrapeCity.Win.Input.Combo
    Friend WithEvents Mask117 As GrapeCity.Win.Input.Mask
    Friend WithEvents Mask118 As GrapeCity.Win.Input.Mask
    Friend WithEvents Mask125 As GrapeCity.Win.Input.Mask
    Friend WithEvents Mask126 As GrapeCity.Win.Input.Mask
    Friend WithEvents Mask115 As GrapeCity.Win.Input.Mask
    Friend WithEvents Mask116 As GrapeCity.Win.Input.Mask
    Friend WithEvents Mask123 As GrapeCity.Win.Input.Mask
    Friend WithEvents Mask124 As GrapeCity.Win.Input.Mask
    Friend WithEvents Mask113 As GrapeCity.Win.Input.Mask
    Friend WithEvents Mask114 As GrapeCity.Win.Input.Mask
    Friend WithEvents Mask121 As GrapeCity.Win.Input.Mask
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mainte111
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.ButtonDown1 = New System.Windows.Forms.Button()
        Me.ButtonDown2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Number101 = New GrapeCity.Win.Input.Number()
        Me.Edit102 = New GrapeCity.Win.Input.Edit()
        Me.Mask103 = New GrapeCity.Win.Input.Mask()
        Me.Edit104 = New GrapeCity.Win.Input.Edit()
        Me.Edit105 = New GrapeCity.Win.Input.Edit()
        Me.Edit106 = New GrapeCity.Win.Input.Edit()
        Me.Edit107 = New GrapeCity.Win.Input.Edit()
        Me.Edit108 = New GrapeCity.Win.Input.Edit()
        Me.Number109 = New GrapeCity.Win.Input.Number()
        Me.Edit110 = New GrapeCity.Win.Input.Edit()
        Me.Mask111 = New GrapeCity.Win.Input.Mask()
        Me.Mask112 = New GrapeCity.Win.Input.Mask()
        Me.Mask113 = New GrapeCity.Win.Input.Mask()
        Me.Mask114 = New GrapeCity.Win.Input.Mask()
        Me.Mask115 = New GrapeCity.Win.Input.Mask()
        Me.Mask116 = New GrapeCity.Win.Input.Mask()
        Me.Mask117 = New GrapeCity.Win.Input.Mask()
        Me.Mask118 = New GrapeCity.Win.Input.Mask()
        Me.Mask119 = New GrapeCity.Win.Input.Mask()
        Me.Mask120 = New GrapeCity.Win.Input.Mask()
        Me.Mask121 = New GrapeCity.Win.Input.Mask()
        Me.Mask122 = New GrapeCity.Win.Input.Mask()
        Me.Mask123 = New GrapeCity.Win.Input.Mask()
        Me.Mask124 = New GrapeCity.Win.Input.Mask()
        Me.Mask125 = New GrapeCity.Win.Input.Mask()
        Me.Mask126 = New GrapeCity.Win.Input.Mask()
        Me.Number127 = New GrapeCity.Win.Input.Number()
        Me.Mask128 = New GrapeCity.Win.Input.Mask()
        Me.Number129 = New GrapeCity.Win.Input.Number()
        Me.Number130 = New GrapeCity.Win.Input.Number()
        Me.Combo131 = New GrapeCity.Win.Input.Combo()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton132 = New System.Windows.Forms.RadioButton()
        Me.RadioButton133 = New System.Windows.Forms.RadioButton()
        Me.RadioButton134 = New System.Windows.Forms.RadioButton()
        Me.RadioButton135 = New System.Windows.Forms.RadioButton()
        Me.RadioButton136 = New System.Windows.Forms.RadioButton()
        Me.RadioButton137 = New System.Windows.Forms.RadioButton()
        Me.Edit138 = New GrapeCity.Win.Input.Edit()
        Me.Edit139 = New GrapeCity.Win.Input.Edit()
        Me.Edit140 = New GrapeCity.Win.Input.Edit()
        Me.Edit141 = New GrapeCity.Win.Input.Edit()
        Me.Edit142 = New GrapeCity.Win.Input.Edit()
        Me.dsCompany = New DraneVo.dsCompany()
        Me.dsStaff = New DraneVo.dsStaff()
        Me.DataView1 = New System.Data.DataView()
        Me.DataView2 = New System.Data.DataView()
        Me.odaCompany = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.ocnCompany = New System.Data.OleDb.OleDbConnection()
        Me.odaStaff = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.ocnStaff = New System.Data.OleDb.OleDbConnection()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.FloralWhite
        Me.ListBox1.DataSource = Me.DataView2
        Me.ListBox1.DisplayMember = "居宅支援事業所名"
        Me.ListBox1.Location = New System.Drawing.Point(140, 40)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(320, 164)
        Me.ListBox1.TabIndex = 1
        Me.ListBox1.Visible = False
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.Color.FloralWhite
        Me.ListBox2.DataSource = Me.DataView1
        Me.ListBox2.DisplayMember = "社員名"
        Me.ListBox2.Location = New System.Drawing.Point(140, 264)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(240, 124)
        Me.ListBox2.TabIndex = 2
        Me.ListBox2.Visible = False
        '
        'Button103
        '
        Me.Button103.Location = New System.Drawing.Point(724, 16)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(80, 28)
        Me.Button103.TabIndex = 0
        Me.Button103.TabStop = False
        Me.Button103.Text = "確定"
        '
        'Button104
        '
        Me.Button104.Location = New System.Drawing.Point(808, 16)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(80, 28)
        Me.Button104.TabIndex = 0
        Me.Button104.TabStop = False
        Me.Button104.Text = "ヘルプ"
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(16, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "事業所番号"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(16, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "事業所名"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(16, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 23)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "郵便番号"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(16, 100)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "住所１"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(16, 128)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 23)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "住所２"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(16, 156)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 23)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "電話番号"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Location = New System.Drawing.Point(16, 184)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "ＦＡＸ"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Location = New System.Drawing.Point(16, 212)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 23)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "支援事業所番号"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Location = New System.Drawing.Point(16, 240)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 23)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "担当者番号"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Location = New System.Drawing.Point(16, 268)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 23)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "担当者名"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Number101
        '
        Me.Number101.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number101.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number101.Location = New System.Drawing.Point(140, 16)
        Me.Number101.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Number101.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number101.Name = "Number101"
        Me.Number101.Size = New System.Drawing.Size(64, 23)
        Me.Number101.TabIndex = 101
        Me.Number101.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number101.Value = Nothing
        '
        'ButtonDown1
        '
        Me.ButtonDown1.Location = New System.Drawing.Point(208, 16)
        Me.ButtonDown1.Name = "ButtonDown1"
        Me.ButtonDown1.Size = New System.Drawing.Size(28, 23)
        Me.ButtonDown1.TabIndex = 0
        Me.ButtonDown1.TabStop = False
        Me.ButtonDown1.Text = "▼"
        '
        'Edit102
        '
        Me.Edit102.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Edit102.Location = New System.Drawing.Point(140, 44)
        Me.Edit102.MaxLength = 40
        Me.Edit102.Name = "Edit102"
        Me.Edit102.Size = New System.Drawing.Size(320, 23)
        Me.Edit102.TabIndex = 102
        '
        'Mask103
        '
        Me.Mask103.Format = New GrapeCity.Win.Input.MaskFormat("\D{3}-\D{4}", "", "")
        Me.Mask103.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask103.Location = New System.Drawing.Point(140, 72)
        Me.Mask103.Name = "Mask103"
        Me.Mask103.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask103.Size = New System.Drawing.Size(96, 23)
        Me.Mask103.TabIndex = 103
        Me.Mask103.Value = ""
        '
        'Edit104
        '
        Me.Edit104.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Edit104.Location = New System.Drawing.Point(140, 100)
        Me.Edit104.MaxLength = 40
        Me.Edit104.Name = "Edit104"
        Me.Edit104.Size = New System.Drawing.Size(320, 23)
        Me.Edit104.TabIndex = 104
        '
        'Edit105
        '
        Me.Edit105.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Edit105.Location = New System.Drawing.Point(140, 128)
        Me.Edit105.MaxLength = 30
        Me.Edit105.Name = "Edit105"
        Me.Edit105.Size = New System.Drawing.Size(320, 23)
        Me.Edit105.TabIndex = 105
        '
        'Edit106
        '
        Me.Edit106.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Edit106.Location = New System.Drawing.Point(140, 156)
        Me.Edit106.MaxLength = 15
        Me.Edit106.Name = "Edit106"
        Me.Edit106.Size = New System.Drawing.Size(160, 23)
        Me.Edit106.TabIndex = 106
        '
        'Edit107
        '
        Me.Edit107.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Edit107.Location = New System.Drawing.Point(140, 184)
        Me.Edit107.MaxLength = 15
        Me.Edit107.Name = "Edit107"
        Me.Edit107.Size = New System.Drawing.Size(160, 23)
        Me.Edit107.TabIndex = 107
        '
        'Edit108
        '
        Me.Edit108.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Edit108.Location = New System.Drawing.Point(140, 212)
        Me.Edit108.MaxLength = 10
        Me.Edit108.Name = "Edit108"
        Me.Edit108.Size = New System.Drawing.Size(120, 23)
        Me.Edit108.TabIndex = 108
        '
        'Number109
        '
        Me.Number109.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number109.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number109.Location = New System.Drawing.Point(140, 240)
        Me.Number109.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Number109.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number109.Name = "Number109"
        Me.Number109.Size = New System.Drawing.Size(64, 23)
        Me.Number109.TabIndex = 109
        Me.Number109.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number109.Value = Nothing
        '
        'ButtonDown2
        '
        Me.ButtonDown2.Location = New System.Drawing.Point(208, 240)
        Me.ButtonDown2.Name = "ButtonDown2"
        Me.ButtonDown2.Size = New System.Drawing.Size(28, 23)
        Me.ButtonDown2.TabIndex = 0
        Me.ButtonDown2.TabStop = False
        Me.ButtonDown2.Text = "▼"
        '
        'Edit110
        '
        Me.Edit110.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Edit110.Location = New System.Drawing.Point(140, 268)
        Me.Edit110.MaxLength = 20
        Me.Edit110.Name = "Edit110"
        Me.Edit110.Size = New System.Drawing.Size(240, 23)
        Me.Edit110.TabIndex = 110
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Location = New System.Drawing.Point(580, 44)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(116, 23)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "常勤以外"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Location = New System.Drawing.Point(704, 44)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(116, 23)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "常勤(A・B)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Location = New System.Drawing.Point(476, 72)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 23)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "日中"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Location = New System.Drawing.Point(476, 100)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 23)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "夜間"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Location = New System.Drawing.Point(476, 128)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 23)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "早朝"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Location = New System.Drawing.Point(476, 156)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(100, 23)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "深夜"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mask111
        '
        Me.Mask111.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask111.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask111.Location = New System.Drawing.Point(580, 72)
        Me.Mask111.Name = "Mask111"
        Me.Mask111.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask111.Size = New System.Drawing.Size(56, 23)
        Me.Mask111.TabIndex = 111
        Me.Mask111.Value = ""
        '
        'Mask112
        '
        Me.Mask112.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask112.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask112.Location = New System.Drawing.Point(640, 72)
        Me.Mask112.Name = "Mask112"
        Me.Mask112.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask112.Size = New System.Drawing.Size(56, 23)
        Me.Mask112.TabIndex = 112
        Me.Mask112.Value = ""
        '
        'Mask113
        '
        Me.Mask113.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask113.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask113.Location = New System.Drawing.Point(580, 100)
        Me.Mask113.Name = "Mask113"
        Me.Mask113.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask113.Size = New System.Drawing.Size(56, 23)
        Me.Mask113.TabIndex = 113
        Me.Mask113.Value = ""
        '
        'Mask114
        '
        Me.Mask114.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask114.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask114.Location = New System.Drawing.Point(640, 100)
        Me.Mask114.Name = "Mask114"
        Me.Mask114.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask114.Size = New System.Drawing.Size(56, 23)
        Me.Mask114.TabIndex = 114
        Me.Mask114.Value = ""
        '
        'Mask115
        '
        Me.Mask115.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask115.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask115.Location = New System.Drawing.Point(580, 128)
        Me.Mask115.Name = "Mask115"
        Me.Mask115.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask115.Size = New System.Drawing.Size(56, 23)
        Me.Mask115.TabIndex = 115
        Me.Mask115.Value = ""
        '
        'Mask116
        '
        Me.Mask116.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask116.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask116.Location = New System.Drawing.Point(640, 128)
        Me.Mask116.Name = "Mask116"
        Me.Mask116.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask116.Size = New System.Drawing.Size(56, 23)
        Me.Mask116.TabIndex = 116
        Me.Mask116.Value = ""
        '
        'Mask117
        '
        Me.Mask117.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask117.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask117.Location = New System.Drawing.Point(580, 156)
        Me.Mask117.Name = "Mask117"
        Me.Mask117.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask117.Size = New System.Drawing.Size(56, 23)
        Me.Mask117.TabIndex = 117
        Me.Mask117.Value = ""
        '
        'Mask118
        '
        Me.Mask118.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask118.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask118.Location = New System.Drawing.Point(640, 156)
        Me.Mask118.Name = "Mask118"
        Me.Mask118.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask118.Size = New System.Drawing.Size(56, 23)
        Me.Mask118.TabIndex = 118
        Me.Mask118.Value = ""
        '
        'Mask119
        '
        Me.Mask119.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask119.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask119.Location = New System.Drawing.Point(704, 72)
        Me.Mask119.Name = "Mask119"
        Me.Mask119.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask119.Size = New System.Drawing.Size(56, 23)
        Me.Mask119.TabIndex = 119
        Me.Mask119.Value = ""
        '
        'Mask120
        '
        Me.Mask120.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask120.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask120.Location = New System.Drawing.Point(764, 72)
        Me.Mask120.Name = "Mask120"
        Me.Mask120.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask120.Size = New System.Drawing.Size(56, 23)
        Me.Mask120.TabIndex = 120
        Me.Mask120.Value = ""
        '
        'Mask121
        '
        Me.Mask121.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask121.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask121.Location = New System.Drawing.Point(704, 100)
        Me.Mask121.Name = "Mask121"
        Me.Mask121.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask121.Size = New System.Drawing.Size(56, 23)
        Me.Mask121.TabIndex = 121
        Me.Mask121.Value = ""
        '
        'Mask122
        '
        Me.Mask122.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask122.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask122.Location = New System.Drawing.Point(764, 100)
        Me.Mask122.Name = "Mask122"
        Me.Mask122.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask122.Size = New System.Drawing.Size(56, 23)
        Me.Mask122.TabIndex = 122
        Me.Mask122.Value = ""
        '
        'Mask123
        '
        Me.Mask123.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask123.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask123.Location = New System.Drawing.Point(704, 128)
        Me.Mask123.Name = "Mask123"
        Me.Mask123.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask123.Size = New System.Drawing.Size(56, 23)
        Me.Mask123.TabIndex = 123
        Me.Mask123.Value = ""
        '
        'Mask124
        '
        Me.Mask124.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask124.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask124.Location = New System.Drawing.Point(764, 128)
        Me.Mask124.Name = "Mask124"
        Me.Mask124.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask124.Size = New System.Drawing.Size(56, 23)
        Me.Mask124.TabIndex = 124
        Me.Mask124.Value = ""
        '
        'Mask125
        '
        Me.Mask125.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask125.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask125.Location = New System.Drawing.Point(704, 156)
        Me.Mask125.Name = "Mask125"
        Me.Mask125.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask125.Size = New System.Drawing.Size(56, 23)
        Me.Mask125.TabIndex = 125
        Me.Mask125.Value = ""
        '
        'Mask126
        '
        Me.Mask126.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}:\D{2}", "", "")
        Me.Mask126.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask126.Location = New System.Drawing.Point(764, 156)
        Me.Mask126.Name = "Mask126"
        Me.Mask126.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask126.Size = New System.Drawing.Size(56, 23)
        Me.Mask126.TabIndex = 126
        Me.Mask126.Value = ""
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Location = New System.Drawing.Point(476, 196)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(144, 23)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "時間計算単位（分）"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Number127
        '
        Me.Number127.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##0", "", "", "-", "", "", "")
        Me.Number127.Format = New GrapeCity.Win.Input.NumberFormat("##0", "", "", "-", "", "", "")
        Me.Number127.Location = New System.Drawing.Point(624, 196)
        Me.Number127.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.Number127.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number127.Name = "Number127"
        Me.Number127.Size = New System.Drawing.Size(48, 23)
        Me.Number127.TabIndex = 127
        Me.Number127.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number127.Value = Nothing
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(476, 224)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "時間の端数処理"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Combo131
        '
        Me.Combo131.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo131.Location = New System.Drawing.Point(624, 224)
        Me.Combo131.Name = "Combo131"
        Me.Combo131.Size = New System.Drawing.Size(120, 23)
        Me.Combo131.TabIndex = 131
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Location = New System.Drawing.Point(476, 252)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(144, 23)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "消費税施行日"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mask128
        '
        Me.Mask128.Format = New GrapeCity.Win.Input.MaskFormat("\D{4}/\D{2}/\D{2}", "", "")
        Me.Mask128.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask128.Location = New System.Drawing.Point(624, 252)
        Me.Mask128.Name = "Mask128"
        Me.Mask128.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask128.Size = New System.Drawing.Size(104, 23)
        Me.Mask128.TabIndex = 128
        Me.Mask128.Value = ""
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Location = New System.Drawing.Point(476, 280)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(144, 23)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "消費税率（％）"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Number129
        '
        Me.Number129.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number129.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number129.Location = New System.Drawing.Point(624, 280)
        Me.Number129.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number129.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number129.Name = "Number129"
        Me.Number129.Size = New System.Drawing.Size(48, 23)
        Me.Number129.TabIndex = 129
        Me.Number129.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number129.Value = Nothing
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Location = New System.Drawing.Point(476, 308)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(144, 23)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "旧消費税率（％）"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Number130
        '
        Me.Number130.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number130.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number130.Location = New System.Drawing.Point(624, 308)
        Me.Number130.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number130.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number130.Name = "Number130"
        Me.Number130.Size = New System.Drawing.Size(48, 23)
        Me.Number130.TabIndex = 130
        Me.Number130.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number130.Value = Nothing
        '
        'RadioButton132
        '
        Me.RadioButton132.Location = New System.Drawing.Point(12, 24)
        Me.RadioButton132.Name = "RadioButton132"
        Me.RadioButton132.Size = New System.Drawing.Size(120, 24)
        Me.RadioButton132.TabIndex = 132
        Me.RadioButton132.Text = "出力する"
        '
        'RadioButton133
        '
        Me.RadioButton133.Location = New System.Drawing.Point(140, 24)
        Me.RadioButton133.Name = "RadioButton133"
        Me.RadioButton133.Size = New System.Drawing.Size(120, 24)
        Me.RadioButton133.TabIndex = 133
        Me.RadioButton133.Text = "出力しない"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton132)
        Me.GroupBox3.Controls.Add(Me.RadioButton133)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 304)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(288, 56)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "勤務形態一覧表の出力"
        '
        'RadioButton134
        '
        Me.RadioButton134.Location = New System.Drawing.Point(12, 24)
        Me.RadioButton134.Name = "RadioButton134"
        Me.RadioButton134.Size = New System.Drawing.Size(120, 24)
        Me.RadioButton134.TabIndex = 134
        Me.RadioButton134.Text = "あいうえお順"
        '
        'RadioButton135
        '
        Me.RadioButton135.Location = New System.Drawing.Point(140, 24)
        Me.RadioButton135.Name = "RadioButton135"
        Me.RadioButton135.Size = New System.Drawing.Size(120, 24)
        Me.RadioButton135.TabIndex = 135
        Me.RadioButton135.Text = "番号順"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton134)
        Me.GroupBox2.Controls.Add(Me.RadioButton135)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 364)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(288, 56)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "表示順"
        '
        'RadioButton136
        '
        Me.RadioButton136.Location = New System.Drawing.Point(12, 24)
        Me.RadioButton136.Name = "RadioButton136"
        Me.RadioButton136.Size = New System.Drawing.Size(120, 24)
        Me.RadioButton136.TabIndex = 136
        Me.RadioButton136.Text = "最大番号＋１"
        '
        'RadioButton137
        '
        Me.RadioButton137.Location = New System.Drawing.Point(140, 24)
        Me.RadioButton137.Name = "RadioButton137"
        Me.RadioButton137.Size = New System.Drawing.Size(120, 24)
        Me.RadioButton137.TabIndex = 137
        Me.RadioButton137.Text = "空き番号から"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton136)
        Me.GroupBox4.Controls.Add(Me.RadioButton137)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 424)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(288, 56)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "新規番号の付け方"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(320, 352)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "SMTPサーバー"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit138
        '
        Me.Edit138.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Edit138.Location = New System.Drawing.Point(468, 352)
        Me.Edit138.MaxLength = 50
        Me.Edit138.Name = "Edit138"
        Me.Edit138.Size = New System.Drawing.Size(300, 23)
        Me.Edit138.TabIndex = 138
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(320, 380)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "会社メールアドレス"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit139
        '
        Me.Edit139.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Edit139.Location = New System.Drawing.Point(468, 380)
        Me.Edit139.MaxLength = 50
        Me.Edit139.Name = "Edit139"
        Me.Edit139.Size = New System.Drawing.Size(300, 23)
        Me.Edit139.TabIndex = 139
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(320, 408)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "標題"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit140
        '
        Me.Edit140.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Edit140.Location = New System.Drawing.Point(468, 408)
        Me.Edit140.MaxLength = 50
        Me.Edit140.Name = "Edit140"
        Me.Edit140.Size = New System.Drawing.Size(400, 23)
        Me.Edit140.TabIndex = 140
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(320, 436)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "ヘッダー"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit141
        '
        Me.Edit141.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Edit141.Location = New System.Drawing.Point(468, 436)
        Me.Edit141.MaxLength = 100
        Me.Edit141.Name = "Edit141"
        Me.Edit141.Size = New System.Drawing.Size(400, 23)
        Me.Edit141.TabIndex = 141
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(320, 464)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "フッター"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit142
        '
        Me.Edit142.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Edit142.Location = New System.Drawing.Point(468, 464)
        Me.Edit142.MaxLength = 100
        Me.Edit142.Name = "Edit142"
        Me.Edit142.Size = New System.Drawing.Size(400, 23)
        Me.Edit142.TabIndex = 142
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
        'DataView1
        '
        Me.DataView1.Table = Me.dsStaff.介護事業所社員
        Me.DataView1.Sort = "番号 ASC"
        '
        'DataView2
        '
        Me.DataView2.Table = Me.dsCompany.介護事業所
        Me.DataView2.Sort = "居宅支援事業所番号 ASC"
        '
        'ocnCompany
        '
        Me.ocnCompany.ConnectionString = DBCONNECT
        '
        'odaCompany
        '
        Me.odaCompany.SelectCommand = Me.OleDbSelectCommand1
        Me.odaCompany.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護事業所", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("居宅支援事業所番号", "居宅支援事業所番号"), New System.Data.Common.DataColumnMapping("居宅支援事業所名", "居宅支援事業所名"), New System.Data.Common.DataColumnMapping("居宅支援事業所カナ", "居宅支援事業所カナ"), New System.Data.Common.DataColumnMapping("郵便番号", "郵便番号"), New System.Data.Common.DataColumnMapping("住所１", "住所１"), New System.Data.Common.DataColumnMapping("住所２", "住所２"), New System.Data.Common.DataColumnMapping("電話番号", "電話番号"), New System.Data.Common.DataColumnMapping("ＦＡＸ", "ＦＡＸ"), New System.Data.Common.DataColumnMapping("支援事業所番号", "支援事業所番号")})})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT 居宅支援事業所番号, 居宅支援事業所名, 居宅支援事業所カナ, 郵便番号, 住所１, 住所２, 電話番号, ＦＡＸ, 支援事業所番号 FROM 介護事業所"
        Me.OleDbSelectCommand1.Connection = Me.ocnCompany
        '
        'ocnStaff
        '
        Me.ocnStaff.ConnectionString = DBCONNECT
        '
        'odaStaff
        '
        Me.odaStaff.SelectCommand = Me.OleDbCommand3
        Me.odaStaff.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護事業所社員", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("番号", "番号"), New System.Data.Common.DataColumnMapping("社員名", "社員名"), New System.Data.Common.DataColumnMapping("社員カナ名", "社員カナ名"), New System.Data.Common.DataColumnMapping("居宅支援事業所番号", "居宅支援事業所番号")})})
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT 番号, 社員名, 社員カナ名, 居宅支援事業所番号 FROM 介護事業所社員"
        Me.OleDbCommand3.Connection = Me.ocnStaff
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
        '
        'Mainte111
        '
        Me.ClientSize = New System.Drawing.Size(904, 500)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.Button103)
        Me.Controls.Add(Me.Button104)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Number101)
        Me.Controls.Add(Me.ButtonDown1)
        Me.Controls.Add(Me.Edit102)
        Me.Controls.Add(Me.Mask103)
        Me.Controls.Add(Me.Edit104)
        Me.Controls.Add(Me.Edit105)
        Me.Controls.Add(Me.Edit106)
        Me.Controls.Add(Me.Edit107)
        Me.Controls.Add(Me.Edit108)
        Me.Controls.Add(Me.Number109)
        Me.Controls.Add(Me.ButtonDown2)
        Me.Controls.Add(Me.Edit110)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Mask111)
        Me.Controls.Add(Me.Mask112)
        Me.Controls.Add(Me.Mask113)
        Me.Controls.Add(Me.Mask114)
        Me.Controls.Add(Me.Mask115)
        Me.Controls.Add(Me.Mask116)
        Me.Controls.Add(Me.Mask117)
        Me.Controls.Add(Me.Mask118)
        Me.Controls.Add(Me.Mask119)
        Me.Controls.Add(Me.Mask120)
        Me.Controls.Add(Me.Mask121)
        Me.Controls.Add(Me.Mask122)
        Me.Controls.Add(Me.Mask123)
        Me.Controls.Add(Me.Mask124)
        Me.Controls.Add(Me.Mask125)
        Me.Controls.Add(Me.Mask126)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Number127)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Combo131)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Mask128)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Number129)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Number130)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Edit138)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Edit139)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Edit140)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Edit141)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Edit142)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Mainte111"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
