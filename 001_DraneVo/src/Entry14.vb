' Builds a day-by-day visit timetable on a spreadsheet sheet for every date from the start date to
' the end date, inclusive. SetGrid makes two passes over the same dates. The first pass only
' counts the DataView1 rows for each date, so the progress bar has a maximum. The second pass
' packs each date's visits into non-overlapping lanes, gives each helper number a colour, and
' draws three sheet rows per lane. Those rows hold quarter-hour bars from 06:00 to 22:00 and
' "helper→user" labels. The date fields, the Youbi labels, StartCal from GetCal and the colour
' tables are form-level state that this method reads or fills.
Option Strict Off
Option Explicit On 

Imports GrapeCity.Win.ElTabelle

Partial Public Class Entry14
    Inherits System.Windows.Forms.Form

    Friend WithEvents WorkBook1 As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents DataView2 As System.Data.DataView
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents Sheet1 As GrapeCity.Win.ElTabelle.Sheet
    Friend WithEvents dsUser As DraneVo.dsUser
    Friend WithEvents dsHelper As DraneVo.dsHelper

    ''' <summary>
    ''' Weekday labels, indexed by StartCal - 1 after GetCal has run for a date.
    ''' </summary>
    Dim Youbi() As String

    ''' <summary>
    ''' Start date as separate parts; SetGrid packs them into a yyyymmdd number so dates can be
    ''' compared as integers.
    ''' </summary>
    Dim StartYear As Integer
    Dim StartMonth As Integer
    Dim StartDay As Integer

    ''' <summary>
    ''' End date of the inclusive range, packed the same way as the start date.
    ''' </summary>
    Dim EndYear As Integer
    Dim EndMonth As Integer
    Dim EndDay As Integer

    ''' <summary>
    ''' Read right after each GetCal call: its value selects the Youbi label, and values 1 and 7
    ''' pick the weekday text colour.
    ''' </summary>
    Dim StartCal As Integer
    Dim DayMax As Integer
    ''' <summary>
    ''' When True, SetGrid makes WorkBook1 visible; SetGrid resets it to False at the end, so only
    ''' the first call does this.
    ''' </summary>
    Dim InitialFlag As Boolean
    ''' <summary>
    ''' Bar colour palette, indexed by the 0–15 colour numbers stored in ColorNumber.
    ''' </summary>
    Dim TileCol() As Color

    ''' <summary>
    ''' Parallel arrays: ColorHelper(i) is a helper number and ColorNumber(i) is its palette index;
    ''' entries are added in order of first appearance.
    ''' </summary>
    Dim ColorHelper() As Integer
    Dim ColorNumber() As Integer

    ''' <summary>
    ''' Rebuilds Sheet1 from the start and end fields; it does nothing if the start date is after
    ''' the end date.
    ''' </summary>
    Private Sub SetGrid()

        Dim FilterS, SortS As String
        Dim jRec, h, k, l, j, m, iColor, ColorNo, iTile, SRow, iOK, iFound, iRec As Integer
        Dim BackC As Color
        Dim SDate, Edate, [CDate] As Long
        Dim HelperNo, UserNo As Integer
        ' Per-day lane tables: the first index is the lane and the second is the visit's position
        ' in that lane, counted by ColCount(lane).
        Dim HourS(20, 20), HourE(20, 20) As String
        Dim HelperNo2(20, 20), UserNo2(20, 20) As Integer
        ' EndHour2(lane) holds the HHMM end time of the last visit in that lane, as an integer
        ' such as 1030 for "1030".
        Dim EndHour2(20), HourS1, HourE1 As Integer
        Dim StartHour, EndHour As String

        Dim UserName, HelperName As String
        Dim SYear, EYear, SCol, ECol, BRow, KRow As Integer
        Dim ColCount(20), FFlag As Integer
        Dim CalYear, CalMonth, CalDay As Integer
        Dim dRow As DataRow
        Dim klineH As BorderLine = New BorderLine(Color.Black, BorderLineStyle.Thin)
        Dim klineHE As BorderLine = New BorderLine(Color.Black, BorderLineStyle.Double)
        ' Holds the bar's start column for each lane slot, or 0 when no bar was drawn; the label
        ' pass reads it.
        Dim HourB(20, 20) As Integer

        ' For example, year Y, month 3, day 5 packs to Y*10000 + 305, so numeric order matches
        ' calendar order.
        SDate = StartYear * 10000 + StartMonth * 100 + StartDay
        Edate = EndYear * 10000 + EndMonth * 100 + EndDay
        If SDate > Edate Then Exit Sub

        Sheet1.AllowCellOverflow = True
        Sheet1.RowHeaders.Visible = False
        ' Clears all earlier rows; rows are added back three at a time for each lane.
        Sheet1.MaxRows = 0
        If InitialFlag = True Then
            WorkBook1.Visible = True
        End If

        ' Drawing is suspended during the bulk cell updates and turned back on at the end.
        Sheet1.Redraw = False
        WorkBook1.ActiveSheet = Sheet1
        GetCal(StartYear, StartMonth, StartDay)
        Cursor.Current = Cursors.WaitCursor
        CalYear = StartYear
        CalMonth = StartMonth
        CalDay = StartDay
        ' The first pass only adds up the matching rows for each date, to set the progress bar
        ' maximum before the real work.
        iRec = 0
        iOK = 0
        While iOK = 0
            FilterS = "年 = " & CalYear & " And 月 = " & CalMonth & " And 日 = " & CalDay
            DataView1.RowFilter = FilterS
            jRec = DataView1.Count
            iRec = iRec + jRec
            CalDay = CalDay + 1
            If CalDay > Date.DaysInMonth(CalYear, CalMonth) Then
                CalDay = 1
                CalMonth = CalMonth + 1
                If CalMonth > 12 Then
                    CalMonth = 1
                    CalYear = CalYear + 1
                End If
            End If
            ' The loop stops once the next date passes Edate, so the end date itself is still
            ' processed.
            [CDate] = CalYear * 10000 + CalMonth * 100 + CalDay
            If [CDate] > Edate Then
                iOK = 1
            End If
        End While
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = iRec
        ProgressBar1.Step = 1
        ProgressBar1.Value = 0
        ProgressBar1.BringToFront()
        ProgressBar1.Visible = True
        SRow = 0
        CalYear = StartYear
        CalMonth = StartMonth
        CalDay = StartDay
        iColor = 0       'カラーデータ設定用
        ' iColor and ColorNo are set here once, not for each day, so a helper keeps the same
        ' colour across the whole range; colour numbers cycle 0 to 15.
        ColorNo = 0
        iOK = 0
        iRec = 0
        While iOK = 0
            FilterS = "年 = " & CalYear & " And 月 = " & CalMonth & " And 日 = " & CalDay
            DataView1.RowFilter = FilterS
            jRec = DataView1.Count
            If jRec > 0 Then
                ' Visits are taken in start time order, with end time as a tiebreak; the greedy
                ' lane packing below depends on this order.
                SortS = "開始時間 ASC, 終了時間 ASC"
                DataView1.Sort = SortS
                For k = 0 To 20
                    ColCount(k) = 0
                Next
                h = 0
                For k = 0 To jRec - 1
                    ' A null field becomes "0000" for times and 0 for numbers, so null visits
                    ' still take part in packing.
                    If IsDBNull(DataView1(k).Item("開始時間")) Then
                        StartHour = "0000"
                    Else
                        StartHour = DataView1(k).Item("開始時間")
                    End If
                    If IsDBNull(DataView1(k).Item("終了時間")) Then
                        EndHour = "0000"
                    Else
                        EndHour = DataView1(k).Item("終了時間")
                    End If
                    If IsDBNull(DataView1(k).Item("ヘルパー員番号")) Then
                        HelperNo = 0
                    Else
                        HelperNo = DataView1(k).Item("ヘルパー員番号")
                    End If
                    If IsDBNull(DataView1(k).Item("利用者番号")) Then
                        UserNo = 0
                    Else
                        UserNo = DataView1(k).Item("利用者番号")
                    End If
                    ' Here the whole HHMM string becomes one integer, e.g. "0930" → 930, so it can
                    ' be compared with the lane end times.
                    HourS1 = CInt(StartHour)
                    ' DataSortAZ is given the lane tables whenever at least two lanes exist,
                    ' before the new visit is placed.
                    If h > 1 Then DataSortAZ(h - 2, EndHour2, 20, HourS, HourE, HelperNo2, UserNo2, ColCount)
                    FFlag = 0
                    If h > 0 Then
                        ' The visit goes into the first lane whose last visit ends at or before
                        ' its start; e.g. a 0930 start fits a lane ending at 0930.
                        For l = 0 To h - 1
                            If HourS1 >= EndHour2(l) Then
                                HourS(l, ColCount(l)) = StartHour
                                HourE(l, ColCount(l)) = EndHour
                                HelperNo2(l, ColCount(l)) = HelperNo
                                UserNo2(l, ColCount(l)) = UserNo
                                EndHour2(l) = CInt(EndHour)
                                ColCount(l) = ColCount(l) + 1
                                FFlag = 1
                                Exit For
                            End If
                        Next
                    End If
                    ' No lane was free, so a new lane h is opened for this visit.
                    If FFlag = 0 Then
                        HourS(h, ColCount(h)) = StartHour
                        HourE(h, ColCount(h)) = EndHour
                        HelperNo2(h, ColCount(h)) = HelperNo
                        UserNo2(h, ColCount(h)) = UserNo
                        EndHour2(h) = CInt(EndHour)
                        ColCount(h) = ColCount(h) + 1
                        h = h + 1
                    End If
                    ' A helper number not yet in ColorHelper gets the next colour number; after 15
                    ' the number wraps to 0, so the 17th helper shares colour 0.
                    If iColor = 0 Then
                        ColorHelper(iColor) = HelperNo
                        ColorNumber(iColor) = ColorNo
                        ColorNo = ColorNo + 1
                        If ColorNo = 16 Then
                            ColorNo = 0
                        End If
                        iColor = iColor + 1
                    Else
                        iFound = 0
                        For l = 0 To iColor - 1
                            If HelperNo = ColorHelper(l) Then
                                iFound = 1
                                Exit For
                            End If
                        Next
                        If iFound = 0 Then
                            ColorHelper(iColor) = HelperNo
                            ColorNumber(iColor) = ColorNo
                            ColorNo = ColorNo + 1
                            If ColorNo = 16 Then
                                ColorNo = 0
                            End If
                            iColor = iColor + 1
                        End If
                    End If
                    iRec = iRec + 1
                    ProgressBar1.Value = iRec
                Next
                ' Each lane of the day becomes a block of three sheet rows, placed below the
                ' blocks of earlier days.
                If h > 0 Then
                    For j = 0 To h - 1
                        KRow = 0
                        ' SRow counts the lanes of earlier days, so with 2 earlier lanes the
                        ' second lane today (j=1) starts at row 2*3 + 1*3 = 9.
                        BRow = SRow * 3 + j * 3
                        Sheet1.MaxRows = Sheet1.MaxRows + 3
                        For k = 0 To 2
                            Sheet1.Rows(BRow + k).Height = 18
                        Next k
                        Sheet1.SetBorder(New Range(0, BRow, 0, BRow + 2), New GrapeCity.Win.ElTabelle.BorderLine(Color.Black, BorderLineStyle.Thin), Borders.Left)
                        Sheet1.SetBorder(New Range(2, BRow, 2, BRow + 2), New GrapeCity.Win.ElTabelle.BorderLine(Color.Black, BorderLineStyle.Thin), Borders.Left)
                        ' Columns 4, 8 … 64 begin whole hours and get dot-dash lines; columns 6,
                        ' 10 … 62 begin half hours and get dot-dash-dot lines.
                        For k = 4 To 64 Step 4
                            Sheet1.SetBorder(New Range(k, BRow, k, BRow + 2), New GrapeCity.Win.ElTabelle.BorderLine(Color.Black, BorderLineStyle.DotDash), Borders.Left)
                        Next k
                        For k = 6 To 62 Step 4
                            Sheet1.SetBorder(New Range(k, BRow, k, BRow + 2), New GrapeCity.Win.ElTabelle.BorderLine(Color.Black, BorderLineStyle.DotDashDot), Borders.Left)
                        Next k
                        Sheet1.SetBorder(New Range(65, BRow, 65, BRow + 2), New GrapeCity.Win.ElTabelle.BorderLine(Color.Black, BorderLineStyle.Thin), Borders.Right)
                        Dim NulRange As Range = New Range(0, BRow, 1, BRow + 2)
                        Sheet1.SetBorder(NulRange, klineH, GrapeCity.Win.ElTabelle.Borders.Left)
                        Sheet1.SetBorder(NulRange, klineH, GrapeCity.Win.ElTabelle.Borders.Bottom)
                        ' Lanes inside the day get a thin bottom line; the day's last lane gets a
                        ' double line, which separates dates.
                        If j < h - 1 Then
                            Dim NRange As Range = New Range(2, BRow + 2, 65, BRow + 2)
                            Sheet1.SetBorder(NRange, klineH, GrapeCity.Win.ElTabelle.Borders.Bottom)
                        Else
                            Dim NRange As Range = New Range(2, BRow + 2, 65, BRow + 2)
                            Sheet1.SetBorder(NRange, klineHE, GrapeCity.Win.ElTabelle.Borders.Bottom)
                            NulRange = New Range(0, BRow + 2, 1, BRow + 2)
                            Sheet1.SetBorder(NulRange, klineHE, GrapeCity.Win.ElTabelle.Borders.Bottom)
                        End If
                        Sheet1.Merge(New Range(0, BRow, 0, BRow + 2))
                        Sheet1.Merge(New Range(1, BRow, 1, BRow + 2))
                        ' Month and day are padded with spaces to two characters each, e.g. " 3/
                        ' 5".
                        UserName = Microsoft.VisualBasic.Right("  " & CalMonth, 2) & "/" & Microsoft.VisualBasic.Right("  " & CalDay, 2)

                        Sheet1(0, BRow).ForeColor = Color.Black
                        Sheet1(0, BRow).Value = UserName
                        GetCal(CalYear, CalMonth, CalDay)
                        Sheet1(1, BRow).Value = Youbi(StartCal - 1)
                        ' StartCal 1 shows the weekday in red, 7 in blue, and any other value in
                        ' black.
                        If StartCal = 1 Then
                            BackC = Color.Red
                        ElseIf StartCal = 7 Then
                            BackC = Color.Blue
                        Else
                            BackC = Color.Black
                        End If
                        ' If DataView2 has any row for this date (its year column is 年度), the
                        ' weekday is shown in red whatever the day.
                        FilterS = "年度 = " & CalYear & " And 月 = " & CalMonth & " And 日 = " & CalDay
                        DataView2.RowFilter = FilterS
                        If DataView2.Count <> 0 Then
                            BackC = Color.Red
                        End If
                        Sheet1(1, BRow).ForeColor = BackC
                        If ColCount(j) > 0 Then
                            For k = 0 To ColCount(j) - 1
                                HelperNo = HelperNo2(j, k)
                                StartHour = HourS(j, k)
                                EndHour = HourE(j, k)
                                ' Despite their names, HourS1/HourE1 now hold the start hour and
                                ' minute, and SYear/EYear hold the end hour and minute.
                                HourS1 = CInt(Microsoft.VisualBasic.Left(StartHour, 2))
                                HourE1 = CInt(Microsoft.VisualBasic.Right(StartHour, 2))
                                SYear = CInt(Microsoft.VisualBasic.Left(EndHour, 2))
                                EYear = CInt(Microsoft.VisualBasic.Right(EndHour, 2))
                                ' Minutes are rounded down to a quarter hour, e.g. 20 → 15 and 50
                                ' → 45; 0, 15, 30 and 45 stay as they are.
                                If HourE1 > 0 And HourE1 < 15 Then
                                    HourE1 = 0
                                End If
                                If HourE1 > 15 And HourE1 < 30 Then
                                    HourE1 = 15
                                End If
                                If HourE1 > 30 And HourE1 < 45 Then
                                    HourE1 = 30
                                End If
                                If HourE1 > 45 Then
                                    HourE1 = 45
                                End If
                                If EYear > 0 And EYear < 15 Then
                                    EYear = 0
                                End If
                                If EYear > 15 And EYear < 30 Then
                                    EYear = 15
                                End If
                                If EYear > 30 And EYear < 45 Then
                                    EYear = 30
                                End If
                                If EYear > 45 Then
                                    EYear = 45
                                End If

                                ' Only visits within 06:00 to 22:00 are shaded; HourB stays 0 for
                                ' the others.
                                HourB(j, k) = 0
                                If HourS1 > 5 And HourS1 < 22 And SYear > 5 And (SYear < 22 Or SYear = 22 And EYear = 0) And HourS1 <= SYear Then
                                    ' Column 2 is 06:00–06:15, and each quarter adds one column. A
                                    ' 09:20 start (rounded to 09:15) gives SCol 3*4+1+2 = 15; a
                                    ' 10:00 end gives ECol 4*4+0+1 = 17, and a 22:00 end gives 65.
                                    SCol = (HourS1 - 6) * 4 + HourE1 \ 15 + 2
                                    ECol = (SYear - 6) * 4 + EYear \ 15 + 1
                                    HourB(j, k) = SCol
                                    ' Gets the helper's palette index; any helper reaching this
                                    ' point was already added to the colour tables in the packing
                                    ' loop.
                                    For m = 0 To iColor - 1
                                        If HelperNo = ColorHelper(m) Then
                                            iTile = ColorNumber(m)
                                            Exit For
                                        End If
                                    Next
                                    Sheet1.CellRange = New Range(SCol, BRow, ECol, BRow + 2)
                                    Sheet1.CellBackColor = TileCol(iTile)
                                    Sheet1.SetBorder(New Range(SCol, BRow, ECol, BRow + 2), klineH, Borders.Bottom Or Borders.Top Or Borders.Left Or Borders.Right)
                                End If
                            Next k
                            For k = 0 To ColCount(j) - 1
                                ' Visits without a bar get no label.
                                If HourB(j, k) > 0 Then
                                    HelperNo = HelperNo2(j, k)
                                    UserNo = UserNo2(j, k)
                                    ' User and helper numbers are looked up as string keys; if no
                                    ' row is found, the name is left empty.
                                    dRow = dsUser.利用者.Rows.Find(CStr(UserNo))
                                    If dRow IsNot Nothing Then
                                        UserName = dRow("利用者名・漢字")
                                    Else
                                        UserName = ""
                                    End If
                                    dRow = dsHelper.ヘルパー.Rows.Find(CStr(HelperNo))
                                    If dRow IsNot Nothing Then
                                        HelperName = dRow("ヘルパー員漢字")
                                    Else
                                        HelperName = ""
                                    End If
                                    Sheet1(HourB(j, k), BRow + KRow).ForeColor = Color.Black
                                    Sheet1(HourB(j, k), BRow + KRow).Value = HelperName & "→" & UserName
                                    ' Labels start in the bar's first column and go down the
                                    ' lane's three rows in turn, so a fourth label goes back to
                                    ' the top row; cell overflow lets long text run to the right.
                                    KRow = KRow + 1
                                    If KRow = 3 Then
                                        KRow = 0
                                    End If
                                End If
                            Next k
                        End If

                    Next j
                End If
                ' Adds today's lanes so the next date starts below them.
                SRow = SRow + h
            End If

            CalDay = CalDay + 1
            If CalDay > Date.DaysInMonth(CalYear, CalMonth) Then
                CalDay = 1
                CalMonth = CalMonth + 1
                If CalMonth > 12 Then
                    CalMonth = 1
                    CalYear = CalYear + 1
                End If
            End If
            [CDate] = CalYear * 10000 + CalMonth * 100 + CalDay
            If [CDate] > Edate Then
                iOK = 1
            End If
        End While

        ProgressBar1.Visible = False
        ' h is reset only on dates that have rows, so it is 0 here only if no date in the range
        ' had any rows; then Button103 is disabled.
        If h = 0 Then
            Button103.Enabled = False
        Else
            If RunMode <> -1 Then
                Button103.Enabled = True
            End If
        End If

        ' Later calls will not change WorkBook1's visibility again.
        InitialFlag = False
        Sheet1.Redraw = True
        Cursor.Current = Cursors.Default
    End Sub

End Class
