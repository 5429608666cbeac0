Partial Class CarePrint07
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CarePrint07))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Number104 = New GrapeCity.Win.Input.Number()
        Me.Number102 = New GrapeCity.Win.Input.Number()
        Me.GroupBox108 = New System.Windows.Forms.GroupBox()
        Me.RadioButton108 = New System.Windows.Forms.RadioButton()
        Me.RadioButton109 = New System.Windows.Forms.RadioButton()
        Me.ComboBox103 = New System.Windows.Forms.ComboBox()
        Me.DataView1 = New System.Data.DataView()
        Me.dsUser = New DraneVo.dsUser()
        Me.ComboBox105 = New System.Windows.Forms.ComboBox()
        Me.DataView2 = New System.Data.DataView()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Number106 = New GrapeCity.Win.Input.Number()
        Me.Number107 = New GrapeCity.Win.Input.Number()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Combo101 = New GrapeCity.Win.Input.Combo()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelYear = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button106 = New System.Windows.Forms.Button()
        Me.Button105 = New System.Windows.Forms.Button()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button104 = New System.Windows.Forms.Button()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.odaHelper = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.ocnHelper = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.dsHelper = New DraneVo.dsHelper()
        Me.DataView3 = New System.Data.DataView()
        Me.dsHelperPlan = New DraneVo.dsHelperPlan()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.DataView5 = New System.Data.DataView()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.odaUser = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.ocnUser = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DataView4 = New System.Data.DataView()
        Me.dsHelperResult = New DraneVo.dsHelperResult()
        Me.odaHelperPlan = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.ocnHelperPlan = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.odaHelperResult = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.ocnHelperResult = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.dsCalendar = New DraneVo.dsCalendar()
        Me.odaCalendar = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.ocnCalendar = New System.Data.OleDb.OleDbConnection()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.odaAllowance = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.ocnAllowance = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.dsAllowance = New DraneVo.dsAllowance()
        Me.DataView6 = New System.Data.DataView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ToolBar1 = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.Separator1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.Separator2 = New System.Windows.Forms.ToolBarButton()
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.Panel1.SuspendLayout()
        CType(Me.Number104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number102, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox108.SuspendLayout()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number107, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelperResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Number104)
        Me.Panel1.Controls.Add(Me.Number102)
        Me.Panel1.Controls.Add(Me.GroupBox108)
        Me.Panel1.Controls.Add(Me.ComboBox103)
        Me.Panel1.Controls.Add(Me.ComboBox105)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Number106)
        Me.Panel1.Controls.Add(Me.Number107)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Combo101)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.LabelYear)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(24, 104)
        Me.Panel1.Name = "Panel1"
        Me.HelpProvider1.SetShowHelp(Me.Panel1, False)
        Me.Panel1.Size = New System.Drawing.Size(408, 296)
        Me.Panel1.TabIndex = 0
        '
        'Number104
        '
        Me.Number104.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number104.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.Number104.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number104.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number104.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Number104.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number104.Location = New System.Drawing.Point(144, 104)
        Me.Number104.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Number104.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number104.Name = "Number104"
        Me.Number104.Size = New System.Drawing.Size(48, 23)
        Me.Number104.TabIndex = 104
        Me.Number104.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number104.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.Number104.Value = Nothing
        '
        'Number102
        '
        Me.Number102.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number102.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.Number102.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number102.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number102.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Number102.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number102.Location = New System.Drawing.Point(144, 80)
        Me.Number102.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Number102.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number102.Name = "Number102"
        Me.Number102.Size = New System.Drawing.Size(48, 23)
        Me.Number102.TabIndex = 102
        Me.Number102.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number102.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.Number102.Value = Nothing
        '
        'GroupBox108
        '
        Me.GroupBox108.Controls.Add(Me.RadioButton108)
        Me.GroupBox108.Controls.Add(Me.RadioButton109)
        Me.GroupBox108.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox108.Location = New System.Drawing.Point(24, 192)
        Me.GroupBox108.Name = "GroupBox108"
        Me.GroupBox108.Size = New System.Drawing.Size(232, 64)
        Me.GroupBox108.TabIndex = 108
        Me.GroupBox108.TabStop = False
        Me.GroupBox108.Text = "並べ替え方法"
        '
        'RadioButton108
        '
        Me.RadioButton108.Location = New System.Drawing.Point(24, 24)
        Me.RadioButton108.Name = "RadioButton108"
        Me.RadioButton108.TabIndex = 108
        Me.RadioButton108.Text = "あいうえお順"
        '
        'RadioButton109
        '
        Me.RadioButton109.Location = New System.Drawing.Point(144, 24)
        Me.RadioButton109.Name = "RadioButton109"
        Me.RadioButton109.Size = New System.Drawing.Size(80, 24)
        Me.RadioButton109.TabIndex = 109
        Me.RadioButton109.Text = "番号順"
        '
        'ComboBox103
        '
        Me.ComboBox103.DataSource = Me.DataView1
        Me.ComboBox103.DisplayMember = "利用者名・漢字"
        Me.ComboBox103.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox103.ItemHeight = 16
        Me.ComboBox103.Location = New System.Drawing.Point(192, 80)
        Me.ComboBox103.Name = "ComboBox103"
        Me.ComboBox103.Size = New System.Drawing.Size(168, 24)
        Me.ComboBox103.TabIndex = 103
        '
        'DataView1
        '
        Me.DataView1.Table = Me.dsUser.利用者
        '
        'dsUser
        '
        Me.dsUser.DataSetName = "dsUser"
        Me.dsUser.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'ComboBox105
        '
        Me.ComboBox105.DataSource = Me.DataView2
        Me.ComboBox105.DisplayMember = "利用者名・漢字"
        Me.ComboBox105.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox105.ItemHeight = 16
        Me.ComboBox105.Location = New System.Drawing.Point(192, 104)
        Me.ComboBox105.Name = "ComboBox105"
        Me.ComboBox105.Size = New System.Drawing.Size(168, 24)
        Me.ComboBox105.TabIndex = 105
        '
        'DataView2
        '
        Me.DataView2.Table = Me.dsUser.利用者
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(24, 160)
        Me.Label20.Name = "Label20"
        Me.HelpProvider1.SetShowHelp(Me.Label20, False)
        Me.Label20.Size = New System.Drawing.Size(104, 23)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "印刷上余白"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(24, 136)
        Me.Label21.Name = "Label21"
        Me.HelpProvider1.SetShowHelp(Me.Label21, False)
        Me.Label21.Size = New System.Drawing.Size(104, 23)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "印刷左余白"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Number106
        '
        Me.Number106.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number106.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.Number106.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number106.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number106.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number106.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number106.Location = New System.Drawing.Point(144, 136)
        Me.Number106.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number106.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number106.Name = "Number106"
        Me.HelpProvider1.SetShowHelp(Me.Number106, False)
        Me.Number106.Size = New System.Drawing.Size(72, 23)
        Me.Number106.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.Hidden, System.Windows.Forms.FlatStyle.System)
        Me.Number106.TabIndex = 106
        Me.Number106.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number106.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.Number106.Value = Nothing
        '
        'Number107
        '
        Me.Number107.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number107.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.Number107.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number107.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number107.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number107.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number107.Location = New System.Drawing.Point(144, 160)
        Me.Number107.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number107.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number107.Name = "Number107"
        Me.HelpProvider1.SetShowHelp(Me.Number107, False)
        Me.Number107.Size = New System.Drawing.Size(72, 23)
        Me.Number107.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.Hidden, System.Windows.Forms.FlatStyle.System)
        Me.Number107.TabIndex = 107
        Me.Number107.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number107.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.Number107.Value = Nothing
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(216, 136)
        Me.Label24.Name = "Label24"
        Me.HelpProvider1.SetShowHelp(Me.Label24, False)
        Me.Label24.Size = New System.Drawing.Size(40, 23)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "mm"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(216, 160)
        Me.Label25.Name = "Label25"
        Me.HelpProvider1.SetShowHelp(Me.Label25, False)
        Me.Label25.Size = New System.Drawing.Size(40, 23)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "mm"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Combo101
        '
        Me.Combo101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Combo101.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}", "", "")
        Me.Combo101.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Combo101.Location = New System.Drawing.Point(200, 48)
        Me.Combo101.Name = "Combo101"
        Me.Combo101.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.HelpProvider1.SetShowHelp(Me.Combo101, False)
        Me.Combo101.Size = New System.Drawing.Size(48, 23)
        Me.Combo101.TabIndex = 101
        Me.Combo101.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Combo101.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.Combo101.Value = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(24, 48)
        Me.Label2.Name = "Label2"
        Me.HelpProvider1.SetShowHelp(Me.Label2, False)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "指　定　年　月"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelYear
        '
        Me.LabelYear.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.LabelYear.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelYear.Location = New System.Drawing.Point(144, 50)
        Me.LabelYear.Name = "LabelYear"
        Me.HelpProvider1.SetShowHelp(Me.LabelYear, False)
        Me.LabelYear.Size = New System.Drawing.Size(56, 23)
        Me.LabelYear.TabIndex = 0
        Me.LabelYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(248, 50)
        Me.Label3.Name = "Label3"
        Me.HelpProvider1.SetShowHelp(Me.Label3, False)
        Me.Label3.Size = New System.Drawing.Size(24, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "月"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(24, 80)
        Me.Label4.Name = "Label4"
        Me.HelpProvider1.SetShowHelp(Me.Label4, False)
        Me.Label4.Size = New System.Drawing.Size(104, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "開 始 利 用 者"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(24, 104)
        Me.Label5.Name = "Label5"
        Me.HelpProvider1.SetShowHelp(Me.Label5, False)
        Me.Label5.Size = New System.Drawing.Size(104, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "終 了 利 用 者"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Teal
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.HelpProvider1.SetShowHelp(Me.Label1, False)
        Me.Label1.Size = New System.Drawing.Size(224, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button106
        '
        Me.Button106.BackColor = System.Drawing.SystemColors.Control
        Me.Button106.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button106.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button106.Location = New System.Drawing.Point(872, 16)
        Me.Button106.Name = "Button106"
        Me.HelpProvider1.SetShowHelp(Me.Button106, False)
        Me.Button106.Size = New System.Drawing.Size(64, 28)
        Me.Button106.TabIndex = 0
        Me.Button106.TabStop = False
        Me.Button106.Text = "終了"
        '
        'Button105
        '
        Me.Button105.BackColor = System.Drawing.SystemColors.Control
        Me.Button105.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button105.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button105.Location = New System.Drawing.Point(872, 56)
        Me.Button105.Name = "Button105"
        Me.HelpProvider1.SetShowHelp(Me.Button105, False)
        Me.Button105.Size = New System.Drawing.Size(64, 28)
        Me.Button105.TabIndex = 0
        Me.Button105.TabStop = False
        Me.Button105.Text = "ヘルプ"
        '
        'Button103
        '
        Me.Button103.BackColor = System.Drawing.SystemColors.Control
        Me.Button103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button103.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button103.Location = New System.Drawing.Point(776, 16)
        Me.Button103.Name = "Button103"
        Me.HelpProvider1.SetShowHelp(Me.Button103, False)
        Me.Button103.Size = New System.Drawing.Size(80, 28)
        Me.Button103.TabIndex = 0
        Me.Button103.TabStop = False
        Me.Button103.Text = "プレビュー"
        '
        'Button104
        '
        Me.Button104.BackColor = System.Drawing.SystemColors.Control
        Me.Button104.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button104.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button104.Location = New System.Drawing.Point(776, 56)
        Me.Button104.Name = "Button104"
        Me.HelpProvider1.SetShowHelp(Me.Button104, False)
        Me.Button104.Size = New System.Drawing.Size(80, 28)
        Me.Button104.TabIndex = 0
        Me.Button104.TabStop = False
        Me.Button104.Text = "印刷"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(266, 127)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.HelpProvider1.SetShowHelp(Me.PrintPreviewDialog1, False)
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.UseAntiAlias = True
        Me.PrintPreviewDialog1.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 583)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.HelpProvider1.SetShowHelp(Me.ProgressBar1, False)
        Me.ProgressBar1.Size = New System.Drawing.Size(962, 24)
        Me.ProgressBar1.TabIndex = 202
        '
        'odaHelper
        '
        Me.odaHelper.DeleteCommand = Me.OleDbDeleteCommand2
        Me.odaHelper.InsertCommand = Me.OleDbInsertCommand2
        Me.odaHelper.SelectCommand = Me.OleDbSelectCommand2
        Me.odaHelper.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ヘルパー員番号", "ヘルパー員番号"), New System.Data.Common.DataColumnMapping("ヘルパー員漢字", "ヘルパー員漢字"), New System.Data.Common.DataColumnMapping("ヘルパー員カナ名", "ヘルパー員カナ名"), New System.Data.Common.DataColumnMapping("郵便番号", "郵便番号"), New System.Data.Common.DataColumnMapping("住所１", "住所１"), New System.Data.Common.DataColumnMapping("住所２", "住所２"), New System.Data.Common.DataColumnMapping("電話番号", "電話番号"), New System.Data.Common.DataColumnMapping("緊急電話", "緊急電話"), New System.Data.Common.DataColumnMapping("性別", "性別"), New System.Data.Common.DataColumnMapping("生年月日", "生年月日"), New System.Data.Common.DataColumnMapping("入社日", "入社日"), New System.Data.Common.DataColumnMapping("ヘルパー級", "ヘルパー級"), New System.Data.Common.DataColumnMapping("職種コード", "職種コード"), New System.Data.Common.DataColumnMapping("勤務形態", "勤務形態"), New System.Data.Common.DataColumnMapping("予防・通常", "予防・通常"), New System.Data.Common.DataColumnMapping("予防・夜間", "予防・夜間"), New System.Data.Common.DataColumnMapping("予防・深夜", "予防・深夜"), New System.Data.Common.DataColumnMapping("生活援助・通常", "生活援助・通常"), New System.Data.Common.DataColumnMapping("生活援助・夜間", "生活援助・夜間"), New System.Data.Common.DataColumnMapping("生活援助・深夜", "生活援助・深夜"), New System.Data.Common.DataColumnMapping("身体生活生活・通常", "身体生活生活・通常"), New System.Data.Common.DataColumnMapping("身体生活生活・夜間", "身体生活生活・夜間"), New System.Data.Common.DataColumnMapping("身体生活生活・深夜", "身体生活生活・深夜"), New System.Data.Common.DataColumnMapping("身体生活同等・通常", "身体生活同等・通常"), New System.Data.Common.DataColumnMapping("身体生活同等・夜間", "身体生活同等・夜間"), New System.Data.Common.DataColumnMapping("身体生活同等・深夜", "身体生活同等・深夜"), New System.Data.Common.DataColumnMapping("身体生活身体・通常", "身体生活身体・通常"), New System.Data.Common.DataColumnMapping("身体生活身体・夜間", "身体生活身体・夜間"), New System.Data.Common.DataColumnMapping("身体生活身体・深夜", "身体生活身体・深夜"), New System.Data.Common.DataColumnMapping("身体介護・通常", "身体介護・通常"), New System.Data.Common.DataColumnMapping("身体介護・夜間", "身体介護・夜間"), New System.Data.Common.DataColumnMapping("身体介護・深夜", "身体介護・深夜"), New System.Data.Common.DataColumnMapping("メールアドレス", "メールアドレス")})})
        Me.odaHelper.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM [ヘルパー] WHERE ([ヘルパー員番号] = ?) AND ([ヘルパー員カナ名] = ? OR ? IS NU" & _
            "LL AND [ヘルパー員カナ名] IS NULL) AND ([ヘルパー員漢字] = ? OR ? IS NULL AND [ヘルパー員漢字]" & _
            " IS NULL) AND ([ヘルパー級] = ? OR ? IS NULL AND [ヘルパー級] IS NULL) AND ([メールアドレス]" & _
            " = ? OR ? IS NULL AND [メールアドレス] IS NULL) AND ([予防・夜間] = ? OR ? IS NULL AND [予防" & _
            "・夜間] IS NULL) AND ([予防・深夜] = ? OR ? IS NULL AND [予防・深夜] IS NULL) AND ([予防・通常" & _
            "] = ? OR ? IS NULL AND [予防・通常] IS NULL) AND (住所１ = ? OR ? IS NULL AND 住所１ IS NULL) AND" & _
            " (住所２ = ? OR ? IS NULL AND 住所２ IS NULL) AND (入社日 = ? OR ? IS NULL AND 入社日 IS NULL)" & _
            " AND (勤務形態 = ? OR ? IS NULL AND 勤務形態 IS NULL) AND (性別 = ? OR ? IS NULL AND 性別 IS NUL" & _
            "L) AND (生年月日 = ? OR ? IS NULL AND 生年月日 IS NULL) AND ([生活援助・夜間] = ? OR ? IS NULL AND" & _
            " [生活援助・夜間] IS NULL) AND ([生活援助・深夜] = ? OR ? IS NULL AND [生活援助・深夜] IS NULL)" & _
            " AND ([生活援助・通常] = ? OR ? IS NULL AND [生活援助・通常] IS NULL) AND (緊急電話 = ? OR ? IS NU" & _
            "LL AND 緊急電話 IS NULL) AND ([職種コード] = ? OR ? IS NULL AND [職種コード] IS NULL) AND ([身体介護" & _
            "・夜間] = ? OR ? IS NULL AND [身体介護・夜間] IS NULL) AND ([身体介護・深夜] = ? OR ? IS NULL AND " & _
            "[身体介護・深夜] IS NULL) AND ([身体介護・通常] = ? OR ? IS NULL AND [身体介護・通常] IS NULL) AN" & _
            "D ([身体生活同等・夜間] = ? OR ? IS NULL AND [身体生活同等・夜間] IS NULL) AND ([身体生活同等・深夜]" & _
            " = ? OR ? IS NULL AND [身体生活同等・深夜] IS NULL) AND ([身体生活同等・通常] = ? OR ? IS NULL AND " & _
            "[身体生活同等・通常] IS NULL) AND ([身体生活生活・夜間] = ? OR ? IS NULL AND [身体生活生活・夜間]" & _
            " IS NULL) AND ([身体生活生活・深夜] = ? OR ? IS NULL AND [身体生活生活・深夜] IS NULL) AND ([身体" & _
            "生活生活・通常] = ? OR ? IS NULL AND [身体生活生活・通常] IS NULL) AND ([身体生活身体・夜間] = ? OR" & _
            " ? IS NULL AND [身体生活身体・夜間] IS NULL) AND ([身体生活身体・深夜] = ? OR ? IS NULL AND [身体生" & _
            "活身体・深夜] IS NULL) AND ([身体生活身体・通常] = ? OR ? IS NULL AND [身体生活身体・通常] IS NULL)" & _
            " AND (郵便番号 = ? OR ? IS NULL AND 郵便番号 IS NULL) AND (電話番号 = ? OR ? IS NULL AND 電話番号 IS" & _
            " NULL)"
        Me.OleDbDeleteCommand2.Connection = Me.ocnHelper
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー員番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ヘルパー員番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー員カナ名", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ヘルパー員カナ名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー員カナ名1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ヘルパー員カナ名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー員漢字", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ヘルパー員漢字", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー員漢字1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ヘルパー員漢字", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー級", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ヘルパー級", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ヘルパー級1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ヘルパー級", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_メールアドレス", System.Data.OleDb.OleDbType.VarWChar, 32, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "メールアドレス", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_メールアドレス1", System.Data.OleDb.OleDbType.VarWChar, 32, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "メールアドレス", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予防_夜間", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予防・夜間", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予防_夜間1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予防・夜間", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予防_深夜", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予防・深夜", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予防_深夜1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予防・深夜", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予防_通常", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予防・通常", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予防_通常1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予防・通常", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所１", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所１1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所２", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所２1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_入社日", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "入社日", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_入社日1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "入社日", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_勤務形態", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "勤務形態", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_勤務形態1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "勤務形態", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_性別", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "性別", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_性別1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "性別", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生年月日", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生年月日", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生年月日1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生年月日", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生活援助_夜間", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生活援助・夜間", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生活援助_夜間1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生活援助・夜間", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生活援助_深夜", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生活援助・深夜", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生活援助_深夜1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生活援助・深夜", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生活援助_通常", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生活援助・通常", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_生活援助_通常1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "生活援助・通常", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_緊急電話", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "緊急電話", System.Data.DataRowVersion.Original, Nothing))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        '
        'ocnHelper
        '
        Me.ocnHelper.ConnectionString = DBCONNECT
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT * FROM ヘルパー ORDER BY ヘルパー員番号"
        Me.OleDbSelectCommand2.Connection = Me.ocnHelper
        '
        'dsHelper
        '
        Me.dsHelper.DataSetName = "dsHelper"
        Me.dsHelper.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DataView3
        '
        Me.DataView3.Table = Me.dsHelperPlan.ヘルパー員予定
        '
        'dsHelperPlan
        '
        Me.dsHelperPlan.DataSetName = "dsHelperPlan"
        Me.dsHelperPlan.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DataView5
        '
        Me.DataView5.Table = Me.dsCalendar.カレンダー
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
        '
        'odaUser
        '
        Me.odaUser.SelectCommand = Me.OleDbSelectCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT * FROM 利用者 ORDER BY 利用者番号"
        Me.OleDbSelectCommand1.Connection = Me.ocnUser
        '
        'ocnUser
        '
        Me.ocnUser.ConnectionString = DBCONNECT
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'DataView4
        '
        Me.DataView4.Table = Me.dsHelperResult.ヘルパー員実績
        '
        'dsHelperResult
        '
        Me.dsHelperResult.DataSetName = "dsHelperResult"
        Me.dsHelperResult.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'odaHelperPlan
        '
        Me.odaHelperPlan.SelectCommand = Me.OleDbSelectCommand3
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT * FROM ヘルパー員予定 ORDER BY 年, 月, 利用者番号, 番号"
        Me.OleDbSelectCommand3.Connection = Me.ocnHelperPlan
        '
        'ocnHelperPlan
        '
        Me.ocnHelperPlan.ConnectionString = DBCONNECT
        '
        'odaHelperResult
        '
        Me.odaHelperResult.SelectCommand = Me.OleDbSelectCommand4
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT * FROM ヘルパー員実績 ORDER BY 年, 月, 利用者番号, 番号"
        Me.OleDbSelectCommand4.Connection = Me.ocnHelperResult
        '
        'ocnHelperResult
        '
        Me.ocnHelperResult.ConnectionString = DBCONNECT
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'dsCalendar
        '
        Me.dsCalendar.DataSetName = "dsCalendar"
        Me.dsCalendar.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'odaCalendar
        '
        Me.odaCalendar.SelectCommand = Me.OleDbCommand3
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT * FROM カレンダー ORDER BY 年度, 月, 日"
        Me.OleDbCommand3.Connection = Me.ocnCalendar
        '
        'ocnCalendar
        '
        Me.ocnCalendar.ConnectionString = DBCONNECT
        '
        'odaAllowance
        '
        Me.odaAllowance.SelectCommand = Me.OleDbSelectCommand5
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT * FROM 介護給付費 ORDER BY 種類, 項目"
        Me.OleDbSelectCommand5.Connection = Me.ocnAllowance
        '
        'ocnAllowance
        '
        Me.ocnAllowance.ConnectionString = DBCONNECT
    End Sub

End Class
