Partial Public Class Entry03
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents DataView3 As System.Data.DataView
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Button105 As System.Windows.Forms.Button
    Friend WithEvents Button106 As System.Windows.Forms.Button
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents DataView4 As System.Data.DataView
    Friend WithEvents DataView5 As System.Data.DataView
    Friend WithEvents DataView6 As System.Data.DataView
    Friend WithEvents ListBox101 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox102 As System.Windows.Forms.ListBox
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents ocnUser As System.Data.OleDb.OleDbConnection
    Friend WithEvents dsUser As dsUser
    Friend WithEvents odaUser As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Number101 As GrapeCity.Win.Input.Number
    Friend WithEvents Number202 As GrapeCity.Win.Input.Number
    Friend WithEvents dsHelper As dsHelper
    Friend WithEvents odaHelper As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnHelper As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents RadioButton302 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton301 As System.Windows.Forms.RadioButton
    Friend WithEvents DataView8 As System.Data.DataView
    Friend WithEvents DataView7 As System.Data.DataView
    Friend WithEvents odaAllowance As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnAllowance As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsAllowance As dsAllowance
    Friend WithEvents DataView9 As System.Data.DataView
    Friend WithEvents odaCompany As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnCompany As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsCompany As dsCompany
    Friend WithEvents dsUserEntry As dsUserEntry
    Friend WithEvents odaUserEntry As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnUserEntry As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsHelperPlan As dsHelperPlan
    Friend WithEvents ocnHelperPlan As System.Data.OleDb.OleDbConnection
    Friend WithEvents odaHelperPlan As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnHelperResult As System.Data.OleDb.OleDbConnection
    Friend WithEvents odaHelperResult As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand

    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents dsUserPlan As DraneVo.dsUserPlan
    Friend WithEvents dsUserResult As DraneVo.dsUserResult
    Friend WithEvents dsHelperResult As DraneVo.dsHelperResult
    Friend WithEvents dsCalendar As DraneVo.dsCalendar
    Friend WithEvents ocnUserPlan As System.Data.OleDb.OleDbConnection
    Friend WithEvents ocnUserResult As System.Data.OleDb.OleDbConnection
    Friend WithEvents ocnCalendar As System.Data.OleDb.OleDbConnection
    Friend WithEvents odaUserPlan As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents odaUserResult As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents odaCalendar As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand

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

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Entry03))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label201 = New System.Windows.Forms.Label
        Me.Label202 = New System.Windows.Forms.Label
        Me.Number101 = New GrapeCity.Win.Input.Number
        Me.Number202 = New GrapeCity.Win.Input.Number
        Me.RadioButton301 = New System.Windows.Forms.RadioButton
        Me.RadioButton302 = New System.Windows.Forms.RadioButton
        Me.Button101 = New System.Windows.Forms.Button
        Me.Button102 = New System.Windows.Forms.Button
        Me.Button104 = New System.Windows.Forms.Button
        Me.Button105 = New System.Windows.Forms.Button
        Me.Button106 = New System.Windows.Forms.Button
        Me.ListBox101 = New System.Windows.Forms.ListBox
        Me.ListBox102 = New System.Windows.Forms.ListBox
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mrs101 = New GrapeCity.Win.ElTabelle.MultiRowSheet
        Me.dsUserEntry = New DraneVo.dsUserEntry
        Me.dsUserPlan = New DraneVo.dsUserPlan
        Me.dsUserResult = New DraneVo.dsUserResult
        Me.dsHelperPlan = New DraneVo.dsHelperPlan
        Me.dsHelperResult = New DraneVo.dsHelperResult
        Me.dsCalendar = New DraneVo.dsCalendar
        Me.dsUser = New DraneVo.dsUser
        Me.dsHelper = New DraneVo.dsHelper
        Me.dsCompany = New DraneVo.dsCompany
        Me.dsAllowance = New DraneVo.dsAllowance
        Me.DataView1 = New System.Data.DataView
        Me.DataView2 = New System.Data.DataView
        Me.DataView3 = New System.Data.DataView
        Me.DataView4 = New System.Data.DataView
        Me.DataView5 = New System.Data.DataView
        Me.DataView6 = New System.Data.DataView
        Me.DataView7 = New System.Data.DataView
        Me.DataView8 = New System.Data.DataView
        Me.DataView9 = New System.Data.DataView
        Me.ocnUserEntry = New System.Data.OleDb.OleDbConnection
        Me.ocnUserPlan = New System.Data.OleDb.OleDbConnection
        Me.ocnUser = New System.Data.OleDb.OleDbConnection
        Me.ocnCalendar = New System.Data.OleDb.OleDbConnection
        Me.ocnHelper = New System.Data.OleDb.OleDbConnection
        Me.ocnCompany = New System.Data.OleDb.OleDbConnection
        Me.ocnAllowance = New System.Data.OleDb.OleDbConnection
        Me.ocnHelperPlan = New System.Data.OleDb.OleDbConnection
        Me.ocnHelperResult = New System.Data.OleDb.OleDbConnection
        Me.ocnUserResult = New System.Data.OleDb.OleDbConnection
        Me.odaUserEntry = New System.Data.OleDb.OleDbDataAdapter
        Me.odaUserPlan = New System.Data.OleDb.OleDbDataAdapter
        Me.odaUser = New System.Data.OleDb.OleDbDataAdapter
        Me.odaCalendar = New System.Data.OleDb.OleDbDataAdapter
        Me.odaHelper = New System.Data.OleDb.OleDbDataAdapter
        Me.odaCompany = New System.Data.OleDb.OleDbDataAdapter
        Me.odaAllowance = New System.Data.OleDb.OleDbDataAdapter
        Me.odaHelperPlan = New System.Data.OleDb.OleDbDataAdapter
        Me.odaHelperResult = New System.Data.OleDb.OleDbDataAdapter
        Me.odaUserResult = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand10 = New System.Data.OleDb.OleDbCommand
        CType(Me.mrs101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number202, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label201
        '
        Me.Label201.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label201.Location = New System.Drawing.Point(16, 24)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(200, 24)
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button102
        '
        Me.Button102.Location = New System.Drawing.Point(456, 22)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(80, 28)
        Me.Button102.TabIndex = 0
        Me.Button102.TabStop = False
        Me.Button102.Text = "ヘルパー"
        '
        'Label202
        '
        Me.Label202.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label202.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label202.Location = New System.Drawing.Point(592, 24)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(144, 24)
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button104
        '
        Me.Button104.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button104.Location = New System.Drawing.Point(872, 20)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(72, 32)
        Me.Button104.TabIndex = 0
        Me.Button104.TabStop = False
        Me.Button104.Text = "戻る"
        '
        'Button101
        '
        Me.Button101.Location = New System.Drawing.Point(16, 62)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(64, 28)
        Me.Button101.TabIndex = 0
        Me.Button101.TabStop = False
        Me.Button101.Text = "利用者"
        '
        'Label101
        '
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label101.Location = New System.Drawing.Point(136, 64)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(160, 24)
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RadioButton301
        '
        Me.RadioButton301.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.RadioButton301.Location = New System.Drawing.Point(320, 64)
        Me.RadioButton301.Name = "RadioButton301"
        Me.RadioButton301.Size = New System.Drawing.Size(120, 24)
        Me.RadioButton301.TabIndex = 301
        Me.RadioButton301.Text = "あいうえお順"
        '
        'RadioButton302
        '
        Me.RadioButton302.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.RadioButton302.Location = New System.Drawing.Point(440, 64)
        Me.RadioButton302.Name = "RadioButton302"
        Me.RadioButton302.Size = New System.Drawing.Size(88, 24)
        Me.RadioButton302.TabIndex = 302
        Me.RadioButton302.Text = "番号順"
        '
        'Button105
        '
        Me.Button105.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Button105.Location = New System.Drawing.Point(712, 60)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(72, 32)
        Me.Button105.TabIndex = 0
        Me.Button105.TabStop = False
        Me.Button105.Text = "行追加"
        '
        'Button106
        '
        Me.Button106.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Button106.Location = New System.Drawing.Point(792, 60)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(72, 32)
        Me.Button106.TabIndex = 0
        Me.Button106.TabStop = False
        Me.Button106.Text = "行削除"
        '
        'ListBox101
        '
        Me.ListBox101.DataSource = Me.DataView7
        Me.ListBox101.DisplayMember = "利用者名・漢字"
        Me.ListBox101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.ListBox101.Name = "ListBox101"
        Me.ListBox101.Size = New System.Drawing.Size(224, 244)
        Me.ListBox101.TabIndex = 0
        Me.ListBox101.Visible = False
        '
        'ListBox102
        '
        Me.ListBox102.DataSource = Me.DataView8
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
        Me.mrs101.Location = New System.Drawing.Point(8, 104)
        Me.mrs101.Name = "mrs101"
        Me.mrs101.Size = New System.Drawing.Size(946, 496)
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
        'ocnUserEntry - ocnUserResult
        '
        Me.ocnUserEntry.ConnectionString = DBCONNECT
        Me.ocnUserPlan.ConnectionString = DBCONNECT
        Me.ocnUser.ConnectionString = DBCONNECT
        Me.ocnCalendar.ConnectionString = DBCONNECT
        Me.ocnHelper.ConnectionString = DBCONNECT
        Me.ocnCompany.ConnectionString = DBCONNECT
        Me.ocnAllowance.ConnectionString = DBCONNECT
        Me.ocnHelperPlan.ConnectionString = DBCONNECT
        Me.ocnHelperResult.ConnectionString = DBCONNECT
        Me.ocnUserResult.ConnectionString = DBCONNECT
        '
        'OleDbSelectCommand1 - OleDbSelectCommand8
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, 種類, 項目, 単位数, 開始時間, 終了時間, [サービス事業所番号] FROM 利用者予定データ ORDER BY 年, 月, 利用者番号, 番号"
        Me.OleDbSelectCommand1.Connection = Me.ocnUserEntry
        Me.OleDbSelectCommand2.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, [サービス事業所番号], 予定1, 予定2, 予定3, 予定4, 予定5, 予定6, 予定7, 予定8, 予定9, 予定10, 予定11, 予定12, 予定13, 予定14, 予定15, 予定16, 予定17, 予定18, 予定19, 予定20, " & _
            "予定21, 予定22, 予定23, 予定24, 予定25, 予定26, 予定27, 予定28, 予定29, 予定30, 予定31, 予定合計 FROM 利用者予定 ORDER BY 年, 月, 利用者番号, 番号"
        Me.OleDbSelectCommand2.Connection = Me.ocnUserPlan
        Me.OleDbSelectCommand4.CommandText = "SELECT 年度, 月, 日 FROM カレンダー"
        Me.OleDbSelectCommand4.Connection = Me.ocnCalendar
        Me.OleDbSelectCommand5.CommandText = "SELECT [ヘルパー員番号], [ヘルパー員漢字], [ヘルパー員カナ名] FROM [ヘルパー] ORDER BY [ヘルパー員番号]"
        Me.OleDbSelectCommand5.Connection = Me.ocnHelper
        Me.OleDbSelectCommand6.CommandText = "SELECT 居宅支援事業所番号, 居宅支援事業所名, 居宅支援事業所カナ FROM 介護事業所 ORDER BY 居宅支援事業所番号"
        Me.OleDbSelectCommand6.Connection = Me.ocnCompany
        Me.OleDbCommand5.CommandText = "SELECT ID, 種類, 項目, 介護サービス内容, 単位数, 要介護有無, 要介護１, 要介護２, 算定区分, 算定単位, 介護種類 FROM 介護給付費"
        Me.OleDbCommand5.Connection = Me.ocnAllowance
        Me.OleDbSelectCommand8.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, 日, 種類, 項目, [ヘルパー員番号], 開始時間, 終了時間, 予定, 交通費, 休日費, 介護種類 FROM [ヘルパー員予定]"
        Me.OleDbSelectCommand8.Connection = Me.ocnHelperPlan
        '
        'OleDbSelectCommand9 - OleDbDeleteCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, 日, 種類, 項目, [ヘルパー員番号], 開始時間, 終了時間, 実績, 交通費, 休日費, 介護種類 FROM [ヘルパー員実績]"
        Me.OleDbSelectCommand9.Connection = Me.ocnHelperResult
        Me.OleDbInsertCommand9.CommandText = "INSERT INTO [ヘルパー員実績] (年, 月, 利用者番号, 番号, 日, 種類, 項目, [ヘルパー員番号], 開始時間, 終了時間, 実績, 交通費, 休日費, 介護種類) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand9.Connection = Me.ocnHelperResult
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("年", System.Data.OleDb.OleDbType.SmallInt, 0, "年"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("月", System.Data.OleDb.OleDbType.SmallInt, 0, "月"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("番号", System.Data.OleDb.OleDbType.SmallInt, 0, "番号"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("日", System.Data.OleDb.OleDbType.SmallInt, 0, "日"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("種類", System.Data.OleDb.OleDbType.SmallInt, 0, "種類"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("項目", System.Data.OleDb.OleDbType.SmallInt, 0, "項目"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ヘルパー員番号", System.Data.OleDb.OleDbType.SmallInt, 0, "ヘルパー員番号"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("開始時間", System.Data.OleDb.OleDbType.VarWChar, 4, "開始時間"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("終了時間", System.Data.OleDb.OleDbType.VarWChar, 4, "終了時間"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績", System.Data.OleDb.OleDbType.SmallInt, 0, "実績"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("交通費", System.Data.OleDb.OleDbType.SmallInt, 0, "交通費"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("休日費", System.Data.OleDb.OleDbType.SmallInt, 0, "休日費"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("介護種類", System.Data.OleDb.OleDbType.SmallInt, 0, "介護種類"))
        Me.OleDbUpdateCommand9.CommandText = "UPDATE [ヘルパー員実績] SET 年 = ?, 月 = ?, 利用者番号 = ?, 番号 = ?, 日 = ?, 種類 = ?, 項目 = ?, [ヘルパー員番号] = ?, 開始時間 = ?, 終了時間 = ?, 実績 = ?, 交通費 = ?, 休日費 = ?, 介護種類 = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand9.Connection = Me.ocnHelperResult
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("年", System.Data.OleDb.OleDbType.SmallInt, 0, "年"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("月", System.Data.OleDb.OleDbType.SmallInt, 0, "月"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("番号", System.Data.OleDb.OleDbType.SmallInt, 0, "番号"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("日", System.Data.OleDb.OleDbType.SmallInt, 0, "日"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("種類", System.Data.OleDb.OleDbType.SmallInt, 0, "種類"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("項目", System.Data.OleDb.OleDbType.SmallInt, 0, "項目"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("ヘルパー員番号", System.Data.OleDb.OleDbType.SmallInt, 0, "ヘルパー員番号"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("開始時間", System.Data.OleDb.OleDbType.VarWChar, 4, "開始時間"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("終了時間", System.Data.OleDb.OleDbType.VarWChar, 4, "終了時間"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績", System.Data.OleDb.OleDbType.SmallInt, 0, "実績"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("交通費", System.Data.OleDb.OleDbType.SmallInt, 0, "交通費"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("休日費", System.Data.OleDb.OleDbType.SmallInt, 0, "休日費"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("介護種類", System.Data.OleDb.OleDbType.SmallInt, 0, "介護種類"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.CommandText = "DELETE FROM [ヘルパー員実績] WHERE (ID = ?)"
        Me.OleDbDeleteCommand9.Connection = Me.ocnHelperResult
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbSelectCommand10, OleDbUpdateCommand10
        '
        Me.OleDbSelectCommand10.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, [サービス事業所番号], 実績1, 実績2, 実績3, 実績4, 実績5, 実績6, 実績7, 実績8, 実績9, 実績10, 実績11, 実績12, 実績13, 実績14, 実績15, 実績16, 実績17, 実績18, 実績19, 実績20, 実績21, 実績22, 実績23, 実" & _
            "績24, 実績25, 実績26, 実績27, 実績28, 実績29, 実績30, 実績31, 実績合計 FROM 利用者実績 ORDER BY 年, 月, 利用者番号, 番号"
        Me.OleDbSelectCommand10.Connection = Me.ocnUserResult
        Me.OleDbUpdateCommand10.CommandText = "UPDATE 利用者実績 SET 実績1 = ?, 実績2 = ?, 実績3 = ?, 実績4 = ?, 実績5 = ?, 実績6 = ?, 実績7 = ?, 実績8 = ?, 実績9 = ?, 実績10 = ?, 実績11 = ?, 実績12 = ?, 実績13 = ?, 実績14 = ?, 実績15 = ?, 実績16 = ?," & _
            " 実績17 = ?, 実績18 = ?, 実績19 = ?, 実績20 = ?, 実績21 = ?, 実績22 = ?, 実績23 = ?, 実績24 = ?, 実績25 = ?, 実績26 = ?, 実績27 = ?, 実績28 = ?, 実績29 = ?, 実績30 = ?, 実績31 = ?, 実績合計 = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand10.Connection = Me.ocnUserResult
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績1", System.Data.OleDb.OleDbType.SmallInt, 0, "実績1"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績2", System.Data.OleDb.OleDbType.SmallInt, 0, "実績2"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績3", System.Data.OleDb.OleDbType.SmallInt, 0, "実績3"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績4", System.Data.OleDb.OleDbType.SmallInt, 0, "実績4"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績5", System.Data.OleDb.OleDbType.SmallInt, 0, "実績5"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績6", System.Data.OleDb.OleDbType.SmallInt, 0, "実績6"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績7", System.Data.OleDb.OleDbType.SmallInt, 0, "実績7"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績8", System.Data.OleDb.OleDbType.SmallInt, 0, "実績8"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績9", System.Data.OleDb.OleDbType.SmallInt, 0, "実績9"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績10", System.Data.OleDb.OleDbType.SmallInt, 0, "実績10"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績11", System.Data.OleDb.OleDbType.SmallInt, 0, "実績11"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績12", System.Data.OleDb.OleDbType.SmallInt, 0, "実績12"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績13", System.Data.OleDb.OleDbType.SmallInt, 0, "実績13"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績14", System.Data.OleDb.OleDbType.SmallInt, 0, "実績14"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績15", System.Data.OleDb.OleDbType.SmallInt, 0, "実績15"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績16", System.Data.OleDb.OleDbType.SmallInt, 0, "実績16"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績17", System.Data.OleDb.OleDbType.SmallInt, 0, "実績17"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績18", System.Data.OleDb.OleDbType.SmallInt, 0, "実績18"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績19", System.Data.OleDb.OleDbType.SmallInt, 0, "実績19"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績20", System.Data.OleDb.OleDbType.SmallInt, 0, "実績20"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績21", System.Data.OleDb.OleDbType.SmallInt, 0, "実績21"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績22", System.Data.OleDb.OleDbType.SmallInt, 0, "実績22"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績23", System.Data.OleDb.OleDbType.SmallInt, 0, "実績23"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績24", System.Data.OleDb.OleDbType.SmallInt, 0, "実績24"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績25", System.Data.OleDb.OleDbType.SmallInt, 0, "実績25"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績26", System.Data.OleDb.OleDbType.SmallInt, 0, "実績26"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績27", System.Data.OleDb.OleDbType.SmallInt, 0, "実績27"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績28", System.Data.OleDb.OleDbType.SmallInt, 0, "実績28"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績29", System.Data.OleDb.OleDbType.SmallInt, 0, "実績29"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績30", System.Data.OleDb.OleDbType.SmallInt, 0, "実績30"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績31", System.Data.OleDb.OleDbType.SmallInt, 0, "実績31"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績合計", System.Data.OleDb.OleDbType.SmallInt, 0, "実績合計"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'odaUserEntry - odaUserResult
        '
        Me.odaUserEntry.SelectCommand = Me.OleDbSelectCommand1
        Me.odaUserEntry.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者予定データ")})
        Me.odaUserPlan.SelectCommand = Me.OleDbSelectCommand2
        Me.odaUserPlan.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者予定")})
        Me.odaUser.DeleteCommand = Me.OleDbDeleteCommand3
        Me.odaUser.InsertCommand = Me.OleDbInsertCommand3
        Me.odaUser.SelectCommand = Me.OleDbSelectCommand3
        Me.odaUser.UpdateCommand = Me.OleDbUpdateCommand3
        Me.odaUser.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者")})
        Me.odaCalendar.SelectCommand = Me.OleDbSelectCommand4
        Me.odaCalendar.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "カレンダー")})
        Me.odaCompany.SelectCommand = Me.OleDbSelectCommand6
        Me.odaCompany.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護事業所")})
        Me.odaAllowance.SelectCommand = Me.OleDbCommand5
        Me.odaAllowance.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護給付費")})
        Me.odaHelperPlan.SelectCommand = Me.OleDbSelectCommand8
        Me.odaHelperPlan.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー員予定")})
        Me.odaHelperResult.DeleteCommand = Me.OleDbDeleteCommand9
        Me.odaHelperResult.InsertCommand = Me.OleDbInsertCommand9
        Me.odaHelperResult.SelectCommand = Me.OleDbSelectCommand9
        Me.odaHelperResult.UpdateCommand = Me.OleDbUpdateCommand9
        Me.odaHelperResult.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー員実績")})
        Me.odaUserResult.SelectCommand = Me.OleDbSelectCommand10
        Me.odaUserResult.UpdateCommand = Me.OleDbUpdateCommand10
        Me.odaUserResult.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者実績")})
        '
        'DataView1 - DataView9
        '
        Me.DataView1.Table = Me.dsUserEntry.利用者予定データ
        Me.DataView2.Table = Me.dsUserPlan.利用者予定
        Me.DataView3.Table = Me.dsUserResult.利用者実績
        Me.DataView4.Table = Me.dsHelperPlan.ヘルパー員予定
        Me.DataView5.Table = Me.dsHelperResult.ヘルパー員実績
        Me.DataView6.Table = Me.dsCalendar.カレンダー
        Me.DataView7.Table = Me.dsUser.利用者
        Me.DataView8.Table = Me.dsHelper.ヘルパー
        Me.DataView9.Table = Me.dsAllowance.介護給付費
        InitializeComponentPart2()
        '
        'Entry03
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(962, 607)
        Me.Controls.Add(Me.ListBox102)
        Me.Controls.Add(Me.ListBox101)
        Me.Controls.Add(Me.Label201)
        Me.Controls.Add(Me.Button102)
        Me.Controls.Add(Me.Number202)
        Me.Controls.Add(Me.Label202)
        Me.Controls.Add(Me.Button104)
        Me.Controls.Add(Me.Button101)
        Me.Controls.Add(Me.Number101)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.RadioButton301)
        Me.Controls.Add(Me.RadioButton302)
        Me.Controls.Add(Me.Button105)
        Me.Controls.Add(Me.Button106)
        Me.Controls.Add(Me.mrs101)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me, "DraneVo.chm")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Entry03"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.mrs101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number202, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
