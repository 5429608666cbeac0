' Keeps one user's monthly service plan for the current year and month on the mrs101 grid. On load
' it fills all its datasets through data adapters, then shows the first user in the user list.
' Adding a line appends three rows that share one number (to DataView1, DataView2 and DataView3)
' and clears the new line in the Plan and wPlan arrays. Changing the user or the month calls
' UnitCalcAll and DataUpdate for the data being left, then stores the new key and rebuilds the
' grid with SetGrid and SetCal. InitFlag holds back these rebuilds while Load runs, and QuitFlag
' keeps QuitSub from running twice.
Partial Public Class Entry01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitFlag is set first because Load assigns control values, such as Combo201.Value and the
    ''' user fields set through SetUserSub. The handlers for those controls check InitFlag and take
    ''' their quiet path, so they do not save or redraw before the data is loaded.
    ''' </summary>
    Private Sub Entry01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        '初期化中のフラグ
        InitFlag = True

        '非表示
        Me.Visible = False
        '砂時計
        Cursor.Current = Cursors.WaitCursor

        'フォームの初期設定
        Me.Text = "利用者予定入力"
        'フォーム表示位置の復元 
        Me.Location = New Point(CurrentPositionX, CurrentPositionY)

        '年月日（セレクトキーの設定）
        Number11.Shortcuts.Add(Keys.Enter, GrapeCity.Win.Input.KeyActions.Tab)
        ' Enter moves focus to the next control in these two number fields, the same as Tab.
        Number12.Shortcuts.Add(Keys.Enter, GrapeCity.Win.Input.KeyActions.Tab)

        ToolTip1.SetToolTip(Button101, "利用者の一覧表選択")
        ToolTip1.SetToolTip(Button102, "居宅支援事業所の一覧表選択")
        ToolTip1.SetToolTip(Button103, "居宅支援担当者の一覧表選択")
        ToolTip1.SetToolTip(Button104, "１行追加する")
        ToolTip1.SetToolTip(Button105, "現在の行を削除する")
        ToolTip1.SetToolTip(Button106, "日常データ管理メニュー画面に戻る")
        ToolTip1.SetToolTip(Button107, "ヘルプ画面の表示")


        ToolTip1.SetToolTip(Button108, "この予定の当月内での繰返し")

        ToolTip1.SetToolTip(Button108, "この予定の当月内での繰返し")


        '要介護条件文字列設定
        Jyoukyou(0) = "要支援１"    '1
        ' The position in this array is the care level minus one. The trailing numbers are the
        ' level codes, so level 3 reads Jyoukyou(2).
        Jyoukyou(1) = "要支援２"    '2
        Jyoukyou(2) = "要介護１"    '3
        Jyoukyou(3) = "要介護２"    '4
        Jyoukyou(4) = "要介護３"    '5
        Jyoukyou(5) = "要介護４"    '6
        Jyoukyou(6) = "要介護５"    '7

        '曜日の設定（文字列）
        Youbi(0) = "日"
        ' Index 0 is Sunday and index 6 is Saturday, which matches the numbering of .NET
        ' DayOfWeek.
        Youbi(1) = "月"
        Youbi(2) = "火"
        Youbi(3) = "水"
        Youbi(4) = "木"
        Youbi(5) = "金"
        Youbi(6) = "土"

        '月（アップダウンコントロール選択対象）の設定
        For i = 1 To 12
            ' The items are the integers 1 to 12, so SelectedIndex + 1 gives the month number, as
            ' used in Combo201_SelectedIndexChanged.
            Me.Combo201.Items.Add(i)
        Next


        '現在の年/月/利用者の保存（再描画チェック用）
        NowYear = CurrentYear      '表示中の年
        NowMonth = CurrentMonth    '表示中の月
        UserNum = 0                '表示中の利用者番号
        UserName = ""              '表示中の利用者名

        '利用者予定データセットのロード
        odaUserEntry.Fill(Me.dsUserEntry, "利用者予定データ")

        'DB読込開始
        '利用者予定データセットのロード
        odaUserPlan.Fill(Me.dsUserPlan, "利用者予定")
        ' Every table is loaded whole at open time. The later switches between users and months
        ' work on these in-memory datasets until DataUpdate writes them back.
        odaUserResult.Fill(Me.dsUserResult, "利用者実績")

        odaHelperPlan.Fill(Me.dsHelperPlan, "ヘルパー員予定")
        odaHelperResult.Fill(Me.dsHelperResult, "ヘルパー員実績")


        '利用者フォームデータセットのロード
        odaUser.Fill(Me.dsUser, "利用者")

        '会社フォームデータセットのロード
        odaCompany.Fill(Me.dsCompany, "介護事業所")
        odaStaff.Fill(Me.dsStaff, "介護事業所社員")


        '給付限度基準額データセットのロード
        odaAllowance.Fill(Me.dsAllowance, "介護給付費")

        'カレンダーの取り込み
        odaCalendar.Fill(Me.dsCalendar, "カレンダー")


        ' Sort setting 0 orders the three pick lists by kana reading; any other value orders them
        ' by number. Setting Checked here raises MixedControl_CheckedChanged, which applies the
        ' same sort again.
        If NarabekaeSW = 0 Then
            DataView8.Sort = "利用者名・カナ ASC"
            DataView9.Sort = "居宅支援事業所カナ ASC"
            DataView10.Sort = "社員カナ名 ASC"
            RadioButton301.Checked = True
        Else
            DataView8.Sort = "利用者番号 ASC"
            DataView9.Sort = "居宅支援事業所番号 ASC"
            DataView10.Sort = "番号 ASC"
            RadioButton302.Checked = True
        End If

        'システム日付とシステム会社　システム利用者情報入力----------------------------------
        wKaishaJigyouNum = KaishaJigyouNum
        wKaishaName = KaishaName
        ' Assigning Number11.Value may raise Number11_ValueChanged. That handler has no InitFlag
        ' check, so SetCompany2 can run during Load.
        Number11.Value = wKaishaJigyouNum

        ' Office 0 means no office is chosen, so the staff list keeps its current filter. Office
        ' 12, for example, gives the filter "居宅支援事業所番号 = 12".
        If wKaishaJigyouNum <> 0 Then
            Dim ff As String = "居宅支援事業所番号 = " & wKaishaJigyouNum
            DataView10.RowFilter = ff
        End If
        '--------------------------------------------------------------------------------------
        'システム介護支援専門員
        wKaishaTantouNum = KaishaTantouNum
        wKaishaTantouName = KaishaTantouName
        Number12.Value = wKaishaTantouNum

        ' Combo201.Value is set while InitFlag is still True, so Combo201_SelectedIndexChanged
        ' returns at once and does not save or redraw.
        Label100.Text = NowYear
        Combo201.Value = NowMonth


        Me.Edit202.Text = wKaishaName
        Me.Edit203.Text = wKaishaTantouName

        mrs101.RowHeaders.Visible = False

        Dim cnt As Integer '件数
        '利用者予定入力-----------------------------------
        'Dataview8の作成
        '--------------------------------------------------
        '件数のカウント
        cnt = DataView8.Count

        ' If the user list has any rows, the first row in the current sort order is shown. Because
        ' InitFlag is True, SetUserSub only records the number and name. With no rows, the labels
        ' show UserNum 0 and an empty name.
        If cnt > 0 Then

            Call SetUserSub(0)

        Else

            '利用者情報
            Number101.Value = UserNum
            Label101.Text = UserName

        End If

        '項目    実績区分（1:実績 none 2:欠　3:兼）
        '        予定区分（1:予定 none 2:欠　3:兼）
        '種類    居宅介護，重度訪問介護，同行援護
        '        行動援護，重度障害者包括支援，自立支援
        Call CheckKindSub()

        '初期化中のフラグ解除
        InitFlag = False

        'グリッド初期設定
        mrs101.Redraw = False
        ' InitFlag is cleared before the grid is built. Redraw stays off around SetGrid and SetCal
        ' so the grid paints once, after both have run.
        Call SetGrid()


        'カレンダー表示
        Call SetCal()
        mrs101.Redraw = True

        ' ChangeNumMax counts changes to day numbers. QuitSub calls ChangeNumUpdate only when this
        ' count is above zero.
        ChangeNumMax = 0 '日数変更件数

        ' Each flag is True while its pick list is shown. The buttons switch the matching list on
        ' and off, and the list's selection handler acts only while its flag is True.
        ListBox101Flag = False
        ListBox102Flag = False
        ListBox103Flag = False


        ' QuitSub returns at once when QuitFlag is True, so clearing it here lets the first exit
        ' save the data.
        QuitFlag = False '終了フラグ

        'マウスカーソルを元に戻す
        Cursor.Current = Cursors.Default
        ' The form stays hidden until the grid and calendar are ready, and then it is shown.
        Me.Visible = True

        Number11.Focus()

    End Sub    'フォームのロード

    '1行追加ボタンの処理（追加）------------------------------------------------------
    '           追加後の行をカレントとする最後の行以降の１行を追加
    '--------------------------------------------------------------------------------
    Private Sub Button104_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        ' Adds one line for the current user and month at the end of the grid. It appends linked
        ' rows to the three views and makes the new line the active one.
        Dim i As Integer '繰り返し変数
        Dim rv As DataRowView

        Dim wEntryNum As Integer   '入力行番号
        ' MakeNumber gives one number that is written to all three new rows, and the 番号 field
        ' links them. DelHelperData and DelUserData act on the line by its row position.
        wEntryNum = MakeNumber()   '番号取得

        '利用者予定---------------------------------------------------------------------------
        rv = DataView1.AddNew()

        ' The new schedule line starts with kind, item and units at 0, and both times as the text
        ' "0000". The service office comes from the system KaishaJigyouNum, not from the office
        ' picked on the form.
        rv.Item("年") = NowYear                 '項目
        rv.Item("月") = NowMonth                '項目
        rv.Item("利用者番号") = UserNum                '項目
        rv.Item("番号") = wEntryNum             '項目
        rv.Item("種類") = 0            '項目
        rv.Item("項目") = 0            '項目
        rv.Item("単位数") = 0           '項目
        rv.Item("開始時間") = "0000"         '項目
        rv.Item("終了時間") = "0000"         '項目
        rv.Item("サービス事業所番号") = KaishaJigyouNum       '項目

        ' EndEdit commits the new row, so the DataView1.Count read next includes it.
        rv.EndEdit() '値の確定

        Dim count As Integer '行の数取得
        ' The code uses count - 1 as the grid row of the new line. For example, two existing lines
        ' give count 3, and the new line is row 2.
        count = DataView1.Count

        '居宅支援事業所名
        Dim ff As DataRow   '
        ' Find looks up the office by the table's primary key. Column 25, sub-row 0 of the new
        ' line shows the office name, or an empty text when the office number is not found.
        ff = dsCompany.介護事業所.Rows.Find(KaishaJigyouNum)
        If ff IsNot Nothing Then
            mrs101.Item(count - 1, 25, 0).Value = ff("居宅支援事業所名")
        Else
            mrs101.Item(count - 1, 25, 0).Value = ""
        End If

        '利用者予定---------------------------------------------------------------------------
        rv = DataView2.AddNew()

        Dim row As Integer '行の数取得
        ' The grid's line count, so row - 1 indexes the new line in Plan and wPlan.
        row = count

        rv.Item("年") = NowYear     '項目
        rv.Item("月") = NowMonth    '項目
        rv.Item("利用者番号") = UserNum     '項目
        rv.Item("番号") = wEntryNum           '項目
        rv.Item("サービス事業所番号") = KaishaJigyouNum '項目

        ' All 31 day cells and the total start at zero, so the new plan line schedules nothing
        ' until a user enters values.
        rv.Item("予定1") = 0            '項目
        rv.Item("予定2") = 0            '項目
        rv.Item("予定3") = 0            '項目
        rv.Item("予定4") = 0            '項目
        rv.Item("予定5") = 0            '項目
        rv.Item("予定6") = 0            '項目
        rv.Item("予定7") = 0            '項目
        rv.Item("予定8") = 0            '項目
        rv.Item("予定9") = 0            '項目
        rv.Item("予定10") = 0            '項目
        rv.Item("予定11") = 0            '項目
        rv.Item("予定12") = 0            '項目
        rv.Item("予定13") = 0            '項目
        rv.Item("予定14") = 0            '項目
        rv.Item("予定15") = 0           '項目
        rv.Item("予定16") = 0           '項目
        rv.Item("予定17") = 0           '項目
        rv.Item("予定18") = 0           '項目
        rv.Item("予定19") = 0           '項目
        rv.Item("予定20") = 0           '項目
        rv.Item("予定21") = 0           '項目
        rv.Item("予定22") = 0           '項目
        rv.Item("予定23") = 0           '項目
        rv.Item("予定24") = 0           '項目
        rv.Item("予定25") = 0           '項目
        rv.Item("予定26") = 0           '項目
        rv.Item("予定27") = 0           '項目
        rv.Item("予定28") = 0           '項目
        rv.Item("予定29") = 0           '項目
        rv.Item("予定30") = 0           '項目
        rv.Item("予定31") = 0           '項目
        rv.Item("予定合計") = 0          '項目

        rv.EndEdit() '値の確定

        '予定行の初期データの設定
        For i = 0 To 31
            ' Clears slots 0 to 31 of the new line in both arrays. LoopCopy stores day d at slot d
            ' - 1, so slots 0 to 30 hold days 1 to 31.
            Plan(row - 1, i) = 0
            wPlan(row - 1, i) = 0
        Next


        '利用者実績---------------------------------------------------------------------------
        rv = DataView3.AddNew()

        rv.Item("年") = NowYear     '項目
        rv.Item("月") = NowMonth    '項目
        rv.Item("利用者番号") = UserNum     '項目
        rv.Item("番号") = wEntryNum           '項目
        rv.Item("サービス事業所番号") = KaishaJigyouNum '項目

        ' The result row mirrors the plan row: the same key fields, with all 31 days and the total
        ' set to zero.
        rv.Item("実績1") = 0            '項目
        rv.Item("実績2") = 0            '項目
        rv.Item("実績3") = 0            '項目
        rv.Item("実績4") = 0            '項目
        rv.Item("実績5") = 0            '項目
        rv.Item("実績6") = 0            '項目
        rv.Item("実績7") = 0            '項目
        rv.Item("実績8") = 0            '項目
        rv.Item("実績9") = 0            '項目
        rv.Item("実績10") = 0            '項目
        rv.Item("実績11") = 0            '項目
        rv.Item("実績12") = 0            '項目
        rv.Item("実績13") = 0            '項目
        rv.Item("実績14") = 0            '項目
        rv.Item("実績15") = 0           '項目
        rv.Item("実績16") = 0           '項目
        rv.Item("実績17") = 0           '項目
        rv.Item("実績18") = 0           '項目
        rv.Item("実績19") = 0           '項目
        rv.Item("実績20") = 0           '項目
        rv.Item("実績21") = 0           '項目
        rv.Item("実績22") = 0           '項目
        rv.Item("実績23") = 0           '項目
        rv.Item("実績24") = 0           '項目
        rv.Item("実績25") = 0           '項目
        rv.Item("実績26") = 0           '項目
        rv.Item("実績27") = 0           '項目
        rv.Item("実績28") = 0           '項目
        rv.Item("実績29") = 0           '項目
        rv.Item("実績30") = 0           '項目
        rv.Item("実績31") = 0           '項目
        rv.Item("実績合計") = 0          '項目

        rv.EndEdit() '値の確定

        '行削除ボタンの有効設定-----------------------------------------------------
        If count > 0 Then
            ' Delete and repeat are enabled because a line now exists.
            Button105.Enabled = True
            Button108.Enabled = True
        Else
            Button105.Enabled = False
            Button108.Enabled = False
        End If
        '-------------------------------------------------------------------------------
        'セルの活性化
        If DayMax < 31 Then
            ' Day d sits in column d + 8, sub-row 1, so the days after the month's end are
            ' disabled. For example, DayMax 28 disables columns 37 to 39, which are days 29 to 31.
            For i = DayMax + 1 To 31
                mrs101(count - 1, i + 8, 1).Enabled = False

            Next i
        End If

        mrs101.Focus()

        ' The cursor goes to column 6, sub-row 1 of the new line, ready for input.
        mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(count - 1, 6, 1)
        '----------------------------------------------------------------------------------


    End Sub    '１行追加

    '1行削除ボタンの処理（現在の行を削除する）
    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click

        Dim i As Integer '繰り返し変数
        Dim ActivePosition As New GrapeCity.Win.ElTabelle.MPosition
        Dim cnt As Integer '予定行数
        cnt = DataView1.Count '
        ' With no lines, there is nothing to delete, so the method returns before asking the user.
        If cnt < 1 Then
            Exit Sub
        End If


        Dim as_presentrow As Integer  '表示行位置
        Dim Msg As Integer '応答

        'グリッドコントロールの現在位置を取得 
        ActivePosition = mrs101.ActivePosition '-------------------
        ' MRow is the 0-based index of the record under the cursor, and it identifies the line to
        ' delete.
        as_presentrow = ActivePosition.MRow   '現在の表示行オフセット(0開始)

        '確認メッセージ-----------------------------------------
        Msg = MsgBox("１行削除すると共に、この行に関する全てのヘルパー予定/実績データも同時に削除します。", vbOKCancel + vbExclamation, "削除")
        ' After OK, the helper plan and result data for the line are removed first. Then
        ' DelUserData moves the later lines forward, and the same row index is passed to both
        ' calls.
        If Msg = vbCancel Then Exit Sub

        '行削除

        'ヘルパー予定と実績データも削除する
        Call DelHelperData(as_presentrow)

        '＊現在の行より後ろの行を１つ前に移動する・日付数を1日前に設定する
        '    　ヘルパー予定/実績の日付も同時に考慮する
        Call DelUserData(as_presentrow)

        '件数カウント
        cnt = DataView1.Count

        '行削除ボタンの有効設定-----------------------------------------------------
        If cnt > 0 Then
            Button105.Enabled = True
            Button108.Enabled = True
        Else
            Button105.Enabled = False
            Button108.Enabled = False
        End If

        '全行振番設定-------------------------------------------------------------------
        If cnt <= 0 Then
            ' If no lines remain, there is nothing to renumber.
            mrs101.Focus()
            Exit Sub
        End If

        For i = 0 To cnt - 1
            mrs101(i, 0, 0).Value = i + 1
        Next
        '-------------------------------------------------------------------------------

        mrs101.Focus()


    End Sub '１行削除ボタン

    '一括入力ボタン（当月内同一曜日）の処理（繰返し入力）
    Private Sub Button108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button108.Click
        LoopCopy()
    End Sub
    '一括入力（当月内同一曜日）メニューの処理（繰返し入力）
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        LoopCopy()
    End Sub
    ''' <summary>
    ''' Copies the value in the active day cell to every later day in the month that falls on the
    ''' same weekday, both in Plan and on the grid, and then calls UnitCalcAll.
    ''' </summary>
    Private Sub LoopCopy()
        Dim i As Integer '繰り返し変数

        '連続コピー
        Dim ActivePosition As New GrapeCity.Win.ElTabelle.MPosition
        Dim as_column As Integer '列位置
        Dim as_row As Integer    '行位置
        Dim as_presentrow As Integer  '表示行位置
        Dim idx As Integer

        ActivePosition = mrs101.ActivePosition '-------------------

        as_column = ActivePosition.Column     '現在の列オフセット(0開始)
        as_row = ActivePosition.Row           '現在の行オフセット(1開始)
        as_presentrow = ActivePosition.MRow   '現在の表示行オフセット(0開始)

        ' Only sub-row 1 holds the day plan cells. A cursor on any other sub-row does nothing.
        If as_row <> 1 Then
            Exit Sub
        End If
        ' Columns 9 to 39 hold days 1 to 31.
        If as_column < 9 Or as_column > 39 Then
            Exit Sub
        End If

        ' idx is the day of the month. For example, column 12 gives day 4.
        idx = as_column - 8

        ' The method stops when no later day on the same weekday lies in this month. For example,
        ' day 25 in a 30-day month gives 32, which is past the end.
        If idx + 7 > DayMax Then
            Exit Sub
        End If

        Dim wPresentValue As Integer
        'コピー元の値を取得
        wPresentValue = mrs101(as_presentrow, as_column, as_row).Value
        'idxから１週間の曜日データに等しい日のデータを更新
        For i = idx + 7 To DayMax Step 7
            ' Starting from day 3 in a 31-day month, the loop fills days 10, 17, 24 and 31: slots
            ' 9, 16, 23 and 30 in Plan, and columns 18, 25, 32 and 39 on the grid. The source day
            ' itself is not written here.
            Plan(as_presentrow, i - 1) = wPresentValue  '列i対応のコピー元のデータを格納
            mrs101(as_presentrow, i + 8, as_row).Value = wPresentValue '画面セル更新
        Next i

        'ユニット単価計算
        Call UnitCalcAll()

    End Sub


    'ヘルプボタン
    Private Sub Button107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button107.Click

        ' Opens the Entry01 topic page from the help file set on HelpProvider1.
        Help.ShowHelp(New Control, Me.HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\Entry01.html")

    End Sub

    '終了ボタン
    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click

        ' QuitFlag is set after QuitSub runs, so any later call to QuitSub, such as from the
        ' Closed handler, returns without saving or disposing a second time.
        QuitSub()   '終了処理
        QuitFlag = True

    End Sub

    'フォームの終了処理
    Private Sub Entry01_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

        ' When the window is closed without using the exit button, this call saves and disposes.
        ' When the exit button already ran QuitSub, QuitFlag makes this call return at once.
        QuitSub()   '終了処理

    End Sub

    Private Sub QuitSub()

        ' This guard makes sure the save and the disposal below run once only.
        If QuitFlag Then Exit Sub

        ' Pending day-number changes are written before DataUpdate asks about the remaining
        ' changes.
        If ChangeNumMax > 0 Then
            Call ChangeNumUpdate()
        End If

        'データの更新
        Call DataUpdate()

        ' The views and adapters are disposed only after DataUpdate, because DataUpdate writes
        ' through the adapters.
        DataView1.Dispose()
        DataView2.Dispose()
        DataView3.Dispose()
        DataView4.Dispose()
        DataView5.Dispose()
        DataView6.Dispose()
        DataView7.Dispose()
        DataView8.Dispose()
        DataView9.Dispose()
        DataView10.Dispose()
        DataView11.Dispose()

        odaUserEntry.Dispose()
        odaUserPlan.Dispose()
        odaUserResult.Dispose()
        odaHelperPlan.Dispose()
        odaHelperResult.Dispose()
        odaUser.Dispose()
        odaCompany.Dispose()
        odaStaff.Dispose()
        odaAllowance.Dispose()
        odaCalendar.Dispose()

        'システム会社
        If wKaishaJigyouNum <> KaishaJigyouNum Or wKaishaTantouNum <> KaishaTantouNum Then
            KaishaJigyouNum = wKaishaJigyouNum
            KaishaName = wKaishaName
            KaishaTantouNum = wKaishaTantouNum
            KaishaTantouName = wKaishaTantouName
            SysSave()
        End If

        ' Dispose runs last, after the data and the system values have been saved.
        Me.Dispose()

    End Sub

    '一覧表のならべ変え
    Private Sub MixedControl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton302.CheckedChanged, RadioButton301.CheckedChanged

        ' One handler serves both radio buttons. Setting Checked on a button that is already
        ' checked does not raise the event again, so the handler does not loop.
        If RadioButton301.Checked = True Then
            wNarabekaeSW = 0
        Else
            wNarabekaeSW = 1
        End If

        If wNarabekaeSW = 0 Then
            DataView8.Sort = "利用者名・カナ ASC"
            DataView9.Sort = "居宅支援事業所カナ ASC"
            DataView10.Sort = "社員カナ名 ASC"
            RadioButton301.Checked = True   '（読み）
        Else
            DataView8.Sort = "利用者番号 ASC"
            DataView9.Sort = "居宅支援事業所番号 ASC"
            DataView10.Sort = "番号 ASC"
            RadioButton302.Checked = True   '（番号）
        End If

    End Sub


    'データの更新（Dataview1 利用者予定、Dataview2 利用者予定、Dataview3 利用者実績）
    Private Sub DataUpdate()
        Dim ActivePosition As New GrapeCity.Win.ElTabelle.MPosition
        Dim as_column As Integer '列位置
        Dim as_row As Integer    '行位置
        Dim as_presentrow As Integer  '表示行位置
        Dim chgflg As Boolean    '変更フラグ（True:有り）
        Dim Msg As Integer       '応答
        Dim ret As Integer        '更新戻り値

        ActivePosition = mrs101.ActivePosition '現在の位置取得-------
        as_column = ActivePosition.Column     '現在の列オフセット(0開始)
        as_row = ActivePosition.Row           '現在の行オフセット(1開始)
        as_presentrow = ActivePosition.MRow   '現在の表示行オフセット(0開始)

        '編集確定
        '利用者予定---------------------------------------------------------------------------
        BindingContext(DataView1).EndCurrentEdit()  '編集確定　'
        '利用者予定---------------------------------------------------------------------------
        BindingContext(DataView2).EndCurrentEdit()  '編集確定　'
        '利用者実績---------------------------------------------------------------------------
        BindingContext(DataView3).EndCurrentEdit()  '編集確定　'

        '利用者予定データの更新------------------------------------------------------------

        chgflg = dsUserEntry.HasChanges()

        ' First, all three views commit their current edits. If the schedule dataset has changes,
        ' one question covers all three tables. If it has none, the plan dataset is checked next,
        ' after CheckPlanChange runs. If the plan has no changes either, changed results are
        ' written without a question.
        If chgflg = True Then
            Msg = MsgBox("データが変更されています。データベースを更新しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "データ更新")

            ' With Yes, each table is written only when its own dataset has changes. The schedule
            ' is written first, then the plan, then the results.
            If Msg = MsgBoxResult.Yes Then
                '利用者予定データの更新------------------------------------------------------
                ret = odaUserEntry.Update(Me.dsUserEntry, "利用者予定データ")
                '------------------------------------------------------------------------------

                '利用者予定の更新------------------------------------------------------------
                Call CheckPlanChange() '利用者予定の変更確認

                ' CheckPlanChange is called before HasChanges, so anything it changes in
                ' dsUserPlan counts toward this check.
                chgflg = dsUserPlan.HasChanges()

                If chgflg = True Then
                    ret = odaUserPlan.Update(Me.dsUserPlan, "利用者予定")
                Else
                    ' With nothing to write, any open edit on the current plan row is dropped.
                    BindingContext(DataView2).CancelCurrentEdit()
                    BindingContext(DataView2).EndCurrentEdit()
                End If
                '----------------------------------------------------------------------------

                '利用者実績------------------------------------------------------------------
                '利用者予定実績の変更確認
                chgflg = dsUserResult.HasChanges()

                If chgflg = True Then
                    ret = odaUserResult.Update(Me.dsUserResult, "利用者実績")
                Else
                    BindingContext(DataView3).CancelCurrentEdit()
                    BindingContext(DataView3).EndCurrentEdit()
                End If
                '----------------------------------------------------------------------------

            Else

                '利用者予定データへの更新キャンセル-------------------------------------------
                BindingContext(DataView1).CancelCurrentEdit()
                ' No only cancels the edit open on each view's current row. Row changes that were
                ' committed earlier stay in the datasets.
                BindingContext(DataView1).EndCurrentEdit()

                '利用者予定へのの更新キャンセル----------------------------------------------
                BindingContext(DataView2).CancelCurrentEdit()
                BindingContext(DataView2).EndCurrentEdit()

                '利用者実績へのの更新キャンセル----------------------------------------------
                BindingContext(DataView3).CancelCurrentEdit()
                BindingContext(DataView3).EndCurrentEdit()

            End If
        Else
            '利用者予定の更新------------------------------------------------------------
            Call CheckPlanChange() '利用者予定の変更確認

            chgflg = dsUserPlan.HasChanges()

            If chgflg = True Then
                ' This question appears when only the plan and result tables may hold changes.
                Msg = MsgBox("データが変更されています。データベースを更新しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "データ更新")

                If Msg = MsgBoxResult.Yes Then
                    ret = odaUserPlan.Update(Me.dsUserPlan, "利用者予定")

                    '利用者実績------------------------------------------------------------------
                    '利用者予定実績の変更確認
                    chgflg = dsUserResult.HasChanges()

                    ' After the plan is written, the results are written too, if they have
                    ' changes.
                    If chgflg = True Then
                        ret = odaUserResult.Update(Me.dsUserResult, "利用者実績")
                    Else
                        BindingContext(DataView3).CancelCurrentEdit()
                        BindingContext(DataView3).EndCurrentEdit()
                    End If
                    '----------------------------------------------------------------------------

                Else
                    BindingContext(DataView2).CancelCurrentEdit()
                    BindingContext(DataView2).EndCurrentEdit()

                    '利用者実績へのの更新キャンセル----------------------------------------------
                    BindingContext(DataView3).CancelCurrentEdit()
                    BindingContext(DataView3).EndCurrentEdit()


                End If

            Else

                '利用者実績------------------------------------------------------------------
                '利用者予定実績の変更確認
                chgflg = dsUserResult.HasChanges()

                ' In this branch neither the schedule nor the plan changed, and changed results
                ' are written without asking.
                If chgflg = True Then
                    ret = odaUserResult.Update(Me.dsUserResult, "利用者実績")
                Else
                    BindingContext(DataView3).CancelCurrentEdit()
                    BindingContext(DataView3).EndCurrentEdit()
                End If
                '----------------------------------------------------------------------------


            End If
        End If

    End Sub


    ' ボタンからの利用者リスト開始 --------------------------------------------------------
    '「利用者」ボタンクリック時
    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click

        'いずれかのリストボックスが表示されていれば全て押されたことにする---------------
        If ListBox101Flag = False Then

            ' Opening one list hides the other two, and the list is placed just below the field it
            ' fills.
            ListBox102.Visible = False
            ListBox103.Visible = False
            ListBox101.Left = Number101.Left
            ListBox101.Top = Number101.Top + Number101.Height
            ListBox101.BringToFront()
            ListBox101.Visible = True
            ListBox101Flag = True
        Else
            ListBox101.Visible = False
            ListBox101Flag = False
        End If

    End Sub

    '「事業所」ボタンクリック時
    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click

        'いずれかのリストボックスが表示されていれば全て押されたことにする---------------
        If ListBox102Flag = False Then

            ListBox101.Visible = False
            ListBox103.Visible = False
            ListBox102.Left = Edit202.Left
            ListBox102.Top = Edit202.Top + Edit202.Height
            ListBox102.BringToFront()
            ListBox102.Visible = True
            ListBox102Flag = True
        Else

            ListBox102.Visible = False
            ListBox102Flag = False
        End If

    End Sub

    '「事業所担当」ボタンクリック時
    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click

        'いずれかのリストボックスが表示されていれば全て押されたことにする---------------
        If ListBox103Flag = False Then

            ListBox101.Visible = False
            ListBox102.Visible = False
            ListBox103.Left = Edit203.Left
            ListBox103.Top = Edit203.Top + Edit203.Height
            ListBox103.BringToFront()
            ListBox103.Visible = True
            ListBox103Flag = True
        Else

            ListBox103.Visible = False
            ListBox103Flag = False
        End If

    End Sub

    '【日付入力】　 ---------------------------------------------------------------------
    '利用者リストボックスでの入力    :先に選択したセルへの転記
    '*利用者予定入力------------------------------------------------------------------------
    Private Sub ListBox101_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox101.SelectedIndexChanged
        Dim idx As Integer

        '初期化処理中の再入防止------(ListBox101.SelectedIndexChangedのLoad中イベント発生)
        If ListBox101Flag = False Then Exit Sub

        ' The list is hidden and its flag cleared before the user is applied, so this handler acts
        ' once for each time the list is opened.
        ListBox101.Visible = False
        ListBox101Flag = False

        ' The list index is passed to SetUserSub, which reads the same index from DataView8.
        idx = ListBox101.SelectedIndex        '選択された行のindex取得
        Call SetUserSub(idx)                  '利用者リスト該当行項目をセットする
        mrs101.Visible = True
        Me.mrs101.Focus()

    End Sub

    '利用者リストボックスでの入力
    Private Sub SetUserSub(ByVal idx As Integer)
        Dim Jykindex As Integer
        Dim cnt As Integer
        Dim wUserNum As Integer
        Dim wUserName As String
        Dim wJyoukyou As Integer

        ' Reads row idx of DataView8. A null number or level gives 0, and a null name gives an
        ' empty text. An empty view leaves everything unchanged.
        cnt = DataView8.Count
        If cnt <= 0 Then Exit Sub

        '利用者番号---------------------------------------------------------------------------
        If IsDBNull(DataView8.Item(idx).Item("利用者番号")) Then
            wUserNum = 0
        Else
            wUserNum = DataView8.Item(idx).Item("利用者番号")
        End If

        '利用者名・漢字-----------------------------------------------------------------------
        If IsDBNull(DataView8.Item(idx).Item("利用者名・漢字")) Then
            wUserName = ""
        Else
            wUserName = DataView8.Item(idx).Item("利用者名・漢字")
        End If

        '要介護状態----------------------------------------------------------------------------
        If IsDBNull(DataView8.Item(idx).Item("要介護状態")) Then
            wJyoukyou = 0
        Else
            ' Jykindex is the level minus one, and KaigoCond is Jykindex + 1, so KaigoCond ends up
            ' equal to the stored level. For example, level 3 gives index 2 and KaigoCond 3, while
            ' a null level gives 0.
            wJyoukyou = DataView8.Item(idx).Item("要介護状態")
        End If
        '要介護(配列オフセット)---------------------------------------------------------------
        Jykindex = wJyoukyou - 1
        '要介護状態の取得
        KaigoCond = Jykindex + 1

        '再描画（初期表示でない場合・利用者番号が変わった場合）-------------------------------
        'リスト項目と異なっており、初期処理中でない場合---------------------------------------------------

        If InitFlag = False Then
            ' After Load, picking a different user first calls UnitCalcAll and DataUpdate while
            ' UserNum still holds the outgoing user. Only then is the new user stored and the grid
            ' rebuilt. Picking the same user only refreshes the number and name.
            If wUserNum <> UserNum Then
                'ユニット単価計算
                Call UnitCalcAll()

                'データの更新
                Call DataUpdate()

                UserNum = wUserNum
                UserName = wUserName
                mrs101.Redraw = False
                Call SetGrid()
                Call SetCal()
                mrs101.Redraw = True

            Else
                UserNum = wUserNum
                UserName = wUserName
            End If
        Else
            UserNum = wUserNum
            UserName = wUserName

        End If
        '利用者情報
        Number101.Value = UserNum
        ' The labels always show the values that were stored, including 0 and an empty name when
        ' the view has no values.
        Label101.Text = UserName
        '-----------------------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Every key first hides the user list. Enter takes the typed number, looks up the name by
    ''' primary key, and switches user the same way SetUserSub does. An unknown number gives an
    ''' empty name but still switches, and 0 skips the lookup.
    ''' </summary>
    Private Sub Number101_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Number101.KeyPress


        Dim ww As Integer
        Dim ff As DataRow
        Dim kj As String '名前の漢字

        ListBox101.Visible = False

        Select Case e.KeyChar
            Case CChar(ChrW(Keys.Enter))
                ww = Number101.Value
                ' With 0, the shown user stays as it is, but the grid is still made visible and
                ' given focus.
                If ww <> 0 Then

                    '利用者名の漢字の取得-----------------------------------------------------
                    ff = dsUser.利用者.Rows.Find(ww)

                    If ff IsNot Nothing Then
                        kj = ff("利用者名・漢字")
                    Else
                        kj = ""
                    End If

                    '利用者情報の更新(利用者番号が前に入力された値と異なっている場合)--------------------------
                    If ww <> UserNum Then
                        '前の利用者情報の更新
                        'ユニット単価計算
                        Call UnitCalcAll()

                        'データの更新
                        Call DataUpdate()

                        ' UserNum is replaced only after DataUpdate, so the save applies to the
                        ' user who was shown before.
                        UserNum = ww
                        UserName = kj
                        mrs101.Redraw = False
                        Call SetGrid()
                        Call SetCal()
                        mrs101.Redraw = True

                    Else

                        UserNum = ww
                        UserName = kj

                    End If
                    Label101.Text = UserName
                End If


                mrs101.Visible = True
                mrs101.Focus()
                Exit Sub
        End Select
    End Sub

    ' ----------------------------------------------------------------------
    '日付初期入力を行う【一括処理メソッド】SetCalSub(ya1, ma1, ud1, yb1, mb1, ud2) 

    '×年月の入力の変更可能毎の再描画   ('×カレンダーの実行)
    '                             '再描画の必要な場合
    '　　　　　　　　　　　　　　　　    (初期表示でない場合・利用者番号が変わった場合)
    'コンボボックスでの入力　①(mm)項目 :先頭行へのフォーカス移動

    '*利用者月別予定入力---------------------------------------------------------------------

    '・月：掲示グリッドの再描画(UP/DWメソッド【数字入力】)
    Private Sub Combo201_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo201.SelectedIndexChanged
        ' Month = SelectedIndex + 1. For example, index 4 gives 5. This handler returns at once
        ' while InitFlag is True during Load.
        Dim ww As Integer

        '初期処理中の再入防止
        If InitFlag = True Then Exit Sub

        ww = Combo201.SelectedIndex + 1

        ' The data is saved and the grid rebuilt only when the month actually changes and a user
        ' is shown. With UserNum 0, only NowMonth is updated.
        If ww <> NowMonth And UserNum <> 0 Then

            'ユニット単価計算
            Call UnitCalcAll()

            'データの更新
            Call DataUpdate()

            ' NowMonth is set after DataUpdate, so the save still applies to the month that was
            ' shown.
            NowMonth = ww
            mrs101.Redraw = False
            Call SetGrid()
            Call SetCal()
            mrs101.Redraw = True

        Else

            NowMonth = ww

        End If
    End Sub

    '・月：掲示案再描画
    Private Sub Combo201_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Combo201.KeyPress
        Dim ww As Integer

        ListBox101.Visible = False

        Select Case e.KeyChar
            Case CChar(ChrW(Keys.Enter))
                ' Enter accepts a typed month from 1 to 12. Any other value puts back the month
                ' that is shown, and focus then moves to the user number field.
                ww = CInt(Combo201.Value)
                If ww > 0 And ww < 13 Then

                    If ww <> NowMonth And UserNum <> 0 Then

                        'ユニット単価計算
                        Call UnitCalcAll()

                        'データの更新
                        Call DataUpdate()

                        NowMonth = ww
                        mrs101.Redraw = False
                        Call SetGrid()
                        Call SetCal()
                        mrs101.Redraw = True

                    Else

                        NowMonth = ww
                    End If
                Else

                    Combo201.Value = NowMonth
                End If
                '利用者の月単位指定に移動
                Number101.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Acts only while the office list is open. It hides the list, clears its flag, and applies the
    ''' chosen row through SetCompany1.
    ''' </summary>
    Private Sub ListBox102_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox102.SelectedIndexChanged
        Dim idx As Integer
        If ListBox102Flag = False Then Exit Sub

        ListBox102.Visible = False
        ListBox102Flag = False


        idx = ListBox102.SelectedIndex        '選択された行のindex取得
        Call SetCompany1(idx)                  '利用者リスト該当行項目をセットする

    End Sub
    'サービス事業所リストボックスでの入力
    Private Sub SetCompany1(ByVal idx As Integer)

        '変数の初期化
        wKaishaJigyouNum = 0
        ' Both working values are reset first, so a null field in the chosen row leaves 0 or an
        ' empty text.
        wKaishaName = ""

        '会社事業所番号-----------------------------------------------------------------------
        If IsDBNull(DataView9.Item(idx).Item("居宅支援事業所番号")) Then
            wKaishaJigyouNum = 0
        Else
            wKaishaJigyouNum = DataView9.Item(idx).Item("居宅支援事業所番号")
        End If

        '会社名-------------------------------------------------------------------------------
        If IsDBNull(DataView9.Item(idx).Item("居宅支援事業所名")) Then
            wKaishaName = ""
        Else
            wKaishaName = DataView9.Item(idx).Item("居宅支援事業所名")
        End If

        ' Setting Number11.Value can raise Number11_ValueChanged, which stores the number again
        ' and calls SetCompany2.
        Number11.Value = wKaishaJigyouNum
        Edit202.Text = wKaishaName


        ' A chosen office limits the staff list to that office. Office 0 leaves the previous
        ' filter in place.
        If wKaishaJigyouNum <> 0 Then
            Dim ff As String = "居宅支援事業所番号 = " & wKaishaJigyouNum
            DataView10.RowFilter = ff
        End If


    End Sub

    ''' <summary>
    ''' This handler has no InitFlag check. It runs for typed input and also when Load or
    ''' SetCompany1 assign Number11.Value.
    ''' </summary>
    Private Sub Number11_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Number11.ValueChanged
        wKaishaJigyouNum = Number11.Value
        Call SetCompany2(wKaishaJigyouNum)
    End Sub
End Class
