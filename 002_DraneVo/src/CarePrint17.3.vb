Option Strict Off
Option Explicit On

Partial Public Class CarePrint17
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints a payment sheet for each helper in a chosen range, showing per-client rows for each
    ''' time band with count, hours, rate and amount for six care types, a subtotal per row, and a
    ''' total row for each helper. PrintSub fixes the layout of 15 rows of 8 mm, clears the buffers
    ''' and takes pageMax from GetMaxPage. PrintPage asks NextHelper for a helper whose SetArray
    ''' call yields lines, draws up to 15 of them, and adds the total row after that helper's last
    ''' line. CheckTimeRange and AddTime split a visit into time bands and add it to per-type,
    ''' per-band buffers.
    ''' </summary>
    Dim page As Integer
    ''' <summary>
    ''' Total pages for the run; zero makes PrintPage draw nothing.
    ''' </summary>
    Dim pageMax As Integer
    ''' <summary>
    ''' Drawing stops at each multiple of YLineMax to break the page; the value returns to 0 when
    ''' the helper is finished, which lets NextHelper search again.
    ''' </summary>
    Dim NowLineCount As Integer                 ' 出力中のヘルパー員の次の明細行（0から）
    ''' <summary>
    ''' Counts pages drawn for the current helper, is printed as the page number, and restarts at 0
    ''' with each helper.
    ''' </summary>
    Dim HelperPage As Integer                   ' ヘルパー員内のページ
    ''' <summary>
    ''' These are working copies of the print offsets, saved by QuitSub under slot 17.
    ''' </summary>
    Dim wLeftOffset As Single
    Dim wTopOffset As Single
    Dim QuitFlag As Boolean

    Private Sub CarePrint17_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '運転モードによる操作制限
        If RunMode = -1 Then
            ' In run mode -1 preview and printing are blocked.
            Button103.Enabled = False
            Button104.Enabled = False
        End If

        Me.Visible = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        wLeftOffset = LeftOffset(17)
        wTopOffset = TopOffset(17)

        Me.Text = "ヘルパー支給額"
        Label1.Text = Me.Text
        Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)
        ToolTip1.SetToolTip(Me.Button103, "印刷プレビューの表示")
        ToolTip1.SetToolTip(Me.Button104, "印刷の実行")
        ToolTip1.SetToolTip(Me.Button105, "ヘルプ画面の表示")
        ToolTip1.SetToolTip(Me.Button106, "初期メニュー画面に戻る")

        Dim i As Integer
        For i = 1 To 12
            Combo101.Items.Add(i)
        Next i

        Me.odaHelper.Fill(Me.dsHelper, "ヘルパー")
        Me.odaUser.Fill(Me.dsUser, "利用者")
        Me.odaHelperResult.Fill(Me.dsHelperResult, "ヘルパー員実績")

        If NarabekaeSW = 0 Then
            Me.RadioButton108.Checked = True
        Else
            Me.RadioButton109.Checked = True
        End If
        ' SetSort is called directly as well, since an unchanged Checked value raises no event.
        SetSort()

        NowMonth = CurrentMonth
        Me.LabelYear.Text = CStr(CurrentYear) & "年"
        Me.Combo101.SelectedIndex = (NowMonth - 1)

        ' 作成日
        MakeYear = Now.Year
        MakeMonth = Now.Month
        MakeDay = Now.Day

        Number106.Value = wLeftOffset
        Number107.Value = wTopOffset

        ' Cleared so that the first QuitSub call saves and disposes.
        QuitFlag = False
        ChgScreen(0)

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Me.Visible = True
        Combo101.Focus()

    End Sub

    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        ' プレビュー
        ChgScreen(1)
        PrintSub(1)
    End Sub
    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        ' 印刷
        PrintSub(2)
        Combo101.Focus()
    End Sub
    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        ' ヘルプ
        System.Windows.Forms.Help.ShowHelp(New Control, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\CarePrint17.html")
    End Sub
    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click
        ' 終了処理
        QuitSub()
    End Sub
    Private Sub CarePrint17_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        QuitSub()
    End Sub

    ''' <summary>
    ''' QuitFlag is set before saving and disposing, so a second call from the Closed event returns
    ''' at once.
    ''' </summary>
    Private Sub QuitSub()
        If QuitFlag = True Then
            Exit Sub
        End If
        QuitFlag = True
        SaveOffsets(17, wLeftOffset, wTopOffset)
        Me.Dispose()
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Button index 0 prints, 3 goes back and 4 goes forward; other indexes only refresh the
        ' counter and buttons.
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0
                ' 印刷
                PrintSub(2)
            Case 3
                ' 前のﾍﾟｰｼﾞ
                If page > 0 Then page = page - 1
            Case 4
                ' 次のﾍﾟｰｼﾞ
                If page < pageMax - 1 Then page = page + 1
        End Select
        TextBox1.Text = CStr(page + 1) & "/" & CStr(pageMax)
        PrintPreviewControl1.StartPage = page
        SetForwardReverse()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' プレビュー終了
        ChgScreen(0)
    End Sub
    Private Sub MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click, MenuItem2.Click, MenuItem3.Click, MenuItem4.Click, MenuItem5.Click, MenuItem6.Click, MenuItem7.Click
        ' 自動、200%、150%、100%、75%、50%、25%
        SetZoom(PrintPreviewControl1, sender)
    End Sub

    Private Sub SetForwardReverse()
        ToolBarButton3.Enabled = (page > 0)
        ToolBarButton4.Enabled = (page < pageMax - 1)
    End Sub

    ' sw 0:条件設定画面　1:印刷プレビュー画面
    Private Sub ChgScreen(ByVal sw As Integer)
        ' Only sw = 1 shows the preview controls; any other value shows the settings panel.
        Dim pv As Boolean = (sw = 1)
        ToolBar1.Visible = pv
        Button1.Visible = pv
        Label11.Visible = pv
        TextBox1.Visible = pv
        PrintPreviewControl1.Visible = pv
        Label1.Visible = Not pv
        Panel1.Visible = Not pv
        Button103.Visible = Not pv
        Button104.Visible = Not pv
        Button105.Visible = Not pv
        Button106.Visible = Not pv
        SetScreen(Me, sw)
        If pv Then
            PrintPreviewControl1.AutoZoom = True
            SetMenuItem(1)
        End If
    End Sub

    ' sw 1:プレビュー　2:プリンターへの出力
    Private Sub PrintSub(ByVal sw As Integer)
        Dim PrinterName As String
        Dim wReading As Integer

        ' pageMax is zeroed first, so an aborted run makes PrintPage return without drawing.
        pageMax = 0
        If NowMonth < 1 Or NowMonth > 12 Then
            Exit Sub
        End If
        ' A negative start or end means SetSort found no helpers.
        If DataView1.Count = 0 Or StartHelper < 0 Or EndHelper < 0 Then
            Exit Sub
        End If
        If PrinterCondition(PrinterName) = False Then
            NotSetPrinter()
            Exit Sub
        End If
        If CurrentPrinterName = "" Then
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            CurrentPrinterName = PrintDialog1.PrinterSettings.PrinterName
            SysSave()
        End If

        ' Ａ４横：明細15行（8mm）
        LMargin = wLeftOffset + 8
        TMargin = wTopOffset + 12
        Xrange = 280
        Ystep = 8
        YLineMax = 15
        PrintDocument1.PrinterSettings.PrinterName = CurrentPrinterName

        ' A reversed range is swapped in place, for example 5 to 2 becomes 2 to 5; the combo boxes
        ' are not updated.
        If StartHelper > EndHelper Then
            wReading = StartHelper
            StartHelper = EndHelper
            EndHelper = wReading
        End If

        ' 支給単価（時間帯×介護種類）、明細行の利用者番号と時間帯の数、介護種類毎の合計
        ReDim HelperPayment(2, 5)
        ReDim UserNum(70)
        ReDim UnameFlag(70, 1)
        ReDim Shokei(5)
        pageMax = GetMaxPage()

        page = 0
        TextBox1.Text = CStr(page + 1) & "/" & CStr(pageMax)
        PrintPreviewControl1.StartPage = page
        SetForwardReverse()
        ' NowHelperCount is one-based within the range: 1 means DataView1 row StartHelper.
        NowHelperCount = 1
        NowLineCount = 0
        HelperPage = 0

        Select Case sw
            Case 1
                SetPrinter(PrintDocument1, True)
                PrintPreviewControl1.InvalidatePreview()
            Case 2
                If pageMax = 0 Then Exit Sub
                If MsgBox("プリンターで印刷します。", 1 + 64, "印刷") = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                SetPrinter(PrintDocument1, False)
                PrintDocument1.Print()
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Select
    End Sub

    ' １ページ：１ヘルパー員の明細15行まで、最後のページに合計
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        If pageMax = 0 Then
            Exit Sub
        End If
        ' When NextHelper returns False, nothing is drawn and the run ends below.
        If NextHelper() = True Then
            HelperPage = HelperPage + 1
            ' The helper's page total is LineCount divided by 15, rounded up; for example, 20
            ' lines give 2 pages.
            DrawHeader(e, LMargin, TMargin, HelperPage, (LineCount + YLineMax - 1) \ YLineMax)
            Do
                DrawData(e, LMargin, TMargin, NowLineCount)
                NowLineCount = NowLineCount + 1
            Loop While NowLineCount < LineCount And NowLineCount Mod YLineMax <> 0
            ' The total row goes only on the helper's last page; then the line and page counters
            ' are reset and the next helper is taken.
            If NowLineCount >= LineCount Then
                DrawFooter(e, LMargin, TMargin)
                NowLineCount = 0
                HelperPage = 0
                NowHelperCount = NowHelperCount + 1
            End If
        End If
        ' When no lines are pending, this call runs SetArray for the next candidate to decide
        ' whether another page follows.
        If NextHelper() = True Then
            e.HasMorePages = True
        Else
            ' 次回の出力に備えて先頭に戻す
            e.HasMorePages = False
            NowHelperCount = 1
            NowLineCount = 0
            HelperPage = 0
        End If
    End Sub

    ' 出力中のヘルパー員の明細が残っていなければ、明細のある次のヘルパー員を探す
    Private Function NextHelper() As Boolean
        ' NowHelperCount runs from 1 to the range size; for start 2 and end 5 that is 1 to 4. The
        ' search runs only when no lines of the current helper remain.
        Do While NowLineCount = 0 And NowHelperCount <= EndHelper - StartHelper + 1
            SetArray()
            If LineCount > 0 Then Exit Do
            NowHelperCount = NowHelperCount + 1
        Loop
        ' True means a helper with lines, or one still part-printed, is ready.
        Return NowHelperCount <= EndHelper - StartHelper + 1
    End Function

    ' 表の列：利用者名34、時間帯12、介護種類毎に回数6・時間9・単価9・金額12、小計18（mm）
    Private Function ColX(ByVal k As Integer, ByVal c As Integer) As Single
        ' k selects care type 0 to 5, or 6 for the subtotal column, and c selects the column edge
        ' 0 to 4 within the 36 mm block. For example, ColX(1, 2) = 46 + 36 + 15 = 97, and ColX(6,
        ' 0) = 262 is where the subtotal column starts.
        ColX = 46 + k * 36 + New Single() {0, 6, 15, 24, 36}(c)
    End Function

    Private Sub DrawHeader(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single, ByVal pg As Integer, ByVal pm As Integer)
        Dim aPen As New System.Drawing.Pen(System.Drawing.Color.Black, 0.1)
        Dim bPen As New System.Drawing.Pen(System.Drawing.Color.Black, 0.3)
        Dim Kind() As String = {"予防", "生活援助", "身体生活(生活)", "身体生活(同等)", "身体生活(身体)", "身体介護"}
        Dim Koumoku() As String = {"回数", "時間", "単価", "金額"}
        ' This converts the one-based range position into a DataView1 row.
        Dim wRow As Integer = StartHelper + NowHelperCount - 1
        ' The table runs from 16 mm below the top down to y + 28 + 16 × 8. That holds a 12 mm
        ' two-tier header, 15 detail rows and one total row.
        Dim yt As Single = y + 16
        Dim yb As Single = y + 28 + (YLineMax + 1) * Ystep
        Dim i As Integer
        Dim k As Integer

        DrawMidStr(e, NowMonth & "月度・ヘルパー支給額", x, y, 0, Xrange, 0, 16, 0, 0)
        DrawLeftStr(e, "ヘルパー員：" & DataView1(wRow).Item("ヘルパー員漢字") & "（" & HelperNum & "）", x, y + 9, 0, 0, 11, 0, 0)
        DrawRightStr(e, KaishaName, x + Xrange, y + 2, 0, 0, 10, 0, 0)
        DrawRightStr(e, MakeYear & "年 " & MakeMonth & "月 " & MakeDay & "日", x + Xrange, y + 8, 0, 0, 10, 0, 0)
        ' The page number is printed just below the table.
        DrawRightStr(e, "ページ  " & pg & " / " & pm, x + Xrange, yb + 3, 0, 0, 10, 0, 0)

        ' 見出し２段（6mm）、明細行、合計行
        e.Graphics.DrawRectangle(bPen, x, yt, Xrange, yb - yt)
        ' A thin line across the type columns, from 46 to 262, splits the header into a type-name
        ' tier and an item tier.
        e.Graphics.DrawLine(aPen, x + 46, yt + 6, x + 262, yt + 6)
        e.Graphics.DrawLine(bPen, x, yt + 12, x + Xrange, yt + 12)
        For i = 1 To YLineMax
            e.Graphics.DrawLine(aPen, x, yt + 12 + i * Ystep, x + Xrange, yt + 12 + i * Ystep)
        Next i
        ' A thick line separates the total row from the detail rows.
        e.Graphics.DrawLine(bPen, x, yb - Ystep, x + Xrange, yb - Ystep)
        e.Graphics.DrawLine(aPen, x + 34, yt, x + 34, yb)
        DrawMidStr(e, "利用者名", x, yt, 0, 34, 12, 9, 0, 0)
        DrawMidStr(e, "時間帯", x + 34, yt, 0, 12, 12, 8, 0, 0)
        DrawMidStr(e, "小計", x + 262, yt, 0, 18, 12, 9, 0, 0)
        ' k runs to 6 to draw the closing edge at 262; only k below 6 gets a type name and item
        ' columns.
        For k = 0 To 6
            e.Graphics.DrawLine(bPen, x + ColX(k, 0), yt, x + ColX(k, 0), yb)
            If k < 6 Then
                DrawMidStr(e, Kind(k), x + ColX(k, 0), yt, 0, 36, 6, 8, 0, 0)
                For i = 0 To 3
                    ' i = 0 is skipped because the type's left edge is already drawn as a thick
                    ' line.
                    If i > 0 Then e.Graphics.DrawLine(aPen, x + ColX(k, i), yt + 6, x + ColX(k, i), yb)
                    ' The item widths come from the ColX differences: 6, 9, 9 and 12.
                    DrawMidStr(e, Koumoku(i), x + ColX(k, i), yt + 6, 0, ColX(k, i + 1) - ColX(k, i), 6, 7, 0, 0)
                Next i
            End If
        Next k
    End Sub

    ' 明細１行：利用者、時間帯と介護種類毎の回数・稼働時間・単価・金額
    Private Sub DrawData(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single, ByVal Lcnt As Integer)
        Dim Band() As String = {"通常", "夜間", "深夜"}
        Dim y1 As Single = y + 28 + (Lcnt Mod YLineMax) * Ystep
        ' The client is found by primary key from UserNum; if no row is found, the name cell stays
        ' empty.
        Dim dr As DataRow = Me.dsUser.利用者.Rows.Find(UserNum(Lcnt))
        Dim Total As Long = 0
        Dim k As Integer

        If Not dr Is Nothing Then DrawLeftStr(e, dr.Item("利用者名・漢字") & "", x, y1, 1, Ystep, 9, 0, 0)
        ' Kinmu gives band 0, 1 or 2 for this line.
        DrawMidStr(e, Band(Kinmu(Lcnt)), x + 34, y1, 0, 12, Ystep, 8, 0, 0)
        For k = 0 To 5
            ' Types with a zero count leave their cells empty, but their amount still goes into
            ' the row subtotal.
            If Kaisu(Lcnt, k) <> 0 Then
                ' Each value is right-aligned against the right edge of its own column.
                DrawRightStr(e, CStr(Kaisu(Lcnt, k)), x + ColX(k, 1), y1, 0.5, Ystep, 7, 0, 0)
                DrawRightStr(e, Format(Kadou(Lcnt, k), "0.00"), x + ColX(k, 2), y1, 0.5, Ystep, 7, 0, 0)
                DrawRightStr(e, Format(Tanka(Lcnt, k), "#,##0"), x + ColX(k, 3), y1, 0.5, Ystep, 7, 0, 0)
                DrawRightStr(e, Format(Kingaku(Lcnt, k), "#,##0"), x + ColX(k, 4), y1, 0.5, Ystep, 7, 0, 0)
            End If
            Total = Total + Kingaku(Lcnt, k)
        Next k
        DrawRightStr(e, Format(Total, "#,##0"), x + Xrange, y1, 0.5, Ystep, 8, 0, 0)
    End Sub

    ' 合計行：介護種類毎の支給額と総額
    Private Sub DrawFooter(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single)
        ' The total row sits directly below the 15 detail rows, in the row the thick line at yb -
        ' Ystep sets apart.
        Dim y1 As Single = y + 28 + YLineMax * Ystep
        Dim Total As Long = 0
        Dim k As Integer

        DrawMidStr(e, "合　計", x, y1, 0, 46, Ystep, 9, 0, 0)
        For k = 0 To 5
            ' Each type's total is printed under its amount column, and all six are summed into
            ' the final figure.
            DrawRightStr(e, Format(Shokei(k), "#,##0"), x + ColX(k, 4), y1, 0.5, Ystep, 8, 0, 0)
            Total = Total + Shokei(k)
        Next k
        DrawRightStr(e, Format(Total, "#,##0"), x + Xrange, y1, 0.5, Ystep, 9, 0, 0)
    End Sub

    ''' <summary>
    ''' Adds one visit, tm1 to tm2 in HHMM (an end past midnight above 2400), to the client's
    ''' buffers of care type kind (1 to 6): count jisseki, jisseki times its hours, the helper's rate
    ''' and those hours times rate. Zone holds WorkTimeTable's four bands (0 day, 1 evening, 2 early
    ''' morning, 3 night); the buffers' band index is 0 通常, 1 夜間 (zones 1 and 2), 2 深夜, and
    ''' HelperPayment is indexed 0 深夜, 1 夜間, 2 通常. A visit that runs past the end of its
    ''' starting band puts the rest into the band where it ends; a start in no band adds nothing.
    ''' </summary>
    Private Sub CheckTimeRange(ByVal tm1 As Integer, ByVal tm2 As Integer, ByVal Zone(,) As Integer, ByVal kind As Integer, ByVal jisseki As Integer)
        ' ZoneBand maps the four zones to buffer bands. For example, if zone 0 ran 0800 to 1800
        ' and zone 1 ran 1800 to 2200, a visit from 1700 to 1900 would add 1700 to 1800 to band 0
        ' and 1800 to 1900 to band 1.
        Dim ZoneBand() As Integer = {0, 1, 1, 2}
        Dim z As Integer
        Dim z2 As Integer
        Dim hm As Integer

        For z = 0 To 3
            ' The start must fall in a zone's half-open interval, from its start inclusive to its
            ' end exclusive.
            If tm1 >= Zone(z, 0) And tm1 < Zone(z, 1) Then
                ' The first piece ends at the visit end or at the zone end, whichever comes first.
                hm = Math.Min(tm2, Zone(z, 1))
                AddTime(tm1, hm, ZoneBand(z), kind, jisseki)
                If tm2 > hm Then
                    For z2 = 0 To 3
                        ' The remainder is added only to a zone that covers it from hm through
                        ' tm2.
                        If hm >= Zone(z2, 0) And tm2 <= Zone(z2, 1) Then
                            AddTime(hm, tm2, ZoneBand(z2), kind, jisseki)
                            Exit For
                        End If
                    Next z2
                End If
                ' Only the first zone containing the start is used.
                Exit For
            End If
        Next z
    End Sub

    Private Sub AddTime(ByVal tm1 As Integer, ByVal tm2 As Integer, ByVal band As Integer, ByVal kind As Integer, ByVal jisseki As Integer)
        ' HHMM values are converted to minutes before dividing; for example, 1830 to 2015 gives
        ' (1215 - 1110) / 60 = 1.75 hours.
        Dim hour As Single = ((tm2 \ 100) * 60 + (tm2 Mod 100) - (tm1 \ 100) * 60 - (tm1 Mod 100)) / 60
        ' kind is one-based, so kind - 1 gives the buffer row; jisseki multiplies both the count
        ' and the hours.
        wKaisu(kind - 1, band) = wKaisu(kind - 1, band) + jisseki
        wKadou(kind - 1, band) = wKadou(kind - 1, band) + jisseki * hour
        ' The rate row is reversed against band: band 0 reads HelperPayment row 2. The rate is
        ' overwritten on each call, not summed.
        wTanka(kind - 1, band) = HelperPayment(2 - band, kind - 1)
        ' Each piece's amount is rounded separately by CLng before it is added; for example, 1.75
        ' hours at a rate of 1500 adds 2625.
        wKingaku(kind - 1, band) = wKingaku(kind - 1, band) + CLng(jisseki * hour * wTanka(kind - 1, band))
    End Sub

    Private Sub Combo101_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo101.ValueChanged
        ' 選択または入力された月（1～12）
        If IsNumeric(Combo101.Value) Then
            ' Non-numeric values, or numbers outside 1 to 12, leave NowMonth unchanged.
            If CInt(Combo101.Value) >= 1 And CInt(Combo101.Value) <= 12 Then NowMonth = CInt(Combo101.Value)
        End If
    End Sub

    Private Sub ComboBox103_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox103.SelectedIndexChanged
        ' The start list indexes DataView1 and the end list indexes DataView2, which SetSort sorts
        ' identically.
        If ComboBox103.SelectedIndex >= 0 Then
            StartHelper = ComboBox103.SelectedIndex
            Number102.Value = DataView1(StartHelper).Item("ヘルパー員番号")
        End If
    End Sub
    Private Sub ComboBox105_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox105.SelectedIndexChanged
        If ComboBox105.SelectedIndex >= 0 Then
            EndHelper = ComboBox105.SelectedIndex
            Number104.Value = DataView2(EndHelper).Item("ヘルパー員番号")
        End If
    End Sub
    Private Sub Number102_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Number102.KeyPress
        ' Enter is consumed and FindName looks up the helper by the typed number, updating the
        ' paired name list.
        If e.KeyChar = vbCr Then
            e.Handled = True
            FindName(dsHelper.ヘルパー, "ヘルパー員漢字", Number102, ComboBox103)
        End If
    End Sub
    Private Sub Number104_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Number104.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            FindName(dsHelper.ヘルパー, "ヘルパー員漢字", Number104, ComboBox105)
        End If
    End Sub

    Private Sub Number106_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number106.ValueChanged
        ' 左オフセット設定
        wLeftOffset = Number106.Value
    End Sub
    Private Sub Number107_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number107.ValueChanged
        ' 上オフセット設定
        wTopOffset = Number107.Value
    End Sub

    Private Sub MixedControl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton108.CheckedChanged, RadioButton109.CheckedChanged
        SetSort()
    End Sub
    ' 並べ替えて範囲を全ヘルパー員にする
    Private Sub SetSort()
        ' Both views get the same sort, so list indexes match across the start and end selections.
        If RadioButton108.Checked = True Then
            Me.DataView1.Sort = "ヘルパー員カナ名 ASC, ヘルパー員漢字 ASC"
            Me.DataView2.Sort = "ヘルパー員カナ名 ASC, ヘルパー員漢字 ASC"
        Else
            Me.DataView1.Sort = "ヘルパー員番号 ASC"
            Me.DataView2.Sort = "ヘルパー員番号 ASC"
        End If
        ' Any sort change resets the range to all helpers, or to -1 when there are none.
        StartHelper = -1
        EndHelper = -1
        If DataView1.Count > 0 Then
            StartHelper = 0
            EndHelper = DataView2.Count - 1
            ' Setting the indexes raises the SelectedIndexChanged handlers, which store the same
            ' values again.
            ComboBox103.SelectedIndex = StartHelper
            ComboBox105.SelectedIndex = EndHelper
            Number102.Value = DataView1(StartHelper).Item("ヘルパー員番号")
            Number104.Value = DataView2(EndHelper).Item("ヘルパー員番号")
        End If
    End Sub

End Class
