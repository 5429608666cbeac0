Partial Class CarePrint04
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CarePrint04))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox113 = New System.Windows.Forms.GroupBox
        Me.RadioButton113 = New System.Windows.Forms.RadioButton
        Me.RadioButton114 = New System.Windows.Forms.RadioButton
        Me.Number104 = New GrapeCity.Win.Input.Number
        Me.Number102 = New GrapeCity.Win.Input.Number
        Me.GroupBox111 = New System.Windows.Forms.GroupBox
        Me.RadioButton111 = New System.Windows.Forms.RadioButton
        Me.RadioButton112 = New System.Windows.Forms.RadioButton
        Me.ComboBox103 = New System.Windows.Forms.ComboBox
        Me.DataView1 = New System.Data.DataView
        Me.dsUser = New DraneVo.dsUser
        Me.ComboBox105 = New System.Windows.Forms.ComboBox
        Me.DataView2 = New System.Data.DataView
        Me.Mask106 = New GrapeCity.Win.Input.Mask
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Number109 = New GrapeCity.Win.Input.Number
        Me.Number110 = New GrapeCity.Win.Input.Number
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.CheckBox107 = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.CheckBox108 = New System.Windows.Forms.CheckBox
        Me.Combo101 = New GrapeCity.Win.Input.Combo
        Me.Label2 = New System.Windows.Forms.Label
        Me.LabelYear = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Button103 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button107 = New System.Windows.Forms.Button
        Me.Button106 = New System.Windows.Forms.Button
        Me.Button104 = New System.Windows.Forms.Button
        Me.Button105 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.DataView3 = New System.Data.DataView
        Me.dsUserEntry = New DraneVo.dsUserEntry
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
        Me.ocnAllowance = New System.Data.OleDb.OleDbConnection
        Me.dsAllowance = New DraneVo.dsAllowance
        Me.odaAllowance = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.odaCompany = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand
        Me.ocnCompany = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand
        Me.dsCompany = New DraneVo.dsCompany
        Me.DataView4 = New System.Data.DataView
        Me.dsUserPlan = New DraneVo.dsUserPlan
        Me.DataView5 = New System.Data.DataView
        Me.dsUserResult = New DraneVo.dsUserResult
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
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.Separator1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.Separator2 = New System.Windows.Forms.ToolBarButton
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl
        Me.Panel1.SuspendLayout()
        Me.GroupBox113.SuspendLayout()
        CType(Me.Number104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number102, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox111.SuspendLayout()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mask106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number110, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.GroupBox113)
        Me.Panel1.Controls.Add(Me.Number104)
        Me.Panel1.Controls.Add(Me.Number102)
        Me.Panel1.Controls.Add(Me.GroupBox111)
        Me.Panel1.Controls.Add(Me.ComboBox103)
        Me.Panel1.Controls.Add(Me.ComboBox105)
        Me.Panel1.Controls.Add(Me.Mask106)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Number109)
        Me.Panel1.Controls.Add(Me.Number110)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.CheckBox107)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.CheckBox108)
        Me.Panel1.Controls.Add(Me.Combo101)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.LabelYear)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Button103)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Location = New System.Drawing.Point(24, 104)
        Me.Panel1.Name = "Panel1"
        Me.HelpProvider1.SetShowHelp(Me.Panel1, False)
        Me.Panel1.Size = New System.Drawing.Size(408, 456)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox113
        '
        Me.GroupBox113.Controls.Add(Me.RadioButton113)
        Me.GroupBox113.Controls.Add(Me.RadioButton114)
        Me.GroupBox113.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox113.Location = New System.Drawing.Point(24, 352)
        Me.GroupBox113.Name = "GroupBox113"
        Me.GroupBox113.Size = New System.Drawing.Size(312, 64)
        Me.GroupBox113.TabIndex = 113
        Me.GroupBox113.TabStop = False
        Me.GroupBox113.Text = "出力方法"
        '
        'RadioButton113
        '
        Me.RadioButton113.Location = New System.Drawing.Point(24, 24)
        Me.RadioButton113.Name = "RadioButton113"
        Me.RadioButton113.Size = New System.Drawing.Size(88, 24)
        Me.RadioButton113.TabIndex = 113
        Me.RadioButton113.Text = "全て出力"
        '
        'RadioButton114
        '
        Me.RadioButton114.Location = New System.Drawing.Point(144, 24)
        Me.RadioButton114.Name = "RadioButton114"
        Me.RadioButton114.Size = New System.Drawing.Size(160, 24)
        Me.RadioButton114.TabIndex = 114
        Me.RadioButton114.Text = "実績なしは出力しない"
        '
        'Number104
        '
        Me.Number104.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number104.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Left, True, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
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
        Me.Number104.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number104.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number104.Value = Nothing
        '
        'Number102
        '
        Me.Number102.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number102.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Left, True, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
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
        Me.Number102.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number102.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number102.Value = Nothing
        '
        'GroupBox111
        '
        Me.GroupBox111.Controls.Add(Me.RadioButton111)
        Me.GroupBox111.Controls.Add(Me.RadioButton112)
        Me.GroupBox111.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox111.Location = New System.Drawing.Point(24, 280)
        Me.GroupBox111.Name = "GroupBox111"
        Me.GroupBox111.Size = New System.Drawing.Size(232, 64)
        Me.GroupBox111.TabIndex = 111
        Me.GroupBox111.TabStop = False
        Me.GroupBox111.Text = "並べ替え方法"
        '
        'RadioButton111
        '
        Me.RadioButton111.Location = New System.Drawing.Point(24, 24)
        Me.RadioButton111.Name = "RadioButton111"
        Me.RadioButton111.TabIndex = 111
        Me.RadioButton111.Text = "あいうえお順"
        '
        'RadioButton112
        '
        Me.RadioButton112.Location = New System.Drawing.Point(144, 24)
        Me.RadioButton112.Name = "RadioButton112"
        Me.RadioButton112.Size = New System.Drawing.Size(80, 24)
        Me.RadioButton112.TabIndex = 112
        Me.RadioButton112.Text = "番号順"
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
        Me.Mask106.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.Mask106.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Mask106.Value = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(168, 168)
        Me.Label3.Name = "Label3"
        Me.HelpProvider1.SetShowHelp(Me.Label3, False)
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "（印刷のみ）"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(24, 248)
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
        Me.Label21.Location = New System.Drawing.Point(24, 224)
        Me.Label21.Name = "Label21"
        Me.HelpProvider1.SetShowHelp(Me.Label21, False)
        Me.Label21.Size = New System.Drawing.Size(104, 23)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "印刷左余白"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Number109
        '
        Me.Number109.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number109.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.Number109.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number109.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number109.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number109.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number109.Location = New System.Drawing.Point(144, 224)
        Me.Number109.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number109.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number109.Name = "Number109"
        Me.HelpProvider1.SetShowHelp(Me.Number109, False)
        Me.Number109.Size = New System.Drawing.Size(72, 23)
        Me.Number109.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Left, True, GrapeCity.Win.Input.Visibility.On, System.Windows.Forms.FlatStyle.System)
        Me.Number109.TabIndex = 109
        Me.Number109.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number109.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number109.Value = Nothing
        '
        'Number110
        '
        Me.Number110.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number110.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.Number110.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number110.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number110.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number110.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number110.Location = New System.Drawing.Point(144, 248)
        Me.Number110.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number110.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number110.Name = "Number110"
        Me.HelpProvider1.SetShowHelp(Me.Number110, False)
        Me.Number110.Size = New System.Drawing.Size(72, 23)
        Me.Number110.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Left, True, GrapeCity.Win.Input.Visibility.On, System.Windows.Forms.FlatStyle.System)
        Me.Number110.TabIndex = 110
        Me.Number110.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number110.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number110.Value = Nothing
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(216, 224)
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
        Me.Label25.Location = New System.Drawing.Point(216, 248)
        Me.Label25.Name = "Label25"
        Me.HelpProvider1.SetShowHelp(Me.Label25, False)
        Me.Label25.Size = New System.Drawing.Size(40, 23)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "mm"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox107
        '
        Me.CheckBox107.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.CheckBox107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox107.Location = New System.Drawing.Point(144, 168)
        Me.CheckBox107.Name = "CheckBox107"
        Me.HelpProvider1.SetShowHelp(Me.CheckBox107, False)
        Me.CheckBox107.Size = New System.Drawing.Size(24, 24)
        Me.CheckBox107.TabIndex = 107
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(24, 168)
        Me.Label8.Name = "Label8"
        Me.HelpProvider1.SetShowHelp(Me.Label8, False)
        Me.Label8.Size = New System.Drawing.Size(104, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "予定別表印刷"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(24, 192)
        Me.Label9.Name = "Label9"
        Me.HelpProvider1.SetShowHelp(Me.Label9, False)
        Me.Label9.Size = New System.Drawing.Size(104, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "実績別表印刷"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox108
        '
        Me.CheckBox108.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.CheckBox108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox108.Location = New System.Drawing.Point(144, 192)
        Me.CheckBox108.Name = "CheckBox108"
        Me.HelpProvider1.SetShowHelp(Me.CheckBox108, False)
        Me.CheckBox108.Size = New System.Drawing.Size(24, 24)
        Me.CheckBox108.TabIndex = 108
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
        Me.Combo101.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Combo101.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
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
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(168, 192)
        Me.Label10.Name = "Label10"
        Me.HelpProvider1.SetShowHelp(Me.Label10, False)
        Me.Label10.Size = New System.Drawing.Size(80, 23)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "（印刷のみ）"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.BackColor = System.Drawing.Color.FloralWhite
        Me.MonthCalendar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MonthCalendar1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.MonthCalendar1.Location = New System.Drawing.Point(584, 208)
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
        Me.Label1.Size = New System.Drawing.Size(224, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "サービス提供票"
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
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(266, 128)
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
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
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
        'odaUser
        '
        Me.odaUser.DeleteCommand = Me.OleDbDeleteCommand1
        Me.odaUser.InsertCommand = Me.OleDbInsertCommand1
        Me.odaUser.SelectCommand = Me.OleDbSelectCommand1
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

#End Region



    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox113, GroupBox111 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton113, RadioButton114, RadioButton111, RadioButton112 As System.Windows.Forms.RadioButton
    Friend WithEvents Number104, Number102, Number109, Number110 As GrapeCity.Win.Input.Number
    Friend WithEvents ComboBox103, ComboBox105 As System.Windows.Forms.ComboBox
    Friend WithEvents DataView1, DataView2, DataView3, DataView4, DataView5, DataView6 As System.Data.DataView
    Friend WithEvents dsUser As DraneVo.dsUser
    Friend WithEvents Mask106 As GrapeCity.Win.Input.Mask
    Friend WithEvents Label3, Label20, Label21, Label24, Label25, Label8, Label9, Label2, LabelYear, Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5, Label6, Label7, Label10, Label1, Label11 As System.Windows.Forms.Label
    Friend WithEvents CheckBox107, CheckBox108 As System.Windows.Forms.CheckBox
    Friend WithEvents Combo101 As GrapeCity.Win.Input.Combo
    Friend WithEvents Button103, Button107, Button106, Button104, Button105, Button1 As System.Windows.Forms.Button
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents dsUserEntry As DraneVo.dsUserEntry
    Friend WithEvents odaUser, odaUserEntry, odaAllowance, odaCompany, odaUserPlan, odaUserResult As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1, OleDbInsertCommand1, OleDbSelectCommand1, OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2, OleDbInsertCommand2, OleDbSelectCommand2, OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4, OleDbInsertCommand4, OleDbSelectCommand4, OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5, OleDbInsertCommand5, OleDbSelectCommand5, OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6, OleDbInsertCommand6, OleDbSelectCommand6, OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3, OleDbInsertCommand3, OleDbSelectCommand3, OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnUser, ocnUserEntry, ocnAllowance, ocnCompany, ocnUserPlan, ocnUserResult As System.Data.OleDb.OleDbConnection
    Friend WithEvents dsAllowance As DraneVo.dsAllowance
    Friend WithEvents dsCompany As DraneVo.dsCompany
    Friend WithEvents dsUserPlan As DraneVo.dsUserPlan
    Friend WithEvents dsUserResult As DraneVo.dsUserResult
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1, MenuItem2, MenuItem3, MenuItem4, MenuItem5, MenuItem6, MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton1, ToolBarButton2, Separator1, ToolBarButton3, ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Separator2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl

    Public Sub New()
        MyBase.New()

        'Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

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

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT 利用者番号, [利用者名・漢字], [利用者名・カナ], 郵便番号, 住所１, 住所２, 電話番号, 緊急電話１, 緊急電話先１, 緊急電話２, " & _
            "緊急電話先２, 性別, 生年月日, 保険種類, 本人負担率, 保険者番号, 保険者名, 被保険者番号, 支給限度基準, 開始年月, 終了年月, 要介護状態, " & _
            "[サービス状況], 発生日付, 負担者番号, 受給者番号, 生活保護介護券, 領収書発行 FROM 利用者 ORDER BY 利用者番号"
        Me.OleDbSelectCommand1.Connection = Me.ocnUser
        '
        'ocnUser
        '
        Me.ocnUser.ConnectionString = DBCONNECT
        '
        'odaUserEntry
        '
        Me.odaUserEntry.SelectCommand = Me.OleDbSelectCommand2
        Me.odaUserEntry.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者予定データ")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, 種類, 項目, 単位数, 開始時間, 終了時間, [サービス事業所番号] FROM 利用者予定データ ORDER B" & _
            "Y 年, 月, 利用者番号, 番号"
        Me.OleDbSelectCommand2.Connection = Me.ocnUserEntry
        '
        'ocnUserEntry
        '
        Me.ocnUserEntry.ConnectionString = DBCONNECT
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'odaUserResult
        '
        Me.odaUserResult.SelectCommand = Me.OleDbSelectCommand3
        Me.odaUserResult.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者実績")})
        '
        'ocnUserResult
        '
        Me.ocnUserResult.ConnectionString = DBCONNECT
        '
        'odaAllowance
        '
        Me.odaAllowance.SelectCommand = Me.OleDbSelectCommand4
        Me.odaAllowance.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護給付費")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT ID, 種類, 項目, 介護サービス内容, 単位数, 要介護有無, 要介護１, 要介護２, 算定区分, 算定単位, 介護種類, 介護時間開始, 介護時間終了, " & _
            "新順位, 看護介護割合 FROM 介護給付費 ORDER BY 種類, 項目"
        Me.OleDbSelectCommand4.Connection = Me.ocnAllowance
        '
        'ocnAllowance
        '
        Me.ocnAllowance.ConnectionString = DBCONNECT
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'odaCompany
        '
        Me.odaCompany.SelectCommand = Me.OleDbSelectCommand5
        Me.odaCompany.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護事業所")})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT 居宅支援事業所番号, 居宅支援事業所名, 居宅支援事業所カナ, 郵便番号, 住所１, 住所２, 電話番号, ＦＡＸ, 支援事業所番号 FROM 介護事業所" & _
            " ORDER BY 居宅支援事業所番号"
        Me.OleDbSelectCommand5.Connection = Me.ocnCompany
        '
        'ocnCompany
        '
        Me.ocnCompany.ConnectionString = DBCONNECT
        '
        'odaUserPlan
        '
        Me.odaUserPlan.SelectCommand = Me.OleDbSelectCommand6
        Me.odaUserPlan.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者予定")})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, [サービス事業所番号], 予定1, 予定2, 予定3, 予定4, 予定5, 予定6, 予定7, 予定8, 予定9, 予定10, " & _
            "予定11, 予定12, 予定13, 予定14, 予定15, 予定16, 予定17, 予定18, 予定19, 予定20, 予定21, 予定22, 予定23, 予定24, 予定25, 予定26, 予定" & _
            "27, 予定28, 予定29, 予定30, 予定31, 予定合計 FROM 利用者予定 ORDER BY 年, 月, 利用者番号, 番号"
        Me.OleDbSelectCommand6.Connection = Me.ocnUserPlan
        '
        'ocnUserPlan
        '
        Me.ocnUserPlan.ConnectionString = DBCONNECT
        '
        'DataView4
        '
        Me.DataView4.Table = Me.dsUserPlan.利用者予定
        '
        'DataView5
        '
        Me.DataView5.Table = Me.dsUserResult.利用者実績
        '
        'DataView6
        '
        Me.DataView6.Table = Me.dsAllowance.介護給付費
    End Sub
End Class
