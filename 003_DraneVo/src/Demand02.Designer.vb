Partial Class Demand02
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox111 As System.Windows.Forms.GroupBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Separator1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Separator2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ocnUser As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnUserEntry As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnUserResult As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnAllowance As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Demand02))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button107 = New System.Windows.Forms.Button
        Me.Button106 = New System.Windows.Forms.Button
        Me.Button104 = New System.Windows.Forms.Button
        Me.Button105 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.LabelYear = New System.Windows.Forms.Label
        Me.Combo101 = New GrapeCity.Win.Input.Combo
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Number102 = New GrapeCity.Win.Input.Number
        Me.ComboBox103 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Number104 = New GrapeCity.Win.Input.Number
        Me.ComboBox105 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CheckBox106 = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CheckBox107 = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Number108 = New GrapeCity.Win.Input.Number
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Number109 = New GrapeCity.Win.Input.Number
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.CheckBox110 = New System.Windows.Forms.CheckBox
        Me.GroupBox111 = New System.Windows.Forms.GroupBox
        Me.RadioButton111 = New System.Windows.Forms.RadioButton
        Me.RadioButton112 = New System.Windows.Forms.RadioButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.dsUser = New DraneVo.dsUser
        Me.DataView1 = New System.Data.DataView
        Me.DataView2 = New System.Data.DataView
        Me.odaUser = New System.Data.OleDb.OleDbDataAdapter
        Me.ocnUser = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.dsUserEntry = New DraneVo.dsUserEntry
        Me.DataView3 = New System.Data.DataView
        Me.odaUserEntry = New System.Data.OleDb.OleDbDataAdapter
        Me.ocnUserEntry = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.dsUserResult = New DraneVo.dsUserResult
        Me.DataView4 = New System.Data.DataView
        Me.odaUserResult = New System.Data.OleDb.OleDbDataAdapter
        Me.ocnUserResult = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.dsAllowance = New DraneVo.dsAllowance
        Me.DataView5 = New System.Data.DataView
        Me.odaAllowance = New System.Data.OleDb.OleDbDataAdapter
        Me.ocnAllowance = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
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
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Number102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number108, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox111.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Teal
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.HelpProvider1.SetShowHelp(Me.Label1, False)
        Me.Label1.Size = New System.Drawing.Size(224, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "領収書作成"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button107
        '
        Me.Button107.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button107.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button107.Location = New System.Drawing.Point(872, 16)
        Me.Button107.Name = "Button107"
        Me.Button107.Size = New System.Drawing.Size(64, 28)
        Me.Button107.TabIndex = 0
        Me.Button107.TabStop = False
        Me.Button107.Text = "終了"
        '
        'Button106
        '
        Me.Button106.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button106.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button106.Location = New System.Drawing.Point(872, 56)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(64, 28)
        Me.Button106.TabIndex = 0
        Me.Button106.TabStop = False
        Me.Button106.Text = "ヘルプ"
        '
        'Button104
        '
        Me.Button104.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button104.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button104.Location = New System.Drawing.Point(776, 16)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(80, 28)
        Me.Button104.TabIndex = 0
        Me.Button104.TabStop = False
        Me.Button104.Text = "プレビュー"
        '
        'Button105
        '
        Me.Button105.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button105.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button105.Location = New System.Drawing.Point(776, 56)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(80, 28)
        Me.Button105.TabIndex = 0
        Me.Button105.TabStop = False
        Me.Button105.Text = "印刷"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.LabelYear)
        Me.Panel1.Controls.Add(Me.Combo101)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Number102)
        Me.Panel1.Controls.Add(Me.ComboBox103)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Number104)
        Me.Panel1.Controls.Add(Me.ComboBox105)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.CheckBox106)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.CheckBox107)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Number108)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Number109)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.CheckBox110)
        Me.Panel1.Controls.Add(Me.GroupBox111)
        Me.Panel1.Location = New System.Drawing.Point(24, 104)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(408, 416)
        Me.Panel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label2.Location = New System.Drawing.Point(24, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "指　定　年　月"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelYear
        '
        Me.LabelYear.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.LabelYear.Location = New System.Drawing.Point(152, 50)
        Me.LabelYear.Name = "LabelYear"
        Me.LabelYear.Size = New System.Drawing.Size(56, 23)
        Me.LabelYear.TabIndex = 0
        Me.LabelYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Combo101
        '
        Me.Combo101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Combo101.Format = New GrapeCity.Win.Input.MaskFormat("\D{2}", "", "")
        Me.Combo101.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Combo101.Location = New System.Drawing.Point(208, 48)
        Me.Combo101.Name = "Combo101"
        Me.Combo101.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Combo101.Size = New System.Drawing.Size(48, 23)
        Me.Combo101.TabIndex = 101
        Me.Combo101.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.Combo101.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.Combo101.Value = ""
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label4.Location = New System.Drawing.Point(256, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "月"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label5.Location = New System.Drawing.Point(24, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "開 始 利 用 者"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Number102
        '
        Me.Number102.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number102.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number102.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number102.Location = New System.Drawing.Point(152, 80)
        Me.Number102.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Number102.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number102.Name = "Number102"
        Me.Number102.Size = New System.Drawing.Size(48, 23)
        Me.Number102.TabIndex = 102
        Me.Number102.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.Number102.Value = Nothing
        '
        'ComboBox103
        '
        Me.ComboBox103.DataSource = Me.DataView1
        Me.ComboBox103.DisplayMember = "利用者名・漢字"
        Me.ComboBox103.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.ComboBox103.Location = New System.Drawing.Point(200, 80)
        Me.ComboBox103.Name = "ComboBox103"
        Me.ComboBox103.Size = New System.Drawing.Size(168, 24)
        Me.ComboBox103.TabIndex = 103
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label6.Location = New System.Drawing.Point(24, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "終 了 利 用 者"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Number104
        '
        Me.Number104.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number104.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number104.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number104.Location = New System.Drawing.Point(152, 104)
        Me.Number104.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Number104.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number104.Name = "Number104"
        Me.Number104.Size = New System.Drawing.Size(48, 23)
        Me.Number104.TabIndex = 104
        Me.Number104.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.Number104.Value = Nothing
        '
        'ComboBox105
        '
        Me.ComboBox105.DataSource = Me.DataView2
        Me.ComboBox105.DisplayMember = "利用者名・漢字"
        Me.ComboBox105.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.ComboBox105.Location = New System.Drawing.Point(200, 104)
        Me.ComboBox105.Name = "ComboBox105"
        Me.ComboBox105.Size = New System.Drawing.Size(168, 24)
        Me.ComboBox105.TabIndex = 105
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label8.Location = New System.Drawing.Point(24, 136)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "領収書印刷"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox106
        '
        Me.CheckBox106.Location = New System.Drawing.Point(152, 136)
        Me.CheckBox106.Name = "CheckBox106"
        Me.CheckBox106.Size = New System.Drawing.Size(24, 24)
        Me.CheckBox106.TabIndex = 106
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label9.Location = New System.Drawing.Point(24, 160)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "領収書控印刷"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox107
        '
        Me.CheckBox107.Location = New System.Drawing.Point(152, 160)
        Me.CheckBox107.Name = "CheckBox107"
        Me.CheckBox107.Size = New System.Drawing.Size(24, 24)
        Me.CheckBox107.TabIndex = 107
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label21.Location = New System.Drawing.Point(24, 192)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(104, 23)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "印刷左余白"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Number108
        '
        Me.Number108.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number108.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number108.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number108.Location = New System.Drawing.Point(152, 192)
        Me.Number108.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number108.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number108.Name = "Number108"
        Me.Number108.Size = New System.Drawing.Size(72, 23)
        Me.Number108.TabIndex = 108
        Me.Number108.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number108.Value = Nothing
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label24.Location = New System.Drawing.Point(224, 192)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 23)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "mm"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label20.Location = New System.Drawing.Point(24, 216)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 23)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "印刷上余白"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Number109
        '
        Me.Number109.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number109.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number109.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number109.Location = New System.Drawing.Point(152, 216)
        Me.Number109.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number109.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number109.Name = "Number109"
        Me.Number109.Size = New System.Drawing.Size(72, 23)
        Me.Number109.TabIndex = 109
        Me.Number109.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number109.Value = Nothing
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label25.Location = New System.Drawing.Point(224, 216)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 23)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "mm"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label3.Location = New System.Drawing.Point(24, 248)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "その他費用の印刷"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox110
        '
        Me.CheckBox110.Location = New System.Drawing.Point(152, 248)
        Me.CheckBox110.Name = "CheckBox110"
        Me.CheckBox110.Size = New System.Drawing.Size(24, 24)
        Me.CheckBox110.TabIndex = 110
        '
        'GroupBox111
        '
        Me.GroupBox111.Controls.Add(Me.RadioButton111)
        Me.GroupBox111.Controls.Add(Me.RadioButton112)
        Me.GroupBox111.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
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
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
        '
        'dsUser
        '
        Me.dsUser.DataSetName = "dsUser"
        Me.dsUser.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DataView1
        '
        Me.DataView1.Table = Me.dsUser.利用者
        '
        'DataView2
        '
        Me.DataView2.Table = Me.dsUser.利用者
        '
        'odaUser
        '
        Me.odaUser.SelectCommand = Me.OleDbSelectCommand1
        Me.odaUser.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者")})
        '
        'ocnUser
        '
        Me.ocnUser.ConnectionString = DBCONNECT
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT 利用者番号, [利用者名・漢字], [利用者名・カナ], 郵便番号, 住所１, 住所２, 電話番号, 緊急電話１, 緊急電話先１, 緊急電話２, 緊急電話先２, 性別, 生年月日, 保険種類, 本人負担率, 保険者番号, 保険者名, 被保険者番" & _
            "号, 支給限度基準, 開始年月, 終了年月, 要介護状態, [サービス状況], 発生日付, 負担者番号, 受給者番号, 生活保護介護券, 領収書発行 FROM 利用者 ORDER BY 利用者番号"
        Me.OleDbSelectCommand1.Connection = Me.ocnUser
        '
        'dsUserEntry
        '
        Me.dsUserEntry.DataSetName = "dsUserEntry"
        Me.dsUserEntry.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DataView3
        '
        Me.DataView3.Table = Me.dsUserEntry.利用者予定データ
        '
        'odaUserEntry
        '
        Me.odaUserEntry.SelectCommand = Me.OleDbSelectCommand2
        Me.odaUserEntry.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者予定データ")})
        '
        'ocnUserEntry
        '
        Me.ocnUserEntry.ConnectionString = DBCONNECT
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, 種類, 項目, 単位数, 開始時間, 終了時間, [サービス事業所番号] FROM 利用者予定データ ORDER BY 年, 月, 利用者番号, 番号"
        Me.OleDbSelectCommand2.Connection = Me.ocnUserEntry
        '
        'dsUserResult
        '
        Me.dsUserResult.DataSetName = "dsUserResult"
        Me.dsUserResult.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DataView4
        '
        Me.DataView4.Table = Me.dsUserResult.利用者実績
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
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, [サービス事業所番号], 実績1, 実績2, 実績3, 実績4, 実績5, 実績6, 実績" & _
            "7, 実績8, 実績9, 実績10, 実績11, 実績12, 実績13, 実績14, 実績15, 実績16, 実績17, 実績18, 実績19, 実績20" & _
            ", 実績21, 実績22, 実績23, 実績24, 実績25, 実績26, 実績27, 実績28, 実績29, 実績30, 実績31, 実績" & _
            "合計 FROM 利用者実績 ORDER BY 年, 月, 利用者番号, 番号"
        Me.OleDbSelectCommand3.Connection = Me.ocnUserResult
        '
        'dsAllowance
        '
        Me.dsAllowance.DataSetName = "dsAllowance"
        Me.dsAllowance.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DataView5
        '
        Me.DataView5.Table = Me.dsAllowance.介護給付費
        '
        'odaAllowance
        '
        Me.odaAllowance.SelectCommand = Me.OleDbSelectCommand4
        Me.odaAllowance.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護給付費")})
        '
        'ocnAllowance
        '
        Me.ocnAllowance.ConnectionString = DBCONNECT
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT ID, 種類, 項目, 介護サービス内容, 単位数, 要介護有無, 要介護１, 要介護２, 算定区分, 算定単位, 介護種類, 介護時間開始, 介護時間終了, 新順位, 看護介護割合 FROM 介護給付費 ORDER BY 種類, 項目"
        Me.OleDbSelectCommand4.Connection = Me.ocnAllowance
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem5, Me.MenuItem6, Me.MenuItem7})
        Me.ContextMenu1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "自動"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "200%"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "150%"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "100%"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Text = "75%"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 5
        Me.MenuItem6.Text = "50%"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 6
        Me.MenuItem7.Text = "25%"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(198, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "ページ:"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox1.Location = New System.Drawing.Point(238, 5)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(45, 19)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = ""
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Location = New System.Drawing.Point(119, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(48, 22)
        Me.Button1.TabIndex = 0
        Me.Button1.TabStop = False
        Me.Button1.Text = "閉じる"
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton2, Me.Separator1, Me.ToolBarButton3, Me.ToolBarButton4, Me.Separator2})
        Me.ToolBar1.ButtonSize = New System.Drawing.Size(23, 22)
        Me.ToolBar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToolBar1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(173, 29)
        Me.ToolBar1.TabIndex = 0
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.ImageIndex = 0
        Me.ToolBarButton1.ToolTipText = "印刷"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.DropDownMenu = Me.ContextMenu1
        Me.ToolBarButton2.ImageIndex = 1
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.ToolBarButton2.ToolTipText = "ズーム"
        '
        'Separator1
        '
        Me.Separator1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.ImageIndex = 2
        Me.ToolBarButton3.ToolTipText = "前ページ"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 3
        Me.ToolBarButton4.ToolTipText = "次ページ"
        '
        'Separator2
        '
        Me.Separator2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.AutoZoom = False
        Me.PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPreviewControl1.Document = Me.PrintDocument1
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(0, 29)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(962, 578)
        Me.PrintPreviewControl1.TabIndex = 0
        Me.PrintPreviewControl1.TabStop = False
        Me.PrintPreviewControl1.UseAntiAlias = True
        Me.PrintPreviewControl1.Zoom = 0.49
        '
        'Demand02
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(962, 607)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ToolBar1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button107)
        Me.Controls.Add(Me.Button106)
        Me.Controls.Add(Me.Button104)
        Me.Controls.Add(Me.Button105)
        Me.DockPadding.Top = 29
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me, "DraneVo.chm")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Demand02"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.GroupBox111.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Combo101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number108, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number109, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsUserEntry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsUserResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
