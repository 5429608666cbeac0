' Recomputes the stored plan total (予定合計) and result total (実績合計) of every client who has rows in
' the current month, then writes the changes back through the data adapters. The run button
' collects the distinct client numbers into the shared arrays, and for each one calls UnitCalcY on
' DataView2 and then UnitCalcJ on DataView3. Each of those filters the client's rows and looks up
' each row's kind, item and calculation rules. It groups rows of the same kind and item with
' SetSelectTableY or SetSelectTableJ, and rewrites a row's total only when the recomputed value
' differs from the one the row holds. Totals come from the day columns starting at column index 6,
' limited to the days of the month and adjusted by calculation category and unit.
Option Strict Off
Option Explicit On

Imports System.Globalization
Imports GrapeCity.Win.ElTabelle

Partial Public Class Entry15
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parallel arrays with one entry per distinct client: year, month and client number.
    ''' Button101_Click fills them, and UnitCalcY and UnitCalcJ read the entry given by their ss
    ''' argument.
    ''' </summary>
    Private arrayYY() As Integer
    Private arrayMM() As Integer
    Private arrayUN() As Integer
    ''' <summary>
    ''' Days in the month of the client being processed. Each UnitCalc call sets it again, and it
    ''' bounds the day loops, so day columns past the month's end are left out of recomputed totals.
    ''' </summary>
    Private DayMax As Integer

    ''' <summary>
    ''' Sets the caption and position from the shared current year, month and position values, then
    ''' fills the four datasets through their adapters.
    ''' </summary>
    Private Sub Entry15_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "予定・実績合計の再計算"
        Label1.Text = CurrentYear & "年" & CurrentMonth & "月度　予定・実績合計の再計算"
        Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)
        Call odaUserEntry.Fill(Me.dsUserEntry, "利用者予定データ")
        Call odaUserPlan.Fill(Me.dsUserPlan, "利用者予定")
        Call odaUserResult.Fill(Me.dsUserResult, "利用者実績")
        Call odaAllowance.Fill(Me.dsAllowance, "介護給付費")
    End Sub

    ''' <summary>
    ''' 実行: recomputes 予定合計 and 実績合計 of every client with service lines in the month of the
    ''' settings and writes them to the database.
    ''' </summary>
    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        Dim i As Integer, n As Integer

        ' Sorting by client number keeps each client's rows next to each other. The loop below
        ' relies on that when it drops duplicates by comparing only with the last stored number.
        DataView1.RowFilter = "年 = " & CurrentYear & " And 月 = " & CurrentMonth
        DataView1.Sort = "利用者番号 ASC"
        ' ReDim with the row count gives Count+1 slots, which is enough even when every row
        ' belongs to a different client. n ends as the number of slots used.
        ReDim arrayYY(DataView1.Count)
        ReDim arrayMM(DataView1.Count)
        ReDim arrayUN(DataView1.Count)
        n = 0
        For i = 0 To DataView1.Count - 1
            ' A new slot starts only when the client number differs from the previous one, so
            ' sorted numbers 3, 3, 5 give arrayUN = 3, 5 and n = 2. OrElse keeps arrayUN(n - 1)
            ' from being read while n is 0.
            If n = 0 OrElse arrayUN(n - 1) <> DataView1(i).Item("利用者番号") Then
                arrayYY(n) = CurrentYear
                arrayMM(n) = CurrentMonth
                arrayUN(n) = DataView1(i).Item("利用者番号")
                n = n + 1
            End If
        Next
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' The bar counts clients and advances by one after both the plan and result totals of a
        ' client are redone.
        ProgressBar1.Maximum = n
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        For i = 0 To n - 1
            ' Each call filters its own view to the client in slot i and writes only the total
            ' column of rows in that view.
            Call UnitCalcY(i)
            Call UnitCalcJ(i)
            ProgressBar1.Value = i + 1
        Next
        ' Changes reach the database only after all clients are processed, with one Update per
        ' table. If an Update throws, the lines after it do not run.
        Call odaUserPlan.Update(dsUserPlan, "利用者予定")
        Call odaUserResult.Update(dsUserResult, "利用者実績")
        ProgressBar1.Visible = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        MsgBox(n & "人の予定合計・実績合計を再計算しました。", MsgBoxStyle.Information)
    End Sub

    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
        ' Closing does not call Update, so totals changed in memory are saved only by the run
        ' button.
        Me.Close()
    End Sub

    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        ' Opens the Entry15 topic from the help file named by HelpProvider1.
        System.Windows.Forms.Help.ShowHelp(New System.Windows.Forms.Control(), HelpProvider1.HelpNamespace, System.Windows.Forms.HelpNavigator.Topic, "html\Entry15.html")
    End Sub

    ''' <summary>
    ''' Recomputes 予定合計 for the rows in DataView2 of the client in slot ss. It does nothing when
    ''' that client has no rows there.
    ''' </summary>
    Private Sub UnitCalcY(ByVal ss As Integer)

        Dim intBANGOU, intTYPE(), intNAIYOU() As Integer
        Dim itempass1, itempass2, itempass3 As Integer
        Dim intBANGOUmax As Integer
        Dim rSql As String

        Dim date_y As Integer
        Dim date_m As Integer
        Dim intunum As Integer
        Dim tbl_cnt As Integer
        Dim DataView7_cnt As Integer
        Dim DataView6_cnt As Integer
        ' ksn_ku and ksn_tani receive the calculation category and calculation unit of each row's
        ' kind and item, and ksn_unit receives its unit count. chk_Table marks rows already placed
        ' in a group.
        Dim ksn_ku(1), ksn_unit(1), ksn_tani(1) As Integer
        Dim chk_Table(1) As Integer
        Dim intTIme As Integer
        ' work_table is indexed (slot, row): slots 0 to 30 hold day values, slot 31 holds a total,
        ' and slot 32 holds the row's index in DataView2 once SetSelectTableY fills it.
        Dim work_table(32, 1) As Integer
        Dim work_itm As Object
        Dim datacheck As Integer

        ReDim intTYPE(1)
        ReDim intNAIYOU(1)
        work_itm = New GregorianCalendar

        ' DataView2の該当データをセット
        ' 該当データが無い場合は、なにもしない。
        date_y = arrayYY(ss)
        date_m = arrayMM(ss)
        intunum = arrayUN(ss)
        ' The call is late-bound through Object.
        DayMax = work_itm.getdaysinMonth(date_y, date_m)

        ' The filter is built by joining integers into the expression, so it always compares
        ' numbers.
        rSql = "年 = " & date_y & " And 月 = " & date_m & " And 利用者番号 = " & intunum
        DataView2.RowFilter = rSql

        ' 該当データが無い場合は、なにもしない。
        intBANGOUmax = DataView2.Count
        If intBANGOUmax = 0 Then Exit Sub

        ' ReDim without Preserve clears each array, so chk_Table starts with every row of this
        ' client unmarked.
        ReDim intTYPE(intBANGOUmax)
        ReDim intNAIYOU(intBANGOUmax)
        ReDim ksn_ku(intBANGOUmax)
        ReDim ksn_unit(intBANGOUmax)
        ReDim ksn_tani(intBANGOUmax)
        ReDim chk_Table(intBANGOUmax)
        ReDim work_table(32, intBANGOUmax)

        For tbl_cnt = 0 To intBANGOUmax - 1
            ' Kind, item and unit count come from the first DataView7 row with the same year,
            ' month, client and number. When there is none, kind and item become 0, so all such
            ' rows fall into one group.
            intBANGOU = CInt(DataView2.Item(tbl_cnt).Item("番号"))
            rSql = "年 = " & date_y & " And 月 = " & date_m & " And 利用者番号 = " & intunum & " And 番号 = " & intBANGOU
            DataView7.RowFilter = rSql
            DataView7_cnt = DataView7.Count
            If DataView7_cnt > 0 Then
                intTYPE(tbl_cnt) = CInt(DataView7.Item(0).Item("種類"))
                intNAIYOU(tbl_cnt) = CInt(DataView7.Item(0).Item("項目"))
                ksn_unit(tbl_cnt) = CInt(DataView7.Item(0).Item("単位数"))
            Else
                intTYPE(tbl_cnt) = 0
                intNAIYOU(tbl_cnt) = 0
                ksn_unit(tbl_cnt) = 0
            End If
            ' Only the first matching DataView6 row is used. When there is none, category and unit
            ' are 0, which sends the group to the Case 0, 4 rule.
            rSql = "種類 = " & intTYPE(tbl_cnt) & " And 項目 = " & intNAIYOU(tbl_cnt)
            DataView6.RowFilter = rSql
            DataView6_cnt = DataView6.Count
            If DataView6_cnt > 0 Then
                ksn_ku(tbl_cnt) = CInt(DataView6.Item(0).Item("算定区分"))
                ksn_tani(tbl_cnt) = CInt(DataView6.Item(0).Item("算定単位"))
            Else
                ksn_ku(tbl_cnt) = 0
                ksn_tani(tbl_cnt) = 0
            End If
            ' 最初に合計をチェックする
            itempass1 = 0
            itempass3 = 0
            ' Reads view columns 6 to 36, taking DBNull as 0, and stores their sum in slot 31.
            ' This sum ignores DayMax, so all 31 day columns are added.
            Do
                If IsDBNull(DataView2.Item(tbl_cnt).Item(itempass3 + 6)) Then
                    datacheck = 0
                Else
                    datacheck = CInt(DataView2.Item(tbl_cnt).Item(itempass3 + 6))
                End If
                work_table(itempass3, tbl_cnt) = datacheck
                itempass1 = itempass1 + datacheck ' 列を積算してここ URA予定 という具合に変化する。
                itempass3 = itempass3 + 1
            Loop While itempass3 <= 30
            work_table(31, tbl_cnt) = itempass1   ' 積算をセット
        Next 'tbl_cnt

        ' Each row not yet grouped starts a group. Rows pulled into an earlier group are skipped,
        ' so every row is handled once.
        For tbl_cnt = 0 To intBANGOUmax - 1
            If chk_Table(tbl_cnt) = 0 Then
                ' SetSelectTableY copies the group into slots 0 to intTIme-1 and overwrites what
                ' the loop above stored there. Slot 31 then holds view column 37 of each row, and
                ' that value is what the recomputed totals below are compared with.
                intTIme = SetSelectTableY(tbl_cnt, intBANGOUmax, intTYPE, intNAIYOU, chk_Table, work_table)
                If intTIme <> 0 Then
                    ' The category of the group's first row picks the rule. Categories outside 0
                    ' to 4 leave the group's totals unchanged.
                    Select Case ksn_ku(tbl_cnt)
                        Case 0, 4
                            '基準、本人に合わせる
                            '上がるか、下がるか分からない（時間数で算定）が・・・
                            '単位数はダメ！！
                            '0   0   0
                            '5   0   5
                            '5   5   0
                            '10  5   5
                            For itempass2 = 0 To intTIme - 1
                                ' Each row's total is the sum of its first DayMax day values; for
                                ' example, values of 2 on days 1 and 3 give 4. The row is written
                                ' only if slot 31 holds something else.
                                itempass1 = 0
                                For itempass3 = 0 To DayMax - 1
                                    itempass1 += work_table(itempass3, itempass2)
                                Next
                                datacheck = work_table(31, itempass2)
                                If datacheck <> itempass1 Then
                                    DataView2.Item(work_table(32, itempass2)).Item("予定合計") = itempass1
                                End If
                            Next
                        Case 1
                            ' 一人目合わせで単位数が0の場合も含む
                            If intTIme = 1 Then
                                ' １レコードの場合のみの実行
                                '   10  0  10
                                '   10  5  10　単位数も合わせる
                                '   10  10 10
                                '   0   10 0　ほぼ意味なし
                                itempass1 = 0
                                ' A lone row in category 1 gets the same plain day sum as in the 0
                                ' and 4 rule.
                                For itempass3 = 0 To DayMax - 1
                                    itempass1 += work_table(itempass3, 0)
                                Next
                                datacheck = work_table(31, 0)
                                If datacheck <> itempass1 Then
                                    DataView2.Item(work_table(32, 0)).Item("予定合計") = itempass1
                                End If
                            Else
                                'ここから追加処理 2010.01.08
                                If ksn_tani(tbl_cnt) = 0 Then
                                    ' Unit 0: for each day, only the first nonzero value across
                                    ' the group's rows is kept, and later rows' values for that
                                    ' day are cleared in work_table. Day values of 1 in rows 0 and
                                    ' 1 leave 1 in row 0 and 0 in row 1.
                                    For itempass2 = 0 To DayMax - 1
                                        itempass1 = 0
                                        For itempass3 = 0 To intTIme - 1
                                            If work_table(itempass2, itempass3) <> 0 Then
                                                If itempass1 = 0 Then   '先にMAX日を見つける！！
                                                    itempass1 = work_table(itempass2, itempass3)
                                                Else
                                                    If itempass3 <> 0 Then
                                                        work_table(itempass2, itempass3) = 0
                                                    End If
                                                End If
                                            End If
                                        Next
                                    Next
                                Else
                                    ' Nonzero unit: for each day, values are added in row order
                                    ' while the running sum stays within ksn_tani. A taken value
                                    ' from any row after the first is cleared, and a value that
                                    ' would pass the limit stays. With limit 2 and values 1, 1, 1
                                    ' in rows 0 to 2, row 0 keeps 1, row 1 is cleared and row 2
                                    ' keeps 1.
                                    For itempass2 = 0 To DayMax - 1
                                        itempass1 = 0
                                        For itempass3 = 0 To intTIme - 1
                                            If work_table(itempass2, itempass3) <> 0 Then
                                                If (itempass1 + work_table(itempass2, itempass3)) <= ksn_tani(tbl_cnt) Then   '先にMAX日を見つける！！
                                                    itempass1 = itempass1 + work_table(itempass2, itempass3)
                                                    If itempass3 <> 0 Then
                                                        work_table(itempass2, itempass3) = 0
                                                    End If
                                                End If
                                            End If
                                        Next
                                    Next
                                End If
                                ' Totals are rebuilt from the adjusted day values over DayMax days
                                ' and written where they differ. The day columns in the view
                                ' themselves are never changed.
                                For itempass2 = 0 To intTIme - 1
                                    itempass1 = 0
                                    For itempass3 = 0 To DayMax - 1
                                        itempass1 += work_table(itempass3, itempass2)
                                    Next
                                    datacheck = work_table(31, itempass2)
                                    If datacheck <> itempass1 Then
                                        DataView2.Item(work_table(32, itempass2)).Item("予定合計") = itempass1
                                    End If
                                Next
                            End If
                        Case 2, 3
                            '時間を限界として単位数を上げる 0=>10 5=>15 10=>20
                            '単位数　事業所事情
                            '0   0   1　　ある程度固定化される
                            '0   5   6
                            '10  0   1
                            '5   5   6
                            '10  5   6
                            '10  10  11
                            '5   10  11
                            '0   10  1
                            Select Case ksn_tani(tbl_cnt)
                                ' Unit 0: the group's first row gets a total of 1 and every other
                                ' row gets 0, whatever their day values.
                                Case 0
                                    '区分のみ
                                    For itempass2 = 0 To intTIme - 1
                                        If (itempass2 = 0) Then
                                            itempass1 = 1
                                        Else
                                            itempass1 = 0
                                        End If
                                        datacheck = work_table(31, itempass2)
                                        If datacheck <> itempass1 Then
                                            DataView2.Item(work_table(32, itempass2)).Item("予定合計") = itempass1
                                        End If
                                    Next
                                Case Else
                                    ' Nonzero unit: the first row gets 1. A later row at group
                                    ' position p gets 0 while p+1 ≤ ksn_tani, and otherwise keeps
                                    ' its slot 31 value, so nothing is written for it. With unit 2
                                    ' and three rows, the totals become 1, 0 and unchanged.
                                    For itempass2 = 0 To intTIme - 1
                                        If (itempass2 = 0) Then
                                            datacheck = work_table(31, itempass2)
                                            If datacheck <> 1 Then
                                                DataView2.Item(work_table(32, itempass2)).Item("予定合計") = 1
                                            End If
                                        Else
                                            datacheck = work_table(31, itempass2)
                                            itempass1 = datacheck
                                            If (itempass2 + 1) <= ksn_tani(tbl_cnt) Then
                                                If itempass2 <> 0 Then itempass1 = 0
                                            End If
                                            If datacheck <> itempass1 Then
                                                DataView2.Item(work_table(32, itempass2)).Item("予定合計") = itempass1
                                            End If
                                        End If
                                    Next
                            End Select
                    End Select
                End If
            End If
        Next

        'MVからDVに確定と跳ねる　！？but 単開は除く
        BindingContext(DataView2).EndCurrentEdit()

    End Sub
    ''' <summary>
    ''' Does the same work as UnitCalcY for the result side, with the same lookups, grouping and
    ''' rules. It reads and writes DataView3, groups rows with SetSelectTableJ and writes 実績合計.
    ''' </summary>
    Private Sub UnitCalcJ(ByVal ss As Integer)

        Dim intBANGOU, intTYPE(), intNAIYOU() As Integer
        Dim itempass1, itempass2, itempass3 As Integer
        Dim intBANGOUmax As Integer
        Dim intNnum As Integer
        Dim rSql As String

        Dim date_y As Integer
        Dim date_m As Integer
        Dim intunum As Integer
        Dim tbl_cnt As Integer
        Dim DataView7_cnt As Integer
        Dim DataView6_cnt As Integer
        Dim ksn_ku(1), ksn_unit(1), ksn_tani(1) As Integer
        Dim chk_Table(1) As Integer
        Dim intTIme As Integer
        Dim work_table(32, 1) As Integer
        Dim work_itm As Object
        Dim datacheck As Integer

        ReDim intTYPE(1)
        ReDim intNAIYOU(1)
        work_itm = New GregorianCalendar

        ' DataView2の該当データをセット
        ' 該当データが無い場合は、なにもしない。
        date_y = arrayYY(ss)
        date_m = arrayMM(ss)
        intunum = arrayUN(ss)
        ' DayMax is fetched again here, so this method does not depend on UnitCalcY having run
        ' first.
        DayMax = work_itm.getdaysinMonth(date_y, date_m)

        '実績を調整
        rSql = "年 = " & date_y & " And 月 = " & date_m & " And 利用者番号 = " & intunum
        DataView3.RowFilter = rSql

        ' 該当データが無い場合は、なにもしない。
        intBANGOUmax = DataView3.Count
        ' A client with plan rows but no result rows leaves the result side untouched.
        If intBANGOUmax = 0 Then Exit Sub

        ReDim intTYPE(intBANGOUmax)
        ReDim intNAIYOU(intBANGOUmax)
        ReDim ksn_ku(intBANGOUmax)
        ReDim ksn_unit(intBANGOUmax)
        ReDim ksn_tani(intBANGOUmax)
        ReDim chk_Table(intBANGOUmax)
        ' Resizing clears every array, including the marks in chk_Table, for this client's rows.
        ReDim work_table(32, intBANGOUmax)

        For tbl_cnt = 0 To intBANGOUmax - 1
            intBANGOU = CInt(DataView3.Item(tbl_cnt).Item("番号"))
            rSql = "年 = " & date_y & " And 月 = " & date_m & " And 利用者番号 = " & intunum & " And 番号 = " & intBANGOU
            DataView7.RowFilter = rSql
            DataView7_cnt = DataView7.Count
            If DataView7_cnt > 0 Then
                intTYPE(tbl_cnt) = CInt(DataView7.Item(0).Item("種類"))
                intNAIYOU(tbl_cnt) = CInt(DataView7.Item(0).Item("項目"))
                ksn_unit(tbl_cnt) = CInt(DataView7.Item(0).Item("単位数"))
            Else
                intTYPE(tbl_cnt) = 0
                intNAIYOU(tbl_cnt) = 0
                ksn_unit(tbl_cnt) = 0
            End If
            rSql = "種類 = " & intTYPE(tbl_cnt) & " And 項目 = " & intNAIYOU(tbl_cnt)
            DataView6.RowFilter = rSql
            DataView6_cnt = DataView6.Count
            If DataView6_cnt > 0 Then
                ksn_ku(tbl_cnt) = CInt(DataView6.Item(0).Item("算定区分"))
                ksn_tani(tbl_cnt) = CInt(DataView6.Item(0).Item("算定単位"))
            Else
                ksn_ku(tbl_cnt) = 0
                ksn_tani(tbl_cnt) = 0
            End If
            ' 最初に合計をチェックする
            itempass1 = 0
            itempass3 = 0
            Do
                ' Uses the same 31-column read and sum as the plan side. Slot 31 is replaced by
                ' view column 37 once SetSelectTableJ groups the row.
                If IsDBNull(DataView3.Item(tbl_cnt).Item(itempass3 + 6)) Then
                    datacheck = 0
                Else
                    datacheck = CInt(DataView3.Item(tbl_cnt).Item(itempass3 + 6))
                End If
                work_table(itempass3, tbl_cnt) = datacheck
                itempass1 = itempass1 + datacheck ' 列を積算してここ URA予定 という具合に変化する。
                itempass3 = itempass3 + 1
            Loop While itempass3 <= 30
            work_table(31, tbl_cnt) = itempass1   ' 積算をセット
        Next 'tbl_cnt

        For tbl_cnt = 0 To intBANGOUmax - 1
            If chk_Table(tbl_cnt) = 0 Then
                ' intTIme is the number of rows in the group, and their view indexes sit in slot
                ' 32.
                intTIme = SetSelectTableJ(tbl_cnt, intBANGOUmax, intTYPE, intNAIYOU, chk_Table, work_table)
                If intTIme <> 0 Then
                    Select Case ksn_ku(tbl_cnt)
                        Case 0, 4
                            '基準、本人に合わせる
                            '上がるか、下がるか分からない（時間数で算定）が・・・
                            '単位数はダメ！！
                            '0   0   0
                            '5   0   5
                            '5   5   0
                            '10  5   5
                            For itempass2 = 0 To intTIme - 1
                                itempass1 = 0
                                For itempass3 = 0 To DayMax - 1
                                    itempass1 += work_table(itempass3, itempass2)
                                Next
                                ' intNnum holds the row's stored value that the recomputed sum
                                ' must match to skip the write.
                                intNnum = work_table(31, itempass2)
                                If intNnum <> itempass1 Then
                                    DataView3.Item(work_table(32, itempass2)).Item("実績合計") = itempass1
                                End If
                            Next
                        Case 1
                            ' 一人目合わせで単位数が0の場合も含む
                            If intTIme = 1 Then
                                ' １レコードの場合のみの実行
                                '   10  0  10
                                '   10  5  10　単位数も合わせる
                                '   10  10 10
                                '   0   10 0　ほぼ意味なし
                                itempass1 = 0
                                For itempass3 = 0 To DayMax - 1
                                    itempass1 += work_table(itempass3, 0)
                                Next
                                intNnum = work_table(31, 0)
                                If intNnum <> itempass1 Then
                                    DataView3.Item(work_table(32, 0)).Item("実績合計") = itempass1
                                End If
                            Else
                                'ここから追加処理 2010.01.08
                                If ksn_tani(tbl_cnt) = 0 Then
                                    ' Unit 0 keeps only the first nonzero value per day across the
                                    ' group, as on the plan side.
                                    For itempass2 = 0 To DayMax - 1
                                        itempass1 = 0
                                        For itempass3 = 0 To intTIme - 1
                                            If work_table(itempass2, itempass3) <> 0 Then
                                                If itempass1 = 0 Then   '先にMAX日を見つける！！
                                                    itempass1 = work_table(itempass2, itempass3)
                                                Else
                                                    If itempass3 <> 0 Then
                                                        work_table(itempass2, itempass3) = 0
                                                    End If
                                                End If
                                            End If
                                        Next
                                    Next
                                Else
                                    ' Adds day values in row order up to ksn_tani and clears the
                                    ' taken values of rows after the first.
                                    For itempass2 = 0 To DayMax - 1
                                        itempass1 = 0
                                        For itempass3 = 0 To intTIme - 1
                                            If work_table(itempass2, itempass3) <> 0 Then
                                                If (itempass1 + work_table(itempass2, itempass3)) <= ksn_tani(tbl_cnt) Then   '先にMAX日を見つける！！
                                                    itempass1 = itempass1 + work_table(itempass2, itempass3)
                                                    If itempass3 <> 0 Then
                                                        work_table(itempass2, itempass3) = 0
                                                    End If
                                                End If
                                            End If
                                        Next
                                    Next
                                End If
                                For itempass2 = 0 To intTIme - 1
                                    itempass1 = 0
                                    For itempass3 = 0 To DayMax - 1
                                        itempass1 += work_table(itempass3, itempass2)
                                    Next
                                    intNnum = work_table(31, itempass2)
                                    If intNnum <> itempass1 Then
                                        DataView3.Item(work_table(32, itempass2)).Item("実績合計") = itempass1
                                    End If
                                Next
                            End If
                        Case 2, 3
                            '時間を限界として単位数を上げる 0=>10 5=>15 10=>20
                            '単位数　事業所事情
                            '0   0   1　　ある程度固定化される
                            '0   5   6
                            '10  0   1
                            '5   5   6
                            '10  5   6
                            '10  10  11
                            '5   10  11
                            '0   10  1
                            Select Case ksn_tani(tbl_cnt)
                                ' The first row gets 1 and the others get 0.
                                Case 0
                                    '区分のみ
                                    For itempass2 = 0 To intTIme - 1
                                        If (itempass2 = 0) Then
                                            itempass1 = 1
                                        Else
                                            itempass1 = 0
                                        End If
                                        intNnum = work_table(31, itempass2)
                                        If intNnum <> itempass1 Then
                                            DataView3.Item(work_table(32, itempass2)).Item("実績合計") = itempass1
                                        End If
                                    Next
                                Case Else
                                    ' The first row gets 1. A row at position p gets 0 while p+1 ≤
                                    ' ksn_tani and otherwise keeps its value.
                                    For itempass2 = 0 To intTIme - 1
                                        If (itempass2 = 0) Then
                                            intNnum = work_table(31, itempass2)
                                            If intNnum <> 1 Then
                                                DataView3.Item(work_table(32, itempass2)).Item("実績合計") = 1
                                            End If
                                        Else
                                            intNnum = work_table(31, itempass2)
                                            itempass1 = intNnum
                                            If (itempass2 + 1) <= ksn_tani(tbl_cnt) Then
                                                If itempass2 <> 0 Then itempass1 = 0
                                            End If
                                            If intNnum <> itempass1 Then
                                                DataView3.Item(work_table(32, itempass2)).Item("実績合計") = itempass1
                                            End If
                                        End If
                                    Next
                            End Select
                    End Select
                End If
            End If
        Next

        'MVからDVに確定と跳ねる　！？but 単開は除く
        BindingContext(DataView3).EndCurrentEdit()

    End Sub


    ''' <summary>
    ''' Collects into dt the DataView2 rows from loopcnt to rn1-1 that share row loopcnt's kind and
    ''' item, in view order, and returns how many there are. Each copied row puts view columns 6 to
    ''' 37 into slots 0 to 31 and its view index into slot 32, and is marked in chk so the caller
    ''' skips it later. Row loopcnt always comes first, so the result is at least 1. Earlier rows
    ''' need no scan, because one with the same kind and item would already have grouped this row.
    ''' </summary>
    Private Function SetSelectTableY(ByVal loopcnt As Integer, _
                                    ByVal rn1 As Integer, _
                                    ByVal knd() As Integer, _
                                    ByVal itm() As Integer, _
                                    ByRef chk() As Integer, _
                                    ByRef dt(,) As Integer) As Integer
        Dim i As Integer
        Dim os As Integer
        Dim l As Integer
        Dim kc As Integer
        SetSelectTableY = 0

        os = 0       ' 転記用カウンタ初期化
        kc = loopcnt
        For i = kc To rn1 - 1
            If i = loopcnt Then
                For l = 0 To 31
                    dt(l, os) = DataView2.Item(i).Item(l + 6)
                Next l
                dt(32, os) = loopcnt
                chk(loopcnt) = 1
                os = os + 1
            Else
                ' And evaluates both comparisons, and a row joins only when kind and item both
                ' match. Rows with kind/item (1,2), (3,4), (1,2) starting at 0 fill slots 0 and 1
                ' with indexes 0 and 2 and return 2.
                If knd(i) = knd(loopcnt) And itm(i) = itm(loopcnt) Then
                    For l = 0 To 31
                        dt(l, os) = DataView2.Item(i).Item(l + 6)
                    Next l
                    dt(32, os) = i
                    chk(i) = 1
                    os = os + 1
                End If
            End If
        Next i
        SetSelectTableY = os
    End Function
    ''' <summary>
    ''' Works the same way as SetSelectTableY but reads from DataView3, so the indexes in slot 32
    ''' refer to DataView3 rows.
    ''' </summary>
    Private Function SetSelectTableJ(ByVal loopcnt As Integer, _
                                    ByVal rn1 As Integer, _
                                    ByVal knd() As Integer, _
                                    ByVal itm() As Integer, _
                                    ByRef chk() As Integer, _
                                    ByRef dt(,) As Integer) As Integer
        Dim i As Integer
        Dim os As Integer
        Dim l As Integer
        Dim kc As Integer
        SetSelectTableJ = 0

        os = 0       ' 転記用カウンタ初期化
        kc = loopcnt
        For i = kc To rn1 - 1
            If i = loopcnt Then
                For l = 0 To 31
                    dt(l, os) = DataView3.Item(i).Item(l + 6)
                Next l
                dt(32, os) = loopcnt
                chk(loopcnt) = 1
                os = os + 1
            Else
                ' A row joins the group only when both kind and item equal those of row loopcnt.
                If knd(i) = knd(loopcnt) And itm(i) = itm(loopcnt) Then
                    For l = 0 To 31
                        dt(l, os) = DataView3.Item(i).Item(l + 6)
                    Next l
                    dt(32, os) = i
                    chk(i) = 1
                    os = os + 1
                End If
            End If
        Next i
        SetSelectTableJ = os
    End Function

End Class
