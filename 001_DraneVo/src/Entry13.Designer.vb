Partial Public Class Entry13
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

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

    Friend WithEvents Label1, Label2, Label3, Label4, Label5 As System.Windows.Forms.Label
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents dsCalendar As DraneVo.dsCalendar
    Friend WithEvents ocnUser, ocnCalendar As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1, OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odaUser, odaCalendar As System.Data.OleDb.OleDbDataAdapter

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Combo301 = New GrapeCity.Win.Input.Combo
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Mask201 = New GrapeCity.Win.Input.Mask
        Me.RadioButton301 = New System.Windows.Forms.RadioButton
        Me.RadioButton302 = New System.Windows.Forms.RadioButton
        Me.Button101 = New System.Windows.Forms.Button
        Me.Button104 = New System.Windows.Forms.Button
        Me.Button107 = New System.Windows.Forms.Button
        Me.Button106 = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.WorkBook1 = New GrapeCity.Win.ElTabelle.WorkBook
        Me.Sheet1 = New GrapeCity.Win.ElTabelle.Sheet
        Me.sheet2 = New GrapeCity.Win.ElTabelle.Sheet
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ocnUser = New System.Data.OleDb.OleDbConnection
        Me.ocnHelper = New System.Data.OleDb.OleDbConnection
        Me.ocnHelperPlan = New System.Data.OleDb.OleDbConnection
        Me.ocnCalendar = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.odaUser = New System.Data.OleDb.OleDbDataAdapter
        Me.odaHelper = New System.Data.OleDb.OleDbDataAdapter
        Me.odaHelperPlan = New System.Data.OleDb.OleDbDataAdapter
        Me.odaCalendar = New System.Data.OleDb.OleDbDataAdapter
        Me.dsUser = New DraneVo.dsUser
        Me.dsHelper = New DraneVo.dsHelper
        Me.dsHelperPlan = New DraneVo.dsHelperPlan
        Me.dsCalendar = New DraneVo.dsCalendar
        Me.DataView1 = New System.Data.DataView
        Me.DataView2 = New System.Data.DataView
        CType(Me.Combo301, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mask201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorkBook1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label2.Location = New System.Drawing.Point(16, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 24)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "ヘルパー員"
        '
        'Combo301
        '
        Me.Combo301.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo301.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Combo301.Location = New System.Drawing.Point(104, 68)
        Me.Combo301.Name = "Combo301"
        Me.Combo301.Size = New System.Drawing.Size(144, 24)
        Me.Combo301.TabIndex = 301
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label3.Location = New System.Drawing.Point(272, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 24)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "期間"
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label4.Location = New System.Drawing.Point(312, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 24)
        Me.Label4.TabIndex = 0
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label5.Location = New System.Drawing.Point(416, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 24)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "～"
        '
        'Mask201
        '
        Me.Mask201.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Mask201.Format = New GrapeCity.Win.Input.MaskFormat("\D{4}/\D{2}/\D{2}", "", "")
        Me.Mask201.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.Mask201.Location = New System.Drawing.Point(440, 68)
        Me.Mask201.Name = "Mask201"
        Me.Mask201.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mask201.Size = New System.Drawing.Size(100, 24)
        Me.Mask201.TabIndex = 201
        '
        'RadioButton301
        '
        Me.RadioButton301.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.RadioButton301.Location = New System.Drawing.Point(568, 68)
        Me.RadioButton301.Name = "RadioButton301"
        Me.RadioButton301.Size = New System.Drawing.Size(104, 24)
        Me.RadioButton301.TabIndex = 301
        Me.RadioButton301.Text = "6時～22時"
        '
        'RadioButton302
        '
        Me.RadioButton302.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.RadioButton302.Location = New System.Drawing.Point(680, 68)
        Me.RadioButton302.Name = "RadioButton302"
        Me.RadioButton302.Size = New System.Drawing.Size(88, 24)
        Me.RadioButton302.TabIndex = 302
        Me.RadioButton302.Text = "24時間"
        '
        'Button101
        '
        Me.Button101.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button101.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button101.Location = New System.Drawing.Point(632, 20)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(72, 32)
        Me.Button101.TabIndex = 101
        Me.Button101.Text = "表示"
        '
        'Button104
        '
        Me.Button104.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button104.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button104.Location = New System.Drawing.Point(712, 20)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(72, 32)
        Me.Button104.TabIndex = 104
        Me.Button104.Text = "印刷"
        '
        'Button107
        '
        Me.Button107.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button107.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button107.Location = New System.Drawing.Point(792, 20)
        Me.Button107.Name = "Button107"
        Me.Button107.Size = New System.Drawing.Size(72, 32)
        Me.Button107.TabIndex = 107
        Me.Button107.Text = "ヘルプ"
        '
        'Button106
        '
        Me.Button106.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button106.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button106.Location = New System.Drawing.Point(872, 20)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(72, 32)
        Me.Button106.TabIndex = 106
        Me.Button106.Text = "戻る"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(16, 100)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(928, 16)
        Me.ProgressBar1.TabIndex = 0
        Me.ProgressBar1.Visible = False
        '
        'WorkBook1
        '
        Me.WorkBook1.Controls.Add(Me.Sheet1)
        Me.WorkBook1.Controls.Add(Me.sheet2)
        Me.WorkBook1.Location = New System.Drawing.Point(16, 124)
        Me.WorkBook1.Name = "WorkBook1"
        Me.WorkBook1.ShowTabs = False
        Me.WorkBook1.Size = New System.Drawing.Size(928, 468)
        Me.WorkBook1.TabIndex = 0
        '
        'Sheet1
        '
        ' Columns: date, weekday, and the quarter hours from 06:00 to 22:00.
        Me.Sheet1.AllowCellOverflow = True
        Me.Sheet1.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("MS UI Gothic", 6.0!)
        Me.Sheet1.ColumnCount = 66
        Me.Sheet1.Columns(0).Width = 44
        Me.Sheet1.Columns(1).Width = 24
        Me.Sheet1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Sheet1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.Sheet1.Name = "Sheet1"
        Me.Sheet1.ReadOnly = True
        Me.Sheet1.TabIndex = 0
        '
        'sheet2
        '
        ' Columns: date, weekday, and the quarter hours of 24 hours from 06:00.
        Me.sheet2.AllowCellOverflow = True
        Me.sheet2.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("MS UI Gothic", 6.0!)
        Me.sheet2.ColumnCount = 98
        Me.sheet2.Columns(0).Width = 44
        Me.sheet2.Columns(1).Width = 24
        Me.sheet2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sheet2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.sheet2.Name = "sheet2"
        Me.sheet2.ReadOnly = True
        Me.sheet2.TabIndex = 0
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.MonthCalendar1.Location = New System.Drawing.Point(312, 96)
        Me.MonthCalendar1.MaxSelectionCount = 62
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 0
        Me.MonthCalendar1.Visible = False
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
        'ocnCalendar
        '
        Me.ocnCalendar.ConnectionString = DBCONNECT
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT 利用者番号, [利用者名・漢字], [利用者名・カナ], 郵便番号, 住所１, 住所２, 電話番号, 緊急電話１, 緊急電話先１, 緊急電話２, 緊急電話先２, 性別, 生年月日, 保険種類, 本人負担率, 保険者番号, 保険者名, 被保険者番" & _
    "号, 支給限度基準, 開始年月, 終了年月, 要介護状態, [サービス状況], 発生日付, 負担者番号, 受給者番号, 生活保護介護券, 領収書発行 FROM 利用者 ORDER BY 利用者番号"
        Me.OleDbSelectCommand1.Connection = Me.ocnUser
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT [ヘルパー員番号], [ヘルパー員漢字], [ヘルパー員カナ名], 郵便番号, 住所１, 住所２, 電話番号, 緊急電話, 性別, 生年月日, 入社日, [ヘルパー級], [職種コード], 勤務形態, [予防・通常], [予防・夜間], [予防・深夜], [生活援助・通常], [生" & _
    "活援助・夜間], [生活援助・深夜], [身体生活生活・通常], [身体生活生活・夜間], [身体生活生活・深夜], [身体生活同等・通常], [身体生活同等・夜間], [身体生活同等・深夜], [身体生活身体・通常], [身体生活身体・夜間], [身体生活身体・深夜], [身体介護・通常], [身体介護・夜" & _
    "間], [身体介護・深夜], [メールアドレス] FROM [ヘルパー] ORDER BY [ヘルパー員番号]"
        Me.OleDbSelectCommand5.Connection = Me.ocnHelper
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, 日, 種類, 項目, [ヘルパー員番号], 開始時間, 終了時間, 予定, 交通費, 休日費, 介護種類 FROM [ヘルパー員予定]"
        Me.OleDbSelectCommand8.Connection = Me.ocnHelperPlan
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT 年度, 月, 日 FROM カレンダー"
        Me.OleDbSelectCommand2.Connection = Me.ocnCalendar
        '
        'odaUser
        '
        Me.odaUser.SelectCommand = Me.OleDbSelectCommand1
        Me.odaUser.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者")})
        '
        'odaHelper
        '
        Me.odaHelper.SelectCommand = Me.OleDbSelectCommand5
        Me.odaHelper.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー")})
        '
        'odaHelperPlan
        '
        Me.odaHelperPlan.SelectCommand = Me.OleDbSelectCommand8
        Me.odaHelperPlan.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー員予定")})
        '
        'odaCalendar
        '
        Me.odaCalendar.SelectCommand = Me.OleDbSelectCommand2
        Me.odaCalendar.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "カレンダー")})
        '
        'DataView1
        '
        Me.DataView1.Table = Me.dsHelperPlan.ヘルパー員予定
        '
        'DataView2
        '
        Me.DataView2.Table = Me.dsCalendar.カレンダー
        '
        'Entry13
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(962, 607)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.Controls.Add(Me.WorkBook1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Button106)
        Me.Controls.Add(Me.Button107)
        Me.Controls.Add(Me.Button104)
        Me.Controls.Add(Me.Button101)
        Me.Controls.Add(Me.RadioButton302)
        Me.Controls.Add(Me.RadioButton301)
        Me.Controls.Add(Me.Mask201)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Combo301)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me, "DraneVo.chm")
        Me.MaximizeBox = False
        Me.Name = "Entry13"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.Combo301, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mask201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorkBook1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WorkBook1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
