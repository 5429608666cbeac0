Partial Class Mainte02
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Button110 = New System.Windows.Forms.Button()
        Me.Button109 = New System.Windows.Forms.Button()
        Me.Panel101 = New System.Windows.Forms.Panel()
        Me.Button115 = New System.Windows.Forms.Button()
        Me.Number118 = New GrapeCity.Win.Input.Number()
        Me.DataView101 = New System.Data.DataView()
        Me.dsHelper = New DraneVo.dsHelper()
        Me.Number117 = New GrapeCity.Win.Input.Number()
        Me.Number101 = New GrapeCity.Win.Input.Number()
        Me.ComboBox110 = New System.Windows.Forms.ComboBox()
        Me.Number126 = New GrapeCity.Win.Input.Number()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.Number125 = New GrapeCity.Win.Input.Number()
        Me.Number124 = New GrapeCity.Win.Input.Number()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Mask111 = New GrapeCity.Win.Input.Mask()
        Me.Button112 = New System.Windows.Forms.Button()
        Me.Button113 = New System.Windows.Forms.Button()
        Me.Calendar301 = New GrapeCity.Win.Input.Calendar()
        Me.Number141 = New GrapeCity.Win.Input.Number()
        Me.Number140 = New GrapeCity.Win.Input.Number()
        Me.Number139 = New GrapeCity.Win.Input.Number()
        Me.Number138 = New GrapeCity.Win.Input.Number()
        Me.Number137 = New GrapeCity.Win.Input.Number()
        Me.Number136 = New GrapeCity.Win.Input.Number()
        Me.Number135 = New GrapeCity.Win.Input.Number()
        Me.Number134 = New GrapeCity.Win.Input.Number()
        Me.Number133 = New GrapeCity.Win.Input.Number()
        Me.Number132 = New GrapeCity.Win.Input.Number()
        Me.Number131 = New GrapeCity.Win.Input.Number()
        Me.Number130 = New GrapeCity.Win.Input.Number()
        Me.Number129 = New GrapeCity.Win.Input.Number()
        Me.Number128 = New GrapeCity.Win.Input.Number()
        Me.Number127 = New GrapeCity.Win.Input.Number()
        Me.Button203 = New System.Windows.Forms.Button()
        Me.Edit108 = New GrapeCity.Win.Input.Edit()
        Me.Edit107 = New GrapeCity.Win.Input.Edit()
        Me.Edit106 = New GrapeCity.Win.Input.Edit()
        Me.Edit105 = New GrapeCity.Win.Input.Edit()
        Me.Mask104 = New GrapeCity.Win.Input.Mask()
        Me.Edit103 = New GrapeCity.Win.Input.Edit()
        Me.Edit102 = New GrapeCity.Win.Input.Edit()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.LabelShokushu = New System.Windows.Forms.Label()
        Me.LabelWareki = New System.Windows.Forms.Label()
        Me.ListBox302 = New System.Windows.Forms.ListBox()
        Me.dsCategory = New DraneVo.dsCategory()
        Me.LabelKinmu = New System.Windows.Forms.Label()
        Me.fg101 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.GroupBox120 = New System.Windows.Forms.GroupBox()
        Me.RadioButton123 = New System.Windows.Forms.RadioButton()
        Me.RadioButton122 = New System.Windows.Forms.RadioButton()
        Me.RadioButton121 = New System.Windows.Forms.RadioButton()
        Me.RadioButton120 = New System.Windows.Forms.RadioButton()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Button106 = New System.Windows.Forms.Button()
        Me.Button105 = New System.Windows.Forms.Button()
        Me.Button107 = New System.Windows.Forms.Button()
        Me.Button108 = New System.Windows.Forms.Button()
        Me.Button202 = New System.Windows.Forms.Button()
        Me.Button201 = New System.Windows.Forms.Button()
        Me.Mask114 = New GrapeCity.Win.Input.Mask()
        Me.LabelSex = New System.Windows.Forms.Label()
        Me.Edit109 = New GrapeCity.Win.Input.Edit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button111 = New System.Windows.Forms.Button()
        Me.odaHelper = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.ocnHelper = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.odaMail = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.ocnMail = New System.Data.OleDb.OleDbConnection()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.dsMail = New DraneVo.dsMail()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Button114 = New System.Windows.Forms.Button()
        Me.Number202 = New GrapeCity.Win.Input.Number()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Number201 = New GrapeCity.Win.Input.Number()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.LabelMsg4 = New System.Windows.Forms.Label()
        Me.LabelMsg3 = New System.Windows.Forms.Label()
        Me.LabelMsg2 = New System.Windows.Forms.Label()
        Me.LabelMsg1 = New System.Windows.Forms.Label()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.odaPayment = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.ocnPayment = New System.Data.OleDb.OleDbConnection()
        Me.OleDbCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand12 = New System.Data.OleDb.OleDbCommand()
        Me.dsPayment = New DraneVo.dsPayment()
        Me.RadioButton302 = New System.Windows.Forms.RadioButton()
        Me.RadioButton301 = New System.Windows.Forms.RadioButton()
        Me.odaCategory = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.ocnCategory = New System.Data.OleDb.OleDbConnection()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel101.SuspendLayout()
        CType(Me.Number118, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number117, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number126, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number125, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number124, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mask111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calendar301, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number141, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number140, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number139, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number138, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number137, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number136, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number135, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number134, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number133, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number132, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number131, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number130, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number129, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number128, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number127, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit108, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit107, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit105, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mask104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fg101, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox120.SuspendLayout()
        CType(Me.Mask114, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number202, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsPayment, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label101.Text = "ヘルパー員"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button110
        '
        Me.Button110.BackColor = System.Drawing.SystemColors.Control
        Me.Button110.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button110.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button110.Location = New System.Drawing.Point(872, 16)
        Me.Button110.Name = "Button110"
        Me.HelpProvider1.SetShowHelp(Me.Button110, False)
        Me.Button110.Size = New System.Drawing.Size(64, 28)
        Me.Button110.TabIndex = 0
        Me.Button110.TabStop = False
        Me.Button110.Text = "戻る"
        '
        'Button109
        '
        Me.Button109.BackColor = System.Drawing.SystemColors.Control
        Me.Button109.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button109.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button109.Location = New System.Drawing.Point(776, 48)
        Me.Button109.Name = "Button109"
        Me.HelpProvider1.SetShowHelp(Me.Button109, False)
        Me.Button109.Size = New System.Drawing.Size(80, 28)
        Me.Button109.TabIndex = 0
        Me.Button109.TabStop = False
        Me.Button109.Text = "印刷"
        '
        'Panel101
        '
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel101.Controls.Add(Me.Button115)
        Me.Panel101.Controls.Add(Me.Number118)
        Me.Panel101.Controls.Add(Me.Number117)
        Me.Panel101.Controls.Add(Me.Number101)
        Me.Panel101.Controls.Add(Me.ComboBox110)
        Me.Panel101.Controls.Add(Me.Number126)
        Me.Panel101.Controls.Add(Me.Number125)
        Me.Panel101.Controls.Add(Me.Number124)
        Me.Panel101.Controls.Add(Me.Label2)
        Me.Panel101.Controls.Add(Me.Mask111)
        Me.Panel101.Controls.Add(Me.Button112)
        Me.Panel101.Controls.Add(Me.Button113)
        Me.Panel101.Controls.Add(Me.Calendar301)
        Me.Panel101.Controls.Add(Me.Number141)
        Me.Panel101.Controls.Add(Me.Number140)
        Me.Panel101.Controls.Add(Me.Number139)
        Me.Panel101.Controls.Add(Me.Number138)
        Me.Panel101.Controls.Add(Me.Number137)
        Me.Panel101.Controls.Add(Me.Number136)
        Me.Panel101.Controls.Add(Me.Number135)
        Me.Panel101.Controls.Add(Me.Number134)
        Me.Panel101.Controls.Add(Me.Number133)
        Me.Panel101.Controls.Add(Me.Number132)
        Me.Panel101.Controls.Add(Me.Number131)
        Me.Panel101.Controls.Add(Me.Number130)
        Me.Panel101.Controls.Add(Me.Number129)
        Me.Panel101.Controls.Add(Me.Number128)
        Me.Panel101.Controls.Add(Me.Number127)
        Me.Panel101.Controls.Add(Me.Button203)
        Me.Panel101.Controls.Add(Me.Edit108)
        Me.Panel101.Controls.Add(Me.Edit107)
        Me.Panel101.Controls.Add(Me.Edit106)
        Me.Panel101.Controls.Add(Me.Edit105)
        Me.Panel101.Controls.Add(Me.Mask104)
        Me.Panel101.Controls.Add(Me.Edit103)
        Me.Panel101.Controls.Add(Me.Edit102)
        Me.Panel101.Controls.Add(Me.Label122)
        Me.Panel101.Controls.Add(Me.LabelShokushu)
        Me.Panel101.Controls.Add(Me.LabelWareki)
        Me.Panel101.Controls.Add(Me.ListBox302)
        Me.Panel101.Controls.Add(Me.LabelKinmu)
        Me.Panel101.Controls.Add(Me.fg101)
        Me.Panel101.Controls.Add(Me.Label116)
        Me.Panel101.Controls.Add(Me.Label115)
        Me.Panel101.Controls.Add(Me.Label114)
        Me.Panel101.Controls.Add(Me.Label121)
        Me.Panel101.Controls.Add(Me.Label120)
        Me.Panel101.Controls.Add(Me.Label119)
        Me.Panel101.Controls.Add(Me.Label118)
        Me.Panel101.Controls.Add(Me.Label117)
        Me.Panel101.Controls.Add(Me.GroupBox120)
        Me.Panel101.Controls.Add(Me.Label113)
        Me.Panel101.Controls.Add(Me.Label112)
        Me.Panel101.Controls.Add(Me.Label111)
        Me.Panel101.Controls.Add(Me.Label110)
        Me.Panel101.Controls.Add(Me.Label109)
        Me.Panel101.Controls.Add(Me.Label108)
        Me.Panel101.Controls.Add(Me.Label107)
        Me.Panel101.Controls.Add(Me.Label106)
        Me.Panel101.Controls.Add(Me.Label105)
        Me.Panel101.Controls.Add(Me.Label104)
        Me.Panel101.Controls.Add(Me.Label103)
        Me.Panel101.Controls.Add(Me.Button104)
        Me.Panel101.Controls.Add(Me.Button103)
        Me.Panel101.Controls.Add(Me.Button102)
        Me.Panel101.Controls.Add(Me.Button101)
        Me.Panel101.Controls.Add(Me.Label102)
        Me.Panel101.Controls.Add(Me.Button106)
        Me.Panel101.Controls.Add(Me.Button105)
        Me.Panel101.Controls.Add(Me.Button107)
        Me.Panel101.Controls.Add(Me.Button108)
        Me.Panel101.Controls.Add(Me.Button202)
        Me.Panel101.Controls.Add(Me.Button201)
        Me.Panel101.Controls.Add(Me.Mask114)
        Me.Panel101.Controls.Add(Me.LabelSex)
        Me.Panel101.Controls.Add(Me.Edit109)
        Me.Panel101.Controls.Add(Me.Label3)
        Me.Panel101.Location = New System.Drawing.Point(16, 88)
        Me.Panel101.Name = "Panel101"
        Me.HelpProvider1.SetShowHelp(Me.Panel101, False)
        Me.Panel101.Size = New System.Drawing.Size(928, 504)
        Me.Panel101.TabIndex = 0
        '
        'Button115
        '
        Me.Button115.BackColor = System.Drawing.SystemColors.Control
        Me.Button115.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button115.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button115.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button115.Location = New System.Drawing.Point(848, 176)
        Me.Button115.Name = "Button115"
        Me.HelpProvider1.SetShowHelp(Me.Button115, False)
        Me.Button115.Size = New System.Drawing.Size(64, 28)
        Me.Button115.TabIndex = 0
        Me.Button115.TabStop = False
        Me.Button115.Text = "読込"
        '
        'Number118
        '
        Me.Number118.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "職種コード"))
        Me.Number118.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number118.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number118.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number118.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number118.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Number118.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number118.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number118.Location = New System.Drawing.Point(408, 184)
        Me.Number118.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number118.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number118.Name = "Number118"
        Me.Number118.Size = New System.Drawing.Size(32, 24)
        Me.Number118.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number118.TabIndex = 118
        Me.Number118.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number118.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number118.Value = Nothing
        '
        'DataView101
        '
        Me.DataView101.Table = Me.dsHelper.ヘルパー
        '
        'dsHelper
        '
        Me.dsHelper.DataSetName = "dsHelper"
        Me.dsHelper.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Number117
        '
        Me.Number117.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "ヘルパー級"))
        Me.Number117.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("0", "", "", "-", "", "", "")
        Me.Number117.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number117.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number117.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number117.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Number117.Format = New GrapeCity.Win.Input.NumberFormat("0", "", "", "-", "", "", "")
        Me.Number117.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number117.Location = New System.Drawing.Point(408, 160)
        Me.Number117.MaxValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.Number117.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number117.Name = "Number117"
        Me.Number117.Size = New System.Drawing.Size(32, 23)
        Me.Number117.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number117.TabIndex = 117
        Me.Number117.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number117.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number117.Value = Nothing
        '
        'Number101
        '
        Me.Number101.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "ヘルパー員番号"))
        Me.Number101.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number101.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number101.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number101.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Number101.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number101.Location = New System.Drawing.Point(128, 16)
        Me.Number101.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Number101.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number101.Name = "Number101"
        Me.Number101.Size = New System.Drawing.Size(48, 23)
        Me.Number101.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.[Default], False, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number101.TabIndex = 101
        Me.Number101.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number101.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number101.Value = Nothing
        '
        'ComboBox110
        '
        Me.ComboBox110.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox110.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ComboBox110.Location = New System.Drawing.Point(408, 16)
        Me.ComboBox110.Name = "ComboBox110"
        Me.ComboBox110.Size = New System.Drawing.Size(48, 24)
        Me.ComboBox110.TabIndex = 110
        '
        'Number126
        '
        Me.Number126.ContextMenu = Me.ContextMenu1
        Me.Number126.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "予防・深夜"))
        Me.Number126.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number126.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number126.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number126.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number126.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number126.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number126.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number126.Location = New System.Drawing.Point(752, 112)
        Me.Number126.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Number126.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number126.Name = "Number126"
        Me.HelpProvider1.SetShowHelp(Me.Number126, False)
        Me.Number126.Size = New System.Drawing.Size(56, 23)
        Me.Number126.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number126.TabIndex = 126
        Me.Number126.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.Number126.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number126.Value = Nothing
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "ヘルパー時給データの読み込み"
        '
        'Number125
        '
        Me.Number125.ContextMenu = Me.ContextMenu1
        Me.Number125.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "予防・夜間"))
        Me.Number125.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number125.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number125.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number125.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number125.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number125.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number125.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number125.Location = New System.Drawing.Point(696, 112)
        Me.Number125.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Number125.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number125.Name = "Number125"
        Me.HelpProvider1.SetShowHelp(Me.Number125, False)
        Me.Number125.Size = New System.Drawing.Size(56, 23)
        Me.Number125.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number125.TabIndex = 125
        Me.Number125.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.Number125.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number125.Value = Nothing
        '
        'Number124
        '
        Me.Number124.ContextMenu = Me.ContextMenu1
        Me.Number124.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "予防・通常"))
        Me.Number124.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number124.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number124.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number124.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number124.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number124.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number124.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number124.Location = New System.Drawing.Point(640, 112)
        Me.Number124.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Number124.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number124.Name = "Number124"
        Me.HelpProvider1.SetShowHelp(Me.Number124, False)
        Me.Number124.Size = New System.Drawing.Size(56, 23)
        Me.Number124.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number124.TabIndex = 124
        Me.Number124.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.Number124.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number124.Value = Nothing
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(512, 112)
        Me.Label2.Name = "Label2"
        Me.HelpProvider1.SetShowHelp(Me.Label2, False)
        Me.Label2.Size = New System.Drawing.Size(128, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "予　防"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mask111
        '
        Me.Mask111.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "生年月日"))
        Me.Mask111.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Mask111.Format = New GrapeCity.Win.Input.MaskFormat("\D{4}/\D{2}/\D{2}", "", "")
        Me.Mask111.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask111.Location = New System.Drawing.Point(408, 40)
        Me.Mask111.Name = "Mask111"
        Me.Mask111.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.HelpProvider1.SetShowHelp(Me.Mask111, False)
        Me.Mask111.Size = New System.Drawing.Size(88, 23)
        Me.Mask111.TabIndex = 111
        Me.Mask111.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.Mask111.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Mask111.Value = ""
        '
        'Button112
        '
        Me.Button112.BackColor = System.Drawing.SystemColors.Control
        Me.Button112.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button112.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Button112.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button112.Location = New System.Drawing.Point(264, 240)
        Me.Button112.Name = "Button112"
        Me.HelpProvider1.SetShowHelp(Me.Button112, False)
        Me.Button112.Size = New System.Drawing.Size(80, 28)
        Me.Button112.TabIndex = 0
        Me.Button112.TabStop = False
        Me.Button112.Text = "名前検索"
        '
        'Button113
        '
        Me.Button113.BackColor = System.Drawing.SystemColors.Control
        Me.Button113.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button113.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Button113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button113.Location = New System.Drawing.Point(360, 240)
        Me.Button113.Name = "Button113"
        Me.HelpProvider1.SetShowHelp(Me.Button113, False)
        Me.Button113.Size = New System.Drawing.Size(80, 28)
        Me.Button113.TabIndex = 0
        Me.Button113.TabStop = False
        Me.Button113.Text = "カナ検索"
        '
        'Calendar301
        '
        Me.Calendar301.BackColor = System.Drawing.Color.FloralWhite
        Me.Calendar301.Location = New System.Drawing.Point(352, -168)
        Me.Calendar301.MaxDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2030, 12, 31, 23, 59, 59, 0))
        Me.Calendar301.MinDate = New GrapeCity.Win.Input.DateTimeEx(New Date(1901, 1, 1, 0, 0, 0, 0))
        Me.Calendar301.Name = "Calendar301"
        Me.Calendar301.NavigatorOrientation = GrapeCity.Win.Input.NavigatorOrientation.Left
        Me.HelpProvider1.SetShowHelp(Me.Calendar301, False)
        Me.Calendar301.ShowNavigator = GrapeCity.Win.Input.CalendarNavigators.Year
        Me.Calendar301.TabIndex = 301
        Me.Calendar301.Visible = False
        '
        'Number141
        '
        Me.Number141.ContextMenu = Me.ContextMenu1
        Me.Number141.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "身体介護・深夜"))
        Me.Number141.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number141.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number141.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number141.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number141.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number141.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number141.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number141.Location = New System.Drawing.Point(752, 232)
        Me.Number141.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Number141.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number141.Name = "Number141"
        Me.HelpProvider1.SetShowHelp(Me.Number141, False)
        Me.Number141.Size = New System.Drawing.Size(56, 23)
        Me.Number141.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number141.TabIndex = 141
        Me.Number141.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.Number141.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number141.Value = Nothing
        '
        'Number140
        '
        Me.Number140.ContextMenu = Me.ContextMenu1
        Me.Number140.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "身体介護・夜間"))
        Me.Number140.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number140.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number140.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number140.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number140.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number140.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number140.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number140.Location = New System.Drawing.Point(696, 232)
        Me.Number140.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Number140.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number140.Name = "Number140"
        Me.HelpProvider1.SetShowHelp(Me.Number140, False)
        Me.Number140.Size = New System.Drawing.Size(56, 23)
        Me.Number140.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number140.TabIndex = 140
        Me.Number140.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.Number140.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number140.Value = Nothing
        '
        'Number139
        '
        Me.Number139.ContextMenu = Me.ContextMenu1
        Me.Number139.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "身体介護・通常"))
        Me.Number139.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number139.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number139.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number139.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number139.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number139.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number139.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number139.Location = New System.Drawing.Point(640, 232)
        Me.Number139.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Number139.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number139.Name = "Number139"
        Me.HelpProvider1.SetShowHelp(Me.Number139, False)
        Me.Number139.Size = New System.Drawing.Size(56, 23)
        Me.Number139.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number139.TabIndex = 139
        Me.Number139.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.Number139.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number139.Value = Nothing
        '
        'Number138
        '
        Me.Number138.ContextMenu = Me.ContextMenu1
        Me.Number138.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "身体生活身体・深夜"))
        Me.Number138.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number138.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number138.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number138.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number138.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number138.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number138.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number138.Location = New System.Drawing.Point(752, 208)
        Me.Number138.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Number138.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number138.Name = "Number138"
        Me.HelpProvider1.SetShowHelp(Me.Number138, False)
        Me.Number138.Size = New System.Drawing.Size(56, 23)
        Me.Number138.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number138.TabIndex = 138
        Me.Number138.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.Number138.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number138.Value = Nothing
        '
        'Number137
        '
        Me.Number137.ContextMenu = Me.ContextMenu1
        Me.Number137.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "身体生活身体・夜間"))
        Me.Number137.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number137.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.[Default], True, GrapeCity.Win.Input.Visibility.[Default], System.Windows.Forms.FlatStyle.System)
        Me.Number137.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

#End Region

End Class
