' Builds a printed monthly calendar for one helper, showing either scheduled visits
' (CommonScheduleSW 1, rows with 予定 not 0) or recorded visits (CommonScheduleSW 2, rows with 実績
' not 0). SetArray loads that helper's month into per-day arrays of at most five entries, while
' GetCal and SetHoliday set the shared DayMax, StartCal and Holiday data. DrawTable draws the
' grid, DrawHeader the surrounding text, DrawDay the day numbers and DrawData the entries, each
' covering up to two week rows of seven columns. DrawDay depends on GetCal and SetHoliday having
' run first, and DrawData on SetArray. GetMaxPage and GetMaxRow give counts for the page and week
' layout.
Partial Public Class CarePrint12
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Number of entries stored for each day of the month, indexed by day minus one (0 to 30), and
    ''' never more than 5.
    ''' </summary>
    Private ArrayCnt() As Integer
    ''' <summary>
    ''' ArrayStart, ArrayEnd, ArrayService and ArrayName run in parallel, indexed by (day - 1, entry
    ''' 0 to 4). Only the first ArrayCnt(day) entries of a day are meaningful.
    ''' </summary>
    Private ArrayStart(,) As String
    Private ArrayEnd(,) As String
    Private ArrayService(,) As String
    Private ArrayName(,) As String
    ''' <summary>
    ''' Day numbers of holidays in the current month, filled by SetHoliday. Only the first
    ''' HolidayMax slots are read.
    ''' </summary>
    Private Holiday() As Integer
    Private HolidayMax As Integer
    ''' <summary>
    ''' Total height of the grid. DrawTable uses it for the bottom border and the length of the
    ''' vertical lines.
    ''' </summary>
    Private Yrange As Single

    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents DataView3 As System.Data.DataView
    Friend WithEvents dsUser As DraneVo.dsUser
    Friend WithEvents DataView5 As System.Data.DataView
    Friend WithEvents DataView4 As System.Data.DataView
    Friend WithEvents DataView6 As System.Data.DataView
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' Refills the per-day arrays for helper number hnum and returns how many entries were stored.
    ''' ArrayCnt must already hold at least 31 elements.
    ''' </summary>
    Private Function SetArray(ByVal hnum As Integer) As Integer

        Dim Cnt As Integer
        Dim Sen As String
        Dim k As Integer
        Dim Temp As Integer
        Dim TotalCnt As Integer
        Dim Syu_Scd As Integer
        Dim Kou_Scd As Integer
        Dim idx As Integer
        Dim row1 As DataRow
        Dim Row As Integer
        Dim i As Integer

        ' Clears the counts before every call, so data from a previously printed helper never
        ' carries over.
        For i = 0 To 30
            ArrayCnt(i) = 0
        Next i
        ArrayStart = Nothing
        ArrayEnd = Nothing
        ArrayService = Nothing
        ArrayName = Nothing

        ' Fresh 31 x 5 arrays, meaning index 0 to 30 for days and 0 to 4 for entries. Slots that
        ' never get a name stay Nothing.
        ArrayStart = New String(30, 4) {}
        ArrayEnd = New String(30, 4) {}
        ArrayService = New String(30, 4) {}
        ArrayName = New String(30, 4) {}

        Row = hnum

        ' Any CommonScheduleSW value other than 1 or 2 leaves TotalCnt at 0, so nothing is loaded
        ' and the function returns 0. Sorting by day, then user, then number fixes the order of
        ' entries within each day.
        Select Case CommonScheduleSW
            Case 1
                Sen = "年 = " & CurrentYear & " And 月 = " & NowMonth & " And ヘルパー員番号 = " & Row & " And 予定 <> 0"
                DataView3.RowFilter = Sen
                DataView3.Sort = "日 ASC, 利用者番号 ASC, 番号 ASC"
                TotalCnt = DataView3.Count
            Case 2
                Sen = "年 = " & CurrentYear & " And 月 = " & NowMonth & " And ヘルパー員番号 = " & Row & " And 実績 <> 0"
                DataView4.RowFilter = Sen
                DataView4.Sort = "日 ASC, 利用者番号 ASC, 番号 ASC"
                TotalCnt = DataView4.Count
        End Select

        If TotalCnt > 0 Then
            For i = 0 To TotalCnt - 1
                Select Case CommonScheduleSW
                    Case 1
                        ' A row with no day gets k = -1 and is skipped further down.
                        If IsDBNull(DataView3(i).Item("日")) = True Then
                            k = -1
                        Else
                            k = DataView3(i).Item("日") - 1
                        End If

                        If IsDBNull(DataView3(i).Item("種類")) = True Then
                            Syu_Scd = 0
                        Else
                            Syu_Scd = DataView3(i).Item("種類")
                        End If

                        If IsDBNull(DataView3(i).Item("項目")) = True Then
                            Kou_Scd = 0
                        Else
                            Kou_Scd = DataView3(i).Item("項目")
                        End If

                    Case 2
                        If IsDBNull(DataView4(i).Item("日")) = True Then
                            k = -1
                        Else
                            k = DataView4(i).Item("日") - 1
                        End If

                        If IsDBNull(DataView4(i).Item("種類")) = True Then
                            Syu_Scd = 0
                        Else
                            Syu_Scd = DataView4(i).Item("種類")
                        End If

                        If IsDBNull(DataView4(i).Item("項目")) = True Then
                            Kou_Scd = 0
                        Else
                            Kou_Scd = DataView4(i).Item("項目")
                        End If

                End Select

                If k <> -1 Then
                    ' Only the first five rows of a day, in sort order, are kept, because the grid
                    ' has five three-line slots per day. Later rows for that day are dropped
                    ' without notice.
                    If ArrayCnt(k) < 5 Then
                        '内容取得
                        Sen = "種類 = " & Syu_Scd & " And 項目 = " & Kou_Scd
                        ' The service text comes from the first DataView6 row matching this 種類/項目
                        ' pair. If there is no match, or the text is null, it is stored as an
                        ' empty string.
                        DataView6.RowFilter = Sen
                        idx = DataView6.Count

                        If idx > 0 Then
                            If IsDBNull(DataView6(0).Item("介護サービス内容")) = True Then
                                ArrayService(k, ArrayCnt(k)) = ""
                            Else
                                ArrayService(k, ArrayCnt(k)) = DataView6(0).Item("介護サービス内容")
                            End If
                        Else
                            ArrayService(k, ArrayCnt(k)) = ""
                        End If

                        Select Case CommonScheduleSW
                            Case 1
                                ' Null or empty times become "0000", so DrawData prints them as
                                ' 00:00.
                                If IsDBNull(DataView3(i).Item("開始時間")) = True Then
                                    ArrayStart(k, ArrayCnt(k)) = "0000"
                                ElseIf DataView3(i).Item("開始時間") = "" Then
                                    ArrayStart(k, ArrayCnt(k)) = "0000"
                                Else
                                    ArrayStart(k, ArrayCnt(k)) = DataView3(i).Item("開始時間")
                                End If

                                If IsDBNull(DataView3(i).Item("終了時間")) = True Then
                                    ArrayEnd(k, ArrayCnt(k)) = "0000"
                                ElseIf DataView3(i).Item("終了時間") = "" Then
                                    ArrayEnd(k, ArrayCnt(k)) = "0000"
                                Else
                                    ArrayEnd(k, ArrayCnt(k)) = DataView3(i).Item("終了時間")
                                End If

                                If IsDBNull(DataView3(i).Item("利用者番号")) = True Then
                                    Temp = 0
                                Else
                                    Temp = DataView3(i).Item("利用者番号")
                                End If

                            Case 2
                                If IsDBNull(DataView4(i).Item("開始時間")) = True Then
                                    ArrayStart(k, ArrayCnt(k)) = "0000"
                                ElseIf DataView4(i).Item("開始時間") = "" Then
                                    ArrayStart(k, ArrayCnt(k)) = "0000"
                                Else
                                    ArrayStart(k, ArrayCnt(k)) = DataView4(i).Item("開始時間")
                                End If

                                If IsDBNull(DataView4(i).Item("終了時間")) = True Then
                                    ArrayEnd(k, ArrayCnt(k)) = "0000"
                                ElseIf DataView4(i).Item("終了時間") = "" Then
                                    ArrayEnd(k, ArrayCnt(k)) = "0000"
                                Else
                                    ArrayEnd(k, ArrayCnt(k)) = DataView4(i).Item("終了時間")
                                End If

                                If IsDBNull(DataView4(i).Item("利用者番号")) = True Then
                                    Temp = 0
                                Else
                                    Temp = DataView4(i).Item("利用者番号")
                                End If
                        End Select

                        ' A user number of 0 leaves the name slot as Nothing. DrawData then prints
                        ' it as blanks.
                        If Temp <> 0 Then
                            ' Rows.Find searches by the primary key of the 利用者 table. An unknown
                            ' number gives an empty name.
                            row1 = dsUser.利用者.Rows.Find(Temp)
                            If row1 Is Nothing = False Then
                                ArrayName(k, ArrayCnt(k)) = row1.Item("利用者名・漢字")
                            Else
                                ArrayName(k, ArrayCnt(k)) = ""
                            End If
                        End If
                        ArrayCnt(k) += 1
                    End If
                End If
            Next i
        End If

        ' The returned total counts only stored entries. For example, seven rows on one day add 5,
        ' not 7.
        Cnt = 0
        For i = 0 To 30
            Cnt = Cnt + ArrayCnt(i)
        Next i

        Return (Cnt)

    End Function

    ''' <summary>
    ''' Draws the empty grid at (x, y): a shaded weekday band, a day-number row and five three-line
    ''' entry slots for each of two weeks, in seven columns 34 wide. The title and the weekday names
    ''' are drawn above and inside it.
    ''' </summary>
    Private Sub DrawTable(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single)

        Dim MS As SizeF = New SizeF()
        Dim pn As Drawing.Pen
        Dim p2 As Drawing.Pen
        Dim x1 As Single
        Dim x2 As Single
        Dim y1 As Single
        Dim y2 As Single
        Dim d1 As Drawing.Font
        Dim d2 As Drawing.Font
        Dim b1 As Drawing.SolidBrush
        Dim b2 As Drawing.SolidBrush
        Dim b3 As Drawing.SolidBrush
        Dim b4 As Drawing.SolidBrush
        Dim msx As String
        Dim i As Integer
        Dim youbicode As Integer

        pn = New Drawing.Pen(Color.Black, 0.1!)
        p2 = New Drawing.Pen(Color.Black, 0.3!)
        b1 = New Drawing.SolidBrush(Color.Black)
        b2 = New Drawing.SolidBrush(Color.Gainsboro)
        b3 = New Drawing.SolidBrush(Color.Red)
        b4 = New Drawing.SolidBrush(Color.Blue)
        d1 = New Drawing.Font("MS UI Gothic", 10)
        d2 = New Drawing.Font("MS UI Gothic", 16)

        pn.DashStyle = Drawing2D.DashStyle.Solid
        p2.DashStyle = Drawing2D.DashStyle.Solid

        x1 = x
        y1 = y
        x2 = Xrange
        y2 = Ystep
        ' The grey band is one Ystep tall and holds the weekday names.
        e.Graphics.FillRectangle(b2, x1, y1, x2, y2)

        x2 = x1 + Xrange
        y1 = y + Ystep
        y2 = y1
        e.Graphics.DrawLine(p2, x1, y1, x2, y2)

        y1 = y + Ystep * 2
        y2 = y1
        e.Graphics.DrawLine(p2, x1, y1, x2, y2)

        ' Thin separators every three Ystep rows split the first week's five entry slots, which
        ' start two rows below the top.
        For i = 1 To 4
            y1 = y + i * Ystep * 3 + Ystep * 2
            y2 = y1
            e.Graphics.DrawLine(pn, x1, y1, x2, y2)
        Next i

        ' The bold lines at the fixed offsets 82.8 and 78.2 do not follow Ystep. DrawDay and
        ' DrawData place the second week's text at 17 and 18 Ystep, so changing Ystep moves that
        ' text but not these lines.
        y1 = y + 82.8!
        y2 = y1
        e.Graphics.DrawLine(p2, x1, y1, x2, y2)

        For i = 1 To 4
            y1 = y + i * Ystep * 3 + 82.8!
            y2 = y1
            e.Graphics.DrawLine(pn, x1, y1, x2, y2)
        Next i

        y1 = y
        y2 = y1
        e.Graphics.DrawLine(p2, x1, y1, x2, y2)

        y1 = y + 78.2!
        y2 = y1
        e.Graphics.DrawLine(p2, x1, y1, x2, y2)

        y1 = y + Yrange
        y2 = y1
        e.Graphics.DrawLine(p2, x1, y1, x2, y2)

        y1 = y
        y2 = y1 + Yrange

        ' Inner column lines sit at every multiple of 34, matching the column width that DrawDay
        ' and DrawData use.
        For i = 1 To 6
            x1 = x + (i * 34)
            x2 = x1
            e.Graphics.DrawLine(pn, x1, y1, x2, y2)
        Next i

        x1 = x
        x2 = x1
        e.Graphics.DrawLine(p2, x1, y1, x2, y2)

        x1 = x + Xrange
        x2 = x1
        e.Graphics.DrawLine(p2, x1, y1, x2, y2)

        '月度表記
        Select Case CommonScheduleSW
            Case 1
                msx = NowMonth & "月度・ヘルパー員月間予定表"
            Case 2
                msx = NowMonth & "月度・ヘルパー員月間実績表"
        End Select

        ' The title is measured at the origin first so it can be centred over the width Xrange, 15
        ' units above the grid.
        MS = TextPath(e.Graphics, msx, d2, 0, 0).GetBounds().Size
        x1 = x + (Xrange / 2) - (MS.Width / 2)
        y1 = y - 15
        e.Graphics.FillPath(b1, TextPath(e.Graphics, msx, d2, x1, y1))

        '曜日表記
        For i = 0 To 6
            ' Each weekday name is centred at x + i*34 + 17. Column 0 is drawn red and column 6
            ' blue, and the rest are black.
            msx = Youbi(i)
            MS = TextPath(e.Graphics, msx, d1, 0, 0).GetBounds().Size
            x1 = x + (i * 34) + 17 - (MS.Width / 2)
            y1 = y + 0.4!
            youbicode = i
            Select Case youbicode
                Case 0
                    e.Graphics.FillPath(b3, TextPath(e.Graphics, msx, d1, x1, y1))
                Case 6
                    e.Graphics.FillPath(b4, TextPath(e.Graphics, msx, d1, x1, y1))
                Case Else
                    e.Graphics.FillPath(b1, TextPath(e.Graphics, msx, d1, x1, y1))
            End Select
        Next i

    End Sub

    ''' <summary>
    ''' Prints the helper name top left, the date from MakeYear/MakeMonth/MakeDay top right, and
    ''' "page pg / pm" at 35 Ystep below the top, right-aligned to the grid edge.
    ''' </summary>
    Private Sub DrawHeader(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single, ByVal hname As String, ByVal pg As Integer, ByVal pm As Integer)

        Dim msx As String
        Dim Wdth As Single = 0
        Dim Adjust As Integer = 0
        Dim X1 As Single
        Dim Y1 As Single
        Dim H As Integer

        msx = "ヘルパー員：" & hname
        X1 = x
        Y1 = y - 9
        H = 11
        Call DrawLeftStr(e, msx, X1, Y1, 4, Wdth, H, Adjust, 0)

        msx = MakeYear & "年 " & MakeMonth & "月 " & MakeDay & "日"
        X1 = x + Xrange
        Y1 = y - 7
        H = 10
        Call DrawRightStr(e, msx, X1, Y1, 5, Wdth, H, Adjust, 0)

        msx = "ページ  " & pg & " / " & pm
        Y1 = y + (Ystep * 35)
        Call DrawRightStr(e, msx, X1, Y1, 10, Wdth, H, Adjust, 0)


    End Sub

    ''' <summary>
    ''' Writes day numbers starting with day st in column px, filling to column 7. When rn is 2 it
    ''' continues with a second week row of seven columns.
    ''' </summary>
    Private Sub DrawDay(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single, ByVal st As Integer, ByVal px As Integer, ByVal rn As Integer)

        Dim sx As String
        Dim H As Integer = 10
        Dim X1 As Single
        Dim Y1 As Single
        Dim W1 As Single
        Dim X2 As Single
        Dim Y2 As Single
        Dim euq As Integer
        Dim i As Integer
        Dim k As Integer
        Dim Day As Integer = st
        Dim Adjust As Integer

        Y1 = y + Ystep
        W1 = 0
        X2 = 34
        Y2 = Ystep

        ' Example: a month whose 1st falls on Wednesday gives px = 4 and st = 1, so days 1 to 4
        ' fill columns 4 to 7. With rn = 2, days 5 to 11 fill the second row.
        i = px
        Do Until i > 7
            If Day <= DayMax Then
                sx = Day
                X1 = x + ((i - 1) * X2)
                euq = 0
                ' A holiday forces euq to 1, so it takes the same Adjust as the first column even
                ' on a Saturday.
                If HolidayMax > 0 Then
                    For k = 0 To HolidayMax - 1
                        If Day = Holiday(k) Then
                            euq = 1
                            Exit For
                        End If
                    Next k
                End If
                If euq = 0 Then euq = i

                ' Adjust is 2 for the first column or a holiday, 1 for column 7, and 0 otherwise.
                ' DrawMidStr receives it as a style argument.
                Select Case euq
                    Case 1
                        Adjust = 2
                    Case 7
                        Adjust = 1
                    Case Else
                        Adjust = 0
                End Select

                Call DrawMidStr(e, sx, X1, Y1, W1, X2, Y2, H, Adjust, 0)

            End If
            ' Day still advances past DayMax, so the blank cells after the month's end keep their
            ' column positions.
            Day = Day + 1
            i += 1
        Loop

        ' The second week's numbers go at 17 Ystep, the row that DrawTable brackets with its
        ' fixed-offset lines.
        If rn = 2 Then
            Y1 = y + (Ystep * 17)
            For i = 1 To 7
                If Day <= DayMax Then

                    sx = Day
                    X1 = x + ((i - 1) * X2)
                    euq = 0
                    If HolidayMax > 0 Then
                        For k = 0 To HolidayMax - 1
                            If Day = Holiday(k) Then
                                euq = 1
                                Exit For
                            End If
                        Next k
                    End If
                    If euq = 0 Then euq = i
                    Select Case euq
                        Case 1
                            Adjust = 2
                        Case 7
                            Adjust = 1
                        Case Else
                            Adjust = 0
                    End Select

                    Call DrawMidStr(e, sx, X1, Y1, W1, X2, Y2, H, Adjust, 0)

                End If
                Day = Day + 1
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Prints the stored entries for the same day range and columns as DrawDay. It takes the same
    ''' st, px and rn arguments, so both fill the same cells.
    ''' </summary>
    Private Sub DrawData(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single, ByVal st As Integer, ByVal px As Integer, ByVal rn As Integer)

        Dim H As Integer = 9
        Dim X1 As Single
        Dim Y1 As Single
        Dim W1 As Single
        Dim X2 As Single
        Dim Y2 As Single
        Dim Adjust As Integer
        Dim i As Integer
        Dim j As Integer
        Dim Day As Integer = st
        Dim S1 As String
        Dim S2 As String
        Dim S3 As String

        Y1 = y + (Ystep * 2)
        X2 = 34
        Y2 = Ystep

        i = px
        Do Until i > 7
            If Day <= DayMax Then

                ' Day - 1 converts the 1-based day into the array index that SetArray used.
                If ArrayCnt(Day - 1) <> 0 Then
                    For j = 0 To ArrayCnt(Day - 1) - 1

                        ' Times are expected as four characters HHMM, and the first and last two
                        ' characters are joined with a colon. For example, "0930" and "1100"
                        ' become "09:30 ～ 11:00".
                        S1 = Strings.Left(ArrayStart(Day - 1, j), 2) & ":" & Strings.Right(ArrayStart(Day - 1, j), 2)
                        S2 = Strings.Left(ArrayEnd(Day - 1, j), 2) & ":" & Strings.Right(ArrayEnd(Day - 1, j), 2)
                        S1 = S1 & " ～ " & S2
                        ' Padding with nine full-width spaces and cutting to nine characters gives
                        ' every service and name exactly nine characters. For example, a
                        ' two-character name becomes the name followed by seven spaces.
                        S2 = Strings.Left(ArrayService(Day - 1, j) & "　　　　　　　　　", 9)
                        S3 = Strings.Left(ArrayName(Day - 1, j) & "　　　　　　　　　", 9)
                        X1 = x + ((i - 1) * X2)
                        ' Entry j fills three Ystep rows: the time range, then the service, then
                        ' the user name, starting at 2 + 3j rows below the top.
                        Y1 = y + (j * (Ystep * 3)) + (Ystep * 2)
                        W1 = 0
                        Call DrawMidStr(e, S1, X1, Y1, W1, X2, Y2, H, Adjust, 0)

                        Y1 = y + (j * (Ystep * 3)) + (Ystep * 3)
                        W1 = 1
                        Call DrawLeftStr(e, S2, X1, Y1, W1, Y2, H, Adjust, 0)

                        Y1 = y + (j * (Ystep * 3)) + (Ystep * 4)
                        Call DrawLeftStr(e, S3, X1, Y1, W1, Y2, H, Adjust, 0)

                    Next j
                End If
            End If
            Day = Day + 1
            i += 1
        Loop

        ' The second week uses the same layout moved down to 18 Ystep, just below its day-number
        ' row at 17.
        If rn = 2 Then
            Y1 = y + (Ystep * 18)

            For i = 1 To 7
                If Day <= DayMax Then

                    If ArrayCnt(Day - 1) <> 0 Then
                        For j = 0 To ArrayCnt(Day - 1) - 1


                            S1 = Strings.Left(ArrayStart(Day - 1, j), 2) & ":" & Strings.Right(ArrayStart(Day - 1, j), 2)
                            S2 = Strings.Left(ArrayEnd(Day - 1, j), 2) & ":" & Strings.Right(ArrayEnd(Day - 1, j), 2)
                            S1 = S1 & " ～ " & S2
                            S2 = Strings.Left(ArrayService(Day - 1, j) & "　　　　　　　　　", 9)
                            S3 = Strings.Left(ArrayName(Day - 1, j) & "　　　　　　　　　", 9)
                            X1 = x + ((i - 1) * X2)
                            Y1 = y + (j * (Ystep * 3)) + (Ystep * 18)
                            W1 = 0
                            Call DrawMidStr(e, S1, X1, Y1, W1, X2, Y2, H, Adjust, 0)

                            Y1 = y + (j * (Ystep * 3)) + (Ystep * 19)
                            W1 = 1
                            Call DrawLeftStr(e, S2, X1, Y1, W1, Y2, H, Adjust, 0)

                            Y1 = y + (j * (Ystep * 3)) + (Ystep * 20)
                            Call DrawLeftStr(e, S3, X1, Y1, W1, Y2, H, Adjust, 0)

                        Next j
                    End If
                End If
                Day = Day + 1
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Returns the number of calendar weeks in the month minus 4, as 0, 1 or 2, worked out from the
    ''' weekday of the 1st (StartCal, 1 = Sunday) and DayMax.
    ''' </summary>
    Private Function GetMaxRow(ByVal yy As Integer, ByVal mm As Integer) As Integer

        Dim Ret As Integer

        Call GetCal(yy, mm)

        ' Example: StartCal 7 (Saturday) with 30 days needs 6 + 30 = 36 cells, which is six weeks,
        ' so the result is 2. With 29 days it needs 35 cells, which is five weeks, so the result
        ' is 1.
        Select Case StartCal
            Case 1
                If DayMax > 28 Then
                    Ret = 1
                Else
                    Ret = 0
                End If
            Case 2, 3, 4, 5
                Ret = 1
            Case 6
                If DayMax > 30 Then
                    Ret = 2
                Else
                    Ret = 1
                End If
            Case 7
                If DayMax > 29 Then
                    Ret = 2
                Else
                    Ret = 1
                End If
        End Select

        Return (Ret)

    End Function

    ''' <summary>
    ''' Counts the helpers in DataView1 rows st to en that have at least one matching schedule or
    ''' result row this month, and shows progress while it counts.
    ''' </summary>
    Private Function GetMaxPage(ByVal yy As Integer, ByVal mm As Integer, ByVal st As Integer, ByVal en As Integer) As Integer

        Dim Ret As Integer
        Dim i As Integer
        Dim S As String
        Dim TotalCnt As Integer
        Dim Row As Integer

        ' An empty helper list returns 0 before the progress bar is shown.
        TotalCnt = DataView1.Count

        If TotalCnt = 0 Then
            Return (0)
        End If

        ProgressBar1.Minimum = 0
        ' The bar runs from 0 to the number of rows examined, and goes up by one for each helper.
        ProgressBar1.Maximum = (en - st) + 1
        ProgressBar1.Step = 1
        ProgressBar1.Value = 0
        ProgressBar1.BringToFront()
        ProgressBar1.Visible = True

        Ret = 0

        ' i indexes DataView1 directly, so st and en must be valid row indexes in its current
        ' order.
        For i = st To en
            If IsDBNull(DataView1(i).Item("ヘルパー員番号")) = True Then
                Row = 0
            Else
                Row = DataView1(i).Item("ヘルパー員番号")
            End If

            If Row <> 0 Then
                Select Case CommonScheduleSW
                    Case 1
                        S = "年 = " & CurrentYear & " And 月 = " & NowMonth & " And ヘルパー員番号 = " & Row & " And 予定 <> 0"
                        ' This overwrites the DataView3/DataView4 filter. SetArray sets it again
                        ' for the helper it loads, so calling order does not matter between them.
                        DataView3.RowFilter = S
                        TotalCnt = DataView3.Count
                    Case 2
                        S = "年 = " & CurrentYear & " And 月 = " & NowMonth & " And ヘルパー員番号 = " & Row & " And 実績 <> 0"
                        DataView4.RowFilter = S
                        TotalCnt = DataView4.Count
                End Select
                If TotalCnt > 0 Then Ret = Ret + 1
            End If
            ProgressBar1.Value = (i - st) + 1
        Next i

        ProgressBar1.Visible = False

        Return (Ret)


    End Function

    ''' <summary>
    ''' Sets the shared StartCal and DayMax used by GetMaxRow, DrawDay and DrawData.
    ''' </summary>
    Private Sub GetCal(ByVal yy As Integer, ByVal mm As Integer)

        Dim gw As Object
        Dim d1 As DateTime

        gw = New System.Globalization.GregorianCalendar()
        d1 = DateSerial(yy, mm, 1)
        ' Weekday with vbSunday numbers Sunday as 1 through Saturday as 7.
        StartCal = Weekday(d1, vbSunday)
        ' The day count is taken from the shared CurrentYear and NowMonth, not from yy and mm.
        DayMax = gw.getdaysinMonth(CurrentYear, NowMonth)

    End Sub

    ''' <summary>
    ''' Loads this month's holiday day numbers from DataView5, filtered on 年度 and 月, into Holiday
    ''' and sets HolidayMax to the row count.
    ''' </summary>
    Private Sub SetHoliday(ByVal yy As Integer, ByVal mm As Integer)

        Dim S As String
        Dim k As Integer

        S = "年度 = " & CurrentYear & " And 月 = " & NowMonth
        DataView5.RowFilter = S
        HolidayMax = DataView5.Count

        If HolidayMax > 0 Then
            For k = 0 To HolidayMax - 1
                ' A row with a null day leaves its Holiday slot unchanged but still counts toward
                ' HolidayMax. Holiday must have room for HolidayMax entries.
                If IsDBNull(DataView5(k).Item("日")) = False Then
                    Holiday(k) = DataView5(k).Item("日")
                End If
            Next k
        End If

    End Sub

    ''' <summary>
    ''' Enter in any of these input controls moves focus forward in tab order, wrapping at the end,
    ''' instead of typing a carriage return.
    ''' </summary>
    Private Sub MixedControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Combo101.KeyPress, ComboBox103.KeyPress, ComboBox105.KeyPress, Number106.KeyPress, Number107.KeyPress

        If e.KeyChar = vbCr Then
            e.Handled = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If

    End Sub

    ''' <summary>
    ''' Checks menu item n, from 1 to 7, after clearing all seven. Any other n leaves every item
    ''' unchecked.
    ''' </summary>
    Private Sub SetMenuItem(ByVal n As Integer)

        MenuItem1.Checked = False
        MenuItem2.Checked = False
        MenuItem3.Checked = False
        MenuItem4.Checked = False
        MenuItem5.Checked = False
        MenuItem6.Checked = False
        MenuItem7.Checked = False

        Select Case n
            Case 1
                MenuItem1.Checked = True
            Case 2
                MenuItem2.Checked = True
            Case 3
                MenuItem3.Checked = True
            Case 4
                MenuItem4.Checked = True
            Case 5
                MenuItem5.Checked = True
            Case 6
                MenuItem6.Checked = True
            Case 7
                MenuItem7.Checked = True
        End Select

    End Sub

End Class
