' Shows one helper's scheduled visits as a grid, with one row per day from a start date to an end
' date and one column per quarter hour, each visit painted in a colour given to its client and
' labelled with the client's name. The load handler fills the data sets, sets the period to the
' settings month and selects the first helper, which draws the first grid. The period is picked in
' a calendar that takes the start and the end in two clicks, and the end date can also be typed
' and is checked. SetGrid draws the 06:00–22:00 view on Sheet1 and SetGridAll the 24-hour view on
' sheet2; both read the shared period fields, HelperNum and the colour tables, and call GetCal
' first for the weekday of the start date. Printing is turned off whenever the helper or period
' changes and turned on again only after a grid is drawn outside browse mode. Option Strict Off
' lets the late-bound call in GetCal and the implicit Object-to-Integer reads from data rows
' compile.
Option Strict Off

Partial Public Class Entry13
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Number of the helper whose visits are drawn; set only in the load handler and in
    ''' Button101_Click, so a redraw from a view button uses the helper last shown even if the combo
    ''' has changed since.
    ''' </summary>
    Dim HelperNum As Integer
    ''' <summary>
    ''' Number of rows in the current grid, one per day of the period with both ends counted; also
    ''' the progress bar's maximum.
    ''' </summary>
    Dim MaxMrow As Integer
    ''' <summary>
    ''' Weekday names, read as Youbi(weekday - 1) with VB's Weekday numbering of 1 for Sunday to 7
    ''' for Saturday.
    ''' </summary>
    Dim Youbi() As String
    ''' <summary>
    ''' Start of the period, set by the load handler and by the first calendar pick; both grid
    ''' methods compare it with the end as a yyyymmdd number.
    ''' </summary>
    Dim StartYear As Integer
    Dim StartMonth As Integer
    Dim StartDay As Integer
    ''' <summary>
    ''' End of the period, written only by Mask201_ValueChanged when a date passes its checks; while
    ''' these are 0 the start compares as later and neither grid draws anything.
    ''' </summary>
    Dim EndYear As Integer
    Dim EndMonth As Integer
    Dim EndDay As Integer

    ''' <summary>
    ''' Weekday of the start date, 1 for Sunday to 7 for Saturday, set by GetCal and used for the
    ''' first row.
    ''' </summary>
    Dim StartCal As Integer
    ''' <summary>
    ''' Number of days in the start date's month, set by GetCal.
    ''' </summary>
    Dim DayMax As Integer
    ''' <summary>
    ''' Calendar pick state: 1 after the end-date field is clicked, so the next pick sets the start;
    ''' 2 after that pick, so the next one sets the end; 0 when the calendar is closed.
    ''' </summary>
    Dim CalFlag As Integer

    ''' <summary>
    ''' True until the first grid is drawn; the workbook hidden in the load handler is made visible
    ''' only by that first drawing.
    ''' </summary>
    Dim InitialFlag As Boolean

    ''' <summary>
    ''' Tile colours, indexed by the values kept in ColorNumber, which run from 0 to 15.
    ''' </summary>
    Dim TileCol() As System.Drawing.Color
    ''' <summary>
    ''' ColorUser(i) holds a client number and ColorNumber(i) its palette index, filled in order of
    ''' first appearance during one drawing; a grid method reads only entries 0 to colr-1, so
    ''' entries left from an earlier drawing are never read.
    ''' </summary>
    Dim ColorUser() As Integer
    Dim ColorNumber() As Integer
    ''' <summary>
    ''' Selected index of Combo301; because the combo was filled from the helper table in table
    ''' order, it is also a row index into that table.
    ''' </summary>
    Dim DMode As Integer

    Friend WithEvents WorkBook1 As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents DataView2 As System.Data.DataView
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Sheet1 As GrapeCity.Win.ElTabelle.Sheet
    Friend WithEvents sheet2 As GrapeCity.Win.ElTabelle.Sheet
    Friend WithEvents Button106 As System.Windows.Forms.Button
    Friend WithEvents Button107 As System.Windows.Forms.Button
    Friend WithEvents Combo301 As GrapeCity.Win.Input.Combo
    Friend WithEvents Mask201 As Global.GrapeCity.Win.Input.Mask
    Friend WithEvents dsUser As dsUser

    ''' <summary>
    ''' Selecting the first helper and checking RadioButton301 come last. Checking the button raises
    ''' its CheckedChanged handler, which draws the grid at once from HelperNum and the period set
    ''' just before.
    ''' </summary>
    Private Sub Entry13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' In browse mode printing stays off, and the grid methods leave it off.
        If RunMode = -1 Then                  '閲覧モード
            Button104.Enabled = False
        End If
        Me.Text = "ヘルパー員別予定表"
        Label1.Text = "ヘルパー員別予定表"
        Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)

        Call odaUser.Fill(Me.dsUser, "利用者")
        Call odaHelper.Fill(Me.dsHelper, "ヘルパー")
        Call odaHelperPlan.Fill(Me.dsHelperPlan, "ヘルパー員予定")
        Call odaCalendar.Fill(Me.dsCalendar, "カレンダー")

        Youbi = Module1.Youbi
        TileCol = Module1.TileCol
        ' One colour entry for each client a range can show, and one for visits without a client.
        ReDim ColorUser(dsUser.利用者.Count)
        ReDim ColorNumber(dsUser.利用者.Count)
        Call SetHourColumns(Sheet1, sheet2)

        ' Items are added in table order, so a combo index is also a helper row index, which
        ' Button101_Click relies on.
        For i = 0 To dsHelper.ヘルパー.Count - 1
            Call Combo301.Items.Add(dsHelper.ヘルパー(i).Item("ヘルパー員漢字"))
        Next

        ' The month of the settings comes first.
        StartYear = CurrentYear
        StartMonth = CurrentMonth
        StartDay = 1
        Label4.Text = Format(DateSerial(StartYear, StartMonth, StartDay), "yyyy/MM/dd")
        ' Day 0 of the next month is the last day of this one: for month 2 of 2024,
        ' DateSerial(2024, 3, 0) gives 2024/02/29.
        Mask201.Text = Format(DateSerial(StartYear, StartMonth + 1, 0), "yyyy/MM/dd")

        InitialFlag = True
        WorkBook1.Visible = False
        If Combo301.Items.Count > 0 Then
            Combo301.SelectedIndex = 0
            ' HelperNum must be set before RadioButton301 is checked, because the checked handler
            ' draws straight away.
            HelperNum = dsHelper.ヘルパー(0).Item("ヘルパー員番号")
            RadioButton301.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' 表示: the chosen helper's visits in the period, in the chosen view.
    ''' </summary>
    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        ' Hiding the calendar and resetting CalFlag drops any pick in progress before drawing;
        ' with no helper selected nothing is drawn.
        MonthCalendar1.Visible = False
        CalFlag = 0
        If Combo301.SelectedIndex < 0 Then Exit Sub
        ' HelperNum is refreshed from DMode here, relying on the combo index matching the helper
        ' row.
        HelperNum = dsHelper.ヘルパー(DMode).Item("ヘルパー員番号")
        If RadioButton301.Checked = True Then
            Call SetGrid()
        Else
            Call SetGridAll()
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged is raised for the button being cleared as well, so each handler draws only
    ''' when its own button is now checked, and a view switch gives one drawing.
    ''' </summary>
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
    ''' A click on the end date opens the calendar: the first day picked starts the period, the
    ''' second ends it.
    ''' </summary>
    Private Sub Mask201_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mask201.Click
        ' The calendar opens on the current start date, and CalFlag 1 makes the next pick the
        ' start.
        MonthCalendar1.SetDate(DateSerial(StartYear, StartMonth, StartDay))
        MonthCalendar1.Visible = True
        MonthCalendar1.BringToFront()
        CalFlag = 1
    End Sub

    ''' <summary>
    ''' With CalFlag 1 the pick becomes the start and the calendar stays open for the end. Otherwise
    ''' the pick is written into Mask201, whose ValueChanged handler checks it and sets the end
    ''' fields. An end picked before the start gives a period that both grid methods refuse to draw.
    ''' </summary>
    Private Sub MonthCalendar1_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        If CalFlag = 1 Then
            StartYear = e.Start.Year
            StartMonth = e.Start.Month
            StartDay = e.Start.Day
            Label4.Text = Format(e.Start, "yyyy/MM/dd")
            ' Printing stays off until the grid is redrawn for the new period.
            Button104.Enabled = False
            CalFlag = 2
        Else
            Mask201.Text = Format(e.Start, "yyyy/MM/dd")
            MonthCalendar1.Visible = False
            CalFlag = 0
        End If
    End Sub

    ''' <summary>
    ''' 印刷: the sheet shown.
    ''' </summary>
    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        ' Prints whichever sheet the last drawing made active.
        Call PrintSheet(WorkBook1.ActiveSheet)
    End Sub

    ''' <summary>
    ''' The helper and the period above the printed sheet.
    ''' </summary>
    Private Sub Sheet_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Sheet1.PrintPage, sheet2.PrintPage
        ' The header is read from the combo and the two date fields when the page prints, joined
        ' by a full-width space and a wave dash, and placed 40 units above the top margin.
        Call DrawLeftStr(e, Combo301.Text & "　" & Label4.Text & " ～ " & Mask201.Text, e.MarginBounds.Left, e.MarginBounds.Top - 40, 0, 0, 12, 0, 0)
    End Sub

    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click
        Me.Close()
    End Sub

    Private Sub Button107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button107.Click
        ' Opens the Entry13 topic of the help file named by HelpProvider1.
        System.Windows.Forms.Help.ShowHelp(New System.Windows.Forms.Control(), HelpProvider1.HelpNamespace, System.Windows.Forms.HelpNavigator.Topic, "html\Entry13.html")
    End Sub

    Private Sub Mask201_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mask201.ValueChanged
        MonthCalendar1.Visible = False
        Dim x As Integer
        Dim y4 As Integer
        Dim m2 As Integer
        Dim d2 As Integer
        CalFlag = 0
        ' The text is read as yyyy/MM/dd by position: the first four characters are the year,
        ' characters 6 and 7 the month and the last two the day. The leading "0" turns an empty
        ' part into 0 instead of failing CInt.
        y4 = CInt("0" & Microsoft.VisualBasic.Left(Mask201.Text, 4))
        m2 = CInt("0" & Microsoft.VisualBasic.Mid(Mask201.Text, 6, 2))
        d2 = CInt("0" & Microsoft.VisualBasic.Right(Mask201.Text, 2))
        x = 0
        ' A month outside 1 to 12 becomes 1 and is written back before the day is tested, so
        ' DaysInMonth below always gets a valid month.
        If m2 < 1 Or m2 > 12 Then
            m2 = 1
            Mask201.Text = Microsoft.VisualBasic.Right("0000" & y4, 4) & "/" & Microsoft.VisualBasic.Right("00" & m2, 2) & "/" & Microsoft.VisualBasic.Right("00" & d2, 2)
            x = 1
        End If
        ' The day is checked against the length of the month.
        If d2 < 1 Or d2 > 31 Or (y4 > 0 AndAlso d2 > Date.DaysInMonth(y4, m2)) Then
            ' Example: 2023/02/30 gives 30 > 28, so the text becomes 2023/02/01. The y4 > 0 test
            ' keeps DaysInMonth from being called with year 0, which it rejects.
            d2 = 1
            Mask201.Text = Microsoft.VisualBasic.Right("0000" & y4, 4) & "/" & Microsoft.VisualBasic.Right("00" & m2, 2) & "/" & Microsoft.VisualBasic.Right("00" & d2, 2)
            x = 1
        End If
        ' After a correction the end fields keep their old values and focus returns to the field.
        ' Only a date that passes both tests becomes the new end and turns printing off.
        If x = 1 Then
            Mask201.Focus()
        Else
            EndYear = y4
            EndMonth = m2
            EndDay = d2
            Button104.Enabled = False
        End If
    End Sub

    Private Sub Combo301_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo301.SelectedIndexChanged
        ' The grid is not redrawn here; the new helper takes effect at the next Button101 click.
        DMode = Combo301.SelectedIndex
        Button104.Enabled = False
    End Sub

    ''' <summary>
    ''' Draws the 06:00–22:00 view on Sheet1. Column 0 holds the date, column 1 the weekday, and
    ''' columns 2 to 65 the 64 quarter hours from 06:00 to 21:45; each day of the period gets one
    ''' row, filled with that day's visits for HelperNum.
    ''' </summary>
    Private Sub SetGrid()
        Dim col As System.Drawing.Color
        Dim uid1 As Integer
        Dim uid2 As Integer
        Dim st As String
        Dim colr As Integer
        Dim cri As String
        Dim dd As Integer
        Dim uname As String
        Dim mm As Integer
        Dim k As Integer

        Dim kazu As Long
        Dim rowuse As DataRow

        Dim sfh As Integer
        Dim sfm As Integer
        Dim efh As Integer
        Dim efm As Integer

        Dim syy As Long
        Dim x As Integer
        Dim StartDate As Date
        Dim EndDate As Date
        Dim x1 As Integer

        Dim sdt As Integer
        Dim yy As Integer
        Dim dy As Integer

        Dim pst As String

        Dim border1 As New GrapeCity.Win.ElTabelle.BorderLine(System.Drawing.Color.Black, GrapeCity.Win.ElTabelle.BorderLineStyle.Dot)

        Dim ii As Integer
        Dim jj As Integer
        Dim kk As Integer
        Dim ll As Integer
        Dim xx1 As Integer
        Dim xx2 As Integer

        ' Dates are compared as yyyymmdd numbers, e.g. 2024/03/05 gives 20240305; a start later
        ' than the end returns before any sheet or control is touched.
        syy = StartYear * 10000 + StartMonth * 100 + StartDay
        Dim syy1 As Long
        syy1 = EndYear * 10000 + EndMonth * 100 + EndDay
        If syy > syy1 Then
            Exit Sub
        End If

        RadioButton301.Visible = False
        RadioButton302.Visible = False

        '開始日セット
        StartDate = DateSerial(StartYear, StartMonth, StartDay)
        '終了日セット
        EndDate = DateSerial(EndYear, EndMonth, EndDay)

        ' The day count includes both ends: 2024/03/01 to 2024/03/31 gives kazu 30 and 31 rows.
        kazu = DateDiff(DateInterval.Day, StartDate, EndDate)
        '行の最大数を計算
        MaxMrow = kazu + 1

        Sheet1.RowHeaders.Visible = False
        Sheet1.MaxRows = kazu + 1
        ' Old tiles and names are cleared across all 66 columns of the rows in use.
        Sheet1.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, 65, kazu), GrapeCity.Win.ElTabelle.DataTransferMode.Formatted)

        If InitialFlag = True Then
            WorkBook1.Visible = True
        End If

        ' Repainting is suspended while cells are filled and resumed after the loop.
        Sheet1.Redraw = False
        ' WorkBookに、使用するシートを設定
        WorkBook1.ActiveSheet = Sheet1

        'カレンダー取得
        GetCal(StartYear, StartMonth, StartDay)

        Cursor.Current = Cursors.WaitCursor

        ' Close and help are hidden, as are the view buttons above, while drawing runs; all are
        ' shown again after the loop.
        Button106.Visible = False
        Button107.Visible = False
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = MaxMrow
        ProgressBar1.Step = 1
        ProgressBar1.Value = 0
        ProgressBar1.BringToFront()
        ProgressBar1.Visible = True

        'ヘッダー及び外枠作成


        yy = StartYear
        ' The loop steps a calendar date (yy, mm, dd) and weekday sdt along with the row index,
        ' starting from the period start and the weekday GetCal found.
        mm = StartMonth
        dd = StartDay
        sdt = StartCal
        dy = 0
        ' colr and x restart at 0 for each drawing, so colours are given out again: the first
        ' client seen in the period gets palette 0, the next new one 1, and so on.
        colr = 0
        x = 0

        For ii = 0 To MaxMrow - 1
            ll = ii
            Sheet1.Rows(ii).Height = 19
            ' Dotted left edges go before the date column and before column 2, where the time grid
            ' begins.
            Sheet1.SetBorder(New GrapeCity.Win.ElTabelle.Range(0, ii, 0, ii), New GrapeCity.Win.ElTabelle.BorderLine(System.Drawing.Color.Black, GrapeCity.Win.ElTabelle.BorderLineStyle.Dot), GrapeCity.Win.ElTabelle.Borders.OutsideLeft)
            Sheet1.SetBorder(New GrapeCity.Win.ElTabelle.Range(2, ii, 2, ii), New GrapeCity.Win.ElTabelle.BorderLine(System.Drawing.Color.Black, GrapeCity.Win.ElTabelle.BorderLineStyle.Dot), GrapeCity.Win.ElTabelle.Borders.OutsideLeft)
            '時は実線で、３０分は点線で書く


            For jj = 4 To 64 Step 4
                ' A vertical line falls every second quarter-hour column from column 4 to 64,
                ' alternating thin and hair styles; column 65 gets a dotted right edge.
                Sheet1.SetBorder(New GrapeCity.Win.ElTabelle.Range(jj, ii, jj, ii), New GrapeCity.Win.ElTabelle.BorderLine(System.Drawing.Color.Black, GrapeCity.Win.ElTabelle.BorderLineStyle.Thin), GrapeCity.Win.ElTabelle.Borders.OutsideLeft)
            Next jj
            For jj = 6 To 62 Step 4
                Sheet1.SetBorder(New GrapeCity.Win.ElTabelle.Range(jj, ii, jj, ii), New GrapeCity.Win.ElTabelle.BorderLine(System.Drawing.Color.Black, GrapeCity.Win.ElTabelle.BorderLineStyle.Hair), GrapeCity.Win.ElTabelle.Borders.OutsideLeft)
            Next jj
            Sheet1.SetBorder(New GrapeCity.Win.ElTabelle.Range(65, ii, 65, ii), New GrapeCity.Win.ElTabelle.BorderLine(System.Drawing.Color.Black, GrapeCity.Win.ElTabelle.BorderLineStyle.Dot), GrapeCity.Win.ElTabelle.Borders.OutsideRight)

            ' Month and day are padded with spaces to two characters, e.g. " 3/ 5".
            st = Microsoft.VisualBasic.Right("  " & mm, 2) & "/" & Microsoft.VisualBasic.Right("  " & dd, 2)
            Sheet1(0, ii).Value = st
            Sheet1(1, ii).Value = Youbi(sdt - 1)

            ' Sunday is red, Saturday blue and other days black; any calendar row for the date
            ' also turns the day red.
            If sdt = 1 Then
                col = System.Drawing.Color.Red
            Else
                If sdt = 7 Then
                    col = System.Drawing.Color.Blue
                Else
                    col = System.Drawing.Color.Black
                End If
            End If

            cri = "年度 = " & yy & " And 月 = " & mm & " And 日 = " & dd
            DataView2.RowFilter = cri
            If DataView2.Count <> 0 Then
                col = System.Drawing.Color.Red
            End If
            Sheet1(1, ii).ForeColor = col
            ' Visits for this date and this helper; each matching plan row becomes one tile.
            cri = "年 = " & yy & " And 月 = " & mm & " And 日 = " & dd & " And ヘルパー員番号 = " & HelperNum
            DataView1.RowFilter = cri
            uid2 = DataView1.Count
            If uid2 > 0 Then    '該当レコードのある行もスキャンしてみる
                For jj = 0 To uid2 - 1
                    ' A visit with no client is handled as client 0 and shares a single colour
                    ' entry.
                    If IsDBNull(DataView1(jj).Item("利用者番号")) = True Then
                        uid1 = 0
                    Else
                        uid1 = DataView1(jj).Item("利用者番号")
                    End If
                    ' A client not yet in ColorUser gets the next palette index x, which wraps
                    ' after 15, so the 17th distinct client in a drawing reuses colour 0.
                    If colr = 0 Then
                        ColorUser(colr) = uid1
                        ColorNumber(colr) = x
                        x = x + 1
                        If x = 16 Then
                            x = 0
                        End If
                        colr = colr + 1
                    Else
                        x1 = 0
                        For kk = 0 To colr - 1
                            If uid1 = ColorUser(kk) Then
                                x1 = 1
                                Exit For
                            End If
                        Next kk
                        If x1 = 0 Then
                            ColorUser(colr) = uid1
                            ColorNumber(colr) = x
                            x = x + 1
                            If x = 16 Then
                                x = 0
                            End If
                            colr = colr + 1
                        End If
                    End If

                    ' Times are read as HHMM strings, the first two characters being hours and the
                    ' last two minutes; a null time becomes "0000".
                    If IsDBNull(DataView1(jj).Item("開始時間")) = True Then
                        st = "0000"
                    Else
                        st = DataView1(jj).Item("開始時間")
                    End If
                    If IsDBNull(DataView1(jj).Item("終了時間")) = True Then
                        pst = "0000"
                    Else
                        pst = DataView1(jj).Item("終了時間")
                    End If

                    sfh = CInt(Microsoft.VisualBasic.Left(st, 2))
                    sfm = CInt(Microsoft.VisualBasic.Right(st, 2))
                    efh = CInt(Microsoft.VisualBasic.Left(pst, 2))
                    efm = CInt(Microsoft.VisualBasic.Right(pst, 2))
                    ' Minutes are floored to the quarter hour, e.g. 10:29 becomes 10:15; 0, 15, 30
                    ' and 45 pass unchanged.
                    If sfm > 0 And sfm < 15 Then
                        sfm = 0
                    End If
                    If sfm > 15 And sfm < 30 Then
                        sfm = 15
                    End If
                    If sfm > 30 And sfm < 45 Then
                        sfm = 30
                    End If
                    If sfm > 45 Then
                        sfm = 45
                    End If

                    If efm > 0 And efm < 15 Then
                        efm = 0
                    End If
                    If efm > 15 And efm < 30 Then
                        efm = 15
                    End If
                    If efm > 30 And efm < 45 Then
                        efm = 30
                    End If
                    If efm > 45 Then
                        efm = 45
                    End If

                    ' A visit is drawn only if it lies within 06:00 to 22:00, the last column being
                    ' 65, and does not start after it ends. A null time, read as "0000", never
                    ' passes this test.
                    If sfh > 5 And sfh < 22 And efh > 5 And (efh < 22 Or efh = 22 And efm = 0) And sfh <= efh Then
                        ' The start column is the visit's own quarter and the end column the
                        ' quarter before it ends: 09:00–10:30 gives xx1 = 3×4+0+2 = 14 and xx2 =
                        ' 4×4+2+1 = 19, six cells for an hour and a half. An end of 22:00 gives
                        ' 65.
                        xx1 = ((sfh - 6) * 4) + (sfm \ 15) + 2
                        xx2 = ((efh - 6) * 4) + (efm \ 15) + 1
                        ' The client was added to ColorUser above, so this search finds it and k
                        ' is its palette index.
                        For kk = 0 To colr - 1
                            If uid1 = ColorUser(kk) Then
                                k = ColorNumber(kk)
                                Exit For
                            End If
                        Next kk

                        ' CellBackColor colours the range just set in CellRange; a later visit
                        ' that overlaps an earlier one paints over it.
                        Sheet1.CellRange = New GrapeCity.Win.ElTabelle.Range(xx1, ll, xx2, ll)
                        Sheet1.CellBackColor = TileCol(k)

                        ' Names come from a primary-key lookup in the client table, and a number
                        ' not found leaves the tile blank. The name is written only in the first
                        ' cell of the tile.
                        rowuse = dsUser.利用者.Rows.Find(uid1)
                        If rowuse Is Nothing Then
                            uname = ""
                        Else
                            uname = rowuse("利用者名・漢字")
                        End If
                        Sheet1(xx1, ll).Value = uname
                        ' A dotted border outlines the whole tile, so neighbouring visits with the
                        ' same colour stay apart.
                        Sheet1.SetBorder(New GrapeCity.Win.ElTabelle.Range(xx1, ll, xx2, ll), border1, GrapeCity.Win.ElTabelle.Borders.All)
                    End If
                Next jj
            End If
            ' The calendar day is stepped by hand alongside the row index, to the next month after
            ' the last day of each month.
            dd = dd + 1
            ' Example: 2024/12/31 steps to 2025/01/01, and DaysInMonth also gives 29 for February
            ' of a leap year.
            If dd > Date.DaysInMonth(yy, mm) Then
                dd = 1
                mm = mm + 1
                If mm > 12 Then
                    mm = 1
                    yy = yy + 1
                End If
            End If
            ' The weekday wraps from Saturday (7) back to Sunday (1).
            sdt = sdt + 1
            If sdt > 7 Then
                sdt = 1
            End If
            dy = dy + 1
            ProgressBar1.Value = dy
        Next ii


        ' Printing comes back on only outside browse mode and only once a grid is fully drawn.
        If RunMode <> -1 Then
            Button104.Enabled = True
        End If

        ProgressBar1.Visible = False
        RadioButton301.Visible = True
        RadioButton302.Visible = True
        Button106.Visible = True
        Button107.Visible = True
        ' After the first drawing the workbook stays visible, so later drawings skip that step.
        InitialFlag = False
        Sheet1.Redraw = True

        Cursor.Current = Cursors.Default


    End Sub
    ''' <summary>
    ''' Draws the same grid as SetGrid on sheet2 over 24 hours. Columns 2 to 97 are 96 quarter hours
    ''' starting at 06:00 and running past midnight to 05:45, and every visit of the day is drawn
    ''' with no time-window test.
    ''' </summary>
    Private Sub SetGridAll()
        Dim col As System.Drawing.Color
        Dim uid1 As Integer
        Dim uid2 As Integer
        Dim st As String
        Dim colr As Integer
        Dim cri As String
        Dim dd As Integer
        Dim uname As String
        Dim mm As Integer
        Dim k As Integer

        Dim kazu As Long
        Dim rowuse As DataRow

        Dim sfh As Integer
        Dim sfm As Integer
        Dim efh As Integer
        Dim efm As Integer

        Dim syy As Long
        Dim x As Integer
        Dim StartDate As Date
        Dim EndDate As Date
        Dim x1 As Integer

        Dim sdt As Integer
        Dim yy As Integer
        Dim dy As Integer

        Dim pst As String

        Dim border1 As New GrapeCity.Win.ElTabelle.BorderLine(System.Drawing.Color.Black, GrapeCity.Win.ElTabelle.BorderLineStyle.Dot)
        Dim border2 As New GrapeCity.Win.ElTabelle.BorderLine(System.Drawing.Color.Black, GrapeCity.Win.ElTabelle.BorderLineStyle.Thin)
        Dim border3 As New GrapeCity.Win.ElTabelle.BorderLine(System.Drawing.Color.Black, GrapeCity.Win.ElTabelle.BorderLineStyle.Hair)

        Dim ii As Integer
        Dim jj As Integer
        Dim kk As Integer
        Dim ll As Integer
        Dim xx1 As Integer
        Dim xx2 As Integer

        syy = StartYear * 10000 + StartMonth * 100 + StartDay
        Dim syy1 As Long
        syy1 = EndYear * 10000 + EndMonth * 100 + EndDay
        If syy > syy1 Then
            Exit Sub
        End If

        RadioButton301.Visible = False
        RadioButton302.Visible = False

        '開始日セット
        StartDate = DateSerial(StartYear, StartMonth, StartDay)
        '終了日セット
        EndDate = DateSerial(EndYear, EndMonth, EndDay)

        kazu = DateDiff(DateInterval.Day, StartDate, EndDate)
        '行の最大数を計算
        MaxMrow = kazu + 1

        sheet2.RowHeaders.Visible = False
        sheet2.MaxRows = kazu + 1
        ' The clear covers columns 0 to 97, the full width of the 24-hour sheet.
        sheet2.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, 97, kazu), GrapeCity.Win.ElTabelle.DataTransferMode.Formatted)

        If InitialFlag = True Then
            WorkBook1.Visible = True
        End If

        sheet2.Redraw = False
        ' WorkBookに、使用するシートを設定
        WorkBook1.ActiveSheet = sheet2

        'カレンダー取得
        GetCal(StartYear, StartMonth, StartDay)

        Cursor.Current = Cursors.WaitCursor

        Button106.Visible = False
        Button107.Visible = False
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = MaxMrow
        ProgressBar1.Step = 1
        ProgressBar1.Value = 0
        ProgressBar1.BringToFront()
        ProgressBar1.Visible = True

        'ヘッダー及び外枠作成


        yy = StartYear
        mm = StartMonth
        dd = StartDay
        sdt = StartCal
        dy = 0
        colr = 0
        x = 0

        For ii = 0 To MaxMrow - 1
            ll = ii
            sheet2.Rows(ii).Height = 19
            sheet2.SetBorder(New GrapeCity.Win.ElTabelle.Range(0, ii, 0, ii), New GrapeCity.Win.ElTabelle.BorderLine(System.Drawing.Color.Black, GrapeCity.Win.ElTabelle.BorderLineStyle.Dot), GrapeCity.Win.ElTabelle.Borders.OutsideLeft)
            sheet2.SetBorder(New GrapeCity.Win.ElTabelle.Range(2, ii, 2, ii), New GrapeCity.Win.ElTabelle.BorderLine(System.Drawing.Color.Black, GrapeCity.Win.ElTabelle.BorderLineStyle.Dot), GrapeCity.Win.ElTabelle.Borders.OutsideLeft)
            '時は実線で、３０分は点線で書く

            For jj = 4 To 96 Step 4
                ' Same line pattern as SetGrid, carried on to column 96, with the dotted right
                ' edge at column 97.
                sheet2.SetBorder(New GrapeCity.Win.ElTabelle.Range(jj, ii, jj, ii), New GrapeCity.Win.ElTabelle.BorderLine(System.Drawing.Color.Black, GrapeCity.Win.ElTabelle.BorderLineStyle.Thin), GrapeCity.Win.ElTabelle.Borders.OutsideLeft)
            Next jj
            For jj = 6 To 94 Step 4
                sheet2.SetBorder(New GrapeCity.Win.ElTabelle.Range(jj, ii, jj, ii), New GrapeCity.Win.ElTabelle.BorderLine(System.Drawing.Color.Black, GrapeCity.Win.ElTabelle.BorderLineStyle.Hair), GrapeCity.Win.ElTabelle.Borders.OutsideLeft)
            Next jj
            sheet2.SetBorder(New GrapeCity.Win.ElTabelle.Range(97, ii, 97, ii), New GrapeCity.Win.ElTabelle.BorderLine(System.Drawing.Color.Black, GrapeCity.Win.ElTabelle.BorderLineStyle.Dot), GrapeCity.Win.ElTabelle.Borders.OutsideRight)


            st = Microsoft.VisualBasic.Right("  " & mm, 2) & "/" & Microsoft.VisualBasic.Right("  " & dd, 2)
            sheet2(0, ii).Value = st
            sheet2(1, ii).Value = Youbi(sdt - 1)

            If sdt = 1 Then
                col = System.Drawing.Color.Red
            Else
                If sdt = 7 Then
                    col = System.Drawing.Color.Blue
                Else
                    col = System.Drawing.Color.Black
                End If
            End If

            cri = "年度 = " & yy & " And 月 = " & mm & " And 日 = " & dd
            DataView2.RowFilter = cri
            If DataView2.Count <> 0 Then
                col = System.Drawing.Color.Red
            End If
            sheet2(1, ii).ForeColor = col
            cri = "年 = " & yy & " And 月 = " & mm & " And 日 = " & dd & " And ヘルパー員番号 = " & HelperNum
            DataView1.RowFilter = cri
            uid2 = DataView1.Count
            If uid2 > 0 Then    '該当レコードのある行もスキャンしてみる
                For jj = 0 To uid2 - 1
                    If IsDBNull(DataView1(jj).Item("利用者番号")) = True Then
                        uid1 = 0
                    Else
                        uid1 = DataView1(jj).Item("利用者番号")
                    End If
                    If colr = 0 Then
                        ColorUser(colr) = uid1
                        ColorNumber(colr) = x
                        x = x + 1
                        If x = 16 Then
                            x = 0
                        End If
                        colr = colr + 1
                    Else
                        x1 = 0
                        For kk = 0 To colr - 1
                            If uid1 = ColorUser(kk) Then
                                x1 = 1
                                Exit For
                            End If
                        Next kk
                        If x1 = 0 Then
                            ColorUser(colr) = uid1
                            ColorNumber(colr) = x
                            x = x + 1
                            If x = 16 Then
                                x = 0
                            End If
                            colr = colr + 1
                        End If
                    End If

                    If IsDBNull(DataView1(jj).Item("開始時間")) = True Then
                        st = "0000"
                    Else
                        st = DataView1(jj).Item("開始時間")
                    End If
                    If IsDBNull(DataView1(jj).Item("終了時間")) = True Then
                        pst = "0000"
                    Else
                        pst = DataView1(jj).Item("終了時間")
                    End If

                    sfh = CInt(Microsoft.VisualBasic.Left(st, 2))
                    sfm = CInt(Microsoft.VisualBasic.Right(st, 2))
                    efh = CInt(Microsoft.VisualBasic.Left(pst, 2))
                    efm = CInt(Microsoft.VisualBasic.Right(pst, 2))
                    If sfm > 0 And sfm < 15 Then
                        sfm = 0
                    End If
                    If sfm > 15 And sfm < 30 Then
                        sfm = 15
                    End If
                    If sfm > 30 And sfm < 45 Then
                        sfm = 30
                    End If
                    If sfm > 45 Then
                        sfm = 45
                    End If

                    If efm > 0 And efm < 15 Then
                        efm = 0
                    End If
                    If efm > 15 And efm < 30 Then
                        efm = 15
                    End If
                    If efm > 30 And efm < 45 Then
                        efm = 30
                    End If
                    If efm > 45 Then
                        efm = 45
                    End If

                    ' Hours before 06:00 are moved past 24, so early-morning visits fall at the
                    ' right end of the same day's row: 01:00–02:00 becomes 25–26, giving columns
                    ' (25-6)×4+0+2 = 78 to (26-6)×4+0+1 = 81.
                    If sfh < 6 Then
                        sfh = sfh + 24
                    End If
                    If efh < 6 Then
                        efh = efh + 24
                    End If

                    ' The column formulas match SetGrid's, so 21:45 is column 65 in both views,
                    ' and 22:00 begins at column 66 here.
                    xx1 = ((sfh - 6) * 4) + (sfm \ 15) + 2
                    xx2 = ((efh - 6) * 4) + (efm \ 15) + 1
                    For kk = 0 To colr - 1
                        If uid1 = ColorUser(kk) Then
                            k = ColorNumber(kk)
                            Exit For
                        End If
                    Next kk

                    sheet2.CellRange = New GrapeCity.Win.ElTabelle.Range(xx1, ll, xx2, ll)
                    sheet2.CellBackColor = TileCol(k)

                    rowuse = dsUser.利用者.Rows.Find(uid1)
                    If rowuse Is Nothing Then
                        uname = ""
                    Else
                        uname = rowuse("利用者名・漢字")
                    End If
                    sheet2(xx1, ll).Value = uname
                    sheet2.SetBorder(New GrapeCity.Win.ElTabelle.Range(xx1, ll, xx2, ll), border1, GrapeCity.Win.ElTabelle.Borders.All)
                Next jj
            End If
            dd = dd + 1
            If dd > Date.DaysInMonth(yy, mm) Then
                dd = 1
                mm = mm + 1
                If mm > 12 Then
                    mm = 1
                    yy = yy + 1
                End If
            End If
            sdt = sdt + 1
            If sdt > 7 Then
                sdt = 1
            End If
            dy = dy + 1
            ProgressBar1.Value = dy
        Next ii


        If RunMode <> -1 Then
            Button104.Enabled = True
        End If

        ProgressBar1.Visible = False
        RadioButton301.Visible = True
        RadioButton302.Visible = True
        Button106.Visible = True
        Button107.Visible = True
        InitialFlag = False
        sheet2.Redraw = True

        Cursor.Current = Cursors.Default


    End Sub
    ''' <summary>
    ''' Weekday uses VB's default numbering, 1 for Sunday to 7 for Saturday. The days-in-month call
    ''' on the Object variable is late-bound, which Option Strict Off allows, and its name is
    ''' matched without regard to case.
    ''' </summary>
    Private Sub GetCal(ByVal yy As Integer, ByVal mm As Integer, ByVal dd As Integer)
        Dim clda As Object = New System.Globalization.GregorianCalendar
        Dim dd1 As Date
        dd1 = DateSerial(yy, mm, dd)
        StartCal = Weekday(dd1)
        DayMax = clda.getdaysinMonth(yy, mm)
    End Sub

    ''' <summary>
    ''' Clicking the form or either sheet closes the calendar and resets CalFlag, so an open
    ''' two-pick sequence starts over, though a start already picked stays set.
    ''' </summary>
    Private Sub MixedControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click, Sheet1.Click, sheet2.Click
        MonthCalendar1.Visible = False
        CalFlag = 0
    End Sub

End Class
