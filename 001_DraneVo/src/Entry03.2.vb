' Loads one user's monthly service lines into a multi-row grid and keeps per-day plan and result
' slots in arrays while the user edits them. SetGrid filters DataView1 by year, month and user to
' get the lines. For each line it fills details from DataView9 and the company table, per-day
' counts from DataView2 and DataView3, plan slots from DataView4 and result slots from DataView5.
' The grid event handlers then write, clear or open result slots, keep Jisseki at the largest
' result of each day and call UnitCalcAll. InitFlag must stay True while SetGrid fills cells so
' that the change handler ignores those writes.
Option Strict Off
Option Explicit On
Partial Public Class Entry03
    Inherits System.Windows.Forms.Form
    Dim UserNum As Integer 'マスターイニシャルロード
    Dim HelperNum As Integer 'マスターイニシャルロード
    Dim NowYear As Integer 'マスターイニシャルロード
    Dim NowMonth As Integer 'マスターイニシャルロード
    ''' <summary>
    ''' Number of lines that pass the DataView1 filter. It sets the grid's multi-row count and the
    ''' upper bound of the first dimension of every array below.
    ''' </summary>
    Dim MaxMrow As Integer 'グリッド
    ''' <summary>
    ''' Plan arrays are indexed by grid line, day index (0 = day 1, up to 30) and slot. Only slots 0
    ''' to 4 are cleared or filled.
    ''' </summary>
    Dim PlanStartTime(,,) As String
    Dim PlanEndTime(,,) As String
    Dim PlanHelperNum(,,) As Integer
    Dim Plan(,,) As Integer
    ''' <summary>
    ''' Result arrays use the same line, day and slot layout, with slots 0 to 4. They mirror the
    ''' result cells in rows 2 to 6 of each line.
    ''' </summary>
    Dim ResultStartTime(,,) As String
    Dim ResultEndTime(,,) As String
    Dim ResultHelperNum(,,) As Integer
    Dim Result(,,) As Integer
    ''' <summary>
    ''' Per-line, per-day result count. SetGrid and the edit handlers keep it equal to the largest
    ''' Result value in that day's five slots.
    ''' </summary>
    Dim Jisseki(,) As Integer
    Dim Kotsuhi(,,) As Integer
    Dim Kyujitsuhi(,,) As Integer
    Dim KaigoShurui(,,) As Integer
    ''' <summary>
    ''' The w-prefixed arrays receive the same values as their counterparts while SetGrid loads, and
    ''' the handlers here do not change them, so they keep the loaded state.
    ''' </summary>
    Dim wPlanStartTime(,,) As String
    Dim wPlanEndTime(,,) As String
    Dim wPlanHelperNum(,,) As Integer
    Dim wPlan(,,) As Integer
    Dim wResultStartTime(,,) As String
    Dim wResultEndTime(,,) As String
    Dim wResultHelperNum(,,) As Integer
    Dim wResult(,,) As Integer
    Dim wJisseki(,) As Integer
    Dim wKotsuhi(,,) As Integer
    Dim wKyujitsuhi(,,) As Integer
    Dim wKaigoShurui(,,) As Integer
    ''' <summary>
    ''' SetGrid sets this True before writing cells and False before UnitCalcAll, so
    ''' CellValueChanged returns at once for every load-time write.
    ''' </summary>
    Dim InitFlag As Boolean 'セルチェンジ抑止

    Friend WithEvents mrs101 As GrapeCity.Win.ElTabelle.MultiRowSheet
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents DataView2 As System.Data.DataView

    '****************************************************************************
    '・機能     : 当月のサービス、予定、実績をグリッドに展開する
    '・戻り値   : なし
    '・機能説明 : サービス内容、単位数のセット
    '             サービス事業所表示内容セット
    '             予定、実績の配列へのセット
    '****************************************************************************
    Private Sub SetGrid()

        Dim sCom As String
        Dim TmpCnt1 As Integer
        Dim sX As Integer
        Dim sW As Integer
        Dim nDrY As Integer
        Dim nDrM As Integer
        Dim nDrD As Integer
        Dim nDrH As Integer
        Dim nDrI As Integer
        Dim sR1 As Integer
        Dim sR2 As Integer
        Dim sWORK1 As String
        Dim sWORK2 As String
        Dim sStartTime As String
        Dim nWORK1 As Integer
        Dim nWORK2 As Integer
        Dim nWORK3 As Integer
        Dim nKotsuhi As Integer
        Dim nMaxCnt As Integer
        Dim iFnd As Integer
        Dim nMaxDate As Integer
        Dim drv As DataRow
        Dim TmpComp As Integer

        Dim TmpCnt As Integer
        Dim wRow As Integer
        Dim wCol As Integer
        Dim WorkTime As String
        Dim wKyotakuId As Integer

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        'データビュー設定
        Select Case CommonResultSW
            ' Mode 1 takes all service types for the user and month. Mode 2 also leaves out types
            ' 17 and 67.
            Case 1
                sCom = "年 = " & NowYear & " And " & _
                       "月 = " & NowMonth & " And " & _
                       "利用者番号 = " & UserNum
            Case 2
                sCom = "年 = " & NowYear & " And " & _
                       "月 = " & NowMonth & " And " & _
                       "利用者番号 = " & UserNum & " And " & _
                       "種類 <> 17 And 種類 <> 67"
        End Select

        DataView1.RowFilter = sCom
        ' The filtered count drives everything below. Row sR1 of DataView1 becomes grid line sR1.
        MaxMrow = DataView1.Count

        '最大データが０の場合戻る
        If MaxMrow = 0 Then
            ' With no lines the grid is emptied and both line buttons are disabled. InitFlag and
            ' the arrays are left as they were.
            mrs101.MaxMRows = MaxMrow
            Button105.Enabled = False
            Button106.Enabled = False
            Exit Sub
        Else
            Button105.Enabled = True
            Button106.Enabled = True
        End If

        '１．初期ロードフラグの切り替え
        InitFlag = True

        '** 年月から月の最終日を算出する
        nMaxDate = GetDayMax()

        '** 月のグリッドのＩＮＩ
        mrs101.Redraw = False
        ' Redraw stays off until the whole load is done, so the many cell writes are not painted
        ' one by one.
        mrs101.MaxMRows = MaxMrow

        '配列クリア
        PlanStartTime = Nothing
        PlanEndTime = Nothing
        PlanHelperNum = Nothing
        Plan = Nothing
        ResultStartTime = Nothing
        ResultEndTime = Nothing
        ResultHelperNum = Nothing
        Result = Nothing
        Jisseki = Nothing
        Kotsuhi = Nothing
        Kyujitsuhi = Nothing
        KaigoShurui = Nothing
        wPlanStartTime = Nothing
        wPlanEndTime = Nothing
        wPlanHelperNum = Nothing
        wPlan = Nothing
        wResultStartTime = Nothing
        wResultEndTime = Nothing
        wResultHelperNum = Nothing
        wResult = Nothing
        wJisseki = Nothing
        wKotsuhi = Nothing
        wKyujitsuhi = Nothing
        wKaigoShurui = Nothing
        ' VB upper bounds make each dimension one longer than the number given. With MaxMrow = 3,
        ' Plan is 4 x 31 x 11, and only the first three lines are used.
        PlanStartTime = New String(MaxMrow, 30, 10) {}
        PlanEndTime = New String(MaxMrow, 30, 10) {}
        PlanHelperNum = New Integer(MaxMrow, 30, 10) {}
        Plan = New Integer(MaxMrow, 30, 10) {}
        ResultStartTime = New String(MaxMrow, 30, 4) {}
        ResultEndTime = New String(MaxMrow, 30, 4) {}
        ResultHelperNum = New Integer(MaxMrow, 30, 4) {}
        Result = New Integer(MaxMrow, 30, 4) {}
        Jisseki = New Integer(MaxMrow, 31) {}
        Kotsuhi = New Integer(MaxMrow, 30, 4) {}
        Kyujitsuhi = New Integer(MaxMrow, 30, 4) {}
        KaigoShurui = New Integer(MaxMrow, 30, 4) {}
        wPlanStartTime = New String(MaxMrow, 30, 10) {}
        wPlanEndTime = New String(MaxMrow, 30, 10) {}
        wPlanHelperNum = New Integer(MaxMrow, 30, 10) {}
        wPlan = New Integer(MaxMrow, 30, 10) {}
        wResultStartTime = New String(MaxMrow, 30, 4) {}
        wResultEndTime = New String(MaxMrow, 30, 4) {}
        wResultHelperNum = New Integer(MaxMrow, 30, 4) {}
        wResult = New Integer(MaxMrow, 30, 4) {}
        wJisseki = New Integer(MaxMrow, 31) {}
        wKotsuhi = New Integer(MaxMrow, 30, 4) {}
        wKyujitsuhi = New Integer(MaxMrow, 30, 4) {}
        wKaigoShurui = New Integer(MaxMrow, 30, 4) {}

        '日単位
        For sR1 = 0 To MaxMrow - 1
            ' Day d sits in grid column d + 6. For a 28-day month, days 29 to 31 are columns 35 to
            ' 37, and their result rows 2 to 6 are made non-activatable.
            If nMaxDate < 29 Then
                For wCol = 2 To 6
                    mrs101(sR1, 34 + 1, wCol).CanActivate = False
                    mrs101(sR1, 35 + 1, wCol).CanActivate = False
                    mrs101(sR1, 36 + 1, wCol).CanActivate = False
                Next wCol
            ElseIf nMaxDate < 30 Then
                For wCol = 2 To 6
                    mrs101(sR1, 35 + 1, wCol).CanActivate = False
                    mrs101(sR1, 36 + 1, wCol).CanActivate = False
                Next wCol
            ElseIf nMaxDate < 31 Then
                For wCol = 2 To 6
                    mrs101(sR1, 36 + 1, wCol).CanActivate = False
                Next wCol
            End If
            '予定、実績クリア
            For sR2 = 0 To 30
                For wCol = 0 To 4
                    ' Every slot starts as time "0000", helper 0 and count 0. The slot searches
                    ' below treat a 0 count as a free slot.
                    PlanStartTime(sR1, sR2, wCol) = "0000" : PlanEndTime(sR1, sR2, wCol) = "0000" : PlanHelperNum(sR1, sR2, wCol) = 0 : Plan(sR1, sR2, wCol) = 0
                    ResultStartTime(sR1, sR2, wCol) = "0000" : ResultEndTime(sR1, sR2, wCol) = "0000" : ResultHelperNum(sR1, sR2, wCol) = 0 : Result(sR1, sR2, wCol) = 0 : Kotsuhi(sR1, sR2, wCol) = 0 : Kyujitsuhi(sR1, sR2, wCol) = 0 : KaigoShurui(sR1, sR2, wCol) = 0
                    wPlanStartTime(sR1, sR2, wCol) = "0000" : wPlanEndTime(sR1, sR2, wCol) = "0000" : wPlanHelperNum(sR1, sR2, wCol) = 0 : wPlan(sR1, sR2, wCol) = 0
                    wResultStartTime(sR1, sR2, wCol) = "0000" : wResultEndTime(sR1, sR2, wCol) = "0000" : wResultHelperNum(sR1, sR2, wCol) = 0 : wResult(sR1, sR2, wCol) = 0 : wKotsuhi(sR1, sR2, wCol) = 0 : wKyujitsuhi(sR1, sR2, wCol) = 0 : wKaigoShurui(sR1, sR2, wCol) = 0
                Next wCol
            Next sR2
            '実績回数
            For sR2 = 0 To 31
                Jisseki(sR1, sR2) = 0
                wJisseki(sR1, sR2) = 0
            Next sR2
        Next sR1

        '行単位
        For sR1 = 0 To MaxMrow - 1
            '主キー
            If IsDBNull(DataView1(sR1)("番号")) Then
                sX = 0
            Else
                sX = DataView1(sR1)("番号")
            End If
            ' The line's key goes in row 0, column 0. It is also the 番号 value used to filter
            ' DataView2 through DataView5 for this line.
            mrs101(sR1, 0 + 0, 0).Value = sX
            '種類
            If IsDBNull(DataView1(sR1)("種類")) Then
                nWORK3 = 0
            Else
                nWORK3 = DataView1(sR1)("種類")
            End If
            mrs101(sR1, 3 + 1, 0).Value = nWORK3
            '項目
            If IsDBNull(DataView1(sR1)("項目")) Then
                nWORK1 = 0
            Else
                nWORK1 = DataView1(sR1)("項目")
            End If
            mrs101(sR1, 4 + 1, 0).Value = nWORK1
            '開始時間
            If IsDBNull(DataView1(sR1)("開始時間")) Then
                WorkTime = "0000"
            Else
                WorkTime = DataView1(sR1)("開始時間")
            End If
            ' The start and end times in row 1, columns 4 and 5, are the fallback times
            ' CellValueChanged uses for a result slot that has none.
            mrs101(sR1, 3 + 1, 1).Value = WorkTime
            '終了時間
            If IsDBNull(DataView1(sR1)("終了時間")) Then
                sWORK1 = "0000"
            Else
                sWORK1 = DataView1(sR1)("終了時間")
            End If
            mrs101(sR1, 4 + 1, 1).Value = sWORK1
            ' Only the first DataView9 row matching type and item is used. With no match, the
            ' description is blank and every numeric field is 0.
            sCom = "種類 = " & nWORK3 & " And 項目 = " & nWORK1
            DataView9.RowFilter = sCom
            TmpComp = DataView9.Count
            If TmpComp > 0 Then
                '介護サービス内容
                mrs101(sR1, 5 + 1, 0).Value = DataView9(0)("介護サービス内容")
                '単位数
                mrs101(sR1, 2 + 1, 1).Value = DataView9(0)("単位数")
                '要介護有無
                mrs101(sR1, 0 + 1, 0).Value = DataView9(0)("要介護有無")
                mrs101(sR1, 0 + 1, 1).Value = DataView9(0)("要介護１")
                mrs101(sR1, 0 + 1, 2).Value = DataView9(0)("要介護２")
                '算定区分
                mrs101(sR1, 1 + 1, 0).Value = DataView9(0)("算定区分")
                '算定単位
                mrs101(sR1, 1 + 1, 1).Value = DataView9(0)("算定単位")
                '介護種類
                mrs101(sR1, 2 + 1, 0).Value = DataView9(0)("介護種類")
            Else
                mrs101(sR1, 5 + 1, 0).Value = ""
                mrs101(sR1, 2 + 1, 1).Value = 0
                mrs101(sR1, 0 + 1, 0).Value = 0
                mrs101(sR1, 0 + 1, 1).Value = 0
                mrs101(sR1, 0 + 1, 2).Value = 0
                mrs101(sR1, 1 + 1, 0).Value = 0
                mrs101(sR1, 1 + 1, 1).Value = 0
                mrs101(sR1, 2 + 1, 0).Value = 0
            End If
            ' サービス事業所番号
            If IsDBNull(DataView1(sR1)("サービス事業所番号")) Then
                wKyotakuId = 0
            Else
                wKyotakuId = DataView1(sR1)("サービス事業所番号")
            End If
            mrs101(sR1, 16 + 1, 0).Value = wKyotakuId '介護事業所
            'サービス事業所表示内容
            drv = dsCompany.介護事業所.Rows.Find(wKyotakuId)
            If Not drv Is Nothing Then
                mrs101(sR1, 19 + 1, 0).Value = drv("居宅支援事業所名")
            Else
                mrs101(sR1, 19 + 1, 0).Value = ""
            End If

            ' Besides blocking activation, this disables row 1 and rows 2 to 6 for days past the
            ' month end in every line.
            If nMaxDate < 31 Then
                For sR2 = nMaxDate + 1 To 31
                    mrs101(sR1, sR2 + 6, 1).Enabled = False
                    For wCol = 0 To 4
                        mrs101(sR1, sR2 + 6, wCol + 2).Enabled = False
                    Next wCol
                Next sR2
            End If
            sCom = "年 = " & NowYear & " And " & _
                   "月 = " & NowMonth & " And " & _
                   "利用者番号 = " & UserNum & " And " & _
                   "番号 = " & sX
            DataView2.RowFilter = sCom
            TmpComp = DataView2.Count
            If TmpComp > 0 Then
                ' DataView2 holds the day values from ordinal column 6 onward. The value for day 1
                ' (ordinal 6) goes to grid column 7, row 1.
                For sR2 = 0 To nMaxDate - 1
                    If IsDBNull(DataView2(0)(sR2 + 6)) Then
                        mrs101(sR1, sR2 + 6 + 1, 1).Value = 0
                    Else
                        mrs101(sR1, sR2 + 6 + 1, 1).Value = DataView2(0)(sR2 + 6)
                    End If
                Next sR2
            End If
            '予実セルクリア
            For sR2 = 0 To 30
                For wCol = 0 To 4
                    ' Result cells are zeroed first because the DataView5 loop below finds free
                    ' slots by reading these cells.
                    mrs101(sR1, sR2 + 6 + 1, wCol + 2).Value = 0
                Next wCol
            Next sR2
            For wCol = 1 To 4
                ' Rows 3 to 6 are hidden by setting their height to 0. Only as many are shown
                ' again as the loaded results need.
                mrs101.GetMRow(sR1).SetRowHeight(3 + wCol - 1, 0)
            Next wCol
            sCom = "年 = " & NowYear & " And " & _
                   "月 = " & NowMonth & " And " & _
                   "利用者番号 = " & UserNum & " And " & _
                   "番号 = " & sX
            DataView4.RowFilter = sCom
            nDrH = DataView4.Count
            If nDrH > 0 Then
                ' Sorting by day, then start, then end makes the slots of each day fill in time
                ' order.
                DataView4.Sort = "日 ASC, 開始時間 ASC, 終了時間 ASC"
                For nDrI = 0 To nDrH - 1
                    If IsDBNull(DataView4(nDrI)("開始時間")) Then
                        sStartTime = "0000"
                    Else
                        sStartTime = DataView4(nDrI)("開始時間")
                    End If
                    If IsDBNull(DataView4(nDrI)("終了時間")) Then
                        sWORK2 = "0000"
                    Else
                        sWORK2 = DataView4(nDrI)("終了時間")
                    End If
                    If IsDBNull(DataView4(nDrI)("ヘルパー員番号")) Then
                        nWORK2 = 0
                    Else
                        nWORK2 = DataView4(nDrI)("ヘルパー員番号")
                    End If
                    If IsDBNull(DataView4(nDrI)("予定")) Then
                        nWORK1 = 0
                    Else
                        nWORK1 = DataView4(nDrI)("予定")
                    End If
                    '日単位
                    nDrD = DataView4(nDrI)("日")
                    '予実回数＋１
                    iFnd = 0
                    For wCol = 0 To 4
                        ' Walks iFnd forward over slots whose Plan value is non-zero. The result
                        ' is the first free slot, for example 2 when slots 0 and 1 hold plans. A
                        ' record whose value is 0 leaves its slot looking free, so the next record
                        ' on that day takes the same slot.
                        If Plan(sR1, nDrD - 1, iFnd) <> 0 Then
                            iFnd = iFnd + 1
                        End If
                    Next wCol
                    ' A day can hold at most five plan entries. A sixth or later entry for the
                    ' same day is not stored.
                    If iFnd < 5 Then
                        PlanStartTime(sR1, nDrD - 1, iFnd) = sStartTime : PlanEndTime(sR1, nDrD - 1, iFnd) = sWORK2 : PlanHelperNum(sR1, nDrD - 1, iFnd) = nWORK2 : Plan(sR1, nDrD - 1, iFnd) = nWORK1
                        wPlanStartTime(sR1, nDrD - 1, iFnd) = sStartTime : wPlanEndTime(sR1, nDrD - 1, iFnd) = sWORK2 : wPlanHelperNum(sR1, nDrD - 1, iFnd) = nWORK2 : wPlan(sR1, nDrD - 1, iFnd) = nWORK1
                    End If
                Next nDrI
            End If

            sCom = "年 = " & NowYear & " And " & _
                   "月 = " & NowMonth & " And " & _
                   "利用者番号 = " & UserNum & " And " & _
                   "番号 = " & sX
            DataView5.RowFilter = sCom
            nDrM = DataView5.Count
            nMaxCnt = 0
            If nDrM > 0 Then
                DataView5.Sort = "日 ASC, 開始時間 ASC, 終了時間 ASC"
                For nDrI = 0 To nDrM - 1
                    If IsDBNull(DataView5(nDrI)("開始時間")) Then
                        sStartTime = "0000"
                    Else
                        sStartTime = DataView5(nDrI)("開始時間")
                    End If
                    If IsDBNull(DataView5(nDrI)("終了時間")) Then
                        sWORK2 = "0000"
                    Else
                        sWORK2 = DataView5(nDrI)("終了時間")
                    End If
                    If IsDBNull(DataView5(nDrI)("ヘルパー員番号")) Then
                        nWORK2 = 0
                    Else
                        nWORK2 = DataView5(nDrI)("ヘルパー員番号")
                    End If
                    If IsDBNull(DataView5(nDrI)("実績")) Then
                        nWORK1 = 0
                    Else
                        nWORK1 = DataView5(nDrI)("実績")
                    End If
                    If IsDBNull(DataView5(nDrI)("交通費")) Then
                        nKotsuhi = 0
                    Else
                        nKotsuhi = DataView5(nDrI)("交通費")
                    End If
                    If IsDBNull(DataView5(nDrI)("休日費")) Then
                        TmpCnt1 = 0
                    Else
                        TmpCnt1 = DataView5(nDrI)("休日費")
                    End If
                    If IsDBNull(DataView5(nDrI)("介護種類")) Then
                        TmpCnt = 0
                    Else
                        TmpCnt = DataView5(nDrI)("介護種類")
                    End If
                    '日単位
                    nDrD = DataView5(nDrI)("日")
                    '予実回数＋１
                    iFnd = 0
                    For wCol = 0 To 4
                        ' Here the free slot is found from the grid cells, column nDrD + 6 and row
                        ' iFnd + 2, which the line below fills as each result is placed.
                        If mrs101(sR1, nDrD + 6, iFnd + 2).Value <> 0 Then
                            iFnd = iFnd + 1
                        End If
                    Next wCol
                    ' nMaxCnt is the highest slot index used on any day of this line. For example,
                    ' a day with three results gives 2, and rows 3 and 4 are then shown.
                    If iFnd > nMaxCnt Then
                        nMaxCnt = iFnd
                    End If
                    If iFnd < 5 Then
                        ResultStartTime(sR1, nDrD - 1, iFnd) = sStartTime : ResultEndTime(sR1, nDrD - 1, iFnd) = sWORK2 : ResultHelperNum(sR1, nDrD - 1, iFnd) = nWORK2 : Result(sR1, nDrD - 1, iFnd) = nWORK1 : Kotsuhi(sR1, nDrD - 1, iFnd) = nKotsuhi : Kyujitsuhi(sR1, nDrD - 1, iFnd) = TmpCnt1 : KaigoShurui(sR1, nDrD - 1, iFnd) = TmpCnt
                        wResultStartTime(sR1, nDrD - 1, iFnd) = sStartTime : wResultEndTime(sR1, nDrD - 1, iFnd) = sWORK2 : wResultHelperNum(sR1, nDrD - 1, iFnd) = nWORK2 : wResult(sR1, nDrD - 1, iFnd) = nWORK1 : wKotsuhi(sR1, nDrD - 1, iFnd) = nKotsuhi : wKyujitsuhi(sR1, nDrD - 1, iFnd) = TmpCnt1 : wKaigoShurui(sR1, nDrD - 1, iFnd) = TmpCnt
                        ' The result count is also written into its cell. Day 5, slot 1 is column
                        ' 11, row 3.
                        mrs101(sR1, nDrD + 6, iFnd + 2).Value = nWORK1
                    End If
                Next nDrI
            End If
            ' Row 2 (slot 0) is always shown. Rows 3 to 6 are shown only up to nMaxCnt, and the
            ' wRow < 5 check caps this at row 6.
            mrs101.GetMRow(sR1).SetRowHeight(2, 24)
            If nMaxCnt > 0 Then
                For wRow = 1 To nMaxCnt
                    If wRow < 5 Then mrs101.GetMRow(sR1).SetRowHeight(2 + wRow, 24)
                Next wRow
            End If

            ' Row 0, column 34 is editable only for types 17 and 67. CellValueChanged handles an
            ' edit there by recalculating all units.
            If nWORK3 = 17 Or nWORK3 = 67 Then
                mrs101(sR1, 31 + 3, 0).Enabled = True
            Else
                mrs101(sR1, 31 + 3, 0).Enabled = False
            End If

            sCom = "年 = " & NowYear & " And " & _
                   "月 = " & NowMonth & " And " & _
                   "利用者番号 = " & UserNum & " And " & _
                   "番号 = " & sX
            DataView3.RowFilter = sCom
            nDrY = DataView3.Count
            If nDrY > 0 Then
                '実績回数
                For sR2 = 0 To 31
                    ' Reads the stored per-day counts from ordinal column 6 onward, 32 values.
                    ' They are checked against the loaded results just below.
                    Jisseki(sR1, sR2) = DataView3(0)(sR2 + 6)
                    wJisseki(sR1, sR2) = Jisseki(sR1, sR2)
                Next sR2
            End If
            '現在回数と実績の整合
            For sR2 = 0 To 30
                ' The stored count is replaced by the largest loaded result of the day. For
                ' example, with results 1 and 2 and a stored count of 3, Jisseki becomes 2.
                sW = 0
                For wCol = 0 To 4
                    If Result(sR1, sR2, wCol) > sW Then sW = Result(sR1, sR2, wCol)
                Next wCol
                If sW <> Jisseki(sR1, sR2) Then
                    Jisseki(sR1, sR2) = sW : wJisseki(sR1, sR2) = sW
                End If
            Next sR2
        Next sR1

        '２．初期ロード処理フラグスイッチOFF
        InitFlag = False

        '単位数計算
        UnitCalcAll()
        mrs101.Redraw = True

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        ' Leaves the cursor on the first line, day 1 (column 7), result slot 0 (row 2).
        mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(0, 7, 2)
    End Sub
    '****************************************************************************
    '・機能    : SHEETのCELLCHANGE
    '            ・実績をセットし、単位数を計算する
    '****************************************************************************
    Private Sub mrs101_CellValueChanged(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.MCellValueChangedEventArgs) Handles mrs101.CellValueChanged
        Dim ActivePosition As GrapeCity.Win.ElTabelle.MPosition = New GrapeCity.Win.ElTabelle.MPosition()
        Dim i As Integer
        Dim sChk As String
        Dim sStartTime As String
        Dim sWORK2 As String
        Dim nWORK2 As Integer
        Dim chkSW As Boolean
        Dim iFnd As Integer
        Dim nWORK1 As Integer
        Dim nCol As Integer
        Dim Vrow As Integer
        Dim nRow As Integer

        '１．初期処理中は処理を行わない
        If (InitFlag = True) Then Exit Sub

        ' Works from the sheet's active position, not the event arguments, so the cell edited is
        ' assumed to be the active one.
        ActivePosition = mrs101.ActivePosition
        nCol = ActivePosition.Column
        Vrow = ActivePosition.Row
        nRow = ActivePosition.MRow

        ' The type 17/67 cell at row 0, column 34 only triggers a unit recalculation.
        If nCol = 34 And Vrow = 0 Then
            UnitCalcAll()
            Exit Sub
        End If

        ' Rows 0 and 1 and columns 0 to 6 are not result cells. Otherwise column nCol maps to day
        ' index nCol - 7 and row Vrow to slot Vrow - 2.
        If Vrow < 2 Then Exit Sub
        If nCol < 6 + 1 Then Exit Sub

        ' Only non-zero values are stored. A value of 0, including the one the Delete handler
        ' writes, passes through without changing the arrays.
        If mrs101(nRow, nCol + 0, Vrow).Value <> 0 Then

            ' An empty or "0000" slot time falls back to the line's start time in row 1, column 4,
            ' and the end time below falls back to row 1, column 5.
            If (ResultStartTime(nRow, nCol - 6 - 1, Vrow - 2) = "" Or ResultStartTime(nRow, nCol - 6 - 1, Vrow - 2) = "0000") Then
                sStartTime = mrs101(nRow, 3 + 1, 1).Value
            Else
                sStartTime = ResultStartTime(nRow, nCol - 6 - 1, Vrow - 2)
            End If
            If (ResultEndTime(nRow, nCol - 6 - 1, Vrow - 2) = "" Or ResultEndTime(nRow, nCol - 6 - 1, Vrow - 2) = "0000") Then
                sWORK2 = mrs101(nRow, 4 + 1, 1).Value
            Else
                sWORK2 = ResultEndTime(nRow, nCol - 6 - 1, Vrow - 2)
            End If

            If (ResultHelperNum(nRow, nCol - 6 - 1, Vrow - 2) = 0 Or ResultHelperNum(nRow, nCol - 6 - 1, Vrow - 2) = 0) Then
                ' A slot with no helper takes the form's HelperNum.
                nWORK2 = HelperNum
            Else
                nWORK2 = ResultHelperNum(nRow, nCol - 6 - 1, Vrow - 2)
            End If
            If Result(nRow, nCol - 6 - 1, Vrow - 2) = 0 Then
                ' The count stored comes from the slot's existing Result or, if that is 0, from
                ' the day's row-1 value in the same column, not from the value typed in the cell.
                nWORK1 = mrs101(nRow, nCol + 0, 1).Value
            Else
                nWORK1 = Result(nRow, nCol - 6 - 1, Vrow - 2)
            End If

            ' CheckHelperDouble returns False for an overlapping time range and puts the name to
            ' show in sChk.
            chkSW = CheckHelperDouble(nRow, nCol, nWORK2, sStartTime, sWORK2, sChk)
            If chkSW = False Then
                If MsgBox(sChk + "さんの実績と同じ時間帯で重なっていますがＯＫですか？", MsgBoxStyle.OKCancel + MsgBoxStyle.Exclamation, "エラー") = MsgBoxResult.Cancel Then
                    ' On Cancel the cell is put back to the slot's stored count and nothing in the
                    ' arrays changes.
                    mrs101(nRow, nCol + 0, Vrow).Value = Result(nRow, nCol - 6 - 1, Vrow - 2)
                    Exit Sub
                End If
            End If
            ' Reached when there is no overlap or the user chose OK. The slot's Kotsuhi and
            ' Kyujitsuhi are not set here; KaigoShurui is the care type of the line's service.
            ResultStartTime(nRow, nCol - 6 - 1, Vrow - 2) = sStartTime : ResultEndTime(nRow, nCol - 6 - 1, Vrow - 2) = sWORK2 : ResultHelperNum(nRow, nCol - 6 - 1, Vrow - 2) = nWORK2 : Result(nRow, nCol - 6 - 1, Vrow - 2) = nWORK1
            KaigoShurui(nRow, nCol - 6 - 1, Vrow - 2) = mrs101(nRow, 3, 0).Value

            '予実
            iFnd = 0
            ' Recomputes the day's Jisseki as the largest count in its five slots. iFnd is reused
            ' here as that maximum.
            For i = 0 To 4
                If Result(nRow, nCol - 6 - 1, i) > iFnd Then iFnd = Result(nRow, nCol - 6 - 1, i)
            Next i
            If iFnd <> Jisseki(nRow, nCol - 6 - 1) Then
                Jisseki(nRow, nCol - 6 - 1) = iFnd
            End If
            UnitCalcAll()
        End If
    End Sub
    '****************************************************************************
    '・機能    : 選択されたセルのDoubleCilck                                    
    '            ・実績入力画面を起動する                                        
    '****************************************************************************
    Private Sub mrs101_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mrs101.DoubleClick
        Dim ActivePosition As GrapeCity.Win.ElTabelle.MPosition = New GrapeCity.Win.ElTabelle.MPosition()
        Dim nCol As Integer
        Dim Vrow As Integer
        Dim nRow As Integer

        ActivePosition = mrs101.ActivePosition
        nCol = ActivePosition.Column
        Vrow = ActivePosition.Row
        nRow = ActivePosition.MRow
        ' Double-clicking rows 0 and 1 or the first seven columns does nothing. Result cells are
        ' passed to InputResultSub with their line, column and row.
        If Vrow < 2 Then Exit Sub
        '結果セット
        If nCol > 6 Then
            InputResultSub(nRow, nCol, Vrow)
        End If
    End Sub
    '****************************************************************************
    '・機能    : Enterキーが押された場合の処理                                  
    '****************************************************************************
    Private Sub mrs101_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles mrs101.KeyPress
        '１．ENTERキー
        Dim ActivePosition As GrapeCity.Win.ElTabelle.MPosition = New GrapeCity.Win.ElTabelle.MPosition()
        Dim nCol As Integer
        Dim Vrow As Integer
        Dim nRow As Integer

        ' Enter on a header row, or on a non-day column, moves to day 1, slot 0 of the same line.
        ' Enter on a result cell opens InputResultSub for that cell.
        If e.KeyChar = vbCr Then
            ActivePosition = mrs101.ActivePosition
            nCol = ActivePosition.Column
            Vrow = ActivePosition.Row
            nRow = ActivePosition.MRow

            If Vrow < 2 Then
                With mrs101
                    .ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(nRow, 7, 2)
                End With
                Exit Sub
            End If
            '結果セット
            If nCol > 6 Then
                InputResultSub(nRow, nCol, Vrow)
            Else
                With mrs101
                    .ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(nRow, 7, 2)
                End With
            End If
        End If
    End Sub
    '****************************************************************************
    '・機能    : DeleteキーでCELLをクリアする                                   
    '            ・実績をクリアする                                              
    '            ・小計を計算する                                                
    '****************************************************************************
    Private Sub mrs101_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mrs101.KeyDown
        '１．Deleteキーの場合
        Dim ActivePosition As GrapeCity.Win.ElTabelle.MPosition = New GrapeCity.Win.ElTabelle.MPosition()
        Dim c As Integer
        Dim i As Integer
        Dim nCol As Integer
        Dim Vrow As Integer
        Dim nRow As Integer

        ' Delete clears the slot's time, helper, count, travel and holiday values, but not
        ' KaigoShurui.
        If e.KeyCode = Keys.Delete Then
            ActivePosition = mrs101.ActivePosition
            nCol = ActivePosition.Column
            Vrow = ActivePosition.Row
            nRow = ActivePosition.MRow
            If Vrow < 2 Then Exit Sub
            If nCol > 6 Then
                '実績クリア
                ResultStartTime(nRow, nCol - 6 - 1, Vrow - 2) = "0000" : ResultEndTime(nRow, nCol - 6 - 1, Vrow - 2) = "0000" : ResultHelperNum(nRow, nCol - 6 - 1, Vrow - 2) = 0 : Result(nRow, nCol - 6 - 1, Vrow - 2) = 0 : Kotsuhi(nRow, nCol - 6 - 1, Vrow - 2) = 0 : Kyujitsuhi(nRow, nCol - 6 - 1, Vrow - 2) = 0
                ' This cell write raises CellValueChanged, but the 0 value makes that handler skip
                ' storing anything.
                mrs101(nRow, nCol + 0, Vrow).Value = 0


                '予実
                c = 0
                ' Jisseki becomes the largest count left in the day's slots. For example, with
                ' slots 2 and 1, deleting slot 0 leaves 1.
                For i = 0 To 4
                    If Result(nRow, nCol - 6 - 1, i) > c Then c = Result(nRow, nCol - 6 - 1, i)
                Next i
                Jisseki(nRow, nCol - 6 - 1) = c
                UnitCalcAll()
            End If
        End If
    End Sub
    '****************************************************************************
    '・機能    : 行の追加                                                       
    '****************************************************************************
    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        ' Button105 is enabled only when SetGrid found at least one line. The menu item below runs
        ' the same LineInsert.
        LineInsert() '行追加処理
    End Sub
    '****************************************************************************
    '・機能    : 行の追加                                                       
    '****************************************************************************
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Does the same as Button105 but is not disabled when the grid is empty.
        LineInsert() '行追加処理
    End Sub
End Class
