' Prices a staff member's work span by splitting it across that staff's four work-time bands, and
' fills an ElTabelle grid with one row per user plus a closing totals row. CheckTimeRange reads
' the bands from WorkTimeTable and finds the band that holds the start time. It prices at most two
' segments through TimeCalc, which turns HHMM pairs into decimal hours. SetSheetAttr formats a row
' and writes the user number and name, and SetCellData writes the two Uriage/Shiharai/Sorieki
' groups from the shared arrays. SetTotalData then appends a row that sums columns 2 to 7, and
' GetDayMax sets the month's last day and the end-date fields.
Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.ElTabelle.Editors

Partial Public Class Entry09
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Name from the 利用者 table for the row being laid out; SetSheetAttr sets it to empty when
    ''' DataView4 has no rows or the user number is not found.
    ''' </summary>
    Private UserName As String
    ''' <summary>
    ''' End of the period, set by GetDayMax to the last day of StartYear/StartMonth.
    ''' </summary>
    Private EndYear, EndMonth, EndDay As Integer
    ''' <summary>
    ''' Number of days in the month given to GetDayMax.
    ''' </summary>
    Private DayMax As Integer

    '=======================================================================
    '　計算関数
    '=======================================================================
    '所定の勤務時間帯に対し、実勤務時間が重複する時間があればその時間を計算する（契約、登録）
    '　　　　→　所定の時　ＯＫ　　実時間　　対象時間　　単位　　時給No.
    Private Function CheckTimeRange(ByVal kaisu As Integer, _
                        ByVal unit As Integer, ByVal tm1 As Integer, ByVal tm2 As Integer, _
                        ByVal staff As Integer, ByVal kind As Integer, _
                        ByVal Jikyu(,) As Long) As Long
        ' Returns kaisu times hours times rate for the span tm1 to tm2, both HHMM integers. Band 0
        ' is priced with Jikyu row 2, bands 1 and 2 with row 1, and band 3 with row 0, always at
        ' column kind-1. If tm2 passes the end of the band that holds tm1, the span is cut at that
        ' end (baitan). The rest is priced only if it fits wholly inside one of the other bands
        ' tested; otherwise it adds nothing. A tm1 outside every band returns 0.
        Dim value2 As Single
        Dim m, n As Integer
        Dim value3 As Single
        Dim value4 As Long
        Dim value5 As Single
        Dim baitan As Integer
        Dim _time(3, 1) As Integer

        CheckTimeRange = 0
        'ｽﾀｯﾌの勤務実態（数値）取得
        For m = 0 To 3
            For n = 0 To 1
                _time(m, n) = CInt(WorkTimeTable(staff, m, n))
            Next
            ' An end earlier than its start crosses midnight and gets 2400 added, so 2200–0000
            ' becomes 2200–2400 and plain integer comparisons keep working.
            If _time(m, 1) < _time(m, 0) Then _time(m, 1) += 2400
        Next
        '時間帯の基準は所定の勤務実態ととし、実時間と比較する（例　００：００～０７：００）と（２２：００～２４：００）
        '１．始間が９時から１７時　の時
        If tm1 >= _time(0, 0) And tm1 < _time(0, 1) Then
            '終時間が１７時以内
            If tm2 <= _time(0, 1) Then
                ' The whole span lies in band 0; TimeCalc puts the decimal hours in value2, and
                ' value5 is not read here.
                Call TimeCalc(tm1, tm2, tm1, tm2, value2, value5)
                value3 = value2
                '時給基本
                If kind > 0 And kind < 7 Then
                    ' A kind outside 1 to 6 has no Jikyu column and prices as 0. CLng rounds the
                    ' Single product to the nearest whole number, with halves going to even.
                    value4 = CLng(kaisu * value3 * Jikyu(2, kind - 1))
                Else
                    value4 = 0
                End If
            Else
                '終時間が１７時越え
                baitan = _time(0, 1)
                ' Example with band 0 at 0900–1700, tm1 1600 and tm2 1830: baitan is 1700, the
                ' first hour is priced at Jikyu(2, kind-1), and if band 1 is 1700–2200 the
                ' remaining 1.5 hours are added at Jikyu(1, kind-1).
                Call TimeCalc(tm1, baitan, tm1, tm2, value2, value5)
                value3 = value2
                If kind > 0 And kind < 7 Then
                    '時給基本 
                    value4 = CLng(kaisu * value3 * Jikyu(2, kind - 1))
                Else
                    value4 = 0
                End If
                '１７時～２２時台
                If baitan >= _time(1, 0) And tm2 <= _time(1, 1) Or baitan >= _time(2, 0) And tm2 <= _time(2, 1) Then
                    ' And binds tighter than Or, so the test reads (band 1 holds the rest) Or
                    ' (band 2 holds it); And/Or do not short-circuit, so all four comparisons run.
                    Call TimeCalc(baitan, tm2, tm1, tm2, value2, value5)
                    value3 = value2
                    If kind > 0 And kind < 7 Then
                        value4 += CLng(kaisu * value3 * Jikyu(1, kind - 1))
                    Else
                        value4 = 0
                    End If
                    '２２時～２４時
                ElseIf baitan >= _time(3, 0) And tm2 <= _time(3, 1) Then
                    Call TimeCalc(baitan, tm2, tm1, tm2, value2, value5)
                    value3 = value2
                    If kind > 0 And kind < 7 Then
                        value4 += CLng(kaisu * value3 * Jikyu(0, kind - 1))
                    Else
                        value4 = 0
                    End If
                End If
            End If
        ElseIf tm1 >= _time(1, 0) And tm1 < _time(1, 1) Then
            If tm2 <= _time(1, 1) Then
                Call TimeCalc(tm1, tm2, tm1, tm2, value2, value5)
                value3 = value2
                If kind > 0 And kind < 7 Then
                    value4 = CLng(kaisu * value3 * Jikyu(1, kind - 1))
                Else
                    value4 = 0
                End If
            Else
                baitan = _time(1, 1)
                Call TimeCalc(tm1, baitan, tm1, tm2, value2, value5)
                value3 = value2
                If kind > 0 And kind < 7 Then
                    value4 = CLng(kaisu * value3 * Jikyu(1, kind - 1))
                Else
                    value4 = 0
                End If
                ' From band 1 or 2, the remainder is tried against band 0 and then band 3, but not
                ' against the other of bands 1 and 2.
                If baitan >= _time(0, 0) And tm2 <= _time(0, 1) Then
                    Call TimeCalc(baitan, tm2, tm1, tm2, value2, value5)
                    value3 = value2
                    If kind > 0 And kind < 7 Then
                        value4 += CLng(kaisu * value3 * Jikyu(2, kind - 1))
                    Else
                        value4 = 0
                    End If
                ElseIf baitan >= _time(3, 0) And tm2 <= _time(3, 1) Then
                    Call TimeCalc(baitan, tm2, tm1, tm2, value2, value5)
                    value3 = value2
                    If kind > 0 And kind < 7 Then
                        value4 += CLng(kaisu * value3 * Jikyu(0, kind - 1))
                    Else
                        value4 = 0
                    End If
                End If
            End If
        ElseIf tm1 >= _time(2, 0) And tm1 < _time(2, 1) Then
            If tm2 <= _time(2, 1) Then
                Call TimeCalc(tm1, tm2, tm1, tm2, value2, value5)
                value3 = value2
                If kind > 0 And kind < 7 Then
                    value4 = CLng(kaisu * value3 * Jikyu(1, kind - 1))
                Else
                    value4 = 0
                End If
            Else
                baitan = _time(2, 1)
                Call TimeCalc(tm1, baitan, tm1, tm2, value2, value5)
                value3 = value2
                If kind > 0 And kind < 7 Then
                    value4 = CLng(kaisu * value3 * Jikyu(1, kind - 1))
                Else
                    value4 = 0
                End If
                If baitan >= _time(0, 0) And tm2 <= _time(0, 1) Then
                    Call TimeCalc(baitan, tm2, tm1, tm2, value2, value5)
                    value3 = value2
                    If kind > 0 And kind < 7 Then
                        value4 += CLng(kaisu * value3 * Jikyu(2, kind - 1))
                    Else
                        value4 = 0
                    End If
                ElseIf baitan >= _time(3, 0) And tm2 <= _time(3, 1) Then
                    Call TimeCalc(baitan, tm2, tm1, tm2, value2, value5)
                    value3 = value2
                    If kind > 0 And kind < 7 Then
                        value4 += CLng(kaisu * value3 * Jikyu(0, kind - 1))
                    Else
                        value4 = 0
                    End If
                End If
            End If
        ElseIf tm1 >= _time(3, 0) And tm1 < _time(3, 1) Then
            ' Because ends that cross midnight were raised by 2400, a tm2 past midnight fits this
            ' band only when it is written above 2400, such as 2530.
            If tm2 <= _time(3, 1) Then
                Call TimeCalc(tm1, tm2, tm1, tm2, value2, value5)
                value3 = value2
                If kind > 0 And kind < 7 Then
                    value4 = CLng(kaisu * value3 * Jikyu(0, kind - 1))
                Else
                    value4 = 0
                End If
            Else
                baitan = _time(3, 1)
                Call TimeCalc(tm1, baitan, tm1, tm2, value2, value5)
                value3 = value2
                If kind > 0 And kind < 7 Then
                    value4 = CLng(kaisu * value3 * Jikyu(0, kind - 1))
                Else
                    value4 = 0
                End If
                ' From band 3, the remainder is tried against band 0 first and then against bands
                ' 1 and 2.
                If baitan >= _time(0, 0) And tm2 <= _time(0, 1) Then
                    Call TimeCalc(baitan, tm2, tm1, tm2, value2, value5)
                    value3 = value2
                    If kind > 0 And kind < 7 Then
                        value4 += CLng(kaisu * value3 * Jikyu(2, kind - 1))
                    Else
                        value4 = 0
                    End If
                ElseIf baitan >= _time(1, 0) And tm2 <= _time(1, 1) Or baitan >= _time(2, 0) And tm2 <= _time(2, 1) Then
                    Call TimeCalc(baitan, tm2, tm1, tm2, value2, value5)
                    value3 = value2
                    If kind > 0 And kind < 7 Then
                        value4 += CLng(kaisu * value3 * Jikyu(1, kind - 1))
                    Else
                        value4 = 0
                    End If
                End If
            End If
        End If
        ' value4 holds the result; the earlier assignment to the function name is replaced by this
        ' Return.
        Return value4
    End Function
    'end of ckti

    '入力されている時間をもとに時間帯単位の時間と指数計算（契約単位の基本情報）byRef Optional   別挟み時間数対応
    Private Sub TimeCalc(ByVal tm1 As Integer, ByVal tm2 As Integer, ByVal tm3 As Integer, _
                        ByVal tm4 As Integer, ByRef hm10 As Single, ByRef shisu As Single)
        ' hm10 gets the tm1–tm2 span in decimal hours, and shisu gets that span divided by the
        ' tm3–tm4 span, which is the share of the whole shift that the part covers.
        Dim shm, ehm As Integer
        Dim shh, smm As Integer
        Dim ehh, emm As Integer
        Dim kt As Single

        shh = tm1 \ 100
        smm = tm1 - shh * 100
        ehh = tm2 \ 100
        emm = tm2 - ehh * 100
        shm = ehh - shh
        ehm = emm - smm
        ' Borrow an hour when the minutes go negative: 1645 to 1830 gives 2 h and -15 min, which
        ' becomes 1 h 45 min, so hm10 is 1.75.
        If ehm < 0 Then
            ehm += 60
            shm -= 1
        End If
        hm10 = shm + ehm / 60
        '実時間
        shh = tm3 \ 100
        smm = tm3 - shh * 100
        ehh = tm4 \ 100
        emm = tm4 - ehh * 100
        shm = ehh - shh
        ehm = emm - smm
        If ehm < 0 Then
            ehm += 60
            shm -= 1
        End If
        '20121003　修正
        kt = shm + ehm / 60

        ' This is Single division: when tm3 equals tm4, kt is 0 and shisu becomes infinity or NaN
        ' rather than raising an error.
        shisu = hm10 / kt
    End Sub
    'end of timecalc

    '================================================================================================================================
    '　セルデータセット　designeｒ関連の集計関数
    '================================================================================================================================
    Private Sub SetSheetAttr(ByVal rown As Integer, ByVal un As Integer)
        ' Lays out grid row rown for user number un. Thick left borders on columns 0, 2 and 5
        ' split the number/name block from the two Uriage/Shiharai/Sorieki groups. Thin lines go
        ' elsewhere, with a thick right edge on column 7 and a thin bottom line under every
        ' column. Sheet1 is indexed column first, row second.
        Dim row1 As DataRow
        Dim c As Integer
        Dim bdr As New BorderLine(Color.Black, BorderLineStyle.Thin)
        Dim bdr2 As New BorderLine(Color.Black, BorderLineStyle.Thick)
        Dim cn As Integer = DataView4.Count

        If cn > 0 Then
            ' Rows.Find searches by the table's primary key, so un must match that key.
            row1 = dsUser.利用者.Rows.Find(un)
            If row1 IsNot Nothing Then
                UserName = CStr(row1("利用者名・漢字"))
            Else
                UserName = ""
            End If
        Else
            UserName = ""
        End If
        Sheet1.Rows(rown).Height = 24
        Sheet1(0, rown).SetBorder(bdr2, Borders.Left)
        Sheet1(1, rown).SetBorder(bdr, Borders.Left)
        Sheet1(2, rown).SetBorder(bdr2, Borders.Left)
        Sheet1(3, rown).SetBorder(bdr, Borders.Left)
        Sheet1(4, rown).SetBorder(bdr, Borders.Left)
        Sheet1(5, rown).SetBorder(bdr2, Borders.Left)
        Sheet1(6, rown).SetBorder(bdr, Borders.Left)
        Sheet1(7, rown).SetBorder(bdr, Borders.Left)
        Sheet1(7, rown).SetBorder(bdr2, Borders.Right)
        For c = 0 To 7
            Sheet1(c, rown).SetBorder(bdr, Borders.Bottom)
        Next

        Sheet1(0, rown).AlignHorizontal = AlignHorizontal.Right
        Sheet1(0, rown).Value = un
        Sheet1(1, rown).Value = UserName
    End Sub

    ''' <summary>
    ''' The caller must fill Uriage and Shiharai for this user first. Sorieki is Uriage minus
    ''' Shiharai for each group, written to columns 2–4 and 5–7. A negative row returns before
    ''' Sorieki is touched.
    ''' </summary>
    Private Sub SetCellData(ByVal rown As Integer)
        If rown < 0 Then Exit Sub
        Sorieki(0) = Uriage(0) - Shiharai(0)
        Sorieki(1) = Uriage(1) - Shiharai(1)
        Sheet1(2, rown).Value = Uriage(0)
        Sheet1(3, rown).Value = Shiharai(0)
        Sheet1(4, rown).Value = Sorieki(0)
        Sheet1(5, rown).Value = Uriage(1)
        Sheet1(6, rown).Value = Shiharai(1)
        Sheet1(7, rown).Value = Sorieki(1)
    End Sub

    ''' <summary>
    ''' Appends one totals row after the data rows by growing MaxMrow, so it belongs after every
    ''' data row is written. A second call would add another row whose sums include the first totals
    ''' row.
    ''' </summary>
    Private Sub SetTotalData()
        Dim i As Integer
        Dim j As Integer
        Dim bdr As BorderLine
        Dim bdr2 As BorderLine
        Dim ne As NumberEditor
        Dim GoKei(5) As Long

        bdr = New BorderLine(Color.Black, BorderLineStyle.Thin)
        bdr2 = New BorderLine(Color.Black, BorderLineStyle.Thick)
        MaxMrow += 1
        Sheet1.MaxRows = MaxMrow
        Sheet1.Rows(MaxMrow - 1).Height = 24
        Sheet1(0, MaxMrow - 1).SetBorder(bdr2, Borders.Left)
        Sheet1(2, MaxMrow - 1).SetBorder(bdr2, Borders.Left)
        Sheet1(3, MaxMrow - 1).SetBorder(bdr, Borders.Left)
        Sheet1(4, MaxMrow - 1).SetBorder(bdr, Borders.Left)
        Sheet1(5, MaxMrow - 1).SetBorder(bdr2, Borders.Left)
        Sheet1(6, MaxMrow - 1).SetBorder(bdr, Borders.Left)
        Sheet1(7, MaxMrow - 1).SetBorder(bdr, Borders.Left)
        Sheet1(7, MaxMrow - 1).SetBorder(bdr2, Borders.Right)
        For i = 0 To 7
            Sheet1(i, MaxMrow - 1).SetBorder(bdr2, Borders.Bottom)
        Next
        ' Column 1 of the totals row carries the label in place of a user name.
        Sheet1(1, MaxMrow - 1).AlignHorizontal = AlignHorizontal.Right
        Sheet1(1, MaxMrow - 1).Value = "合　　計"

        ne = New GrapeCity.Win.ElTabelle.Editors.NumberEditor
        ne.Format = New GrapeCity.Win.ElTabelle.Editors.NumberFormat("##,###,##0", "", "", "-", "", "", "")
        ne.DisplayFormat = New GrapeCity.Win.ElTabelle.Editors.NumberFormat("##,###,##0", "", "", "", "", "", "")
        ne.ShowDropDown = Visibility.SheetDefault

        For i = 0 To 5
            ' GoKei(i) totals column i+2; j runs over every row, including the new totals row,
            ' which is still empty when it is summed.
            For j = 0 To MaxMrow - 1
                GoKei(i) += Sheet1(i + 2, j).Value
            Next
            ' The cell position is moved to each total cell before CellEditor is assigned, so the
            ' thousands-separator number editor follows that position.
            Sheet1.CellPosition = New Position(i + 2, MaxMrow - 1)
            Sheet1.CellEditor = ne
            Sheet1(i + 2, MaxMrow - 1).AlignHorizontal = AlignHorizontal.Left
            Sheet1(i + 2, MaxMrow - 1).Value = GoKei(i)
        Next
    End Sub

    '対象期間の月日をとり、末日をゲット
    Private Sub GetDayMax(ByVal yy As Integer, ByVal mm As Integer, ByVal dd As Integer)
        Dim jc As Object = New System.Globalization.GregorianCalendar

        ' jc is typed Object, so GetDaysInMonth is called late-bound; for February in a leap year
        ' DayMax is 29.
        Dim wd As DateTime = DateSerial(yy, mm, dd)
        '日付をDateTime構造体を使用：月の末日をゲット
        DayMax = CInt(jc.getdaysinMonth(yy, mm))
        ' The end date takes StartYear and StartMonth, not yy and mm, so the arguments must name
        ' the same month for EndDay to be that month's last day.
        EndYear = StartYear : EndMonth = StartMonth : EndDay = DayMax
    End Sub

End Class
