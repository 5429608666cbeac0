Partial Class CarePrint02
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Separator1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Separator2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox111, GroupBox109 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton111, RadioButton112, RadioButton109, RadioButton110 As System.Windows.Forms.RadioButton
    Friend WithEvents Number104, Number102, Number107, Number108 As GrapeCity.Win.Input.Number
    Friend WithEvents ComboBox103, ComboBox105 As System.Windows.Forms.ComboBox
    Friend WithEvents DataView1, DataView2, DataView3, DataView4, DataView5, DataView6 As System.Data.DataView
    Friend WithEvents dsUser As DraneVo.dsUser
    Friend WithEvents Mask106 As GrapeCity.Win.Input.Mask
    Friend WithEvents Label20, Label21, Label24, Label25, Label2, LabelYear, Label4, Label5, Label6, Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Combo101 As GrapeCity.Win.Input.Combo
    Friend WithEvents Button103, Button107, Button106, Button104, Button105 As System.Windows.Forms.Button
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents dsUserEntry As DraneVo.dsUserEntry
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents odaUser, odaUserEntry, odaAllowance, odaUserPlan, odaUserResult As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1, OleDbInsertCommand1, OleDbSelectCommand1, OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2, OleDbInsertCommand2, OleDbSelectCommand2, OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4, OleDbInsertCommand4, OleDbSelectCommand4, OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6, OleDbInsertCommand6, OleDbSelectCommand6, OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3, OleDbInsertCommand3, OleDbSelectCommand3, OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnUser, ocnUserEntry, ocnAllowance, ocnUserPlan, ocnUserResult As System.Data.OleDb.OleDbConnection
    Friend WithEvents dsUserPlan As DraneVo.dsUserPlan
    Friend WithEvents dsUserResult As DraneVo.dsUserResult
    Friend WithEvents dsAllowance As DraneVo.dsAllowance
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1, MenuItem2, MenuItem3, MenuItem4, MenuItem5, MenuItem6, MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar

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
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, [サービス事業所番号], 実績1, 実績2, 実績3, 実績4, 実績5, 実績6, 実績7, 実績8, 実績9, 実績10, " & _
            "実績11, 実績12, 実績13, 実績14, 実績15, 実績16, 実績17, 実績18, 実績19, 実績20, 実績21, 実績22, 実績23, 実績24, 実績25, 実績26, 実績" & _
            "27, 実績28, 実績29, 実績30, 実績31, 実績合計 FROM 利用者実績 ORDER BY 年, 月, 利用者番号, 番号"
        Me.OleDbSelectCommand3.Connection = Me.ocnUserResult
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
