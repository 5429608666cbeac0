Partial Public Class Entry09
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後に初期化を追加します。
        ' Slot 0 holds the plan and slot 1 the actual figures of the client being totalled.
        ReDim Uriage(1)
        ReDim Shiharai(1)
        ReDim Sorieki(1)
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

    Friend WithEvents Label2, Label3 As System.Windows.Forms.Label
    Friend WithEvents ocnUser, ocnHelper, ocnHelperPlan, ocnHelperResult, ocnUserEntry, ocnAllowance As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1, OleDbSelectCommand2, OleDbSelectCommand3, OleDbSelectCommand4, OleDbSelectCommand5, OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Combo201 = New GrapeCity.Win.Input.Combo
        Me.Label3 = New System.Windows.Forms.Label
        Me.RadioButton301 = New System.Windows.Forms.RadioButton
        Me.RadioButton302 = New System.Windows.Forms.RadioButton
        Me.Button101 = New System.Windows.Forms.Button
        Me.Button102 = New System.Windows.Forms.Button
        Me.Button103 = New System.Windows.Forms.Button
        Me.Button104 = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.WorkBook1 = New GrapeCity.Win.ElTabelle.WorkBook
        Me.Sheet1 = New GrapeCity.Win.ElTabelle.Sheet
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ocnUser = New System.Data.OleDb.OleDbConnection
        Me.ocnHelper = New System.Data.OleDb.OleDbConnection
        Me.ocnHelperPlan = New System.Data.OleDb.OleDbConnection
        Me.ocnHelperResult = New System.Data.OleDb.OleDbConnection
        Me.ocnUserEntry = New System.Data.OleDb.OleDbConnection
        Me.ocnAllowance = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.odaUser = New System.Data.OleDb.OleDbDataAdapter
        Me.odaHelper = New System.Data.OleDb.OleDbDataAdapter
        Me.odaHelperPlan = New System.Data.OleDb.OleDbDataAdapter
        Me.odaHelperResult = New System.Data.OleDb.OleDbDataAdapter
        Me.odaUserEntry = New System.Data.OleDb.OleDbDataAdapter
        Me.odaAllowance = New System.Data.OleDb.OleDbDataAdapter
        Me.dsUser = New DraneVo.dsUser
        Me.dsHelper = New DraneVo.dsHelper
        Me.dsHelperPlan = New DraneVo.dsHelperPlan
        Me.dsHelperResult = New DraneVo.dsHelperResult
        Me.dsUserEntry = New DraneVo.dsUserEntry
        Me.dsAllowance = New DraneVo.dsAllowance
        Me.DataView1 = New System.Data.DataView
        Me.DataView2 = New System.Data.DataView
        Me.DataView3 = New System.Data.DataView
        Me.DataView4 = New System.Data.DataView
        Me.DataView5 = New System.Data.DataView
        CType(Me.Combo201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorkBook1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelperResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUserEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WorkBook1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Teal
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Italic)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(256, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.Label100.Location = New System.Drawing.Point(288, 24)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(56, 24)
        Me.Label100.TabIndex = 0
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.Label2.Location = New System.Drawing.Point(344, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 24)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "年"
        '
        'Combo201
        '
        Me.Combo201.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.Combo201.Location = New System.Drawing.Point(368, 22)
        Me.Combo201.Name = "Combo201"
        Me.Combo201.Size = New System.Drawing.Size(56, 27)
        Me.Combo201.TabIndex = 201
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.Label3.Location = New System.Drawing.Point(428, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 24)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "月度"
        '
        'RadioButton301
        '
        Me.RadioButton301.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.RadioButton301.Location = New System.Drawing.Point(488, 24)
        Me.RadioButton301.Name = "RadioButton301"
        Me.RadioButton301.Size = New System.Drawing.Size(112, 24)
        Me.RadioButton301.TabIndex = 301
        Me.RadioButton301.Text = "あいうえお順"
        '
        'RadioButton302
        '
        Me.RadioButton302.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.RadioButton302.Location = New System.Drawing.Point(600, 24)
        Me.RadioButton302.Name = "RadioButton302"
        Me.RadioButton302.Size = New System.Drawing.Size(80, 24)
        Me.RadioButton302.TabIndex = 302
        Me.RadioButton302.Text = "番号順"
        '
        'Button101
        '
        Me.Button101.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button101.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button101.Location = New System.Drawing.Point(696, 20)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(60, 32)
        Me.Button101.TabIndex = 101
        Me.Button101.Text = "集計"
        '
        'Button102
        '
        Me.Button102.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button102.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button102.Location = New System.Drawing.Point(760, 20)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(60, 32)
        Me.Button102.TabIndex = 102
        Me.Button102.Text = "印刷"
        '
        'Button104
        '
        Me.Button104.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button104.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button104.Location = New System.Drawing.Point(824, 20)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(60, 32)
        Me.Button104.TabIndex = 104
        Me.Button104.Text = "ヘルプ"
        '
        'Button103
        '
        Me.Button103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button103.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button103.Location = New System.Drawing.Point(888, 20)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(60, 32)
        Me.Button103.TabIndex = 103
        Me.Button103.Text = "戻る"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(16, 68)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(928, 20)
        Me.ProgressBar1.TabIndex = 0
        '
        'WorkBook1
        '
        Me.WorkBook1.Controls.Add(Me.Sheet1)
        Me.WorkBook1.Location = New System.Drawing.Point(16, 96)
        Me.WorkBook1.Name = "WorkBook1"
        Me.WorkBook1.ShowTabs = False
        Me.WorkBook1.Size = New System.Drawing.Size(928, 496)
        Me.WorkBook1.TabIndex = 0
        '
        'Sheet1
        '
        ' Columns: client number and name, then sales, helper pay and profit of the plan and of
        ' the actual visits.
        Me.Sheet1.ColumnCount = 8
        Me.Sheet1.Columns(0).HeaderText = "番号"
        Me.Sheet1.Columns(0).Width = 56
        Me.Sheet1.Columns(1).HeaderText = "利用者名"
        Me.Sheet1.Columns(1).Width = 128
        Me.Sheet1.Columns(2).HeaderText = "予定売上"
        Me.Sheet1.Columns(3).HeaderText = "予定支払"
        Me.Sheet1.Columns(4).HeaderText = "予定粗利益"
        Me.Sheet1.Columns(5).HeaderText = "実績売上"
        Me.Sheet1.Columns(6).HeaderText = "実績支払"
        Me.Sheet1.Columns(7).HeaderText = "実績粗利益"
        Me.Sheet1.DefaultCellStyle.Format = "#,##0"
        Me.Sheet1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Sheet1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Sheet1.MaxRows = 0
        Me.Sheet1.Name = "Sheet1"
        Me.Sheet1.ReadOnly = True
        Me.Sheet1.TabIndex = 0
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
        '
        'ocnUser
        '
        Me.ocnUser.ConnectionString = DBCONNECT
        '
        'ocnHelper
        '
        Me.ocnHelper.ConnectionString = DBCONNECT
        '
        'ocnHelperPlan
        '
        Me.ocnHelperPlan.ConnectionString = DBCONNECT
        '
        'ocnHelperResult
        '
        Me.ocnHelperResult.ConnectionString = DBCONNECT
        '
        'ocnUserEntry
        '
        Me.ocnUserEntry.ConnectionString = DBCONNECT
        '
        'ocnAllowance
        '
        Me.ocnAllowance.ConnectionString = DBCONNECT
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT 利用者番号, [利用者名・漢字], [利用者名・カナ], 郵便番号, 住所１, 住所２, 電話番号, 緊急電話１, 緊急電話先１, 緊急電話２, 緊急電話先２, 性別, 生年月日, 保険種類, 本人負担率, 保険者番号, 保険者名, 被保険者番" & _
    "号, 支給限度基準, 開始年月, 終了年月, 要介護状態, [サービス状況], 発生日付, 負担者番号, 受給者番号, 生活保護介護券, 領収書発行 FROM 利用者 ORDER BY 利用者番号"
        Me.OleDbSelectCommand1.Connection = Me.ocnUser
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT [ヘルパー員番号], [ヘルパー員漢字], [ヘルパー員カナ名], 郵便番号, 住所１, 住所２, 電話番号, 緊急電話, 性別, 生年月日, 入社日, [ヘルパー級], [職種コード], 勤務形態, [予防・通常], [予防・夜間], [予防・深夜], [生活援助・通常], [生" & _
    "活援助・夜間], [生活援助・深夜], [身体生活生活・通常], [身体生活生活・夜間], [身体生活生活・深夜], [身体生活同等・通常], [身体生活同等・夜間], [身体生活同等・深夜], [身体生活身体・通常], [身体生活身体・夜間], [身体生活身体・深夜], [身体介護・通常], [身体介護・夜" & _
    "間], [身体介護・深夜], [メールアドレス] FROM [ヘルパー] ORDER BY [ヘルパー員番号]"
        Me.OleDbSelectCommand2.Connection = Me.ocnHelper
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, 日, 種類, 項目, [ヘルパー員番号], 開始時間, 終了時間, 予定, 交通費, 休日費, 介護種類 FROM [ヘルパー員予定]"
        Me.OleDbSelectCommand3.Connection = Me.ocnHelperPlan
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, 日, 種類, 項目, [ヘルパー員番号], 開始時間, 終了時間, 実績, 交通費, 休日費, 介護種類 FROM [ヘルパー員実績]"
        Me.OleDbSelectCommand4.Connection = Me.ocnHelperResult
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, 種類, 項目, 単位数, 開始時間, 終了時間, サービス事業所番号 FROM 利用者予定データ"
        Me.OleDbSelectCommand5.Connection = Me.ocnUserEntry
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT ID, 種類, 項目, 介護サービス内容, 単位数, 要介護有無, 要介護１, 要介護２, 算定区分, 算定単位, 介護種類, 介護時間開始, 介護時間終了, 新順位, 看護介護割合 FROM 介護給付費"
        Me.OleDbSelectCommand6.Connection = Me.ocnAllowance
        '
        'odaUser
        '
        Me.odaUser.SelectCommand = Me.OleDbSelectCommand1
        Me.odaUser.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者")})
        '
        'odaHelper
        '
        Me.odaHelper.SelectCommand = Me.OleDbSelectCommand2
        Me.odaHelper.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー")})
        '
        'odaHelperPlan
        '
        Me.odaHelperPlan.SelectCommand = Me.OleDbSelectCommand3
        Me.odaHelperPlan.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー員予定")})
        '
        'odaHelperResult
        '
        Me.odaHelperResult.SelectCommand = Me.OleDbSelectCommand4
        Me.odaHelperResult.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー員実績")})
        '
        'odaUserEntry
        '
        Me.odaUserEntry.SelectCommand = Me.OleDbSelectCommand5
        Me.odaUserEntry.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者予定データ")})
        '
        'odaAllowance
        '
        Me.odaAllowance.SelectCommand = Me.OleDbSelectCommand6
        Me.odaAllowance.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護給付費")})
        '
        'DataView1
        '
        Me.DataView1.Table = Me.dsHelperPlan.ヘルパー員予定
        '
        'DataView2
        '
        Me.DataView2.Table = Me.dsHelperResult.ヘルパー員実績
        '
        'DataView3
        '
        Me.DataView3.Table = Me.dsUserEntry.利用者予定データ
        '
        'DataView4
        '
        Me.DataView4.Table = Me.dsUser.利用者
        '
        'DataView5
        '
        Me.DataView5.Table = Me.dsAllowance.介護給付費
        '
        'Entry09
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(962, 607)
        Me.Controls.Add(Me.WorkBook1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Button103)
        Me.Controls.Add(Me.Button104)
        Me.Controls.Add(Me.Button102)
        Me.Controls.Add(Me.Button101)
        Me.Controls.Add(Me.RadioButton302)
        Me.Controls.Add(Me.RadioButton301)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Combo201)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me, "DraneVo.chm")
        Me.MaximizeBox = False
        Me.Name = "Entry09"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.Combo201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorkBook1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelperResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsUserEntry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WorkBook1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
