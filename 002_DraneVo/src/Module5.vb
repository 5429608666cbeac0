Option Strict Off
Option Explicit On

''' <summary>
''' Fills the slip frames of Module2.DrawHeader01 (サービス利用票 sw 0, サービス提供票 sw 1) and
''' Module3.DrawHeader02 (their appendix sheets, sw 0 to 3) for CarePrint01, 02, 04 and 05: one
''' client's service lines of CurrentYear/NowMonth (利用者予定データ) with their planned (利用者予定)
''' and actual (利用者実績) counts per day, and the list of pages the chosen clients take.
''' </summary>
Module Module5

    '利用者１名分のサービス行
    Dim SlipCount As Integer            '行数
    Dim SlipTime(,) As String           '提供時間帯（開始・終了）
    Dim SlipName() As String            'サービス内容
    Dim SlipCode() As String            'サービスコード
    Dim SlipUnit() As Integer           '単位数
    Dim SlipOffice(,) As String         '事業所名・事業所番号
    Dim SlipCnt(,,) As Integer          '回数（行, 0:予定 1:実績, 日）日 0 は合計
    Dim SlipSum(1) As Integer           '予定・実績の合計回数
    'ページ
    Dim PageUser() As DataRowView       'ページの利用者
    Dim PageLine() As Integer           'ページの先頭行
    Dim PageOffice As Integer           '対象の支援事業所番号（0:全て）
    Dim PageCount As Integer            'ページ数
    Dim PageNow As Integer              '次に印刷するページ
    '読込先
    Dim vEntry As DataView              '利用者予定データ
    Dim vPlan As DataView               '利用者予定
    Dim vResult As DataView             '利用者実績
    Dim vAllowance As DataView          '介護給付費
    Dim tCompany As DataTable           '介護事業所（Nothing のときは自社）

    ''' <summary>
    ''' Sets the views the slips are read from. company Nothing names every line's office with the
    ''' company of the settings (KaishaName, KaishaShienNum).
    ''' </summary>
    Public Sub SetViews(ByVal entry As DataView, ByVal plan As DataView, ByVal result As DataView, _
                        ByVal allowance As DataView, ByVal company As DataTable)
        vEntry = entry
        vPlan = plan
        vResult = result
        vAllowance = allowance
        tCompany = company
    End Sub

    ''' <summary>
    ''' Lists the pages of the clients dv(st) to dv(en): rows service lines a page, at least one page
    ''' a client. skip 1 leaves out a client with no planned or actual count, skip 2 one with no
    ''' actual count. office other than 0 takes only that support office's lines. Returns the pages,
    ''' and DrawPage starts again at the first.
    ''' </summary>
    Public Function SetPages(ByVal dv As DataView, ByVal st As Integer, ByVal en As Integer, ByVal rows As Integer, _
                             ByVal skip As Integer, ByVal office As Integer, ByVal pb As ProgressBar) As Integer
        Dim i As Integer
        Dim n As Integer
        Dim p As Integer = 0

        '当月カレンダー
        StartCal = Weekday(DateSerial(CurrentYear, NowMonth, 1), FirstDayOfWeek.Sunday)
        DayMax = Date.DaysInMonth(CurrentYear, NowMonth)
        PageOffice = office
        If Not pb Is Nothing Then
            pb.Maximum = en - st + 1
            pb.Value = 0
            pb.BringToFront()
            pb.Visible = True
        End If
        For i = st To en
            SetSlip(dv(i))
            If skip = 0 Or (skip = 1 And SlipSum(0) + SlipSum(1) > 0) Or (skip = 2 And SlipSum(1) > 0) Then
                For n = 0 To Math.Max(SlipCount - 1, 0) \ rows
                    ReDim Preserve PageUser(p)
                    ReDim Preserve PageLine(p)
                    PageUser(p) = dv(i)
                    PageLine(p) = n * rows
                    p = p + 1
                Next
            End If
            If Not pb Is Nothing Then pb.Value = i - st + 1
        Next
        If Not pb Is Nothing Then pb.Visible = False
        PageCount = p
        PageNow = 0
        Return p
    End Function

    ''' <summary>
    ''' Draws the next page of the list SetPages made, at LMargin and TMargin in millimetres, and
    ''' asks for another while there is one. sheet -1 draws the slip of DrawHeader01 sw with the
    ''' planned counts, and the actual ones when result is True; sheet 0 to 3 draws the appendix of
    ''' DrawHeader02 sheet, with the planned counts for 0 and 2, the actual for 1 and 3.
    ''' </summary>
    Public Sub DrawPage(ByVal e As Printing.PrintPageEventArgs, ByVal sw As Integer, ByVal sheet As Integer, ByVal result As Boolean)
        Dim y As Single
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        If PageCount = 0 Then
            Exit Sub
        End If
        SetSlip(PageUser(PageNow))
        If sheet < 0 Then
            Ystep = 9
            YLineMax = 15
            DrawSlip(e, LMargin, TMargin, PageUser(PageNow), sw, PageLine(PageNow), result)
            y = TMargin + 194
        Else
            Ystep = 6
            DrawSheet(e, LMargin, TMargin + 14, PageUser(PageNow), sheet, PageLine(PageNow))
            y = TMargin + 186
        End If
        DrawRightStr(e, "ページ  " & (PageNow + 1) & " / " & PageCount, LMargin + Xrange, y, 0, 4, 8, 0, 0)
        PageNow = (PageNow + 1) Mod PageCount
        e.HasMorePages = (PageNow > 0)
    End Sub

    Private Sub SetSlip(ByVal u As DataRowView)
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim d As Integer
        Dim r As DataRowView
        Dim c As DataRow
        Dim vs() As DataView = {vPlan, vResult}
        Dim ws() As String = {"予定", "実績"}
        Dim ym As String = "年 = " & CurrentYear & " And 月 = " & NowMonth & " And 利用者番号 = " & GetNum(u("利用者番号"))

        If PageOffice = 0 Then
            vEntry.RowFilter = ym
        Else
            vEntry.RowFilter = ym & " And サービス事業所番号 = " & PageOffice
        End If
        vEntry.Sort = "番号 ASC"
        SlipCount = vEntry.Count
        ReDim SlipTime(SlipCount, 1)
        ReDim SlipName(SlipCount)
        ReDim SlipCode(SlipCount)
        ReDim SlipUnit(SlipCount)
        ReDim SlipOffice(SlipCount, 1)
        ReDim SlipCnt(SlipCount, 1, 31)
        SlipSum(0) = 0
        SlipSum(1) = 0
        For i = 0 To SlipCount - 1
            r = vEntry(i)
            SlipTime(i, 0) = HourMin(GetStr(r("開始時間")))
            SlipTime(i, 1) = HourMin(GetStr(r("終了時間")))
            ' サービス内容 is the first 介護給付費 row of the line's 種類 and 項目.
            vAllowance.RowFilter = "種類 = " & GetNum(r("種類")) & " And 項目 = " & GetNum(r("項目"))
            SlipName(i) = ""
            If vAllowance.Count > 0 Then SlipName(i) = GetStr(vAllowance(0)("介護サービス内容"))
            SlipCode(i) = Format(GetNum(r("種類")), "00") & Format(GetNum(r("項目")), "0000")
            SlipUnit(i) = GetNum(r("単位数"))
            SlipOffice(i, 0) = KaishaName
            SlipOffice(i, 1) = KaishaShienNum
            If Not tCompany Is Nothing Then
                c = tCompany.Rows.Find(GetNum(r("サービス事業所番号")))
                SlipOffice(i, 0) = ""
                SlipOffice(i, 1) = ""
                If Not c Is Nothing Then
                    SlipOffice(i, 0) = GetStr(c("居宅支援事業所名"))
                    SlipOffice(i, 1) = GetStr(c("支援事業所番号"))
                End If
            End If
            ' The counts of the line are the 利用者予定 and 利用者実績 rows of the same 番号.
            For j = 0 To 1
                vs(j).RowFilter = ym & " And 番号 = " & GetNum(r("番号"))
                For k = 0 To vs(j).Count - 1
                    For d = 1 To 31
                        SlipCnt(i, j, d) += GetNum(vs(j)(k)(ws(j) & d))
                    Next
                    SlipCnt(i, j, 0) += GetNum(vs(j)(k)(ws(j) & "合計"))
                Next
                SlipSum(j) += SlipCnt(i, j, 0)
            Next
        Next
    End Sub

    ''' <summary>
    ''' The slip: the frame, the client's fields in its upper block and up to YLineMax service lines
    ''' from line first, each with its time, service, units, office and counts per day.
    ''' </summary>
    Private Sub DrawSlip(ByVal e As Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single, _
                         ByVal u As DataRowView, ByVal sw As Integer, ByVal first As Integer, ByVal result As Boolean)
        Dim i As Integer
        Dim j As Integer
        Dim d As Integer
        Dim s As String
        Dim dy As Single

        DrawHeader01(e, x, y, sw)

        '保険者番号・被保険者番号（１桁１枠）
        s = GetStr(u("保険者番号"))
        For i = 1 To Math.Min(Len(s), 6)
            DrawMidStr(e, Mid(s, i, 1), x + 31 + i * 5, y + 8, 0, 5, 10, 9, 0, 0)
        Next
        s = GetStr(u("被保険者番号"))
        For i = 1 To Math.Min(Len(s), 10)
            DrawMidStr(e, Mid(s, i, 1), x + 11 + i * 5, y + 18, 0, 5, 10, 9, 0, 0)
        Next
        DrawMidStr(e, GetStr(u("保険者名")), x + 90, y + 8, 0, 37, 10, 9, 0, 0)
        '居宅介護支援事業者・担当者
        DrawMidStr(e, KaishaName, x + 152, y + 8, 0, 52, 5, 8, 0, 0)
        DrawMidStr(e, KaishaTantouName, x + 152, y + 13, 0, 52, 5, 8, 0, 0)
        DrawMidStr(e, GetStr(u("利用者名・カナ")), x + 90, y + 18, 0, 37, 4, 7, 0, 0)
        DrawMidStr(e, GetStr(u("利用者名・漢字")), x + 90, y + 22, 0, 37, 6, 10, 0, 0)

        '生年月日（明・大・昭に丸）
        s = GetStr(u("生年月日"))
        If Len(s) = 10 AndAlso IsDate(s) Then
            Dim jc As New System.Globalization.JapaneseCalendar
            Dim bd As Date = CDate(s)
            j = jc.GetEra(bd)
            If j >= 1 And j <= 3 Then DrawCircle(e, x + 14.5 + j * 7, y + 32, 4, 0.1)
            DrawRightStr(e, CStr(jc.GetYear(bd)), x + 22.5, y + 35, 0.3, 7, 8, 0, 0)
            DrawRightStr(e, CStr(bd.Month), x + 29.5, y + 35, 0.3, 7, 8, 0, 0)
            DrawRightStr(e, CStr(bd.Day), x + 36.5, y + 35, 0.3, 7, 8, 0, 0)
        End If
        '性別（1:女 2:男）
        Select Case GetNum(u("性別"))
            Case 1
                DrawCircle(e, x + 62, y + 35, 4, 0.1)
            Case 2
                DrawCircle(e, x + 55, y + 35, 4, 0.1)
        End Select
        '要介護状態区分（3 to 7: 要介護１ to ５）
        j = GetNum(u("要介護状態")) - 2
        If j >= 1 And j <= 5 Then DrawCircle(e, x + 107 + j * 3.5!, y + 30.5, 3.3, 0.1)

        '区分支給限度基準額
        j = GetNum(u("支給限度基準"))
        If j > 0 Then
            If sw = 0 Then
                DrawRightStr(e, Format(j, "#,##0"), x + 170, y + 28, 1, 14, 9, 0, 0)
            Else
                DrawRightStr(e, Format(j, "#,##0"), x + 173, y + 28, 0.5, 6, 9, 0, 0)
            End If
        End If
        '限度額適用期間（平成の年と月）
        For i = 0 To 1
            s = GetStr(u(IIf(i = 0, "開始年月", "終了年月")))
            If Len(s) = 7 AndAlso Val(Left(s, 4)) > 0 Then
                If sw = 0 Then
                    dy = y + 29 + i * 6
                    DrawRightStr(e, CStr(Val(Left(s, 4)) - 1988), x + 220, dy, 0.5, 6, 8, 0, 0)
                    DrawRightStr(e, CStr(Val(Right(s, 2))), x + 228.5, dy, 0.5, 6, 8, 0, 0)
                Else
                    dy = y + 34.5 + i * 3.5
                    DrawRightStr(e, CStr(Val(Left(s, 4)) - 1988), x + 162, dy, 0.5, 3.5, 7, 0, 0)
                    DrawRightStr(e, CStr(Val(Right(s, 2))), x + 170.5, dy, 0.5, 3.5, 7, 0, 0)
                End If
            End If
        Next

        'サービス行（上段:予定 下段:実績）
        For i = first To Math.Min(first + YLineMax, SlipCount) - 1
            dy = y + (i - first) * Ystep + 57
            If SlipTime(i, 0) <> "" Then DrawMidStr(e, SlipTime(i, 0) & "～", x, dy, 0, 18, 4.5, 7, 0, 0)
            DrawMidStr(e, SlipTime(i, 1), x, dy + 4.5, 0, 18, 4.5, 7, 0, 0)
            DrawLeftStr(e, SlipName(i), x + 18, dy, 1, 4.5, 7, 0, 0)
            DrawRightStr(e, SlipUnit(i) & "単位", x + 66, dy + 4.5, 1, 4.5, 7, 0, 0)
            DrawLeftStr(e, SlipOffice(i, 0), x + 66, dy, 1, Ystep, 7, 0, 0)
            For j = 0 To IIf(result, 1, 0)
                For d = 1 To DayMax
                    If SlipCnt(i, j, d) <> 0 Then DrawMidStr(e, CStr(SlipCnt(i, j, d)), x + 106 + d * 5, dy + j * 4.5!, 0, 5, 4.5, 8, 0, 0)
                Next
                DrawMidStr(e, CStr(SlipCnt(i, j, 0)), x + 266, dy + j * 4.5!, 0, 7, 4.5, 8, 0, 0)
            Next
        Next
    End Sub

    ''' <summary>
    ''' The appendix sheet: the frame and up to 16 service lines from line first, each with its office,
    ''' service, code, units, count and points; on the client's last page the total points, the
    ''' client's limit and the points over and within it.
    ''' </summary>
    Private Sub DrawSheet(ByVal e As Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single, _
                          ByVal u As DataRowView, ByVal sw As Integer, ByVal first As Integer)
        Dim i As Integer
        Dim c As Integer = sw Mod 2     '0:予定 1:実績
        Dim dy As Single
        Dim total As Integer = 0
        Dim limit As Integer = GetNum(u("支給限度基準"))

        DrawHeader02(e, x, y, GetStr(u("利用者名・漢字")), sw)
        For i = 0 To SlipCount - 1
            total += SlipUnit(i) * SlipCnt(i, c, 0)
        Next
        For i = first To Math.Min(first + 16, SlipCount) - 1
            dy = y + (i - first) * Ystep + 11
            DrawLeftStr(e, SlipOffice(i, 0), x, dy, 0.5, Ystep, 6, 0, 0)
            DrawMidStr(e, SlipOffice(i, 1), x + 29, dy, 0, 16, Ystep, 6, 0, 0)
            DrawLeftStr(e, SlipName(i), x + 45, dy, 0.5, Ystep, 7, 0, 0)
            DrawMidStr(e, SlipCode(i), x + 76, dy, 0, 13, Ystep, 7, 0, 0)
            DrawRightStr(e, Format(SlipUnit(i), "#,##0"), x + 99.5, dy, 1, Ystep, 7, 0, 0)
            If SlipCnt(i, c, 0) <> 0 Then
                DrawRightStr(e, CStr(SlipCnt(i, c, 0)), x + 127, dy, 1, Ystep, 7, 0, 0)
                DrawRightStr(e, Format(SlipUnit(i) * SlipCnt(i, c, 0), "#,##0"), x + 139, dy, 1, Ystep, 7, 0, 0)
            End If
        Next
        If first + 16 < SlipCount Then Exit Sub

        '合計行（限度額が無いときは全て基準内）
        If limit = 0 Then limit = total
        DrawRightStr(e, Format(GetNum(u("支給限度基準")), "#,##0"), x + 119.5, y + 107, 1, 7.3, 8, 0, 0)
        DrawRightStr(e, Format(total, "#,##0"), x + 139, y + 107, 1, 7.3, 8, 0, 0)
        DrawRightStr(e, Format(Math.Max(total - limit, 0), "#,##0"), x + 187, y + 107, 1, 7.3, 8, 0, 0)
        DrawRightStr(e, Format(Math.Min(total, limit), "#,##0"), x + 201, y + 107, 1, 7.3, 8, 0, 0)
        '種類別支給限度管理（訪問介護と合計）
        DrawRightStr(e, Format(total, "#,##0"), x + 69, y + 127.8, 1, 5, 8, 0, 0)
        DrawRightStr(e, Format(total, "#,##0"), x + 162, y + 147.8, 1, 5, 8, 0, 0)
    End Sub

    ''' <summary>
    ''' Readies a slip form: the tooltips of its calendar, preview, print, help and exit buttons b,
    ''' the months 1 to 12 with CurrentMonth chosen, the year and today as the date made.
    ''' </summary>
    Public Sub SetSlipForm(ByVal tip As ToolTip, ByVal b() As Button, ByVal months As ComboBox, ByVal year As Label, ByVal made As Control)
        Dim t() As String = {"カレンダー選択", "印刷プレビューの表示", "印刷の実行", "ヘルプ画面の表示", "初期メニュー画面に戻る"}
        Dim i As Integer
        For i = 0 To 4
            tip.SetToolTip(b(i), t(i))
        Next
        For i = 1 To 12
            months.Items.Add(i)
        Next i
        NowMonth = CurrentMonth
        year.Text = CStr(CurrentYear) & "年"
        months.SelectedIndex = NowMonth - 1
        made.Text = Format(Now, "yyyy\/MM\/dd")
    End Sub

    ''' <summary>
    ''' Checks that there is a month, a client and a printer (asking for the printer once, kept in
    ''' the settings), sets the margins from the offsets l and t in millimetres and puts the range
    ''' StartUser to EndUser in order.
    ''' </summary>
    Public Function PrinterReady(ByVal d As Printing.PrintDocument, ByVal dlg As PrintDialog, ByVal users As DataView, _
                                 ByVal l As Single, ByVal t As Single) As Boolean
        Dim PrinterName As String
        Dim w As Integer
        If NowMonth < 1 Or NowMonth > 12 Or users.Count = 0 Then
            Return False
        End If
        If PrinterCondition(PrinterName) = False Then
            NotSetPrinter()
            Return False
        End If
        If CurrentPrinterName = "" Then
            If dlg.ShowDialog() = DialogResult.Cancel Then
                Return False
            End If
            CurrentPrinterName = dlg.PrinterSettings.PrinterName
            SysSave()
        End If
        d.PrinterSettings.PrinterName = CurrentPrinterName
        LMargin = l + 12
        TMargin = t + 8
        Xrange = 273
        If StartUser > EndUser Then
            w = StartUser
            StartUser = EndUser
            EndUser = w
        End If
        Return True
    End Function

    ''' <summary>
    ''' Keeps the offsets l and t in slot n and saves the settings when they changed.
    ''' </summary>
    Public Sub SaveOffsets(ByVal n As Integer, ByVal l As Single, ByVal t As Single)
        If l <> LeftOffset(n) Or t <> TopOffset(n) Then
            LeftOffset(n) = l
            TopOffset(n) = t
            SysSave()
        End If
    End Sub

    ''' <summary>
    ''' Sorts both client lists by kana or by number and takes every client, from first to last.
    ''' </summary>
    Public Sub SortUsers(ByVal dv1 As DataView, ByVal dv2 As DataView, ByVal kana As Boolean, ByVal first As ComboBox, ByVal last As ComboBox)
        If kana Then
            dv1.Sort = "利用者名・カナ ASC, 利用者名・漢字 ASC"
        Else
            dv1.Sort = "利用者番号 ASC"
        End If
        dv2.Sort = dv1.Sort
        If dv1.Count > 0 Then
            first.SelectedIndex = 0
            last.SelectedIndex = dv1.Count - 1
        End If
    End Sub

    ''' <summary>
    ''' Moves the settings panel (sw 0) or the preview pane (sw 1) of a slip form into place, as
    ''' Demand01's ChgScreen does.
    ''' </summary>
    Public Sub SetScreen(ByVal f As Form, ByVal sw As Integer)
        f.WindowState = FormWindowState.Normal
        If sw = 0 Then
            f.FormBorderStyle = FormBorderStyle.FixedDialog
            f.DockPadding.Top = 0
            f.Location = New Point(CurrentPositionX, CurrentPositionY)
        Else
            f.FormBorderStyle = FormBorderStyle.Sizable
            ' The top padding leaves room for the toolbar above the docked preview.
            f.DockPadding.Top = 29
        End If
        f.MaximizeBox = (sw = 1)
        f.TopMost = (sw = 1)
    End Sub

    ''' <summary>
    ''' Sets d up for the preview or for the printer (PreviewFlag), on landscape A4. Mono makes its
    ''' preview pages portrait even when Landscape is set, and a landscape print job comes out with
    ''' every page after the first turned, so both take a landscape paper size instead; and its
    ''' preview pane leaves its own print controller on the document, so printing puts the standard
    ''' one back.
    ''' </summary>
    Public Sub SetPrinter(ByVal d As Printing.PrintDocument, ByVal preview As Boolean)
        PreviewFlag = preview
        d.DefaultPageSettings.Landscape = False
        d.DefaultPageSettings.PaperSize = New Printing.PaperSize("A4", 1169, 827)
        If Not preview Then d.PrintController = New Printing.StandardPrintController
    End Sub

    ''' <summary>
    ''' Shows the preview dialog of a document. Mono's printer dialog leaves on the document a
    ''' controller that Mono's preview pane takes for its own, sending the pages to the printer and
    ''' showing none, so the document goes back to the standard one first; and Mono's print button
    ''' (the toolbar button tagged 0) only writes to the console, so here it prints the document on
    ''' its printer, as in .NET.
    ''' </summary>
    Public Sub ShowPreview(ByVal dlg As PrintPreviewDialog)
        Dim c As Control
        dlg.Document.PrintController = New Printing.StandardPrintController
        For Each c In dlg.Controls
            If TypeOf c Is ToolBar Then
                RemoveHandler CType(c, ToolBar).ButtonClick, AddressOf PreviewPrint
                AddHandler CType(c, ToolBar).ButtonClick, AddressOf PreviewPrint
            End If
        Next
        dlg.ShowDialog()
    End Sub

    Private Sub PreviewPrint(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs)
        If Not Equals(e.Button.Tag, 0) Then Exit Sub
        Dim d As Printing.PrintDocument = CType(CType(sender, Control).FindForm(), PrintPreviewDialog).Document
        d.PrintController = New Printing.StandardPrintController
        d.Print()
    End Sub

    ''' <summary>
    ''' Zooms the preview to the item m of the zoom menu (自動, 200% to 25%) and checks only that item.
    ''' </summary>
    Public Sub SetZoom(ByVal pv As PrintPreviewControl, ByVal m As MenuItem)
        Dim z() As Double = {0, 2, 1.5, 1, 0.75, 0.5, 0.25}
        Dim mi As MenuItem
        pv.AutoZoom = (m.Index = 0)
        If m.Index > 0 Then pv.Zoom = z(m.Index)
        For Each mi In m.Parent.MenuItems
            mi.Checked = (mi Is m)
        Next
    End Sub

    ''' <summary>
    ''' The index in dv of the client numbered no, or old when there is none.
    ''' </summary>
    Public Function FindUser(ByVal dv As DataView, ByVal no As Object, ByVal old As Integer) As Integer
        Dim i As Integer
        For i = 0 To dv.Count - 1
            If GetNum(dv(i)("利用者番号")) = GetNum(no) Then Return i
        Next
        Return old
    End Function

    ''' <summary>
    ''' Shows in cb the name (column name) of the row of table numbered as nb's value, or nothing
    ''' when there is none, and moves to cb.
    ''' </summary>
    Public Sub FindName(ByVal table As DataTable, ByVal name As String, ByVal nb As GrapeCity.Win.Input.Number, ByVal cb As ComboBox)
        Dim dr As DataRow = Nothing
        If Not nb.Value Is Nothing Then
            dr = table.Rows.Find(nb.Value)
        End If
        If dr Is Nothing Then
            cb.Text = ""
        Else
            cb.Text = dr.Item(name) & ""
        End If
        cb.Focus()
    End Sub

    ''' <summary>
    ''' Reads a "yyyy/mm/dd" text into MakeYear, MakeMonth and MakeDay; a text that is no date leaves
    ''' them as they were.
    ''' </summary>
    Public Sub SetMakeDate(ByVal s As String)
        If Not IsDate(s) OrElse Len(Trim(s)) <> 10 Then Exit Sub
        MakeYear = Val(Left(s, 4))
        MakeMonth = Val(Mid(s, 6, 2))
        MakeDay = Val(Right(s, 2))
    End Sub

    Private Function HourMin(ByVal s As String) As String
        If Len(s) <> 4 Or s = "0000" Then Return ""
        Return Left(s, 2) & ":" & Right(s, 2)
    End Function

    Private Function GetNum(ByVal o As Object) As Integer
        If o Is Nothing OrElse IsDBNull(o) Then Return 0
        Return CInt(o)
    End Function

    Private Function GetStr(ByVal o As Object) As String
        If IsDBNull(o) Then Return ""
        Return CStr(o)
    End Function

End Module
