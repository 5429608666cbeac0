Partial Class CarePrint02
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CarePrint02))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox111 = New System.Windows.Forms.GroupBox
        Me.RadioButton111 = New System.Windows.Forms.RadioButton
        Me.RadioButton112 = New System.Windows.Forms.RadioButton
        Me.Number104 = New GrapeCity.Win.Input.Number
        Me.Number102 = New GrapeCity.Win.Input.Number
        Me.GroupBox109 = New System.Windows.Forms.GroupBox
        Me.RadioButton109 = New System.Windows.Forms.RadioButton
        Me.RadioButton110 = New System.Windows.Forms.RadioButton
        Me.ComboBox103 = New System.Windows.Forms.ComboBox
        Me.DataView1 = New System.Data.DataView
        Me.dsUser = New DraneVo.dsUser
        Me.Mask106 = New GrapeCity.Win.Input.Mask
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Number107 = New GrapeCity.Win.Input.Number
        Me.Number108 = New GrapeCity.Win.Input.Number
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Combo101 = New GrapeCity.Win.Input.Combo
        Me.Label2 = New System.Windows.Forms.Label
        Me.LabelYear = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Button103 = New System.Windows.Forms.Button
        Me.ComboBox105 = New System.Windows.Forms.ComboBox
        Me.DataView2 = New System.Data.DataView
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button107 = New System.Windows.Forms.Button
        Me.Button106 = New System.Windows.Forms.Button
        Me.Button104 = New System.Windows.Forms.Button
        Me.Button105 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.DataView3 = New System.Data.DataView
        Me.dsUserEntry = New DraneVo.dsUserEntry
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.odaUser = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.ocnUser = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.ocnUserEntry = New System.Data.OleDb.OleDbConnection
        Me.odaUserEntry = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.DataView4 = New System.Data.DataView
        Me.dsUserPlan = New DraneVo.dsUserPlan
        Me.DataView5 = New System.Data.DataView
        Me.dsUserResult = New DraneVo.dsUserResult
        Me.dsAllowance = New DraneVo.dsAllowance
        Me.odaAllowance = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.ocnAllowance = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.DataView6 = New System.Data.DataView
        Me.odaUserPlan = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand
        Me.ocnUserPlan = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand
        Me.ocnUserResult = New System.Data.OleDb.OleDbConnection
        Me.odaUserResult = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.Separator1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.Separator2 = New System.Windows.Forms.ToolBarButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl
        Me.Panel1.SuspendLayout()
        Me.GroupBox111.SuspendLayout()
        CType(Me.Number104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number102, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox109.SuspendLayout()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mask106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number107, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number108, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.GroupBox111)
        Me.Panel1.Controls.Add(Me.Number104)
        Me.Panel1.Controls.Add(Me.Number102)
        Me.Panel1.Controls.Add(Me.GroupBox109)
        Me.Panel1.Controls.Add(Me.ComboBox103)
        Me.Panel1.Controls.Add(Me.Mask106)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Number107)
        Me.Panel1.Controls.Add(Me.Number108)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Combo101)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.LabelYear)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Button103)
        Me.Panel1.Controls.Add(Me.ComboBox105)
        Me.Panel1.Location = New System.Drawing.Point(24, 104)
        Me.Panel1.Name = "Panel1"
        Me.HelpProvider1.SetShowHelp(Me.Panel1, False)
        Me.Panel1.Size = New System.Drawing.Size(408, 400)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox111
        '
        Me.GroupBox111.Controls.Add(Me.RadioButton111)
        Me.GroupBox111.Controls.Add(Me.RadioButton112)
        Me.GroupBox111.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox111.Location = New System.Drawing.Point(24, 296)
        Me.GroupBox111.Name = "GroupBox111"
        Me.GroupBox111.Size = New System.Drawing.Size(320, 64)
        Me.GroupBox111.TabIndex = 111
        Me.GroupBox111.TabStop = False
        Me.GroupBox111.Text = "出力方法"
        '
        'RadioButton111
        '
        Me.RadioButton111.Location = New System.Drawing.Point(24, 24)
        Me.RadioButton111.Name = "RadioButton111"
        Me.RadioButton111.Size = New System.Drawing.Size(88, 24)
        Me.RadioButton111.TabIndex = 111
        Me.RadioButton111.Text = "全て出力"
        '
        'RadioButton112
        '
        Me.RadioButton112.Location = New System.Drawing.Point(144, 24)
        Me.RadioButton112.Name = "RadioButton112"
        Me.RadioButton112.Size = New System.Drawing.Size(168, 24)
        Me.RadioButton112.TabIndex = 112
        Me.RadioButton112.Text = "データなしは出力しない"
        '
        'Number104
        '
        Me.Number104.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number104.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.RightInner, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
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
        Me.Number104.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.Number104.TextVAlign = GrapeCity.Win.Input.AlignVertical.Far
        Me.Number104.Value = Nothing
        '
        'Number102
        '
        Me.Number102.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number102.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.RightInner, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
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
        Me.Number102.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.Number102.TextVAlign = GrapeCity.Win.Input.AlignVertical.Far
        Me.Number102.Value = Nothing
        '
        'GroupBox109
        '
        Me.GroupBox109.Controls.Add(Me.RadioButton109)
        Me.GroupBox109.Controls.Add(Me.RadioButton110)
        Me.GroupBox109.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox109.Location = New System.Drawing.Point(24, 224)
        Me.GroupBox109.Name = "GroupBox109"
        Me.GroupBox109.Size = New System.Drawing.Size(320, 64)
        Me.GroupBox109.TabIndex = 109
        Me.GroupBox109.TabStop = False
        Me.GroupBox109.Text = "並べ替え方法"
        '
        'RadioButton109
        '
        Me.RadioButton109.Location = New System.Drawing.Point(24, 24)
        Me.RadioButton109.Name = "RadioButton109"
        Me.RadioButton109.TabIndex = 109
        Me.RadioButton109.Text = "あいうえお順"
        '
        'RadioButton110
        '
        Me.RadioButton110.Location = New System.Drawing.Point(144, 24)
        Me.RadioButton110.Name = "RadioButton110"
        Me.RadioButton110.Size = New System.Drawing.Size(80, 24)
        Me.RadioButton110.TabIndex = 110
        Me.RadioButton110.Text = "番号順"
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
        'Mask106
        '
        Me.Mask106.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Mask106.Format = New GrapeCity.Win.Input.MaskFormat("\D{4}/\D{2}/\D{2}", "", "")
        Me.Mask106.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask106.Location = New System.Drawing.Point(144, 136)
        Me.Mask106.Name = "Mask106"
        Me.Mask106.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.HelpProvider1.SetShowHelp(Me.Mask106, False)
        Me.Mask106.Size = New System.Drawing.Size(88, 23)
        Me.Mask106.TabIndex = 106
        Me.Mask106.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Near
        Me.Mask106.TextVAlign = GrapeCity.Win.Input.AlignVertical.Far
        Me.Mask106.Value = ""
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(24, 192)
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
        Me.Label21.Location = New System.Drawing.Point(24, 168)
        Me.Label21.Name = "Label21"
        Me.HelpProvider1.SetShowHelp(Me.Label21, False)
        Me.Label21.Size = New System.Drawing.Size(104, 23)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "印刷左余白"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Number107
        '
        Me.Number107.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number107.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.RightInner, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number107.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number107.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number107.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number107.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number107.Location = New System.Drawing.Point(144, 168)
        Me.Number107.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number107.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number107.Name = "Number107"
        Me.HelpProvider1.SetShowHelp(Me.Number107, False)
        Me.Number107.Size = New System.Drawing.Size(72, 23)
        Me.Number107.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.RightInner, True, GrapeCity.Win.Input.Visibility.ShowAlways, System.Windows.Forms.FlatStyle.System)
        Me.Number107.TabIndex = 107
        Me.Number107.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number107.TextVAlign = GrapeCity.Win.Input.AlignVertical.Far
        Me.Number107.Value = Nothing
        '
        'Number108
        '
        Me.Number108.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number108.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.RightInner, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number108.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number108.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number108.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number108.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number108.Location = New System.Drawing.Point(144, 192)
        Me.Number108.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number108.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number108.Name = "Number108"
        Me.HelpProvider1.SetShowHelp(Me.Number108, False)
        Me.Number108.Size = New System.Drawing.Size(72, 23)
        Me.Number108.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.RightInner, True, GrapeCity.Win.Input.Visibility.ShowAlways, System.Windows.Forms.FlatStyle.System)
        Me.Number108.TabIndex = 108
        Me.Number108.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number108.TextVAlign = GrapeCity.Win.Input.AlignVertical.Far
        Me.Number108.Value = Nothing
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(216, 168)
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
        Me.Label25.Location = New System.Drawing.Point(216, 192)
        Me.Label25.Name = "Label25"
        Me.HelpProvider1.SetShowHelp(Me.Label25, False)
        Me.Label25.Size = New System.Drawing.Size(40, 23)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "mm"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Combo101
        '
        Me.Combo101.Font = CType(New System.Drawing.Font("MS UI Gothic", 12.0!), System.Drawing.Font)
        Me.Combo101.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}", "", "")
        Me.Combo101.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Combo101.Location = New System.Drawing.Point(200, 48)
        Me.Combo101.Name = "Combo101"
        Me.Combo101.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.HelpProvider1.SetShowHelp(Me.Combo101, False)
        Me.Combo101.Size = New System.Drawing.Size(48, 23)
        Me.Combo101.TabIndex = 101
        Me.Combo101.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.Combo101.TextVAlign = GrapeCity.Win.Input.AlignVertical.Far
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
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(248, 50)
        Me.Label4.Name = "Label4"
        Me.HelpProvider1.SetShowHelp(Me.Label4, False)
        Me.Label4.Size = New System.Drawing.Size(24, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "月"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(24, 80)
        Me.Label5.Name = "Label5"
        Me.HelpProvider1.SetShowHelp(Me.Label5, False)
        Me.Label5.Size = New System.Drawing.Size(104, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "開 始 利 用 者"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(24, 104)
        Me.Label6.Name = "Label6"
        Me.HelpProvider1.SetShowHelp(Me.Label6, False)
        Me.Label6.Size = New System.Drawing.Size(104, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "終 了 利 用 者"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(24, 136)
        Me.Label7.Name = "Label7"
        Me.HelpProvider1.SetShowHelp(Me.Label7, False)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "作　成　日　付"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button103
        '
        Me.Button103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button103.Image = CType(resources.GetObject("Button103.Image"), System.Drawing.Image)
        Me.Button103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button103.Location = New System.Drawing.Point(232, 136)
        Me.Button103.Name = "Button103"
        Me.HelpProvider1.SetShowHelp(Me.Button103, False)
        Me.Button103.Size = New System.Drawing.Size(16, 23)
        Me.Button103.TabIndex = 0
        Me.Button103.TabStop = False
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
        'MonthCalendar1
        '
        Me.MonthCalendar1.BackColor = System.Drawing.Color.FloralWhite
        Me.MonthCalendar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MonthCalendar1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.MonthCalendar1.Location = New System.Drawing.Point(544, 200)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.HelpProvider1.SetShowHelp(Me.MonthCalendar1, False)
        Me.MonthCalendar1.TabIndex = 0
        Me.MonthCalendar1.Visible = False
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
        Me.Label1.Size = New System.Drawing.Size(248, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button107
        '
        Me.Button107.BackColor = System.Drawing.SystemColors.Control
        Me.Button107.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button107.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button107.Location = New System.Drawing.Point(872, 16)
        Me.Button107.Name = "Button107"
        Me.HelpProvider1.SetShowHelp(Me.Button107, False)
        Me.Button107.Size = New System.Drawing.Size(64, 28)
        Me.Button107.TabIndex = 0
        Me.Button107.TabStop = False
        Me.Button107.Text = "終了"
        '
        'Button106
        '
        Me.Button106.BackColor = System.Drawing.SystemColors.Control
        Me.Button106.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button106.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button106.Location = New System.Drawing.Point(872, 56)
        Me.Button106.Name = "Button106"
        Me.HelpProvider1.SetShowHelp(Me.Button106, False)
        Me.Button106.Size = New System.Drawing.Size(64, 28)
        Me.Button106.TabIndex = 0
        Me.Button106.TabStop = False
        Me.Button106.Text = "ヘルプ"
        '
        'Button104
        '
        Me.Button104.BackColor = System.Drawing.SystemColors.Control
        Me.Button104.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button104.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button104.Location = New System.Drawing.Point(776, 16)
        Me.Button104.Name = "Button104"
        Me.HelpProvider1.SetShowHelp(Me.Button104, False)
        Me.Button104.Size = New System.Drawing.Size(80, 28)
        Me.Button104.TabIndex = 0
        Me.Button104.TabStop = False
        Me.Button104.Text = "プレビュー"
        '
        'Button105
        '
        Me.Button105.BackColor = System.Drawing.SystemColors.Control
        Me.Button105.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button105.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button105.Location = New System.Drawing.Point(776, 56)
        Me.Button105.Name = "Button105"
        Me.HelpProvider1.SetShowHelp(Me.Button105, False)
        Me.Button105.Size = New System.Drawing.Size(80, 28)
        Me.Button105.TabIndex = 0
        Me.Button105.TabStop = False
        Me.Button105.Text = "印刷"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 584)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.HelpProvider1.SetShowHelp(Me.ProgressBar1, False)
        Me.ProgressBar1.Size = New System.Drawing.Size(962, 23)
        Me.ProgressBar1.TabIndex = 202
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(17, 128)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.HelpProvider1.SetShowHelp(Me.PrintPreviewDialog1, False)
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.UseAntiAlias = True
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'DataView3
        '
        Me.DataView3.Table = Me.dsUserEntry.利用者予定データ
        '
        'dsUserEntry
        '
        Me.dsUserEntry.DataSetName = "dsUserEntry"
        Me.dsUserEntry.Locale = New System.Globalization.CultureInfo("ja-JP")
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
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM 利用者 WHERE (利用者番号 = ?) AND ([サービス状況] = ? OR ? IS NULL AND [サービ" & _
            "ス状況] IS NULL) AND (住所１ = ? OR ? IS NULL AND 住所１ IS NULL) AND (住所２ = ? OR ? IS NULL A" & _
            "ND 住所２ IS NULL) AND (保険種類 = ? OR ? IS NULL AND 保険種類 IS NULL) AND (保険者名 = ? OR ? " & _
            "IS NULL AND 保険者名 IS NULL) AND (保険者番号 = ? OR ? IS NULL AND 保険者番号 IS NULL) AND ([利" & _
            "用者名・カナ] = ? OR ? IS NULL AND [利用者名・カナ] IS NULL) AND ([利用者名・漢字] = ? OR ? IS " & _
            "NULL AND [利用者名・漢字] IS NULL) AND (受給者番号 = ? OR ? IS NULL AND 受給者番号 IS NULL) AND (性" & _
            "別 = ? OR ? IS NULL AND 性別 IS NULL) AND (支給限度基準 = ? OR ? IS NULL AND 支給限度基準 IS NUL" & _
            "L) AND (本人負担率 = ? OR ? IS NULL AND 本人負担率 IS NULL) AND (生年月日 = ? OR ? IS NULL AND 生" & _
            "年月日 IS NULL) AND (生活保護介護券 = ? OR ? IS NULL AND 生活保護介護券 IS NULL) AND (発生日付 =" & _
            " ? OR ? IS NULL AND 発生日付 IS NULL) AND (終了年月 = ? OR ? IS NULL AND 終了年月 IS NULL) AND " & _
            "(緊急電話先１ = ? OR ? IS NULL AND 緊急電話先１ IS NULL) AND (緊急電話先２ = ? OR ? IS NULL AND " & _
            "緊急電話先２ IS NULL) AND (緊急電話１ = ? OR ? IS NULL AND 緊急電話１ IS NULL) AND (緊急電話２" & _
            " = ? OR ? IS NULL AND 緊急電話２ IS NULL) AND (被保険者番号 = ? OR ? IS NULL AND 被保険者番号 IS" & _
            " NULL) AND (要介護状態 = ? OR ? IS NULL AND 要介護状態 IS NULL) AND (負担者番号 = ? OR ? IS NUL" & _
            "L AND 負担者番号 IS NULL) AND (郵便番号 = ? OR ? IS NULL AND 郵便番号 IS NULL) AND (開始年月 = " & _
            "? OR ? IS NULL AND 開始年月 IS NULL) AND (電話番号 = ? OR ? IS NULL AND 電話番号 IS NULL) AND (領" & _
            "収書発行 = ? OR ? IS NULL AND 領収書発行 IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.ocnUser
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_サービス状況", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "サービス状況", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_サービス状況1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "サービス状況", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所１", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所１1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所１", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所２", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_住所２1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "住所２", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_保険種類", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "保険種類", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_保険種類1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "保険種類", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_保険者名", System.Data.OleDb.OleDbType.VarWChar, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "保険者名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_保険者名1", System.Data.OleDb.OleDbType.VarWChar, 16, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "保険者名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_保険者番号", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "保険者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_保険者番号1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "保険者番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者名_カナ", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者名・カナ", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者名_カナ1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者名・カナ", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者名_漢字", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者名・漢字", System.Data.DataRowVersion.Original, Nothing))
        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
        Call InitializeComponentPart5()
    End Sub

End Class
