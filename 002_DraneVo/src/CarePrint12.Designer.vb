Partial Class CarePrint12
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Separator2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    'Form は、コンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Number104 As GrapeCity.Win.Input.Number
    Friend WithEvents Number102 As GrapeCity.Win.Input.Number
    Friend WithEvents GroupBox108 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton108 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton109 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox103 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox105 As System.Windows.Forms.ComboBox
    Friend WithEvents DataView2 As System.Data.DataView
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Number106 As GrapeCity.Win.Input.Number
    Friend WithEvents Number107 As GrapeCity.Win.Input.Number
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Combo101 As GrapeCity.Win.Input.Combo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelYear As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button106 As System.Windows.Forms.Button
    Friend WithEvents Button105 As System.Windows.Forms.Button
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents odaHelper As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ocnHelper As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsHelper As DraneVo.dsHelper
    Friend WithEvents dsHelperPlan As DraneVo.dsHelperPlan
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents odaUser As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ocnUser As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsHelperResult As DraneVo.dsHelperResult
    Friend WithEvents odaHelperPlan As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ocnHelperPlan As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odaHelperResult As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ocnHelperResult As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsCalendar As DraneVo.dsCalendar
    Friend WithEvents odaCalendar As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ocnCalendar As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odaAllowance As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ocnAllowance As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsAllowance As DraneVo.dsAllowance
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Separator1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CarePrint12))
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
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.odaHelper = New System.Data.OleDb.OleDbDataAdapter()
        Me.ocnHelper = New System.Data.OleDb.OleDbConnection()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.dsHelper = New DraneVo.dsHelper()
        Me.DataView3 = New System.Data.DataView()
        Me.dsHelperPlan = New DraneVo.dsHelperPlan()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.DataView5 = New System.Data.DataView()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.odaUser = New System.Data.OleDb.OleDbDataAdapter()
        Me.ocnUser = New System.Data.OleDb.OleDbConnection()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DataView4 = New System.Data.DataView()
        Me.dsHelperResult = New DraneVo.dsHelperResult()
        Me.odaHelperPlan = New System.Data.OleDb.OleDbDataAdapter()
        Me.ocnHelperPlan = New System.Data.OleDb.OleDbConnection()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.odaHelperResult = New System.Data.OleDb.OleDbDataAdapter()
        Me.ocnHelperResult = New System.Data.OleDb.OleDbConnection()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.dsCalendar = New DraneVo.dsCalendar()
        Me.odaCalendar = New System.Data.OleDb.OleDbDataAdapter()
        Me.ocnCalendar = New System.Data.OleDb.OleDbConnection()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.odaAllowance = New System.Data.OleDb.OleDbDataAdapter()
        Me.ocnAllowance = New System.Data.OleDb.OleDbConnection()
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
        Me.Panel1.Size = New System.Drawing.Size(408, 296)
        '
        'Number104
        '
        Me.Number104.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number104.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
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
        Me.ComboBox103.DisplayMember = "ヘルパー員漢字"
        Me.ComboBox103.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox103.ItemHeight = 16
        Me.ComboBox103.Location = New System.Drawing.Point(192, 80)
        Me.ComboBox103.Name = "ComboBox103"
        Me.ComboBox103.Size = New System.Drawing.Size(168, 24)
        Me.ComboBox103.TabIndex = 103
        '
        'DataView1
        '
        Me.DataView1.Table = Me.dsHelper.ヘルパー
        '
        'dsHelper
        '
        Me.dsHelper.DataSetName = "dsHelper"
        Me.dsHelper.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'ComboBox105
        '
        Me.ComboBox105.DataSource = Me.DataView2
        Me.ComboBox105.DisplayMember = "ヘルパー員漢字"
        Me.ComboBox105.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox105.ItemHeight = 16
        Me.ComboBox105.Location = New System.Drawing.Point(192, 104)
        Me.ComboBox105.Name = "ComboBox105"
        Me.ComboBox105.Size = New System.Drawing.Size(168, 24)
        Me.ComboBox105.TabIndex = 105
        '
        'DataView2
        '
        Me.DataView2.Table = Me.dsHelper.ヘルパー
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label20.Location = New System.Drawing.Point(24, 160)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 23)
        Me.Label20.Text = "印刷上余白"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label21.Location = New System.Drawing.Point(24, 136)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(104, 23)
        Me.Label21.Text = "印刷左余白"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Number106
        '
        Me.Number106.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number106.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.Number106.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number106.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number106.Location = New System.Drawing.Point(144, 136)
        Me.Number106.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number106.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number106.Name = "Number106"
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
        Me.Number107.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number107.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number107.Location = New System.Drawing.Point(144, 160)
        Me.Number107.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number107.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number107.Name = "Number107"
        Me.Number107.Size = New System.Drawing.Size(72, 23)
        Me.Number107.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.Hidden, System.Windows.Forms.FlatStyle.System)
        Me.Number107.TabIndex = 107
        Me.Number107.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number107.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.Number107.Value = Nothing
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label24.Location = New System.Drawing.Point(216, 136)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 23)
        Me.Label24.Text = "mm"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label25.Location = New System.Drawing.Point(216, 160)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 23)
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
        Me.Combo101.Size = New System.Drawing.Size(48, 23)
        Me.Combo101.TabIndex = 101
        Me.Combo101.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Combo101.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.Combo101.Value = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label2.Location = New System.Drawing.Point(24, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "指　定　年　月"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelYear
        '
        Me.LabelYear.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.LabelYear.Location = New System.Drawing.Point(144, 50)
        Me.LabelYear.Name = "LabelYear"
        Me.LabelYear.Size = New System.Drawing.Size(56, 23)
        Me.LabelYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label3.Location = New System.Drawing.Point(248, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 23)
        Me.Label3.Text = "月"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label4.Location = New System.Drawing.Point(24, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 23)
        Me.Label4.Text = "開始ヘルパー員"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label5.Location = New System.Drawing.Point(24, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 23)
        Me.Label5.Text = "終了ヘルパー員"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Teal
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 32)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button106
        '
        Me.Button106.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button106.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button106.Location = New System.Drawing.Point(872, 16)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(64, 28)
        Me.Button106.TabStop = False
        Me.Button106.Text = "終了"
        '
        'Button105
        '
        Me.Button105.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button105.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button105.Location = New System.Drawing.Point(872, 56)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(64, 28)
        Me.Button105.TabStop = False
        Me.Button105.Text = "ヘルプ"
        '
        'Button103
        '
        Me.Button103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button103.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button103.Location = New System.Drawing.Point(776, 16)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(80, 28)
        Me.Button103.TabStop = False
        Me.Button103.Text = "プレビュー"
        '
        'Button104
        '
        Me.Button104.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button104.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button104.Location = New System.Drawing.Point(776, 56)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(80, 28)
        Me.Button104.TabStop = False
        Me.Button104.Text = "印刷"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 583)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(962, 24)
        Me.ProgressBar1.TabIndex = 202

        '
        'odaHelper
        '
        Me.odaHelper.SelectCommand = Me.OleDbSelectCommand2
        Me.ocnHelper.ConnectionString = DBCONNECT
        Me.OleDbSelectCommand2.CommandText = "SELECT * FROM ヘルパー ORDER BY ヘルパー員番号"
        Me.OleDbSelectCommand2.Connection = Me.ocnHelper
        '
        'odaUser
        '
        Me.odaUser.SelectCommand = Me.OleDbSelectCommand1
        Me.ocnUser.ConnectionString = DBCONNECT
        Me.OleDbSelectCommand1.CommandText = "SELECT * FROM 利用者 ORDER BY 利用者番号"
        Me.OleDbSelectCommand1.Connection = Me.ocnUser
        Me.dsUser.DataSetName = "dsUser"
        Me.dsUser.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'odaHelperPlan
        '
        Me.odaHelperPlan.SelectCommand = Me.OleDbSelectCommand3
        Me.ocnHelperPlan.ConnectionString = DBCONNECT
        Me.OleDbSelectCommand3.CommandText = "SELECT * FROM ヘルパー員予定 ORDER BY 年, 月, 利用者番号, 番号"
        Me.OleDbSelectCommand3.Connection = Me.ocnHelperPlan
        Me.dsHelperPlan.DataSetName = "dsHelperPlan"
        Me.dsHelperPlan.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.DataView3.Table = Me.dsHelperPlan.ヘルパー員予定
        '
        'odaHelperResult
        '
        Me.odaHelperResult.SelectCommand = Me.OleDbSelectCommand4
        Me.ocnHelperResult.ConnectionString = DBCONNECT
        Me.OleDbSelectCommand4.CommandText = "SELECT * FROM ヘルパー員実績 ORDER BY 年, 月, 利用者番号, 番号"
        Me.OleDbSelectCommand4.Connection = Me.ocnHelperResult
        Me.dsHelperResult.DataSetName = "dsHelperResult"
        Me.dsHelperResult.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.DataView4.Table = Me.dsHelperResult.ヘルパー員実績
        '
        'odaCalendar
        '
        Me.odaCalendar.SelectCommand = Me.OleDbCommand3
        Me.ocnCalendar.ConnectionString = DBCONNECT
        Me.OleDbCommand3.CommandText = "SELECT * FROM カレンダー ORDER BY 年度, 月, 日"
        Me.OleDbCommand3.Connection = Me.ocnCalendar
        Me.dsCalendar.DataSetName = "dsCalendar"
        Me.dsCalendar.Locale = New System.Globalization.CultureInfo("ja-JP")
        Me.DataView5.Table = Me.dsCalendar.カレンダー
        '
        'odaAllowance
        '
        Me.odaAllowance.SelectCommand = Me.OleDbSelectCommand5
        Me.odaAllowance.UpdateCommand = Me.OleDbUpdateCommand5
        Me.ocnAllowance.ConnectionString = DBCONNECT
        Me.OleDbSelectCommand5.CommandText = "SELECT * FROM 介護給付費 ORDER BY 種類, 項目"
        Me.OleDbSelectCommand5.Connection = Me.ocnAllowance
        Me.dsAllowance.DataSetName = "dsAllowance"
        Me.dsAllowance.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
        InitializeComponentPart5()
    End Sub

End Class
