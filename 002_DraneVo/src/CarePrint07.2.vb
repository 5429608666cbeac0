' Prints one monthly care calendar per user, showing either planned visits or actual visits
' depending on whether CommonScheduleSW is 1 or 2. GetMaxPage counts how many users in a DataView1
' range have matching records, and this count sizes the page total. For each user, SetArray fills
' form-level per-day arrays (up to five slots a day) from DataView3 or DataView4, taking service
' text from DataView6 and helper names from dsHelper. GetCal and SetHoliday set StartCal, DayMax,
' Holiday and HolidayMax for the month. DrawTable, DrawHeader, DrawDay and DrawData then paint the
' grid and text for a page of one or two week blocks. DrawData reads only what the latest SetArray
' call stored, and DrawDay depends on GetCal and SetHoliday, so those must run first.
Option Explicit On
Imports System
Imports System.Globalization
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports GrapeCity.Win.ElTabelle


Partial Public Class CarePrint07
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' User list; GetMaxPage reads 利用者番号 from rows by position, so this view's current sort and
    ''' filter decide which users a st..en range covers.
    ''' </summary>
    Friend WithEvents DataView1 As System.Data.DataView
    ''' <summary>
    ''' SetArray looks up each record's helper number by primary key in the ヘルパー table to get the
    ''' helper's 漢字 name.
    ''' </summary>
    Friend WithEvents dsHelper As DraneVo.dsHelper
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

    ''' <summary>
    ''' Plan records. SetArray and GetMaxPage rewrite RowFilter for each user, so after either call
    ''' the view holds only the last user handled.
    ''' </summary>
    Friend WithEvents DataView3 As System.Data.DataView
    ''' <summary>
    ''' Holiday rows; SetHoliday filters them by 年度 and 月.
    ''' </summary>
    Friend WithEvents DataView5 As System.Data.DataView
    ''' <summary>
    ''' Actual records, handled exactly like DataView3 when CommonScheduleSW is 2.
    ''' </summary>
    Friend WithEvents DataView4 As System.Data.DataView
    ''' <summary>
    ''' Service lookup. Its filter is replaced for every record by 種類 and 項目, and only the first
    ''' match's text is used.
    ''' </summary>
    Friend WithEvents DataView6 As System.Data.DataView
    ''' <summary>
    ''' Entries stored per day, indexed by day − 1. SetArray writes indices 0 to 30 without
    ''' resizing, so the array must already hold at least 31 elements.
    ''' </summary>
    Private ArrayCnt() As Integer
    ''' <summary>
    ''' Start times as four-character strings, indexed (day − 1, slot) with slot 0 to 4. ArrayEnd,
    ''' ArrayService and ArrayName have the same shape and are filled slot for slot together.
    ''' </summary>
    Private ArrayStart(,) As String
    Private ArrayEnd(,) As String
    Private ArrayService(,) As String
    Private ArrayName(,) As String
    ''' <summary>
    ''' SetHoliday writes indices 0 to HolidayMax − 1 without resizing, so the buffer's capacity
    ''' must cover the month's holiday rows.
    ''' </summary>
    Private Holiday() As Integer            ' 休日格納用バッファ
    Private HolidayMax As Integer                 ' 休日格納数
    ''' <summary>
    ''' Full table height, used for the bottom rule and for every vertical line in DrawTable.
    ''' </summary>
    Private Yrange As Single

    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem

#End Region

    ''' <summary>
    ''' Loads one user's records for CurrentYear and NowMonth into the per-day arrays and returns
    ''' how many entries were stored. If CommonScheduleSW is neither 1 nor 2, nothing is filtered
    ''' and it returns 0.
    ''' </summary>
    Private Function SetArray(ByVal unum As Integer) As Integer

        Dim GetCount As Integer
        Dim GetDay As Integer
        Dim GetKind As Integer
        Dim GetKoumoku As Integer
        Dim GetHelper As Integer
        Dim j As Integer
        Dim r As Integer
        Dim HelperNum As Integer

        ' 変数初期化
        For j = 0 To 30
            ArrayCnt(j) = 0
        Next j

        ' 配列初期化
        Erase ArrayStart
        Erase ArrayEnd
        Erase ArrayService
        Erase ArrayName

        ReDim ArrayStart(30, 4)
        ReDim ArrayEnd(30, 4)
        ReDim ArrayService(30, 4)
        ReDim ArrayName(30, 4)

        Dim myFilter As String()
        Dim sName As String             ' ソート条件

        ' 対象データ抽出
        Select Case CommonScheduleSW
            Case 1  ' 予定表
                myFilter = New String() {"年 = ", CurrentYear, _
                                         " And 月 = ", NowMonth, _
                                         " And 利用者番号 = ", unum, _
                                         " And 予定 <> 0"}
                sName = String.Concat(myFilter)
                DataView3.RowFilter = sName             ' フィルタリング
                ' Sorting by day and then 番号 fills a day's slots in 番号 order, so the five kept for
                ' a day are the first five by that order.
                DataView3.Sort = "日 ASC, 番号 ASC"     ' ソート順
                GetCount = DataView3.Count              ' フィルタリングしたレコード数
            Case 2  ' 実績表            
                myFilter = New String() {"年 = ", CurrentYear, _
                                         " And 月 = ", NowMonth, _
                                         " And 利用者番号 = ", unum, _
                                         " And 実績 <> 0"}
                sName = String.Concat(myFilter)
                DataView4.RowFilter = sName             ' フィルタリング
                DataView4.Sort = "日 ASC, 番号 ASC"     ' ソート順
                GetCount = DataView4.Count              ' フィルタリングしたレコード数
        End Select

        If GetCount > 0 Then

            For j = 0 To GetCount - 1

                Select Case CommonScheduleSW
                    Case 1  ' 予定表
                        If IsDBNull(DataView3(j).Item("日")) = True Then
                            GetDay = -1
                        Else
                            ' 日 is 1-based and becomes a row index, e.g. 日 = 3 gives GetDay 2. A
                            ' null 日 gives −1, and the check below then skips the record.
                            GetDay = CInt(DataView3(j).Item("日") - 1)
                        End If
                        If IsDBNull(DataView3(j).Item("種類")) = True Then
                            GetKind = 0
                        Else
                            GetKind = CInt(DataView3(j).Item("種類"))
                        End If
                        If IsDBNull(DataView3(j).Item("項目")) = True Then
                            GetKoumoku = 0
                        Else
                            GetKoumoku = CInt(DataView3(j).Item("項目"))
                        End If
                    Case 2  ' 実績表            
                        If IsDBNull(DataView4(j).Item("日")) = True Then
                            GetDay = -1
                        Else
                            GetDay = CInt(DataView4(j).Item("日") - 1)
                        End If
                        If IsDBNull(DataView4(j).Item("種類")) = True Then
                            GetKind = 0
                        Else
                            GetKind = CInt(DataView4(j).Item("種類"))
                        End If
                        If IsDBNull(DataView4(j).Item("項目")) = True Then
                            GetKoumoku = 0
                        Else
                            GetKoumoku = CInt(DataView4(j).Item("項目"))
                        End If
                End Select

                If GetDay <> -1 Then

                    ' At most five entries per day are kept, matching the five three-row slots
                    ' DrawTable draws. A sixth record for the same day is skipped and not counted.
                    If ArrayCnt(GetDay) < 5 Then

                        ' 介護サービス内容
                        sName = "種類 = " & _
                                CStr(GetKind) & _
                                " And 項目 = " & _
                                CStr(GetKoumoku)
                        DataView6.RowFilter = sName
                        r = DataView6.Count
                        ' If no service row matches, or its text is null, the slot gets empty
                        ' text.
                        If r > 0 Then
                            If IsDBNull(DataView6(0).Item("介護サービス内容")) = True Then
                                ArrayService(GetDay, ArrayCnt(GetDay)) = ""
                            Else
                                ArrayService(GetDay, ArrayCnt(GetDay)) = _
                                    CStr(DataView6(0).Item("介護サービス内容"))
                            End If
                        Else
                            ArrayService(GetDay, ArrayCnt(GetDay)) = ""
                        End If

                        Select Case CommonScheduleSW
                            Case 1  ' 予定表
                                If IsDBNull(DataView3(j).Item("開始時間")) = True Then
                                    ' A missing or empty time is stored as "0000" so that
                                    ' DrawData's two-character slicing still gives "00:00".
                                    ArrayStart(GetDay, ArrayCnt(GetDay)) = "0000"
                                Else
                                    If DataView3(j).Item("開始時間") = "" Then
                                        ArrayStart(GetDay, ArrayCnt(GetDay)) = "0000"
                                    Else
                                        ArrayStart(GetDay, ArrayCnt(GetDay)) = CStr(DataView3(j).Item("開始時間"))
                                    End If
                                End If
                                If IsDBNull(DataView3(j).Item("終了時間")) = True Then
                                    ArrayEnd(GetDay, ArrayCnt(GetDay)) = "0000"
                                Else
                                    If DataView3(j).Item("終了時間") = "" Then
                                        ArrayEnd(GetDay, ArrayCnt(GetDay)) = "0000"
                                    Else
                                        ArrayEnd(GetDay, ArrayCnt(GetDay)) = CStr(DataView3(j).Item("終了時間"))
                                    End If
                                End If
                                If IsDBNull(DataView3(j).Item("ヘルパー員番号")) = True Then
                                    HelperNum = 0
                                Else
                                    HelperNum = CInt(DataView3(j).Item("ヘルパー員番号"))
                                End If
                            Case 2  ' 実績表            
                                If IsDBNull(DataView4(j).Item("開始時間")) = True Then
                                    ArrayStart(GetDay, ArrayCnt(GetDay)) = "0000"
                                Else
                                    If DataView4(j).Item("開始時間") = "" Then
                                        ArrayStart(GetDay, ArrayCnt(GetDay)) = "0000"
                                    Else
                                        ArrayStart(GetDay, ArrayCnt(GetDay)) = CStr(DataView4(j).Item("開始時間"))
                                    End If
                                End If
                                If IsDBNull(DataView4(j).Item("終了時間")) = True Then
                                    ArrayEnd(GetDay, ArrayCnt(GetDay)) = "0000"
                                Else
                                    If DataView4(j).Item("終了時間") = "" Then
                                        ArrayEnd(GetDay, ArrayCnt(GetDay)) = "0000"
                                    Else
                                        ArrayEnd(GetDay, ArrayCnt(GetDay)) = CStr(DataView4(j).Item("終了時間"))
                                    End If
                                End If
                                If IsDBNull(DataView4(j).Item("ヘルパー員番号")) = True Then
                                    HelperNum = 0
                                Else
                                    HelperNum = CInt(DataView4(j).Item("ヘルパー員番号"))
                                End If
                        End Select

                        ' A helper number of 0 leaves the slot as Nothing from the ReDim.
                        ' DrawData's concatenation then treats it as empty text.
                        If HelperNum <> 0 Then
                            Dim drHelper As DataRow = dsHelper.ヘルパー.Rows.Find(HelperNum)
                            If Not drHelper Is Nothing Then
                                ArrayName(GetDay, ArrayCnt(GetDay)) = _
                                    CStr(drHelper.Item("ヘルパー員漢字"))
                            Else
                                ArrayName(GetDay, ArrayCnt(GetDay)) = ""
                            End If
                        End If
                        ' The slot counter advances even when the service or name text is empty,
                        ' so slot positions follow the sorted record order.
                        ArrayCnt(GetDay) += 1
                    End If
                End If
            Next j
        End If

        ' 項目のカウント
        GetCount = 0
        ' The result is the number of stored entries, not the number of filtered records. For
        ' example, seven records on day 4 plus two on day 10 give 5 + 2 = 7.
        For j = 0 To 30
            GetCount += ArrayCnt(j)
        Next j

        Return GetCount

    End Function

    ' 表部の描画
    Private Sub DrawTable(ByVal e As PrintPageEventArgs, ByVal x As Single, ByVal y As Single)

        ' Draws the empty grid for one page: a shaded header row, two week blocks each made of a
        ' day row and five three-row slots, seven 34-wide columns, the title above the grid and
        ' the weekday labels in the header row.
        Dim myPen As Pen = New Pen(Drawing.Color.Black, 0.1)
        Dim myPen2 As Pen = New Pen(Drawing.Color.Black, 0.3)
        Dim myBrush As New SolidBrush(System.Drawing.Color.Black)

        Dim sGyoumuName As String

        Dim myBackGround As New SolidBrush(System.Drawing.Color.Gainsboro)   ' 背景色

        ' ペンの設定
        myPen.DashStyle = DashStyle.Solid
        myPen2.DashStyle = DashStyle.Solid

        ' 背景色（曜日）
        e.Graphics.FillRectangle( _
                myBackGround, _
                x, _
                y, _
                Xrange, _
                Ystep)

        ' 罫線（曜日部分）
        e.Graphics.DrawLine( _
           myPen2, _
           x, _
           y + Ystep, _
           x + Xrange, _
           y + Ystep)

        ' 罫線（曜日部分）
        e.Graphics.DrawLine( _
           myPen2, _
           x, _
           y + Ystep * 2, _
           x + Xrange, _
           y + Ystep * 2)

        ' 罫線（１段目のヘッダ部分）
        For j As Integer = 1 To 4
            ' Four thin rules split the first block's rows below the day row into five three-row
            ' slots. Slot j starts at row 2 + 3j, the same offset DrawData uses.
            e.Graphics.DrawLine( _
                        myPen, _
                        x, _
                        y + (j * Ystep * 3) + (Ystep * 2), _
                        x + Xrange, _
                        y + (j * Ystep * 3) + (Ystep * 2))
        Next j

        ' 罫線（２段目のヘッダ部分）
        e.Graphics.DrawLine( _
                        myPen2, _
                        x, _
                        y + (82.8! + 0), _
                        x + Xrange, _
                        y + (82.8! + 0))

        ' 罫線（２段目のヘッダ部分）
        For j As Integer = 1 To 4
            ' The second block's rules use the fixed offsets 82.8 and 78.2, not Ystep. Changing
            ' Ystep therefore moves the text that DrawDay and DrawData place at Ystep*17 and
            ' Ystep*18 without moving these rules.
            e.Graphics.DrawLine( _
                        myPen, _
                        x, _
                        y + (j * Ystep * 3) + (82.8! + 0), _
                        x + Xrange, _
                        y + (j * Ystep * 3) + (82.8! + 0))
        Next j

        ' 罫線（一行目）
        e.Graphics.DrawLine( _
                        myPen2, _
                        x, _
                        y + 0, _
                        x + Xrange, _
                        y + 0)

        ' 罫線（一行目）
        e.Graphics.DrawLine( _
                        myPen2, _
                        x, _
                        y + (82.8! - 4.6!), _
                        x + Xrange, _
                        y + (82.8! - 4.6!))

        ' 罫線（二行目）
        e.Graphics.DrawLine( _
                        myPen2, _
                        x, _
                        y + Yrange, _
                        x + Xrange, _
                        y + Yrange)

        ' 縦線（ヘッダー部分）
        For j As Integer = 1 To 6
            ' Six inner rules at multiples of 34 form seven columns. DrawDay and DrawData place
            ' column i at x + (i − 1)*34, so the width must change in all three methods together.
            ' The right border is at Xrange, so the last column runs from 6*34 to Xrange.
            e.Graphics.DrawLine( _
                myPen, _
                x + (j * 34), _
                y + 0, _
                x + (j * 34), _
                y + Yrange)
        Next j

        ' 縦線（ヘッダー部分）
        e.Graphics.DrawLine( _
            myPen2, _
            x + 0, _
            y + 0, _
            x + 0, _
            y + Yrange)

        ' 縦線（ヘッダー部分）
        e.Graphics.DrawLine( _
            myPen2, _
            x + Xrange, _
            y + 0, _
            x + Xrange, _
            y + Yrange)

        ' ヘッダー
        Select Case CommonScheduleSW
            ' The title's month number comes from NowMonth, and the title text depends on which
            ' table is being printed.
            Case 1  ' 予定表
                sGyoumuName = NowMonth & "月度・利用者月間予定表"
            Case 2  ' 実績表            
                sGyoumuName = NowMonth & "月度・利用者月間実績表"
        End Select
        ' The title is centered across the table width, 15 units above its top edge, at size 16.
        DrawMidStr(e, sGyoumuName, x, y - 15, 0, Xrange, 0, 16, 0, 0)

        ' Youbi(0) gets style argument 2 and Youbi(6) gets 1. These are the values DrawDay passes
        ' for columns 1 and 7, so the header labels and the day numbers mark those columns alike.
        DrawMidStr(e, Youbi(0), x + (34 * 0), y, 0, 34, Ystep, 10, 2, 0)
        DrawMidStr(e, Youbi(1), x + (34 * 1), y, 0, 34, Ystep, 10, 0, 0)
        DrawMidStr(e, Youbi(2), x + (34 * 2), y, 0, 34, Ystep, 10, 0, 0)
        DrawMidStr(e, Youbi(3), x + (34 * 3), y, 0, 34, Ystep, 10, 0, 0)
        DrawMidStr(e, Youbi(4), x + (34 * 4), y, 0, 34, Ystep, 10, 0, 0)
        DrawMidStr(e, Youbi(5), x + (34 * 5), y, 0, 34, Ystep, 10, 0, 0)
        DrawMidStr(e, Youbi(6), x + (34 * 6), y, 0, 34, Ystep, 10, 1, 0)

        myPen.Dispose()
        myPen2.Dispose()
        myBrush.Dispose()
        myBackGround.Dispose()

    End Sub

    ''' <summary>
    ''' Draws the page furniture around the grid: the user name at top left, the date from MakeYear,
    ''' MakeMonth and MakeDay at top right, and the page counter below the table.
    ''' </summary>
    Private Sub DrawHeader(ByVal e As PrintPageEventArgs, ByVal x As Single, ByVal y As Single, _
                           ByVal uname As String, ByVal pg As Integer, ByVal pm As Integer)

        ' 利用者名
        Dim szBuff As String
        szBuff = "利用者：" & uname
        DrawLeftStr(e, szBuff, x, y - 9, 4, 0, 11, 0, 0)

        ' 年月日
        szBuff = MakeYear & "年 " & MakeMonth & "月 " & MakeDay & "日"
        DrawRightStr(e, szBuff, x + Xrange, y - 7, 5, 0, 10, 0, 0)

        ' ページ数
        szBuff = "ページ  " & CStr(pg) & " / " & CStr(pm)
        ' The page label sits Ystep*35 below the table top, right-aligned to its right edge. For
        ' example, pg 3 and pm 12 give "ページ  3 / 12".
        DrawRightStr(e, szBuff, x + Xrange, y + (Ystep * 35), 10, 0, 10, 0, 0)

    End Sub

    ''' <summary>
    ''' Writes day numbers into the day rows. st is the first day on the page, px is the column of
    ''' that day, and rn = 2 adds a second seven-day block. For example, st = 1 and px = 4 put days
    ''' 1 to 4 in columns 4 to 7, then days 5 to 11 in block two.
    ''' </summary>
    Private Sub DrawDay(ByVal e As PrintPageEventArgs, ByVal x As Single, ByVal y As Single, _
                        ByVal st As Integer, ByVal px As Integer, ByVal rn As Integer)

        Dim HalfNum As Integer
        Dim i As Integer
        Dim j As Integer
        Dim work As Single

        Dim szDay As String
        Dim MyYoubiType As Integer

        HalfNum = st

        ' HalfNum advances for every column, even past DayMax, so cells after the month's end stay
        ' blank while the loop finishes.
        For i = px To 7

            ' 月末の場合は終了
            If HalfNum <= DayMax Then

                szDay = CStr(HalfNum)

                ' 曜日の種類を設定
                work = x + ((i - 1) * 34)
                MyYoubiType = 0

                ' 休日判定
                If 0 < HolidayMax Then
                    ' A day found in Holiday gets type 1, the same style as column 1.
                    For j = 0 To HolidayMax - 1
                        If HalfNum = Holiday(j) Then
                            MyYoubiType = 1
                            Exit For
                        End If
                    Next j
                End If

                If MyYoubiType = 0 Then
                    ' A day that is not a holiday takes its column number as its type, so only
                    ' columns 1 and 7 get non-zero styles.
                    MyYoubiType = i
                End If

                ' Here j is reused as the style argument after the holiday scan: type 1 gives 2,
                ' type 7 gives 1, and any other type gives 0.
                Select Case MyYoubiType
                    Case 1
                        j = 2
                    Case 7
                        j = 1
                    Case Else
                        j = 0
                End Select

                DrawMidStr(e, szDay, work, y + Ystep, 0, 34, Ystep, 10, j, 0)

            End If

            HalfNum += 1

        Next i

        ' 後半分（３／１）
        If rn = 2 Then

            ' The second block continues numbering from where the first block stopped and always
            ' starts at column 1.
            For i = 1 To 7

                ' 月末の場合は終了
                If HalfNum <= DayMax Then

                    szDay = CStr(HalfNum)

                    ' 曜日の種類を設定
                    work = x + ((i - 1) * 34)
                    MyYoubiType = 0

                    ' 休日判定
                    If 0 < HolidayMax Then
                        For j = 0 To HolidayMax - 1
                            If HalfNum = Holiday(j) Then
                                MyYoubiType = 1
                                Exit For
                            End If
                        Next j
                    End If

                    If MyYoubiType = 0 Then
                        MyYoubiType = i
                    End If

                    Select Case MyYoubiType
                        Case 1
                            j = 2
                        Case 7
                            j = 1
                        Case Else
                            j = 0
                    End Select

                    DrawMidStr(e, szDay, work, y + (Ystep * 17), 0, 34, Ystep, 10, j, 0)

                End If
                HalfNum += 1
            Next i

        End If

    End Sub

    ''' <summary>
    ''' Writes each stored entry into its day's column, using the same st, px and rn traversal as
    ''' DrawDay. Each entry takes three rows: time range, service text and helper name.
    ''' </summary>
    Private Sub DrawData(ByVal e As PrintPageEventArgs, ByVal x As Single, ByVal y As Single, _
                         ByVal st As Integer, ByVal px As Integer, ByVal rn As Integer)

        Dim flag As Integer
        Dim i As Integer
        Dim j As Integer

        Dim HalfNum As Integer

        Dim sTime As String
        Dim sTemp As String
        Dim sHelper As String

        Dim work As Single

        flag = 0

        HalfNum = st

        For i = px To 7

            ' 月末の場合は終了
            If HalfNum <= DayMax Then

                ' ArrayCnt is indexed by day − 1, so day 15 reads index 14. Days with no entries
                ' are skipped.
                If ArrayCnt(HalfNum - 1) <> 0 Then

                    For j = 0 To ArrayCnt(HalfNum - 1) - 1

                        ' 時間
                        sTime = Strings.Left(ArrayStart(HalfNum - 1, j), 2) & ":" & _
                                Strings.Right(ArrayStart(HalfNum - 1, j), 2)
                        sTemp = Strings.Left(ArrayEnd(HalfNum - 1, j), 2) & ":" & _
                                Strings.Right(ArrayEnd(HalfNum - 1, j), 2)
                        ' The time range is built from the first two and last two characters of
                        ' each stored time. For example, "0930" and "1100" give "09:30 ～ 11:00".
                        sTime = sTime & " ～ " & sTemp

                        ' サービス内容取り出し
                        sTemp = Strings.Left(ArrayService(HalfNum - 1, j) & _
                                      "　　　　　　　　　", 9)

                        ' ヘルパー員
                        sHelper = Strings.Left(ArrayName(HalfNum - 1, j) & _
                                        "　　　　　　　　　", 9)

                        work = x + ((i - 1) * 34)
                        ' Slot j uses rows 2 + 3j, 3 + 3j and 4 + 3j of the first block, so slot 4
                        ' lands on rows 14 to 16.
                        DrawMidStr(e, sTime, work, y + (j * Ystep * 3) + (Ystep * 2), 0, 34, Ystep, 9, 0, 0)

                        ' The service and helper texts are padded with nine full-width spaces and
                        ' then cut to nine characters. Longer text is truncated, e.g. a
                        ' twelve-character name loses its last three characters.
                        DrawLeftStr(e, sTemp, work, y + (j * Ystep * 3) + (Ystep * 3), 1, Ystep, 9, 0, 0)

                        DrawLeftStr(e, sHelper, work, y + (j * Ystep * 3) + (Ystep * 4), 1, Ystep, 9, 0, 0)

                    Next j

                End If

            End If

            HalfNum += 1

        Next i

        ' 後半分（３／１）
        If rn = 2 Then

            ' Second-block entries use rows 18 + 3j to 20 + 3j, sixteen rows below their
            ' first-block equivalents.
            For i = 1 To 7

                ' 月末の場合は終了
                If HalfNum <= DayMax Then

                    If ArrayCnt(HalfNum - 1) <> 0 Then

                        For j = 0 To ArrayCnt(HalfNum - 1) - 1

                            sTime = Strings.Left(ArrayStart(HalfNum - 1, j), 2) & ":" & _
                                    Strings.Right(ArrayStart(HalfNum - 1, j), 2)
                            sTemp = Strings.Left(ArrayEnd(HalfNum - 1, j), 2) & ":" & _
                                    Strings.Right(ArrayEnd(HalfNum - 1, j), 2)
                            sTime = sTime & " ～ " & sTemp

                            ' サービス内容取り出し
                            sTemp = Strings.Left(ArrayService(HalfNum - 1, j) & _
                                          "　　　　　　　　　", 9)

                            ' ヘルパー員
                            sHelper = Strings.Left(ArrayName(HalfNum - 1, j) & _
                                            "　　　　　　　　　", 9)

                            work = x + ((i - 1) * 34)
                            DrawMidStr(e, sTime, work, y + (j * Ystep * 3) + (Ystep * 18), 0, 34, Ystep, 9, 0, 0)

                            DrawLeftStr(e, sTemp, work, y + (j * Ystep * 3) + (Ystep * 19), 1, Ystep, 9, 0, 0)

                            DrawLeftStr(e, sHelper, work, y + (j * Ystep * 3) + (Ystep * 20), 1, Ystep, 9, 0, 0)

                        Next j

                    End If

                End If

                HalfNum += 1

            Next i
        End If

    End Sub

    ' 指定されたデータの項目数
    Private Function GetMaxRow(ByVal yy As Integer, ByVal mm As Integer) As Integer

        ' Returns the number of week rows the month needs beyond four. StartCal is the column of
        ' day 1, and DayMax is the month length.
        Call GetCal(yy, mm)
        Select Case StartCal
            Case 1  ' 月曜日開始（予備）
                ' Day 1 in column 1 with 28 days fills exactly four rows, giving 0. Any longer
                ' month spills into a fifth row.
                If DayMax > 28 Then
                    Return 1
                Else
                    Return 0
                End If
            ' Starting in columns 2 to 5, months of 28 to 31 days always need exactly five rows.
            Case 2, 3, 4, 5
                Return 1
            Case 6  ' 土曜日開始
                ' Day 1 in column 6 with 31 days puts days 1 to 2 in row one, days 3 to 30 in four
                ' more rows and day 31 in a sixth row, giving 2.
                If DayMax > 30 Then
                    Return 2
                Else
                    Return 1
                End If
            Case 7  ' 日曜日開始
                ' Day 1 in column 7 leaves one day in row one, so 30 or 31 days need a sixth row.
                If DayMax > 29 Then
                    Return 2
                Else
                    Return 1
                End If
        End Select

    End Function

    ' 指定されたデータの項目数
    Private Function GetMaxPage(ByVal yy As Integer, ByVal mm As Integer, ByVal st As Integer, ByVal en As Integer) As Integer

        ' Counts the users at DataView1 positions st to en that have at least one plan or actual
        ' record this month, while showing progress. yy and mm are not used.
        Dim ThisPage As Integer
        Dim i As Integer

        Dim rec As Integer
        Dim uno As Integer
        Dim sName As String             ' ソート条件
        Dim myFilter As String()

        ' 該当データが存在するかをチェック
        rec = DataView1.Count
        ' An empty user list returns 0 before the progress bar is shown.
        If rec = 0 Then
            Return 0
        End If

        ' プログレスバー(Step:ページめくり時)
        With ProgressBar1
            .Minimum = 0
            ' One progress step per user position, so the bar reaches Maximum after position en.
            .Maximum = en - st + 1
            .Step = 1
            .Value = 0
            .BringToFront()
            .Visible = True
        End With

        ThisPage = 0

        For i = st To en

            If IsDBNull(DataView1(i).Item("利用者番号")) = True Then
                uno = 0
            Else
                uno = CInt(DataView1(i).Item("利用者番号"))
            End If

            ' A user number of 0 or null is never counted.
            If uno <> 0 Then
                ' 対象データ抽出
                Select Case CommonScheduleSW
                    Case 1  ' 予定表
                        myFilter = New String() {"年 = ", CurrentYear, _
                                                 " And 月 = ", NowMonth, _
                                                 " And 利用者番号 = ", uno, _
                                                 " And 予定 <> 0"}
                        sName = String.Concat(myFilter)
                        DataView3.RowFilter = sName             ' フィルタリング
                        rec = DataView3.Count                   ' フィルタリングしたレコード数
                    Case 2  ' 実績表            
                        myFilter = New String() {"年 = ", CurrentYear, _
                                                 " And 月 = ", NowMonth, _
                                                 " And 利用者番号 = ", uno, _
                                                 " And 実績 <> 0"}
                        sName = String.Concat(myFilter)
                        DataView4.RowFilter = sName             ' フィルタリング
                        rec = DataView4.Count                   ' フィルタリングしたレコード数
                End Select
                ' If CommonScheduleSW is neither 1 nor 2, rec still holds DataView1.Count, so
                ' every user with a non-zero number is counted.
                If rec > 0 Then
                    ThisPage += 1
                End If
            End If
            ProgressBar1.Value = i - st + 1
        Next i

        ProgressBar1.Visible = False

        Return ThisPage

    End Function

    ' ***************************************
    ' 当月・翌月のカレンダー関数
    ' ***************************************
    Private Sub GetCal(ByVal yy As Integer, ByVal mm As Integer)

        ' Sets StartCal from the first day of yy/mm and DayMax from CurrentYear/NowMonth. The two
        ' values come from the same month only when the arguments match those globals.
        Dim MyValue As Object
        Dim myCalendar As Object = New GregorianCalendar()
        Dim FirstDay As Date

        ' ****************************
        ' 月始まりを求める
        ' ****************************
        FirstDay = DateSerial(yy, mm, 1)
        ' Weekday with its default numbering returns 1 to 7, and DrawDay and GetMaxRow use this
        ' value as the column of day 1.
        StartCal = Weekday(FirstDay)

        ' ****************************
        ' 月終わりを求める
        ' ****************************
        MyValue = myCalendar.getdaysinMonth(CurrentYear, NowMonth)
        ' The month length is read from the calendar for CurrentYear and NowMonth, e.g. 29 for a
        ' leap-year February.
        DayMax = MyValue


    End Sub

    ' ***************************************
    ' 当月の休日判定
    ' ***************************************
    Private Sub SetHoliday(ByVal yy As Integer, ByVal mm As Integer)

        ' Loads this month's holiday day numbers for DrawDay. The filter uses CurrentYear and
        ' NowMonth, not yy and mm.
        Dim myFilter As String
        Dim i As Integer

        ' 対象データ抽出
        myFilter = "年度 = " & CurrentYear & " And 月 = " & NowMonth
        DataView5.RowFilter = myFilter
        ' HolidayMax counts every filtered row, including rows whose 日 is null.
        HolidayMax = DataView5.Count
        If 0 < HolidayMax Then
            For i = 0 To HolidayMax - 1
                ' A null 日 leaves Holiday(i) unchanged, so that slot keeps whatever value was
                ' stored there before.
                If IsDBNull(DataView5(i).Item("日")) = True Then
                Else
                    Holiday(i) = CInt(DataView5(i).Item("日"))
                End If
            Next i
        End If

    End Sub

    ' *********************************************************************
    '　機能：リターンキーでカーソルを移動
    '　引数：なし
    ' 戻値：なし
    '*********************************************************************
    Private Sub MixedControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Combo101.KeyPress, ComboBox103.KeyPress, ComboBox105.KeyPress, Number106.KeyPress, Number107.KeyPress

        ' Enter moves focus forward through the listed input controls instead of being typed.
        If e.KeyChar = vbCr Then     'Enterｷｰが押されたか調べる

            e.Handled = True              'キーイベントをキャンセル
            ' The focus move goes forward, includes only tab stops, descends into nested controls
            ' and wraps around to the first control.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        End If
    End Sub

    ''' <summary>
    ''' Checks only the menu item matching n, from 1 to 7. Any other n leaves all seven items
    ''' unchecked.
    ''' </summary>
    Private Sub SetMenuItem(ByVal n As Integer)

        ' ＯＦＦに
        MenuItem1.Checked = False
        MenuItem2.Checked = False
        MenuItem3.Checked = False
        MenuItem4.Checked = False
        MenuItem5.Checked = False
        MenuItem6.Checked = False
        MenuItem7.Checked = False

        ' カレント項目をＯＮに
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
