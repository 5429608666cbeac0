' Keeps the grid mrs101, whose rows follow DataView1, in step with four other data views and their
' data sets. SetChangeNum compares a grid row's column 0 number with the stored number and records
' any difference in the shared ChangeNum array, counted by ChangeNumMax. ChangeNumUpdate later
' applies every recorded renumbering to DataView2 through DataView5 and writes the four data sets
' back through their adapters. CheckPlanChange copies Plan values that differ from wPlan into
' DataView2, CheckKindSub sets which grid cells are editable by kind and month length, and
' MakeNumber yields the next free number.
Partial Public Class Entry01
    Inherits System.Windows.Forms.Form

    Private Sub ChangeNumUpdate()
        Dim pDay As Integer
        Dim pH_Num As Integer
        Dim pFormerNum As String
        Dim ValueCnt As Integer
        Dim blnB As Boolean

        Dim ii As Integer
        Dim ArrayCnt As Integer
        Dim UpdCnt As Integer


        ' With no recorded entries, no view is filtered and no adapter is called.
        If ChangeNumMax = 0 Then Exit Sub


        '変更カウントに従って変更処理をする
        '一覧で表示しているので全ての変更処理を行う
        For ArrayCnt = 0 To ChangeNumMax - 1
            ' Column 1 holds the number stored in DataView1 and column 2 the number typed in the
            ' grid. Every row carrying the old number is moved to the new one in all four views,
            ' from the last, as each renamed row leaves the filtered view.
            pDay = ChangeNum(ArrayCnt, 1)
            pH_Num = ChangeNum(ArrayCnt, 2)
            '変更前の番号の処理
            pFormerNum = "年 = " & NowYear & " And 月 = " & NowMonth & " And 日 = " & CurrentDay & " And 利用者番号 = " & UserNum & " And 番号 = " & pDay

            '実施予定内容のデーターに登録
            DataView2.RowFilter = pFormerNum
            ValueCnt = DataView2.Count
            If ValueCnt > 0 Then
                For ii = ValueCnt - 1 To 0 Step -1
                    DataView2(ii)("番号") = pH_Num
                Next
            End If


            '手書き予定サービスデーターに登録
            DataView3.RowFilter = pFormerNum
            ValueCnt = DataView3.Count
            If ValueCnt > 0 Then
                For ii = ValueCnt - 1 To 0 Step -1
                    DataView3(ii)("番号") = pH_Num
                Next
            End If

            '手書き実績サービスデーターに登録
            DataView4.RowFilter = pFormerNum
            ValueCnt = DataView4.Count
            If ValueCnt > 0 Then
                For ii = ValueCnt - 1 To 0 Step -1
                    DataView4(ii)("番号") = pH_Num
                Next
            End If

            '手書き内容データーに登録
            DataView5.RowFilter = pFormerNum
            ValueCnt = DataView5.Count
            If ValueCnt > 0 Then
                For ii = ValueCnt - 1 To 0 Step -1
                    DataView5(ii)("番号") = pH_Num
                Next
            End If
        Next ArrayCnt


        '更新
        blnB = dsUserPlan.HasChanges
        If blnB = True Then
            UpdCnt = odaUserPlan.Update(dsUserPlan, "利用者予定")
        End If
        blnB = dsUserResult.HasChanges
        If blnB = True Then
            UpdCnt = odaUserResult.Update(dsUserResult, "利用者実績")
        End If
        blnB = dsHelperPlan.HasChanges
        If blnB = True Then
            UpdCnt = odaHelperPlan.Update(dsHelperPlan, "ヘルパー員予定")
        End If
        blnB = dsHelperResult.HasChanges
        If blnB = True Then
            UpdCnt = odaHelperResult.Update(dsHelperResult, "ヘルパー員実績")
        End If
    End Sub
    Private Sub CheckKindSub()
        Dim JCalendar As Object = New System.Globalization.GregorianCalendar
        Dim RowCnt As Integer
        Dim RowNum As Integer
        Dim ColumnCnt As Integer
        Dim Kind As Integer '種類
        Dim ChageFlag As Integer '変更区分　0なし１あり

        ' DayMax is the month's length, which bounds the day cells enabled or disabled below.
        DayMax = JCalendar.getdaysinMonth(NowYear, NowMonth)
        RowCnt = DataView1.Count
        'データーがあるか判断
        If RowCnt > 0 Then
            For RowNum = 0 To RowCnt - 1
                Kind = mrs101(RowNum, 6, 0).Value '種類の番号を取得
                ChageFlag = mrs101(RowNum, 19, 0).Value '変更(会計ソフトからの連動）をされているか
                ' Kinds 17 and 67 lock every day cell and leave column 19 editable only while its
                ' flag is 0. Any other kind unlocks the day cells and locks column 19.
                If Kind = 17 Or Kind = 67 Then
                    '変更可能ならＯＫによる変更ができる
                    For ColumnCnt = 9 To DayMax + 9
                        mrs101(RowNum, ColumnCnt, 1).Enabled = False
                    Next
                    If ChageFlag = 0 Then
                        mrs101(RowNum, 19, 0).Enabled = True
                    Else
                        mrs101(RowNum, 19, 0).Enabled = False
                    End If
                Else
                    mrs101(RowNum, 19, 0).Enabled = False
                    For ColumnCnt = 9 To DayMax + 9
                        mrs101(RowNum, ColumnCnt, 1).Enabled = True
                    Next

                End If

                ' Day d sits at column d + 8, so a 28-day month disables columns 37 to 39, the
                ' cells after day 28 at column 36.
                If DayMax < 31 And RowCnt > 0 Then
                    For ColumnCnt = DayMax + 1 To 31
                        mrs101(RowNum, ColumnCnt + 8, 1).Enabled = False

                    Next
                End If

            Next RowNum
        End If
    End Sub
    Private Function MakeNumber() As Integer
        '番号の最大値を取得する（それに１を足す）
        Dim TorokuNum As Integer
        Dim MaxNum As Integer
        Dim RowCnt As Integer
        Dim blnB As Boolean
        Dim I As Integer
        Dim Array() As Integer
        Dim wNum As Integer

        ' Null numbers are skipped and the running maximum starts at 0, so an empty view or
        ' all-null numbers give 1. Numbers 3, null and 7 give 8.
        RowCnt = DataView1.Count
        If RowCnt < 1 Then
            TorokuNum = 1
        Else
            ReDim Array(RowCnt * 2)
            wNum = 0
            For I = 0 To RowCnt - 1
                blnB = IsDBNull(DataView1(I)("番号"))
                If blnB = False Then
                    MaxNum = DataView1(I)("番号")
                    If MaxNum > wNum Then
                        wNum = MaxNum
                    End If
                End If
            Next
            TorokuNum = wNum + 1
        End If
        MakeNumber = TorokuNum

    End Function
    Private Sub SetChangeNum(ByVal ym As Integer)
        'DataView1 通常データービューの取得
        Dim Num As Integer
        Dim CNum As Integer
        Dim Flag As Boolean


        ' ym indexes DataView1 and the grid alike. A null stored number counts as 0, so any
        ' nonzero grid number on such a row is recorded.
        Flag = IsDBNull(DataView1(ym)("番号"))
        If Flag = True Then
            Num = 0
        Else
            Num = DataView1(ym)("番号")
        End If

        CNum = mrs101(ym, 0, 0).Value
        If CNum = Num Then
            Exit Sub
        End If
        'ChangeNum(,2)配列(番号を持っている)
        'ChangeNumMax配列の最大値
        '上のデーターを利用して配列にセットする
        ChangeNum(ChangeNumMax, 0) = ym
        ChangeNum(ChangeNumMax, 1) = Num
        ChangeNum(ChangeNumMax, 2) = CNum

        ChangeNumMax += 1


    End Sub
    Private Sub CheckPlanChange()
        ' ・一覧表表示は変更されているか　Plan(,)は行を元に編集されているデーター
        '                                 wPlanは表示されていた時のデーター
        Dim FilterStr As String
        Dim ValueCnt As Integer
        Dim RowCnt As Integer
        Dim ColumnCnt As Integer
        Dim wNum As Integer

        '一覧表示数を取得
        RowCnt = DataView1.Count
        '変更をされているPlaｎ(,)を調べ変更されていたら
        For ColumnCnt = 0 To RowCnt - 1
            '番号を調べる
            wNum = mrs101(ColumnCnt, 0, 0).Value
            ' ColumnCnt walks grid rows here. The grid's number selects matching plan rows across
            ' the whole month, since the filter has no day.
            FilterStr = "年 = " & NowYear & " And 月 = " & NowMonth & " And 利用者番号 = " & UserNum & " And 番号 = " & wNum
            DataView2.RowFilter = FilterStr
            ValueCnt = DataView2.Count
            If ValueCnt > 0 Then
                ' RowCnt is reused as the slot index 0 to 31 after the outer bound was already
                ' fixed. Slot n goes to column n + 6 of the first matching row, so slot 0 lands in
                ' column 6 and slot 31 in column 37. Only slots whose Plan value differs from
                ' wPlan are written.
                For RowCnt = 0 To 31
                    If wPlan(ColumnCnt, RowCnt) = Plan(ColumnCnt, RowCnt) Then '同じ値だったらcontinue
                    Else 'データーを編集
                        DataView2(0)(RowCnt + 6) = Plan(ColumnCnt, RowCnt)
                    End If
                Next
            End If
            ' The edit is committed for every grid row, even when no plan row matched.
            Me.BindingContext(DataView2).EndCurrentEdit()
        Next
    End Sub
    Private Sub MixedControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click, mrs101.Click
        ' A click on the form or the grid closes all three list boxes and marks them unselected.
        ListBox101Flag = False '区分選択 未選択
        ListBox102Flag = False

        ListBox103Flag = False
        ListBox101.Visible = False
        ListBox102.Visible = False
        ListBox103.Visible = False
    End Sub

End Class
