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

End Class
