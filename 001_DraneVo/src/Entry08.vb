' Builds a per-user monthly sheet of visit counts, hours, unit prices and amounts, broken down by
' six service kinds and three time-band slots, and ends it with a totals row. CheckTimeRange takes
' one visit given as HHMM start and end times and finds the band its start falls in. If the visit
' runs past that band it is split at the band's end, and count and hours are added into the shared
' Kaisu, Kadou, Tanka and Kingaku arrays, using TimeCalc for the hours and for each part's share
' of the visit. SetCellData then copies one user's slice of those arrays into a multi-row of
' mrs101, and SetTotalData appends a row summing Kingaku over all users. GetDayMax fills the
' month-end fields.
Option Explicit On

Imports System.Drawing.Color
Imports System.Drawing.Printing
Imports System.Globalization

Partial Public Class Entry08
	Inherits System.Windows.Forms.Form

    Friend WithEvents mrs101 As GrapeCity.Win.ElTabelle.MultiRowSheet
    Friend WithEvents DataView2 As System.Data.DataView
    Friend WithEvents dsUser As dsUser

    ''' <summary>
    ''' Unit prices indexed by slot (0 to 2) and kind minus one; CheckTimeRange reads row 2 for band
    ''' 0, row 1 for bands 1 and 2, and row 0 for band 3.
    ''' </summary>
    Dim HelperPayment(,) As Long
    Dim UserName As String
    Dim StartYear, StartMonth, EndYear, EndMonth, EndDay As Integer
    Dim DayMax As Integer  '月末の日
    ''' <summary>
    ''' Kaisu, Kadou, Tanka and Kingaku share one shape: user row, kind 0 to 5, slot 0 to 2; each
    ''' cell holds count, hours, unit price and amount for that combination.
    ''' </summary>
    Dim Kaisu(,,) As Integer
    Dim Kadou(,,) As Single
    Dim Tanka(,,) As Integer
    Dim Kingaku(,,) As Long
    ''' <summary>
    ''' Maps a row index of the four arrays to the key SetCellData looks up in the user table.
    ''' </summary>
    Dim UserNum() As Integer
    ''' <summary>
    ''' One past the last user row; SetTotalData sets it as the sheet's multi-row count, so the last
    ''' multi-row is the totals row.
    ''' </summary>
    Dim MaxMrow As Integer


    ''' <summary>
    ''' tm1 and tm2 are HHMM integers, Zone holds four bands as (start, end) pairs, MaxR and kind
    ''' are 1-based, and jisseki is the count to add. Bands are tested in order 0 to 3 against tm1
    ''' with an exclusive end, so the first band containing the start wins; if none does, nothing is
    ''' recorded. Band 0 feeds slot 2, bands 1 and 2 feed slot 1, and band 3 feeds slot 0.
    ''' </summary>
    Private Sub CheckTimeRange(ByVal tm1 As Integer, ByVal tm2 As Integer, ByVal Zone(,) As Integer, ByVal MaxR As Integer, ByVal kind As Integer, ByVal jisseki As Integer)
        Dim kadouh As Single
        Dim rate As Single
        Dim hm2 As Integer

        If tm1 >= Zone(0, 0) And tm1 < Zone(0, 1) Then
            If tm2 <= Zone(0, 1) Then
                Call TimeCalc(tm1, tm2, tm1, tm2, kadouh, rate)
                Kaisu(MaxR - 1, kind - 1, 2) = Kaisu(MaxR - 1, kind - 1, 2) + jisseki
                Kadou(MaxR - 1, kind - 1, 2) = Kadou(MaxR - 1, kind - 1, 2) + kadouh
                Tanka(MaxR - 1, kind - 1, 2) = HelperPayment(2, kind - 1)
                ' Kingaku is reassigned, not accumulated: the slot's running count times its unit
                ' price times this part's share of the whole visit, rounded to the nearest whole
                ' number on conversion to Long.
                Kingaku(MaxR - 1, kind - 1, 2) = Kaisu(MaxR - 1, kind - 1, 2) * Tanka(MaxR - 1, kind - 1, 2) * rate
            Else
                ' The visit runs past its band, so it is cut at the band end. Example with band 0
                ' as 800–1800 and band 1 as 1800–2200: a 1700–1900 visit gives one hour at rate
                ' 0.5 to slot 2 here, then one hour at rate 0.5 to slot 1 below, and jisseki is
                ' added to both slots' counts.
                hm2 = Zone(0, 1)
                Call TimeCalc(tm1, hm2, tm1, tm2, kadouh, rate)
                Kaisu(MaxR - 1, kind - 1, 2) = Kaisu(MaxR - 1, kind - 1, 2) + jisseki
                Kadou(MaxR - 1, kind - 1, 2) = Kadou(MaxR - 1, kind - 1, 2) + kadouh
                Tanka(MaxR - 1, kind - 1, 2) = HelperPayment(2, kind - 1)
                Kingaku(MaxR - 1, kind - 1, 2) = Kaisu(MaxR - 1, kind - 1, 2) * Tanka(MaxR - 1, kind - 1, 2) * rate
                ' The remainder is recorded only when its start is at or after a later band's
                ' start and its end is within that band's end; if it fits no band, only the first
                ' part counts.
                If (hm2 >= Zone(1, 0) And tm2 <= Zone(1, 1)) Or (hm2 >= Zone(2, 0) And tm2 <= Zone(2, 1)) Then
                    Call TimeCalc(hm2, tm2, tm1, tm2, kadouh, rate)
                    Kaisu(MaxR - 1, kind - 1, 1) = Kaisu(MaxR - 1, kind - 1, 1) + jisseki
                    Kadou(MaxR - 1, kind - 1, 1) = Kadou(MaxR - 1, kind - 1, 1) + kadouh
                    Tanka(MaxR - 1, kind - 1, 1) = HelperPayment(1, kind - 1)
                    Kingaku(MaxR - 1, kind - 1, 1) = Kaisu(MaxR - 1, kind - 1, 1) * Tanka(MaxR - 1, kind - 1, 1) * rate
                ElseIf (hm2 >= Zone(3, 0) And tm2 <= Zone(3, 1)) Then
                    Call TimeCalc(hm2, tm2, tm1, tm2, kadouh, rate)
                    Kaisu(MaxR - 1, kind - 1, 0) = Kaisu(MaxR - 1, kind - 1, 0) + jisseki
                    Kadou(MaxR - 1, kind - 1, 0) = Kadou(MaxR - 1, kind - 1, 0) + kadouh
                    Tanka(MaxR - 1, kind - 1, 0) = HelperPayment(0, kind - 1)
                    Kingaku(MaxR - 1, kind - 1, 0) = Kaisu(MaxR - 1, kind - 1, 0) * Tanka(MaxR - 1, kind - 1, 0) * rate
                End If
            End If
        ElseIf tm1 >= Zone(1, 0) And tm1 < Zone(1, 1) Then
            If tm2 <= Zone(1, 1) Then
                Call TimeCalc(tm1, tm2, tm1, tm2, kadouh, rate)
                Kaisu(MaxR - 1, kind - 1, 1) = Kaisu(MaxR - 1, kind - 1, 1) + jisseki
                Kadou(MaxR - 1, kind - 1, 1) = Kadou(MaxR - 1, kind - 1, 1) + kadouh
                Tanka(MaxR - 1, kind - 1, 1) = HelperPayment(1, kind - 1)
                Kingaku(MaxR - 1, kind - 1, 1) = Kaisu(MaxR - 1, kind - 1, 1) * Tanka(MaxR - 1, kind - 1, 1) * rate
            Else
                hm2 = Zone(1, 1)
                Call TimeCalc(tm1, hm2, tm1, tm2, kadouh, rate)
                Kaisu(MaxR - 1, kind - 1, 1) = Kaisu(MaxR - 1, kind - 1, 1) + jisseki
                Kadou(MaxR - 1, kind - 1, 1) = Kadou(MaxR - 1, kind - 1, 1) + kadouh
                Tanka(MaxR - 1, kind - 1, 1) = HelperPayment(1, kind - 1)
                Kingaku(MaxR - 1, kind - 1, 1) = Kaisu(MaxR - 1, kind - 1, 1) * Tanka(MaxR - 1, kind - 1, 1) * rate
                If hm2 >= Zone(0, 0) And tm2 <= Zone(0, 1) Then
                    Call TimeCalc(hm2, tm2, tm1, tm2, kadouh, rate)
                    Kaisu(MaxR - 1, kind - 1, 2) = Kaisu(MaxR - 1, kind - 1, 2) + jisseki
                    Kadou(MaxR - 1, kind - 1, 2) = Kadou(MaxR - 1, kind - 1, 2) + kadouh
                    Tanka(MaxR - 1, kind - 1, 2) = HelperPayment(2, kind - 1)
                    Kingaku(MaxR - 1, kind - 1, 2) = Kaisu(MaxR - 1, kind - 1, 2) * Tanka(MaxR - 1, kind - 1, 2) * rate
                ElseIf hm2 >= Zone(3, 0) And tm2 <= Zone(3, 1) Then
                    Call TimeCalc(hm2, tm2, tm1, tm2, kadouh, rate)
                    Kaisu(MaxR - 1, kind - 1, 0) = Kaisu(MaxR - 1, kind - 1, 0) + jisseki
                    Kadou(MaxR - 1, kind - 1, 0) = Kadou(MaxR - 1, kind - 1, 0) + kadouh
                    Tanka(MaxR - 1, kind - 1, 0) = HelperPayment(0, kind - 1)
                    Kingaku(MaxR - 1, kind - 1, 0) = Kaisu(MaxR - 1, kind - 1, 0) * Tanka(MaxR - 1, kind - 1, 0) * rate
                End If
            End If
        ElseIf tm1 >= Zone(2, 0) And tm1 < Zone(2, 1) Then
            ' Band 2 shares slot 1 and price row 1 with band 1, so their visits merge in one line.
            If tm2 <= Zone(2, 1) Then
                Call TimeCalc(tm1, tm2, tm1, tm2, kadouh, rate)
                Kaisu(MaxR - 1, kind - 1, 1) = Kaisu(MaxR - 1, kind - 1, 1) + jisseki
                Kadou(MaxR - 1, kind - 1, 1) = Kadou(MaxR - 1, kind - 1, 1) + kadouh
                Tanka(MaxR - 1, kind - 1, 1) = HelperPayment(1, kind - 1)
                Kingaku(MaxR - 1, kind - 1, 1) = Kaisu(MaxR - 1, kind - 1, 1) * Tanka(MaxR - 1, kind - 1, 1) * rate
            Else
                hm2 = Zone(2, 1)
                Call TimeCalc(tm1, hm2, tm1, tm2, kadouh, rate)
                Kaisu(MaxR - 1, kind - 1, 1) = Kaisu(MaxR - 1, kind - 1, 1) + jisseki
                Kadou(MaxR - 1, kind - 1, 1) = Kadou(MaxR - 1, kind - 1, 1) + kadouh
                Tanka(MaxR - 1, kind - 1, 1) = HelperPayment(1, kind - 1)
                Kingaku(MaxR - 1, kind - 1, 1) = Kaisu(MaxR - 1, kind - 1, 1) * Tanka(MaxR - 1, kind - 1, 1) * rate
                If hm2 >= Zone(0, 0) And tm2 <= Zone(0, 1) Then
                    Call TimeCalc(hm2, tm2, tm1, tm2, kadouh, rate)
                    Kaisu(MaxR - 1, kind - 1, 2) = Kaisu(MaxR - 1, kind - 1, 2) + jisseki
                    Kadou(MaxR - 1, kind - 1, 2) = Kadou(MaxR - 1, kind - 1, 2) + kadouh
                    Tanka(MaxR - 1, kind - 1, 2) = HelperPayment(2, kind - 1)
                    Kingaku(MaxR - 1, kind - 1, 2) = Kaisu(MaxR - 1, kind - 1, 2) * Tanka(MaxR - 1, kind - 1, 2) * rate
                ElseIf hm2 >= Zone(3, 0) And tm2 <= Zone(3, 1) Then
                    Call TimeCalc(hm2, tm2, tm1, tm2, kadouh, rate)
                    Kaisu(MaxR - 1, kind - 1, 0) = Kaisu(MaxR - 1, kind - 1, 0) + jisseki
                    Kadou(MaxR - 1, kind - 1, 0) = Kadou(MaxR - 1, kind - 1, 0) + kadouh
                    Tanka(MaxR - 1, kind - 1, 0) = HelperPayment(0, kind - 1)
                    Kingaku(MaxR - 1, kind - 1, 0) = Kaisu(MaxR - 1, kind - 1, 0) * Tanka(MaxR - 1, kind - 1, 0) * rate
                End If
            End If
        ElseIf tm1 >= Zone(3, 0) And tm1 < Zone(3, 1) Then
            If tm2 <= Zone(3, 1) Then
                Call TimeCalc(tm1, tm2, tm1, tm2, kadouh, rate)
                Kaisu(MaxR - 1, kind - 1, 0) = Kaisu(MaxR - 1, kind - 1, 0) + jisseki
                Kadou(MaxR - 1, kind - 1, 0) = Kadou(MaxR - 1, kind - 1, 0) + kadouh
                Tanka(MaxR - 1, kind - 1, 0) = HelperPayment(0, kind - 1)
                Kingaku(MaxR - 1, kind - 1, 0) = Kaisu(MaxR - 1, kind - 1, 0) * Tanka(MaxR - 1, kind - 1, 0) * rate
            Else
                hm2 = Zone(3, 1)
                Call TimeCalc(tm1, hm2, tm1, tm2, kadouh, rate)
                Kaisu(MaxR - 1, kind - 1, 0) = Kaisu(MaxR - 1, kind - 1, 0) + jisseki
                Kadou(MaxR - 1, kind - 1, 0) = Kadou(MaxR - 1, kind - 1, 0) + kadouh
                Tanka(MaxR - 1, kind - 1, 0) = HelperPayment(0, kind - 1)
                Kingaku(MaxR - 1, kind - 1, 0) = Kaisu(MaxR - 1, kind - 1, 0) * Tanka(MaxR - 1, kind - 1, 0) * rate
                If hm2 >= Zone(0, 0) And tm2 <= Zone(0, 1) Then
                    Call TimeCalc(hm2, tm2, tm1, tm2, kadouh, rate)
                    Kaisu(MaxR - 1, kind - 1, 2) = Kaisu(MaxR - 1, kind - 1, 2) + jisseki
                    Kadou(MaxR - 1, kind - 1, 2) = Kadou(MaxR - 1, kind - 1, 2) + kadouh
                    Tanka(MaxR - 1, kind - 1, 2) = HelperPayment(2, kind - 1)
                    Kingaku(MaxR - 1, kind - 1, 2) = Kaisu(MaxR - 1, kind - 1, 2) * Tanka(MaxR - 1, kind - 1, 2) * rate
                ElseIf (hm2 >= Zone(1, 0) And tm2 <= Zone(1, 1)) Or (hm2 >= Zone(2, 0) And tm2 <= Zone(2, 1)) Then
                    Call TimeCalc(hm2, tm2, tm1, tm2, kadouh, rate)
                    Kaisu(MaxR - 1, kind - 1, 1) = Kaisu(MaxR - 1, kind - 1, 1) + jisseki
                    Kadou(MaxR - 1, kind - 1, 1) = Kadou(MaxR - 1, kind - 1, 1) + kadouh
                    Tanka(MaxR - 1, kind - 1, 1) = HelperPayment(1, kind - 1)
                    Kingaku(MaxR - 1, kind - 1, 1) = Kaisu(MaxR - 1, kind - 1, 1) * Tanka(MaxR - 1, kind - 1, 1) * rate
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns in hm10 the length of tm1–tm2 in hours, and in shisu that length divided by the
    ''' length of tm3–tm4, all given as HHMM. Example: 830 to 1015 gives 2 hours and -15 minutes,
    ''' borrowed to 1 hour 45 minutes, so 1.75; against 830 to 1100 (2.5 hours), shisu is 0.7. If
    ''' tm3 equals tm4 the divisor is zero, and Single division then yields Infinity or NaN instead
    ''' of throwing.
    ''' </summary>
    Private Sub TimeCalc(ByVal tm1 As Integer, ByVal tm2 As Integer, ByVal tm3 As Integer, ByVal tm4 As Integer, ByRef hm10 As Single, ByRef shisu As Single)
        Dim hhsav As Integer
        Dim mmsav As Integer
        Dim hh1 As Integer
        Dim hh2 As Integer
        Dim mm1 As Integer
        Dim mm2 As Integer
        Dim Tkan As Single
        Dim sTkan As Single
        Dim Rtm As Integer
        Dim Wtm As Integer

        ' Integer division by 100 splits HHMM into hours and minutes.
        hhsav = tm1 \ 100
        mmsav = tm1 - hhsav * 100
        Rtm = tm2 \ 100
        Wtm = tm2 - Rtm * 100

        hh1 = Rtm - hhsav
        mm1 = Wtm - mmsav
        If mm1 < 0 Then
            mm1 = mm1 + 60
            hh1 = hh1 - 1
        End If
        Tkan = hh1 + mm1 / 60

        hhsav = tm3 \ 100
        mmsav = tm3 - hhsav * 100
        Rtm = tm4 \ 100
        Wtm = tm4 - Rtm * 100

        hh2 = Rtm - hhsav
        mm2 = Wtm - mmsav
        If mm2 < 0 Then
            mm2 = mm2 + 60
            hh2 = hh2 - 1
        End If
        sTkan = hh2 + mm2 / 60

        hm10 = Tkan
        shisu = Tkan / sTkan

    End Sub

    ''' <summary>
    ''' Writes user row n of the arrays into multi-row rown of mrs101. Each multi-row has sub-rows 0
    ''' to 2 for the slots, plus sub-rows 3 and 4, which are hidden here and used only on the totals
    ''' row.
    ''' </summary>
    Private Sub SetCellData(ByVal rown As Integer, ByVal n As Integer)
        Dim TotalKaisu(2) As Integer
        Dim Drow As System.Data.DataRow
        Dim m As Integer
        Dim s As Integer
        Dim i As Integer

        ' When DataView2 is empty the lookup is skipped, and UserName keeps whatever the previous
        ' call left in the field.
        i = DataView2.Count
        If i > 0 Then
            Drow = Me.dsUser.利用者.Rows.Find(UserNum(n))
            If Not Drow Is Nothing Then
                UserName = Drow("利用者名・漢字")
            Else
                UserName = ""
            End If
        End If

        mrs101.GetMRow(rown).SetRowHeight(3, 0)
        mrs101.GetMRow(rown).SetRowHeight(4, 0)

        mrs101(rown, 0, 0).Value = UserName

        ' Each kind takes four columns starting at m * 4 + 2 (count, hours, unit price, amount),
        ' so kind 1 uses columns 6 to 9. Cells are written only for non-zero counts; other cells
        ' keep what the sheet already holds.
        For m = 0 To 5
            For s = 0 To 2
                If Kaisu(n, m, s) <> 0 Then
                    mrs101(rown, m * 4 + 2, s).Value = Kaisu(n, m, s)
                    mrs101(rown, m * 4 + 3, s).Value = Kadou(n, m, s)
                    mrs101(rown, m * 4 + 4, s).Value = Tanka(n, m, s)
                    mrs101(rown, m * 4 + 5, s).Value = Kingaku(n, m, s)
                    ' Counts non-zero kinds per slot, not visits; only zero versus non-zero
                    ' matters below.
                    TotalKaisu(s) = TotalKaisu(s) + 1
                End If
            Next
        Next
        ' A slot with no visits in any kind gets zero height, so a user who used one band shows
        ' one line.
        If TotalKaisu(0) = 0 Then mrs101.GetMRow(rown).SetRowHeight(0, 0)
        If TotalKaisu(1) = 0 Then mrs101.GetMRow(rown).SetRowHeight(1, 0)
        If TotalKaisu(2) = 0 Then mrs101.GetMRow(rown).SetRowHeight(2, 0)

    End Sub

    ''' <summary>
    ''' Adds a totals multi-row after MaxR user rows and reads Kingaku rows 0 to MaxR, so that array
    ''' needs at least MaxR + 1 rows. Example: if kind 0 sums to 5000 across slots and kind 1 to
    ''' 3000, sub-row 3 shows 5000 under column 2 and 3000 under column 6, and sub-row 4 shows 8000
    ''' in column 2.
    ''' </summary>
    Private Sub SetTotalData(ByVal MaxR As Integer)
        Dim tkingaku As Long
        Dim shikeikin(,) As Long
        Dim Kadskei As Long()
        Dim k As Integer
        Dim m As Integer
        Dim s As Integer
        Dim i As Integer
        Dim itemBorder As GrapeCity.Win.ElTabelle.BorderLine
        Dim Kadd As Long

        ReDim shikeikin(5, 2)
        ReDim Kadskei(5)
        itemBorder = New GrapeCity.Win.ElTabelle.BorderLine(Black, GrapeCity.Win.ElTabelle.BorderLineStyle.Dotted)

        MaxMrow = MaxR + 1
        mrs101.MaxMRows = MaxMrow

        ' Sub-rows 0 to 2 of the totals row get zero height, so the per-slot sums written below
        ' stay in the cells but are not visible; only sub-rows 3 and 4 show.
        mrs101.GetMRow(MaxMrow - 1).SetRowHeight(0, 0)
        mrs101.GetMRow(MaxMrow - 1).SetRowHeight(1, 0)
        mrs101.GetMRow(MaxMrow - 1).SetRowHeight(2, 0)
        For m = 0 To MaxMrow - 1
            For k = 0 To 5
                For s = 0 To 2
                    tkingaku = Kingaku(m, k, s)
                    shikeikin(k, s) = shikeikin(k, s) + Kingaku(m, k, s)
                Next
            Next
        Next
        For k = 0 To 5
            For i = 0 To 2
                mrs101(MaxMrow - 1, k * 4 + 2, i).Value = shikeikin(k, i)
                Kadskei(k) = Kadskei(k) + shikeikin(k, i)
            Next
        Next
        Kadd = 0
        For i = 0 To 5
            mrs101(MaxMrow - 1, i * 4 + 2, 3).Value = Kadskei(i)
            Kadd = Kadd + Kadskei(i)
        Next
        mrs101(MaxMrow - 1, 2, 4).Value = Kadd
    End Sub

    ''' <summary>
    ''' Sets DayMax to the number of days in month mm of year yy, through a late-bound call on the
    ''' calendar object whose method name is resolved at runtime. The end year and month are copied
    ''' from StartYear and StartMonth rather than from yy and mm, so EndDay matches the end month
    ''' only when the caller passes the start year and month. Example: month 2 of a leap year sets
    ''' DayMax and EndDay to 29.
    ''' </summary>
    Private Sub GetDayMax(ByVal yy As Integer, ByVal mm As Integer, ByVal dd As Integer)
        Dim JCal As Object = New GregorianCalendar()
        Dim dt As DateTime = DateSerial(yy, mm, dd)
        Me.DayMax = JCal.getdaysinMonth(yy, mm)
        Me.EndYear = Me.StartYear
        Me.EndMonth = Me.StartMonth
        Me.EndDay = Me.DayMax
    End Sub

End Class
