' Builds a day-by-day chart of helper visits from the helper plan data over a period picked in a
' month calendar, and can print it with the period as a heading. Load fills the datasets, sets the
' first seven days of the current month as the period and checks the first radio button, whose
' handler draws the chart. The calendar's date picks and the radio buttons redraw the chart.
' CalFlag links the calendar's two picks: the first pick sets the start date and the next sets the
' end date. SetGridAll packs each day's visits into non-overlapping lanes, using DataSortAZ to
' order lanes and GridTime to place early-morning times after midnight, and colours each helper's
' visits from TileCol.
Imports GrapeCity.Win.ElTabelle

Partial Public Class Entry14
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True while the open calendar waits for the start date; when False, the next DateSelected
    ''' sets the end date. Clicking the form or a sheet clears it and hides the calendar, so
    ''' reopening the calendar starts again with a start pick.
    ''' </summary>
    Private CalFlag As Boolean

    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    ''' <summary>
    ''' Sheet for the 24-hour chart built by SetGridAll; it shares the print-heading and click
    ''' handlers with Sheet1.
    ''' </summary>
    Friend WithEvents Sheet2 As GrapeCity.Win.ElTabelle.Sheet

    Private Sub Entry14_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' RunMode -1 keeps printing off for the form's life, because SetGridAll re-enables the
        ' button only when RunMode is not -1.
        If Module1.RunMode = -1 Then          '閲覧モード
            Button103.Enabled = False
        End If
        Me.Text = "日別ヘルパー員予定表"
        Label1.Text = "日別ヘルパー員予定表"
        Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)

        ' The user and helper tables supply the label names through Rows.Find on their keys, so
        ' they must be filled before any chart is drawn.
        Call odaUser.Fill(Me.dsUser, "利用者")
        Call odaHelper.Fill(Me.dsHelper, "ヘルパー")
        Call odaHelperPlan.Fill(Me.dsHelperPlan, "ヘルパー員予定")
        Call odaCalendar.Fill(Me.dsCalendar, "カレンダー")

        Youbi = Module1.Youbi
        TileCol = Module1.TileCol
        ' One colour entry for each helper, and one for visits without a helper.
        ReDim ColorHelper(dsHelper.ヘルパー.Count)
        ' ColorNumber(k) is the TileCol index given to the helper number in ColorHelper(k); ReDim
        ' to Count gives Count+1 entries, indices 0 to Count.
        ReDim ColorNumber(dsHelper.ヘルパー.Count)
        Call SetHourColumns(Sheet1, Sheet2)

        ' The first week of the month of the settings comes first.
        StartYear = CurrentYear
        StartMonth = CurrentMonth
        StartDay = 1
        EndYear = CurrentYear
        EndMonth = CurrentMonth
        EndDay = 7
        ' These labels also supply the period printed above the sheet.
        Label4.Text = Format(DateSerial(StartYear, StartMonth, StartDay), "yyyy/MM/dd")
        Label6.Text = Format(DateSerial(EndYear, EndMonth, EndDay), "yyyy/MM/dd")

        ' InitialFlag lets the first chart drawn make WorkBook1 visible; until then it stays
        ' hidden.
        InitialFlag = True
        WorkBook1.Visible = False
        ' If this changes the button's state, its CheckedChanged handler draws the first chart
        ' with SetGrid.
        RadioButton301.Checked = True
    End Sub

    Private Sub RadioButton301_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton301.CheckedChanged
        '6時～22時の表示
        If RadioButton301.Checked = True Then
            Call SetGrid()
        End If
    End Sub

    Private Sub RadioButton302_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton302.CheckedChanged
        '24時間の表示
        If RadioButton302.Checked = True Then
            Call SetGridAll()
        End If
    End Sub

    ''' <summary>
    ''' 期間指定: the first day picked in the calendar starts the period, the second ends it and
    ''' shows the chart.
    ''' </summary>
    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        ' Opens the calendar at the current start date.
        MonthCalendar1.SetDate(DateSerial(StartYear, StartMonth, StartDay))
        MonthCalendar1.Visible = True
        MonthCalendar1.BringToFront()
        CalFlag = True
    End Sub

    Private Sub MonthCalendar1_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        ' Only e.Start is read; if a range of days is selected, the days after the first are
        ' ignored.
        If CalFlag = True Then
            StartYear = e.Start.Year
            StartMonth = e.Start.Month
            StartDay = e.Start.Day
            Label4.Text = Format(e.Start, "yyyy/MM/dd")
            Label6.Text = ""
            ' Printing stays off until an end date is picked and the chart is redrawn.
            Button103.Enabled = False
            CalFlag = False
        Else
            ' If the end date is before the start date, SetGridAll returns at once, leaving the
            ' old chart and print still disabled.
            EndYear = e.Start.Year
            EndMonth = e.Start.Month
            EndDay = e.Start.Day
            Label6.Text = Format(e.Start, "yyyy/MM/dd")
            ' Redraws with whichever hour range the radio buttons select.
            MonthCalendar1.Visible = False
            If RadioButton301.Checked = True Then
                Call SetGrid()
            Else
                Call SetGridAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' 印刷: the sheet shown.
    ''' </summary>
    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        ' SetGridAll makes Sheet2 the active sheet, so after a 24-hour draw this prints Sheet2.
        Call PrintSheet(WorkBook1.ActiveSheet)
    End Sub

    ''' <summary>
    ''' The period above the printed sheet.
    ''' </summary>
    Private Sub Sheet_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Sheet1.PrintPage, Sheet2.PrintPage
        ' Label4 and Label6 give the start and end of the period; the heading sits 40 units above
        ' the top margin.
        Call DrawLeftStr(e, Label1.Text & "　" & Label4.Text & " ～ " & Label6.Text, e.MarginBounds.Left, e.MarginBounds.Top - 40, 0, 0, 12, 0, 0)
    End Sub

    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click
        Me.Close()
    End Sub

    Private Sub Button107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button107.Click
        System.Windows.Forms.Help.ShowHelp(New System.Windows.Forms.Control(), HelpProvider1.HelpNamespace, System.Windows.Forms.HelpNavigator.Topic, "html\Entry14.html")
    End Sub

    ''' <summary>
    ''' Draws the 24-hour chart on Sheet2 for each day of the period that has visits. Each lane is
    ''' three sheet rows, and the first index of Range and Sheet2(,) is the time position: 0 holds
    ''' the date, 1 the weekday, and 2 to 97 are quarter hours from 06:00 to 05:45 the next morning.
    ''' A day's visits go into as many lanes as they need to avoid overlapping. Each day's lanes
    ''' follow the previous day's lanes.
    ''' </summary>
    Private Sub SetGridAll()
        ' Per lane, the GridTime value for the end of the lane's last visit. With the (20) and
        ' (20,20) sizes, a day can hold 21 lanes and each lane 21 visits.
        Dim lastEnd(20) As Integer
        Dim textOffset As Integer
        Dim colorIndex As Integer
        Dim dayColor As Color
        Dim nextColor As Integer
        Dim rowFilter As String
        Dim curDay As Integer
        Dim row As DataRow
        Dim endHour, endMinute As Integer
        Dim endDate As Long
        ' Per-lane visit data indexed (lane, slot): startTimes, endTimes, helperNos, userNos and
        ' startRows. They run in parallel, and slotCount gives how many slots of each lane are in
        ' use.
        Dim endTimes(20, 20) As String
        Dim colorCount As Integer
        Dim helperName As String
        Dim helperNo As Integer
        Dim helperNos(20, 20) As Integer
        Dim i, j, k As Integer
        Dim slotCount(20) As Integer
        Dim laneCount As Integer
        Dim colOffset As Integer
        Dim curMonth As Integer
        Dim dateText As String
        Dim curDate As Long
        Dim thinLine, thickLine As BorderLine
        Dim progress As Integer
        Dim startRows(20, 20) As Integer
        Dim rowCount As Integer
        Dim startHour, startMinute As Integer
        Dim startDate As Long
        Dim startTimes(20, 20) As String
        Dim endTime, startTime As String
        Dim found, done, placed, startValue As Integer
        Dim userName As String
        Dim userNo As Integer
        Dim userNos(20, 20) As Integer
        Dim topRow, bottomRow, baseCol As Integer
        Dim curYear As Integer
        Dim headRange, laneRange, lastLaneRange, lastHeadRange, slotRange As Range

        ' thinLine draws the head and lane edges; thickLine replaces it on the last lane of each
        ' day.
        thinLine = New BorderLine(Color.Black, CType(7, BorderLineStyle))
        thickLine = New BorderLine(Color.Black, CType(12, BorderLineStyle))

        ' Dates become year*10000 + month*100 + day, so a later date always gives a larger number;
        ' for example, month 3 day 5 adds 305 to the year part.
        startDate = StartYear * 10000 + StartMonth * 100 + StartDay
        endDate = EndYear * 10000 + EndMonth * 100 + EndDay
        ' A start after the end leaves the sheet, progress bar and print button untouched.
        If startDate > endDate Then
            Exit Sub
        End If

        Sheet2.AllowCellOverflow = True
        Sheet2.RowHeaders.Visible = False
        ' Clears the previous chart; three rows are added back for each lane.
        Sheet2.MaxRows = 0
        If InitialFlag Then
            WorkBook1.Visible = True
        End If
        ' Painting is held back while cells are filled and is restored at the end.
        Sheet2.Redraw = False
        WorkBook1.ActiveSheet = Sheet2

        ' Sets StartCal and DayMax for the start date; GetCal is called again for each lane below.
        GetCal(StartYear, StartMonth, StartDay)
        Cursor.Current = Cursors.WaitCursor

        curYear = StartYear
        curMonth = StartMonth
        curDay = StartDay
        progress = 0
        done = 0
        ' The first pass only counts the period's visits, with DataView1 filtered by 年, 月 and 日,
        ' so the progress bar's Maximum equals the number of records the second pass steps
        ' through.
        Do While done = 0
            rowFilter = "年 = " & curYear & " And 月 = " & curMonth & " And 日 = " & curDay
            DataView1.RowFilter = rowFilter
            rowCount = DataView1.Count
            progress = progress + rowCount
            curDay = curDay + 1
            ' Rolls to the next month or year; for example, in a 28-day February, day 28+1 = 29 is
            ' over the limit, giving day 1 of month 3.
            If curDay > Date.DaysInMonth(curYear, curMonth) Then
                curDay = 1
                curMonth = curMonth + 1
                If curMonth > 12 Then
                    curMonth = 1
                    curYear = curYear + 1
                End If
            End If
            curDate = curYear * 10000 + curMonth * 100 + curDay
            ' The test runs after stepping, so endDate itself is still processed.
            If curDate > endDate Then
                done = 1
            End If
        Loop

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = progress
        ProgressBar1.Step = 1
        ProgressBar1.Value = 0
        ProgressBar1.BringToFront()
        ProgressBar1.Visible = True

        colOffset = 0
        curYear = StartYear
        curMonth = StartMonth
        curDay = StartDay
        colorCount = 0
        nextColor = 0
        done = 0
        progress = 0
        Do While done = 0
            rowFilter = "年 = " & curYear & " And 月 = " & curMonth & " And 日 = " & curDay
            DataView1.RowFilter = rowFilter
            rowCount = DataView1.Count
            ' Days without visits add no rows and so do not appear in the chart.
            If rowCount > 0 Then
                ' Sorting by start then end lets each visit be placed in time order.
                DataView1.Sort = "開始時間 ASC, 終了時間 ASC"
                ' Only slotCount is reset. Old lastEnd and slot values are harmless: a lane's
                ' lastEnd is written when the lane opens, and only slots below slotCount are read.
                For i = 0 To 20
                    slotCount(i) = 0
                Next
                laneCount = 0
                For i = 0 To rowCount - 1
                    ' A null time becomes "0000", which GridTime turns into 2400. A null helper or
                    ' user becomes 0; helper 0 gets its own colour.
                    If IsDBNull(DataView1(i)("開始時間")) Then
                        startTime = "0000"
                    Else
                        startTime = CStr(DataView1(i)("開始時間"))
                    End If
                    If IsDBNull(DataView1(i)("終了時間")) Then
                        endTime = "0000"
                    Else
                        endTime = CStr(DataView1(i)("終了時間"))
                    End If
                    If IsDBNull(DataView1(i)("ヘルパー員番号")) Then
                        helperNo = 0
                    Else
                        helperNo = CInt(DataView1(i)("ヘルパー員番号"))
                    End If
                    If IsDBNull(DataView1(i)("利用者番号")) Then
                        userNo = 0
                    Else
                        userNo = CInt(DataView1(i)("利用者番号"))
                    End If
                    ' For example, "0130" gives CInt 130, and GridTime turns it into 2530.
                    startValue = GridTime(CInt(startTime))

                    ' Orders lanes 0 to laneCount-2 by lastEnd, ascending, carrying their visits
                    ' along. With two lanes, num is 0 and nothing moves. For example, three lanes
                    ' ending 1200, 1000, 1500 become 1000, 1200, 1500.
                    If laneCount > 1 Then
                        DataSortAZ(laneCount - 2, lastEnd, 20, startTimes, endTimes, helperNos, userNos, slotCount)
                    End If

                    placed = 0
                    If laneCount > 0 Then
                        ' The first lane whose last visit has ended by this start takes the visit;
                        ' >= lets a visit starting at 1000 follow one ending at 1000.
                        For j = 0 To laneCount - 1
                            If startValue >= lastEnd(j) Then
                                startTimes(j, slotCount(j)) = startTime
                                endTimes(j, slotCount(j)) = endTime
                                helperNos(j, slotCount(j)) = helperNo
                                userNos(j, slotCount(j)) = userNo
                                lastEnd(j) = GridTime(CInt(endTime))
                                slotCount(j) = slotCount(j) + 1
                                placed = 1
                                Exit For
                            End If
                        Next
                    End If
                    ' No lane was free, so a new lane opens holding this visit.
                    If placed = 0 Then
                        startTimes(laneCount, slotCount(laneCount)) = startTime
                        endTimes(laneCount, slotCount(laneCount)) = endTime
                        helperNos(laneCount, slotCount(laneCount)) = helperNo
                        userNos(laneCount, slotCount(laneCount)) = userNo
                        lastEnd(laneCount) = GridTime(CInt(endTime))
                        slotCount(laneCount) = slotCount(laneCount) + 1
                        laneCount = laneCount + 1
                    End If

                    ' A helper gets a colour index the first time it appears anywhere in the
                    ' period. Indices cycle 0 to 15, so helpers 5, 3, 5 get 0, 1, 0, and the 17th
                    ' distinct helper reuses 0.
                    If colorCount = 0 Then
                        ColorHelper(colorCount) = helperNo
                        ColorNumber(colorCount) = nextColor
                        nextColor = nextColor + 1
                        If nextColor = 16 Then
                            nextColor = 0
                        End If
                        colorCount = colorCount + 1
                    Else
                        found = 0
                        For j = 0 To colorCount - 1
                            If helperNo = ColorHelper(j) Then
                                found = 1
                                Exit For
                            End If
                        Next
                        If found = 0 Then
                            ColorHelper(colorCount) = helperNo
                            ColorNumber(colorCount) = nextColor
                            nextColor = nextColor + 1
                            If nextColor = 16 Then
                                nextColor = 0
                            End If
                            colorCount = colorCount + 1
                        End If
                    End If
                    progress = progress + 1
                    ProgressBar1.Value = progress
                Next

                If laneCount > 0 Then
                    For i = 0 To laneCount - 1
                        textOffset = 0
                        ' Lanes of earlier days come first: for example, with 4 earlier lanes,
                        ' lane 1 starts at sheet row (4+1)*3 = 15.
                        baseCol = colOffset * 3 + i * 3
                        ' MaxRows grows by three before Rows(baseCol..baseCol+2) are sized, so
                        ' baseCol counts sheet rows.
                        Sheet2.MaxRows = Sheet2.MaxRows + 3
                        For j = 0 To 2
                            Sheet2.Rows(baseCol + j).Height = 18
                        Next
                        Sheet2.SetBorder(New Range(0, baseCol, 0, baseCol + 2), New BorderLine(Color.Black, CType(7, BorderLineStyle)), CType(2, Borders))
                        Sheet2.SetBorder(New Range(2, baseCol, 2, baseCol + 2), New BorderLine(Color.Black, CType(7, BorderLineStyle)), CType(2, Borders))
                        ' Positions 4, 8 … 96 are the half-hour marks, with position 4 at 06:30.
                        For j = 4 To 96 Step 4
                            Sheet2.SetBorder(New Range(j, baseCol, j, baseCol + 2), New BorderLine(Color.Black, CType(3, BorderLineStyle)), CType(2, Borders))
                        Next
                        ' Positions 6, 10 … 94 are the hours from 07:00 to 05:00.
                        For j = 6 To 94 Step 4
                            Sheet2.SetBorder(New Range(j, baseCol, j, baseCol + 2), New BorderLine(Color.Black, CType(2, BorderLineStyle)), CType(2, Borders))
                        Next
                        ' Position 97 is the last quarter, 05:45 to 06:00.
                        Sheet2.SetBorder(New Range(97, baseCol, 97, baseCol + 2), New BorderLine(Color.Black, CType(7, BorderLineStyle)), CType(4, Borders))

                        headRange = New Range(0, baseCol, 1, baseCol + 2)
                        Sheet2.SetBorder(headRange, thinLine, CType(2, Borders))
                        Sheet2.SetBorder(headRange, thinLine, CType(8, Borders))
                        If i < laneCount - 1 Then
                            laneRange = New Range(2, baseCol + 2, 97, baseCol + 2)
                            Sheet2.SetBorder(laneRange, thinLine, CType(8, Borders))
                        Else
                            lastLaneRange = New Range(2, baseCol + 2, 97, baseCol + 2)
                            Sheet2.SetBorder(lastLaneRange, thickLine, CType(8, Borders))
                            lastHeadRange = New Range(0, baseCol + 2, 1, baseCol + 2)
                            Sheet2.SetBorder(lastHeadRange, thickLine, CType(8, Borders))
                        End If

                        ' Every lane of a day repeats the date and weekday in its merged head
                        ' cells.
                        Sheet2.Merge(New Range(0, baseCol, 0, baseCol + 2))
                        Sheet2.Merge(New Range(1, baseCol, 1, baseCol + 2))

                        ' Month and day are padded to two characters, so month 3 day 5 gives " 3/
                        ' 5".
                        dateText = Strings.Right("  " & curMonth, 2) & "/" & Strings.Right("  " & curDay, 2)
                        Sheet2(0, baseCol).ForeColor = Color.Black
                        Sheet2(0, baseCol).Value = dateText
                        ' StartCal runs from 1 (Sunday) to 7 (Saturday), while Youbi is indexed
                        ' from 0.
                        GetCal(curYear, curMonth, curDay)
                        Sheet2(1, baseCol).Value = Youbi(StartCal - 1)
                        If StartCal = 1 Then
                            dayColor = Color.Red
                        ElseIf StartCal = 7 Then
                            dayColor = Color.Blue
                        Else
                            dayColor = Color.Black
                        End If
                        ' Any row in the calendar table for this date also turns the weekday red.
                        rowFilter = "年度 = " & curYear & " And 月 = " & curMonth & " And 日 = " & curDay
                        DataView2.RowFilter = rowFilter
                        If DataView2.Count <> 0 Then
                            dayColor = Color.Red
                        End If
                        Sheet2(1, baseCol).ForeColor = dayColor

                        If slotCount(i) > 0 Then
                            For j = 0 To slotCount(i) - 1
                                helperNo = helperNos(i, j)
                                startTime = startTimes(i, j)
                                endTime = endTimes(i, j)
                                ' Times must be four-digit HHMM strings: Left 2 is the hour and
                                ' Right 2 the minute, as in "0930".
                                startHour = CInt(Strings.Left(startTime, 2))
                                startMinute = CInt(Strings.Right(startTime, 2))
                                endHour = CInt(Strings.Left(endTime, 2))
                                endMinute = CInt(Strings.Right(endTime, 2))
                                ' Minutes are rounded down to a quarter: 20 becomes 15, 44 becomes
                                ' 30 and 59 becomes 45, while 0, 15, 30 and 45 stay unchanged.
                                If startMinute > 0 And startMinute < 15 Then
                                    startMinute = 0
                                End If
                                If startMinute > 15 And startMinute < 30 Then
                                    startMinute = 15
                                End If
                                If startMinute > 30 And startMinute < 45 Then
                                    startMinute = 30
                                End If
                                If startMinute > 45 Then
                                    startMinute = 45
                                End If
                                If endMinute > 0 And endMinute < 15 Then
                                    endMinute = 0
                                End If
                                If endMinute > 15 And endMinute < 30 Then
                                    endMinute = 15
                                End If
                                If endMinute > 30 And endMinute < 45 Then
                                    endMinute = 30
                                End If
                                If endMinute > 45 Then
                                    endMinute = 45
                                End If
                                ' As in GridTime, hours before 6 count as the night after the day.
                                If startHour < 6 Then
                                    startHour = startHour + 24
                                End If
                                If endHour < 6 Then
                                    endHour = endHour + 24
                                End If
                                ' topRow is the visit's first quarter and bottomRow the last
                                ' quarter before its end. For example, 09:20 to 10:00 gives
                                ' 3*4+1+2 = 15 and 4*4+0+1 = 17, painting 09:15 to 09:59.
                                topRow = (startHour - 6) * 4 + startMinute \ 15 + 2
                                bottomRow = (endHour - 6) * 4 + endMinute \ 15 + 1
                                startRows(i, j) = topRow
                                ' Every helper of the day was registered in the loop above, so a
                                ' match is found.
                                For k = 0 To colorCount - 1
                                    If helperNo = ColorHelper(k) Then
                                        colorIndex = ColorNumber(k)
                                        Exit For
                                    End If
                                Next
                                Sheet2.CellRange = New Range(topRow, baseCol, bottomRow, baseCol + 2)
                                Sheet2.CellBackColor = TileCol(colorIndex)
                                slotRange = New Range(topRow, baseCol, bottomRow, baseCol + 2)
                                Sheet2.SetBorder(slotRange, thinLine, CType(15, Borders))
                            Next
                            ' Labels are written after all the day's colours so that later fills
                            ' do not overwrite them.
                            For j = 0 To slotCount(i) - 1
                                helperNo = helperNos(i, j)
                                userNo = userNos(i, j)
                                row = Me.dsUser.利用者.Rows.Find(CStr(userNo))
                                If Not row Is Nothing Then
                                    userName = CStr(row("利用者名・漢字"))
                                Else
                                    userName = ""
                                End If
                                row = Me.dsHelper.ヘルパー.Rows.Find(CStr(helperNo))
                                If Not row Is Nothing Then
                                    helperName = CStr(row("ヘルパー員漢字"))
                                Else
                                    helperName = ""
                                End If
                                ' Each label sits at the visit's start on row baseCol+textOffset,
                                ' which cycles 0, 1, 2 so neighbouring labels in a lane use
                                ' different rows. AllowCellOverflow lets the text run into the
                                ' following cells.
                                Sheet2(startRows(i, j), baseCol + textOffset).ForeColor = Color.Black
                                Sheet2(startRows(i, j), baseCol + textOffset).Value = helperName & "→" & userName
                                textOffset = textOffset + 1
                                If textOffset = 3 Then
                                    textOffset = 0
                                End If
                            Next
                        End If
                    Next
                    ' colOffset counts all lanes drawn so far, which places the next day below.
                    colOffset = colOffset + laneCount
                End If
            End If

            curDay = curDay + 1
            If curDay > Date.DaysInMonth(curYear, curMonth) Then
                curDay = 1
                curMonth = curMonth + 1
                If curMonth > 12 Then
                    curMonth = 1
                    curYear = curYear + 1
                End If
            End If
            curDate = curYear * 10000 + curMonth * 100 + curDay
            If curDate > endDate Then
                done = 1
            End If
        Loop

        ProgressBar1.Visible = False
        ' laneCount is reset only on days with visits, so zero here means the whole period had
        ' none.
        If laneCount = 0 Then
            Button103.Enabled = False
        ElseIf Module1.RunMode <> -1 Then
            Button103.Enabled = True
        End If
        InitialFlag = False
        Sheet2.Redraw = True
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Exchange sort of lanes 0 to num by bt, ascending. Each swap also moves lc and slots 0 to sc
    ''' of st, et, hn and un, so lanes keep their own visits. A num below 1 sorts nothing.
    ''' </summary>
    Public Sub DataSortAZ(ByVal num As Integer, ByRef bt() As Integer, ByVal sc As Integer, ByRef st(,) As String, ByRef et(,) As String, ByRef hn(,) As Integer, ByRef un(,) As Integer, ByRef lc() As Integer)
        Dim i, j, k As Integer
        Dim tmp As Integer
        Dim tmpText As String

        For i = 0 To num - 1
            For j = i + 1 To num
                If bt(j) < bt(i) Then
                    tmp = bt(i)
                    bt(i) = bt(j)
                    bt(j) = tmp
                    tmp = lc(i)
                    lc(i) = lc(j)
                    lc(j) = tmp
                    For k = 0 To sc
                        tmpText = st(i, k)
                        st(i, k) = st(j, k)
                        st(j, k) = tmpText
                    Next
                    For k = 0 To sc
                        tmpText = et(i, k)
                        et(i, k) = et(j, k)
                        et(j, k) = tmpText
                    Next
                    For k = 0 To sc
                        tmp = hn(i, k)
                        hn(i, k) = hn(j, k)
                        hn(j, k) = tmp
                    Next
                    For k = 0 To sc
                        tmp = un(i, k)
                        un(i, k) = un(j, k)
                        un(j, k) = tmp
                    Next
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Sets StartCal to the weekday, with Sunday as 1, and DayMax to the month's length. The
    ''' days-in-month call on an Object is resolved late.
    ''' </summary>
    Private Sub GetCal(ByVal yy As Integer, ByVal mm As Integer, ByVal dd As Integer)
        Dim cal As Object = New System.Globalization.GregorianCalendar()
        Dim day As Date = DateSerial(yy, mm, dd)
        StartCal = Weekday(day, FirstDayOfWeek.Sunday)
        Me.DayMax = cal.getdaysinMonth(yy, mm)
    End Sub

    ''' <summary>
    ''' Returns an HHMM value on the grid's day, where times before 06:00 belong to the night after
    ''' the day, so 0100 becomes 2500.
    ''' </summary>
    Private Function GridTime(ByVal hhmm As Integer) As Integer
        ' GridTime lets the lane packing treat 0030 (2430) as later than 2330.
        If hhmm < 600 Then
            Return hhmm + 2400
        End If
        Return hhmm
    End Function

    Private Sub Entry14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        ' Clicking away closes the calendar; a start pick not followed by an end pick leaves print
        ' disabled.
        MonthCalendar1.Visible = False
        CalFlag = False
    End Sub

    Private Sub Sheet1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sheet1.Click, Sheet2.Click
        MonthCalendar1.Visible = False
        CalFlag = False
    End Sub

    End Class
