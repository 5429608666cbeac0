Partial Public Class Entry01
    Inherits System.Windows.Forms.Form

    '予定合計の集計：種類・項目の同じ行をまとめ、算定区分・算定単位で数える
    '（0,4：日の合計　1：同じ日は算定単位まで　2,3：グループで1回）
    Private Sub UnitCalcAll()
        Dim i, n, d, sv, sw, knd, itm, grp, unt As Integer
        Dim rn1 As Integer = DataView1.Count
        ' ichk marks with 1 each row already put in a group, so the outer loop skips it.
        Dim ichk(rn1) As Integer
        ' Column n of ws is one gathered row: entries 0 to 31 are copied from Plan (the days, with
        ' entry 31 the stored total) and entry 32 is its grid row. Only this copy is zeroed, so
        ' Plan's day values never change here.
        Dim ws(32, rn1) As Integer

        For i = 0 To rn1 - 1
            If ichk(i) = 1 Then Continue For
            knd = CInt(mrs101(i, 6, 0).Value)
            itm = CInt(mrs101(i, 7, 0).Value)
            grp = CInt(mrs101(i, 4, 1).Value)   '算定区分
            unt = CInt(mrs101(i, 5, 0).Value)   '算定単位

            'この行と、後ろの種類・項目が一致する行を集める（ws(32,n)は行）
            sv = 0
            For n = i To rn1 - 1
                If ichk(n) = 0 And CInt(mrs101(n, 6, 0).Value) = knd And CInt(mrs101(n, 7, 0).Value) = itm Then
                    For d = 0 To 31
                        ws(d, sv) = Plan(n, d)
                    Next
                    ws(32, sv) = n
                    ichk(n) = 1
                    sv += 1
                End If
            Next

            ' Days are ignored here. With unt = 2 and four rows, the totals become 1 and 0, and
            ' rows 3 and 4 keep the total Plan already held for them.
            If grp = 2 Or grp = 3 Then
                '先頭の行が1回、算定単位までの行は0、それより後ろの行はそのまま
                For n = 0 To sv - 1
                    If n = 0 Then
                        ws(31, n) = 1
                    ElseIf unt = 0 Or n + 1 <= unt Then
                        ws(31, n) = 0
                    End If
                Next
            Else
                If grp = 1 And sv > 1 Then
                    For d = 0 To DayMax - 1
                        sw = 0
                        For n = 0 To sv - 1
                            ' Example with unt = 2 and three rows each 1 on a day: row 1 keeps 1,
                            ' row 2 fits (sw = 2) and is zeroed, and row 3 would make 3, so it
                            ' keeps 1. The day then counts 2.
                            If ws(d, n) = 0 Then
                            ElseIf unt = 0 Then
                                '同じ日は最初の行だけ
                                If sw = 0 Then sw = ws(d, n) Else ws(d, n) = 0
                            ElseIf sw + ws(d, n) <= unt Then
                                sw += ws(d, n)
                                If n <> 0 Then ws(d, n) = 0
                            End If
                        Next
                    Next
                End If
                ' Sums only days 1 to DayMax, so columns past the month's end never count. Groups
                ' 0 and 4, and any value other than 2 or 3, land here.
                For n = 0 To sv - 1
                    ws(31, n) = 0
                    For d = 0 To DayMax - 1
                        ws(31, n) += ws(d, n)
                    Next
                Next
            End If

            ' Plan's entry 31 and grid cell (row, 40, 1) get the same total.
            For n = 0 To sv - 1
                Plan(ws(32, n), 31) = ws(31, n)
                mrs101(ws(32, n), 40, 1).Value = ws(31, n)
            Next
        Next
    End Sub

    '見出しの日付・曜日（日曜・休日は赤、土曜は青、月末より後ろは空白）
    Private Sub SetCal()
        Dim i, wd As Integer
        Dim color1 As Color

        ' Weekday counts Sunday as 1 and Saturday as 7. Day i sits in header column i + 8.
        wd = Weekday(DateSerial(NowYear, NowMonth, 1))
        For i = 1 To 31
            If wd = 1 Then
                color1 = Color.Red
            ElseIf wd = 7 Then
                color1 = Color.Blue
            Else
                color1 = Color.Black
            End If
            mrs101.ColumnHeaders(i + 8, 1).ForeColor = color1
            mrs101.ColumnHeaders(i + 8, 2).ForeColor = color1
            If i > DayMax Then
                mrs101.ColumnHeaders(i + 8, 1).Caption = ""
                mrs101.ColumnHeaders(i + 8, 2).Caption = ""
            Else
                mrs101.ColumnHeaders(i + 8, 1).Caption = Youbi(wd - 1)
                mrs101.ColumnHeaders(i + 8, 2).Caption = CStr(i)
            End If
            ' Wraps 7 round to 1. If the 1st is a Wednesday (wd = 4), the 4th is blue and the 5th
            ' is red.
            wd = wd Mod 7 + 1
        Next

        ' Runs after the weekday pass, so a day listed in DataView6 turns red over its weekday
        ' colour. Rows with a null 日 are skipped.
        DataView6.RowFilter = "年度 = " & NowYear & " And 月 = " & NowMonth
        For i = 0 To DataView6.Count - 1
            If Not IsDBNull(DataView6(i)("日")) Then
                mrs101.ColumnHeaders(DataView6(i)("日") + 8, 1).ForeColor = Color.Red
                mrs101.ColumnHeaders(DataView6(i)("日") + 8, 2).ForeColor = Color.Red
            End If
        Next
    End Sub

    '直接入力された種類・項目のサービス名と属性
    Private Sub SetServiceName(ByVal ym As Integer)
        ' The first matching DataView7 row fills the name, the units and the cells (4,1) and (5,0)
        ' that UnitCalcAll reads.
        DataView7.RowFilter = "種類 = " & CInt(mrs101(ym, 6, 0).Value) & " And 項目 = " & CInt(mrs101(ym, 7, 0).Value)
        If DataView7.Count > 0 Then
            mrs101(ym, 8, 0).Value = DataView7(0)("介護サービス内容")
            mrs101(ym, 19, 0).Value = DataView7(0)("単位数")
            mrs101(ym, 3, 0).Value = DataView7(0)("要介護有無")
            mrs101(ym, 3, 1).Value = DataView7(0)("要介護１")
            mrs101(ym, 4, 0).Value = DataView7(0)("要介護２")
            mrs101(ym, 4, 1).Value = DataView7(0)("算定区分")
            mrs101(ym, 5, 0).Value = DataView7(0)("算定単位")
            mrs101(ym, 5, 1).Value = DataView7(0)("介護種類")
        Else
            ' The cleared cells give 算定区分 0, which UnitCalcAll counts as a plain day sum.
            mrs101(ym, 8, 0).Value = ""
            mrs101(ym, 19, 0).Value = 0
            For i As Integer = 3 To 5
                mrs101(ym, i, 0).Value = 0
                mrs101(ym, i, 1).Value = 0
            Next
        End If
        ' Every group is recomputed, since a new kind or item can move this row into or out of
        ' another row's group.
        UnitCalcAll()
    End Sub

    '行のサービス事業所番号（JigyoushoNum）をその行の利用者予定・利用者実績にも入れる
    Private Sub SetPlanResult(ByVal ym As Integer)
        Dim r As DataRow
        Dim sFilter As String = "年 = " & NowYear & " And 月 = " & NowMonth & " And 利用者番号 = " & UserNum & " And 番号 = " & CInt(mrs101(ym, 0, 0).Value)

        For Each r In dsUserPlan.利用者予定.Select(sFilter)
            ' Equals compares the boxed column value with a Short, so only rows whose value
            ' differs are assigned.
            If Not r("サービス事業所番号").Equals(CShort(JigyoushoNum)) Then r("サービス事業所番号") = JigyoushoNum
        Next
        For Each r In dsUserResult.利用者実績.Select(sFilter)
            If Not r("サービス事業所番号").Equals(CShort(JigyoushoNum)) Then r("サービス事業所番号") = JigyoushoNum
        Next
    End Sub

    '要介護有無が1のサービスは、利用者の要介護状態（cond）が要介護１～要介護２の範囲のときだけ：True（正常）
    Private Function CheckRangeError(ByVal umu As Integer, ByVal k1 As Integer, ByVal k2 As Integer, ByVal cond As Integer) As Boolean
        ' Bounds are inclusive: with umu 1, k1 = 1 and k2 = 3, cond 3 passes and cond 4 fails.
        CheckRangeError = (umu = 0) Or (cond >= k1 And cond <= k2)
    End Function

    '開始・終了時間（HHMM、0000は未入力）と、その長さがサービスの介護時間（開始以上、終了未満）に
    '入っているかのチェック：誤りはメッセージを出して、その時間を0000に戻す（True：エラー）
    Private Function CheckInputError(ByVal ym As Integer, ByVal kind As Integer, ByVal item As Integer, ByVal st As String, ByVal et As String) As Boolean
        Dim t1 As Integer = TimeToMinute(st)
        Dim t2 As Integer = TimeToMinute(et)
        Dim span As Integer
        ' -1 marks a malformed time. A 0 in either time (blank or 0000) skips the length check.
        Dim err As Boolean = (t1 < 0 Or t2 < 0)

        If t1 > 0 And t2 > 0 Then
            span = t2 - t1
            ' 2300 to 0100 gives 60 - 1380 + 1440 = 120 minutes, and equal times give 1440.
            If span <= 0 Then span += 1440   '日をまたぐ
            DataView7.RowFilter = "種類 = " & kind & " And 項目 = " & item
            If DataView7.Count > 0 Then
                If Not IsDBNull(DataView7(0)("介護時間開始")) Then
                    ' The bounds are HHMM values as well, and a null bound is not checked.
                    If span < TimeToMinute(DataView7(0)("介護時間開始")) Then err = True
                End If
                If Not IsDBNull(DataView7(0)("介護時間終了")) Then
                    If span >= TimeToMinute(DataView7(0)("介護時間終了")) Then err = True
                End If
            End If
        End If

        If err Then
            MsgBox("開始時間、終了時間の入力エラーです！！", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "入力エラー")
            If t1 < 0 Then mrs101(ym, 6, 1).Value = "0000"
            ' A malformed start clears only the start. Otherwise the end is cleared, so a span
            ' that is too short resets the end and keeps the start.
            If t2 < 0 Or t1 >= 0 Then mrs101(ym, 7, 1).Value = "0000"
        End If
        CheckInputError = err
    End Function

    '"HHMM"（または"HH:MM"）を分に：空白は0、時刻でなければ-1
    Private Function TimeToMinute(ByVal s As String) As Integer
        s = Replace(Trim(s), ":", "")
        If s = "" Then Return 0
        If Not s Like "####" Then Return -1
        ' "2400" gives 1440 and passes, "2401" fails, "0960" fails on its minutes, and "09:30"
        ' gives 570.
        If CInt(s.Substring(0, 2)) * 60 + CInt(s.Substring(2)) > 1440 Or CInt(s.Substring(2)) > 59 Then Return -1
        Return CInt(s.Substring(0, 2)) * 60 + CInt(s.Substring(2))
    End Function

    '削除する行のヘルパー員予定・実績を消し、後ろの行の番号を１つ前にして保存
    Private Sub DelHelperData(ByVal ym As Integer)
        Dim xNum As Integer = CInt(DataView1(ym)("番号"))

        DelLine(dsHelperPlan.ヘルパー員予定, xNum)
        DelLine(dsHelperResult.ヘルパー員実績, xNum)
        ' The helper tables are written back at once, unlike in DelUserData, and only when the
        ' deletes or renumbering left changes.
        If dsHelperPlan.HasChanges Then odaHelperPlan.Update(dsHelperPlan, "ヘルパー員予定")
        If dsHelperResult.HasChanges Then odaHelperResult.Update(dsHelperResult, "ヘルパー員実績")
    End Sub

    '行を利用者予定データ・利用者予定・利用者実績から消し、後ろの行の番号を１つ前にして表示し直す
    '（入力中の予定は先に利用者予定へ移す。保存は終了時・利用者や月の切替時）
    Private Sub DelUserData(ByVal ym As Integer)
        Dim xNum As Integer = CInt(DataView1(ym)("番号"))

        Call CheckPlanChange()
        DelLine(dsUserEntry.利用者予定データ, xNum)
        DelLine(dsUserPlan.利用者予定, xNum)
        DelLine(dsUserResult.利用者実績, xNum)

        mrs101.Redraw = False
        ' The grid is rebuilt because later rows now carry new numbers.
        Call SetGrid()
        mrs101.Redraw = True
    End Sub

    '表示中の年月・利用者の、番号xNumの行を削除し、それより後ろの番号を１つ詰める
    Private Sub DelLine(ByVal tbl As DataTable, ByVal xNum As Integer)
        Dim r As DataRow

        ' Select returns a fixed array, so renumbering does not change which rows are visited.
        ' With 番号 1 to 5 and xNum = 3, every row numbered 3 is deleted, 4 becomes 3 and 5 becomes
        ' 4.
        For Each r In tbl.Select("年 = " & NowYear & " And 月 = " & NowMonth & " And 利用者番号 = " & UserNum & " And 番号 >= " & xNum)
            If r("番号") = xNum Then
                r.Delete()
            Else
                r("番号") = r("番号") - 1
            End If
        Next
    End Sub

End Class
