' Prepares and prints a service statement for one user in a given year and month, and holds a few
' screen helpers. SetArray takes the current page's user from DataView1 and reads that user's
' service rows from DataView3. It names each row from DataView5, counts its delivered amount from
' DataView4, and fills the form-level header strings, line arrays and totals. DrawTitleData,
' DrawDetail and DrawFooter only read those fields, so SetArray must run for a user before that
' user's page is drawn. DataCheck totals the same user's delivered amounts on its own, and GetCal,
' the key handler and SetMenuItem serve the screen.
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Globalization
Imports GrapeCity.Win.ElTabelle

Partial Public Class Demand02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SetMenuItem makes these seven items act as one choice, with at most one of them checked.
    ''' </summary>
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' Header strings for the statement, set by SetArray for the current user and drawn by
    ''' DrawTitleData.
    ''' </summary>
    Dim prtUserName As String                                   '利用者名
    Dim prtHutanshaName As String                               '負担者名
    Dim prtJigyousho As String                                  '事業所名
    Dim prtMail As String                                       '郵便番号
    Dim prtAddress As String                                    '住所
    Dim prtTel As String                                        '電話
    Dim prtFax As String                                        'FAX
    Dim prtShienJigyousho As String                             '支援事業所名

    ''' <summary>
    ''' Parallel arrays for the insured lines, indexed by printed line from 0, filled by SetArray
    ''' and read by DrawDetail with the row index Lcnt.
    ''' </summary>
    Dim ServiceNumber() As Integer
    Dim ServiceName() As String                         '項目名
    Dim ServiceTanka() As Integer                       '単価
    Dim ServiceKaisu() As Integer                       '回数
    Dim ServiceKingakuTotal As Long                     '給付金額合計

    ''' <summary>
    ''' Parallel arrays for the lines outside insurance, filled only when OtherPrintFlag is True,
    ''' and read by DrawDetail after the extra header row.
    ''' </summary>
    Dim OtherServiceNumber() As Integer
    Dim OtherServiceName() As String                    '項目名
    Dim OtherServiceTanka() As Integer                  '単価
    Dim OtherServiceKaisu() As Integer                  '回数
    Dim OtherServiceKingakuTotal As Long                '給付対象外費用合計
    ''' <summary>
    ''' The number of uninsured lines actually filled. DrawDetail subtracts it from LineCount to
    ''' find the blank row, the header row and the first uninsured row.
    ''' </summary>
    Dim OtherLineCount As Integer                       '行データ数

    ''' <summary>
    ''' SeikyuKingaku is the insured total plus the uninsured total, and KoujhoKingaku is the
    ''' smaller of that sum and Shikyugaku. DrawFooter prints both.
    ''' </summary>
    Dim SeikyuKingaku As Long
    Dim KoujhoKingaku As Long
    Dim Shikyugaku As Long                              '支給限度基準額
    ''' <summary>
    ''' Start and end year and month of the limit amount's valid period, parsed from six-character
    ''' yyyymm strings in SetArray.
    ''' </summary>
    Dim TekiyouStartY As Integer                        '開始年月
    Dim TekiyouStartM As Integer
    Dim TekiyouEndY As Integer                          '終了年月
    Dim TekiyouEndM As Integer
    ''' <summary>
    ''' Builds the current user's statement data and returns the sum of all printed line amounts. It
    ''' first groups the user's month rows by 番号 into insured and uninsured working lists, summing
    ''' delivered counts. It then copies the groups that have nonzero units and counts into the
    ''' shared arrays, with amount = units × count.
    ''' </summary>
    Private Function SetArray() As Long

        Dim MoneySum As Long                                '金額合計

        Dim WhereString As String

        Dim Jcal As New System.Globalization.JapaneseCalendar

        Dim row As Integer                                  'データレコードカウント
        Dim row2 As Integer                                 'データレコードカウント
        Dim row3 As Integer                                 'データレコードカウント

        Dim No As Integer
        Dim Syubetsu As Integer
        Dim Koumoku As Integer
        Dim Tanka As Integer

        Dim Mcnt As Integer

        Dim BangouMem As Integer
        Dim LineNo As Integer
        Dim ServiceMem As String

        Dim Kikan_Gen As Integer

        Dim UserBangou As Integer

        Dim SvString As String

        Dim SvNow As Long
        Dim SvStart As Long
        Dim svEND As Long

        ' Erase followed by ReDim(30) gives every line array 31 fresh slots of zero or Nothing, so
        ' lines from the previous user never show on this user's page.
        Erase ServiceNumber, ServiceName, ServiceTanka, ServiceKaisu, ServiceKingaku, OtherServiceNumber, OtherServiceName, OtherServiceTanka, OtherServiceKaisu, OtherServiceKingaku

        ReDim ServiceNumber(30)
        ReDim ServiceName(30)
        ReDim ServiceTanka(30)
        ReDim ServiceKaisu(30)
        ReDim ServiceKingaku(30)

        ReDim OtherServiceNumber(30)
        ReDim OtherServiceName(30)
        ReDim OtherServiceTanka(30)
        ReDim OtherServiceKaisu(30)
        ReDim OtherServiceKingaku(30)

        ' Working lists: the first four hold insured groups at index Mcnt-1, the last four hold
        ' uninsured groups at index row2-1. With 31 slots each, a 32nd group of either kind would
        ' throw IndexOutOfRangeException.
        Dim KikanMem(30) As Integer
        Dim NoMem(30) As String
        Dim TankaMem1(30) As Integer
        Dim KaisuMem(30) As Integer
        Dim NoMem2(30) As Integer
        Dim ServiceMem2(30) As String
        Dim TankaMem2(30) As Integer
        Dim KaisuMem2(30) As Integer

        MoneySum = 0
        OtherLineCount = 0

        ' Row index into DataView1 for the page being printed, e.g. StartUser 10 and NowUserCount
        ' 3 give row 12.
        UserBangou = StartUser + NowUserCount - 1           'ページ現在数の計算

        If IsDBNull(DataView1.Item(UserBangou).Item("利用者名・漢字")) = True Then
            prtUserName = ""
        Else
            prtUserName = DataView1.Item(UserBangou).Item("利用者名・漢字")
        End If
        prtHutanshaName = "本人"
        prtJigyousho = KaishaName
        prtMail = MailNumber
        prtAddress = KaishaAddress1 & KaishaAddress2
        prtTel = KaishaTelephon
        prtFax = KaishaFax
        prtShienJigyousho = KaishaName

        If IsDBNull(DataView1.Item(UserBangou).Item("支給限度基準")) = True Then
            Shikyugaku = 0
        Else
            Shikyugaku = DataView1.Item(UserBangou).Item("支給限度基準")
        End If

        '開始年月
        If IsDBNull(DataView1.Item(UserBangou).Item("開始年月")) = True Then
            SvString = "000000"
        Else
            SvString = DataView1.Item(UserBangou).Item("開始年月")
        End If
        ' The year comes from the first four characters and the month from the last two, e.g.
        ' "202404" gives 2024 and 4. A null value becomes "000000", which gives 0 and 0.
        TekiyouStartY = CInt(Microsoft.VisualBasic.Left(SvString, 4))
        TekiyouStartM = CInt(Microsoft.VisualBasic.Right(SvString, 2))

        '終了年月
        If IsDBNull(DataView1.Item(UserBangou).Item("終了年月")) = True Then
            SvString = "000000"
        Else
            SvString = DataView1.Item(UserBangou).Item("終了年月")
        End If
        TekiyouEndY = CInt(Microsoft.VisualBasic.Left(SvString, 4))
        TekiyouEndM = CInt(Microsoft.VisualBasic.Right(SvString, 2))
        ' Year and month are packed as yyyymm numbers so one comparison checks the range, e.g. May
        ' 2024 is 202405.
        SvNow = CurrentYear * 100 + NowMonth
        SvStart = TekiyouStartY * 100 + TekiyouStartM
        svEND = TekiyouEndY * 100 + TekiyouEndM

        ' Outside the valid period the limit is zero, e.g. 202405 against a period of 202404 to
        ' 202503 keeps it. A null end date gives svEND 0, so the limit becomes 0 for any current
        ' month.
        If SvNow < SvStart Or SvNow > svEND Then
            Shikyugaku = 0
        End If

        '利用者番号を求める
        If IsDBNull(DataView1.Item(UserBangou).Item("利用者番号")) = True Then
            UserBangou = 0
        Else
            UserBangou = DataView1.Item(UserBangou).Item("利用者番号")
        End If

        '日付(年)が範囲内？
        WhereString = "年 = " & CurrentYear
        '日付(月)が範囲内？
        WhereString = WhereString & " And 月 = " & NowMonth
        '利用者番号
        WhereString = WhereString & " And 利用者番号 = " & UserBangou
        ' DataView3 now holds only this user's rows for CurrentYear and NowMonth.
        DataView3.RowFilter = WhereString
        row = DataView3.Count
        Mcnt = 0
        row2 = 0
        ' The totals, LineCount and the returned sum are computed only when at least one row
        ' matches. With no rows, MoneySum stays 0 and the line arrays stay empty.
        If row > 0 Then
            '番号で昇順ソート
            DataView3.Sort = "番号 ASC"
            BangouMem = -1
            ' The upper bound is evaluated once, before the loop variable overwrites row, so a
            ' Count of 5 visits rows 0 to 4.
            For row = 0 To (row - 1)
                If IsDBNull(DataView3.Item(row).Item("番号")) = True Then
                    No = 0
                Else
                    No = DataView3.Item(row).Item("番号")
                End If
                If IsDBNull(DataView3.Item(row).Item("種類")) = True Then
                    Syubetsu = 0
                Else
                    Syubetsu = DataView3.Item(row).Item("種類")
                End If
                If IsDBNull(DataView3.Item(row).Item("項目")) = True Then
                    Koumoku = 0
                Else
                    Koumoku = DataView3.Item(row).Item("項目")
                End If
                If IsDBNull(DataView3.Item(row).Item("単位数")) = True Then
                    Tanka = 0
                Else
                    Tanka = DataView3.Item(row).Item("単位数")
                End If

                ' Looks up the service name by 種類 and 項目, taking the first match or an empty name
                ' when nothing matches.
                WhereString = "種類 = " & Syubetsu & " And 項目 = " & Koumoku
                DataView5.RowFilter = WhereString
                row3 = DataView5.Count
                If row3 > 0 Then
                    If IsDBNull(DataView5.Item(0).Item("介護サービス内容")) = True Then
                        ServiceMem = ""
                    Else
                        ServiceMem = DataView5.Item(0).Item("介護サービス内容")
                    End If
                Else
                    ServiceMem = ""
                End If

                ' A new group starts only when 番号 differs from the previous row's. A row that
                ' repeats the number adds its delivered count to the group already open.
                If No <> BangouMem Then
                    ' A row with 種類 or 項目 equal to 0 counts as an uninsured service, and any other
                    ' row as an insured one.
                    If Syubetsu = 0 Or Koumoku = 0 Then
                        row2 = row2 + 1
                    Else
                        Mcnt = Mcnt + 1
                    End If
                    BangouMem = No
                    If Syubetsu = 0 Or Koumoku = 0 Then
                        NoMem2(row2 - 1) = row2
                        ServiceMem2(row2 - 1) = ServiceMem
                        TankaMem2(row2 - 1) = Tanka
                    Else
                        KikanMem(Mcnt - 1) = Mcnt
                        NoMem(Mcnt - 1) = ServiceMem
                        TankaMem1(Mcnt - 1) = Tanka
                    End If
                End If

                '期間
                WhereString = "年 = " & CurrentYear & " And 月 = " & NowMonth
                WhereString = WhereString & " And 利用者番号 = " & UserBangou
                WhereString = WhereString & " And 番号 = " & No
                ' The delivered count for this number is the 実績合計 of the first matching DataView4
                ' row, or 0 when none matches or it is null.
                DataView4.RowFilter = WhereString
                row3 = DataView4.Count
                Kikan_Gen = 0
                If row3 > 0 Then
                    If IsDBNull(DataView4.Item(0).Item("実績合計")) = True Then
                        Kikan_Gen = 0
                    Else
                        Kikan_Gen = DataView4.Item(0).Item("実績合計")
                    End If
                End If

                If Syubetsu = 0 Or Koumoku = 0 Then
                    KaisuMem2(row2 - 1) = KaisuMem2(row2 - 1) + Kikan_Gen
                Else
                    KaisuMem(Mcnt - 1) = KaisuMem(Mcnt - 1) + Kikan_Gen
                End If

            Next
            ServiceKingakuTotal = 0
            OtherServiceKingakuTotal = 0

            ' Compacts the insured groups into the print arrays and drops any group whose units or
            ' count is 0, so line numbers stay consecutive from 1.
            If Mcnt > 0 Then
                LineNo = 0
                For row = 0 To (Mcnt - 1)
                    If TankaMem1(row) <> 0 And KaisuMem(row) <> 0 Then
                        ServiceNumber(LineNo) = LineNo + 1
                        ServiceName(LineNo) = NoMem(row)
                        ServiceTanka(LineNo) = TankaMem1(row)
                        ServiceKaisu(LineNo) = KaisuMem(row)
                        ' e.g. 250 units and a count of 4 give an amount of 1,000.
                        ServiceKingaku(LineNo) = TankaMem1(row) * KaisuMem(row)
                        ServiceKingakuTotal = ServiceKingakuTotal + ServiceKingaku(LineNo)
                        MoneySum = MoneySum + ServiceKingaku(LineNo)
                        LineNo = LineNo + 1
                    End If
                Next
            End If

            ' At this point LineCount holds the insured lines only. It grows below if uninsured
            ' lines are added.
            LineCount = LineNo

            'その他サービス入れる？
            If OtherPrintFlag = True Then
                If row2 > 0 Then
                    LineNo = 0
                    For row = 0 To (row2 - 1)
                        If TankaMem2(row) <> 0 And KaisuMem2(row) <> 0 Then
                            OtherServiceNumber(LineNo) = LineNo + 1
                            OtherServiceName(LineNo) = ServiceMem2(row)
                            OtherServiceTanka(LineNo) = TankaMem2(row)
                            OtherServiceKaisu(LineNo) = KaisuMem2(row)
                            OtherServiceKingaku(LineNo) = TankaMem2(row) * KaisuMem2(row)
                            OtherServiceKingakuTotal = OtherServiceKingakuTotal + OtherServiceKingaku(LineNo)
                            MoneySum = MoneySum + OtherServiceKingaku(LineNo)
                            LineNo = LineNo + 1
                        End If
                    Next
                    OtherLineCount = LineNo
                    ' LineCount covers insured lines plus a blank row, the header and the uninsured
                    ' lines. DrawDetail uses the split between them to place the uninsured header.
                    If OtherLineCount > 0 Then LineCount = LineCount + 2 + OtherLineCount
                End If
            End If

            SeikyuKingaku = ServiceKingakuTotal + OtherServiceKingakuTotal
            ' The deduction is capped at the limit, e.g. a bill of 30,000 with a limit of 25,000
            ' gives 25,000, and a bill of 20,000 gives 20,000.
            If SeikyuKingaku > Shikyugaku Then
                KoujhoKingaku = Shikyugaku
            Else
                KoujhoKingaku = SeikyuKingaku
            End If

        End If

        ' When rows matched, MoneySum equals SeikyuKingaku, because both add the same line
        ' amounts.
        Return MoneySum

    End Function


    ''' <summary>
    ''' Returns the delivered total for the current page's user in the current year and month, the
    ''' sum of the 実績合計 of the user's rows.
    ''' </summary>
    Private Function DataCheck() As Integer

        Dim DataSum As Integer
        Dim WhereString As String

        Dim row As Integer                                  'データレコードカウント
        Dim Kikan_Gen As Integer

        Dim UserBangou As Integer

        DataSum = 0

        ' Uses the same page-to-row calculation as SetArray, so both methods work on the same user
        ' for a given page.
        UserBangou = StartUser + NowUserCount - 1           'ページ現在数の計算

        '利用者番号を求める
        If IsDBNull(DataView1.Item(UserBangou).Item("利用者番号")) = True Then
            UserBangou = 0
        Else
            UserBangou = DataView1.Item(UserBangou).Item("利用者番号")
        End If

        '期間
        WhereString = "年 = " & CurrentYear & " And 月 = " & NowMonth
        WhereString = WhereString & " And 利用者番号 = " & UserBangou
        DataView4.RowFilter = WhereString
        row = DataView4.Count
        Kikan_Gen = 0
        If row > 0 Then
            ' Unlike SetArray, this sums 実績合計 over all numbers for the user and skips null values
            ' instead of filtering by 番号. The bound is read once, so every matching row is
            ' visited.
            For row = 0 To (row - 1)
                If IsDBNull(DataView4.Item(row).Item("実績合計")) = False Then
                    Kikan_Gen = Kikan_Gen + DataView4.Item(row).Item("実績合計")
                End If
            Next
        End If
        DataSum = Kikan_Gen

        Return DataSum

    End Function
#Region "画面上の項目変更処理"
    ''' <summary>
    ''' Draws the user, payer, business and contact header at offsets from (x, y), using the strings
    ''' SetArray set.
    ''' </summary>
    Private Sub DrawTitleData(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single)

        Dim sFont As Integer
        Dim sFsize As Integer
        Dim sLine As Single
        Dim sAlign As Single
        Dim sKihon As String
        Dim sKihon1 As String
        Dim sKihon2 As String
        Dim sx As Single
        Dim sy As Single

        ' Nothing is drawn when there are no users to print.
        If PrintUserMax = 0 Then Exit Sub

        sFont = 0
        sFsize = 12                             'タイトルサイズ
        sKihon = prtUserName


        sy = y + 1
        sx = x + 33

        sLine = 9.0#
        sAlign = 2.0#
        Call DrawLeftStr(e, sKihon, sx, sy, sAlign, sLine, sFsize, sFont, 1)

        sKihon = prtHutanshaName
        sx = x + 105
        sAlign = 0
        Call DrawMidStr(e, sKihon, sx, sy, sAlign, 39, sLine, sFsize, sFont, 1)

        sx = x + 33
        sAlign = 2.0#
        sKihon = prtJigyousho
        ' A business name longer than 11 characters is split over two lines, e.g. 15 characters
        ' print as 11 and then 4. The split lines use a smaller sLine of 5.5 instead of 18.
        If Len(sKihon) > 11 Then
            sKihon1 = Microsoft.VisualBasic.Left(sKihon, 11)
            sKihon2 = Microsoft.VisualBasic.Right(sKihon, Len(sKihon) - 11)
            sy = y + 15
            sLine = 5.5
            Call DrawLeftStr(e, sKihon1, sx, sy, sAlign, sLine, sFsize, sFont, 1)
            sy = y + 20.5
            Call DrawLeftStr(e, sKihon2, sx, sy, sAlign, sLine, sFsize, sFont, 1)
        Else
            sy = y + 12
            sLine = 18.0#
            Call DrawLeftStr(e, sKihon, sx, sy, sAlign, sLine, sFsize, sFont, 1)
        End If

        ' The postal code, address, phone and fax share the column at x + 87 and are stacked from
        ' y + 11 down to y + 25.
        sAlign = 0
        sFsize = 11 'タイトルサイズ
        sKihon = prtMail
        sx = x + 87
        sy = y + 11
        sLine = 4.0#
        Call DrawLeftStr(e, sKihon, sx, sy, sAlign, sLine, sFsize, sFont, 1)

        sFsize = 12 'タイトルサイズ
        sKihon = prtAddress
        sy = y + 15
        sLine = 6.0#
        Call DrawLeftStr(e, sKihon, sx, sy, sAlign, sLine, sFsize, sFont, 1)

        sFsize = 11 'タイトルサイズ
        sKihon = prtTel
        sy = y + 21
        sLine = 4.0#
        Call DrawLeftStr(e, sKihon, sx, sy, sAlign, sLine, sFsize, sFont, 1)

        sKihon = prtFax
        sy = y + 25
        Call DrawLeftStr(e, sKihon, sx, sy, sAlign, sLine, sFsize, sFont, 1)

        sFsize = 12 'タイトルサイズ
        sKihon = prtShienJigyousho
        sx = x + 33
        sy = y + 31.5
        sLine = 13.5
        sAlign = 2
        Call DrawLeftStr(e, sKihon, sx, sy, sAlign, sLine, sFsize, sFont, 1)

    End Sub
    ''' <summary>
    ''' Draws one detail row Lcnt at height y + Lcnt × Ystep + 56. Rows before the uninsured section
    ''' come from the insured arrays, then a blank row, a header row and the uninsured rows follow.
    ''' </summary>
    Private Sub DrawDetail(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single, ByVal Lcnt As Integer)

        Dim sFont As Integer
        Dim sFsize As Integer
        Dim sLine As Single
        Dim sAlign As Single
        Dim sWidth As Single
        Dim sKihon As String
        Dim sx As Single
        Dim sy As Single

        sFont = 0
        sFsize = 12 'タイトルサイズ

        sAlign = 0

        ' e.g. 3 insured and 2 uninsured lines give LineCount 7. Row 3 (7 - 2 - 2) is left blank
        ' and ends here.
        If OtherPrintFlag = True And OtherLineCount > 0 Then
            If Lcnt = LineCount - OtherLineCount - 2 Then Exit Sub
        End If

        '画面に値をセットする項目
        If OtherPrintFlag = True And OtherLineCount > 0 Then
            ' In the same example, row 4 draws the column headings for the uninsured section in
            ' place of data.
            If Lcnt = LineCount - OtherLineCount - 1 Then
                '"No"
                sKihon = "No"
                sx = x
                sy = y + (Lcnt * Ystep) + 56
                sWidth = 10 : sLine = 9
                Call DrawMidStr(e, sKihon, sx, sy, sAlign, sWidth, sLine, sFsize, sFont, 1)

                '種類
                sKihon = "その他費用(保険給付対象外のサービス)"
                sx = x + 10
                sWidth = 88
                Call DrawMidStr(e, sKihon, sx, sy, sAlign, sWidth, sLine, sFsize, sFont, 1)

                '単価
                sKihon = "単価"
                sx = x + 98
                sWidth = 20
                Call DrawMidStr(e, sKihon, sx, sy, sAlign, sWidth, sLine, sFsize, sFont, 1)

                '回数
                sKihon = "回数"
                sx = x + 118
                sWidth = 16
                Call DrawMidStr(e, sKihon, sx, sy, sAlign, sWidth, sLine, sFsize, sFont, 1)

                '利用者負担額
                sKihon = "利用者負担額(保険対象外)"
                sx = x + 134
                sWidth = 48
                Call DrawMidStr(e, sKihon, sx, sy, sAlign, sWidth, sLine, sFsize, sFont, 1)
            Exit Sub
            End If
        End If

        ' Rows after the header read the uninsured arrays from their first line, the rows before it
        ' the insured arrays by row index Lcnt.
        Dim Other As Boolean = Lcnt >= LineCount - OtherLineCount
        ' In the example, row 5 gives Row 0 and row 6 gives Row 1. For insured rows Row is
        ' negative but is never used, because If evaluates only the branch it selects.
        Dim Row As Integer = Lcnt - LineCount + OtherLineCount
        '"No"
        sKihon = If(Other, OtherServiceNumber(Row), ServiceNumber(Lcnt))
        sx = x
        sy = y + (Lcnt * Ystep) + 56
        sWidth = 10 : sLine = 9
        Call DrawMidStr(e, sKihon, sx, sy, sAlign, sWidth, sLine, sFsize, sFont, 1)

        '種類
        sKihon = If(Other, OtherServiceName(Row), ServiceName(Lcnt))
        sx = x + 10
        sAlign = 2
        Call DrawLeftStr(e, sKihon, sx, sy, sAlign, sLine, sFsize, sFont, 1)

        '単価
        sKihon = Format(If(Other, OtherServiceTanka(Row), ServiceTanka(Lcnt)), "##,##0")
        sx = x + 118
        sAlign = 3
        Call DrawRightStr(e, sKihon, sx, sy, sAlign, sLine, sFsize, sFont, 1)

        '回数
        sKihon = Format(If(Other, OtherServiceKaisu(Row), ServiceKaisu(Lcnt)), "#0")
        sx = x + 134
        Call DrawRightStr(e, sKihon, sx, sy, sAlign, sLine, sFsize, sFont, 1)

        '金額
        sKihon = Format(If(Other, OtherServiceKingaku(Row), ServiceKingaku(Lcnt)), "###,##0")
        sx = x + 172
        sAlign = 1.5
        Call DrawRightStr(e, sKihon, sx, sy, sAlign, sLine, sFsize, sFont, 1)

        sKihon = "円"
        sx = x + 172
        sAlign = 0
        Call DrawLeftStr(e, sKihon, sx, sy, sAlign, sLine, sFsize, sFont, 1)

    End Sub
    ''' <summary>
    ''' Prints the billed total and the deduction, both right-aligned on the same row at y + 187.
    ''' </summary>
    Private Sub DrawFooter(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single)

        Dim sFont As Integer
        Dim sFsize As Integer
        Dim sLine As Single
        Dim sAlign As Single
        Dim sKihon As String
        Dim sx As Single
        Dim sy As Single

        sFont = 0
        sFsize = 12

        '請求金額
        sKihon = Format(SeikyuKingaku, "###,##0")
        sx = x + 80
        sy = y + 187
        sLine = 13 : sAlign = 1.5
        Call DrawRightStr(e, sKihon, sx, sy, sAlign, sLine, sFsize, sFont, 1)

        sKihon = Format(KoujhoKingaku, "###,##0")
        sx = x + 172
        Call DrawRightStr(e, sKihon, sx, sy, sAlign, sLine, sFsize, sFont, 1)

    End Sub
#End Region


    ''' <summary>
    ''' Sets StartCal to the weekday of the given date, with Sunday as 1, and DayMax to the number
    ''' of days in that month, e.g. day 1 of a month that starts on Wednesday gives 4.
    ''' </summary>
    Private Sub GetCal(ByVal yy As Integer, ByVal mm As Integer, ByVal dd As Integer)

        Dim uCal As Object = New System.Globalization.GregorianCalendar
        Dim myDate As Date

        '日付処理
        myDate = DateSerial(yy, mm, dd)
        StartCal = Weekday(myDate, FirstDayOfWeek.Sunday)                 'カレンダーの開始位置

        ' The calendar is held as Object, so GetDaysInMonth is resolved at run time, and February
        ' 2024 gives 29.
        DayMax = uCal.getdaysinMonth(yy, mm)                              '月末日を求める

    End Sub

    '----------------
    ' テキストボックスのキー処理
    '----------------
    Private Sub MixedControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Combo101.KeyPress, ComboBox103.KeyPress, ComboBox105.KeyPress, CheckBox106.KeyPress, CheckBox107.KeyPress, Number108.KeyPress, Number109.KeyPress, CheckBox110.KeyPress

        '入力されたキーがリターンキーか調べる
        If e.KeyChar = vbCr Then
            'イベントをキャンセルする
            e.Handled = True
            'Tabキーが押されたことにする
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If

    End Sub

#Region "MenuItem処理"
    ''' <summary>
    ''' Unchecks all seven items, then checks the item whose number is n. Any n outside 1 to 7
    ''' leaves every item unchecked.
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
