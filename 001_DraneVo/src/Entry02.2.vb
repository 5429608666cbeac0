Imports System.Data.OleDb
Imports System.Globalization
Imports System.Runtime.InteropServices


Partial Public Class Entry02
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataView4 As System.Data.DataView
    Friend WithEvents ListBox101 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox102 As System.Windows.Forms.ListBox
    Friend WithEvents dsUser As DraneVo.dsUser
    Friend WithEvents dsHelperPlan As DraneVo.dsHelperPlan

    Private Youbi() As String        '曜日
    Private ListBox101Flag As Boolean        'ヘルパー名選択中フラグ
    Private ListBox102Flag As Boolean        ' 介護種類選択中フラグ

    '=============================================================================
    '機能：万一ヘルパー員が重複している場合の処理
    '引数：ym     -> 対象行
    '   ：x      -> マウスクリックした位置
    '   ：hnm    -> 該当日時にヘルパー員が見つかった時、ヘルパー員氏名を格納
    '戻値：True   -> ヘルパー員に重複がない場合
    '  ：False  -> ヘルパー員重複がある場合
    '=============================================================================
    Private Function CheckHelperDouble(ByVal ym As Integer, ByVal x As Integer, _
                                      ByVal y As Integer, ByRef hnm As String) As Boolean
        '砂時計マウスカーソル
        Cursor.Current = Cursors.WaitCursor

        CheckHelperDouble = True

        'データ検索キー作成
        Dim FindString As String
        Dim s As Integer = mrs101.Item(ym, 0, 0).Value
        FindString = "年 = " & NowYear & " And 月 = " & NowMonth & " And 日 = " & (x - 7) & _
                     " And 番号 = " & s

        Dim i As Integer
        Dim MinTime As Integer    '開始時間
        Dim MaxTime As Integer    '終了時間
        Dim et As String
        Dim st As String
        Dim etm As String   '終了時間
        Dim stm As String   '開始時間
        Dim stm1 As Integer
        Dim etm1 As Integer
        Dim Find As Integer

        Dim MaxDataFind As Integer
        Dim row As DataRow

        DataView3.RowFilter = FindString '検索実行
        MaxDataFind = DataView3.Count              '該当数判定
        ' With no entry for this row and day there is nothing to compare, so it passes. RowFilter
        ' stays changed after this function, so later users of DataView3 must set their own
        ' filter.
        If MaxDataFind = 0 Then Return True     'データが無い場合はOKとする
        If IsDBNull(DataView3.Item(0).Item("開始時間")) Then '開始時間がNullの場合は"00:00"とする
            st = "0000"
        Else
            st = CStr(DataView3.Item(0).Item("開始時間"))
        End If
        If IsDBNull(DataView3.Item(0).Item("終了時間")) Then '終了時間がNullの場合は"00:00"とする
            et = "0000"
        Else
            et = CStr(DataView3.Item(0).Item("終了時間"))
        End If
        'とりあえず取得したレコードの開始時間と終了時間から検査時間設定
        '何故なら、取得したレコードの開始時間、終了時間が自分自身の場合があるからである
        MinTime = CInt(Microsoft.VisualBasic.Left(st, 2)) * 100 + CInt(Microsoft.VisualBasic.Right(st, 2))    '検査開始時間
        MaxTime = CInt(Microsoft.VisualBasic.Left(et, 2)) * 100 + CInt(Microsoft.VisualBasic.Right(et, 2))   '検査終了時間

        'データ検索キー作成
        FindString = "年 = " & NowYear & " And 月 = " & NowMonth & " And 日 = " _
                         & (x - 7)
        DataView3.RowFilter = FindString
        MaxDataFind = DataView3.Count

        '検索データの数分繰り返し
        For i = 0 To MaxDataFind - 1
            If IsDBNull(DataView3.Item(i).Item("開始時間")) Then
                stm = "0000"
            Else
                stm = CStr(DataView3.Item(i).Item("開始時間"))
            End If
            If IsDBNull(DataView3.Item(i).Item("終了時間")) Then
                etm = "0000"
            Else
                etm = CStr(DataView3.Item(i).Item("終了時間"))
            End If
            stm1 = CInt(Microsoft.VisualBasic.Left(stm, 2)) * 100 + CInt(Microsoft.VisualBasic.Right(stm, 2))
            etm1 = CInt(Microsoft.VisualBasic.Left(etm, 2)) * 100 + CInt(Microsoft.VisualBasic.Right(etm, 2))
            ' Overlap test on HHMM numbers: the entry's end falls inside (MinTime, MaxTime], or it
            ' ends after MaxTime but starts before it. With a 0900-1000 window, 0930-1030 clashes
            ' and 0800-0900 does not.
            If (etm1 <= MaxTime And etm1 > MinTime) Or (etm1 > MaxTime And stm1 < MaxTime) Then  '同じ時間帯にあります
                If IsDBNull(DataView3.Item(i).Item("利用者番号")) Then
                    Find = 0
                Else
                    Find = CInt(DataView3.Item(i).Item("利用者番号"))
                End If
                ' An entry only counts as a clash when it belongs to another 利用者番号. A null number
                ' counts as 0. Only the first clash is reported, and hnm is left untouched when
                ' there is none.
                If Find <> UserNum Then
                    'データ検索キー作成
                    row = Me.dsUser.利用者.Rows.Find(Find)
                    If row IsNot Nothing Then
                        hnm = CStr(row.Item("利用者名・漢字"))
                    Else
                        hnm = ""
                    End If
                    CheckHelperDouble = False
                    Exit For
                End If
            End If
        Next
        '標準のマウスカーソル
        Cursor.Current = Cursors.Default
    End Function

    '=============================================================================
    '機能：データベース書き込み処理
    '=============================================================================
    Private Sub DataBaseUpdate()
        If MaxMrow = 0 Then
            Exit Sub
        End If
        Dim i As Integer
        Dim s As Integer            '番号
        Dim j As Integer            '日付
        Dim k As Integer            '種類
        Dim l As Integer            '項目
        Dim Find As String          '検索用文字
        Dim cnt As Integer
        Dim MaxDataFind As Integer          '該当数格納用
        Dim m As Integer
        Dim q, t As Integer

        For i = 0 To MaxMrow - 1
            s = mrs101.Item(i, 0, 0).Value
            k = mrs101.Item(i, 4, 0).Value
            l = mrs101.Item(i, 5, 0).Value
            ' Days are 0 to 30 here (stored day is j + 1), with 5 slots per day, matching the Plan
            ' arrays.
            For j = 0 To 30
                For cnt = 0 To 4
                    m = CheckDayDataChanged(i, j, cnt)
                    If m <> 0 Then
                        If m = 3 Then   '削除
                            Find = "年 = " & NowYear & " And 月 = " & NowMonth & _
                         " And 利用者番号 = " & UserNum & _
                         " And 番号 = " & s & _
                         " And 日 = " & (j + 1) '検索キー作製
                            DataView3.RowFilter = Find  '検索実行
                            MaxDataFind = DataView3.Count              '該当数取得
                            If MaxDataFind > 0 Then
                                For q = 0 To MaxDataFind - 1
                                    ' Each Delete drops the row from the filtered view, so index 0
                                    ' always holds the next match. This removes every entry for
                                    ' this 利用者, 番号 and day.
                                    DataView3.Delete(0)
                                Next
                            End If
                        ElseIf m = 2 Then   'データを作る
                            'NewRowにセットする
                            Me.BindingContext(Me.dsHelperPlan.ヘルパー員予定).AddNew()
                            ' The values below go to the table's last row, so this relies on that
                            ' being the row just added.
                            Me.BindingContext(Me.dsHelperPlan.ヘルパー員予定).Position = Me.BindingContext(Me.dsHelperPlan.ヘルパー員予定).Count - 1
                            t = Me.dsHelperPlan.ヘルパー員予定.Count
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("年") = NowYear
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("月") = NowMonth
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("利用者番号") = UserNum
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("番号") = s
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("日") = j + 1
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("種類") = k
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("項目") = l
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("ヘルパー員番号") = PlanHelperNum(i, j, cnt)
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("開始時間") = PlanStartTime(i, j, cnt)
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("終了時間") = PlanEndTime(i, j, cnt)
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("予定") = Plan(i, j, cnt)
                            ' New entries start with zero costs and care type.
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("交通費") = 0         '初期値
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("休日費") = 0         '初期値
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("介護種類") = 0       '初期値
                            Me.BindingContext(Me.dsHelperPlan.ヘルパー員予定).EndCurrentEdit()

                        Else        'データを変更する
                            Find = "年 = " & NowYear & " And 月 = " & NowMonth & _
                         " And 利用者番号 = " & UserNum & _
                         " And 番号 = " & s & _
                         " And 日 = " & (j + 1) '検索キー作製
                            DataView3.RowFilter = Find  '検索実行
                            MaxDataFind = DataView3.Count              '該当数取得
                            If MaxDataFind > 0 Then
                                ' Every entry that matches this row and day gets the values of the
                                ' slot being processed.
                                For q = 0 To MaxDataFind - 1
                                    DataView3.Item(q).Item("開始時間") = PlanStartTime(i, j, cnt)
                                    DataView3.Item(q).Item("終了時間") = PlanEndTime(i, j, cnt)
                                    DataView3.Item(q).Item("ヘルパー員番号") = PlanHelperNum(i, j, cnt)
                                    DataView3.Item(q).Item("予定") = Plan(i, j, cnt)
                                Next
                            End If
                        End If
                    End If
                Next
            Next
        Next
    End Sub

    '=============================================================================
    '機能：一日のデータに変更があるか確認する
    '=============================================================================
    Private Function CheckDayDataChanged(ByVal s1 As Integer, ByVal s2 As Integer, ByVal s3 As Integer) As Integer
        Dim wret As Integer = 0
        Dim ret As Integer = 0
        Dim wflg As Integer = 0
        If wPlanStartTime(s1, s2, s3) <> PlanStartTime(s1, s2, s3) Then 'データ変更あり
            wret = 1
        End If
        If wPlanEndTime(s1, s2, s3) <> PlanEndTime(s1, s2, s3) Then  'データ変更あり
            wret = 1
        End If
        If wPlanHelperNum(s1, s2, s3) <> PlanHelperNum(s1, s2, s3) Then  'データ変更あり
            wret = 1
            If PlanHelperNum(s1, s2, s3) = 0 Then
                wflg = 1
            End If
            If wPlanHelperNum(s1, s2, s3) = 0 Then
                ret = 1
            End If
        End If
        If wPlan(s1, s2, s3) <> Plan(s1, s2, s3) Then  'データ変更あり
            wret = 1
        End If
        ' 3 (helper number set to 0) means delete and takes precedence. 2 (helper number was 0 and
        ' now is not) means a new entry. 1 is any other change, 0 none. For example, helper 0 to 5
        ' with new times gives 2.
        If wret <> 0 Then
            If wflg = 1 Then
                CheckDayDataChanged = 3
            ElseIf ret = 1 Then
                CheckDayDataChanged = 2
            Else
                CheckDayDataChanged = 1
            End If
        Else
            CheckDayDataChanged = wret
        End If

    End Function

    '=============================================================================
    '機能：データに変更があるか確認する
    '戻値：True   -> データに変更なし
    '   ：False  -> データに変更あり
    '=============================================================================
    Private Function CheckChange() As Boolean
        ' The result is inverted: True means nothing changed. It stops at the first difference.
        CheckChange = True
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        For i = 0 To MaxMrow - 1
            For j = 0 To 30
                For k = 0 To 4
                    If wPlanStartTime(i, j, k) <> PlanStartTime(i, j, k) Then 'データ変更あり
                        CheckChange = False
                        Exit Function
                    End If
                    If wPlanEndTime(i, j, k) <> PlanEndTime(i, j, k) Then  'データ変更あり
                        CheckChange = False
                        Exit Function
                    End If
                    If wPlanHelperNum(i, j, k) <> PlanHelperNum(i, j, k) Then  'データ変更あり
                        CheckChange = False
                        Exit Function
                    End If
                    If wPlan(i, j, k) <> Plan(i, j, k) Then  'データ変更あり
                        CheckChange = False
                        Exit Function
                    End If
                Next
            Next
        Next
    End Function
    '=============================================================================
    '機能 : カレンダー(日付・曜日・祝日)の見出しを設定する
    '=============================================================================
    Private Sub SetCal()
        Dim FIndString As String
        Dim dayColor As Color
        Dim youbi1 As Integer
        Dim day As Integer
        Dim i As Integer

        Dim FindCount As Integer
        Dim j As Integer
        Dim jc As Object = New JapaneseCalendar
        Dim ld As Date
        ld = DateSerial(NowYear, NowMonth, 1)
        ' Weekday gives 1 for Sunday, so Youbi(youbi1 - 1) expects Sunday first. The value wraps
        ' from 8 back to 1 as the days advance.
        youbi1 = Weekday(ld)            '曜日の取得
        day = jc.getdaysinMonth(NowYear, NowMonth)
        ' All 31 day columns are coloured. Columns past the month's length lose their captions but
        ' keep their colour.
        For i = 0 To 30
            If youbi1 = vbSunday Then
                dayColor = Color.Red '日曜日
            ElseIf youbi1 = vbSaturday Then
                dayColor = Color.Blue '土曜日
            Else
                dayColor = Color.Black '平日
            End If
            ' Day i + 1 sits in column i + 7, so day d is in column d + 6, as the holiday loop
            ' below uses.
            mrs101.ColumnHeaders(i + 7, 1).ForeColor = dayColor
            mrs101.ColumnHeaders(i + 7, 2).ForeColor = dayColor
            If i > day - 1 Then
                mrs101.ColumnHeaders(i + 7, 2).Caption = ""
                mrs101.ColumnHeaders(i + 7, 1).Caption = ""
            Else
                mrs101.ColumnHeaders(i + 7, 2).Caption = CStr(i + 1)
                mrs101.ColumnHeaders(i + 7, 1).Caption = Youbi(youbi1 - 1)
            End If
            youbi1 = youbi1 + 1
            If youbi1 = 8 Then youbi1 = 1

        Next

        ' Holidays are applied after the weekday colours, so they override Saturday blue.
        FIndString = "年度 = " & NowYear & " And 月 = " & NowMonth
        DataView4.RowFilter = FIndString

        '検索データ数が0でない場合
        FindCount = DataView4.Count
        If FindCount > 0 Then
            For i = 0 To FindCount - 1
                If Not IsDBNull(DataView4.Item(i).Item("日")) Then
                    j = CInt(DataView4.Item(i).Item("日"))
                    dayColor = Color.Red '祝日
                    mrs101.ColumnHeaders(j + 6, 1).ForeColor = dayColor
                    mrs101.ColumnHeaders(j + 6, 2).ForeColor = dayColor
                End If
            Next i
        End If
    End Sub

    '=============================================================================
    '機能：月別の日数を取得する
    Private Function GetDayMax() As Integer
        Dim jc As Object = New JapaneseCalendar
        Dim day, youbi1 As Integer
        Dim ld As Date
        ld = DateSerial(NowYear, NowMonth, 1)
        youbi1 = Weekday(ld)
        day = jc.getdaysinMonth(NowYear, NowMonth)
        GetDayMax = day
    End Function
    '=============================================================================
    '機能：データグリッドの任意の行が選択された場合の処理
    '引数：sender   -> イベント発生オブジェクト
    '  　：e        -> イベント
    '=============================================================================
    Private Sub MixedControl_Click(ByVal sender As Object, _
                         ByVal e As System.EventArgs)
        ' Any click elsewhere closes both pick lists and clears their in-selection flags.
        ListBox101Flag = False
        ListBox102Flag = False
        ListBox101.Visible = False
        ListBox102.Visible = False
    End Sub

End Class
