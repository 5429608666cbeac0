Imports System.Data.OleDb
Imports System.Globalization
Imports System.Runtime.InteropServices


Partial Public Class Entry02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filtered in SetCal on 年度 and 月 to get the month's holidays, where each row's 日 turns that
    ''' day column red.
    ''' </summary>
    Friend WithEvents DataView4 As System.Data.DataView
    ''' <summary>
    ''' Pick list for 利用者. Its SelectedIndex is used as a row index into DataView5, so its item
    ''' order must follow DataView5's current sort.
    ''' </summary>
    Friend WithEvents ListBox101 As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Pick list for helpers. Its SelectedIndex is used as a row index into DataView6, so its item
    ''' order must follow DataView6's current sort.
    ''' </summary>
    Friend WithEvents ListBox102 As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Holds the 利用者 table, read through Rows.Find by 利用者番号. Rows.Find needs a primary key on that
    ''' table.
    ''' </summary>
    Friend WithEvents dsUser As DraneVo.dsUser
    ''' <summary>
    ''' Holds the ヘルパー員予定 rows that DataBaseUpdate adds, edits and deletes. DataUpdate then writes
    ''' them through odaHelperPlan or rejects them.
    ''' </summary>
    Friend WithEvents dsHelperPlan As DraneVo.dsHelperPlan

    ''' <summary>
    ''' Seven captions starting with Sunday, filled in Entry02_Load before the first SetCal. SetCal
    ''' indexes them with Weekday() - 1.
    ''' </summary>
    Private Youbi() As String        '曜日
    ''' <summary>
    ''' True only while ListBox101 is open. Its SelectedIndexChanged handler ignores index changes
    ''' while this is False, so a change made while the list is closed does not switch the user.
    ''' </summary>
    Private ListBox101Flag As Boolean        'ヘルパー名選択中フラグ
    ''' <summary>
    ''' True only while ListBox102 is open. It gates ListBox102_SelectedIndexChanged in the same way
    ''' as ListBox101Flag.
    ''' </summary>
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

        ' The result starts as True, and only the clash branch below sets it to False.
        CheckHelperDouble = True

        'データ検索キー作成
        Dim FindString As String
        ' Column 0 of grid row ym holds that line's 番号. Together with the day, it finds the line's
        ' own entry, which sets the time window to test.
        Dim s As Integer = mrs101.Item(ym, 0, 0).Value
        ' Day 1 is in column 7, so x - 6 turns the clicked column into a day number. For example,
        ' x = 10 gives day 4.
        FindString = "年 = " & NowYear & " And 月 = " & NowMonth & " And 日 = " & (x - 6) & _
                     " And 番号 = " & s

        Dim i As Integer
        ' MinTime and MaxTime form the test window in HHMM form, taken from the line's own entry.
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
        ' Only the first entry matching year, month, day and 番号 sets the window. Any further
        ' matches are not looked at.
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
                         & (x - 6) & " And ヘルパー員番号 = " & HelperNum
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
            ' Each candidate's times go through the same HHMM conversion, so they compare with
            ' MinTime and MaxTime as plain integers.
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
        ' MaxMrow is the number of grid lines scanned below. At zero, nothing is written and the
        ' dataset is left as it is.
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
        Dim dr As DataRow

        For i = 0 To MaxMrow - 1
            ' Columns 0, 4 and 5 of the line give 番号, 種類 and 項目. They are written into every new
            ' entry made for that line.
            s = mrs101.Item(i, 0, 0).Value
            k = mrs101.Item(i, 4, 0).Value
            l = mrs101.Item(i, 5, 0).Value
            ' Days are 0 to 30 here (stored day is j + 1), with 5 slots per day, matching the Plan
            ' arrays.
            For j = 0 To 30
                For cnt = 0 To 4
                    ' Each slot of each day is classified by CheckDayDataChanged. 0 skips the
                    ' slot, 3 deletes, 2 inserts, and 1 edits the existing entry.
                    m = CheckDayDataChanged(i, j, cnt)
                    If m <> 0 Then
                        If m = 3 Then   '削除
                            ' The search uses the w-prefixed helper number and start time, so it
                            ' finds the stored row by the values it had before the change. The
                            ' start time is compared as quoted text.
                            Find = "年 = " & NowYear & " And 月 = " & NowMonth & _
                         " And 利用者番号 = " & UserNum & _
                         " And 番号 = " & s & _
                         " And 日 = " & (j + 1) & " And ヘルパー員番号 = " & wPlanHelperNum(i, j, cnt) & " And 開始時間 = '" & wPlanStartTime(i, j, cnt) & "'" '検索キー作製
                            ' The filter is left in place after this method. CheckHelperDouble and
                            ' any other user of DataView3 replace it with their own.
                            DataView3.RowFilter = Find  '検索実行
                            MaxDataFind = DataView3.Count              '該当数取得
                            If MaxDataFind > 0 Then
                                For q = 0 To MaxDataFind - 1
                                    ' Each Delete drops the row from the filtered view, so index 0
                                    ' always holds the next match. This removes every entry of
                                    ' this slot: 利用者, 番号, day, helper and start time.
                                    DataView3.Delete(0)
                                Next
                            End If
                        ElseIf m = 2 Then   'データを作る
                            'NewRowにセットする
                            Me.BindingContext(Me.dsHelperPlan.ヘルパー員予定).AddNew()
                            ' The new row is ended at once so that it is the table's last row, the
                            ' one the values below go to.
                            Me.BindingContext(Me.dsHelperPlan.ヘルパー員予定).EndCurrentEdit()
                            ' Moves the binding position to the last item, the row just added,
                            ' before its fields are filled.
                            Me.BindingContext(Me.dsHelperPlan.ヘルパー員予定).Position = Me.BindingContext(Me.dsHelperPlan.ヘルパー員予定).Count - 1
                            ' The new row is read through the table's row indexer at t - 1. The
                            ' deleted rows above stay in the table until changes are accepted, so
                            ' they still count in t.
                            t = Me.dsHelperPlan.ヘルパー員予定.Count
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("年") = NowYear
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("月") = NowMonth
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("利用者番号") = UserNum
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("番号") = s
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("日") = j + 1
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("種類") = k
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("項目") = l
                            ' The helper, times and 予定 come from the unprefixed Plan arrays for
                            ' line i, day j and slot cnt. These are the values CheckDayDataChanged
                            ' compared against the w-prefixed ones.
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("ヘルパー員番号") = PlanHelperNum(i, j, cnt)
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("開始時間") = PlanStartTime(i, j, cnt)
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("終了時間") = PlanEndTime(i, j, cnt)
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("予定") = Plan(i, j, cnt)
                            ' New entries start with zero costs and the care type of the line's service.
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("交通費") = 0         '初期値
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("休日費") = 0         '初期値
                            Me.dsHelperPlan.ヘルパー員予定(t - 1).Item("介護種類") = mrs101.Item(i, 3, 0).Value
                            ' Ends the edit so the filled row is committed to the table.
                            ' odaHelperPlan.Update in DataUpdate then inserts it.
                            Me.BindingContext(Me.dsHelperPlan.ヘルパー員予定).EndCurrentEdit()

                        Else        'データを変更する
                            ' Editing finds the row the same way deletion does, by the old helper
                            ' number and old start time. When nothing matches, the change is
                            ' silently not applied.
                            Find = "年 = " & NowYear & " And 月 = " & NowMonth & _
                         " And 利用者番号 = " & UserNum & _
                         " And 番号 = " & s & _
                         " And 日 = " & (j + 1) & " And ヘルパー員番号 = " & wPlanHelperNum(i, j, cnt) & " And 開始時間 = '" & wPlanStartTime(i, j, cnt) & "'" '検索キー作製
                            DataView3.RowFilter = Find  '検索実行
                            MaxDataFind = DataView3.Count              '該当数取得
                            If MaxDataFind > 0 Then
                                ' The slot's own entry gets its new values. It is held as a row, as
                                ' the view drops it once its helper or start time changes.
                                dr = DataView3.Item(0).Row
                                ' Only the start time, end time, helper and 予定 are rewritten. Keys
                                ' such as 種類, 項目 and 介護種類 keep their stored values.
                                dr.Item("開始時間") = PlanStartTime(i, j, cnt)
                                dr.Item("終了時間") = PlanEndTime(i, j, cnt)
                                dr.Item("ヘルパー員番号") = PlanHelperNum(i, j, cnt)
                                dr.Item("予定") = Plan(i, j, cnt)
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
        ' wret marks any difference in the slot. wflg marks that the new helper number is 0, and
        ' ret marks that the old one was 0.
        Dim wret As Integer = 0
        Dim ret As Integer = 0
        Dim wflg As Integer = 0
        ' Compares the four values of one slot: line s1, day index s2 (day s2 + 1) and slot s3, in
        ' the w-prefixed arrays against the unprefixed ones.
        If wPlanStartTime(s1, s2, s3) <> PlanStartTime(s1, s2, s3) Then 'データ変更あり
            wret = 1
        End If
        If wPlanEndTime(s1, s2, s3) <> PlanEndTime(s1, s2, s3) Then  'データ変更あり
            wret = 1
        End If
        If wPlanHelperNum(s1, s2, s3) <> PlanHelperNum(s1, s2, s3) Then  'データ変更あり
            wret = 1
            ' These two checks run only when the helper numbers differ, so at most one of wflg and
            ' ret can be set.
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
        ' DataUpdate uses this to decide whether to ask before saving. With MaxMrow at 0 the loops
        ' do not run and the result is True.
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        ' Scans every line, 31 day indexes and 5 slots. It compares the same four values as
        ' CheckDayDataChanged.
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
        ' Declared As Object, so getdaysinMonth is a late-bound call resolved at run time. This
        ' needs Option Strict Off.
        Dim jc As Object = New GregorianCalendar
        Dim ld As Date
        ld = DateSerial(NowYear, NowMonth, 1)
        ' Weekday gives 1 for Sunday, so Youbi(youbi1 - 1) expects Sunday first. The value wraps
        ' from 8 back to 1 as the days advance.
        youbi1 = Weekday(ld)            '曜日の取得
        ' Gives the month's length, for example 29 for February of a leap year. That is why
        ' columns past it get blank captions below.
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
            ' For a 30-day month, only i = 30, which is column 37, is blanked. For February of a
            ' common year, columns 35 to 37 are blanked.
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
        ' Only rows whose 年度 equals NowYear and whose 月 equals NowMonth are taken as holidays for
        ' the shown month.
        DataView4.RowFilter = FIndString

        '検索データ数が0でない場合
        FindCount = DataView4.Count
        If FindCount > 0 Then
            For i = 0 To FindCount - 1
                ' A null 日 is skipped. Any other value must be a day from 1 to 31 to land on a day
                ' column, since it is placed at column 日 + 6.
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
        ' Returns the length of the month for NowYear and NowMonth, the same value SetCal gets for
        ' its caption limit.
        Dim jc As Object = New GregorianCalendar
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
                         ByVal e As System.EventArgs) Handles MyBase.Click, mrs101.Click
        ' Any click elsewhere closes both pick lists and clears their in-selection flags.
        ListBox101Flag = False
        ListBox102Flag = False
        ' Closes both pick lists, whether or not they were open.
        ListBox101.Visible = False
        ListBox102.Visible = False
    End Sub

    '=============================================================================
    '機能：フォームのロード（利用者予定・ヘルパー員予定の読込と最初の利用者の表示）
    '=============================================================================
    Private Sub Entry02_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        Me.Text = "ヘルパー員予定入力"
        ' The form opens at the stored CurrentPositionX and CurrentPositionY rather than a default
        ' place.
        Me.Location = New Point(CurrentPositionX, CurrentPositionY)

        ToolTip1.SetToolTip(Button101, "利用者の一覧表選択")
        ToolTip1.SetToolTip(Button102, "ヘルパーの一覧表選択")
        ToolTip1.SetToolTip(Button104, "日常データ管理メニュー画面に戻る")
        ToolTip1.SetToolTip(Button105, "ヘルプ画面の表示")
        ToolTip1.SetToolTip(Button106, "ヘルパー予定の行を１行追加する")
        ToolTip1.SetToolTip(Button107, "ヘルパー予定の行を削除する")

        ' Must be set before SetUserSub below, because SetUser runs SetCal, which reads these
        ' captions.
        Youbi = New String() {"日", "月", "火", "水", "木", "金", "土"}
        ' Months 1 to 12 are added in order, so SelectedIndex + 1 is the month number that
        ' Combo201_SelectedIndexChanged passes to SetMonth.
        For i = 1 To 12
            Combo201.Items.Add(i)
        Next

        NowYear = CurrentYear
        NowMonth = CurrentMonth
        ' Starting at 0 makes the first SetUser see a new user number, so it always builds the
        ' grid and calendar.
        UserNum = 0
        UserName = ""

        ' Every table is filled before the first user is set, because SetUserSub reads DataView5
        ' and the 利用者 table right after this.
        odaUserEntry.Fill(Me.dsUserEntry, "利用者予定データ")
        odaUserPlan.Fill(Me.dsUserPlan, "利用者予定")
        odaHelperPlan.Fill(Me.dsHelperPlan, "ヘルパー員予定")
        odaCalendar.Fill(Me.dsCalendar, "カレンダー")
        odaUser.Fill(Me.dsUser, "利用者")
        odaHelper.Fill(Me.dsHelper, "ヘルパー")
        odaCompany.Fill(Me.dsCompany, "介護事業所")
        odaAllowance.Fill(Me.dsAllowance, "介護給付費")

        ' When this changes a radio button's state, MixedControl_CheckedChanged sets the sort of
        ' DataView5 and DataView6. That sort decides which 利用者 sits at index 0 below.
        If NarabekaeSW = 0 Then
            RadioButton301.Checked = True
        Else
            RadioButton302.Checked = True
        End If

        Label100.Text = NowYear
        ' If this raises SelectedIndexChanged, SetMonth only stores the month, because UserNum is
        ' still 0 at this point.
        Combo201.Value = NowMonth
        mrs101.RowHeaders.Visible = False

        ' Shows the first 利用者 in DataView5's current order. When the view is empty, the grid stays
        ' unset and UserNum stays 0.
        If DataView5.Count > 0 Then
            Call SetUserSub(0)
        End If
    End Sub

    '利用者の設定（変わった場合は前の利用者を保存して再描画）
    Private Sub SetUserSub(ByVal idx As Integer)
        ' A row without a 利用者番号 leaves the current user and grid unchanged.
        If IsDBNull(DataView5(idx)("利用者番号")) Then Exit Sub
        SetUser(DataView5(idx)("利用者番号"))
    End Sub

    Private Sub SetUser(ByVal num As Integer)
        Dim row As DataRow = dsUser.利用者.Rows.Find(num)
        ' Only a different number saves or discards the previous user's changes through DataUpdate
        ' and then rebuilds the grid. Redraw is off while SetGrid and SetCal run.
        If num <> UserNum Then
            Call DataUpdate()
            UserNum = num
            mrs101.Redraw = False
            Call SetGrid()
            Call SetCal()
            mrs101.Redraw = True
        End If
        ' The name is refreshed even for the same user. A number not found in the table still gets
        ' its grid drawn, with a blank name.
        If row Is Nothing Then
            UserName = ""
        Else
            UserName = CStr(row("利用者名・漢字"))
        End If
        Number101.Value = UserNum
        Label101.Text = UserName
    End Sub

    'ヘルパー（既定のヘルパー員）の設定
    Private Sub SetHelper(ByVal num As Integer)
        Dim row As DataRow = dsHelper.ヘルパー.Rows.Find(num)
        ' HelperNum is the helper that CheckHelperDouble searches against for time clashes. A
        ' number with no ヘルパー row is kept, with a blank name.
        HelperNum = num
        Number202.Value = num
        If row Is Nothing Then
            Label202.Text = ""
        Else
            Label202.Text = CStr(row("ヘルパー員漢字"))
        End If
    End Sub

    '=============================================================================
    '機能：変更されたヘルパー員予定の書込み（確認あり）
    '=============================================================================
    Private Sub DataUpdate()
        ' CheckChange returns False when something changed. Only then is the user asked, and on
        ' Yes the rows are built and sent through the adapter.
        If CheckChange() = False Then
            If MsgBox("データが変更されています。データベースを更新しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "データ更新") = MsgBoxResult.Yes Then
                Call DataBaseUpdate()
                odaHelperPlan.Update(Me.dsHelperPlan, "ヘルパー員予定")
                Exit Sub
            End If
        End If
        ' Reached on No or when nothing changed. Any pending changes in ヘルパー員予定 go back to their
        ' last accepted state.
        dsHelperPlan.RejectChanges()
    End Sub

    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        ListBox102.Visible = False
        ListBox102Flag = False
        ' Each press toggles the list. It opens just below Number101, and opening it closes the
        ' helper list.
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
        ' Each press toggles the list. It opens just below Number202, and opening it closes the
        ' 利用者 list.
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
        ' The flag and the list are cleared before SetUserSub. SetUserSub may show the save
        ' question, and by then the list is already closed.
        If ListBox101Flag = False Then Exit Sub
        ListBox101.Visible = False
        ListBox101Flag = False
        Call SetUserSub(ListBox101.SelectedIndex)
        mrs101.Focus()
    End Sub

    Private Sub ListBox102_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox102.SelectedIndexChanged
        If ListBox102Flag = False Then Exit Sub
        ListBox102.Visible = False
        ListBox102Flag = False
        ' Uses the picked index against DataView6, so a row with a null helper number leaves the
        ' current helper unchanged.
        If Not IsDBNull(DataView6(ListBox102.SelectedIndex)("ヘルパー員番号")) Then SetHelper(DataView6(ListBox102.SelectedIndex)("ヘルパー員番号"))
        mrs101.Focus()
    End Sub

    Private Sub Number101_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Number101.KeyPress
        ' Any key closes the 利用者 list. Enter with a number of 0 does not change the user but still
        ' moves focus to the grid.
        ListBox101.Visible = False
        ListBox101Flag = False
        If e.KeyChar = CChar(ChrW(Keys.Enter)) Then
            If CInt(Number101.Value) <> 0 Then SetUser(CInt(Number101.Value))
            mrs101.Focus()
        End If
    End Sub

    Private Sub Number202_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Number202.KeyPress
        ' Any key closes the helper list. Unlike the 利用者 field, Enter here also accepts 0 as the
        ' helper number.
        ListBox102.Visible = False
        ListBox102Flag = False
        If e.KeyChar = CChar(ChrW(Keys.Enter)) Then
            SetHelper(CInt(Number202.Value))
            mrs101.Focus()
        End If
    End Sub

    '月の変更（前の月を保存して再描画）
    Private Sub SetMonth(ByVal ww As Integer)
        ' The month change saves or discards first and then redraws only when the month really
        ' changes and a 利用者 is loaded. Otherwise NowMonth is only stored. NowYear is never changed
        ' here.
        If ww <> NowMonth And UserNum <> 0 Then
            Call DataUpdate()
            NowMonth = ww
            mrs101.Redraw = False
            Call SetGrid()
            Call SetCal()
            mrs101.Redraw = True
        Else
            NowMonth = ww
        End If
    End Sub

    Private Sub Combo201_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo201.SelectedIndexChanged
        ' An index of -1, meaning no selection, is ignored. Index 0 is month 1.
        If Combo201.SelectedIndex >= 0 Then SetMonth(Combo201.SelectedIndex + 1)
    End Sub

    Private Sub Combo201_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Combo201.KeyPress
        Dim ww As Integer
        If e.KeyChar = CChar(ChrW(Keys.Enter)) Then
            ' Val reads the typed text. For example, "13" or "abc", which gives 0, is out of
            ' range, so the box goes back to NowMonth.
            ww = CInt(Val(Combo201.Value))
            If ww > 0 And ww < 13 Then
                SetMonth(ww)
            Else
                Combo201.Value = NowMonth
            End If
            Number101.Focus()
        End If
    End Sub

    '一覧表のならべ変え
    Private Sub MixedControl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton301.CheckedChanged, RadioButton302.CheckedChanged
        ' Both radio buttons raise this on each switch. The result depends only on RadioButton301,
        ' so both runs set the same sort. The choice is recorded in wNarabekaeSW.
        If RadioButton301.Checked = True Then
            wNarabekaeSW = 0
            DataView5.Sort = "利用者名・カナ ASC"
            DataView6.Sort = "ヘルパー員カナ名 ASC"
        Else
            wNarabekaeSW = 1
            DataView5.Sort = "利用者番号 ASC"
            DataView6.Sort = "ヘルパー員番号 ASC"
        End If
    End Sub

    'ヘルプボタン
    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        ' Opens the Entry02 topic inside the help file named by HelpProvider1's HelpNamespace.
        Help.ShowHelp(New Control, Me.HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\Entry02.html")
    End Sub

    '終了ボタン
    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        ' Closing raises the Closed event, which runs DataUpdate and may ask whether to save.
        Me.Close()
    End Sub

    'フォームの終了処理（変更の保存）
    Private Sub Entry02_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Runs after the form has closed. A Yes still writes the changes through odaHelperPlan,
        ' and a No discards them.
        Call DataUpdate()
    End Sub

End Class
