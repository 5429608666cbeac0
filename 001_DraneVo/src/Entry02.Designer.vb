Partial Public Class Entry02
	Inherits System.Windows.Forms.Form

	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	
	
	Public Sub New()
		MyBase.New()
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
	
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label100 As System.Windows.Forms.Label
	Friend WithEvents Label101 As System.Windows.Forms.Label
	Friend WithEvents Label202 As System.Windows.Forms.Label
	Friend WithEvents Combo201 As GrapeCity.Win.Input.Combo
	Friend WithEvents Number101 As GrapeCity.Win.Input.Number
	Friend WithEvents Number202 As GrapeCity.Win.Input.Number
	Friend WithEvents RadioButton301 As System.Windows.Forms.RadioButton
	Friend WithEvents RadioButton302 As System.Windows.Forms.RadioButton
	Friend WithEvents Button101 As System.Windows.Forms.Button
	Friend WithEvents Button102 As System.Windows.Forms.Button
	Friend WithEvents Button104 As System.Windows.Forms.Button
	Friend WithEvents Button105 As System.Windows.Forms.Button
	Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
	Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
	Friend WithEvents DataView5 As System.Data.DataView
	Friend WithEvents DataView6 As System.Data.DataView
	Friend WithEvents dsUserEntry As DraneVo.dsUserEntry
	Friend WithEvents dsUserPlan As DraneVo.dsUserPlan
	Friend WithEvents dsCalendar As DraneVo.dsCalendar
	Friend WithEvents dsHelper As DraneVo.dsHelper
	Friend WithEvents dsAllowance As DraneVo.dsAllowance
	Friend WithEvents ocnUserEntry As System.Data.OleDb.OleDbConnection
	Friend WithEvents ocnUserPlan As System.Data.OleDb.OleDbConnection
	Friend WithEvents ocnUser As System.Data.OleDb.OleDbConnection
	Friend WithEvents ocnCalendar As System.Data.OleDb.OleDbConnection
	Friend WithEvents ocnHelper As System.Data.OleDb.OleDbConnection
	Friend WithEvents ocnCompany As System.Data.OleDb.OleDbConnection
	Friend WithEvents ocnAllowance As System.Data.OleDb.OleDbConnection
	Friend WithEvents ocnHelperPlan As System.Data.OleDb.OleDbConnection
	Friend WithEvents odaUserEntry As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents odaUserPlan As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents odaUser As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents odaCalendar As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents odaHelper As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents odaCompany As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents odaAllowance As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents odaHelperPlan As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
	
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label100 = New System.Windows.Forms.Label
		Me.Label101 = New System.Windows.Forms.Label
		Me.Label202 = New System.Windows.Forms.Label
		Me.Combo201 = New GrapeCity.Win.Input.Combo
		Me.Number101 = New GrapeCity.Win.Input.Number
		Me.Number202 = New GrapeCity.Win.Input.Number
		Me.RadioButton301 = New System.Windows.Forms.RadioButton
		Me.RadioButton302 = New System.Windows.Forms.RadioButton
		Me.Button101 = New System.Windows.Forms.Button
		Me.Button102 = New System.Windows.Forms.Button
		Me.Button103 = New System.Windows.Forms.Button
		Me.Button104 = New System.Windows.Forms.Button
		Me.Button105 = New System.Windows.Forms.Button
		Me.Button106 = New System.Windows.Forms.Button
		Me.Button107 = New System.Windows.Forms.Button
		Me.Button108 = New System.Windows.Forms.Button
		Me.ListBox101 = New System.Windows.Forms.ListBox
		Me.ListBox102 = New System.Windows.Forms.ListBox
		Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
		Me.MenuItem1 = New System.Windows.Forms.MenuItem
		Me.MenuItem2 = New System.Windows.Forms.MenuItem
		Me.mrs101 = New GrapeCity.Win.ElTabelle.MultiRowSheet
		Me.dsUserEntry = New DraneVo.dsUserEntry
		Me.dsUserPlan = New DraneVo.dsUserPlan
		Me.dsHelperPlan = New DraneVo.dsHelperPlan
		Me.dsCalendar = New DraneVo.dsCalendar
		Me.dsUser = New DraneVo.dsUser
		Me.dsHelper = New DraneVo.dsHelper
		Me.dsAllowance = New DraneVo.dsAllowance
		Me.dsCompany = New DraneVo.dsCompany
		Me.DataView1 = New System.Data.DataView
		Me.DataView2 = New System.Data.DataView
		Me.DataView3 = New System.Data.DataView
		Me.DataView4 = New System.Data.DataView
		Me.DataView5 = New System.Data.DataView
		Me.DataView6 = New System.Data.DataView
		Me.DataView7 = New System.Data.DataView
		Me.ocnUserEntry = New System.Data.OleDb.OleDbConnection
		Me.ocnUserPlan = New System.Data.OleDb.OleDbConnection
		Me.ocnUser = New System.Data.OleDb.OleDbConnection
		Me.ocnCalendar = New System.Data.OleDb.OleDbConnection
		Me.ocnHelper = New System.Data.OleDb.OleDbConnection
		Me.ocnCompany = New System.Data.OleDb.OleDbConnection
		Me.ocnAllowance = New System.Data.OleDb.OleDbConnection
		Me.ocnHelperPlan = New System.Data.OleDb.OleDbConnection
		Me.odaUserEntry = New System.Data.OleDb.OleDbDataAdapter
		Me.odaUserPlan = New System.Data.OleDb.OleDbDataAdapter
		Me.odaUser = New System.Data.OleDb.OleDbDataAdapter
		Me.odaCalendar = New System.Data.OleDb.OleDbDataAdapter
		Me.odaHelper = New System.Data.OleDb.OleDbDataAdapter
		Me.odaCompany = New System.Data.OleDb.OleDbDataAdapter
		Me.odaAllowance = New System.Data.OleDb.OleDbDataAdapter
		Me.odaHelperPlan = New System.Data.OleDb.OleDbDataAdapter
		Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
		Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
		Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
		Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
		Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
		Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
		Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
		Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
		Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
		Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand
		Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand
		Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand
		CType(Me.Combo201, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataView5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dsUser, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.mrs101, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dsUserEntry, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataView2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dsUserPlan, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataView3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataView4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dsCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataView6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Number101, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Number202, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataView7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dsCompany, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Label100
		'
		Me.Label100.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.Label100.Location = New System.Drawing.Point(16, 16)
		Me.Label100.Name = "Label100"
		Me.Label100.Size = New System.Drawing.Size(48, 24)
		Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label4
		'
		Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.Label4.Location = New System.Drawing.Point(64, 16)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(24, 24)
		Me.Label4.Text = "年"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Combo201
		'
		Me.Combo201.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.Combo201.Location = New System.Drawing.Point(88, 16)
		Me.Combo201.Name = "Combo201"
		Me.Combo201.Size = New System.Drawing.Size(48, 24)
		Me.Combo201.TabIndex = 201
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.Label1.Location = New System.Drawing.Point(136, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(48, 24)
		Me.Label1.Text = "月度"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label5
		'
		Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.Label5.Location = New System.Drawing.Point(216, 16)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(120, 24)
		Me.Label5.Text = "一覧表の並び順"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'RadioButton301
		'
		Me.RadioButton301.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.RadioButton301.Location = New System.Drawing.Point(344, 16)
		Me.RadioButton301.Name = "RadioButton301"
		Me.RadioButton301.Size = New System.Drawing.Size(120, 24)
		Me.RadioButton301.TabIndex = 301
		Me.RadioButton301.Text = "あいうえお順"
		'
		'RadioButton302
		'
		Me.RadioButton302.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.RadioButton302.Location = New System.Drawing.Point(464, 16)
		Me.RadioButton302.Name = "RadioButton302"
		Me.RadioButton302.Size = New System.Drawing.Size(88, 24)
		Me.RadioButton302.TabIndex = 302
		Me.RadioButton302.Text = "番号順"
		'
		'Button104
		'
		Me.Button104.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
		Me.Button104.Location = New System.Drawing.Point(792, 12)
		Me.Button104.Name = "Button104"
		Me.Button104.Size = New System.Drawing.Size(72, 32)
		Me.Button104.TabIndex = 0
		Me.Button104.TabStop = False
		Me.Button104.Text = "戻る"
		'
		'Button105
		'
		Me.Button105.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
		Me.Button105.Location = New System.Drawing.Point(872, 12)
		Me.Button105.Name = "Button105"
		Me.Button105.Size = New System.Drawing.Size(72, 32)
		Me.Button105.TabIndex = 0
		Me.Button105.TabStop = False
		Me.Button105.Text = "ヘルプ"
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.Label2.Location = New System.Drawing.Point(16, 56)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(56, 24)
		Me.Label2.Text = "利用者"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Number101
		'
		Me.Number101.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
		Me.Number101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.Number101.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
		Me.Number101.Location = New System.Drawing.Point(80, 56)
		Me.Number101.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.Number101.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.Number101.Name = "Number101"
		Me.Number101.Size = New System.Drawing.Size(48, 23)
		Me.Number101.TabIndex = 101
		Me.Number101.Value = Nothing
		'
		'Button101
		'
		Me.Button101.Location = New System.Drawing.Point(128, 56)
		Me.Button101.Name = "Button101"
		Me.Button101.Size = New System.Drawing.Size(24, 24)
		Me.Button101.TabIndex = 0
		Me.Button101.TabStop = False
		Me.Button101.Text = "▼"
		'
		'Label101
		'
		Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.Label101.Location = New System.Drawing.Point(160, 56)
		Me.Label101.Name = "Label101"
		Me.Label101.Size = New System.Drawing.Size(144, 24)
		Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.Label3.Location = New System.Drawing.Point(312, 56)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(72, 24)
		Me.Label3.Text = "ヘルパー"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Number202
		'
		Me.Number202.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
		Me.Number202.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.Number202.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
		Me.Number202.Location = New System.Drawing.Point(392, 56)
		Me.Number202.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.Number202.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.Number202.Name = "Number202"
		Me.Number202.Size = New System.Drawing.Size(48, 23)
		Me.Number202.TabIndex = 202
		Me.Number202.Value = Nothing
		'
		'Button102
		'
		Me.Button102.Location = New System.Drawing.Point(440, 56)
		Me.Button102.Name = "Button102"
		Me.Button102.Size = New System.Drawing.Size(24, 24)
		Me.Button102.TabIndex = 0
		Me.Button102.TabStop = False
		Me.Button102.Text = "▼"
		'
		'Label202
		'
		Me.Label202.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label202.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.Label202.Location = New System.Drawing.Point(472, 56)
		Me.Label202.Name = "Label202"
		Me.Label202.Size = New System.Drawing.Size(128, 24)
		Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Button106
		'
		Me.Button106.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.Button106.Location = New System.Drawing.Point(632, 52)
		Me.Button106.Name = "Button106"
		Me.Button106.Size = New System.Drawing.Size(72, 32)
		Me.Button106.TabIndex = 0
		Me.Button106.TabStop = False
		Me.Button106.Text = "行追加"
		'
		'Button107
		'
		Me.Button107.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.Button107.Location = New System.Drawing.Point(712, 52)
		Me.Button107.Name = "Button107"
		Me.Button107.Size = New System.Drawing.Size(72, 32)
		Me.Button107.TabIndex = 0
		Me.Button107.TabStop = False
		Me.Button107.Text = "行削除"
		'
		'Button103
		'
		Me.Button103.Location = New System.Drawing.Point(792, 52)
		Me.Button103.Name = "Button103"
		Me.Button103.Size = New System.Drawing.Size(72, 32)
		Me.Button103.TabIndex = 0
		Me.Button103.TabStop = False
		'
		'Button108
		'
		Me.Button108.Location = New System.Drawing.Point(872, 52)
		Me.Button108.Name = "Button108"
		Me.Button108.Size = New System.Drawing.Size(72, 32)
		Me.Button108.TabIndex = 0
		Me.Button108.TabStop = False
		'
		'ListBox101
		'
		Me.ListBox101.DataSource = Me.DataView5
		Me.ListBox101.DisplayMember = "利用者名・漢字"
		Me.ListBox101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.ListBox101.Name = "ListBox101"
		Me.ListBox101.Size = New System.Drawing.Size(224, 244)
		Me.ListBox101.TabIndex = 0
		Me.ListBox101.Visible = False
		'
		'ListBox102
		'
		Me.ListBox102.DataSource = Me.DataView6
		Me.ListBox102.DisplayMember = "ヘルパー員漢字"
		Me.ListBox102.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
		Me.ListBox102.Name = "ListBox102"
		Me.ListBox102.Size = New System.Drawing.Size(224, 244)
		Me.ListBox102.TabIndex = 0
		Me.ListBox102.Visible = False
		'
		'ContextMenu1
		'
		Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
		Me.MenuItem1.Index = 0
		Me.MenuItem1.Text = "行追加"
		Me.MenuItem2.Index = 1
		Me.MenuItem2.Text = "行削除"
		'
		'mrs101
		'
		Me.mrs101.AllowCellOverflow = True
		Me.mrs101.ContextMenu = Me.ContextMenu1
		Me.mrs101.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
		Me.mrs101.Location = New System.Drawing.Point(8, 96)
		Me.mrs101.Name = "mrs101"
		Me.mrs101.Size = New System.Drawing.Size(946, 504)
		Me.mrs101.TabIndex = 1
		Me.mrs101.ColumnHeaders(0, 0).Caption = "番号"
		Me.mrs101.ColumnHeaders(4, 0).Caption = "種類"
		Me.mrs101.ColumnHeaders(5, 0).Caption = "項目"
		Me.mrs101.ColumnHeaders(6, 0).Caption = "サービス内容"
		Me.mrs101.ColumnHeaders(4, 1).Caption = "開始"
		Me.mrs101.ColumnHeaders(5, 1).Caption = "終了"
		Me.mrs101.SetColumnWidth(0, 32)
		Me.mrs101.SetColumnWidth(1, 0)
		Me.mrs101.SetColumnWidth(2, 0)
		Me.mrs101.SetColumnWidth(3, 0)
		Me.mrs101.SetColumnWidth(4, 40)
		Me.mrs101.SetColumnWidth(5, 40)
		Me.mrs101.SetColumnWidth(6, 96)
		For i As Integer = 7 To 37
			Me.mrs101.SetColumnWidth(i, 23)
		Next
		'
		'HelpProvider1
		'
		Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
		'
		'ocnUserEntry - ocnHelperPlan
		'
		Me.ocnUserEntry.ConnectionString = DBCONNECT
		Me.ocnUserPlan.ConnectionString = DBCONNECT
		Me.ocnUser.ConnectionString = DBCONNECT
		Me.ocnCalendar.ConnectionString = DBCONNECT
		Me.ocnHelper.ConnectionString = DBCONNECT
		Me.ocnCompany.ConnectionString = DBCONNECT
		Me.ocnAllowance.ConnectionString = DBCONNECT
		Me.ocnHelperPlan.ConnectionString = DBCONNECT
		'
		'OleDbSelectCommand1 - 7
		'
		Me.OleDbSelectCommand1.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, 種類, 項目, 単位数, 開始時間, 終了時間, [サービス事業所番号] FROM 利用者予定データ ORDER BY 年, 月, 利用者番号, 番号"
		Me.OleDbSelectCommand1.Connection = Me.ocnUserEntry
		Me.OleDbSelectCommand2.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, [サービス事業所番号], 予定1, 予定2, 予定3, 予定4, 予定5, 予定6, 予定7, 予定8, 予定9, 予定10, 予定11, 予定12, 予定13, 予定14, 予定15, 予定16, 予定17, 予定18, 予定19, 予定20, " & _
			"予定21, 予定22, 予定23, 予定24, 予定25, 予定26, 予定27, 予定28, 予定29, 予定30, 予定31, 予定合計 FROM 利用者予定 ORDER BY 年, 月, 利用者番号, 番号"
		Me.OleDbSelectCommand2.Connection = Me.ocnUserPlan
		Me.OleDbUpdateCommand2.Connection = Me.ocnUserPlan
		Me.OleDbSelectCommand3.CommandText = "SELECT 利用者番号, [利用者名・漢字], [利用者名・カナ] FROM 利用者 ORDER BY 利用者番号"
		Me.OleDbSelectCommand3.Connection = Me.ocnUser
		Me.OleDbSelectCommand4.CommandText = "SELECT 年度, 月, 日 FROM カレンダー"
		Me.OleDbSelectCommand4.Connection = Me.ocnCalendar
		Me.OleDbSelectCommand5.CommandText = "SELECT [ヘルパー員番号], [ヘルパー員漢字], [ヘルパー員カナ名] FROM [ヘルパー] ORDER BY [ヘルパー員番号]"
		Me.OleDbSelectCommand5.Connection = Me.ocnHelper
		Me.OleDbSelectCommand6.CommandText = "SELECT 居宅支援事業所番号, 居宅支援事業所名, 居宅支援事業所カナ FROM 介護事業所 ORDER BY 居宅支援事業所番号"
		Me.OleDbSelectCommand6.Connection = Me.ocnCompany
		Me.OleDbSelectCommand7.CommandText = "SELECT ID, 種類, 項目, 介護サービス内容, 単位数, 要介護有無, 要介護１, 要介護２, 算定区分, 算定単位, 介護種類 FROM 介護給付費"
		Me.OleDbSelectCommand7.Connection = Me.ocnAllowance
		'
		'OleDbSelectCommand8 - OleDbDeleteCommand8
		'
		Me.OleDbSelectCommand8.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, 日, 種類, 項目, [ヘルパー員番号], 開始時間, 終了時間, 予定, 交通費, 休日費, 介護種類 FROM [ヘルパー員予定]"
		Me.OleDbSelectCommand8.Connection = Me.ocnHelperPlan
		Me.OleDbInsertCommand8.CommandText = "INSERT INTO [ヘルパー員予定] (年, 月, 利用者番号, 番号, 日, 種類, 項目, [ヘルパー員番号], 開始時間, 終了時間, 予定, 交通費, 休日費, 介護種類) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
		Me.OleDbInsertCommand8.Connection = Me.ocnHelperPlan
		Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("年", System.Data.OleDb.OleDbType.SmallInt, 0, "年"))
		Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("月", System.Data.OleDb.OleDbType.SmallInt, 0, "月"))
		Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
		Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("番号", System.Data.OleDb.OleDbType.SmallInt, 0, "番号"))
		Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("日", System.Data.OleDb.OleDbType.SmallInt, 0, "日"))
		Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("種類", System.Data.OleDb.OleDbType.SmallInt, 0, "種類"))
		Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("項目", System.Data.OleDb.OleDbType.SmallInt, 0, "項目"))
		Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("ヘルパー員番号", System.Data.OleDb.OleDbType.SmallInt, 0, "ヘルパー員番号"))
		Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("開始時間", System.Data.OleDb.OleDbType.VarWChar, 4, "開始時間"))
		Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("終了時間", System.Data.OleDb.OleDbType.VarWChar, 4, "終了時間"))
		Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定", System.Data.OleDb.OleDbType.SmallInt, 0, "予定"))
		Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("交通費", System.Data.OleDb.OleDbType.SmallInt, 0, "交通費"))
		Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("休日費", System.Data.OleDb.OleDbType.SmallInt, 0, "休日費"))
		Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("介護種類", System.Data.OleDb.OleDbType.SmallInt, 0, "介護種類"))
		Me.OleDbUpdateCommand8.CommandText = "UPDATE [ヘルパー員予定] SET 年 = ?, 月 = ?, 利用者番号 = ?, 番号 = ?, 日 = ?, 種類 = ?, 項目 = ?, [ヘルパー員番号] = ?, 開始時間 = ?, 終了時間 = ?, 予定 = ?, 交通費 = ?, 休日費 = ?, 介護種類 = ? WHERE (ID = ?)"
		Me.OleDbUpdateCommand8.Connection = Me.ocnHelperPlan
		Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("年", System.Data.OleDb.OleDbType.SmallInt, 0, "年"))
		Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("月", System.Data.OleDb.OleDbType.SmallInt, 0, "月"))
		Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
		Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("番号", System.Data.OleDb.OleDbType.SmallInt, 0, "番号"))
		Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("日", System.Data.OleDb.OleDbType.SmallInt, 0, "日"))
		Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("種類", System.Data.OleDb.OleDbType.SmallInt, 0, "種類"))
		Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("項目", System.Data.OleDb.OleDbType.SmallInt, 0, "項目"))
		Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("ヘルパー員番号", System.Data.OleDb.OleDbType.SmallInt, 0, "ヘルパー員番号"))
		Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("開始時間", System.Data.OleDb.OleDbType.VarWChar, 4, "開始時間"))
		Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("終了時間", System.Data.OleDb.OleDbType.VarWChar, 4, "終了時間"))
		Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定", System.Data.OleDb.OleDbType.SmallInt, 0, "予定"))
		Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("交通費", System.Data.OleDb.OleDbType.SmallInt, 0, "交通費"))
		Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("休日費", System.Data.OleDb.OleDbType.SmallInt, 0, "休日費"))
		Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("介護種類", System.Data.OleDb.OleDbType.SmallInt, 0, "介護種類"))
		Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbDeleteCommand8.CommandText = "DELETE FROM [ヘルパー員予定] WHERE (ID = ?)"
		Me.OleDbDeleteCommand8.Connection = Me.ocnHelperPlan
		Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
		'
		'odaUserEntry - odaHelperPlan
		'
		Me.odaUserEntry.SelectCommand = Me.OleDbSelectCommand1
		Me.odaUserEntry.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者予定データ")})
		Me.odaUserPlan.SelectCommand = Me.OleDbSelectCommand2
		Me.odaUserPlan.UpdateCommand = Me.OleDbUpdateCommand2
		Me.odaUserPlan.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者予定")})
		Me.odaUser.SelectCommand = Me.OleDbSelectCommand3
		Me.odaUser.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者")})
		Me.odaCalendar.SelectCommand = Me.OleDbSelectCommand4
		Me.odaCalendar.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "カレンダー")})
		Me.odaHelper.SelectCommand = Me.OleDbSelectCommand5
		Me.odaHelper.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー")})
		Me.odaCompany.SelectCommand = Me.OleDbSelectCommand6
		Me.odaCompany.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護事業所")})
		Me.odaAllowance.SelectCommand = Me.OleDbSelectCommand7
		Me.odaAllowance.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護給付費")})
		Me.odaHelperPlan.DeleteCommand = Me.OleDbDeleteCommand8
		Me.odaHelperPlan.InsertCommand = Me.OleDbInsertCommand8
		Me.odaHelperPlan.SelectCommand = Me.OleDbSelectCommand8
		Me.odaHelperPlan.UpdateCommand = Me.OleDbUpdateCommand8
		Me.odaHelperPlan.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー員予定")})
		'
		'dsUserEntry - dsCompany
		'
		Me.dsUserEntry.DataSetName = "dsUserEntry"
		Me.dsUserEntry.Locale = New System.Globalization.CultureInfo("ja-JP")
		Me.dsUserPlan.DataSetName = "dsUserPlan"
		Me.dsUserPlan.Locale = New System.Globalization.CultureInfo("ja-JP")
		Me.dsHelperPlan.DataSetName = "dsHelperPlan"
		Me.dsHelperPlan.Locale = New System.Globalization.CultureInfo("ja-JP")
		Me.dsCalendar.DataSetName = "dsCalendar"
		Me.dsCalendar.Locale = New System.Globalization.CultureInfo("ja-JP")
		Me.dsUser.DataSetName = "dsUser"
		Me.dsUser.Locale = New System.Globalization.CultureInfo("ja-JP")
		Me.dsHelper.DataSetName = "dsHelper"
		Me.dsHelper.Locale = New System.Globalization.CultureInfo("ja-JP")
		Me.dsAllowance.DataSetName = "dsAllowance"
		Me.dsAllowance.Locale = New System.Globalization.CultureInfo("ja-JP")
		Me.dsCompany.DataSetName = "dsCompany"
		Me.dsCompany.Locale = New System.Globalization.CultureInfo("ja-JP")
		'
		'DataView1 - DataView7
		'
		Me.DataView1.Table = Me.dsUserEntry.利用者予定データ
		Me.DataView2.Table = Me.dsUserPlan.利用者予定
		Me.DataView3.Table = Me.dsHelperPlan.ヘルパー員予定
		Me.DataView4.Table = Me.dsCalendar.カレンダー
		Me.DataView5.Table = Me.dsUser.利用者
		Me.DataView6.Table = Me.dsHelper.ヘルパー
		Me.DataView7.Table = Me.dsAllowance.介護給付費
		'
		'Entry02
		'
		Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
		InitializeComponentPart6()
		
	End Sub
	
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Entry02))
		
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定211", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定21", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定212", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定21", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定22", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定22", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定221", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定22", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定23", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定23", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定231", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定23", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定24", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定24", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定241", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定24", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定25", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定25", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定251", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定25", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定26", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定26", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定261", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定26", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定27", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定27", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定271", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定27", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定28", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定28", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定281", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定28", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定29", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定29", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定291", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定29", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定3", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定3", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定31", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定3", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定30", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定30", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定301", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定30", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定311", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定31", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定312", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定31", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定4", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定4", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定41", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定4", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定5", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定5", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定51", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定5", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定6", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定6", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定61", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定6", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定7", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定7", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定71", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定7", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定8", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定8", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定81", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定8", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定9", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定9", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定91", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定9", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定合計", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定合計", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定合計1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定合計", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者番号", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_利用者番号1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "利用者番号", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_年", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "年", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_年1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "年", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_月", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "月", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_月1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "月", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "番号", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_番号1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "番号", System.Data.DataRowVersion.Original, Nothing))

		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(962, 607)
		Me.Controls.Add(Me.ListBox102)
		Me.Controls.Add(Me.ListBox101)
		Me.Controls.Add(Me.RadioButton302)
		Me.Controls.Add(Me.RadioButton301)
		Me.Controls.Add(Me.Number202)
		Me.Controls.Add(Me.Number101)
		Me.Controls.Add(Me.Button102)
		Me.Controls.Add(Me.Button108)
		Me.Controls.Add(Me.Label202)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Button103)
		Me.Controls.Add(Me.mrs101)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label101)
		Me.Controls.Add(Me.Label100)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Combo201)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Button104)
		Me.Controls.Add(Me.Button105)
		Me.Controls.Add(Me.Button106)
		Me.Controls.Add(Me.Button107)
		Me.Controls.Add(Me.Button101)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.HelpProvider1.SetHelpString(Me, "DraneVo.chm")
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.Name = "Entry02"
		Me.HelpProvider1.SetShowHelp(Me, True)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		CType(Me.Combo201, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsUser, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.mrs101, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsUserEntry, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsUserPlan, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsCalendar, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Number101, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Number202, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataView7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsCompany, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub


End Class
