Option Strict Off
Option Explicit On
Imports GrapeCity.Win.ElTabelle
Imports DraneVo.Module1

Partial Public Class Entry03
    Inherits System.Windows.Forms.Form

    '利用者番号
    '現在の 年・月
    'コンボボックスに表示させる「曜日」の配列
    Dim Youbi() As String
    '比較用変数
    '各種ボタンフラグ
    Dim ListBox101Flag As Boolean
    Dim ListBox102Flag As Boolean
    '初期化完了フラグ
    '集計
    Private Sub UnitCalcAll()

        ' Recomputes the monthly total kept in column 31 of Jisseki for each line of the current
        ' user and month. Lines are grouped by kind and item, and each group is reconciled
        ' according to the data type of its first line. Columns 0 to 30 of Jisseki are the daily
        ' values for days 1 to 31. A total is written only where the new value differs from the
        ' stored one.
        Dim temp As Object, j, itemp, row, n1() As Integer, n2() As Integer, lp1, lp2, lp3 As Integer, t As Object
        Dim sql As String, rn1 As Integer, ichk() As Integer, wjisvl As Integer
        Dim v, ws(,) As Integer, ErrMsg As String, sw As Integer, i As Integer, sv As Integer
        Dim r1 As Integer, n As Integer
        ' The arrays sized to 1 here are sized again once the record count is known. Only the
        ' InitFlag and empty-record exits happen before that.
        Dim t2() As Integer, t3() As Integer, t4() As Integer

        '集計範囲の定義
        ' n1：開始行
        ' n2：終了行
        ReDim n1(1)
        ReDim n2(1)

        ReDim t2(1)
        ReDim t3(1)
        ReDim t4(1)
        ReDim ichk(1)

        '配列クリア
        ReDim ws(32, 1)

        '暦ハンドルの生成
        Dim jc As Object = New System.Globalization.GregorianCalendar()

        '初期化完了フラグ
        If InitFlag = True Then Exit Sub

        '対象期間の最終行
        '         利用者番号, 年, 月
        ' 　　　　 ↓　　　 ↓　 ↓
        sql = "年 = " & NowYear & " And 月 = " & NowMonth & " And 利用者番号 = " & UserNum
        ' The filtered record count is used as the number of sheet rows read below. With none, the
        ' totals are left as they are.
        DataView3.RowFilter = sql
        rn1 = DataView3.Count
        '対象無し？
        If rn1 = 0 Then Exit Sub

        '月日取得
        DayMax = jc.getdaysinMonth(NowYear, NowMonth)

        ' ws rows 0 to 31 hold one line's Jisseki values and row 32 holds that line's index.
        ' Columns are group members.
        ReDim n1(rn1 - 1)
        ReDim n2(rn1 - 1)
        ReDim t2(rn1 - 1)
        ReDim t3(rn1 - 1)
        ReDim t4(rn1 - 1)
        ' ReDim without Preserve zeroes ichk, so every line starts untotalled on each call.
        ' SetSelectTable then sets entries to 1 as lines join a group.
        ReDim ichk(rn1 - 1)
        ' ws is passed ByRef to SetSelectTable and is not cleared between groups. Columns at or
        ' beyond the current group's count can still hold an earlier group's data, so only columns
        ' 0 to sv - 1 are read after each call.
        ReDim ws(32, rn1 - 1)

        '参照セルの抽出と待避
        For i = 0 To rn1 - 1
            ' Kind and item decide grouping, data type picks the totalling branch, and the value
            ' in column 2, sub-row 1, is used as a cap.
            n1(i) = mrs101.Item(i, 4, 0).Value '種類ｺｰﾄﾞ
            n2(i) = mrs101.Item(i, 5, 0).Value '項目ｺｰﾄﾞ
            t2(i) = mrs101.Item(i, 3, 1).Value '単位ｺｰﾄﾞ
            t3(i) = mrs101.Item(i, 2, 0).Value 'データタイプ
            t4(i) = mrs101.Item(i, 2, 1).Value '内部・外部
        Next

        ' Each line is totalled once: SetSelectTable marks every line with the same kind and item
        ' in ichk, so later group members are skipped and the group is handled from its first
        ' line.
        For i = 0 To rn1 - 1
            '既に集計済みであればスキップ
            If ichk(i) = 0 Then
                '種類・項目が一致するレコードに関してSELECT取得()
                sv = SetSelectTable(i, rn1, n1, n2, ichk, ws)
                ' sv is the group size, and ws columns 0 to sv - 1 hold the members in sheet
                ' order. Column 0 is always line i itself, so ws(32, 0) equals i.
                If sv <> 0 Then
                    '項目のデータタイプ
                    Select Case t3(i)
                        ' Days past the month end are never summed. In a 30-day month, ws(30, n)
                        ' is ignored.
                        Case 4, 0
                            ' For these data types each member simply gets the sum of its own
                            ' days, with no deduction between members. In a 28-day month only ws
                            ' rows 0 to 27 are added.
                            For n = 0 To sv - 1
                                sw = 0
                                '全て足し込み
                                For r1 = 0 To DayMax - 1
                                    sw = sw + ws(r1, n)
                                Next
                                wjisvl = Jisseki(ws(32, n), 31)
                                If wjisvl <> sw Then
                                    Jisseki(ws(32, n), 31) = sw
                                End If
                            Next
                        ' Count-type items are summed directly when the group has one line. With
                        ' several lines, the per-day values are first reconciled across members
                        ' inside ws and only then summed.
                        Case 1
                            '回数
                            If sv = 1 Then
                                sw = 0
                                For r1 = 0 To DayMax - 1
                                    sw = sw + ws(r1, 0)
                                Next
                                ' With a single member ws(32, 0) is i, so writing Jisseki(i, 31)
                                ' targets the same row the loop over ws(32, n) would.
                                wjisvl = Jisseki(i, 31)
                                If wjisvl <> sw Then
                                    Jisseki(i, 31) = sw
                                End If
                            Else
                                ' The rule comes from t4 of the group's first line only. Values in
                                ' column 2, sub-row 1, of the other members are not consulted.
                                Select Case t4(i)
                                    ' With t4 = 0 the first non-zero member keeps its value for
                                    ' the day and later non-zero members are zeroed in ws. Day
                                    ' values 1, 1, 0 become 1, 0, 0.
                                    Case 0
                                        ' Only the ws copy is altered, and the daily cells in
                                        ' Jisseki keep their values. The zeroing therefore changes
                                        ' each member's total and never the figures shown for each
                                        ' day.
                                        For r1 = 0 To DayMax - 1
                                            sw = 0
                                            For n = 0 To sv - 1
                                                If ws(r1, n) <> 0 Then
                                                    If sw = 0 Then
                                                        sw = ws(r1, n)
                                                    Else
                                                        If n <> 0 Then
                                                            ws(r1, n) = 0
                                                        End If
                                                    End If
                                                End If
                                            Next
                                        Next
                                    ' Otherwise t4 acts as a per-day cap for the group: entries
                                    ' are added while the running sum stays within t4, an accepted
                                    ' entry on any member but the first is zeroed in ws, and one
                                    ' that would pass the cap is left. With t4 = 2 and day values
                                    ' 1, 1, 1 the result is 1, 0, 1.
                                    Case Else
                                        ' An entry on member 0 is never zeroed, even when it alone
                                        ' passes the cap, and then it adds nothing to the running
                                        ' sum. With t4 = 2 and day values 3, 1, the result is 3,
                                        ' 0.
                                        For r1 = 0 To DayMax - 1
                                            sw = 0
                                            For n = 0 To sv - 1
                                                If ws(r1, n) <> 0 Then
                                                    If (sw + ws(r1, n)) <= t4(i) Then
                                                        sw = sw + ws(r1, n)
                                                        If n <> 0 Then
                                                            ws(r1, n) = 0
                                                        End If
                                                    End If
                                                End If
                                            Next
                                        Next
                                End Select
                                '計算されたデータを集計に反映
                                For n = 0 To sv - 1
                                    ' ws now holds the reconciled day values, so each member's
                                    ' total counts only the entries it kept. For one day with t4 =
                                    ' 2 and values 1, 1, 1, that day contributes 1, 0 and 1 to the
                                    ' three totals.
                                    sw = 0
                                    '全て足し込み
                                    For r1 = 0 To DayMax - 1
                                        sw = sw + ws(r1, n)
                                    Next
                                    wjisvl = Jisseki(ws(32, n), 31)
                                    If wjisvl <> sw Then
                                        Jisseki(ws(32, n), 31) = sw
                                    End If
                                Next
                            End If
                        ' For time types the totals do not read the daily values at all. Member 0
                        ' always gets 1, so a one-line group has a total of 1 even when every day
                        ' is 0.
                        Case 2, 3
                            '時間
                            Select Case t4(i)
                                Case 0
                                    ' With three members the totals become 1, 0 and 0, whatever
                                    ' the members' days hold.
                                    For n = 0 To sv - 1
                                        If n = 0 Then
                                            sw = 1
                                        Else
                                            sw = 0
                                        End If
                                        wjisvl = Jisseki(ws(32, n), 31)
                                        If wjisvl <> sw Then
                                            Jisseki(ws(32, n), 31) = sw
                                        End If
                                    Next
                                ' Member 0 gives 1. A later member n gives 0 when n + 1 <= t4 and
                                ' otherwise keeps the current value. With t4 = 3, members 1 and 2
                                ' give 0 and member 3 keeps it.
                                Case Else
                                    For n = 0 To sv - 1
                                        If n = 0 Then
                                            ' Member 0 is line i, so Jisseki(i, 31) is the same
                                            ' cell as Jisseki(ws(32, 0), 31).
                                            wjisvl = Jisseki(i, 31)
                                            If wjisvl <> 1 Then
                                                Jisseki(i, 31) = 1
                                            End If
                                        Else
                                            wjisvl = Jisseki(ws(32, n), 31)
                                            sw = wjisvl
                                            If (n + 1) <= t4(i) Then
                                                If n <> 0 Then sw = 0
                                            End If
                                            If wjisvl <> sw Then
                                                Jisseki(ws(32, n), 31) = sw
                                            End If
                                        End If
                                    Next
                            End Select
                    End Select
                End If
            End If
        Next
        ' For kinds 17 and 67, column 34 acts as a 0/1 switch on the total. 0 clears a total of 1,
        ' and 1 raises a total of 0 to 1. Any other total, such as 2, is left alone.
        For i = 0 To rn1 - 1
            If n1(i) = 17 Or n1(i) = 67 Then
                wjisvl = Jisseki(i, 31)
                ' This pass runs after all groups are totalled, so for kinds 17 and 67 it
                ' overrides whatever total the grouping rules produced.
                temp = mrs101(i, 34, 0).Value
                Select Case temp
                    Case 0
                        If wjisvl = 1 Then Jisseki(i, 31) = 0
                    Case 1
                        If wjisvl = 0 Then Jisseki(i, 31) = 1
                End Select
            End If
        Next
    End Sub
    'SELECT取得
    Private Function SetSelectTable(ByVal loopcnt As Integer, ByVal rn1 As Integer, _
                                    ByVal knd() As Integer, ByVal itm() As Integer, _
                                    ByRef chk() As Integer, ByRef dt(,) As Integer) As Integer
        ' Collects the starting line and every later line with the same kind and item into dt
        ' columns, in sheet order, and marks each in chk. Earlier lines are not scanned because
        ' they were grouped when reached. dt needs at least rn1 columns and 33 rows.
        Dim v, l2, i As Integer
        ' chk and dt are ByRef, so the marks and copied values land directly in the caller's ichk
        ' and ws. The return value is the number of dt columns filled.
        SetSelectTable = 0
        v = 0

        For l2 = loopcnt To rn1 - 1
            If l2 = loopcnt Then
                'データ取得
                For i = 0 To 31
                    ' Row 31 is copied too, but the summing loops stop at DayMax - 1, which is at
                    ' most 30, so it is never added into itself.
                    dt(i, v) = Jisseki(l2, i)
                Next i
                '該当レコードのカレントロウ
                dt(32, v) = loopcnt
                'チェックフラグセット
                chk(loopcnt) = 1
                v = v + 1
            Else
                '種類・項目が一致していればデータ取得
                If knd(l2) = knd(loopcnt) And _
                   itm(l2) = itm(loopcnt) Then

                    For i = 0 To 31
                        dt(i, v) = Jisseki(l2, i)
                    Next i
                    '該当レコードのカレントロウ
                    dt(32, v) = l2
                    'チェックフラグセット
                    chk(l2) = 1
                    '書き込み件数
                    v = v + 1
                End If
            End If
        Next l2

        ' The count is at least 1 when loopcnt < rn1, since the starting line is always taken.
        SetSelectTable = v

    End Function

    ''' <summary>
    ''' Returns 0 when nothing differs and 1 for any change. It returns 2 when Result went from 0 in
    ''' the comparison copy to non-zero, and 3 when it went from non-zero to 0. The Result
    ''' transition wins over other changed fields.
    ''' </summary>
    Private Function CheckDayDataChanged(ByVal s1 As Integer, _
                                         ByVal s2 As Integer, _
                                         ByVal s3 As Integer) As Integer
        Dim r As Integer, chk As Integer

        r = 0
        chk = 0

        ' s1 is the sheet line, s2 the day index 0 to 30 and s3 the slot 0 to 4, matching the
        ' loops in DataBaseUpdate.
        If wResultStartTime(s1, s2, s3) <> ResultStartTime(s1, s2, s3) Then r = 1
        If wResultEndTime(s1, s2, s3) <> ResultEndTime(s1, s2, s3) Then r = 1
        If wResultHelperNum(s1, s2, s3) <> ResultHelperNum(s1, s2, s3) Then r = 1
        ' Example: wResult 0 and Result 3 set chk to 1 and give a return value of 2. That holds
        ' even if the start time also changed.
        If wResult(s1, s2, s3) <> Result(s1, s2, s3) Then
            r = 1
            If wResult(s1, s2, s3) = 0 Then
                '有→無　単位 -1
                chk = 1
            Else
                If Result(s1, s2, s3) = 0 Then
                    '無→有　単位 +1
                    chk = 2
                End If
            End If
        End If
        If wKotsuhi(s1, s2, s3) <> Kotsuhi(s1, s2, s3) Then r = 1
        If wKyujitsuhi(s1, s2, s3) <> Kyujitsuhi(s1, s2, s3) Then r = 1
        If wKaigoShurui(s1, s2, s3) <> KaigoShurui(s1, s2, s3) Then r = 1

        ' chk stays 0 when only times, helper, fees or care type differ, or when Result moved
        ' between two non-zero values. Both cases return 1.
        If r = 1 Then
            Select Case chk
                Case 1
                    CheckDayDataChanged = 2
                Case 2
                    CheckDayDataChanged = 3
                Case Else
                    CheckDayDataChanged = 1
            End Select
        Else
            CheckDayDataChanged = 0
        End If

    End Function
    ''' <summary>
    ''' True means no difference. Returns False at the first mismatch. Covers MaxMrow lines by 31
    ''' days by 5 slots, so every array must be at least that size. A MaxMrow of 0 gives True.
    ''' </summary>
    Private Function CheckChange() As Boolean
        '変更チェック
        Dim i, d1, d2 As Integer

        CheckChange = True

        ' Only the seven slot arrays are compared here. Jisseki against wJisseki is checked
        ' separately in DataUpdate.
        For i = 0 To MaxMrow - 1
            For d1 = 0 To 30
                For d2 = 0 To 4
                    '同じか？
                    If (wResultStartTime(i, d1, d2) <> ResultStartTime(i, d1, d2)) Then
                        CheckChange = False
                        Exit Function
                    End If
                    If (wResultEndTime(i, d1, d2) <> ResultEndTime(i, d1, d2)) Then
                        CheckChange = False
                        Exit Function
                    End If
                    If (wResultHelperNum(i, d1, d2) <> ResultHelperNum(i, d1, d2)) Then
                        CheckChange = False
                        Exit Function
                    End If
                    If (wResult(i, d1, d2) <> Result(i, d1, d2)) Then
                        CheckChange = False
                        Exit Function
                    End If
                    If (wKotsuhi(i, d1, d2) <> Kotsuhi(i, d1, d2)) Then
                        CheckChange = False
                        Exit Function
                    End If
                    If (wKyujitsuhi(i, d1, d2) <> Kyujitsuhi(i, d1, d2)) Then
                        CheckChange = False
                        Exit Function
                    End If
                    If (wKaigoShurui(i, d1, d2) <> KaigoShurui(i, d1, d2)) Then
                        CheckChange = False
                        Exit Function
                    End If
                Next
            Next
        Next

    End Function
    '日付を設定
    Private Sub SetCal()
        ' Paints the sheet's day headings: day numbers and weekday names in columns 7 to 37,
        ' weekend colours, and then holiday colours from DataView6. DayMax set here is shared with
        ' UnitCalcAll, which also sets it.
        Dim sp1, i, tmpYoubi As Integer
        Dim color1 As Color
        Dim sql As String, rn1 As Integer, rn2 As Integer
        Dim ws As String


        '暦ハンドルの生成
        Dim jc As Object = New System.Globalization.GregorianCalendar()
        '1日の曜日を取得
        sp1 = Weekday(DateSerial(NowYear, NowMonth, 1)) '1 :日曜日　7:土曜日
        '月日取得
        DayMax = jc.getdaysinMonth(NowYear, NowMonth)

        ' Weekday returns 1 for Sunday and 7 for Saturday. A month beginning on Wednesday starts
        ' tmpYoubi at 4, so column 7 is black and shows Youbi(3).
        tmpYoubi = sp1
        ' Heading columns 7 to 37 stand for days 1 to 31. The weekday wraps from 7 back to 1,
        ' Sunday being 1. A month starting on Saturday has column 7 blue and column 8 red.
        For i = 0 To 30
            '土日の色変え
            If tmpYoubi = 1 Then
                color1 = Color.Red
            ElseIf tmpYoubi = 7 Then
                color1 = Color.Blue
            Else
                color1 = Color.Black
            End If
            ' Colours are set for all 31 columns, including those blanked below for a short month.
            mrs101.ColumnHeaders(i + 7, 1).ForeColor = color1
            mrs101.ColumnHeaders(i + 7, 2).ForeColor = color1

            ' Columns past the month end keep their colour but lose their captions. A 30-day month
            ' blanks column 37.
            If i > (DayMax - 1) Then
                '消去
                mrs101.ColumnHeaders(i + 7, 2).Caption = ""
                mrs101.ColumnHeaders(i + 7, 1).Caption = ""
            Else
                ' The integer day number becomes the caption through the implicit conversion
                ' allowed by Option Strict Off.
                mrs101.ColumnHeaders(i + 7, 2).Caption = (i + 1)
                ' Youbi is indexed from 0 for Sunday, so it needs seven entries.
                mrs101.ColumnHeaders(i + 7, 1).Caption = Youbi(tmpYoubi - 1)
            End If

            '曜日計算
            tmpYoubi = tmpYoubi + 1
            ' This wraps Saturday (7) back to Sunday (1), so tmpYoubi always stays within Youbi's
            ' seven entries.
            If tmpYoubi = 8 Then
                tmpYoubi = 1
            End If
        Next

        '休日設定
        sql = "年度 = " & NowYear & " And 月 = " & NowMonth
        ' Holidays are painted after the weekday colours so they override them. Day d maps to
        ' column d + 6, matching i + 7 for day i + 1, so stored days must be 1 to 31. Null days
        ' are skipped.
        DataView6.RowFilter = sql
        ' The calendar view is filtered by its 年度 and 月 fields for the displayed year and month.
        rn1 = DataView6.Count
        If rn1 > 0 Then
            For rn2 = 0 To rn1 - 1
                If Not IsDBNull(DataView6(rn2)("日")) Then
                    ' sp1 is reused for the holiday's day number. A holiday on day 1 repaints
                    ' column 7 red.
                    sp1 = DataView6(rn2)("日")
                    color1 = Color.Red
                    mrs101.ColumnHeaders(sp1 + 6, 1).ForeColor = color1
                    mrs101.ColumnHeaders(sp1 + 6, 2).ForeColor = color1
                End If
            Next
        End If
    End Sub
    '月末を取得
    Private Function GetDayMax() As Integer
        ' Returns the number of days in NowYear/NowMonth, such as 29 for February of a leap year.
        ' Unlike SetCal it leaves DayMax unchanged.
        Dim sp1 As Integer
        '暦ハンドルの生成
        Dim jc As Object = New System.Globalization.GregorianCalendar()
        '1日の曜日を取得
        sp1 = Weekday(DateSerial(NowYear, NowMonth, 1)) '1 :日曜日　7:土曜日
        '月日取得
        GetDayMax = jc.getdaysinMonth(NowYear, NowMonth)
    End Function

    ''' <summary>
    ''' Flags and visibility are reset together so both list boxes stay closed and unflagged.
    ''' </summary>
    Private Sub MixedControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click, mrs101.Click
        '各種コントロール
        ListBox101Flag = False
        ' This runs on a click on the form or on the sheet, so clicking elsewhere closes whichever
        ' list is open.
        ListBox102Flag = False

        ListBox101.Visible = False
        ListBox102.Visible = False
    End Sub

    '****************************************************************************
    '・機能    : フォームのロード（当月の予定・実績の読込と最初の利用者の表示）
    '****************************************************************************
    Private Sub Entry03_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "ヘルパー員実績入力"
        Me.Location = New Point(CurrentPositionX, CurrentPositionY)

        ToolTip1.SetToolTip(Button101, "利用者の一覧表選択")
        ToolTip1.SetToolTip(Button102, "ヘルパーの一覧表選択")
        ToolTip1.SetToolTip(Button104, "日常データ管理メニュー画面に戻る")
        ToolTip1.SetToolTip(Button105, "実績の行を１行追加する")
        ToolTip1.SetToolTip(Button106, "実績の行を削除する")

        ' The entries run from Sunday, so index Weekday - 1 matches the 1-for-Sunday numbering
        ' used in SetCal.
        Youbi = New String() {"日", "月", "火", "水", "木", "金", "土"}
        NowYear = CurrentYear
        NowMonth = CurrentMonth
        ' Starting at 0 means the first SetUser call sees a different number and runs DataUpdate,
        ' SetGrid and SetCal.
        UserNum = 0
        '実績表示スイッチ（1:全ての種類）
        CommonResultSW = 1
        Label201.Text = NowYear & "年 " & NowMonth & "月度"

        ' The fills must come before SetUserSub, which reads DataView7 and looks up names in
        ' dsUser.
        odaUserEntry.Fill(Me.dsUserEntry, "利用者予定データ")
        odaUserPlan.Fill(Me.dsUserPlan, "利用者予定")
        odaUserResult.Fill(Me.dsUserResult, "利用者実績")
        odaHelperPlan.Fill(Me.dsHelperPlan, "ヘルパー員予定")
        odaHelperResult.Fill(Me.dsHelperResult, "ヘルパー員実績")
        odaCalendar.Fill(Me.dsCalendar, "カレンダー")
        odaUser.Fill(Me.dsUser, "利用者")
        odaHelper.Fill(Me.dsHelper, "ヘルパー")
        odaCompany.Fill(Me.dsCompany, "介護事業所")
        odaAllowance.Fill(Me.dsAllowance, "介護給付費")

        ' When this changes the checked state, MixedControl_CheckedChanged runs and sets the
        ' DataView7 and DataView8 sort order before the first user is picked.
        If NarabekaeSW = 0 Then
            RadioButton301.Checked = True
        Else
            RadioButton302.Checked = True
        End If
        mrs101.RowHeaders.Visible = False

        ' Index 0 is the first user in DataView7's current sort order.
        If DataView7.Count > 0 Then
            Call SetUserSub(0)
        End If
    End Sub

    '利用者の設定（変わった場合は前の利用者を保存して再描画）
    Private Sub SetUserSub(ByVal idx As Integer)
        If IsDBNull(DataView7(idx)("利用者番号")) Then Exit Sub
        SetUser(DataView7(idx)("利用者番号"))
    End Sub

    Private Sub SetUser(ByVal num As Integer)
        Dim row As DataRow = dsUser.利用者.Rows.Find(num)
        ' Switching users first offers to save the previous user's edits through DataUpdate. It
        ' then rebuilds the sheet with Redraw off, so SetGrid and SetCal paint once. Picking the
        ' same user only refreshes the number and name.
        If num <> UserNum Then
            Call DataUpdate()
            UserNum = num
            mrs101.Redraw = False
            Call SetGrid()
            Call SetCal()
            mrs101.Redraw = True
        End If
        ' The number box is reset to UserNum even when num was unchanged or not found.
        Number101.Value = UserNum
        If row Is Nothing Then
            Label101.Text = ""
        Else
            Label101.Text = CStr(row("利用者名・漢字"))
        End If
    End Sub

    'ヘルパー（既定のヘルパー員）の設定
    Private Sub SetHelper(ByVal num As Integer)
        Dim row As DataRow = dsHelper.ヘルパー.Rows.Find(num)
        ' HelperNum is the default helper that InputResultSub offers for an empty slot. It is
        ' stored even when no helper row matches, and then the name label is blanked.
        HelperNum = num
        Number202.Value = num
        If row Is Nothing Then
            Label202.Text = ""
        Else
            Label202.Text = CStr(row("ヘルパー員漢字"))
        End If
    End Sub

    '****************************************************************************
    '・機能    : 変更された実績の書込み（確認あり）
    '****************************************************************************
    Private Sub DataUpdate()
        Dim i, j As Integer
        ' Any difference in the slot arrays, or in Jisseki including the total in column 31,
        ' counts as a change.
        Dim chg As Boolean = Not CheckChange()
        For i = 0 To MaxMrow - 1
            For j = 0 To 31
                If Jisseki(i, j) <> wJisseki(i, j) Then chg = True
            Next
        Next
        If chg Then
            If MsgBox("データが変更されています。データベースを更新しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "データ更新") = MsgBoxResult.Yes Then
                ' DataBaseUpdate pushes the arrays into DataView5 and DataView3 first. The two
                ' adapters then write the helper results and the user results to the database.
                Call DataBaseUpdate()
                odaHelperResult.Update(Me.dsHelperResult, "ヘルパー員実績")
                odaUserResult.Update(Me.dsUserResult, "利用者実績")
                Exit Sub
            End If
        End If
        ' This is reached when nothing changed or the user answered No. RejectChanges rolls back
        ' the pending edits in both result data sets.
        dsHelperResult.RejectChanges()
        dsUserResult.RejectChanges()
    End Sub

    ' ヘルパー員実績：追加・変更・削除を行単位（番号・日・ヘルパー員・開始時間）で反映する
    ' 利用者実績：日別回数と月合計（Jisseki）を書き込む
    Private Sub DataBaseUpdate()
        ' For each sheet line, s is the line's 番号 taken from sheet column 0. Find then selects
        ' that line's records for this user and month.
        Dim i, j, cnt, m, s As Integer
        Dim rv As DataRowView
        Dim Find As String
        For i = 0 To MaxMrow - 1
            s = mrs101(i, 0, 0).Value
            Find = "年 = " & NowYear & " And 月 = " & NowMonth & " And 利用者番号 = " & UserNum & " And 番号 = " & s
            For j = 0 To 30
                For cnt = 0 To 4
                    ' m = 2 adds a new helper-result row. m = 1 or 3 looks up the existing row,
                    ' and 3 deletes it. m = 0 leaves the slot alone.
                    m = CheckDayDataChanged(i, j, cnt)
                    If m = 2 Then
                        rv = DataView5.AddNew()
                        ' The new row gets only its key fields here. The remaining fields are
                        ' filled by the shared assignments below, which also serve edited rows.
                        rv("年") = NowYear : rv("月") = NowMonth : rv("利用者番号") = UserNum : rv("番号") = s : rv("日") = j + 1
                        rv("種類") = mrs101(i, 4, 0).Value : rv("項目") = mrs101(i, 5, 0).Value
                    ElseIf m <> 0 Then
                        ' The existing row is found by the comparison copy's helper and start
                        ' time, because the current values may already differ. If no row matches,
                        ' the slot is skipped.
                        DataView5.RowFilter = Find & " And 日 = " & (j + 1) & " And ヘルパー員番号 = " & wResultHelperNum(i, j, cnt) & " And 開始時間 = '" & wResultStartTime(i, j, cnt) & "'"
                        If DataView5.Count = 0 Then Continue For
                        rv = DataView5(0)
                        If m = 3 Then
                            rv.Delete()
                            Continue For
                        End If
                    Else
                        Continue For
                    End If
                    rv("ヘルパー員番号") = ResultHelperNum(i, j, cnt) : rv("開始時間") = ResultStartTime(i, j, cnt) : rv("終了時間") = ResultEndTime(i, j, cnt)
                    rv("実績") = Result(i, j, cnt) : rv("交通費") = Kotsuhi(i, j, cnt) : rv("休日費") = Kyujitsuhi(i, j, cnt) : rv("介護種類") = KaigoShurui(i, j, cnt)
                    ' EndEdit commits the new or edited row to the table behind DataView5.
                    rv.EndEdit()
                Next
            Next
            ' Columns 6 to 37 of the first matching user-result record receive Jisseki 0 to 31.
            ' Day d goes to column d + 5 and the monthly total goes to column 37.
            DataView3.RowFilter = Find
            If DataView3.Count > 0 Then
                For j = 0 To 31
                    If DataView3(0).Row(j + 6) <> Jisseki(i, j) Then DataView3(0).Row(j + 6) = Jisseki(i, j)
                Next
            End If
        Next
    End Sub

    '****************************************************************************
    '・機能    : 実績入力画面（InputPlan）を開き、確定した実績をセルにセットする
    '****************************************************************************
    Private Sub InputResultSub(ByVal ym As Integer, ByVal x As Integer, ByVal y As Integer)
        Dim sChk As String = ""
        Dim i, c As Integer
        Dim InputForm As InputPlan

        ' x is a sheet day column from 7 to 37, and y a sheet sub-row from 2 to 6. For x = 9 and y
        ' = 3, the day is 3, the array day index is 2 and the slot is 1.
        CurrentDay = x - 6
        CommonKind = mrs101(ym, 4, 0).Value
        CommonItem = mrs101(ym, 5, 0).Value
        CommonService = mrs101(ym, 6, 0).Value
        CommonUserNum = UserNum
        CommonUserName = Label101.Text
        CommonUserStartTime = mrs101(ym, 4, 1).Value
        CommonUserEndTime = mrs101(ym, 5, 1).Value
        ' Sub-row 1 of the day column holds the planned count that the dialog is offered.
        CommonUserPlan = mrs101(ym, x, 1).Value
        ' 空の枠には利用者予定の時間・既定のヘルパー員・予定回数を出す
        CommonPlanStartTime = ResultStartTime(ym, x - 7, y - 2)
        ' "0000" marks an empty time. The dialog is then pre-filled from the user's planned start
        ' and end times in sub-row 1 of columns 4 and 5.
        If CommonPlanStartTime = "0000" Then CommonPlanStartTime = CommonUserStartTime
        CommonPlanEndTime = ResultEndTime(ym, x - 7, y - 2)
        If CommonPlanEndTime = "0000" Then CommonPlanEndTime = CommonUserEndTime
        CommonPlanHelperNum = ResultHelperNum(ym, x - 7, y - 2)
        If CommonPlanHelperNum = 0 Then CommonPlanHelperNum = HelperNum
        CommonPlan = Result(ym, x - 7, y - 2)
        If CommonPlan = 0 Then CommonPlan = CommonUserPlan

        ' ShowDialog blocks until InputPlan closes. The edited values and CommonChangeFlag come
        ' back through the shared Common variables.
        InputForm = New InputPlan()
        InputForm.Text = "ヘルパー員実績入力"
        InputForm.ShowDialog()

        If CommonChangeFlag = True Then
            ' Choosing Cancel on the overlap warning leaves the arrays untouched, and the cursor
            ' does not move because the sub exits first.
            If CheckHelperDouble(ym, x, CommonPlanHelperNum, CommonPlanStartTime, CommonPlanEndTime, sChk) = False Then
                If MsgBox(sChk + "さんの実績と同じ時間帯で重なっていますがＯＫですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "エラー") = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
            End If
            ResultStartTime(ym, x - 7, y - 2) = CommonPlanStartTime : ResultEndTime(ym, x - 7, y - 2) = CommonPlanEndTime : ResultHelperNum(ym, x - 7, y - 2) = CommonPlanHelperNum : Result(ym, x - 7, y - 2) = CommonPlan
            KaigoShurui(ym, x - 7, y - 2) = mrs101(ym, 3, 0).Value
            ' InitFlag is raised around the cell write, and UnitCalcAll returns at once while it
            ' is set. It is cleared before the explicit UnitCalcAll call below.
            InitFlag = True
            mrs101(ym, x, y).Value = CommonPlan
            InitFlag = False
            '予実
            c = 0
            For i = 0 To 4
                If Result(ym, x - 7, i) > c Then c = Result(ym, x - 7, i)
            Next i
            Jisseki(ym, x - 7) = c
            UnitCalcAll()
        End If
        ' 右のセルへ（31日の次は1日）
        If x = 37 Then
            mrs101.ActivePosition = New MPosition(ym, 7, y)
        Else
            mrs101.ActivePosition = New MPosition(ym, x + 1, y)
        End If
    End Sub

    '=============================================================================
    '機能：ヘルパー員の実績が他の利用者の実績と同じ時間帯で重なっていないか
    '引数：ym, x -> 対象行・列　hn -> ヘルパー員番号　st, et -> 開始・終了時間
    '   ：hnm    -> 重なった利用者の氏名を格納
    '戻値：True -> 重なりなし　False -> 重なりあり
    '=============================================================================
    Private Function CheckHelperDouble(ByVal ym As Integer, ByVal x As Integer, ByVal hn As Integer, _
                                       ByVal st As String, ByVal et As String, ByRef hnm As String) As Boolean
        Dim i As Integer
        Dim MinTime, MaxTime, stm1, etm1 As Integer
        Dim row As DataRow

        CheckHelperDouble = True
        ' "HHMM" strings become integers by taking the first two digits times 100 plus the last
        ' two. "0930" gives 930.
        MinTime = CInt(Microsoft.VisualBasic.Left(st, 2)) * 100 + CInt(Microsoft.VisualBasic.Right(st, 2))
        MaxTime = CInt(Microsoft.VisualBasic.Left(et, 2)) * 100 + CInt(Microsoft.VisualBasic.Right(et, 2))
        ' This checks the same day and helper, but only records of other users, so the current
        ' user's own slots never count as overlaps.
        DataView5.RowFilter = "年 = " & NowYear & " And 月 = " & NowMonth & " And 日 = " & (x - 6) & _
                              " And ヘルパー員番号 = " & hn & " And 利用者番号 <> " & UserNum
        For i = 0 To DataView5.Count - 1
            If IsDBNull(DataView5(i)("開始時間")) Or IsDBNull(DataView5(i)("終了時間")) Then Continue For
            stm1 = CInt(Microsoft.VisualBasic.Left(DataView5(i)("開始時間"), 2)) * 100 + CInt(Microsoft.VisualBasic.Right(DataView5(i)("開始時間"), 2))
            etm1 = CInt(Microsoft.VisualBasic.Left(DataView5(i)("終了時間"), 2)) * 100 + CInt(Microsoft.VisualBasic.Right(DataView5(i)("終了時間"), 2))
            ' Ranges overlap only if each starts before the other ends. 0900 to 1000 against 1000
            ' to 1100 fails 1000 < 1000, so touching ranges pass.
            If stm1 < MaxTime And etm1 > MinTime Then
                row = dsUser.利用者.Rows.Find(DataView5(i)("利用者番号"))
                If row Is Nothing Then
                    hnm = ""
                Else
                    hnm = CStr(row("利用者名・漢字"))
                End If
                ' The function returns at the first overlap, with hnm set to that user's name, or
                ' blank if the user is not in dsUser. hnm is not touched when it returns True.
                Return False
            End If
        Next
    End Function

    '行の追加（隠れている実績の行を１行表示する）
    Private Sub LineInsert()
        Dim i As Integer
        Dim MRow As Integer = mrs101.ActivePosition.MRow
        ' Only sub-rows 3 to 6 are checked, so at most four hidden slot rows can be shown. When
        ' all are visible nothing happens.
        For i = 3 To 6
            If mrs101.GetMRow(MRow).GetRowHeight(i) = 0 Then
                mrs101.GetMRow(MRow).SetRowHeight(i, 24)
                Exit Sub
            End If
        Next
    End Sub

    '行の削除（実績の行を隠し、その行の実績を全日クリアする）
    Private Sub LineDelete()
        Dim i, j, c As Integer
        Dim ActivePosition As MPosition = mrs101.ActivePosition
        Dim MRow As Integer = ActivePosition.MRow
        Dim Row As Integer = ActivePosition.Row
        ' Sub-rows 0 and 1 are not slot rows. A slot row r maps to slot index r - 2.
        If Row < 2 Then Exit Sub
        If MsgBox("この行のデータを削除します。", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "行削除") = MsgBoxResult.Cancel Then Exit Sub
        mrs101.GetMRow(MRow).SetRowHeight(Row, 0)
        ' InitFlag keeps UnitCalcAll idle while each cell is zeroed, and the single call at the
        ' end recomputes the totals.
        InitFlag = True
        For i = 0 To 30
            ResultStartTime(MRow, i, Row - 2) = "0000" : ResultEndTime(MRow, i, Row - 2) = "0000" : ResultHelperNum(MRow, i, Row - 2) = 0 : Result(MRow, i, Row - 2) = 0
            mrs101(MRow, i + 7, Row).Value = 0
            c = 0
            For j = 0 To 4
                If Result(MRow, i, j) > c Then c = Result(MRow, i, j)
            Next j
            ' The day value is recomputed from the remaining slots. Slots 3, 0, 2 with slot 0
            ' deleted give 2.
            Jisseki(MRow, i) = c
        Next
        InitFlag = False
        UnitCalcAll()
    End Sub

    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click
        ' The button and the menu item share LineDelete, so both confirm first and refuse sub-rows
        ' 0 and 1.
        LineDelete()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        LineDelete()
    End Sub

    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        ' The other list is closed first, so at most one list is open. Pressing the button again
        ' closes this one.
        ListBox102.Visible = False
        ListBox102Flag = False
        If ListBox101Flag = False Then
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

    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
        ListBox101.Visible = False
        ListBox101Flag = False
        If ListBox102Flag = False Then
            ListBox102.Left = Number202.Left
            ListBox102.Top = Number202.Top + Number202.Height
            ListBox102.BringToFront()
            ListBox102.Visible = True
            ListBox102Flag = True
        Else
            ListBox102.Visible = False
            ListBox102Flag = False
        End If
    End Sub

    Private Sub ListBox101_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox101.SelectedIndexChanged
        ' Selection changes that arrive while the list is not opened by its button are ignored.
        If ListBox101Flag = False Then Exit Sub
        ListBox101.Visible = False
        ListBox101Flag = False
        ' The index is used directly on DataView7, so the list's order must match DataView7's sort
        ' order.
        Call SetUserSub(ListBox101.SelectedIndex)
        mrs101.Focus()
    End Sub

    Private Sub ListBox102_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox102.SelectedIndexChanged
        If ListBox102Flag = False Then Exit Sub
        ListBox102.Visible = False
        ListBox102Flag = False
        ' As with the user list, the index is taken directly into DataView8, and a null helper
        ' number is ignored.
        If Not IsDBNull(DataView8(ListBox102.SelectedIndex)("ヘルパー員番号")) Then SetHelper(DataView8(ListBox102.SelectedIndex)("ヘルパー員番号"))
        mrs101.Focus()
    End Sub

    Private Sub Number101_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Number101.KeyPress
        ListBox101.Visible = False
        ListBox101Flag = False
        If e.KeyChar = CChar(ChrW(Keys.Enter)) Then
            ' A user number of 0 is ignored, so Enter on an empty box only moves focus to the
            ' sheet.
            If CInt(Number101.Value) <> 0 Then SetUser(CInt(Number101.Value))
            mrs101.Focus()
        End If
    End Sub

    Private Sub Number202_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Number202.KeyPress
        ListBox102.Visible = False
        ListBox102Flag = False
        If e.KeyChar = CChar(ChrW(Keys.Enter)) Then
            ' Any number, 0 included, is accepted as the default helper.
            SetHelper(CInt(Number202.Value))
            mrs101.Focus()
        End If
    End Sub

    '一覧表のならべ変え
    Private Sub MixedControl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton301.CheckedChanged, RadioButton302.CheckedChanged
        ' Kana order for both lists when RadioButton301 is checked, number order otherwise.
        If RadioButton301.Checked = True Then
            DataView7.Sort = "利用者名・カナ ASC"
            DataView8.Sort = "ヘルパー員カナ名 ASC"
        Else
            DataView7.Sort = "利用者番号 ASC"
            DataView8.Sort = "ヘルパー員番号 ASC"
        End If
    End Sub

    '終了ボタン
    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        ' Closing raises Entry03_Closed, which offers to save any unsaved changes.
        Me.Close()
    End Sub

    'フォームの終了処理（変更の保存）
    Private Sub Entry03_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' If the user declines, DataUpdate rejects the pending edits, so nothing unsaved is kept.
        Call DataUpdate()
    End Sub

End Class
