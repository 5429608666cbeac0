Partial Class Entry01
    Inherits System.Windows.Forms.Form

    Private NowYear As Integer
    Private NowMonth As Integer
    Private UserNum As Integer
    Private UserName As String
    Private JigyoushoNum As Integer
    Private wKaishaJigyouNum As Integer
    Private wKaishaName As String
    Private wKaishaTantouNum As Integer
    Private wKaishaTantouName As String
    Private wNarabekaeSW As Integer
    Private KaigoCond As Integer
    Private KaigoUmu As Integer
    Private Kaigo1 As Integer
    Private Kaigo2 As Integer
    Private CalcGroup As Integer
    Private CalcUnit As Integer
    Private CareRatio As String
    Private KaigoKind As Integer
    Private Jyoukyou(6) As String
    Private Plan(50, 31) As Integer
    Private wPlan(50, 31) As Integer
    Private Youbi(6) As String
    Private DayMax As Integer
    Private ChangeNum(30, 2) As Integer
    Private ChangeNumMax As Integer
    Private ListBox101Flag As Boolean
    Private ListBox102Flag As Boolean
    Private ListBox103Flag As Boolean
    Private QuitFlag As Boolean
    Private InitFlag As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Combo201 As GrapeCity.Win.Input.Combo
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents mrs101 As GrapeCity.Win.ElTabelle.MultiRowSheet
    Friend WithEvents DataView3 As System.Data.DataView
    Friend WithEvents dsCompany As DraneVo.dsCompany
    Friend WithEvents odaCompany As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsAllowance As DraneVo.dsAllowance
    Friend WithEvents odaAllowance As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DataView4 As System.Data.DataView
    Friend WithEvents odaCalendar As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsCalendar As DraneVo.dsCalendar
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odaUserEntry As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Number12 As GrapeCity.Win.Input.Number
    Friend WithEvents Number11 As GrapeCity.Win.Input.Number
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DataView11 As System.Data.DataView
    Friend WithEvents DataView9 As System.Data.DataView
    Friend WithEvents ocnCalendar As System.Data.OleDb.OleDbConnection
    Friend WithEvents RadioButton301 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton302 As System.Windows.Forms.RadioButton
    Friend WithEvents ocnStaff As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsStaff As DraneVo.dsStaff
    Friend WithEvents DataView10 As System.Data.DataView
    Friend WithEvents ocnUserResult As System.Data.OleDb.OleDbConnection
    Friend WithEvents DataView8 As System.Data.DataView
    Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odaStaff As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DataView2 As System.Data.DataView
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsUserEntry As DraneVo.dsUserEntry
    Friend WithEvents ocnCompany As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Number101 As GrapeCity.Win.Input.Number
    Friend WithEvents ocnUser As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents DataView7 As System.Data.DataView
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents odaHelperPlan As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsUserResult As DraneVo.dsUserResult
    Friend WithEvents ocnUserEntry As System.Data.OleDb.OleDbConnection
    Friend WithEvents odaUserResult As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsHelperResult As DraneVo.dsHelperResult
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnUserPlan As System.Data.OleDb.OleDbConnection
    Friend WithEvents odaHelperResult As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Button105 As System.Windows.Forms.Button
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ListBox103 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox102 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox101 As System.Windows.Forms.ListBox
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents dsUser As DraneVo.dsUser
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents odaUser As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnHelperResult As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnHelperPlan As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Edit203 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit202 As GrapeCity.Win.Input.Edit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button107 As System.Windows.Forms.Button
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Button106 As System.Windows.Forms.Button
    Friend WithEvents ocnAllowance As System.Data.OleDb.OleDbConnection
    Friend WithEvents Button108 As System.Windows.Forms.Button
    Friend WithEvents dsHelperPlan As DraneVo.dsHelperPlan
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataView6 As System.Data.DataView
    Friend WithEvents DataView5 As System.Data.DataView
    Friend WithEvents odaUserPlan As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents dsUserPlan As DraneVo.dsUserPlan
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim i As Integer
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Button101 = New System.Windows.Forms.Button
        Me.Button102 = New System.Windows.Forms.Button
        Me.Button103 = New System.Windows.Forms.Button
        Me.Button104 = New System.Windows.Forms.Button
        Me.Button105 = New System.Windows.Forms.Button
        Me.Button106 = New System.Windows.Forms.Button
        Me.Button107 = New System.Windows.Forms.Button
        Me.Button108 = New System.Windows.Forms.Button
        Me.Combo201 = New GrapeCity.Win.Input.Combo
        Me.Number101 = New GrapeCity.Win.Input.Number
        Me.Number11 = New GrapeCity.Win.Input.Number
        Me.Number12 = New GrapeCity.Win.Input.Number
        Me.Edit202 = New GrapeCity.Win.Input.Edit
        Me.Edit203 = New GrapeCity.Win.Input.Edit
        Me.RadioButton301 = New System.Windows.Forms.RadioButton
        Me.RadioButton302 = New System.Windows.Forms.RadioButton
        Me.ListBox101 = New System.Windows.Forms.ListBox
        Me.ListBox102 = New System.Windows.Forms.ListBox
        Me.ListBox103 = New System.Windows.Forms.ListBox
        Me.mrs101 = New GrapeCity.Win.ElTabelle.MultiRowSheet
        Me.DataView1 = New System.Data.DataView
        Me.DataView2 = New System.Data.DataView
        Me.DataView3 = New System.Data.DataView
        Me.DataView4 = New System.Data.DataView
        Me.DataView5 = New System.Data.DataView
        Me.DataView6 = New System.Data.DataView
        Me.DataView7 = New System.Data.DataView
        Me.DataView8 = New System.Data.DataView
        Me.DataView9 = New System.Data.DataView
        Me.DataView10 = New System.Data.DataView
        Me.DataView11 = New System.Data.DataView
        Me.dsUserEntry = New DraneVo.dsUserEntry
        Me.dsUserPlan = New DraneVo.dsUserPlan
        Me.dsUserResult = New DraneVo.dsUserResult
        Me.dsHelperPlan = New DraneVo.dsHelperPlan
        Me.dsHelperResult = New DraneVo.dsHelperResult
        Me.dsUser = New DraneVo.dsUser
        Me.dsCompany = New DraneVo.dsCompany
        Me.dsStaff = New DraneVo.dsStaff
        Me.dsAllowance = New DraneVo.dsAllowance
        Me.dsCalendar = New DraneVo.dsCalendar
        Me.odaUserEntry = New System.Data.OleDb.OleDbDataAdapter
        Me.odaUserPlan = New System.Data.OleDb.OleDbDataAdapter
        Me.odaUserResult = New System.Data.OleDb.OleDbDataAdapter
        Me.odaHelperPlan = New System.Data.OleDb.OleDbDataAdapter
        Me.odaHelperResult = New System.Data.OleDb.OleDbDataAdapter
        Me.odaUser = New System.Data.OleDb.OleDbDataAdapter
        Me.odaCompany = New System.Data.OleDb.OleDbDataAdapter
        Me.odaStaff = New System.Data.OleDb.OleDbDataAdapter
        Me.odaAllowance = New System.Data.OleDb.OleDbDataAdapter
        Me.odaCalendar = New System.Data.OleDb.OleDbDataAdapter
        Me.ocnUserEntry = New System.Data.OleDb.OleDbConnection
        Me.ocnUserPlan = New System.Data.OleDb.OleDbConnection
        Me.ocnUser = New System.Data.OleDb.OleDbConnection
        Me.ocnCalendar = New System.Data.OleDb.OleDbConnection
        Me.ocnAllowance = New System.Data.OleDb.OleDbConnection
        Me.ocnCompany = New System.Data.OleDb.OleDbConnection
        Me.ocnStaff = New System.Data.OleDb.OleDbConnection
        Me.ocnHelperPlan = New System.Data.OleDb.OleDbConnection
        Me.ocnHelperResult = New System.Data.OleDb.OleDbConnection
        Me.ocnUserResult = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand10 = New System.Data.OleDb.OleDbCommand
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Combo201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mrs101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsStaff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelperResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit202, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit203, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Number12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "一括入力（当月内同一曜日）"
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label100.Location = New System.Drawing.Point(16, 16)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(48, 23)
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(64, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 23)
        Me.Label4.Text = "年"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Combo201
        '
        Me.Combo201.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Combo201.Location = New System.Drawing.Point(88, 16)
        Me.Combo201.Name = "Combo201"
        Me.Combo201.Size = New System.Drawing.Size(56, 23)
        Me.Combo201.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(148, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 23)
        Me.Label5.Text = "月"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 23)
        Me.Label1.Text = "利用者"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Number101
        '
        Me.Number101.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Number101.Format = New GrapeCity.Win.Input.NumberFormat("###0", "", "", "-", "", "", "")
        Me.Number101.Location = New System.Drawing.Point(68, 56)
        Me.Number101.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Number101.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Number101.Name = "Number101"
        Me.Number101.Size = New System.Drawing.Size(48, 23)
        Me.Number101.TabIndex = 2
        Me.Number101.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.Number101.Value = Nothing
        '
        'Button101
        '
        Me.Button101.Location = New System.Drawing.Point(118, 56)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(44, 23)
        Me.Button101.TabIndex = 3
        Me.Button101.Text = "一覧"
        '
        'Label101
        '
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label101.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label101.Location = New System.Drawing.Point(166, 56)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(140, 23)
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(320, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 23)
        Me.Label2.Text = "居宅支援事業所"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Edit202
        '
        Me.Edit202.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Edit202.Location = New System.Drawing.Point(476, 56)
        Me.Edit202.Name = "Edit202"
        Me.Edit202.ReadOnly = True
        Me.Edit202.Size = New System.Drawing.Size(220, 23)
        Me.Edit202.TabStop = False
        '
        'Button102
        '
        Me.Button102.Location = New System.Drawing.Point(700, 56)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(44, 23)
        Me.Button102.TabIndex = 20
        Me.Button102.Text = "一覧"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(320, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 23)
        Me.Label3.Text = "居宅支援担当者"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Edit203
        '
        Me.Edit203.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Edit203.Location = New System.Drawing.Point(476, 80)
        Me.Edit203.Name = "Edit203"
        Me.Edit203.ReadOnly = True
        Me.Edit203.Size = New System.Drawing.Size(220, 23)
        Me.Edit203.TabStop = False
        '
        'Button103
        '
        Me.Button103.Location = New System.Drawing.Point(700, 80)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(44, 23)
        Me.Button103.TabIndex = 21
        Me.Button103.Text = "一覧"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(776, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 23)
        Me.Label6.Text = "一覧の並び"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RadioButton301
        '
        Me.RadioButton301.Location = New System.Drawing.Point(860, 56)
        Me.RadioButton301.Name = "RadioButton301"
        Me.RadioButton301.Size = New System.Drawing.Size(80, 23)
        Me.RadioButton301.TabIndex = 22
        Me.RadioButton301.Text = "読み"
        '
        'RadioButton302
        '
        Me.RadioButton302.Location = New System.Drawing.Point(860, 80)
        Me.RadioButton302.Name = "RadioButton302"
        Me.RadioButton302.Size = New System.Drawing.Size(80, 23)
        Me.RadioButton302.TabIndex = 23
        Me.RadioButton302.Text = "番号"
        '
        'ListBox101
        '
        Me.ListBox101.DataSource = Me.DataView8
        Me.ListBox101.DisplayMember = "利用者名・漢字"
        Me.ListBox101.ItemHeight = 12
        Me.ListBox101.Location = New System.Drawing.Point(68, 80)
        Me.ListBox101.Name = "ListBox101"
        Me.ListBox101.Size = New System.Drawing.Size(200, 196)
        Me.ListBox101.TabStop = False
        Me.ListBox101.Visible = False
        '
        'ListBox102
        '
        Me.ListBox102.DataSource = Me.DataView9
        Me.ListBox102.DisplayMember = "居宅支援事業所名"
        Me.ListBox102.ItemHeight = 12
        Me.ListBox102.Location = New System.Drawing.Point(476, 80)
        Me.ListBox102.Name = "ListBox102"
        Me.ListBox102.Size = New System.Drawing.Size(240, 196)
        Me.ListBox102.TabStop = False
        Me.ListBox102.Visible = False
        '
        'ListBox103
        '
        Me.ListBox103.DataSource = Me.DataView10
        Me.ListBox103.DisplayMember = "社員名"
        Me.ListBox103.ItemHeight = 12
        Me.ListBox103.Location = New System.Drawing.Point(476, 104)
        Me.ListBox103.Name = "ListBox103"
        Me.ListBox103.Size = New System.Drawing.Size(200, 196)
        Me.ListBox103.TabStop = False
        Me.ListBox103.Visible = False
        '
        'mrs101
        '
        Me.mrs101.AllowCellOverflow = True
        Me.mrs101.ContextMenu = Me.ContextMenu1
        Me.mrs101.Location = New System.Drawing.Point(8, 112)
        Me.mrs101.Name = "mrs101"
        Me.mrs101.Size = New System.Drawing.Size(946, 440)
        Me.mrs101.TabIndex = 13
        Me.mrs101.DataField(0, 0) = "番号"
        Me.mrs101.DataField(6, 0) = "種類"
        Me.mrs101.DataField(7, 0) = "項目"
        Me.mrs101.DataField(19, 0) = "単位数"
        Me.mrs101.DataField(22, 0) = "サービス事業所番号"
        Me.mrs101.DataField(6, 1) = "開始時間"
        Me.mrs101.DataField(7, 1) = "終了時間"
        Me.mrs101.DataSource = Me.DataView1
        For i = 0 To 40
            Me.mrs101.SetColumnWidth(i, 22)
        Next
        Me.mrs101.SetColumnWidth(0, 32)
        For i = 1 To 5
            Me.mrs101.SetColumnWidth(i, 0)
        Next
        Me.mrs101.SetColumnWidth(6, 48)
        Me.mrs101.SetColumnWidth(7, 48)
        Me.mrs101.SetColumnWidth(8, 80)
        Me.mrs101.SetColumnWidth(40, 40)
        Me.mrs101.ColumnHeaders(0, 0).Caption = "番号"
        Me.mrs101.ColumnHeaders(6, 0).Caption = "種類"
        Me.mrs101.ColumnHeaders(7, 0).Caption = "項目"
        Me.mrs101.ColumnHeaders(8, 0).Caption = "サービス内容"
        Me.mrs101.ColumnHeaders(19, 0).Caption = "単位"
        Me.mrs101.ColumnHeaders(22, 0).Caption = "事業"
        Me.mrs101.ColumnHeaders(25, 0).Caption = "所名"
        Me.mrs101.ColumnHeaders(6, 1).Caption = "開始"
        Me.mrs101.ColumnHeaders(7, 1).Caption = "終了"
        Me.mrs101.ColumnHeaders(40, 1).Caption = "予定"
        Me.mrs101.ColumnHeaders(40, 2).Caption = "合計"
        '
        'Button104
        '
        Me.Button104.Location = New System.Drawing.Point(8, 560)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(96, 36)
        Me.Button104.TabIndex = 30
        Me.Button104.Text = "行追加"
        '
        'Button105
        '
        Me.Button105.Location = New System.Drawing.Point(112, 560)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(96, 36)
        Me.Button105.TabIndex = 31
        Me.Button105.Text = "行削除"
        '
        'Button108
        '
        Me.Button108.Location = New System.Drawing.Point(216, 560)
        Me.Button108.Name = "Button108"
        Me.Button108.Size = New System.Drawing.Size(96, 36)
        Me.Button108.TabIndex = 32
        Me.Button108.Text = "繰返し"
        '
        'Button107
        '
        Me.Button107.Location = New System.Drawing.Point(752, 560)
        Me.Button107.Name = "Button107"
        Me.Button107.Size = New System.Drawing.Size(96, 36)
        Me.Button107.TabIndex = 33
        Me.Button107.Text = "ヘルプ"
        '
        'Button106
        '
        Me.Button106.Location = New System.Drawing.Point(856, 560)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(96, 36)
        Me.Button106.TabIndex = 34
        Me.Button106.Text = "終了"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
        '
        'DataView1
        '
        Me.DataView1.Table = Me.dsUserEntry.利用者予定データ
        Me.DataView2.Table = Me.dsUserPlan.利用者予定
        Me.DataView3.Table = Me.dsUserResult.利用者実績
        Me.DataView4.Table = Me.dsHelperPlan.ヘルパー員予定
        Me.DataView5.Table = Me.dsHelperResult.ヘルパー員実績
        Me.DataView6.Table = Me.dsCalendar.カレンダー
        Me.DataView7.Table = Me.dsAllowance.介護給付費
        Me.DataView8.Table = Me.dsUser.利用者
        Me.DataView9.Table = Me.dsCompany.介護事業所
        Me.DataView10.Table = Me.dsStaff.介護事業所社員
        '
        'ocnUserEntry
        '
        Me.ocnUserEntry.ConnectionString = DBCONNECT
        Me.ocnUserPlan.ConnectionString = DBCONNECT
        Me.ocnUser.ConnectionString = DBCONNECT
        Me.ocnCalendar.ConnectionString = DBCONNECT
        Me.ocnAllowance.ConnectionString = DBCONNECT
        Me.ocnCompany.ConnectionString = DBCONNECT
        Me.ocnStaff.ConnectionString = DBCONNECT
        Me.ocnHelperPlan.ConnectionString = DBCONNECT
        Me.ocnHelperResult.ConnectionString = DBCONNECT
        Me.ocnUserResult.ConnectionString = DBCONNECT
        '
        'odaUserEntry
        '
        Me.odaUserEntry.DeleteCommand = Me.OleDbDeleteCommand1
        Me.odaUserEntry.InsertCommand = Me.OleDbInsertCommand1
        Me.odaUserEntry.SelectCommand = Me.OleDbSelectCommand1
        Me.odaUserEntry.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者予定データ")})
        Me.odaUserEntry.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM 利用者予定データ WHERE (ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.ocnUserEntry
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO 利用者予定データ(年, 月, 利用者番号, 番号, 種類, 項目, 単位数, 開始時間, 終了時間, サービス事業所番号) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.ocnUserEntry
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("年", System.Data.OleDb.OleDbType.SmallInt, 0, "年"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("月", System.Data.OleDb.OleDbType.SmallInt, 0, "月"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("番号", System.Data.OleDb.OleDbType.SmallInt, 0, "番号"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("種類", System.Data.OleDb.OleDbType.SmallInt, 0, "種類"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("項目", System.Data.OleDb.OleDbType.SmallInt, 0, "項目"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("単位数", System.Data.OleDb.OleDbType.SmallInt, 0, "単位数"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("開始時間", System.Data.OleDb.OleDbType.VarWChar, 4, "開始時間"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("終了時間", System.Data.OleDb.OleDbType.VarWChar, 4, "終了時間"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("サービス事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, "サービス事業所番号"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, 種類, 項目, 単位数, 開始時間, 終了時間, サービス事業所番号 FROM 利用者予定データ"
        Me.OleDbSelectCommand1.Connection = Me.ocnUserEntry
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE 利用者予定データ SET 年 = ?, 月 = ?, 利用者番号 = ?, 番号 = ?, 種類 = ?, 項目 = ?, 単位数 = ?, 開始時間 = ?, 終了時間 = ?, サービス事業所番号 = ? WHERE (I" & _
            "D = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.ocnUserEntry
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("年", System.Data.OleDb.OleDbType.SmallInt, 0, "年"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("月", System.Data.OleDb.OleDbType.SmallInt, 0, "月"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("番号", System.Data.OleDb.OleDbType.SmallInt, 0, "番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("種類", System.Data.OleDb.OleDbType.SmallInt, 0, "種類"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("項目", System.Data.OleDb.OleDbType.SmallInt, 0, "項目"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("単位数", System.Data.OleDb.OleDbType.SmallInt, 0, "単位数"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("開始時間", System.Data.OleDb.OleDbType.VarWChar, 4, "開始時間"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("終了時間", System.Data.OleDb.OleDbType.VarWChar, 4, "終了時間"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("サービス事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, "サービス事業所番号"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'odaUserPlan
        '
        Me.odaUserPlan.DeleteCommand = Me.OleDbDeleteCommand2
        Me.odaUserPlan.InsertCommand = Me.OleDbInsertCommand2
        Me.odaUserPlan.SelectCommand = Me.OleDbSelectCommand2
        Me.odaUserPlan.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者予定")})
        Me.odaUserPlan.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM 利用者予定 WHERE (ID = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.ocnUserPlan
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO 利用者予定(年, 月, 利用者番号, 番号, サービス事業所番号, 予定1, 予定2, 予定3, 予定4, 予定5, 予定6, 予定7, 予定8, 予定9, 予定10, 予定11, 予定12, 予定13, 予定14," & _
            " 予定15, 予定16, 予定17, 予定18, 予定19, 予定20, 予定21, 予定22, 予定23, 予定24, 予定25, 予定26, 予定27, 予定28, 予定29, 予定30, 予定31, 予定合計) VALUES (?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.ocnUserPlan
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("年", System.Data.OleDb.OleDbType.SmallInt, 0, "年"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("月", System.Data.OleDb.OleDbType.SmallInt, 0, "月"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("番号", System.Data.OleDb.OleDbType.SmallInt, 0, "番号"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("サービス事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, "サービス事業所番号"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定1", System.Data.OleDb.OleDbType.SmallInt, 0, "予定1"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定2", System.Data.OleDb.OleDbType.SmallInt, 0, "予定2"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定3", System.Data.OleDb.OleDbType.SmallInt, 0, "予定3"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定4", System.Data.OleDb.OleDbType.SmallInt, 0, "予定4"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定5", System.Data.OleDb.OleDbType.SmallInt, 0, "予定5"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定6", System.Data.OleDb.OleDbType.SmallInt, 0, "予定6"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定7", System.Data.OleDb.OleDbType.SmallInt, 0, "予定7"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定8", System.Data.OleDb.OleDbType.SmallInt, 0, "予定8"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定9", System.Data.OleDb.OleDbType.SmallInt, 0, "予定9"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定10", System.Data.OleDb.OleDbType.SmallInt, 0, "予定10"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定11", System.Data.OleDb.OleDbType.SmallInt, 0, "予定11"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定12", System.Data.OleDb.OleDbType.SmallInt, 0, "予定12"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定13", System.Data.OleDb.OleDbType.SmallInt, 0, "予定13"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定14", System.Data.OleDb.OleDbType.SmallInt, 0, "予定14"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定15", System.Data.OleDb.OleDbType.SmallInt, 0, "予定15"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定16", System.Data.OleDb.OleDbType.SmallInt, 0, "予定16"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定17", System.Data.OleDb.OleDbType.SmallInt, 0, "予定17"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定18", System.Data.OleDb.OleDbType.SmallInt, 0, "予定18"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定19", System.Data.OleDb.OleDbType.SmallInt, 0, "予定19"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定20", System.Data.OleDb.OleDbType.SmallInt, 0, "予定20"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定21", System.Data.OleDb.OleDbType.SmallInt, 0, "予定21"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定22", System.Data.OleDb.OleDbType.SmallInt, 0, "予定22"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定23", System.Data.OleDb.OleDbType.SmallInt, 0, "予定23"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定24", System.Data.OleDb.OleDbType.SmallInt, 0, "予定24"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定25", System.Data.OleDb.OleDbType.SmallInt, 0, "予定25"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定26", System.Data.OleDb.OleDbType.SmallInt, 0, "予定26"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定27", System.Data.OleDb.OleDbType.SmallInt, 0, "予定27"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定28", System.Data.OleDb.OleDbType.SmallInt, 0, "予定28"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定29", System.Data.OleDb.OleDbType.SmallInt, 0, "予定29"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定30", System.Data.OleDb.OleDbType.SmallInt, 0, "予定30"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定31", System.Data.OleDb.OleDbType.SmallInt, 0, "予定31"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定合計", System.Data.OleDb.OleDbType.SmallInt, 0, "予定合計"))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, サービス事業所番号, 予定1, 予定2, 予定3, 予定4, 予定5, 予定6, 予定7, 予定8, 予定9, 予定10, 予定11, 予定12, 予定13, 予定14, 予定15, " & _
            "予定16, 予定17, 予定18, 予定19, 予定20, 予定21, 予定22, 予定23, 予定24, 予定25, 予定26, 予定27, 予定28, 予定29, 予定30, 予定31, 予定合計 FROM 利用者予定"
        Me.OleDbSelectCommand2.Connection = Me.ocnUserPlan
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE 利用者予定 SET 年 = ?, 月 = ?, 利用者番号 = ?, 番号 = ?, サービス事業所番号 = ?, 予定1 = ?, 予定2 = ?, 予定3 = ?, 予定4 = ?, 予定5 = ?, 予定6 = ?, 予" & _
            "定7 = ?, 予定8 = ?, 予定9 = ?, 予定10 = ?, 予定11 = ?, 予定12 = ?, 予定13 = ?, 予定14 = ?, 予定15 = ?, 予定16 = ?, 予定17 = ?, 予定18 = ?, 予定19" & _
            " = ?, 予定20 = ?, 予定21 = ?, 予定22 = ?, 予定23 = ?, 予定24 = ?, 予定25 = ?, 予定26 = ?, 予定27 = ?, 予定28 = ?, 予定29 = ?, 予定30 = ?, 予定31" & _
            " = ?, 予定合計 = ? WHERE (ID = ?) AND (サービス事業所番号 = ? OR ? IS NULL AND サービス事業所番号 IS NULL) AND (予定1 = ? OR ? IS NULL AND 予定1 I" & _
            "S NULL) AND (予定10 = ? OR ? IS NULL AND 予定10 IS NULL) AND (予定11 = ? OR ? IS NULL AND 予定11 IS NULL) AND (予定12 = ? OR ? IS " & _
            "NULL AND 予定12 IS NULL) AND (予定13 = ? OR ? IS NULL AND 予定13 IS NULL) AND (予定14 = ? OR ? IS NULL AND 予定14 IS NULL) AND (予定" & _
            "15 = ? OR ? IS NULL AND 予定15 IS NULL) AND (予定16 = ? OR ? IS NULL AND 予定16 IS NULL) AND (予定17 = ? OR ? IS NULL AND 予定17 I" & _
            "S NULL) AND (予定18 = ? OR ? IS NULL AND 予定18 IS NULL) AND (予定19 = ? OR ? IS NULL AND 予定19 IS NULL) AND (予定2 = ? OR ? IS N" & _
            "ULL AND 予定2 IS NULL) AND (予定20 = ? OR ? IS NULL AND 予定20 IS NULL) AND (予定21 = ? OR ? IS NULL AND 予定21 IS NULL) AND (予定22" & _
            " = ? OR ? IS NULL AND 予定22 IS NULL) AND (予定23 = ? OR ? IS NULL AND 予定23 IS NULL) AND (予定24 = ? OR ? IS NULL AND 予定24 IS " & _
            "NULL) AND (予定25 = ? OR ? IS NULL AND 予定25 IS NULL) AND (予定26 = ? OR ? IS NULL AND 予定26 IS NULL) AND (予定27 = ? OR ? IS NU" & _
            "LL AND 予定27 IS NULL) AND (予定28 = ? OR ? IS NULL AND 予定28 IS NULL) AND (予定29 = ? OR ? IS NULL AND 予定29 IS NULL) AND (予定3 " & _
            "= ? OR ? IS NULL AND 予定3 IS NULL) AND (予定30 = ? OR ? IS NULL AND 予定30 IS NULL) AND (予定31 = ? OR ? IS NULL AND 予定31 IS NU" & _
            "LL) AND (予定4 = ? OR ? IS NULL AND 予定4 IS NULL) AND (予定5 = ? OR ? IS NULL AND 予定5 IS NULL) AND (予定6 = ? OR ? IS NULL AND " & _
            "予定6 IS NULL) AND (予定7 = ? OR ? IS NULL AND 予定7 IS NULL) AND (予定8 = ? OR ? IS NULL AND 予定8 IS NULL) AND (予定9 = ? OR ? IS " & _
            "NULL AND 予定9 IS NULL) AND (予定合計 = ? OR ? IS NULL AND 予定合計 IS NULL) AND (利用者番号 = ? OR ? IS NULL AND 利用者番号 IS NULL) AND (年" & _
            " = ? OR ? IS NULL AND 年 IS NULL) AND (月 = ? OR ? IS NULL AND 月 IS NULL) AND (番号 = ? OR ? IS NULL AND 番号 IS NULL)"
        Me.OleDbUpdateCommand2.Connection = Me.ocnUserPlan
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("年", System.Data.OleDb.OleDbType.SmallInt, 0, "年"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("月", System.Data.OleDb.OleDbType.SmallInt, 0, "月"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("番号", System.Data.OleDb.OleDbType.SmallInt, 0, "番号"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("サービス事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, "サービス事業所番号"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定1", System.Data.OleDb.OleDbType.SmallInt, 0, "予定1"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定2", System.Data.OleDb.OleDbType.SmallInt, 0, "予定2"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定3", System.Data.OleDb.OleDbType.SmallInt, 0, "予定3"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定4", System.Data.OleDb.OleDbType.SmallInt, 0, "予定4"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定5", System.Data.OleDb.OleDbType.SmallInt, 0, "予定5"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定6", System.Data.OleDb.OleDbType.SmallInt, 0, "予定6"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定7", System.Data.OleDb.OleDbType.SmallInt, 0, "予定7"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定8", System.Data.OleDb.OleDbType.SmallInt, 0, "予定8"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定9", System.Data.OleDb.OleDbType.SmallInt, 0, "予定9"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定10", System.Data.OleDb.OleDbType.SmallInt, 0, "予定10"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定11", System.Data.OleDb.OleDbType.SmallInt, 0, "予定11"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定12", System.Data.OleDb.OleDbType.SmallInt, 0, "予定12"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定13", System.Data.OleDb.OleDbType.SmallInt, 0, "予定13"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定14", System.Data.OleDb.OleDbType.SmallInt, 0, "予定14"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定15", System.Data.OleDb.OleDbType.SmallInt, 0, "予定15"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定16", System.Data.OleDb.OleDbType.SmallInt, 0, "予定16"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定17", System.Data.OleDb.OleDbType.SmallInt, 0, "予定17"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定18", System.Data.OleDb.OleDbType.SmallInt, 0, "予定18"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定19", System.Data.OleDb.OleDbType.SmallInt, 0, "予定19"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定20", System.Data.OleDb.OleDbType.SmallInt, 0, "予定20"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定21", System.Data.OleDb.OleDbType.SmallInt, 0, "予定21"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定22", System.Data.OleDb.OleDbType.SmallInt, 0, "予定22"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定23", System.Data.OleDb.OleDbType.SmallInt, 0, "予定23"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定24", System.Data.OleDb.OleDbType.SmallInt, 0, "予定24"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定25", System.Data.OleDb.OleDbType.SmallInt, 0, "予定25"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定26", System.Data.OleDb.OleDbType.SmallInt, 0, "予定26"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定27", System.Data.OleDb.OleDbType.SmallInt, 0, "予定27"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定28", System.Data.OleDb.OleDbType.SmallInt, 0, "予定28"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定29", System.Data.OleDb.OleDbType.SmallInt, 0, "予定29"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定30", System.Data.OleDb.OleDbType.SmallInt, 0, "予定30"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定31", System.Data.OleDb.OleDbType.SmallInt, 0, "予定31"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("予定合計", System.Data.OleDb.OleDbType.SmallInt, 0, "予定合計"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_サービス事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "サービス事業所番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_サービス事業所番号1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "サービス事業所番号", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定11", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定10", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定10", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定101", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定10", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定11", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定111", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定11", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定12", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定12", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定121", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定12", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定13", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定13", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定131", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定13", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定14", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定14", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定141", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定14", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定15", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定15", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定151", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定15", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定16", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定16", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定161", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定16", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定17", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定17", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定171", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定17", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定18", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定18", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定181", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定18", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定19", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定19", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定191", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定19", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定2", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定21", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定20", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定20", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定201", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定20", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定21", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定21", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定211", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定21", System.Data.DataRowVersion.Original, Nothing))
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
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定31", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定31", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定311", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定31", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定4", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定41", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定4", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定5", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定51", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定5", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_予定6", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "予定6", System.Data.DataRowVersion.Original, Nothing))
        '
        'odaUser
        '
        Me.odaUser.SelectCommand = Me.OleDbSelectCommand3
        Me.odaUser.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者")})
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT 利用者番号, [利用者名・漢字], [利用者名・カナ], 要介護状態 FROM 利用者"
        Me.OleDbSelectCommand3.Connection = Me.ocnUser
        '
        'odaCalendar
        '
        Me.odaCalendar.SelectCommand = Me.OleDbSelectCommand4
        Me.odaCalendar.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "カレンダー")})
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT 年度, 月, 日 FROM カレンダー"
        Me.OleDbSelectCommand4.Connection = Me.ocnCalendar
        '
        'odaAllowance
        '
        Me.odaAllowance.SelectCommand = Me.OleDbSelectCommand5
        Me.odaAllowance.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護給付費")})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT ID, 種類, 項目, 介護サービス内容, 単位数, 要介護有無, 要介護１, 要介護２, 算定区分, 算定単位, 介護種類, 介護時間開始, 介護時間終了 FROM 介護給付費"
        Me.OleDbSelectCommand5.Connection = Me.ocnAllowance
        '
        'odaCompany
        '
        Me.odaCompany.SelectCommand = Me.OleDbSelectCommand6
        Me.odaCompany.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護事業所")})
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT 居宅支援事業所番号, 居宅支援事業所名, 居宅支援事業所カナ FROM 介護事業所"
        Me.OleDbSelectCommand6.Connection = Me.ocnCompany
        '
        'odaStaff
        '
        Me.odaStaff.SelectCommand = Me.OleDbSelectCommand7
        Me.odaStaff.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護事業所社員")})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT 番号, 社員名, 社員カナ名, 居宅支援事業所番号 FROM 介護事業所社員"
        Me.OleDbSelectCommand7.Connection = Me.ocnStaff
        '
        'odaHelperPlan
        '
        Me.odaHelperPlan.DeleteCommand = Me.OleDbDeleteCommand8
        Me.odaHelperPlan.SelectCommand = Me.OleDbSelectCommand8
        Me.odaHelperPlan.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー員予定")})
        Me.odaHelperPlan.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM ヘルパー員予定 WHERE (ID = ?)"
        Me.OleDbDeleteCommand8.Connection = Me.ocnHelperPlan
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, 日, 種類, 項目, ヘルパー員番号, 開始時間, 終了時間, 予定, 交通費, 休日費, 介護種類 FROM ヘルパー員予定"
        Me.OleDbSelectCommand8.Connection = Me.ocnHelperPlan
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = "UPDATE ヘルパー員予定 SET 年 = ?, 月 = ?, 利用者番号 = ?, 番号 = ?, 日 = ?, 種類 = ?, 項目 = ?, ヘルパー員番号 = ?, 開始時間 = ?, 終了時間 = ?, 予定 = ?, 交通費 " & _
            "= ?, 休日費 = ?, 介護種類 = ? WHERE (ID = ?)"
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
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'odaHelperResult
        '
        Me.odaHelperResult.DeleteCommand = Me.OleDbDeleteCommand9
        Me.odaHelperResult.SelectCommand = Me.OleDbSelectCommand9
        Me.odaHelperResult.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー員実績")})
        Me.odaHelperResult.UpdateCommand = Me.OleDbUpdateCommand9
        '
        'OleDbDeleteCommand9
        '
        Me.OleDbDeleteCommand9.CommandText = "DELETE FROM ヘルパー員実績 WHERE (ID = ?)"
        Me.OleDbDeleteCommand9.Connection = Me.ocnHelperResult
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, 日, 種類, 項目, ヘルパー員番号, 開始時間, 終了時間, 実績, 交通費, 休日費, 介護種類 FROM ヘルパー員実績"
        Me.OleDbSelectCommand9.Connection = Me.ocnHelperResult
        '
        'OleDbUpdateCommand9
        '
        Me.OleDbUpdateCommand9.CommandText = "UPDATE ヘルパー員実績 SET 年 = ?, 月 = ?, 利用者番号 = ?, 番号 = ?, 日 = ?, 種類 = ?, 項目 = ?, ヘルパー員番号 = ?, 開始時間 = ?, 終了時間 = ?, 実績 = ?, 交通費 " & _
            "= ?, 休日費 = ?, 介護種類 = ? WHERE (ID = ?)"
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
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'odaUserResult
        '
        Me.odaUserResult.DeleteCommand = Me.OleDbDeleteCommand10
        Me.odaUserResult.InsertCommand = Me.OleDbInsertCommand10
        Me.odaUserResult.SelectCommand = Me.OleDbSelectCommand10
        Me.odaUserResult.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者実績")})
        Me.odaUserResult.UpdateCommand = Me.OleDbUpdateCommand10
        '
        'OleDbDeleteCommand10
        '
        Me.OleDbDeleteCommand10.CommandText = "DELETE FROM 利用者実績 WHERE (ID = ?)"
        Me.OleDbDeleteCommand10.Connection = Me.ocnUserResult
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand10
        '
        Me.OleDbInsertCommand10.CommandText = "INSERT INTO 利用者実績(年, 月, 利用者番号, 番号, サービス事業所番号, 実績1, 実績2, 実績3, 実績4, 実績5, 実績6, 実績7, 実績8, 実績9, 実績10, 実績11, 実績12, 実績13, 実績14," & _
            " 実績15, 実績16, 実績17, 実績18, 実績19, 実績20, 実績21, 実績22, 実績23, 実績24, 実績25, 実績26, 実績27, 実績28, 実績29, 実績30, 実績31, 実績合計) VALUES (?, " & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand10.Connection = Me.ocnUserResult
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("年", System.Data.OleDb.OleDbType.SmallInt, 0, "年"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("月", System.Data.OleDb.OleDbType.SmallInt, 0, "月"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("番号", System.Data.OleDb.OleDbType.SmallInt, 0, "番号"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("サービス事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, "サービス事業所番号"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績1", System.Data.OleDb.OleDbType.SmallInt, 0, "実績1"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績2", System.Data.OleDb.OleDbType.SmallInt, 0, "実績2"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績3", System.Data.OleDb.OleDbType.SmallInt, 0, "実績3"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績4", System.Data.OleDb.OleDbType.SmallInt, 0, "実績4"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績5", System.Data.OleDb.OleDbType.SmallInt, 0, "実績5"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績6", System.Data.OleDb.OleDbType.SmallInt, 0, "実績6"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績7", System.Data.OleDb.OleDbType.SmallInt, 0, "実績7"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績8", System.Data.OleDb.OleDbType.SmallInt, 0, "実績8"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績9", System.Data.OleDb.OleDbType.SmallInt, 0, "実績9"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績10", System.Data.OleDb.OleDbType.SmallInt, 0, "実績10"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績11", System.Data.OleDb.OleDbType.SmallInt, 0, "実績11"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績12", System.Data.OleDb.OleDbType.SmallInt, 0, "実績12"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績13", System.Data.OleDb.OleDbType.SmallInt, 0, "実績13"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績14", System.Data.OleDb.OleDbType.SmallInt, 0, "実績14"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績15", System.Data.OleDb.OleDbType.SmallInt, 0, "実績15"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績16", System.Data.OleDb.OleDbType.SmallInt, 0, "実績16"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績17", System.Data.OleDb.OleDbType.SmallInt, 0, "実績17"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績18", System.Data.OleDb.OleDbType.SmallInt, 0, "実績18"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績19", System.Data.OleDb.OleDbType.SmallInt, 0, "実績19"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績20", System.Data.OleDb.OleDbType.SmallInt, 0, "実績20"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績21", System.Data.OleDb.OleDbType.SmallInt, 0, "実績21"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績22", System.Data.OleDb.OleDbType.SmallInt, 0, "実績22"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績23", System.Data.OleDb.OleDbType.SmallInt, 0, "実績23"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績24", System.Data.OleDb.OleDbType.SmallInt, 0, "実績24"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績25", System.Data.OleDb.OleDbType.SmallInt, 0, "実績25"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績26", System.Data.OleDb.OleDbType.SmallInt, 0, "実績26"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績27", System.Data.OleDb.OleDbType.SmallInt, 0, "実績27"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績28", System.Data.OleDb.OleDbType.SmallInt, 0, "実績28"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績29", System.Data.OleDb.OleDbType.SmallInt, 0, "実績29"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績30", System.Data.OleDb.OleDbType.SmallInt, 0, "実績30"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績31", System.Data.OleDb.OleDbType.SmallInt, 0, "実績31"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("実績合計", System.Data.OleDb.OleDbType.SmallInt, 0, "実績合計"))
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, サービス事業所番号, 実績1, 実績2, 実績3, 実績4, 実績5, 実績6, 実績7, 実績8, 実績9, 実績10, 実績11, 実績12, 実績13, 実績14, 実績15, " & _
            "実績16, 実績17, 実績18, 実績19, 実績20, 実績21, 実績22, 実績23, 実績24, 実績25, 実績26, 実績27, 実績28, 実績29, 実績30, 実績31, 実績合計 FROM 利用者実績"
        Me.OleDbSelectCommand10.Connection = Me.ocnUserResult
        '
        'OleDbUpdateCommand10
        '
        Me.OleDbUpdateCommand10.CommandText = "UPDATE 利用者実績 SET 年 = ?, 月 = ?, 利用者番号 = ?, 番号 = ?, サービス事業所番号 = ?, 実績1 = ?, 実績2 = ?, 実績3 = ?, 実績4 = ?, 実績5 = ?, 実績6 = ?, 実" & _
            "績7 = ?, 実績8 = ?, 実績9 = ?, 実績10 = ?, 実績11 = ?, 実績12 = ?, 実績13 = ?, 実績14 = ?, 実績15 = ?, 実績16 = ?, 実績17 = ?, 実績18 = ?, 実績19" & _
            " = ?, 実績20 = ?, 実績21 = ?, 実績22 = ?, 実績23 = ?, 実績24 = ?, 実績25 = ?, 実績26 = ?, 実績27 = ?, 実績28 = ?, 実績29 = ?, 実績30 = ?, 実績31" & _
            " = ?, 実績合計 = ? WHERE (ID = ?)"
        Me.OleDbUpdateCommand10.Connection = Me.ocnUserResult
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("年", System.Data.OleDb.OleDbType.SmallInt, 0, "年"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("月", System.Data.OleDb.OleDbType.SmallInt, 0, "月"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("利用者番号", System.Data.OleDb.OleDbType.SmallInt, 0, "利用者番号"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("番号", System.Data.OleDb.OleDbType.SmallInt, 0, "番号"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("サービス事業所番号", System.Data.OleDb.OleDbType.SmallInt, 0, "サービス事業所番号"))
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
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.InitializeComponentPart7()

    End Sub

End Class
