' Builds and prints a monthly billing statement for one client on a Windows form, plus a few small
' form helpers. SetArray takes the client row chosen by StartUser and NowUserCount from DataView1.
' It groups that month's service rows from DataView3 by 番号 into insured and other-cost lines,
' taking counts from DataView4 and names from DataView5, and stores lines, totals and the capped
' amount in form fields. DrawTitleData, DrawDetail and DrawFooter draw from those fields, so
' SetArray must run for the current client before any of them. DataCheck sums the same client's
' monthly actuals through DataView4, and the remaining handlers move focus on Enter, hide the
' calendar and tick one menu item.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Globalization

Partial Public Class Demand01
    Inherits System.Windows.Forms.Form

    Dim NowUserCount As Integer         'データ上の該当ページ数
    Dim PrintUserMax As Integer         '対象になる利用者の１月内のページ数の合計
    Dim OtherPrintFlag As Boolean       'その他費用印刷の状態フラグ
    Dim CalFlag As Boolean

    ''' <summary>
    ''' Header strings filled by SetArray for the current client and read only by DrawTitleData.
    ''' </summary>
    Dim prtUserName As String
    Dim prtHutanshaName As String
    Dim prtJigyousho As String
    Dim prtMail As String
    Dim prtAddress As String
    Dim prtTel As String
    Dim prtFax As String
    Dim prtShienJigyousho As String
    '請求明細
    Dim ServiceNumber() As Integer
    Dim ServiceName() As String
    Dim ServiceTanka() As Integer
    Dim ServiceKaisu() As Integer
    Dim ServiceKingaku() As Long
    ''' <summary>
    ''' Sum of the printed insured line amounts; reset to 0 by SetArray before the lines are summed.
    ''' </summary>
    Dim ServiceKingakuTotal As Long
    'その他費用(保険給付対象外）
    Dim LineCount As Integer            'サービス項目数
    Dim OtherServiceNumber() As Integer
    Dim OtherServiceName() As String
    Dim OtherServiceTanka() As Integer
    Dim OtherServiceKaisu() As Integer
    Dim OtherServiceKingaku() As Long
    Dim OtherServiceKingakuTotal As Long
    Dim OtherLineCount As Integer       'サービス項目数

    Dim SeikyuKingaku As Long           '請求額
    Dim KoujhoKingaku As Long           '公費での助成額
    ''' <summary>
    ''' Cleared to 0 by SetArray when the billing month lies outside the client's 開始年月 to 終了年月
    ''' range, so no limit applies.
    ''' </summary>
    Dim Shikyugaku As Long              '支給限度額

    Dim TekiyouStartY As Integer        '適用期間開始年
    Dim TekiyouStartM As Integer        '適用期間開始月
    Dim TekiyouEndY As Integer          '適用期間終了年
    Dim TekiyouEndM As Integer          '適用期間終了月

    ''' <summary>
    ''' Client list; the current client is the row at StartUser + NowUserCount - 1.
    ''' </summary>
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    ''' <summary>
    ''' Monthly service rows per client, filtered by 年, 月 and 利用者番号 and sorted by 番号 in SetArray.
    ''' </summary>
    Friend WithEvents DataView3 As System.Data.DataView
    ''' <summary>
    ''' Actuals view whose RowFilter is overwritten by both SetArray and DataCheck.
    ''' </summary>
    Friend WithEvents DataView4 As System.Data.DataView
    ''' <summary>
    ''' Name lookup keyed by 種類 and 項目, read for 介護サービス内容.
    ''' </summary>
    Friend WithEvents DataView5 As System.Data.DataView
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' Returns the client's billed total, which is 0 when the month has no service rows; the
    ''' statement fields are reloaded only when such rows exist.
    ''' </summary>
    Private Function SetArray() As Long
        Dim TotalKingaku As Long
        Dim Index As Integer
        Dim StrFilter As String
        Dim i As Integer
        Dim RowIndex As Integer
        Dim Koumoku As Integer
        Dim Jisseki As Integer
        Dim Shurui As Integer
        Dim SvCount As Integer
        Dim JCal As New JapaneseCalendar

        ' Erase then ReDim gives fresh zero-filled arrays, so lines from the previously printed
        ' client cannot reappear; ReDim(30) allows indexes 0 to 30, so up to 31 lines of each
        ' kind.
        Erase ServiceNumber
        Erase ServiceName
        Erase ServiceTanka
        Erase ServiceKaisu
        Erase ServiceKingaku
        Erase OtherServiceNumber
        Erase OtherServiceName
        Erase OtherServiceTanka
        Erase OtherServiceKaisu
        Erase OtherServiceKingaku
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

        Dim Bangou As Integer
        Dim OtCount As Integer
        Dim OtKaisu() As Integer
        Dim OtName() As String
        Dim OtNumber() As Integer
        Dim OtTanka() As Integer
        Dim Cnt3 As Integer
        Dim Cnt4 As Integer
        Dim Cnt5 As Integer
        ' These working arrays must start at zero, because counts are added onto them with += as
        ' rows sharing a 番号 arrive.
        Dim SvKaisu() As Integer
        Dim SvName() As String
        Dim SvNumber(30) As Integer
        ReDim SvName(30)
        Dim SvTanka(30) As Integer
        ReDim SvKaisu(30)
        ReDim OtNumber(30)
        ReDim OtName(30)
        ReDim OtTanka(30)
        ReDim OtKaisu(30)

        SetArray = 0
        TotalKingaku = 0
        OtherLineCount = 0
        ' NowUserCount is counted from 1, so the first page of the run maps to row StartUser.
        RowIndex = Module1.StartUser + NowUserCount - 1
        If IsDBNull(DataView1(RowIndex)("利用者名・漢字")) Then
            prtUserName = ""
        Else
            prtUserName = CStr(DataView1(RowIndex)("利用者名・漢字"))
        End If
        prtHutanshaName = "本人"
        prtJigyousho = Module1.KaishaName
        prtMail = Module1.MailNumber
        prtAddress = Module1.KaishaAddress1 & Module1.KaishaAddress2
        prtTel = Module1.KaishaTelephon
        prtFax = Module1.KaishaFax
        prtShienJigyousho = Module1.KaishaName
        If IsDBNull(DataView1(RowIndex)("支給限度基準")) Then
            Shikyugaku = 0
        Else
            Shikyugaku = CLng(DataView1(RowIndex)("支給限度基準"))
        End If

        Dim YM As String
        If IsDBNull(DataView1(RowIndex)("開始年月")) Then
            YM = "000000"
        Else
            YM = CStr(DataView1(RowIndex)("開始年月"))
        End If
        ' 開始年月 is read as yyyyMM: "202304" gives year 2023 and month 4.
        TekiyouStartY = CInt(Microsoft.VisualBasic.Left(YM, 4))
        TekiyouStartM = CInt(Microsoft.VisualBasic.Right(YM, 2))
        If IsDBNull(DataView1(RowIndex)("終了年月")) Then
            YM = "000000"
        Else
            YM = CStr(DataView1(RowIndex)("終了年月"))
        End If
        TekiyouEndY = CInt(Microsoft.VisualBasic.Left(YM, 4))
        TekiyouEndM = CInt(Microsoft.VisualBasic.Right(YM, 2))

        Dim Naiyou As String
        Dim Tani As Integer
        Dim UserNo As Integer
        Dim OldBangou As Integer
        ' Month keys are compared as yyyyMM numbers, so 2024 and 5 give 202405.
        Dim NowYM As Long = Module1.CurrentYear * 100 + Module1.NowMonth
        Dim StartYM As Long = TekiyouStartY * 100 + TekiyouStartM
        Dim EndYM As Long = TekiyouEndY * 100 + TekiyouEndM
        ' Example: a range from 202304 to 202403 with NowYM 202405 fails the end test, so the
        ' limit is cleared.
        If NowYM < StartYM Or NowYM > EndYM Then
            Shikyugaku = 0
        End If

        If IsDBNull(DataView1(RowIndex)("利用者番号")) Then
            UserNo = 0
        Else
            UserNo = CInt(DataView1(RowIndex)("利用者番号"))
        End If

        StrFilter = "年 = " & Module1.CurrentYear & " And 月 = " & Module1.NowMonth & " And 利用者番号 = " & UserNo
        DataView3.RowFilter = StrFilter
        Cnt3 = DataView3.Count
        SvCount = 0
        OtCount = 0
        If Cnt3 > 0 Then
            ' Sorting by 番号 keeps rows of one line next to each other, which the change test on 番号
            ' below depends on.
            DataView3.Sort = "番号 ASC"
            OldBangou = -1
            For i = 0 To Cnt3 - 1
                If IsDBNull(DataView3(i)("番号")) Then
                    Bangou = 0
                Else
                    Bangou = CInt(DataView3(i)("番号"))
                End If
                If IsDBNull(DataView3(i)("種類")) Then
                    Shurui = 0
                Else
                    Shurui = CInt(DataView3(i)("種類"))
                End If
                If IsDBNull(DataView3(i)("項目")) Then
                    Koumoku = 0
                Else
                    Koumoku = CInt(DataView3(i)("項目"))
                End If
                If IsDBNull(DataView3(i)("単位数")) Then
                    Tani = 0
                Else
                    Tani = CInt(DataView3(i)("単位数"))
                End If

                ' A missing lookup row leaves the line name empty instead of failing.
                StrFilter = "種類 = " & Shurui & " And 項目 = " & Koumoku
                DataView5.RowFilter = StrFilter
                Cnt5 = DataView5.Count
                If Cnt5 > 0 Then
                    If IsDBNull(DataView5(0)("介護サービス内容")) Then
                        Naiyou = ""
                    Else
                        Naiyou = CStr(DataView5(0)("介護サービス内容"))
                    End If
                Else
                    Naiyou = ""
                End If

                ' A new statement line starts only when 番号 changes; further rows with the same 番号
                ' just add to its count. Rows whose 種類 or 項目 is 0 become other-cost lines, and all
                ' others become insured lines.
                If Bangou <> OldBangou Then
                    If Shurui = 0 Or Koumoku = 0 Then
                        OtCount = OtCount + 1
                    Else
                        SvCount = SvCount + 1
                    End If
                    OldBangou = Bangou
                    If Shurui = 0 Or Koumoku = 0 Then
                        ' Line numbers start at 1, while array slots start at 0.
                        OtNumber(OtCount - 1) = OtCount
                        OtName(OtCount - 1) = Naiyou
                        OtTanka(OtCount - 1) = Tani
                    Else
                        SvNumber(SvCount - 1) = SvCount
                        SvName(SvCount - 1) = Naiyou
                        SvTanka(SvCount - 1) = Tani
                    End If
                End If

                ' Narrowed to this line's 番号; only the first matching row's 実績合計 is used.
                StrFilter = "年 = " & Module1.CurrentYear & " And 月 = " & Module1.NowMonth & " And 利用者番号 = " & UserNo & " And 番号 = " & Bangou
                DataView4.RowFilter = StrFilter
                Cnt4 = DataView4.Count
                Jisseki = 0
                If Cnt4 > 0 Then
                    If IsDBNull(DataView4(0)("実績合計")) Then
                        Jisseki = 0
                    Else
                        Jisseki = CInt(DataView4(0)("実績合計"))
                    End If
                End If
                ' The count goes to whichever line was opened last, so it depends on the same
                ' 種類/項目 test as that line.
                If Shurui = 0 Or Koumoku = 0 Then
                    OtKaisu(OtCount - 1) += Jisseki
                Else
                    SvKaisu(SvCount - 1) += Jisseki
                End If
            Next

            ServiceKingakuTotal = 0
            OtherServiceKingakuTotal = 0
            If SvCount > 0 Then
                Index = 0
                For i = 0 To SvCount - 1
                    ' Lines with a zero unit value or a zero count are dropped, and the kept lines
                    ' are renumbered from 1 without gaps.
                    If SvTanka(i) <> 0 And SvKaisu(i) <> 0 Then
                        ServiceNumber(Index) = Index + 1
                        ServiceName(Index) = SvName(i)
                        ServiceTanka(Index) = SvTanka(i)
                        ServiceKaisu(Index) = SvKaisu(i)
                        ServiceKingaku(Index) = SvTanka(i) * SvKaisu(i)
                        ServiceKingakuTotal = ServiceKingakuTotal + ServiceKingaku(Index)
                        TotalKingaku = TotalKingaku + ServiceKingaku(Index)
                        Index = Index + 1
                    End If
                Next
            End If
            ' At this point LineCount counts only insured lines; the blank row, the heading and
            ' the other-cost lines are added further down.
            LineCount = Index

            ' Other-cost lines are copied only when other-cost printing is on; otherwise
            ' OtherLineCount stays 0 and the totals hold insured amounts only.
            If OtherPrintFlag AndAlso OtCount > 0 Then
                Index = 0
                For i = 0 To OtCount - 1
                    If OtTanka(i) <> 0 And OtKaisu(i) <> 0 Then
                        OtherServiceNumber(Index) = Index + 1
                        OtherServiceName(Index) = OtName(i)
                        OtherServiceTanka(Index) = OtTanka(i)
                        OtherServiceKaisu(Index) = OtKaisu(i)
                        OtherServiceKingaku(Index) = OtTanka(i) * OtKaisu(i)
                        OtherServiceKingakuTotal = OtherServiceKingakuTotal + OtherServiceKingaku(Index)
                        TotalKingaku = TotalKingaku + OtherServiceKingaku(Index)
                        Index = Index + 1
                    End If
                Next
                OtherLineCount = Index
                ' The extra 2 rows are the blank row and the heading that DrawDetail draws before
                ' the other-cost lines. Example: 3 insured lines and 2 others give LineCount 7.
                If OtherLineCount > 0 Then LineCount = LineCount + 2 + OtherLineCount
            End If

            SeikyuKingaku = ServiceKingakuTotal + OtherServiceKingakuTotal
            ' The covered amount is the smaller of the bill and the limit: a bill of 12,000 with a
            ' limit of 10,000 gives 10,000.
            If SeikyuKingaku > Shikyugaku Then
                KoujhoKingaku = Shikyugaku
            Else
                KoujhoKingaku = SeikyuKingaku
            End If
        End If

        SetArray = TotalKingaku
    End Function

    ''' <summary>
    ''' Returns the sum of the 実績合計 of this client's rows for the month, or 0 when there are none.
    ''' This sets DataView4.RowFilter, the same view SetArray filters per 番号, so whichever runs last
    ''' decides what the view shows.
    ''' </summary>
    Private Function DataCheck() As Integer
        Dim StrFilter As String
        DataCheck = 0
        Dim Jisseki As Integer
        Dim i As Integer
        ' Uses the same row rule as SetArray, so both read the same client.
        Dim RowIndex As Integer = Module1.StartUser + NowUserCount - 1
        Dim Cnt As Integer
        Dim UserNo As Integer

        If IsDBNull(DataView1(RowIndex)("利用者番号")) Then
            UserNo = 0
        Else
            UserNo = CInt(DataView1(RowIndex)("利用者番号"))
        End If

        StrFilter = "年 = " & Module1.CurrentYear & " And 月 = " & Module1.NowMonth & " And 利用者番号 = " & UserNo
        DataView4.RowFilter = StrFilter
        Cnt = DataView4.Count
        Jisseki = 0
        If Cnt > 0 Then
            For i = 0 To Cnt - 1
                ' Null actuals are skipped rather than counted as zero.
                If Not IsDBNull(DataView4(i)("実績合計")) Then
                    Jisseki = Jisseki + CInt(DataView4(i)("実績合計"))
                End If
            Next
        End If
        DataCheck = Jisseki
    End Function

    Private Sub DrawTitleData(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single)
        ' Nothing is drawn when the run has no pages for this client.
        If PrintUserMax = 0 Then
            Exit Sub
        End If

        Dim Style As Integer = 0
        Dim FontSize As Integer
        Dim Height As Single
        Dim Margin As Single = 0
        FontSize = 12
        Dim PrtStr As String = prtUserName
        Dim Line1 As String
        Dim Line2 As String
        Dim Width As Single
        ' Offsets are added to the block origin (x, y); Module1's draw helpers take the text plus
        ' position, margin, width or height, font size and style.
        Dim PosX As Single = x + 33
        Dim PosY As Single = y + 1
        Height = 9
        Margin = 2
        Module1.DrawLeftStr(e, PrtStr, PosX, PosY, Margin, Height, FontSize, Style, 1)

        PrtStr = prtHutanshaName
        PosX = x + 105
        Width = 39
        Margin = 0
        Module1.DrawMidStr(e, PrtStr, PosX, PosY, Margin, Width, Height, FontSize, Style, 1)

        PosX = x + 33
        Margin = 2
        PrtStr = prtJigyousho
        ' Names longer than 11 characters go onto two half-height lines: a 14-character name
        ' prints its first 11 and then its last 3 characters.
        If Len(PrtStr) > 11 Then
            Line1 = Microsoft.VisualBasic.Left(PrtStr, 11)
            Line2 = Microsoft.VisualBasic.Right(PrtStr, Len(PrtStr) - 11)
            PosY = y + 15
            Height = 5.5
            Module1.DrawLeftStr(e, Line1, PosX, PosY, Margin, Height, FontSize, Style, 1)
            PosY = y + 20.5
            Module1.DrawLeftStr(e, Line2, PosX, PosY, Margin, Height, FontSize, Style, 1)
        Else
            PosY = y + 12
            Height = 18
            Module1.DrawLeftStr(e, PrtStr, PosX, PosY, Margin, Height, FontSize, Style, 1)
        End If

        Margin = 0
        FontSize = 11
        PrtStr = prtMail
        PosX = x + 87
        PosY = y + 11
        Height = 4
        Module1.DrawLeftStr(e, PrtStr, PosX, PosY, Margin, Height, FontSize, Style, 1)

        FontSize = 12
        PrtStr = prtAddress
        PosY = y + 15
        Height = 6
        Module1.DrawLeftStr(e, PrtStr, PosX, PosY, Margin, Height, FontSize, Style, 1)

        FontSize = 11
        PrtStr = prtTel
        PosY = y + 21
        Height = 4
        Module1.DrawLeftStr(e, PrtStr, PosX, PosY, Margin, Height, FontSize, Style, 1)

        PrtStr = prtFax
        PosY = y + 25
        Module1.DrawLeftStr(e, PrtStr, PosX, PosY, Margin, Height, FontSize, Style, 1)

        FontSize = 12
        PrtStr = prtShienJigyousho
        PosX = x + 33
        PosY = y + 31.5
        Height = 13.5
        Margin = 2
        Module1.DrawLeftStr(e, PrtStr, PosX, PosY, Margin, Height, FontSize, Style, 1)
    End Sub

    ''' <summary>
    ''' Lcnt is the row index on the statement, and rows are spaced Ystep apart starting 56 below y.
    ''' </summary>
    Private Sub DrawDetail(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single, ByVal Lcnt As Integer)
        Dim Style As Integer = 0
        Dim FontSize As Integer = 12
        Dim Height As Single
        Dim Margin As Single = 0

        ' With 3 insured and 2 other lines, LineCount is 7: Lcnt 3 is the blank row, so nothing is
        ' drawn.
        If OtherPrintFlag And OtherLineCount > 0 And Lcnt = LineCount - OtherLineCount - 2 Then
            Exit Sub
        End If

        Dim PrtStr As String
        Dim Width As Single
        Dim PosX As Single
        Dim PosY As Single
        ' Lcnt 4 in the same example is the other-cost heading row, drawn in the same column
        ' widths as the detail lines.
        If OtherPrintFlag And OtherLineCount > 0 And Lcnt = LineCount - OtherLineCount - 1 Then
            PrtStr = "No"
            PosX = x
            PosY = y + Lcnt * Module1.Ystep + 56
            Width = 10
            Height = 9
            Module1.DrawMidStr(e, PrtStr, PosX, PosY, Margin, Width, Height, FontSize, Style, 1)
            PrtStr = "その他費用(保険給付対象外のサービス)"
            PosX = x + 10
            Width = 88
            Module1.DrawMidStr(e, PrtStr, PosX, PosY, Margin, Width, Height, FontSize, Style, 1)
            PrtStr = "単価"
            PosX = x + 98
            Width = 20
            Module1.DrawMidStr(e, PrtStr, PosX, PosY, Margin, Width, Height, FontSize, Style, 1)
            PrtStr = "回数"
            PosX = x + 118
            Width = 16
            Module1.DrawMidStr(e, PrtStr, PosX, PosY, Margin, Width, Height, FontSize, Style, 1)
            PrtStr = "利用者負担額(保険対象外)"
            PosX = x + 134
            Width = 48
            Module1.DrawMidStr(e, PrtStr, PosX, PosY, Margin, Width, Height, FontSize, Style, 1)
        Else
            ' Rows after the heading read the other-cost arrays from their first line, the rows
            ' before it the insured arrays by row index Lcnt.
            Dim Other As Boolean = Lcnt >= LineCount - OtherLineCount
            ' Row counts from 0 at the first other-cost line: in the example, Lcnt 5 and 6 give
            ' Row 0 and 1. For insured rows Row is negative but is not used.
            Dim Row As Integer = Lcnt - LineCount + OtherLineCount
            PrtStr = CStr(If(Other, OtherServiceNumber(Row), ServiceNumber(Lcnt)))
            PosX = x
            PosY = y + Lcnt * Module1.Ystep + 56
            Width = 10
            Height = 9
            Module1.DrawMidStr(e, PrtStr, PosX, PosY, Margin, Width, Height, FontSize, Style, 1)
            PrtStr = If(Other, OtherServiceName(Row), ServiceName(Lcnt))
            PosX = x + 10
            Margin = 2
            Module1.DrawLeftStr(e, PrtStr, PosX, PosY, Margin, Height, FontSize, Style, 1)
            PrtStr = Format(If(Other, OtherServiceTanka(Row), ServiceTanka(Lcnt)), "##,##0")
            PosX = x + 118
            Margin = 3
            Module1.DrawRightStr(e, PrtStr, PosX, PosY, Margin, Height, FontSize, Style, 1)
            PrtStr = Format(If(Other, OtherServiceKaisu(Row), ServiceKaisu(Lcnt)), "#0")
            PosX = x + 134
            Module1.DrawRightStr(e, PrtStr, PosX, PosY, Margin, Height, FontSize, Style, 1)
            PrtStr = Format(If(Other, OtherServiceKingaku(Row), ServiceKingaku(Lcnt)), "###,##0")
            PosX = x + 172
            Margin = 1.5
            Module1.DrawRightStr(e, PrtStr, PosX, PosY, Margin, Height, FontSize, Style, 1)
            ' The yen sign is left-aligned at the same x + 172 edge where the amount is
            ' right-aligned, so it follows the number.
            PrtStr = "円"
            PosX = x + 172
            Margin = 0
            Module1.DrawLeftStr(e, PrtStr, PosX, PosY, Margin, Height, FontSize, Style, 1)
        End If
    End Sub

    Private Sub DrawFooter(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single)
        Dim Style As Integer = 0
        Dim FontSize As Integer
        Dim Height As Single
        Dim Margin As Single = 0
        FontSize = 12
        ' Both footer amounts come from SetArray: the bill total at x + 80 and the covered amount
        ' at x + 172, on one line at y + 187.
        Dim PrtStr As String = Format(SeikyuKingaku, "###,##0")
        Dim PosX As Single = x + 80
        Dim PosY As Single = y + 187
        Height = 13
        Margin = 1.5
        Module1.DrawRightStr(e, PrtStr, PosX, PosY, Margin, Height, FontSize, Style, 1)
        PrtStr = Format(KoujhoKingaku, "###,##0")
        PosX = x + 172
        Module1.DrawRightStr(e, PrtStr, PosX, PosY, Margin, Height, FontSize, Style, 1)
    End Sub

    Private Sub GetCal(ByVal yy As Integer, ByVal mm As Integer, ByVal dd As Integer)
        ' Declared as Object, so getdaysinMonth is bound at run time, where Visual Basic matches
        ' GetDaysInMonth without regard to case.
        Dim Cal As Object = New GregorianCalendar
        Dim StartDate As Date = DateSerial(yy, mm, dd)
        ' Weekday with Sunday first gives 1 for a Sunday through 7 for a Saturday; with dd = 1
        ' this is the column of the month's first day.
        Module1.StartCal = Weekday(StartDate, FirstDayOfWeek.Sunday)
        ' Month length from the Gregorian calendar, for example 29 for February of a leap year.
        Module1.DayMax = Cal.getdaysinMonth(yy, mm)
    End Sub

    Private Sub MixedControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Combo101.KeyPress, ComboBox103.KeyPress, ComboBox105.KeyPress, Mask106.KeyPress, CheckBox107.KeyPress, CheckBox108.KeyPress, Number109.KeyPress, Number110.KeyPress, CheckBox111.KeyPress
        ' Enter is marked handled, so the control does not process it, and focus moves to the next
        ' tab-stop control, wrapping after the last one.
        If e.KeyChar = vbCr Then
            e.Handled = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    Private Sub MixedControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.Click, Combo101.Click, Number102.Click, ComboBox103.Click, Number104.Click, ComboBox105.Click, Mask106.Click
        ' Clicking any of these controls hides the month calendar and clears its flag.
        CalFlag = False
        MonthCalendar1.Visible = False
    End Sub

    ''' <summary>
    ''' All seven items are cleared first, so at most one stays checked; any n outside 1 to 7 leaves
    ''' none checked.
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
