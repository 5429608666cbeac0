' Maintains the helper list form: clicking a row of the fg101 grid moves the form to that record,
' and leaving the two date mask fields checks and repairs their YYYY/MM/DD text. Leaving the
' postal code field can fill in the address. It also builds the print fields for one record and
' draws the list header. Grid clicks go through ShowRecord, which moves the BindingContext
' position of DataView101 and then calls the display routines. ShowRecord shares RecordPos with
' the grid selection, so RecordPos must always hold the record whose row (RecordPos + 1) is
' highlighted. SetArray reads the record chosen by the 1-based PrtPos and writes the Prt* fields,
' and DrawHeader needs Xrange and MakeYear, MakeMonth and MakeDay to be set before printing
' starts.
Imports C1.Win.C1FlexGrid
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing

Partial Public Class Mainte02
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    '   ヘルパー一覧表の入力ボックスがクリックされたときの処理
    '
    '   引数    sender : fg101 ( C1.Win.C1FlexGrid.C1FlexGrid )
    '           e      : マウスイベント ( EventArgs )
    '   戻値    なし
    '-------------------------------------------------------------------------------
    Private Sub fg101_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fg101.Click
        Dim cr As CellRange
        Dim wPos As Integer

        ' The top row of the selected range (r1) decides which record is shown, even when several
        ' rows are selected.
        cr = fg101.Selection

        ' Any open calendar or list box popup is closed and its flag cleared, so a popup never
        ' stays over a row the user has left.
        CalendarFlag = 0            'フラグを初期化
        ListBoxFlag = 0
        Calendar301.Visible = False
        ListBox302.Visible = False

        ' Grid row r shows record r - 1, so row 0 has no record and the click is ignored.
        wPos = cr.r1
        If wPos <= 0 Then
            Exit Sub
        End If

        ' Clicking grid row 3 shows record 2 of DataView101; focus then goes to the first edit
        ' box.
        ShowRecord(wPos - 1)
        Edit102.Focus()

    End Sub

    ''' <summary>Shows record pos of DataView101, its grid row and the fields set from its codes.</summary>
    Private Sub ShowRecord(ByVal pos As Integer)
        ' The old row is cleared before RecordPos is overwritten; grid row = record + 1, so
        ' leaving record 4 clears row 5.
        fg101.Rows(RecordPos + 1).Selected = False      '古い行をクリア

        RecordPos = pos
        wRecordPos = RecordPos
        ' Moving the BindingContext position makes the controls bound to DataView101 on this form
        ' show the new record.
        BindingContext(DataView101).Position = RecordPos

        fg101.Rows(RecordPos + 1).Selected = True       '選択された行の背景設定

        ' These display routines are called after the position has moved.
        SetSex()            '性別設定
        WarekiDisp()        '生年月日の和暦表示
        SetShokushu()       '職種の表示
        SetKinmu()          '勤務形態の表示
        SetErrorMark()              '入力項目がない場合の配色処理
    End Sub

    '----------------------------------------------------------------------------------------------
    '   生年月日が変更された時の処理
    '
    '   引数    sender : Mask111.Leave ( GrapeCity.Win.Input.Mask )
    '           e      : イベント ( EventArgs )
    '   戻値    なし
    '----------------------------------------------------------------------------------------------
    Private Sub Mask111_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mask111.Leave
        Dim y, m, d As Integer
        Dim wError As Integer

        CalendarFlag = 0    'フラグを初期化
        ListBoxFlag = 0
        Calendar301.Visible = False
        ListBox302.Visible = False

        ' The text is split by position, year 1-4, month 6-7, day 9-10; the "0" prefix turns an
        ' empty part into 0 instead of a CInt failure, so "1985/07/31" gives 1985, 7, 31.
        y = CInt("0" & Microsoft.VisualBasic.Left(Mask111.Text, 4))     '年月日を分割
        m = CInt("0" & Microsoft.VisualBasic.Mid(Mask111.Text, 6, 2))
        d = CInt("0" & Microsoft.VisualBasic.Right(Mask111.Text, 2))

        wError = 0
        ' A month outside 1 to 12 becomes 1 and the text is rebuilt zero-padded, so "1985/13/05"
        ' becomes "1985/01/05". This check must come before the day check, because
        ' Date.DaysInMonth throws for a month outside 1 to 12.
        If (m < 1) Or (m > 12) Then                           '月のエラーチェック
            m = 1
            Mask111.Text = _
              Microsoft.VisualBasic.Right("0000" & CStr(y), 4) & "/" & _
              Microsoft.VisualBasic.Right("00" & CStr(m), 2) & "/" & _
              Microsoft.VisualBasic.Right("00" & CStr(d), 2)        '日付を再設定
            wError = 1
        End If
        ' The day is checked against the length of the given month, so a day such as 31 in a
        ' 30-day month is reset to 1. A year of 0 is the blank case and is checked only for 1 to 31.
        If (d < 1) Or (d > 31) Or ((y > 0) AndAlso (d > Date.DaysInMonth(y, m))) Then   '日のエラーチェック
            ' For example, "1985/04/31" fails because April has 30 days, and it becomes
            ' "1985/04/01".
            d = 1
            Mask111.Text = _
              Microsoft.VisualBasic.Right("0000" & CStr(y), 4) & "/" & _
              Microsoft.VisualBasic.Right("00" & CStr(m), 2) & "/" & _
              Microsoft.VisualBasic.Right("00" & CStr(d), 2)        '日付を再設定
            wError = 1

        End If

        '修正ボタンの利用可不可を設定
        SetErrorMark()

        ' The era label is redrawn from the text after any repair, so it always matches what the
        ' field shows.
        WarekiDisp()        '生年月日の和暦表示

        'エラーの時 focus を再設定
        If wError = 1 Then
            ' After a repair, focus returns to the field so the user sees the reset value and can
            ' correct it.
            Mask111.Focus()
        End If


    End Sub

    '----------------------------------------------------------------------------------------------
    '   入社日が変更された時の処理
    '
    '   引数    sender : Mask114.Leave ( GrapeCity.Win.Input.Mask )
    '           e      : イベント ( EventArgs )
    '   戻値    なし
    '----------------------------------------------------------------------------------------------
    Private Sub Mask114_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mask114.Leave
        ' Uses the same month-then-day repair as the birth date field, but no era or age label is
        ' shown for this date.
        Dim y, m, d As Integer
        Dim wError As Integer

        CalendarFlag = 0    'フラグを初期化
        ListBoxFlag = 0
        Calendar301.Visible = False
        ListBox302.Visible = False

        y = CInt("0" & Microsoft.VisualBasic.Left(Mask114.Text, 4))     '年月日を分割
        m = CInt("0" & Microsoft.VisualBasic.Mid(Mask114.Text, 6, 2))
        d = CInt("0" & Microsoft.VisualBasic.Right(Mask114.Text, 2))

        wError = 0
        If (m < 1) Or (m > 12) Then                           '月のエラーチェック
            m = 1
            Mask114.Text = _
              Microsoft.VisualBasic.Right("0000" & CStr(y), 4) & "/" & _
              Microsoft.VisualBasic.Right("00" & CStr(m), 2) & "/" & _
              Microsoft.VisualBasic.Right("00" & CStr(d), 2)        '日付を再設定
            wError = 1
        End If
        ' The month has already been forced into 1 to 12 above, so DaysInMonth gets a valid month;
        ' a year of 0 is checked only against 31.
        If (d < 1) Or (d > 31) Or ((y > 0) AndAlso (d > Date.DaysInMonth(y, m))) Then   '日のエラーチェック
            d = 1
            Mask114.Text = _
              Microsoft.VisualBasic.Right("0000" & CStr(y), 4) & "/" & _
              Microsoft.VisualBasic.Right("00" & CStr(m), 2) & "/" & _
              Microsoft.VisualBasic.Right("00" & CStr(d), 2)        '日付を再設定
            wError = 1

        End If

        '修正ボタンの利用可不可を設定
        SetErrorMark()


        'エラーの時 focus を再設定
        If wError = 1 Then
            Mask114.Focus()
        End If


    End Sub


    '------------------------------------------------------------------------------------------------------------
    '   生年月日の和暦表示処理
    '
    '   引数    なし
    '   戻値    なし
    '------------------------------------------------------------------------------------------------------------
    Private Sub WarekiDisp()
        Dim wAge As Long
        Dim wAgeString As String
        Dim wBirthday As String
        wBirthday = Mask111.Text
        ' An empty field becomes ten zeros, which gives month and day 0. WarekiConv and AgeCalc
        ' then reach their error handlers and return "" and 0, leaving the label blank.
        If Len(wBirthday) = 0 Then
            wBirthday = "0000000000"
        End If

        ' Mode 1 gives only the era name and era year, for example "昭和60年" for a 1985 birth date.
        wAgeString = WarekiConv(wBirthday, 1)

        wAge = AgeCalc(wBirthday)
        ' An age of 0, a negative age from a future date, or an age of 200 or more is not shown,
        ' so only the era text appears.
        If (wAge > 0) And (wAge < 200) Then
            wAgeString = wAgeString & "  " & CStr(wAge) & "歳"
        End If
        LabelWareki.Text = wAgeString


    End Sub

    '---------------------------------------------------------------------------------------
    '   和暦変換処理
    '
    '   引数    born            : 生年月日の文字列  YYYY/MM/DD
    '           sw              : 1 - 年の変換   2 - 年月日の変換
    '   戻り値  変換された文字列
    '---------------------------------------------------------------------------------------
    Private Function WarekiConv(ByVal born As String, ByVal sw As Integer) As String
        Dim jcal As New System.Globalization.JapaneseCalendar
        Dim Bd As Date
        Dim era As Integer
        Dim y, m, d As Integer

        ' Any failure below, such as non-numeric text, an impossible date or a date before the
        ' first era JapaneseCalendar supports, jumps to ErrorHandler and returns "".
        On Error GoTo ErrorHandler

        If Len(born) = 0 Then
            born = "0000000000"
        End If

        ' These two values are treated as "no date" and give an empty string instead of an era.
        If (born = "0000/00/00") Or (born = "0000/01/01") Then
            Return ""
        End If

        y = CInt(Microsoft.VisualBasic.Left(born, 4))
        m = CInt(Microsoft.VisualBasic.Mid(born, 6, 2))
        d = CInt(Microsoft.VisualBasic.Right(born, 2))
        ' The parts are read as Gregorian year, month and day before the Japanese era is found.
        Bd = New Date(y, m, d, New System.Globalization.GregorianCalendar)

        ' The era is found from the full date, not the year alone, so a date early in 1989 before
        ' the era change still gives era 3.
        era = jcal.GetEra(Bd)       '年号計算 (1 明治 2 大正 3 昭和 4 平成 5 令和)


        ' Each offset is the Gregorian year just before the era's first year, so era year = y -
        ' offset. For example, 1989 in era 4 gives 1, 2019 in era 5 gives 1, and 1989 in era 3
        ' gives 64.
        Select Case era     '和暦の年を計算
            Case 1
                y = y - 1867
            Case 2
                y = y - 1911
            Case 3
                y = y - 1925
            Case 4
                y = y - 1988
            Case 5
                y = y - 2018
        End Select

        ' Any sw other than 1 or 2 reaches Exit Function and returns Nothing.
        Select Case sw
            Case 1              '年による変換
                ' NENGOMEI is indexed by era - 1, so its entry 0 belongs to era 1.
                Return NENGOMEI(era - 1) & CStr(y) & "年"
            Case 2              '年月日による変換
                Return NENGOMEI(era - 1) & CStr(y) & "年" & CStr(m) & "月" & CStr(d) & "日"
        End Select
        Exit Function

ErrorHandler:

        Return ""
    End Function

    '------------------------------------------------------------------------------------------------
    '   生年月日の年齢計算
    '
    '   引数    born    : 生年月日の文字列  ( YYYY/MM/DD  形式 )
    '   戻り値   ~0     : 年齢
    '------------------------------------------------------------------------------------------------
    Private Function AgeCalc(ByVal born As String) As Long
        Dim ageDate As Date
        Dim nowDate As Date
        Dim age As Long
        Dim y, m, d As Integer

        On Error GoTo ErrorHandler

        If Len(born) = 0 Then
            born = "0000000000"
        End If
        ' The same two "no date" values used by WarekiConv give an age of 0.
        If (born = "0000/00/00") Or (born = "0000/01/01") Then
            Return 0
        End If

        y = CInt(Microsoft.VisualBasic.Left(born, 4))   '文字列から年月日を取り出す
        m = CInt(Microsoft.VisualBasic.Mid(born, 6, 2))
        d = CInt(Microsoft.VisualBasic.Right(born, 2))

        ' The date is built month first; if the conversion fails, control goes to ErrorHandler and
        ' 0 is returned.
        ageDate = "#" & CStr(m) & "/" & CStr(d) & "/" & CStr(y) & "#"           'Date 型に変換
        nowDate = Now                                                           '現在の日付

        ' DateDiff by year counts only year boundaries. For someone born on December 31, in June
        ' forty years later it gives 40, although the birthday has not come yet.
        age = DateDiff(DateInterval.Year, ageDate, nowDate)                     '年数の差を求める
        ' One year is taken off while this year's birthday has not yet come.
        If nowDate < DateAdd(DateInterval.Year, age, ageDate) Then
            ' Adding the year count back to the birth date gives this year's birthday; if now is
            ' still before it, one year comes off, so 40 becomes 39 in the example above.
            age = age - 1
        End If


        Return age

ErrorHandler:

        ' A failure gives 0, which WarekiDisp treats as "no age" and does not print.
        Return 0
    End Function

    '-------------------------------------------------------------------------------
    '   ふりがなの取得処理
    '-------------------------------------------------------------------------------
    Private Sub Furigana_ResultString(ByVal sender As Object, ByVal e As GrapeCity.Win.Input.ResultStringEventArgs) Handles Furigana.ResultString
        ' Each reading result is appended, not assigned, so the kana field builds up as the user
        ' keeps typing in the name field.
        Edit103.Text &= e.ReadString
    End Sub

    '-------------------------------------------------------------------------------
    '   郵便番号が入力された時の住所設定処理
    '-------------------------------------------------------------------------------
    Private Sub Mask104_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mask104.Leave
        Dim wAddress As String
        Dim dr As DataRow
        Dim wMailNo As String

        ' Any error during the lookup ends the handler silently and leaves the address field as it
        ' was.
        On Error GoTo ErrorHandler

        ' The lookup runs only when the address is still empty and the postal code has all 7
        ' characters, so an address the user typed is never overwritten.
        If (Edit105.TextLength = 0) And (Len(Mask104.Value) = 7) Then
            wMailNo = Mask104.Value
            ' Rows.Find searches by the primary key of the postal code table, using the
            ' 7-character value as the key.
            dr = dsMail.郵便番号テーブル.Rows.Find(wMailNo)
            If Not dr Is Nothing Then
                ' The prefecture and the rest of the address are joined with no separator.
                wAddress = dr("都道府県") + dr("住所")
            Else
                wAddress = ""
            End If
            ' The text is assigned only when it differs, which avoids a TextChanged event and an
            ' extra SetErrorMark call when nothing changes.
            If wAddress <> Edit105.Text Then
                Edit105.Text = wAddress
            End If
        End If
        Exit Sub

ErrorHandler:

    End Sub

    Private Sub Number201_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number201.ValueChanged
        ' The spin box value is copied into the field each time it changes.
        wLeftOffset = Number201.Value
    End Sub

    Private Sub Number202_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number202.ValueChanged
        wTopOffset = Number202.Value
    End Sub

    Private Sub MixedControl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            Edit102.TextChanged, Edit103.TextChanged, Mask104.TextChanged, Edit105.TextChanged, _
            Edit107.TextChanged, Edit108.TextChanged, Mask114.TextChanged, Mask111.TextChanged, _
            Edit109.TextChanged, Number101.ValueChanged
        ' Each edit in any of the listed fields runs SetErrorMark again, so its error marking
        ' follows every keystroke.
        SetErrorMark()
    End Sub

    Private Sub MixedControl2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            Number141.ValueChanged, Number140.ValueChanged, Number139.ValueChanged, Number138.ValueChanged, _
            Number137.ValueChanged, Number136.ValueChanged, Number135.ValueChanged, Number134.ValueChanged, _
            Number133.ValueChanged, Number132.ValueChanged, Number131.ValueChanged, Number130.ValueChanged, _
            Number129.ValueChanged, Number128.ValueChanged, Number127.ValueChanged, Number126.ValueChanged, _
            Number125.ValueChanged, Number124.ValueChanged
        ' These eighteen number boxes, Number124 to Number141, get the same SetErrorMark refresh
        ' on each value change.
        SetErrorMark()
    End Sub

    '配列を設定する
    Private Sub SetArray()

        Dim drv As DataRow
        Dim wBirthday As String
        Dim wAge As String
        Dim sex As Integer
        Dim kyu As Integer          'ヘルパー級
        Dim ii As Integer

        ' PrtPos is 1-based, so PrtPos 1 reads row 0 of DataView101.
        ii = PrtPos - 1

        ' Each column follows the same rule: DBNull becomes 0 or an empty string, and any other
        ' value is copied as it is.
        If IsDBNull(DataView101(ii)("ヘルパー員番号")) Then
            PrtHelperNum = 0
        Else
            PrtHelperNum = DataView101(ii)("ヘルパー員番号")
        End If
        If IsDBNull(DataView101(ii)("ヘルパー員漢字")) Then
            PrtHelperName = ""
        Else
            PrtHelperName = DataView101(ii)("ヘルパー員漢字")
        End If
        If IsDBNull(DataView101(ii)("ヘルパー員カナ名")) Then
            PrtHelperKana = ""
        Else
            PrtHelperKana = DataView101(ii)("ヘルパー員カナ名")
        End If

        If IsDBNull(DataView101(ii)("郵便番号")) Then
            PrtMail = ""
        Else
            PrtMail = DataView101(ii)("郵便番号")
        End If

        If IsDBNull(DataView101(ii)("住所１")) Then
            PrtAddress1 = ""
        Else
            PrtAddress1 = DataView101(ii)("住所１")
        End If
        If IsDBNull(DataView101(ii)("住所２")) Then
            PrtAddress2 = ""
        Else
            PrtAddress2 = DataView101(ii)("住所２")
        End If
        If IsDBNull(DataView101(ii)("電話番号")) Then
            PrtTel = ""
        Else
            PrtTel = DataView101(ii)("電話番号")
        End If
        If IsDBNull(DataView101(ii)("緊急電話")) Then
            PrtKinkyuTel = ""
        Else
            PrtKinkyuTel = DataView101(ii)("緊急電話")
        End If

        If IsDBNull(DataView101(ii)("メールアドレス")) Then
            PrtMailNumber = ""
        Else
            PrtMailNumber = DataView101(ii)("メールアドレス")
        End If

        If IsDBNull(DataView101(ii)("性別")) Then
            sex = 0
        Else
            sex = DataView101(ii)("性別")
        End If
        ' A code of 1 or 2 indexes SexName at 0 or 1; a null or 0 code prints nothing.
        If sex = 0 Then
            PrtSex = ""
        ElseIf (sex < 1) And (sex > 2) Then
            PrtSex = ""
        Else
            PrtSex = SexName(sex - 1)
        End If

        ' A null birth date prints as "0000/00/00"; otherwise the stored value is followed by
        ' three spaces and the full era date from WarekiConv mode 2.
        If IsDBNull(DataView101(ii)("生年月日")) Then
            PrtBirthDay = "0000/00/00"
        Else
            wBirthday = DataView101(ii)("生年月日")
            wAge = WarekiConv(wBirthday, 2)
            PrtBirthDay = wBirthday & "   " & wAge

        End If

        If IsDBNull(DataView101(ii)("入社日")) Then
            PrtNyusha = ""
        Else
            PrtNyusha = DataView101(ii)("入社日")
        End If

        If IsDBNull(DataView101(ii)("ヘルパー級")) Then
            kyu = 0
        Else
            kyu = DataView101(ii)("ヘルパー級")
        End If
        ' A grade of 0, or a null grade, prints blank; otherwise the number is printed as text.
        If kyu = 0 Then
            PrtKyu = ""
        Else
            PrtKyu = CStr(kyu)

        End If

        ' kyu is reused for the job code, which is looked up by primary key in the job table; code
        ' 0 or a code that is not found prints blank.
        If IsDBNull(DataView101(ii)("職種コード")) Then
            kyu = 0
        Else
            kyu = DataView101(ii)("職種コード")
        End If
        If kyu = 0 Then
            PrtShokushu = ""
        Else
            drv = dsCategory.ヘルパー職種.Rows.Find(kyu)
            If drv IsNot Nothing Then
                PrtShokushu = drv("職種名")
            Else
                PrtShokushu = ""
            End If
        End If

        If IsDBNull(DataView101(ii)("勤務形態")) Then
            kyu = 0
        Else
            kyu = DataView101(ii)("勤務形態")
        End If
        If kyu = 0 Then
            PrtKeitai = ""
        Else
            ' Codes 1 to 4 map to the four fixed employment type names.
            Select Case kyu
                Case 1
                    PrtKeitai = "常勤専従"
                Case 2
                    PrtKeitai = "常勤兼務"
                Case 3
                    PrtKeitai = "非常勤専従"
                Case 4
                    PrtKeitai = "非常勤兼務"
            End Select
        End If

        ' PrtJikyu is filled as rows 0 to 5 by columns 0 to 2. The row follows the service column
        ' groups in the order read below, and the column is 0 for 通常, 1 for 夜間 and 2 for 深夜. A
        ' null or 0 wage prints blank, and any other value is formatted with thousands separators,
        ' so 1500 gives "1,500".
        Dim wJikyu As Long

        If IsDBNull(DataView101(ii)("予防・通常")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("予防・通常")
        End If
        If wJikyu = 0 Then
            PrtJikyu(0, 0) = ""
        Else
            PrtJikyu(0, 0) = Format(wJikyu, "##,##0")
        End If

        If IsDBNull(DataView101(ii)("予防・夜間")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("予防・夜間")
        End If
        If wJikyu = 0 Then
            PrtJikyu(0, 1) = ""
        Else
            PrtJikyu(0, 1) = Format(wJikyu, "##,##0")
        End If
        If IsDBNull(DataView101(ii)("予防・深夜")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("予防・深夜")
        End If
        If wJikyu = 0 Then
            PrtJikyu(0, 2) = ""
        Else
            PrtJikyu(0, 2) = Format(wJikyu, "##,##0")
        End If

        ' Row 1 holds the three 生活援助 wages.
        If IsDBNull(DataView101(ii)("生活援助・通常")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("生活援助・通常")
        End If
        If wJikyu = 0 Then
            PrtJikyu(1, 0) = ""
        Else
            PrtJikyu(1, 0) = Format(wJikyu, "##,##0")
        End If
        If IsDBNull(DataView101(ii)("生活援助・夜間")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("生活援助・夜間")
        End If
        If wJikyu = 0 Then
            PrtJikyu(1, 1) = ""
        Else
            PrtJikyu(1, 1) = Format(wJikyu, "##,##0")
        End If
        If IsDBNull(DataView101(ii)("生活援助・深夜")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("生活援助・深夜")
        End If
        If wJikyu = 0 Then
            PrtJikyu(1, 2) = ""
        Else
            PrtJikyu(1, 2) = Format(wJikyu, "##,##0")
        End If
        ' Row 2 holds the three 身体生活生活 wages.
        If IsDBNull(DataView101(ii)("身体生活生活・通常")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("身体生活生活・通常")
        End If
        If wJikyu = 0 Then
            PrtJikyu(2, 0) = ""
        Else
            PrtJikyu(2, 0) = Format(wJikyu, "##,##0")
        End If
        If IsDBNull(DataView101(ii)("身体生活生活・夜間")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("身体生活生活・夜間")
        End If
        If wJikyu = 0 Then
            PrtJikyu(2, 1) = ""
        Else
            PrtJikyu(2, 1) = Format(wJikyu, "##,##0")
        End If
        If IsDBNull(DataView101(ii)("身体生活生活・深夜")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("身体生活生活・深夜")
        End If
        If wJikyu = 0 Then
            PrtJikyu(2, 2) = ""
        Else
            PrtJikyu(2, 2) = Format(wJikyu, "##,##0")
        End If

        ' Row 3 holds the three 身体生活同等 wages.
        If IsDBNull(DataView101(ii)("身体生活同等・通常")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("身体生活同等・通常")
        End If
        If wJikyu = 0 Then
            PrtJikyu(3, 0) = ""
        Else
            PrtJikyu(3, 0) = Format(wJikyu, "##,##0")
        End If
        If IsDBNull(DataView101(ii)("身体生活同等・夜間")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("身体生活同等・夜間")
        End If
        If wJikyu = 0 Then
            PrtJikyu(3, 1) = ""
        Else
            PrtJikyu(3, 1) = Format(wJikyu, "##,##0")
        End If
        If IsDBNull(DataView101(ii)("身体生活同等・深夜")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("身体生活同等・深夜")
        End If
        If wJikyu = 0 Then
            PrtJikyu(3, 2) = ""
        Else
            PrtJikyu(3, 2) = Format(wJikyu, "##,##0")
        End If
        ' Row 4 holds the three 身体生活身体 wages.
        If IsDBNull(DataView101(ii)("身体生活身体・通常")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("身体生活身体・通常")
        End If
        If wJikyu = 0 Then
            PrtJikyu(4, 0) = ""
        Else
            PrtJikyu(4, 0) = Format(wJikyu, "##,##0")
        End If
        If IsDBNull(DataView101(ii)("身体生活身体・夜間")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("身体生活身体・夜間")
        End If
        If wJikyu = 0 Then
            PrtJikyu(4, 1) = ""
        Else
            PrtJikyu(4, 1) = Format(wJikyu, "##,##0")
        End If
        If IsDBNull(DataView101(ii)("身体生活身体・深夜")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("身体生活身体・深夜")
        End If
        If wJikyu = 0 Then
            PrtJikyu(4, 2) = ""
        Else
            PrtJikyu(4, 2) = Format(wJikyu, "##,##0")
        End If

        ' Row 5 holds the three 身体介護 wages.
        If IsDBNull(DataView101(ii)("身体介護・通常")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("身体介護・通常")
        End If
        If wJikyu = 0 Then
            PrtJikyu(5, 0) = ""
        Else
            PrtJikyu(5, 0) = Format(wJikyu, "##,##0")
        End If
        If IsDBNull(DataView101(ii)("身体介護・夜間")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("身体介護・夜間")
        End If
        If wJikyu = 0 Then
            PrtJikyu(5, 1) = ""
        Else
            PrtJikyu(5, 1) = Format(wJikyu, "##,##0")
        End If
        If IsDBNull(DataView101(ii)("身体介護・深夜")) Then
            wJikyu = 0
        Else
            wJikyu = DataView101(ii)("身体介護・深夜")
        End If
        If wJikyu = 0 Then
            PrtJikyu(5, 2) = ""
        Else
            PrtJikyu(5, 2) = Format(wJikyu, "##,##0")
        End If

    End Sub

    'ヘルパー員一覧表のヘッダーを描画
    Private Sub DrawHeader(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal wx As Single, ByVal wy As Single)

        ' A thin 0.2 black pen is created on each call and disposed once the rule line is drawn.
        Dim PenBlack As New System.Drawing.Pen(Color.Black, 0.2F)
        Dim PosHolizontal As Integer
        Dim Size As Integer
        Dim wString As String
        Dim YOffset As Single
        Dim StringHeight As Single
        Dim x As Single
        Dim xx As Single
        Dim y As Single

        PosHolizontal = 0

        Size = 16
        wString = "ヘルパー員一覧表"
        YOffset = 0
        StringHeight = 0
        ' The size 16 title is drawn with DrawMidStr over the print width Xrange, starting at the
        ' header origin.
        DrawMidStr(e, wString, wx, wy, YOffset, Xrange, StringHeight, Size, PosHolizontal, 0)

        ' The creation date is zero-padded into YYYY/MM/DD, so year 2024, month 3, day 5 gives
        ' "2024/03/05".
        wString = Microsoft.VisualBasic.Right("0000" & CStr(MakeYear), 4) & "/" & _
            Microsoft.VisualBasic.Right("00" & CStr(MakeMonth), 2) & "/" & _
            Microsoft.VisualBasic.Right("00" & CStr(MakeDay), 2)
        Size = 12
        ' The date is drawn at size 12 with DrawRightStr, anchored at the right end of the print
        ' width and 4 units below the title line.
        DrawRightStr(e, wString, wx + Xrange, wy + 4, YOffset, StringHeight, Size, PosHolizontal, 0)


        x = wx
        ' A horizontal rule 10 units below the header origin runs across the full print width and
        ' separates the header from the list.
        y = wy + 10
        xx = wx + Xrange
        e.Graphics.DrawLine(PenBlack, x, y, xx, y)
        PenBlack.Dispose()
    End Sub

End Class
