Partial Class Mainte01
    Inherits System.Windows.Forms.Form

    Friend WithEvents Mask104 As GrapeCity.Win.Input.Mask
    Friend WithEvents Edit103 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit102 As GrapeCity.Win.Input.Edit
    Friend WithEvents Number121 As GrapeCity.Win.Input.Number
    Friend WithEvents DataView101 As System.Data.DataView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Edit106 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit105 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit110 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit108 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit109 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit111 As GrapeCity.Win.Input.Edit
    Friend WithEvents Number117 As GrapeCity.Win.Input.Number
    Friend WithEvents Edit119 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit107 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit120 As GrapeCity.Win.Input.Edit
    Friend WithEvents LabelHakko As System.Windows.Forms.Label
    Friend WithEvents Mask128 As GrapeCity.Win.Input.Mask
    Friend WithEvents Mask122 As GrapeCity.Win.Input.Mask
    Friend WithEvents ButtonDown6 As System.Windows.Forms.Button
    Friend WithEvents ButtonDown4 As System.Windows.Forms.Button
    Friend WithEvents ButtonDown3 As System.Windows.Forms.Button
    Friend WithEvents ButtonDown2 As System.Windows.Forms.Button
    Friend WithEvents ButtonDown1 As System.Windows.Forms.Button
    Friend WithEvents Button111 As System.Windows.Forms.Button
    Friend WithEvents ListBox302 As System.Windows.Forms.ListBox
    Friend WithEvents Calendar201 As GrapeCity.Win.Input.Calendar
    Friend WithEvents odaMail As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnMail As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand

#Region " Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel101 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Number101 = New GrapeCity.Win.Input.Number()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Edit102 = New GrapeCity.Win.Input.Edit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Edit103 = New GrapeCity.Win.Input.Edit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Mask104 = New GrapeCity.Win.Input.Mask()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Edit105 = New GrapeCity.Win.Input.Edit()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Edit106 = New GrapeCity.Win.Input.Edit()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Edit107 = New GrapeCity.Win.Input.Edit()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Edit108 = New GrapeCity.Win.Input.Edit()
        Me.Edit109 = New GrapeCity.Win.Input.Edit()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Edit110 = New GrapeCity.Win.Input.Edit()
        Me.Edit111 = New GrapeCity.Win.Input.Edit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox112 = New System.Windows.Forms.ComboBox()
        Me.LabelSex = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Mask113 = New GrapeCity.Win.Input.Mask()
        Me.ButtonDown1 = New System.Windows.Forms.Button()
        Me.LabelWareki = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox116 = New System.Windows.Forms.ComboBox()
        Me.LabelHoken = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Number117 = New GrapeCity.Win.Input.Number()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Edit118 = New GrapeCity.Win.Input.Edit()
        Me.ButtonDown2 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Edit119 = New GrapeCity.Win.Input.Edit()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Edit120 = New GrapeCity.Win.Input.Edit()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Number121 = New GrapeCity.Win.Input.Number()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Mask122 = New GrapeCity.Win.Input.Mask()
        Me.ButtonDown3 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Mask124 = New GrapeCity.Win.Input.Mask()
        Me.ButtonDown4 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBox126 = New System.Windows.Forms.ComboBox()
        Me.LabelKaigo = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBox127 = New System.Windows.Forms.ComboBox()
        Me.LabelService = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Mask128 = New GrapeCity.Win.Input.Mask()
        Me.ButtonDown6 = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Edit131 = New GrapeCity.Win.Input.Edit()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Edit132 = New GrapeCity.Win.Input.Edit()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Edit133 = New GrapeCity.Win.Input.Edit()
        Me.CheckBox134 = New System.Windows.Forms.CheckBox()
        Me.LabelHakko = New System.Windows.Forms.Label()
        Me.Button105 = New System.Windows.Forms.Button()
        Me.Button106 = New System.Windows.Forms.Button()
        Me.Button107 = New System.Windows.Forms.Button()
        Me.Button108 = New System.Windows.Forms.Button()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.Button111 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton301 = New System.Windows.Forms.RadioButton()
        Me.RadioButton302 = New System.Windows.Forms.RadioButton()
        Me.Button112 = New System.Windows.Forms.Button()
        Me.Button113 = New System.Windows.Forms.Button()
        Me.Button116 = New System.Windows.Forms.Button()
        Me.ListBox301 = New System.Windows.Forms.ListBox()
        Me.ListBox302 = New System.Windows.Forms.ListBox()
        Me.Calendar201 = New GrapeCity.Win.Input.Calendar()
        Me.fg101 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.DataView101 = New System.Data.DataView()
        Me.dsUser = New DraneVo.dsUser()
        Me.dsGovernment = New DraneVo.dsGovernment()
        Me.dsMail = New DraneVo.dsMail()
        Me.LabelMsg1 = New System.Windows.Forms.Label()
        Me.LabelMsg2 = New System.Windows.Forms.Label()
        Me.LabelMsg3 = New System.Windows.Forms.Label()
        Me.LabelMsg4 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Number201 = New GrapeCity.Win.Input.Number()
        Me.Number202 = New GrapeCity.Win.Input.Number()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Button109 = New System.Windows.Forms.Button()
        Me.Button115 = New System.Windows.Forms.Button()
        Me.Button114 = New System.Windows.Forms.Button()
        Me.Button110 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.odaUser = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.ocnUser = New System.Data.OleDb.OleDbConnection()
        Me.odaGovernment = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.ocnGovernment = New System.Data.OleDb.OleDbConnection()
        Me.odaMail = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.ocnMail = New System.Data.OleDb.OleDbConnection()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel101.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Number101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mask104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit105, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit107, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit108, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit110, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mask113, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number117, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit118, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit119, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit120, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number121, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mask122, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mask124, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mask128, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit131, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit132, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit133, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calendar201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fg101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsGovernment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number202, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Teal
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Italic)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 48)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "利用者"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel101
        '
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel101.Controls.Add(Me.Calendar201)
        Me.Panel101.Controls.Add(Me.ListBox301)
        Me.Panel101.Controls.Add(Me.ListBox302)
        Me.Panel101.Controls.Add(Me.Label2)
        Me.Panel101.Controls.Add(Me.Number101)
        Me.Panel101.Controls.Add(Me.Label3)
        Me.Panel101.Controls.Add(Me.Edit102)
        Me.Panel101.Controls.Add(Me.Label4)
        Me.Panel101.Controls.Add(Me.Edit103)
        Me.Panel101.Controls.Add(Me.Label5)
        Me.Panel101.Controls.Add(Me.Mask104)
        Me.Panel101.Controls.Add(Me.Label6)
        Me.Panel101.Controls.Add(Me.Edit105)
        Me.Panel101.Controls.Add(Me.Label7)
        Me.Panel101.Controls.Add(Me.Edit106)
        Me.Panel101.Controls.Add(Me.Label8)
        Me.Panel101.Controls.Add(Me.Edit107)
        Me.Panel101.Controls.Add(Me.Label9)
        Me.Panel101.Controls.Add(Me.Edit108)
        Me.Panel101.Controls.Add(Me.Edit109)
        Me.Panel101.Controls.Add(Me.Label10)
        Me.Panel101.Controls.Add(Me.Edit110)
        Me.Panel101.Controls.Add(Me.Edit111)
        Me.Panel101.Controls.Add(Me.Label11)
        Me.Panel101.Controls.Add(Me.ComboBox112)
        Me.Panel101.Controls.Add(Me.LabelSex)
        Me.Panel101.Controls.Add(Me.Label12)
        Me.Panel101.Controls.Add(Me.Mask113)
        Me.Panel101.Controls.Add(Me.ButtonDown1)
        Me.Panel101.Controls.Add(Me.LabelWareki)
        Me.Panel101.Controls.Add(Me.Label14)
        Me.Panel101.Controls.Add(Me.ComboBox116)
        Me.Panel101.Controls.Add(Me.LabelHoken)
        Me.Panel101.Controls.Add(Me.Label15)
        Me.Panel101.Controls.Add(Me.Number117)
        Me.Panel101.Controls.Add(Me.Label30)
        Me.Panel101.Controls.Add(Me.Label16)
        Me.Panel101.Controls.Add(Me.Edit118)
        Me.Panel101.Controls.Add(Me.ButtonDown2)
        Me.Panel101.Controls.Add(Me.Label17)
        Me.Panel101.Controls.Add(Me.Edit119)
        Me.Panel101.Controls.Add(Me.Label18)
        Me.Panel101.Controls.Add(Me.Edit120)
        Me.Panel101.Controls.Add(Me.Label19)
        Me.Panel101.Controls.Add(Me.Number121)
        Me.Panel101.Controls.Add(Me.Label20)
        Me.Panel101.Controls.Add(Me.Mask122)
        Me.Panel101.Controls.Add(Me.ButtonDown3)
        Me.Panel101.Controls.Add(Me.Label21)
        Me.Panel101.Controls.Add(Me.Mask124)
        Me.Panel101.Controls.Add(Me.ButtonDown4)
        Me.Panel101.Controls.Add(Me.Label22)
        Me.Panel101.Controls.Add(Me.ComboBox126)
        Me.Panel101.Controls.Add(Me.LabelKaigo)
        Me.Panel101.Controls.Add(Me.Label23)
        Me.Panel101.Controls.Add(Me.ComboBox127)
        Me.Panel101.Controls.Add(Me.LabelService)
        Me.Panel101.Controls.Add(Me.Label26)
        Me.Panel101.Controls.Add(Me.Mask128)
        Me.Panel101.Controls.Add(Me.ButtonDown6)
        Me.Panel101.Controls.Add(Me.Label27)
        Me.Panel101.Controls.Add(Me.Edit131)
        Me.Panel101.Controls.Add(Me.Label28)
        Me.Panel101.Controls.Add(Me.Edit132)
        Me.Panel101.Controls.Add(Me.Label29)
        Me.Panel101.Controls.Add(Me.Edit133)
        Me.Panel101.Controls.Add(Me.CheckBox134)
        Me.Panel101.Controls.Add(Me.LabelHakko)
        Me.Panel101.Controls.Add(Me.Button105)
        Me.Panel101.Controls.Add(Me.Button106)
        Me.Panel101.Controls.Add(Me.Button107)
        Me.Panel101.Controls.Add(Me.Button108)
        Me.Panel101.Controls.Add(Me.Button103)
        Me.Panel101.Controls.Add(Me.Button101)
        Me.Panel101.Controls.Add(Me.Button102)
        Me.Panel101.Controls.Add(Me.Button104)
        Me.Panel101.Controls.Add(Me.Button111)
        Me.Panel101.Controls.Add(Me.GroupBox1)
        Me.Panel101.Controls.Add(Me.Button112)
        Me.Panel101.Controls.Add(Me.Button113)
        Me.Panel101.Controls.Add(Me.Button116)
        Me.Panel101.Controls.Add(Me.fg101)
        Me.Panel101.Location = New System.Drawing.Point(16, 80)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(1100, 504)
        Me.Panel101.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "利用者番号"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Number101
        '
        Me.Number101.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "利用者番号", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Number101.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number101.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number101.Location = New System.Drawing.Point(124, 8)
        Me.Number101.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Number101.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number101.Name = "Number101"
        Me.Number101.Size = New System.Drawing.Size(56, 23)
        Me.Number101.TabIndex = 101
        Me.Number101.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number101.Value = Nothing
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(8, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "利用者名・漢字"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit102
        '
        Me.Edit102.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "利用者名・漢字", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Edit102.Format = "ＺH"
        Me.Edit102.Location = New System.Drawing.Point(124, 33)
        Me.Edit102.MaxLength = 20
        Me.Edit102.Name = "Edit102"
        Me.Edit102.Size = New System.Drawing.Size(168, 23)
        Me.Edit102.TabIndex = 102
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(8, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "利用者名・カナ"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit103
        '
        Me.Edit103.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "利用者名・カナ", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Edit103.Format = "K"
        Me.Edit103.Location = New System.Drawing.Point(124, 58)
        Me.Edit103.MaxLength = 40
        Me.Edit103.Name = "Edit103"
        Me.Edit103.Size = New System.Drawing.Size(200, 23)
        Me.Edit103.TabIndex = 103
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(8, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "郵便番号"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mask104
        '
        Me.Mask104.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "郵便番号", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Mask104.Format = New GrapeCity.Win.Input.MaskFormat("\D{3}-\D{4}", "", "")
        Me.Mask104.Location = New System.Drawing.Point(124, 83)
        Me.Mask104.Name = "Mask104"
        Me.Mask104.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask104.Size = New System.Drawing.Size(80, 23)
        Me.Mask104.TabIndex = 104
        Me.Mask104.Value = ""
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(8, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "住所１"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit105
        '
        Me.Edit105.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "住所１", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Edit105.Format = "ＺH"
        Me.Edit105.Location = New System.Drawing.Point(124, 108)
        Me.Edit105.MaxLength = 40
        Me.Edit105.Name = "Edit105"
        Me.Edit105.Size = New System.Drawing.Size(264, 23)
        Me.Edit105.TabIndex = 105
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(8, 133)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "住所２"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit106
        '
        Me.Edit106.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "住所２", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Edit106.Format = "ＺH"
        Me.Edit106.Location = New System.Drawing.Point(124, 133)
        Me.Edit106.MaxLength = 30
        Me.Edit106.Name = "Edit106"
        Me.Edit106.Size = New System.Drawing.Size(264, 23)
        Me.Edit106.TabIndex = 106
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(8, 158)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "電話番号"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit107
        '
        Me.Edit107.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "電話番号", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Edit107.Format = "#"
        Me.Edit107.Location = New System.Drawing.Point(124, 158)
        Me.Edit107.MaxLength = 15
        Me.Edit107.Name = "Edit107"
        Me.Edit107.Size = New System.Drawing.Size(120, 23)
        Me.Edit107.TabIndex = 107
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(8, 183)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "緊急電話先１"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit108
        '
        Me.Edit108.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "緊急電話１", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Edit108.Format = "#"
        Me.Edit108.Location = New System.Drawing.Point(124, 183)
        Me.Edit108.MaxLength = 15
        Me.Edit108.Name = "Edit108"
        Me.Edit108.Size = New System.Drawing.Size(128, 23)
        Me.Edit108.TabIndex = 108
        '
        'Edit109
        '
        Me.Edit109.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "緊急電話先１", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Edit109.Format = "ＺH"
        Me.Edit109.Location = New System.Drawing.Point(256, 183)
        Me.Edit109.MaxLength = 30
        Me.Edit109.Name = "Edit109"
        Me.Edit109.Size = New System.Drawing.Size(132, 23)
        Me.Edit109.TabIndex = 109
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(8, 208)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 23)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "緊急電話先２"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit110
        '
        Me.Edit110.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "緊急電話２", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Edit110.Format = "#"
        Me.Edit110.Location = New System.Drawing.Point(124, 208)
        Me.Edit110.MaxLength = 15
        Me.Edit110.Name = "Edit110"
        Me.Edit110.Size = New System.Drawing.Size(128, 23)
        Me.Edit110.TabIndex = 110
        '
        'Edit111
        '
        Me.Edit111.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "緊急電話先２", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Edit111.Format = "ＺH"
        Me.Edit111.Location = New System.Drawing.Point(256, 208)
        Me.Edit111.MaxLength = 30
        Me.Edit111.Name = "Edit111"
        Me.Edit111.Size = New System.Drawing.Size(132, 23)
        Me.Edit111.TabIndex = 111
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(400, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "性別"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox112
        '
        Me.ComboBox112.Location = New System.Drawing.Point(516, 8)
        Me.ComboBox112.Name = "ComboBox112"
        Me.ComboBox112.Size = New System.Drawing.Size(64, 23)
        Me.ComboBox112.TabIndex = 112
        '
        'LabelSex
        '
        Me.LabelSex.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "性別", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LabelSex.DataBindings.Item("Text").FormattingEnabled = True
        Me.LabelSex.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelSex.Location = New System.Drawing.Point(588, 12)
        Me.LabelSex.Name = "LabelSex"
        Me.LabelSex.Size = New System.Drawing.Size(16, 16)
        Me.LabelSex.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(400, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 23)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "生年月日"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mask113
        '
        Me.Mask113.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "生年月日", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Mask113.Format = New GrapeCity.Win.Input.MaskFormat("\D{4}/\D{2}/\D{2}", "", "")
        Me.Mask113.Location = New System.Drawing.Point(516, 33)
        Me.Mask113.Name = "Mask113"
        Me.Mask113.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask113.Size = New System.Drawing.Size(96, 23)
        Me.Mask113.TabIndex = 113
        Me.Mask113.Value = ""
        '
        'ButtonDown1
        '
        Me.ButtonDown1.Location = New System.Drawing.Point(612, 33)
        Me.ButtonDown1.Name = "ButtonDown1"
        Me.ButtonDown1.Size = New System.Drawing.Size(16, 23)
        Me.ButtonDown1.TabIndex = 401
        Me.ButtonDown1.TabStop = False
        Me.ButtonDown1.Text = "▼"
        '
        'LabelWareki
        '
        Me.LabelWareki.Location = New System.Drawing.Point(632, 33)
        Me.LabelWareki.Name = "LabelWareki"
        Me.LabelWareki.Size = New System.Drawing.Size(124, 23)
        Me.LabelWareki.TabIndex = 0
        Me.LabelWareki.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Location = New System.Drawing.Point(400, 58)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "保険種類"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox116
        '
        Me.ComboBox116.Location = New System.Drawing.Point(516, 58)
        Me.ComboBox116.Name = "ComboBox116"
        Me.ComboBox116.Size = New System.Drawing.Size(96, 23)
        Me.ComboBox116.TabIndex = 116
        '
        'LabelHoken
        '
        Me.LabelHoken.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "保険種類", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LabelHoken.DataBindings.Item("Text").FormattingEnabled = True
        Me.LabelHoken.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelHoken.Location = New System.Drawing.Point(620, 62)
        Me.LabelHoken.Name = "LabelHoken"
        Me.LabelHoken.Size = New System.Drawing.Size(16, 16)
        Me.LabelHoken.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Location = New System.Drawing.Point(400, 83)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 23)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "本人負担率"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Number117
        '
        Me.Number117.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "本人負担率", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Number117.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##0", "", "", "-", "", "", "")
        Me.Number117.Format = New GrapeCity.Win.Input.NumberFormat("##0", "", "", "-", "", "", "")
        Me.Number117.Location = New System.Drawing.Point(516, 83)
        Me.Number117.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.Number117.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number117.Name = "Number117"
        Me.Number117.Size = New System.Drawing.Size(40, 23)
        Me.Number117.TabIndex = 117
        Me.Number117.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number117.Value = Nothing
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(560, 83)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(24, 23)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "％"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Location = New System.Drawing.Point(400, 108)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 23)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "保険者番号"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit118
        '
        Me.Edit118.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "保険者番号", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Edit118.Format = "9"
        Me.Edit118.Location = New System.Drawing.Point(516, 108)
        Me.Edit118.MaxLength = 6
        Me.Edit118.Name = "Edit118"
        Me.Edit118.Size = New System.Drawing.Size(72, 23)
        Me.Edit118.TabIndex = 118
        '
        'ButtonDown2
        '
        Me.ButtonDown2.Location = New System.Drawing.Point(588, 108)
        Me.ButtonDown2.Name = "ButtonDown2"
        Me.ButtonDown2.Size = New System.Drawing.Size(16, 23)
        Me.ButtonDown2.TabIndex = 402
        Me.ButtonDown2.TabStop = False
        Me.ButtonDown2.Text = "▼"
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Location = New System.Drawing.Point(400, 133)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 23)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "保険者名"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit119
        '
        Me.Edit119.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "保険者名", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Edit119.Format = "ＺH"
        Me.Edit119.Location = New System.Drawing.Point(516, 133)
        Me.Edit119.MaxLength = 16
        Me.Edit119.Name = "Edit119"
        Me.Edit119.Size = New System.Drawing.Size(200, 23)
        Me.Edit119.TabIndex = 119
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Location = New System.Drawing.Point(400, 158)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(112, 23)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "被保険者番号"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit120
        '
        Me.Edit120.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "被保険者番号", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Edit120.Format = "A9"
        Me.Edit120.Location = New System.Drawing.Point(516, 158)
        Me.Edit120.MaxLength = 10
        Me.Edit120.Name = "Edit120"
        Me.Edit120.Size = New System.Drawing.Size(104, 23)
        Me.Edit120.TabIndex = 120
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Location = New System.Drawing.Point(400, 183)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(112, 23)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "支給限度基準"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Number121
        '
        Me.Number121.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "支給限度基準", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Number121.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#,##0", "", "", "-", "", "", "")
        Me.Number121.Format = New GrapeCity.Win.Input.NumberFormat("#,##0", "", "", "-", "", "", "")
        Me.Number121.Location = New System.Drawing.Point(516, 183)
        Me.Number121.MaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.Number121.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number121.Name = "Number121"
        Me.Number121.Size = New System.Drawing.Size(80, 23)
        Me.Number121.TabIndex = 121
        Me.Number121.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number121.Value = Nothing
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Location = New System.Drawing.Point(400, 208)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 23)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "開始年月"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mask122
        '
        Me.Mask122.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "開始年月", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Mask122.Format = New GrapeCity.Win.Input.MaskFormat("\D{4}/\D{2}", "", "")
        Me.Mask122.Location = New System.Drawing.Point(516, 208)
        Me.Mask122.Name = "Mask122"
        Me.Mask122.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask122.Size = New System.Drawing.Size(72, 23)
        Me.Mask122.TabIndex = 122
        Me.Mask122.Value = ""
        '
        'ButtonDown3
        '
        Me.ButtonDown3.Location = New System.Drawing.Point(588, 208)
        Me.ButtonDown3.Name = "ButtonDown3"
        Me.ButtonDown3.Size = New System.Drawing.Size(16, 23)
        Me.ButtonDown3.TabIndex = 403
        Me.ButtonDown3.TabStop = False
        Me.ButtonDown3.Text = "▼"
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Location = New System.Drawing.Point(400, 233)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 23)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "終了年月"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mask124
        '
        Me.Mask124.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "終了年月", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Mask124.Format = New GrapeCity.Win.Input.MaskFormat("\D{4}/\D{2}", "", "")
        Me.Mask124.Location = New System.Drawing.Point(516, 233)
        Me.Mask124.Name = "Mask124"
        Me.Mask124.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask124.Size = New System.Drawing.Size(72, 23)
        Me.Mask124.TabIndex = 124
        Me.Mask124.Value = ""
        '
        'ButtonDown4
        '
        Me.ButtonDown4.Location = New System.Drawing.Point(588, 233)
        Me.ButtonDown4.Name = "ButtonDown4"
        Me.ButtonDown4.Size = New System.Drawing.Size(16, 23)
        Me.ButtonDown4.TabIndex = 404
        Me.ButtonDown4.TabStop = False
        Me.ButtonDown4.Text = "▼"
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Location = New System.Drawing.Point(760, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(112, 23)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "要介護状態"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox126
        '
        Me.ComboBox126.Location = New System.Drawing.Point(876, 8)
        Me.ComboBox126.Name = "ComboBox126"
        Me.ComboBox126.Size = New System.Drawing.Size(96, 23)
        Me.ComboBox126.TabIndex = 126
        '
        'LabelKaigo
        '
        Me.LabelKaigo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "要介護状態", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LabelKaigo.DataBindings.Item("Text").FormattingEnabled = True
        Me.LabelKaigo.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelKaigo.Location = New System.Drawing.Point(976, 12)
        Me.LabelKaigo.Name = "LabelKaigo"
        Me.LabelKaigo.Size = New System.Drawing.Size(16, 16)
        Me.LabelKaigo.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Location = New System.Drawing.Point(760, 33)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(112, 23)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "サービス状況"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox127
        '
        Me.ComboBox127.Location = New System.Drawing.Point(876, 33)
        Me.ComboBox127.Name = "ComboBox127"
        Me.ComboBox127.Size = New System.Drawing.Size(96, 23)
        Me.ComboBox127.TabIndex = 127
        '
        'LabelService
        '
        Me.LabelService.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "サービス状況", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LabelService.DataBindings.Item("Text").FormattingEnabled = True
        Me.LabelService.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelService.Location = New System.Drawing.Point(976, 37)
        Me.LabelService.Name = "LabelService"
        Me.LabelService.Size = New System.Drawing.Size(16, 16)
        Me.LabelService.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Location = New System.Drawing.Point(760, 58)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(112, 23)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "発生日付"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mask128
        '
        Me.Mask128.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "発生日付", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Mask128.Format = New GrapeCity.Win.Input.MaskFormat("\D{4}/\D{2}/\D{2}", "", "")
        Me.Mask128.Location = New System.Drawing.Point(876, 58)
        Me.Mask128.Name = "Mask128"
        Me.Mask128.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask128.Size = New System.Drawing.Size(96, 23)
        Me.Mask128.TabIndex = 128
        Me.Mask128.Value = ""
        '
        'ButtonDown6
        '
        Me.ButtonDown6.Location = New System.Drawing.Point(972, 58)
        Me.ButtonDown6.Name = "ButtonDown6"
        Me.ButtonDown6.Size = New System.Drawing.Size(16, 23)
        Me.ButtonDown6.TabIndex = 406
        Me.ButtonDown6.TabStop = False
        Me.ButtonDown6.Text = "▼"
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Location = New System.Drawing.Point(760, 83)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(112, 23)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "負担者番号"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit131
        '
        Me.Edit131.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "負担者番号", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Edit131.Format = "9"
        Me.Edit131.Location = New System.Drawing.Point(876, 83)
        Me.Edit131.MaxLength = 8
        Me.Edit131.Name = "Edit131"
        Me.Edit131.Size = New System.Drawing.Size(80, 23)
        Me.Edit131.TabIndex = 131
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.Location = New System.Drawing.Point(760, 108)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(112, 23)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "受給者番号"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit132
        '
        Me.Edit132.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "受給者番号", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Edit132.Format = "9"
        Me.Edit132.Location = New System.Drawing.Point(876, 108)
        Me.Edit132.MaxLength = 7
        Me.Edit132.Name = "Edit132"
        Me.Edit132.Size = New System.Drawing.Size(72, 23)
        Me.Edit132.TabIndex = 132
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.Location = New System.Drawing.Point(760, 133)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(112, 23)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "生活保護介護券"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Edit133
        '
        Me.Edit133.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "生活保護介護券", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Edit133.Format = "9"
        Me.Edit133.Location = New System.Drawing.Point(876, 133)
        Me.Edit133.MaxLength = 4
        Me.Edit133.Name = "Edit133"
        Me.Edit133.Size = New System.Drawing.Size(48, 23)
        Me.Edit133.TabIndex = 133
        '
        'CheckBox134
        '
        Me.CheckBox134.Location = New System.Drawing.Point(764, 158)
        Me.CheckBox134.Name = "CheckBox134"
        Me.CheckBox134.Size = New System.Drawing.Size(120, 23)
        Me.CheckBox134.TabIndex = 134
        Me.CheckBox134.Text = "領収書発行"
        '
        'LabelHakko
        '
        Me.LabelHakko.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "領収書発行", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LabelHakko.DataBindings.Item("Text").FormattingEnabled = True
        Me.LabelHakko.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelHakko.Location = New System.Drawing.Point(888, 162)
        Me.LabelHakko.Name = "LabelHakko"
        Me.LabelHakko.Size = New System.Drawing.Size(16, 16)
        Me.LabelHakko.TabIndex = 0
        '
        'Button105
        '
        Me.Button105.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button105.Location = New System.Drawing.Point(764, 192)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(100, 28)
        Me.Button105.TabIndex = 0
        Me.Button105.TabStop = False
        Me.Button105.Text = "新規"
        '
        'Button106
        '
        Me.Button106.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button106.Location = New System.Drawing.Point(872, 192)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(100, 28)
        Me.Button106.TabIndex = 0
        Me.Button106.TabStop = False
        Me.Button106.Text = "保存"
        '
        'Button107
        '
        Me.Button107.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button107.Location = New System.Drawing.Point(764, 224)
        Me.Button107.Name = "Button107"
        Me.Button107.Size = New System.Drawing.Size(100, 28)
        Me.Button107.TabIndex = 0
        Me.Button107.TabStop = False
        Me.Button107.Text = "削除"
        '
        'Button108
        '
        Me.Button108.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button108.Location = New System.Drawing.Point(872, 224)
        Me.Button108.Name = "Button108"
        Me.Button108.Size = New System.Drawing.Size(100, 28)
        Me.Button108.TabIndex = 0
        Me.Button108.TabStop = False
        Me.Button108.Text = "取消"
        '
        'Button103
        '
        Me.Button103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button103.Location = New System.Drawing.Point(8, 264)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(64, 28)
        Me.Button103.TabIndex = 0
        Me.Button103.TabStop = False
        Me.Button103.Text = "10件前"
        '
        'Button101
        '
        Me.Button101.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button101.Location = New System.Drawing.Point(76, 264)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(64, 28)
        Me.Button101.TabIndex = 0
        Me.Button101.TabStop = False
        Me.Button101.Text = "前へ"
        '
        'Button102
        '
        Me.Button102.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button102.Location = New System.Drawing.Point(144, 264)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(64, 28)
        Me.Button102.TabIndex = 0
        Me.Button102.TabStop = False
        Me.Button102.Text = "次へ"
        '
        'Button104
        '
        Me.Button104.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button104.Location = New System.Drawing.Point(212, 264)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(64, 28)
        Me.Button104.TabIndex = 0
        Me.Button104.TabStop = False
        Me.Button104.Text = "10件次"
        '
        'Button111
        '
        Me.Button111.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button111.Location = New System.Drawing.Point(288, 264)
        Me.Button111.Name = "Button111"
        Me.Button111.Size = New System.Drawing.Size(88, 28)
        Me.Button111.TabIndex = 0
        Me.Button111.TabStop = False
        Me.Button111.Text = "表示条件"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton301)
        Me.GroupBox1.Controls.Add(Me.RadioButton302)
        Me.GroupBox1.Location = New System.Drawing.Point(388, 256)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(180, 38)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "並び順"
        '
        'RadioButton301
        '
        Me.RadioButton301.Location = New System.Drawing.Point(12, 14)
        Me.RadioButton301.Name = "RadioButton301"
        Me.RadioButton301.Size = New System.Drawing.Size(76, 20)
        Me.RadioButton301.TabIndex = 301
        Me.RadioButton301.TabStop = False
        Me.RadioButton301.Text = "カナ順"
        '
        'RadioButton302
        '
        Me.RadioButton302.Location = New System.Drawing.Point(92, 14)
        Me.RadioButton302.Name = "RadioButton302"
        Me.RadioButton302.Size = New System.Drawing.Size(76, 20)
        Me.RadioButton302.TabIndex = 302
        Me.RadioButton302.TabStop = False
        Me.RadioButton302.Text = "番号順"
        '
        'Button112
        '
        Me.Button112.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button112.Location = New System.Drawing.Point(580, 264)
        Me.Button112.Name = "Button112"
        Me.Button112.Size = New System.Drawing.Size(88, 28)
        Me.Button112.TabIndex = 0
        Me.Button112.TabStop = False
        Me.Button112.Text = "名前検索"
        '
        'Button113
        '
        Me.Button113.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button113.Location = New System.Drawing.Point(672, 264)
        Me.Button113.Name = "Button113"
        Me.Button113.Size = New System.Drawing.Size(88, 28)
        Me.Button113.TabIndex = 0
        Me.Button113.TabStop = False
        Me.Button113.Text = "カナ検索"
        '
        'Button116
        '
        Me.Button116.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button116.Location = New System.Drawing.Point(764, 264)
        Me.Button116.Name = "Button116"
        Me.Button116.Size = New System.Drawing.Size(88, 28)
        Me.Button116.TabIndex = 0
        Me.Button116.TabStop = False
        Me.Button116.Text = "読込"
        '
        'ListBox301
        '
        Me.ListBox301.BackColor = System.Drawing.Color.FloralWhite
        Me.ListBox301.DataSource = Me.dsGovernment.保険者
        Me.ListBox301.DisplayMember = "保険者名"
        Me.ListBox301.Location = New System.Drawing.Point(520, 156)
        Me.ListBox301.Name = "ListBox301"
        Me.ListBox301.Size = New System.Drawing.Size(200, 124)
        Me.ListBox301.TabIndex = 301
        Me.ListBox301.Visible = False
        '
        'ListBox302
        '
        Me.ListBox302.BackColor = System.Drawing.Color.FloralWhite
        Me.ListBox302.Items.AddRange(New Object() {"全て", "利用中", "入院", "死亡", "停止"})
        Me.ListBox302.Location = New System.Drawing.Point(192, 284)
        Me.ListBox302.Name = "ListBox302"
        Me.ListBox302.Size = New System.Drawing.Size(120, 100)
        Me.ListBox302.TabIndex = 302
        Me.ListBox302.Visible = False
        '
        'Calendar201
        '
        Me.Calendar201.BackColor = System.Drawing.Color.FloralWhite
        Me.Calendar201.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Calendar201.Location = New System.Drawing.Point(520, 56)
        Me.Calendar201.MaxDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2030, 12, 31, 23, 59, 59, 0))
        Me.Calendar201.MinDate = New GrapeCity.Win.Input.DateTimeEx(New Date(1901, 1, 1, 0, 0, 0, 0))
        Me.Calendar201.Name = "Calendar201"
        Me.Calendar201.NavigatorOrientation = GrapeCity.Win.Input.NavigatorOrientation.Left
        Me.Calendar201.ShowNavigator = GrapeCity.Win.Input.CalendarNavigators.Year
        Me.Calendar201.TabIndex = 201
        Me.Calendar201.Visible = False
        '
        'fg101
        '
        Me.fg101.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.fg101.AllowEditing = False
        Me.fg101.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.fg101.AutoResize = False
        Me.fg101.ColumnInfo = "28,0,0,0,0,95,Columns:0{Name:""利用者番号"";Caption:""利用者番号"";DataType:System.Int16;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "1{Name:""利用者名・漢字"";Caption:""利用者名・漢字"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "2{Name:""利用者名・カナ"";Caption:""利用者名・カナ"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "3{Name:""郵便番号"";Caption:""郵便番号"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "4{Name:""住所１"";Caption:""住所１"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "5{Name:""住所２"";Caption:""住所２"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "6{Name:""電話番号"";Caption:""電話番号"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "7{Name:""緊急電話１"";Caption:""緊急電話１"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "8{Name:""緊急電話先１"";Caption:""緊急電話先１"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "9{Name:""緊急電話２"";Caption:""緊急電話２"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "10{Name:""緊急電話先２"";Caption:""緊急電話先２"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "11{Name:""性別"";Caption:""性別"";DataType:System.Int16;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "12{Name:""生年月日"";Caption:""生年月日"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "13{Name:""保険種類"";Caption:""保険種類"";DataType:System.Int16;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "14{Name:""本人負担率"";Caption:""本人負担率"";DataType:System.Int16;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "15{Name:""保険者番号"";Caption:""保険者番号"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "16{Name:""保険者名"";Caption:""保険者名"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "17{Name:""被保険者番号"";Caption:""被保険者番号"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "18{Name:""支給限度基準"";Caption:""支給限度基準"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "19{Name:""開始年月"";Caption:""開始年月"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "20{Name:""終了年月"";Caption:""終了年月"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "21{Name:""要介護状態"";Caption:""要介護状態"";DataType:System.Int16;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "22{Name:""サービス状況"";Caption:""サービス状況"";DataType:System.Int16;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "23{Name:""発生日付"";Caption:""発生日付"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "24{Name:""負担者番号"";Caption:""負担者番号"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "25{Name:""受給者番号"";Caption:""受給者番号"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "26{Name:""生活保護介護券"";Caption:""生活保護介護券"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "27{Name:""領収書発行"";Caption:""領収書発行"";DataType:System.Int16;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fg101.DataSource = Me.DataView101
        Me.fg101.Location = New System.Drawing.Point(8, 300)
        Me.fg101.Name = "fg101"
        Me.fg101.Rows.Count = 1
        Me.fg101.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fg101.Size = New System.Drawing.Size(1080, 192)
        Me.fg101.TabIndex = 0
        Me.fg101.TabStop = False
        '
        'DataView101
        '
        ' The bound controls write their values into the current row as they change
        ' (OnPropertyChanged): the code sets many of them itself, and Mono's binding manager
        ' takes no values from the controls on EndCurrentEdit or on a move.
        Me.DataView101.Table = Me.dsUser.利用者
        '
        'dsUser
        '
        Me.dsUser.DataSetName = "dsUser"
        Me.dsUser.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'dsGovernment
        '
        Me.dsGovernment.DataSetName = "dsGovernment"
        Me.dsGovernment.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'dsMail
        '
        Me.dsMail.DataSetName = "dsMail"
        Me.dsMail.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'LabelMsg1
        '
        Me.LabelMsg1.BackColor = System.Drawing.Color.MistyRose
        Me.LabelMsg1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMsg1.Location = New System.Drawing.Point(232, 20)
        Me.LabelMsg1.Name = "LabelMsg1"
        Me.LabelMsg1.Size = New System.Drawing.Size(20, 20)
        Me.LabelMsg1.TabIndex = 0
        '
        'LabelMsg2
        '
        Me.LabelMsg2.Location = New System.Drawing.Point(256, 20)
        Me.LabelMsg2.Name = "LabelMsg2"
        Me.LabelMsg2.Size = New System.Drawing.Size(120, 20)
        Me.LabelMsg2.TabIndex = 0
        Me.LabelMsg2.Text = "入力必須項目"
        '
        'LabelMsg3
        '
        Me.LabelMsg3.BackColor = System.Drawing.Color.LightCyan
        Me.LabelMsg3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMsg3.Location = New System.Drawing.Point(232, 46)
        Me.LabelMsg3.Name = "LabelMsg3"
        Me.LabelMsg3.Size = New System.Drawing.Size(20, 20)
        Me.LabelMsg3.TabIndex = 0
        '
        'LabelMsg4
        '
        Me.LabelMsg4.Location = New System.Drawing.Point(256, 46)
        Me.LabelMsg4.Name = "LabelMsg4"
        Me.LabelMsg4.Size = New System.Drawing.Size(120, 20)
        Me.LabelMsg4.TabIndex = 0
        Me.LabelMsg4.Text = "入力推奨項目"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(400, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 23)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "左余白"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(400, 46)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(56, 23)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "上余白"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Number201
        '
        Me.Number201.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number201.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number201.Location = New System.Drawing.Point(456, 18)
        Me.Number201.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number201.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number201.Name = "Number201"
        Me.Number201.Size = New System.Drawing.Size(48, 23)
        Me.Number201.TabIndex = 201
        Me.Number201.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number201.Value = Nothing
        '
        'Number202
        '
        Me.Number202.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number202.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number202.Location = New System.Drawing.Point(456, 46)
        Me.Number202.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number202.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number202.Name = "Number202"
        Me.Number202.Size = New System.Drawing.Size(48, 23)
        Me.Number202.TabIndex = 202
        Me.Number202.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number202.Value = Nothing
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(508, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(32, 23)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "mm"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(508, 46)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 23)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "mm"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button109
        '
        Me.Button109.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button109.Location = New System.Drawing.Point(560, 16)
        Me.Button109.Name = "Button109"
        Me.Button109.Size = New System.Drawing.Size(104, 28)
        Me.Button109.TabIndex = 0
        Me.Button109.TabStop = False
        Me.Button109.Text = "印刷"
        '
        'Button115
        '
        Me.Button115.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button115.Location = New System.Drawing.Point(560, 46)
        Me.Button115.Name = "Button115"
        Me.Button115.Size = New System.Drawing.Size(104, 28)
        Me.Button115.TabIndex = 0
        Me.Button115.TabStop = False
        Me.Button115.Text = "プレビュー"
        '
        'Button114
        '
        Me.Button114.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button114.Location = New System.Drawing.Point(944, 16)
        Me.Button114.Name = "Button114"
        Me.Button114.Size = New System.Drawing.Size(80, 28)
        Me.Button114.TabIndex = 0
        Me.Button114.TabStop = False
        Me.Button114.Text = "ヘルプ"
        '
        'Button110
        '
        Me.Button110.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button110.Location = New System.Drawing.Point(1032, 16)
        Me.Button110.Name = "Button110"
        Me.Button110.Size = New System.Drawing.Size(80, 28)
        Me.Button110.TabIndex = 0
        Me.Button110.TabStop = False
        Me.Button110.Text = "戻る"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
        '
        'odaUser
        '
        Me.odaUser.DeleteCommand = Me.OleDbDeleteCommand1
        Me.odaUser.InsertCommand = Me.OleDbInsertCommand1
        Me.odaUser.SelectCommand = Me.OleDbSelectCommand1
        Me.odaUser.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("利用者番号", "利用者番号"), New System.Data.Common.DataColumnMapping("利用者名・漢字", "利用者名・漢字"), New System.Data.Common.DataColumnMapping("利用者名・カナ", "利用者名・カナ"), New System.Data.Common.DataColumnMapping("郵便番号", "郵便番号"), New System.Data.Common.DataColumnMapping("住所１", "住所１"), New System.Data.Common.DataColumnMapping("住所２", "住所２"), New System.Data.Common.DataColumnMapping("電話番号", "電話番号"), New System.Data.Common.DataColumnMapping("緊急電話１", "緊急電話１"), New System.Data.Common.DataColumnMapping("緊急電話先１", "緊急電話先１"), New System.Data.Common.DataColumnMapping("緊急電話２", "緊急電話２"), New System.Data.Common.DataColumnMapping("緊急電話先２", "緊急電話先２"), New System.Data.Common.DataColumnMapping("性別", "性別"), New System.Data.Common.DataColumnMapping("生年月日", "生年月日"), New System.Data.Common.DataColumnMapping("保険種類", "保険種類"), New System.Data.Common.DataColumnMapping("本人負担率", "本人負担率"), New System.Data.Common.DataColumnMapping("保険者番号", "保険者番号"), New System.Data.Common.DataColumnMapping("保険者名", "保険者名"), New System.Data.Common.DataColumnMapping("被保険者番号", "被保険者番号"), New System.Data.Common.DataColumnMapping("支給限度基準", "支給限度基準"), New System.Data.Common.DataColumnMapping("開始年月", "開始年月"), New System.Data.Common.DataColumnMapping("終了年月", "終了年月"), New System.Data.Common.DataColumnMapping("要介護状態", "要介護状態"), New System.Data.Common.DataColumnMapping("サービス状況", "サービス状況"), New System.Data.Common.DataColumnMapping("発生日付", "発生日付"), New System.Data.Common.DataColumnMapping("負担者番号", "負担者番号"), New System.Data.Common.DataColumnMapping("受給者番号", "受給者番号"), New System.Data.Common.DataColumnMapping("生活保護介護券", "生活保護介護券"), New System.Data.Common.DataColumnMapping("領収書発行", "領収書発行")})})
        Me.odaUser.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT 利用者番号, [利用者名・漢字], [利用者名・カナ], 郵便番号, 住所１, 住所２, 電話番号, 緊急電話１, 緊急電話先１, 緊急電話２, 緊急電話先２, 性別, 生年月日, 保険種類, 本人負担率, 保険者番号, 保険者名, 被保険者番" &
    "号, 支給限度基準, 開始年月, 終了年月, 要介護状態, [サービス状況], 発生日付, 負担者番号, 受給者番号, 生活保護介護券, 領収書発行 FROM 利用者 ORDER BY 利用者番号"
        Me.OleDbSelectCommand1.Connection = Me.ocnUser
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO 利用者(利用者番号, [利用者名・漢字], [利用者名・カナ], 郵便番号, 住所１, 住所２, 電話番号, 緊急電話１, 緊急電話先１, 緊急電話２, 緊急電話先２, 性別, 生年月日, 保険種類, 本人負担率, 保険者番号," &
    " 保険者名, 被保険者番号, 支給限度基準, 開始年月, 終了年月, 要介護状態, [サービス状況], 発生日付, 負担者番号, 受給者番号, 生活保護介護券, 領収書発行) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," &
    " ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.ocnUser
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者名_漢字", System.Data.OleDb.OleDbType.VarWChar, 20, "利用者名・漢字"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者名_カナ", System.Data.OleDb.OleDbType.VarWChar, 40, "利用者名・カナ"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("郵便番号", System.Data.OleDb.OleDbType.VarWChar, 8, "郵便番号"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("住所１", System.Data.OleDb.OleDbType.VarWChar, 40, "住所１"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("住所２", System.Data.OleDb.OleDbType.VarWChar, 30, "住所２"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("電話番号", System.Data.OleDb.OleDbType.VarWChar, 15, "電話番号"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話１", System.Data.OleDb.OleDbType.VarWChar, 15, "緊急電話１"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話先１", System.Data.OleDb.OleDbType.VarWChar, 30, "緊急電話先１"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話２", System.Data.OleDb.OleDbType.VarWChar, 15, "緊急電話２"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話先２", System.Data.OleDb.OleDbType.VarWChar, 30, "緊急電話先２"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("性別", System.Data.OleDb.OleDbType.SmallInt, 0, "性別"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("生年月日", System.Data.OleDb.OleDbType.VarWChar, 10, "生年月日"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("保険種類", System.Data.OleDb.OleDbType.SmallInt, 0, "保険種類"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("本人負担率", System.Data.OleDb.OleDbType.SmallInt, 0, "本人負担率"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("保険者番号", System.Data.OleDb.OleDbType.VarWChar, 6, "保険者番号"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("保険者名", System.Data.OleDb.OleDbType.VarWChar, 16, "保険者名"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("被保険者番号", System.Data.OleDb.OleDbType.VarWChar, 10, "被保険者番号"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("支給限度基準", System.Data.OleDb.OleDbType.Integer, 0, "支給限度基準"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("開始年月", System.Data.OleDb.OleDbType.VarWChar, 7, "開始年月"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("終了年月", System.Data.OleDb.OleDbType.VarWChar, 7, "終了年月"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("要介護状態", System.Data.OleDb.OleDbType.SmallInt, 0, "要介護状態"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("サービス状況", System.Data.OleDb.OleDbType.SmallInt, 0, "サービス状況"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("発生日付", System.Data.OleDb.OleDbType.VarWChar, 10, "発生日付"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("負担者番号", System.Data.OleDb.OleDbType.VarWChar, 8, "負担者番号"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("受給者番号", System.Data.OleDb.OleDbType.VarWChar, 7, "受給者番号"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("生活保護介護券", System.Data.OleDb.OleDbType.VarWChar, 4, "生活保護介護券"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("領収書発行", System.Data.OleDb.OleDbType.SmallInt, 0, "領収書発行"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE 利用者 SET 利用者番号 = ?, [利用者名・漢字] = ?, [利用者名・カナ] = ?, 郵便番号 = ?, 住所１ = ?, 住所２ = ?, 電話番号 = ?, 緊急電話１ = ?, 緊急電話先１ = ?, 緊急電話２ = ?, 緊急電話先２ = ?, 性別 " &
    "= ?, 生年月日 = ?, 保険種類 = ?, 本人負担率 = ?, 保険者番号 = ?, 保険者名 = ?, 被保険者番号 = ?, 支給限度基準 = ?, 開始年月 = ?, 終了年月 = ?, 要介護状態 = ?, [サービス状況] = ?, 発生日付 = ?, 負担者番号 = " &
    "?, 受給者番号 = ?, 生活保護介護券 = ?, 領収書発行 = ? WHERE (利用者番号 = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.ocnUser
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者名_漢字", System.Data.OleDb.OleDbType.VarWChar, 20, "利用者名・漢字"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者名_カナ", System.Data.OleDb.OleDbType.VarWChar, 40, "利用者名・カナ"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("郵便番号", System.Data.OleDb.OleDbType.VarWChar, 8, "郵便番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("住所１", System.Data.OleDb.OleDbType.VarWChar, 40, "住所１"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("住所２", System.Data.OleDb.OleDbType.VarWChar, 30, "住所２"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("電話番号", System.Data.OleDb.OleDbType.VarWChar, 15, "電話番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話１", System.Data.OleDb.OleDbType.VarWChar, 15, "緊急電話１"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話先１", System.Data.OleDb.OleDbType.VarWChar, 30, "緊急電話先１"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話２", System.Data.OleDb.OleDbType.VarWChar, 15, "緊急電話２"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("緊急電話先２", System.Data.OleDb.OleDbType.VarWChar, 30, "緊急電話先２"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("性別", System.Data.OleDb.OleDbType.SmallInt, 0, "性別"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("生年月日", System.Data.OleDb.OleDbType.VarWChar, 10, "生年月日"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("保険種類", System.Data.OleDb.OleDbType.SmallInt, 0, "保険種類"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("本人負担率", System.Data.OleDb.OleDbType.SmallInt, 0, "本人負担率"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("保険者番号", System.Data.OleDb.OleDbType.VarWChar, 6, "保険者番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("保険者名", System.Data.OleDb.OleDbType.VarWChar, 16, "保険者名"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("被保険者番号", System.Data.OleDb.OleDbType.VarWChar, 10, "被保険者番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("支給限度基準", System.Data.OleDb.OleDbType.Integer, 0, "支給限度基準"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("開始年月", System.Data.OleDb.OleDbType.VarWChar, 7, "開始年月"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("終了年月", System.Data.OleDb.OleDbType.VarWChar, 7, "終了年月"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("要介護状態", System.Data.OleDb.OleDbType.SmallInt, 0, "要介護状態"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("サービス状況", System.Data.OleDb.OleDbType.SmallInt, 0, "サービス状況"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("発生日付", System.Data.OleDb.OleDbType.VarWChar, 10, "発生日付"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("負担者番号", System.Data.OleDb.OleDbType.VarWChar, 8, "負担者番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("受給者番号", System.Data.OleDb.OleDbType.VarWChar, 7, "受給者番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("生活保護介護券", System.Data.OleDb.OleDbType.VarWChar, 4, "生活保護介護券"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("領収書発行", System.Data.OleDb.OleDbType.SmallInt, 0, "領収書発行"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者番号", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM 利用者 WHERE (利用者番号 = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.ocnUser
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者番号", System.Data.DataRowVersion.Original, Nothing))
        '
        'ocnUser
        '
        Me.ocnUser.ConnectionString = DBCONNECT
        '
        'odaGovernment
        '
        Me.odaGovernment.SelectCommand = Me.OleDbCommand5
        Me.odaGovernment.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "保険者")})
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = "SELECT 保険者番号, 保険者名, 要支援１, 要支援２, 要介護１, 要介護２, 要介護３, 要介護４, 要介護５ FROM 保険者 ORDER BY 保険者番号"
        Me.OleDbCommand5.Connection = Me.ocnGovernment
        '
        'ocnGovernment
        '
        Me.ocnGovernment.ConnectionString = DBCONNECT
        '
        'odaMail
        '
        Me.odaMail.SelectCommand = Me.OleDbCommand1
        Me.odaMail.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "郵便番号テーブル")})
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "SELECT 郵便番号, 都道府県, 住所 FROM 郵便番号テーブル"
        Me.OleDbCommand1.Connection = Me.ocnMail
        '
        'ocnMail
        '
        Me.ocnMail.ConnectionString = DBCONNECT
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        '
        'Mainte01
        '
        Me.ClientSize = New System.Drawing.Size(1132, 600)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelMsg1)
        Me.Controls.Add(Me.LabelMsg2)
        Me.Controls.Add(Me.LabelMsg3)
        Me.Controls.Add(Me.LabelMsg4)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Number201)
        Me.Controls.Add(Me.Number202)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Button109)
        Me.Controls.Add(Me.Button115)
        Me.Controls.Add(Me.Button114)
        Me.Controls.Add(Me.Button110)
        Me.Controls.Add(Me.Panel101)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Mainte01"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel101.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Number101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mask104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit105, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit107, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit108, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit109, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit110, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mask113, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number117, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit118, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit119, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit120, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number121, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mask122, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mask124, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mask128, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit131, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit132, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit133, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendar201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fg101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsGovernment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number202, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        ' Bound values reach the row as .NET's data binding writes them (stubs/Binding).
        WriteThrough(Me)
        FollowMoves(Me, Me.DataView101)

    End Sub
#End Region

End Class
