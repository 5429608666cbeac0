' Prints a monthly staff work-schedule sheet for a home-visit care office and handles small form
' chores. DrawHeader draws the grid and the heading text, and DrawData fills one staff row from
' the PrintShokushu, PrintKeitai, PrintName, PrintShikaku and PrintArr tables. Both rely on
' StartCal and DayMax, which GetCal sets, so GetCal must run before any page is drawn. Ystep,
' Xrange and YLineMax are shared layout values that keep the header's grid lines and each row's
' text on the same positions.
Option Strict Off
Option Explicit On
Partial Public Class CarePrint11
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Draws the fixed part of one page at origin (x, y): the service/office box, the outer frame,
    ''' the header rows, the vertical column lines, the day dividers and the labels, including day
    ''' numbers and weekday names for the current month.
    ''' </summary>
    Private Sub DrawHeader(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single)
        Dim aPen As New System.Drawing.Pen(System.Drawing.Color.Black, 0.1)
        Dim bPen As New System.Drawing.Pen(System.Drawing.Color.Black, 0.3)
        Dim cPen As New System.Drawing.Pen(System.Drawing.Color.Black, 0.05)
        Dim x1 As Single
        Dim y1 As Single
        Dim x2 As Single
        Dim y2 As Single
        Dim Lcnt As Integer
        Dim i, j As Integer
        Dim s As String
        Dim wFontSize As Integer
        Dim wLength As Single
        Dim wHeight As Single
        Dim FontHeight As Single
        Dim KeiKaku As Single
        Dim wPhase() As Single
        Dim wPhase2() As Single

        ' The dotted pen uses one dash pattern for preview and another for the printer, because
        ' the same pattern can look different on screen and on paper.
        If PreviewFlag Then
            ReDim wPhase(1)
            wPhase(0) = 4
            wPhase(1) = 4
            'UPGRADE_WARNING: Couldn't resolve default property of object cPen.DashPattern. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
            cPen.DashPattern = wPhase
        Else
            ReDim wPhase2(1)
            wPhase2(0) = 1
            wPhase2(1) = 1
            'UPGRADE_WARNING: Couldn't resolve default property of object cPen.DashPattern. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
            cPen.DashPattern = wPhase2
        End If
        'UPGRADE_WARNING: Couldn't resolve default property of object aPen.DashStyle. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        aPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        'UPGRADE_WARNING: Couldn't resolve default property of object bPen.DashStyle. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
        bPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid

        '印刷
        x1 = x + 205
        y1 = y
        wLength = 68
        wHeight = 30 / 3
        ' Top-right box, 68 wide and 10 high. The line at y+5 splits it into two rows, and the
        ' line at x+230 separates each row's label from its value.
        e.Graphics.DrawRectangle(bPen, x1, y1, wLength, wHeight)
        x2 = x + Xrange
        y1 = y + 5
        y2 = y1
        e.Graphics.DrawLine(aPen, x1, y1, x2, y2)
        x1 = x + 230
        x2 = x1
        y1 = y
        y2 = y + 10
        e.Graphics.DrawLine(aPen, x1, y1, x2, y2)
        ' Outer frame from y+14 to y+185. Every vertical line below uses this same span.
        x1 = x
        y1 = y + 14
        wLength = Xrange
        wHeight = 171
        e.Graphics.DrawRectangle(bPen, x1, y1, wLength, wHeight)
        x1 = x + 77
        x2 = x + 232
        y1 = y + 19
        y2 = y1
        e.Graphics.DrawLine(aPen, x1, y1, x2, y2)
        x2 = x + 232
        y1 = y + 24
        y2 = y1
        e.Graphics.DrawLine(aPen, x1, y1, x2, y2)
        x1 = x
        x2 = x + Xrange
        y1 = y + 29
        y2 = y1
        e.Graphics.DrawLine(bPen, x1, y1, x2, y2)
        ' Twenty-five row lines start at y+35 and are spaced Ystep apart. DrawData places its text
        ' against these rows.
        For i = 0 To 24
            y1 = y + i * Ystep + 35
            y2 = y1
            e.Graphics.DrawLine(aPen, x1, y1, x2, y2)
        Next i
        y1 = y + 14
        y2 = y1 + 171
        x1 = x + 27
        x2 = x1
        e.Graphics.DrawLine(aPen, x1, y1, x2, y2)
        ' For i = 0 to 2 this draws lines at x+35, x+56 and x+77, closing the name and
        ' qualification columns. The loop below puts week boundaries at x+112, 147, 182 and 217.
        For i = 0 To 2
            x1 = x + i * 21 + 35
            x2 = x1
            e.Graphics.DrawLine(aPen, x1, y1, x2, y2)
        Next i
        For i = 0 To 3
            x1 = x + i * 35 + 112
            x2 = x1
            e.Graphics.DrawLine(aPen, x1, y1, x2, y2)
        Next i
        x1 = x + 232
        x2 = x1
        e.Graphics.DrawLine(aPen, x1, y1, x2, y2)
        x1 = x + 252
        x2 = x1
        e.Graphics.DrawLine(aPen, x1, y1, x2, y2)
        ' Dotted day dividers start below the week-label row at y+19. Each 35-wide week holds
        ' seven 5-wide day cells, so six dividers per week are enough, e.g. 82, 87 … 107 inside
        ' 77–112.
        y1 = y + 19
        For i = 0 To 5
            x1 = x + i * 5 + 82
            x2 = x1
            e.Graphics.DrawLine(cPen, x1, y1, x2, y2)
            x1 = x + i * 5 + 117
            x2 = x1
            e.Graphics.DrawLine(cPen, x1, y1, x2, y2)
            x1 = x + i * 5 + 152
            x2 = x1
            e.Graphics.DrawLine(cPen, x1, y1, x2, y2)
            x1 = x + i * 5 + 187
            x2 = x1
            e.Graphics.DrawLine(cPen, x1, y1, x2, y2)
        Next i
        ' Week five spans x+217 to x+232, which is only three day cells. Two dividers at 222 and
        ' 227 bring the grid to 31 days in all.
        For i = 0 To 1
            x1 = x + i * 5 + 222
            x2 = x1
            e.Graphics.DrawLine(cPen, x1, y1, x2, y2)
        Next i

        Lcnt = 0
        ' The year is shown in the Heisei era numbering, which is why 1988 is subtracted from
        ' CurrentYear.
        s = "従業員の勤務の体制及び勤務形態一覧表（平成" & CurrentYear - 1988 & "年" & NowMonth & "月分）"
        KeiKaku = 0
        FontHeight = 0
        wFontSize = 13
        x1 = x
        y1 = y + 4
        Call DrawLeftStr(e, s, x1, y1, KeiKaku, FontHeight, wFontSize, Lcnt, 0)

        ' Column headings are centred within the width given in wLength and the height given in
        ' FontHeight. These values are reset before each group of calls because later calls reuse
        ' them.
        KeiKaku = 0
        wFontSize = 9
        x1 = x + 205
        s = "サービスの種類"
        y1 = y
        wLength = 25
        FontHeight = 5
        Call DrawMidStr(e, s, x1, y1, KeiKaku, wLength, FontHeight, wFontSize, Lcnt, 0)

        s = "事　業　所　名"
        y1 = y + 5
        Call DrawMidStr(e, s, x1, y1, KeiKaku, wLength, FontHeight, wFontSize, Lcnt, 0)
        y1 = y + 14
        wLength = 27
        FontHeight = 15
        s = "職　種"
        x1 = x
        Call DrawMidStr(e, s, x1, y1, KeiKaku, wLength, FontHeight, wFontSize, Lcnt, 0)
        s = "氏　名"
        x1 = x + 35
        wLength = 21
        Call DrawMidStr(e, s, x1, y1, KeiKaku, wLength, FontHeight, wFontSize, Lcnt, 0)
        s = "資　格"
        x1 = x + 56
        Call DrawMidStr(e, s, x1, y1, KeiKaku, wLength, FontHeight, wFontSize, Lcnt, 0)
        s = "合　計"
        x1 = x + 232
        wLength = 20
        Call DrawMidStr(e, s, x1, y1, KeiKaku, wLength, FontHeight, wFontSize, Lcnt, 0)
        s = "備　考"
        x1 = x + 252
        wLength = 21
        Call DrawMidStr(e, s, x1, y1, KeiKaku, wLength, FontHeight, wFontSize, Lcnt, 0)
        ' The work-form heading is split over two lines because its column is only 8 wide.
        s = "勤務"
        x1 = x + 27
        y1 = y + 17
        wLength = 8
        FontHeight = 0
        Call DrawMidStr(e, s, x1, y1, KeiKaku, wLength, FontHeight, wFontSize, Lcnt, 0)
        s = "形態"
        y1 = y + 23
        Call DrawMidStr(e, s, x1, y1, KeiKaku, wLength, FontHeight, wFontSize, Lcnt, 0)
        '事業所名
        s = "訪問介護"
        x1 = x + 230
        y1 = y
        KeiKaku = 2
        FontHeight = 5
        Call DrawLeftStr(e, s, x1, y1, KeiKaku, FontHeight, wFontSize, Lcnt, 0)
        ' The office name is cut to 11 characters so it fits the value cell between x+230 and
        ' x+273.
        s = KaishaName
        If Len(s) > 11 Then
            s = Microsoft.VisualBasic.Left(s, 11)
        End If
        y1 = y + 5
        Call DrawLeftStr(e, s, x1, y1, KeiKaku, FontHeight, wFontSize, Lcnt, 0)
        KeiKaku = 0
        wLength = 35
        FontHeight = 5
        y1 = y + 14
        For i = 0 To 3
            s = "第　" & CStr(i + 1) & "　週"
            x1 = x + i * 35 + 77
            Call DrawMidStr(e, s, x1, y1, KeiKaku, wLength, FontHeight, wFontSize, Lcnt, 0)
        Next i
        s = "第5週"
        x1 = x + 217
        wLength = 15
        Call DrawMidStr(e, s, x1, y1, KeiKaku, wLength, FontHeight, wFontSize, Lcnt, 0)
        y1 = y + 19
        wLength = 5
        ' Day numbers run 1..DayMax, each centred in its 5-wide cell at x+77+5i. In shorter months
        ' the last cells stay empty.
        For i = 0 To DayMax - 1
            s = CStr(i + 1)
            x1 = x + i * 5 + 77
            Call DrawMidStr(e, s, x1, y1, KeiKaku, wLength, FontHeight, wFontSize, Lcnt, 0)
        Next i
        ' Weekday() returns 1 for Sunday, so StartCal-1 is a 0-based index into Youbi, wrapping
        ' after 6. For example, StartCal = 4 gives the order 3, 4, 5, 6, 0, 1 …
        j = StartCal - 1
        y1 = y + 24
        For i = 0 To DayMax - 1
            s = Youbi(j)
            x1 = x + i * 5 + 77
            Call DrawMidStr(e, s, x1, y1, KeiKaku, wLength, FontHeight, wFontSize, Lcnt, 0)
            j = j + 1
            If j = 7 Then j = 0
        Next i
        ' The pens are GDI resources and are released once per page.
        aPen.Dispose()
        bPen.Dispose()
        cPen.Dispose()
    End Sub
    ''' <summary>
    ''' Draws staff row Lcnt on the current page using the column positions from DrawHeader. Lcnt is
    ''' the row's overall index, and the page row is derived from it.
    ''' </summary>
    Private Sub DrawData(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single, ByVal Lcnt As Integer)
        Dim i As Integer
        Dim CellCnt As Integer
        Dim wBuf As String
        Dim wFontSize As Integer
        Dim FontHeight As Single
        Dim KeiKaku As Single
        Dim wLength As Single
        Dim x1 As Single
        Dim y1 As Single
        ' Lcnt Mod YLineMax gives the row within the page. For example, with a YLineMax of 25,
        ' Lcnt 30 lands on row 5. Its band starts below the header edge at y+29, shifted by
        ' i*Ystep.
        i = Lcnt Mod YLineMax
        CellCnt = 0
        wFontSize = 9
        wBuf = PrintShokushu(Lcnt)
        ' Job type is cut to 8 characters to fit the 27-wide column.
        If Len(wBuf) > 8 Then
            wBuf = Microsoft.VisualBasic.Left(wBuf, 8)
        End If
        x1 = x
        y1 = y + i * Ystep + 29
        KeiKaku = 0.2
        wLength = 27
        FontHeight = Ystep
        Call DrawLeftStr(e, wBuf, x1, y1, KeiKaku, FontHeight, wFontSize, CellCnt, 0)
        wBuf = PrintKeitai(Lcnt)
        x1 = x + 27
        KeiKaku = 0
        wLength = 8
        Call DrawMidStr(e, wBuf, x1, y1, KeiKaku, wLength, FontHeight, wFontSize, CellCnt, 0)
        wBuf = PrintName(Lcnt)
        x1 = x + 35
        ' The final row (wHelperCount-1) has its name centred, while other names are left-aligned
        ' with a 0.2 offset. The qualification below reuses whichever KeiKaku this branch left.
        If Lcnt = wHelperCount - 1 Then
            KeiKaku = 0
            wLength = 21
            Call DrawMidStr(e, wBuf, x1, y1, KeiKaku, wLength, FontHeight, wFontSize, CellCnt, 0)
        Else
            KeiKaku = 0.2
            Call DrawLeftStr(e, wBuf, x1, y1, KeiKaku, FontHeight, wFontSize, CellCnt, 0)
        End If
        wBuf = PrintShikaku(Lcnt)
        x1 = x + 56
        Call DrawLeftStr(e, wBuf, x1, y1, KeiKaku, FontHeight, wFontSize, CellCnt, 0)
        wFontSize = 8
        KeiKaku = 0
        ' Zero values leave the day cell blank. Non-zero values are formatted with one decimal and
        ' positioned at x+82+5i, the right edge of day i's cell.
        For i = 0 To DayMax - 1
            If PrintArr(Lcnt, i) <> 0 Then
                wBuf = Format(PrintArr(Lcnt, i), "0.0")
                x1 = x + i * 5 + 82
                Call DrawRightStr(e, wBuf, x1, y1, KeiKaku, FontHeight, wFontSize, CellCnt, 0)
            End If
        Next

        wFontSize = 9
        KeiKaku = 0.2
        ' Slot 31 of PrintArr, beyond the day indices 0..30, holds the row total. It is placed at
        ' x+252, the edge between the total and remarks columns. "###0.0" prints zero as "0.0".
        wBuf = Format(PrintArr(Lcnt, 31), "###0.0")
        x1 = x + 252
        Call DrawRightStr(e, wBuf, x1, y1, KeiKaku, FontHeight, wFontSize, CellCnt, 0)
    End Sub
    '西暦mm月にちdd日の日付から初日曜日と月の末日を得る
    Private Sub GetCal(ByVal yy As Integer, ByVal mm As Integer, ByVal dd As Integer)
        Dim dayStr As Object
        Dim wdate As Date
        ' The calendar is held in an Object and called late-bound, which works only because Option
        ' Strict is Off.
        dayStr = New System.Globalization.GregorianCalendar
        wdate = DateSerial(yy, mm, dd)                 '今月の初日を得る
        ' With the default first day, StartCal runs 1 (Sunday) to 7 (Saturday). DrawHeader
        ' subtracts 1 to index Youbi.
        StartCal = Weekday(wdate)                      '今月の初日曜日を得る
        ' DayMax accounts for leap years, e.g. 29 for February of a leap year. It bounds both the
        ' day loops and the printed day numbers.
        DayMax = dayStr.getdaysinMonth(yy, mm)         '今月の末日を求める
    End Sub
#Region "印刷ソフト関連"
    ''' <summary>
    ''' Enter in these three inputs is swallowed and moves focus forward to the next tab-stop
    ''' control, wrapping from the last back to the first.
    ''' </summary>
    Private Sub MixedControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Combo101.KeyPress, Number102.KeyPress, Number103.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If

    End Sub
    ''' <summary>
    ''' Clears all seven menu checks and then checks only item n. Any n outside 1..7 leaves every
    ''' item unchecked.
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
#End Region

End Class
