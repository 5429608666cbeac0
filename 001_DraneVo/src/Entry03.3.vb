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

        Dim temp As Object, j, itemp, row, n1() As Integer, n2() As Integer, lp1, lp2, lp3 As Integer, t As Object
        Dim sql As String, rn1 As Integer, ichk() As Integer, wjisvl As Integer
        Dim v, ws(,) As Integer, ErrMsg As String, sw As Integer, i As Integer, sv As Integer
        Dim r1 As Integer, n As Integer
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
        Dim jc As Object = New System.Globalization.JapaneseCalendar()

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
        ReDim ichk(rn1 - 1)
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
                If sv <> 0 Then
                    '項目のデータタイプ
                    Select Case t3(i)
                        ' Days past the month end are never summed. In a 30-day month, ws(30, n)
                        ' is ignored.
                        Case 4, 0
                            For n = 0 To sv - 1
                                sw = 0
                                '全て足し込み
                                For r1 = 0 To DayMax - 1
                                    sw = sw + ws(r1, n)
                                Next
                                wjisvl = Jisseki(i, 31)
                                If wjisvl <> sw Then
                                    Jisseki(i, 31) = sw
                                End If
                            Next
                        Case 1
                            '回数
                            If sv = 1 Then
                                sw = 0
                                For r1 = 0 To DayMax - 1
                                    sw = sw + ws(r1, 0)
                                Next
                                wjisvl = Jisseki(i, 31)
                                If wjisvl <> sw Then
                                    Jisseki(i, 31) = sw
                                End If
                            Else
                                Select Case t4(i)
                                    ' With t4 = 0 the first non-zero member keeps its value for
                                    ' the day and later non-zero members are zeroed in ws. Day
                                    ' values 1, 1, 0 become 1, 0, 0.
                                    Case 0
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
                                    sw = 0
                                    '全て足し込み
                                    For r1 = 0 To DayMax - 1
                                        sw = sw + ws(r1, n)
                                    Next
                                    wjisvl = Jisseki(i, 31)
                                    If wjisvl <> sw Then
                                        Jisseki(i, 31) = sw
                                    End If
                                Next
                            End If
                        Case 2, 3
                            '時間
                            Select Case t4(i)
                                Case 0
                                    For n = 0 To sv - 1
                                        If n = 0 Then
                                            sw = 1
                                        Else
                                            sw = 0
                                        End If
                                        wjisvl = Jisseki(i, 31)
                                        If wjisvl <> sw Then
                                            Jisseki(i, 31) = sw
                                        End If
                                    Next
                                ' Member 0 gives 1. A later member n gives 0 when n + 1 <= t4 and
                                ' otherwise keeps the current value. With t4 = 3, members 1 and 2
                                ' give 0 and member 3 keeps it.
                                Case Else
                                    For n = 0 To sv - 1
                                        If n = 0 Then
                                            wjisvl = Jisseki(i, 31)
                                            If wjisvl <> 1 Then
                                                Jisseki(i, 31) = 1
                                            End If
                                        Else
                                            wjisvl = Jisseki(i, 31)
                                            sw = wjisvl
                                            If (n + 1) <= t4(i) Then
                                                If n <> 0 Then sw = 0
                                            End If
                                            If wjisvl <> sw Then
                                                Jisseki(i, 31) = sw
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

        If wResultStartTime(s1, s2, s3) <> ResultStartTime(s1, s2, s3) Then r = 1
        If wResultEndTime(s1, s2, s3) <> ResultEndTime(s1, s2, s3) Then r = 1
        If wResultHelperNum(s1, s2, s3) <> ResultHelperNum(s1, s2, s3) Then r = 1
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
        Dim sp1, i, tmpYoubi As Integer
        Dim color1 As Color
        Dim sql As String, rn1 As Integer, rn2 As Integer
        Dim ws As String


        '暦ハンドルの生成
        Dim jc As Object = New System.Globalization.JapaneseCalendar()
        '1日の曜日を取得
        sp1 = Weekday(DateSerial(NowYear, NowMonth, 1)) '1 :日曜日　7:土曜日
        '月日取得
        DayMax = jc.getdaysinMonth(NowYear, NowMonth)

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
            mrs101.ColumnHeaders(i + 7, 1).ForeColor = color1
            mrs101.ColumnHeaders(i + 7, 2).ForeColor = color1

            ' Columns past the month end keep their colour but lose their captions. A 30-day month
            ' blanks column 37.
            If i > (DayMax - 1) Then
                '消去
                mrs101.ColumnHeaders(i + 7, 2).Caption = ""
                mrs101.ColumnHeaders(i + 7, 1).Caption = ""
            Else
                mrs101.ColumnHeaders(i + 7, 2).Caption = (i + 1)
                ' Youbi is indexed from 0 for Sunday, so it needs seven entries.
                mrs101.ColumnHeaders(i + 7, 1).Caption = Youbi(tmpYoubi - 1)
            End If

            '曜日計算
            tmpYoubi = tmpYoubi + 1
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
        rn1 = DataView6.Count
        If rn1 > 0 Then
            For rn2 = 0 To rn1 - 1
                If Not IsDBNull(DataView6(rn2)("日")) Then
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
        Dim sp1 As Integer
        '暦ハンドルの生成
        Dim jc As Object = New System.Globalization.JapaneseCalendar()
        '1日の曜日を取得
        sp1 = Weekday(DateSerial(NowYear, NowMonth, 1)) '1 :日曜日　7:土曜日
        '月日取得
        GetDayMax = jc.getdaysinMonth(NowYear, NowMonth)
    End Function

    ''' <summary>
    ''' Flags and visibility are reset together so both list boxes stay closed and unflagged.
    ''' </summary>
    Private Sub MixedControl_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        '各種コントロール
        ListBox101Flag = False
        ListBox102Flag = False

        ListBox101.Visible = False
        ListBox102.Visible = False
    End Sub


End Class
