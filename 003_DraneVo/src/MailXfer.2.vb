Partial Public Class MailXfer
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Combo101 = New GrapeCity.Win.Input.Combo
        Me.Edit102 = New GrapeCity.Win.Input.Edit
        Me.RadioButton103 = New System.Windows.Forms.RadioButton
        Me.RadioButton104 = New System.Windows.Forms.RadioButton
        Me.Button101 = New System.Windows.Forms.Button
        Me.Button102 = New System.Windows.Forms.Button
        Me.Button103 = New System.Windows.Forms.Button
        Me.WorkBook1 = New GrapeCity.Win.ElTabelle.WorkBook
        Me.Sheet1 = New GrapeCity.Win.ElTabelle.Sheet
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ocnHelper = New System.Data.OleDb.OleDbConnection
        Me.ocnUser = New System.Data.OleDb.OleDbConnection
        Me.ocnHelperPlan = New System.Data.OleDb.OleDbConnection
        Me.ocnAllowance = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.odaHelper = New System.Data.OleDb.OleDbDataAdapter
        Me.odaUser = New System.Data.OleDb.OleDbDataAdapter
        Me.odaHelperPlan = New System.Data.OleDb.OleDbDataAdapter
        Me.odaAllowance = New System.Data.OleDb.OleDbDataAdapter
        Me.dsHelper = New DraneVo.dsHelper
        Me.dsUser = New DraneVo.dsUser
        Me.dsHelperPlan = New DraneVo.dsHelperPlan
        Me.dsAllowance = New DraneVo.dsAllowance
        Me.DataView1 = New System.Data.DataView
        Me.DataView2 = New System.Data.DataView
        Me.DataView3 = New System.Data.DataView
        Me.DataView4 = New System.Data.DataView
        CType(Me.Combo101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Edit102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorkBook1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WorkBook1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.Teal
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label101.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Italic)
        Me.Label101.ForeColor = System.Drawing.Color.White
        Me.Label101.Location = New System.Drawing.Point(40, 16)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(256, 48)
        Me.Label101.TabIndex = 0
        Me.Label101.Text = "メール送信"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.Label100.Location = New System.Drawing.Point(40, 84)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(56, 24)
        Me.Label100.TabIndex = 0
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.Label1.Location = New System.Drawing.Point(96, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "年"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Combo101
        '
        Me.Combo101.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.Combo101.Location = New System.Drawing.Point(128, 82)
        Me.Combo101.Name = "Combo101"
        Me.Combo101.Size = New System.Drawing.Size(56, 27)
        Me.Combo101.TabIndex = 101
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.Label2.Location = New System.Drawing.Point(188, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 24)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "月"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Edit102
        '
        Me.Edit102.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.Edit102.Location = New System.Drawing.Point(220, 82)
        Me.Edit102.MaxLength = 2
        Me.Edit102.Name = "Edit102"
        Me.Edit102.Size = New System.Drawing.Size(40, 27)
        Me.Edit102.TabIndex = 102
        Me.Edit102.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.Label3.Location = New System.Drawing.Point(264, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 24)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "日"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RadioButton103
        '
        Me.RadioButton103.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.RadioButton103.Location = New System.Drawing.Point(672, 84)
        Me.RadioButton103.Name = "RadioButton103"
        Me.RadioButton103.Size = New System.Drawing.Size(128, 24)
        Me.RadioButton103.TabIndex = 103
        Me.RadioButton103.Text = "あいうえお順"
        '
        'RadioButton104
        '
        Me.RadioButton104.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.RadioButton104.Location = New System.Drawing.Point(808, 84)
        Me.RadioButton104.Name = "RadioButton104"
        Me.RadioButton104.Size = New System.Drawing.Size(96, 24)
        Me.RadioButton104.TabIndex = 104
        Me.RadioButton104.Text = "番号順"
        '
        'Button101
        '
        Me.Button101.BackColor = System.Drawing.SystemColors.Control
        Me.Button101.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button101.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button101.Location = New System.Drawing.Point(672, 24)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(72, 32)
        Me.Button101.TabIndex = 0
        Me.Button101.TabStop = False
        Me.Button101.Text = "送信"
        '
        'Button103
        '
        Me.Button103.BackColor = System.Drawing.SystemColors.Control
        Me.Button103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button103.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button103.Location = New System.Drawing.Point(760, 24)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(72, 32)
        Me.Button103.TabIndex = 0
        Me.Button103.TabStop = False
        Me.Button103.Text = "ヘルプ"
        '
        'Button102
        '
        Me.Button102.BackColor = System.Drawing.SystemColors.Control
        Me.Button102.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button102.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button102.Location = New System.Drawing.Point(848, 24)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(72, 32)
        Me.Button102.TabIndex = 0
        Me.Button102.TabStop = False
        Me.Button102.Text = "戻る"
        '
        'WorkBook1
        '
        Me.WorkBook1.Controls.Add(Me.Sheet1)
        Me.WorkBook1.Location = New System.Drawing.Point(16, 120)
        Me.WorkBook1.Name = "WorkBook1"
        Me.WorkBook1.ShowTabs = False
        Me.WorkBook1.Size = New System.Drawing.Size(928, 472)
        Me.WorkBook1.TabIndex = 0
        '
        'Sheet1
        '
        ' Columns: helper number, name, kana, client, time, service, address, and the send tick
        ' (1 ticked, 0 not), the only one the user changes.
        Me.Sheet1.ColumnCount = 7
        Me.Sheet1.Columns.Add(New System.Windows.Forms.DataGridViewCheckBoxColumn)
        Me.Sheet1.Columns(0).HeaderText = "番号"
        Me.Sheet1.Columns(0).Width = 48
        Me.Sheet1.Columns(1).HeaderText = "ヘルパー員名"
        Me.Sheet1.Columns(1).Width = 112
        Me.Sheet1.Columns(2).HeaderText = "カナ名"
        Me.Sheet1.Columns(2).Width = 120
        Me.Sheet1.Columns(3).HeaderText = "利用者名"
        Me.Sheet1.Columns(3).Width = 112
        Me.Sheet1.Columns(4).HeaderText = "時間"
        Me.Sheet1.Columns(4).Width = 120
        Me.Sheet1.Columns(5).HeaderText = "サービス内容"
        Me.Sheet1.Columns(5).Width = 160
        Me.Sheet1.Columns(6).HeaderText = "メールアドレス"
        Me.Sheet1.Columns(6).Width = 180
        Me.Sheet1.Columns(7).HeaderText = "送信"
        Me.Sheet1.Columns(7).Width = 48
        CType(Me.Sheet1.Columns(7), System.Windows.Forms.DataGridViewCheckBoxColumn).TrueValue = 1
        CType(Me.Sheet1.Columns(7), System.Windows.Forms.DataGridViewCheckBoxColumn).FalseValue = 0
        Me.Sheet1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Sheet1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Sheet1.MaxRows = 0
        Me.Sheet1.Name = "Sheet1"
        Me.Sheet1.RowHeadersVisible = False
        Me.Sheet1.TabIndex = 0
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
        '
        'ocnHelper
        '
        Me.ocnHelper.ConnectionString = DBCONNECT
        '
        'ocnUser
        '
        Me.ocnUser.ConnectionString = DBCONNECT
        '
        'ocnHelperPlan
        '
        Me.ocnHelperPlan.ConnectionString = DBCONNECT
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
        Me.OleDbSelectCommand2.CommandText = "SELECT ID, 年, 月, 利用者番号, 番号, 日, 種類, 項目, [ヘルパー員番号], 開始時間, 終了時間, 予定, 交通費, 休日費, 介護種類 FROM [ヘルパー員予定]"
        Me.OleDbSelectCommand2.Connection = Me.ocnHelperPlan
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT [ヘルパー員番号], [ヘルパー員漢字], [ヘルパー員カナ名], 郵便番号, 住所１, 住所２, 電話番号, 緊急電話, 性別, 生年月日, 入社日, [ヘルパー級], [職種コード], 勤務形態, [予防・通常], [予防・夜間], [予防・深夜], [生活援助・通常], [生" & _
    "活援助・夜間], [生活援助・深夜], [身体生活生活・通常], [身体生活生活・夜間], [身体生活生活・深夜], [身体生活同等・通常], [身体生活同等・夜間], [身体生活同等・深夜], [身体生活身体・通常], [身体生活身体・夜間], [身体生活身体・深夜], [身体介護・通常], [身体介護・夜" & _
    "間], [身体介護・深夜], [メールアドレス] FROM [ヘルパー] ORDER BY [ヘルパー員番号]"
        Me.OleDbSelectCommand3.Connection = Me.ocnHelper
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT ID, 種類, 項目, 介護サービス内容, 単位数, 要介護有無, 要介護１, 要介護２, 算定区分, 算定単位, 介護種類, 介護時間開始, 介護時間終了, 新順位, 看護介護割合 FROM 介護給付費"
        Me.OleDbSelectCommand4.Connection = Me.ocnAllowance
        '
        'odaHelper
        '
        Me.odaHelper.SelectCommand = Me.OleDbSelectCommand3
        Me.odaHelper.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー")})
        '
        'odaUser
        '
        Me.odaUser.SelectCommand = Me.OleDbSelectCommand1
        Me.odaUser.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "利用者")})
        '
        'odaHelperPlan
        '
        Me.odaHelperPlan.SelectCommand = Me.OleDbSelectCommand2
        Me.odaHelperPlan.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ヘルパー員予定")})
        '
        'odaAllowance
        '
        Me.odaAllowance.SelectCommand = Me.OleDbSelectCommand4
        Me.odaAllowance.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "介護給付費")})
        '
        'dsHelper
        '
        Me.dsHelper.DataSetName = "dsHelper"
        Me.dsHelper.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'dsUser
        '
        Me.dsUser.DataSetName = "dsUser"
        Me.dsUser.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'dsHelperPlan
        '
        Me.dsHelperPlan.DataSetName = "dsHelperPlan"
        Me.dsHelperPlan.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'dsAllowance
        '
        Me.dsAllowance.DataSetName = "dsAllowance"
        Me.dsAllowance.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DataView1
        '
        Me.DataView1.Table = Me.dsHelperPlan.ヘルパー員予定
        '
        'DataView2
        '
        Me.DataView2.Table = Me.dsHelperPlan.ヘルパー員予定
        '
        'DataView3
        '
        Me.DataView3.Table = Me.dsHelper.ヘルパー
        '
        'DataView4
        '
        Me.DataView4.Table = Me.dsAllowance.介護給付費
        '
        'MailXfer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(962, 607)
        Me.Controls.Add(Me.WorkBook1)
        Me.Controls.Add(Me.RadioButton104)
        Me.Controls.Add(Me.RadioButton103)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Edit102)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Combo101)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.Button102)
        Me.Controls.Add(Me.Button103)
        Me.Controls.Add(Me.Button101)
        Me.Controls.Add(Me.Label101)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "MailXfer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.Combo101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorkBook1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelperPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsAllowance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WorkBook1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    ''' <summary>
    ''' Load hides the form, fills the four data sets, applies the saved sort order, sets the month
    ''' and day, builds the grid once and then shows the form. SetGrid can run more than once here,
    ''' because checking a radio button also calls it.
    ''' </summary>
    Private Sub MailXfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intI As Integer
        Dim datToday As DateTime

        Me.Visible = False

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Me.Text = "メール送信"
        ' StartPosition is Manual in the designer code, so this shared position is used as given
        ' and not replaced by a default placement.
        Me.Location = New Point(CurrentPositionX, CurrentPositionY)

        ToolTip1.SetToolTip(Me.Button101, "メール送信を実行する")
        ToolTip1.SetToolTip(Me.Button102, "初期メニュー画面に戻る")
        ToolTip1.SetToolTip(Me.Button103, "ヘルプ画面の表示")

        ' The combo offers the months 1 to 12. The Enter handler accepts the same range for a
        ' typed month.
        For intI = 1 To 12
            Me.Combo101.Items.Add(intI)
        Next

        ' The data sets are filled before the radio buttons are set. Setting Checked can raise
        ' CheckedChanged, which runs SetGrid.
        Me.odaHelper.Fill(Me.dsHelper, "ヘルパー")
        Me.odaUser.Fill(Me.dsUser, "利用者")
        Me.odaAllowance.Fill(Me.dsAllowance, "介護給付費")
        Me.odaHelperPlan.Fill(Me.dsHelperPlan, "ヘルパー員予定")

        ' NarabekaeSW 0 sorts helpers by kana name and then kanji name, and any other value sorts
        ' by helper number. The same two sort strings appear in MixedControl_CheckedChanged, so a
        ' change to one must be made to both.
        If NarabekaeSW = 0 Then
            Me.DataView3.Sort = "ヘルパー員カナ名 ASC, ヘルパー員漢字 ASC"
            Me.RadioButton103.Checked = True
        Else
            Me.DataView3.Sort = "ヘルパー員番号 ASC"
            Me.RadioButton104.Checked = True
        End If

        ' The month comes from CurrentMonth, but the day comes from today's date.
        NowMonth = CurrentMonth

        datToday = Now()
        NowDay = datToday.Day

        ' The year is shown but cannot be edited on this form. Every filter in SetGrid uses
        ' CurrentYear directly.
        Me.Label100.Text = CurrentYear

        Me.Combo101.Value = NowMonth
        Me.Edit102.Text = NowDay
        ' XferDate is rebuilt in the same way whenever the month or day changes, so the date in
        ' each mail always matches the day the grid was filtered on.
        XferDate = CurrentYear & "/" & NowMonth & "/" & NowDay

        ' Any earlier SetGrid run from the radio buttons used the previous NowMonth and NowDay, so
        ' the grid is rebuilt here for the day just set.
        Call SetGrid()

        ' Resetting QuitFlag lets a later QuitSub call actually dispose the views, adapters and
        ' form.
        QuitFlag = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Send runs in this order: check that rows and settings exist, ask for confirmation, walk the
    ''' grid one helper group at a time, send one mail per group, and then report either success or
    ''' the names whose send failed.
    ''' </summary>
    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        Dim drHelper As DataRow
        ' Holds failed helper names at indices 0 to 100, filled in send order.
        Dim wNG(100) As String

        Dim intI, intN As Integer
        Dim strName1 As String
        Dim strOrg As String
        Dim strMailAddress As String
        Dim strSubject As String
        Dim intJ As Integer
        Dim intSW As Boolean
        Dim intRes As Integer
        Dim wCheck As Boolean
        Dim strKanji As String
        Dim intNGC As Integer
        Dim strErrMsg As String

        ' MaxData is the row count SetGrid leaves behind. At zero there is nothing to send, and
        ' the method returns without a message.
        If MaxData = 0 Then
            Exit Sub
        End If

        ' 16 shows a critical icon with OK only. Both company settings are checked before the
        ' confirmation is shown.
        If KaishaSMTP = "" Then
            intRes = MsgBox("SMTPサーバー名が設定されていません！", 16, "エラー")
            Exit Sub
        End If

        If KaishaMailNumber = "" Then
            intRes = MsgBox("会社メールアドレスが設定されていません！", 16, "エラー")
            Exit Sub
        End If

        ' 49 is OK/Cancel with the exclamation icon. Only Cancel stops the send.
        intRes = MsgBox("ヘルパー員予定データをメール送信します。", 49, "メール送信")
        If intRes = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' intJ starts at 0 and a send needs intJ <> 0, so rows whose helper number is 0 (stored as
        ' 0 when null in SetGrid) are never mailed.
        intJ = 0

        ' strOrg collects the body lines for the current helper. intSW stays True until any send
        ' fails, and intNGC both counts the failures and indexes the next free slot in wNG.
        strOrg = ""
        intSW = True
        intNGC = 0

        ' Grid rows are grouped by helper because SetGrid writes all of one helper's visits
        ' consecutively. A mail goes out each time column 0 changes, and once more after the loop
        ' for the last group.
        For intI = 0 To MaxData - 1
            ' Column 0 holds the helper number that SetGrid wrote for the row.
            intN = Me.Sheet1(0, intI).Value
            If intN <> intJ Then
                ' Flush the previous helper's mail before the lookup below runs. At this point
                ' strSubject and strName1 still belong to the helper whose rows were just
                ' collected. Moving the lookup above this check would send that helper's rows to
                ' the next helper.
                If intJ <> 0 And strSubject <> "" And strOrg <> "" Then
                    wCheck = SendMail(strSubject, strOrg)
                    If Not wCheck Then
                        wNG(intNGC) = strName1
                        intNGC = intNGC + 1
                        intSW = False
                    End If
                    strOrg = ""
                End If

                intJ = intN
            End If

            ' The recipient is taken from the helper table through its primary key, not from grid
            ' column 6. strSubject therefore holds the current helper's address and is passed to
            ' SendMail as the recipient. Rows.Find needs a primary key on this table.
            drHelper = Me.dsHelper.ヘルパー.Rows.Find(intN)
            If Not drHelper Is Nothing Then
                If IsDBNull(drHelper("メールアドレス")) Then
                    strSubject = ""
                Else
                    strSubject = drHelper("メールアドレス")
                End If
            Else
                strSubject = ""
            End If

            ' Only rows whose column 7 is 1 go into the body. Each body line is column 4 (the time
            ' range) followed by column 3 (the client name).
            If Me.Sheet1(7, intI).Value = 1 Then
                ' strName1 is set only on ticked rows, so a failed send records the name from that
                ' helper's last ticked row.
                strName1 = Me.Sheet1(1, intI).Value
                strKanji = Me.Sheet1(3, intI).Value
                ' strMailAddress here holds column 4, the time range text, which becomes the start
                ' of the body line.
                strMailAddress = Me.Sheet1(4, intI).Value
                strOrg = strOrg + strMailAddress + "  " + strKanji + vbCrLf
            End If
        Next

        ' Helpers with no address, or with no checked rows, are skipped without a send. They are
        ' never counted in wNG, so the final message does not list them.
        If intJ <> 0 And strSubject <> "" And strOrg <> "" Then
            wCheck = SendMail(strSubject, strOrg)
            If Not wCheck Then
                wNG(intNGC) = strName1
                intNGC = intNGC + 1
                intSW = False
            End If
        End If

        ' intSW is False only after at least one failed send, so intNGC is at least 1 inside this
        ' branch.
        If intSW = False Then
            strErrMsg = "メール送信が終了しましたが、次のヘルパー員には送信できませんでした（"
            ' The names are joined with ", ". For example, failures for A and B end the message
            ' with "（A, B）".
            For intI = 0 To intNGC - 1
                strErrMsg = strErrMsg + wNG(intI)
                If intI < (intNGC - 1) Then
                    strErrMsg = strErrMsg + ", "
                End If
            Next intI
            strErrMsg = strErrMsg + "）"

            ' 48 shows the exclamation icon and 64 the information icon.
            MsgBox(strErrMsg, 48, "送信終了")
        Else
            MsgBox("メール送信が完了しました。", 64, "送信完了")
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        ' The topic opens from the compiled help file named in HelpProvider1.HelpNamespace.
        System.Windows.Forms.Help.ShowHelp(New Control, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\MailXfer.html")
    End Sub

    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
        ' QuitSub runs first, and QuitFlag is set afterwards, so a later QuitSub call returns at
        ' once.
        Call QuitSub()
        QuitFlag = True
    End Sub

    Private Sub MailXfer_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' This path covers closing the window without the Return button.
        Call QuitSub()
    End Sub

    ''' <summary>
    ''' Once the button path has run, QuitFlag is set, so a later call from Closed returns at once
    ''' and does not dispose again.
    ''' </summary>
    Private Sub QuitSub()
        If QuitFlag Then
            Exit Sub
        End If

        Me.DataView1.Dispose()
        Me.DataView2.Dispose()
        Me.DataView3.Dispose()
        Me.DataView3.Dispose()

        Me.odaHelper.Dispose()
        Me.odaUser.Dispose()
        Me.odaAllowance.Dispose()
        Me.odaHelperPlan.Dispose()

        ' Disposing the form itself comes last, after its views and adapters.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' SendMail builds one plain-text mail from the company settings and the visit lines in mstr
    ''' and hands it to System.Web.Mail.SmtpMail. It returns True when Send completes and False on
    ''' any error. Every helper gets the same subject, KaishaMailSubject, and only the recipient and
    ''' body lines differ.
    ''' </summary>
    Private Function SendMail(ByVal strTo As String, ByVal mstr As String) As Boolean
        'メール送信

        Dim strBody As String
        Dim strFrom As String
        Dim strSubject As String
        Dim rtnSub As Boolean

        rtnSub = True
        ' Any error raised while building or sending, including from SmtpMail.Send, jumps to the
        ' label and returns False. The caller reports this as a helper it could not reach.
        On Error GoTo Err_SMgr0801013

        ' SmtpServer is a shared setting, so it is set again on every call from the current
        ' KaishaSMTP value.
        System.Web.Mail.SmtpMail.SmtpServer = KaishaSMTP

        ' The sender address is KaishaMailNumber, which the caller has already checked is not
        ' empty.
        strFrom = KaishaMailNumber
        strSubject = KaishaMailSubject

        ' The body is the optional header and a rule, then XferDate and a blank line, then the
        ' visit lines, then an optional rule and footer. XferDate has no zero padding, so month 3
        ' day 5 appears as ".../3/5".
        strBody = ""

        ' An empty header adds nothing, not even the rule line. The footer works the same way.
        If KaishaMailHeader <> "" Then
            strBody = strBody + KaishaMailHeader + vbCrLf
            strBody = strBody + "------------------------------------------------" + vbCrLf
        End If

        ' For example, with month 3 and day 5 the body begins "header, rule, year/3/5, blank line"
        ' and then holds one "09:00 ～ 10:00  client" line per ticked visit.
        strBody = strBody + XferDate + vbCrLf + vbCrLf
        strBody = strBody + mstr

        If KaishaMailFooter <> "" Then
            strBody = strBody + "------------------------------------------------" + vbCrLf
            ' The footer is added with no line break after it.
            strBody = strBody + KaishaMailFooter
        End If

        System.Web.Mail.SmtpMail.Send(strFrom, strTo, strSubject, strBody)

        ' rtnSub is never changed after it is set to True. A False result comes only through the
        ' error label.
        SendMail = rtnSub
        Exit Function

Err_SMgr0801013:
        SendMail = False
        Exit Function

    End Function

    Private Sub Combo101_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo101.SelectedIndexChanged
        ' Choosing a month from the list applies it at once with no range check, because the list
        ' holds only 1 to 12.
        NowMonth = CInt(Me.Combo101.Value)

        XferDate = CurrentYear & "/" & NowMonth & "/" & NowDay

        Call SetGrid()
    End Sub

    ''' <summary>
    ''' The chosen order is kept only in wNarabekaeSW on this form. Load reads NarabekaeSW.
    ''' </summary>
    Private Sub MixedControl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton103.CheckedChanged, RadioButton104.CheckedChanged
        If Me.RadioButton103.Checked Then
            wNarabekaeSW = 0
        Else
            wNarabekaeSW = 1
        End If

        If wNarabekaeSW = 0 Then
            Me.DataView3.Sort = "ヘルパー員カナ名 ASC, ヘルパー員漢字 ASC"
        Else
            Me.DataView3.Sort = "ヘルパー員番号 ASC"
        End If

        Call SetGrid()
    End Sub

    ''' <summary>
    ''' SetGrid first counts the chosen day's planned visits through DataView1. It then walks the
    ''' helpers in DataView3 order, filters DataView2 to each helper's visits that day, and writes
    ''' one grid row per visit with the client name, time range, service text and send tick. It
    ''' leaves MaxData equal to the number of rows written, which is the count the send loop walks.
    ''' </summary>
    Private Sub SetGrid()
        Dim strBuf As String
        Dim strKana As String
        Dim strKanji As String
        Dim intCode As Integer
        Dim gridRIndex As Integer
        Dim buf10 As String
        Dim intI, intKazu As Integer
        Dim intJ, intKazu2 As Integer
        Dim intKomoku As Integer
        Dim intShubetsu As Integer
        Dim intCode2 As Integer
        Dim drUser As DataRow
        Dim strName As String
        Dim strKomoku As String
        Dim intKazu3 As Integer
        Dim intKazu4 As Integer
        Dim strTime As String
        Dim strBStartTime As String
        Dim strBEndTime As String
        Dim strMailAddress As String
        Dim wCheck As Boolean

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' This count only decides whether any visits exist for the chosen day. The grid itself is
        ' built per helper from DataView2.
        strBuf = "年 = " & CurrentYear & " And 月 = " & NowMonth & " And 日 = " & NowDay & " And 予定 > 0"

        Me.DataView1.RowFilter = strBuf

        intKazu = Me.DataView1.Count

        MaxData = intKazu

        ' With no visits the grid is emptied and MaxData stays 0, so the send button does nothing.
        If MaxData = 0 Then
            Me.Sheet1.MaxRows = 0
            Exit Sub
        End If

        intKazu3 = Me.DataView3.Count
        If intKazu3 = 0 Then
            MaxData = 0
            Me.Sheet1.MaxRows = 0
            Exit Sub
        End If

        Me.Sheet1.Redraw = False

        ' Rows are written by index up to this bound. MaxRows is trimmed to the real row count at
        ' the end.
        Me.Sheet1.MaxRows = MaxData

        ' MaxData is always above zero here, because the zero cases returned earlier.
        If MaxData > 0 Then
            gridRIndex = 0

            ' DataView3's sort order (kana name or helper number) sets the grid order, and so the
            ' order in which mails are sent.
            For intJ = 0 To intKazu3 - 1
                ' A null helper number becomes 0, and its filter then matches visits stored with
                ' helper number 0. The send loop never mails rows with helper number 0.
                If IsDBNull(Me.DataView3(intJ)("ヘルパー員番号")) Then
                    intCode = 0
                Else
                    intCode = Me.DataView3(intJ)("ヘルパー員番号")
                End If

                If IsDBNull(Me.DataView3(intJ)("ヘルパー員漢字")) Then
                    strKanji = ""
                Else
                    strKanji = Me.DataView3(intJ)("ヘルパー員漢字")
                End If

                If IsDBNull(Me.DataView3(intJ)("ヘルパー員カナ名")) Then
                    strKana = ""
                Else
                    strKana = Me.DataView3(intJ)("ヘルパー員カナ名")
                End If

                If IsDBNull(Me.DataView3(intJ)("メールアドレス")) Then
                    strMailAddress = ""
                Else
                    strMailAddress = Me.DataView3(intJ)("メールアドレス")
                End If

                ' This is DataView1's filter plus the helper number. A visit whose helper number
                ' is not in the helper table is counted by DataView1 but gets no row here. For
                ' example, 5 visits with one for an unknown helper give MaxRows 5 at first and 4
                ' after the trim at the end.
                strBuf = "年 = " & CurrentYear & " And 月 = " & NowMonth & " And ヘルパー員番号 = " & intCode & " And 日 = " & NowDay & " And 予定 > 0"

                Me.DataView2.RowFilter = strBuf
                intKazu2 = Me.DataView2.Count

                ' DataView2 has no Sort set in this form, so a helper's visits appear in table row
                ' order, not ordered by time.
                If intKazu2 > 0 Then
                    For intI = 0 To intKazu2 - 1
                        If IsDBNull(Me.DataView2(intI)("利用者番号")) Then
                            intCode2 = 0
                        Else
                            intCode2 = Me.DataView2(intI)("利用者番号")
                        End If

                        If IsDBNull(Me.DataView2(intI)("種類")) Then
                            intShubetsu = 0
                        Else
                            intShubetsu = Me.DataView2(intI)("種類")
                        End If

                        If IsDBNull(Me.DataView2(intI)("項目")) Then
                            intKomoku = 0
                        Else
                            intKomoku = Me.DataView2(intI)("項目")
                        End If

                        If IsDBNull(Me.DataView2(intI)("開始時間")) Then
                            strBStartTime = "00:00"
                        Else
                            strTime = Me.DataView2(intI)("開始時間")
                            ' The time is taken as its first two and last two characters, so
                            ' "0930" becomes "09:30". A null time shows as "00:00".
                            strBStartTime = Microsoft.VisualBasic.Left(strTime, 2) & ":" & Microsoft.VisualBasic.Right(strTime, 2)
                        End If

                        If IsDBNull(Me.DataView2(intI)("終了時間")) Then
                            strBEndTime = "00:00"
                        Else
                            strTime = Me.DataView2(intI)("終了時間")
                            strBEndTime = Microsoft.VisualBasic.Left(strTime, 2) & ":" & Microsoft.VisualBasic.Right(strTime, 2)
                        End If

                        ' An unknown client number gives a blank client name.
                        drUser = Me.dsUser.利用者.Rows.Find(intCode2)
                        If Not drUser Is Nothing Then
                            strName = drUser("利用者名・漢字")
                        Else
                            strName = ""
                        End If

                        ' Type and item together pick the benefit row whose description becomes
                        ' column 5.
                        strBuf = "種類 = " & intShubetsu & " And 項目 = " & intKomoku
                        Me.DataView4.RowFilter = strBuf

                        intKazu4 = Me.DataView4.Count

                        ' Only the first matching type/item row supplies the service text. No
                        ' match leaves it blank.
                        If intKazu4 > 0 Then
                            If IsDBNull(Me.DataView4(0)("介護サービス内容")) Then
                                strKomoku = ""
                            Else
                                strKomoku = Me.DataView4(0)("介護サービス内容")
                            End If
                        Else
                            strKomoku = ""
                        End If

                        ' For example, "0900" and "1030" give "09:00 ～ 10:30". This text is the
                        ' start of each mail body line.
                        buf10 = strBStartTime & " ～ " & strBEndTime

                        ' Every visit row is written at gridRIndex, so rows stay grouped by helper
                        ' in DataView3 order, which is the grouping the send loop depends on.
                        Me.Sheet1.Rows(gridRIndex).Height = 22
                        Me.Sheet1(0, gridRIndex).Value = intCode
                        Me.Sheet1(1, gridRIndex).Value = strKanji
                        Me.Sheet1(2, gridRIndex).Value = strKana
                        Me.Sheet1(3, gridRIndex).Value = strName
                        Me.Sheet1(4, gridRIndex).Value = buf10
                        Me.Sheet1(5, gridRIndex).Value = strKomoku
                        Me.Sheet1(6, gridRIndex).Value = strMailAddress

                        ' Rows that fail the address check get 0 in column 7 and a disabled cell,
                        ' so the send loop always skips them. Passing rows start at 1 and can be
                        ' cleared by the user.
                        wCheck = CheckMailAddress(strMailAddress)
                        If wCheck Then
                            Me.Sheet1(7, gridRIndex).Enabled = True
                            Me.Sheet1(7, gridRIndex).Value = 1
                        Else
                            Me.Sheet1(7, gridRIndex).Value = 0
                            Me.Sheet1(7, gridRIndex).Enabled = False
                        End If

                        gridRIndex = gridRIndex + 1
                    Next intI
                End If
            Next intJ
        End If

        ' The count is trimmed from the DataView1 total to the rows actually written.
        MaxData = gridRIndex
        Me.Sheet1.MaxRows = MaxData
        Me.Sheet1.Redraw = True

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    Private Function CheckMailAddress(ByVal madr As String) As Boolean
        Dim rtnSW As Boolean
        Dim intP As Integer
        Dim strAddr As String

        rtnSW = True

        If Len(madr) < 5 Then
            rtnSW = False
        Else
            intP = InStr(madr, "@")
            If intP < 2 Then
                rtnSW = False
            Else
                ' Only the text after the first "@" is searched for the dot, so a dot before the
                ' "@" does not count.
                strAddr = Microsoft.VisualBasic.Right(madr, Len(madr) - intP)
                intP = InStr(strAddr, ".")
                If intP = 0 Then
                    rtnSW = False
                End If
            End If
        End If

        CheckMailAddress = rtnSW

    End Function

    ''' <summary>
    ''' Pressing Enter in the month combo or the day box checks the typed value, applies it if it is
    ''' in range, and rebuilds the grid. Focus then moves to the other control. The key is marked
    ''' handled so the Enter press goes no further.
    ''' </summary>
    Private Sub MixedControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Combo101.KeyPress, Edit102.KeyPress
        Dim intMonth As Integer
        Dim intDay As Integer
        Dim intIndex As Object

        If e.KeyChar = vbCr Then
            e.Handled = True

            ' TabIndex tells the two controls apart: 101 is the month combo and 102 is the day
            ' edit. Enter moves focus to the other control.
            intIndex = sender.tabindex

            If intIndex = 101 Then
                intMonth = CInt(Me.Combo101.Value)

                If intMonth > 0 And intMonth < 13 Then
                    NowMonth = intMonth

                    XferDate = CurrentYear & "/" & NowMonth & "/" & NowDay

                    Call SetGrid()
                Else
                    ' An out-of-range month is replaced by the last accepted value, and the grid
                    ' is left as it was.
                    Me.Combo101.Value = NowMonth
                End If

                Me.Edit102.Focus()
            ElseIf intIndex = 102 Then
                ' The leading "0" turns empty text into 0, which the range check then rejects. The
                ' day is checked only against 1 to 31, not against the month's length.
                intDay = CInt("0" & Me.Edit102.Text)

                If intDay > 0 And intDay < 32 Then
                    NowDay = intDay

                    XferDate = CurrentYear & "/" & NowMonth & "/" & NowDay

                    Call SetGrid()
                Else
                    ' An out-of-range day is replaced by the last accepted day, and the grid is
                    ' left as it was.
                    Me.Edit102.Text = NowDay
                End If

                Me.Combo101.Focus()
            End If

        End If
    End Sub

End Class
