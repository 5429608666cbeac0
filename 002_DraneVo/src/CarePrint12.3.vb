Option Strict Off
Option Explicit On

Partial Public Class CarePrint12
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints a monthly schedule or results sheet for each helper in a chosen range, with two weeks
    ''' per page and two or three pages per helper. Load picks results when CommonScheduleSW is 2
    ''' and schedule otherwise, then fills the datasets and sets the sort and range. PrintSub checks
    ''' the month, range and printer, builds holidays and the calendar, and sets pageMax to
    ''' GetMaxPage times HelperPageMax. PrintPage draws one page per call, walking DataView1 rows
    ''' from StartHelper to EndHelper and skipping helpers with no entries. Its place is kept in
    ''' NowHelperCount, NowPageCount and PrintCount, which are reset after the last page.
    ''' </summary>
    Dim page As Integer
    ''' <summary>
    ''' Total pages for the run, set in PrintSub; zero makes PrintPage draw nothing.
    ''' </summary>
    Dim pageMax As Integer
    Dim PrintCount As Integer                   ' 出力済みページ数
    Dim NowHelperCount As Integer                 ' 出力中のヘルパー員（DataView1の行）
    Dim NowPageCount As Integer                 ' ヘルパー員内のページ（0から）
    ''' <summary>
    ''' Set in PrintSub to 2, or to 3 when GetMaxRow returns more than zero; the third page then
    ''' draws GetMaxRow week rows.
    ''' </summary>
    Dim HelperPageMax As Integer                  ' ヘルパー員毎のページ数（２週で１ページ）
    ''' <summary>
    ''' These are working copies of the print offsets, edited through Number106 and Number107 and
    ''' saved by QuitSub under slot 12.
    ''' </summary>
    Dim wLeftOffset As Single
    Dim wTopOffset As Single
    ''' <summary>
    ''' This flag makes QuitSub run once when both the exit button and the Closed event reach it.
    ''' </summary>
    Dim QuitFlag As Boolean

    Private Sub CarePrint12_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '運転モードによる操作制限
        If RunMode = -1 Then
            ' In run mode -1 preview and printing are blocked, leaving only help and exit.
            Button103.Enabled = False
            Button104.Enabled = False
        End If

        Me.Visible = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        wLeftOffset = LeftOffset(12)
        wTopOffset = TopOffset(12)

        ' Any value other than 2 is forced to 1, so the rest of the form sees only 1 for schedule
        ' or 2 for results.
        If CommonScheduleSW = 2 Then
            Me.Text = "ヘルパー員月間実績表"
        Else
            ' The value is written back to the shared switch, so code reading it later also sees
            ' 1.
            CommonScheduleSW = 1
            Me.Text = "ヘルパー員月間予定表"
        End If
        Label1.Text = Me.Text
        Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)
        ToolTip1.SetToolTip(Me.Button103, "印刷プレビューの表示")
        ToolTip1.SetToolTip(Me.Button104, "印刷の実行")
        ToolTip1.SetToolTip(Me.Button105, "ヘルプ画面の表示")
        ToolTip1.SetToolTip(Me.Button106, "初期メニュー画面に戻る")

        Dim i As Integer
        ' The list holds months 1 to 12 in order, so month m is at index m - 1.
        For i = 1 To 12
            Combo101.Items.Add(i)
        Next i

        Me.odaHelper.Fill(Me.dsHelper, "ヘルパー")
        Me.odaUser.Fill(Me.dsUser, "利用者")
        Me.odaHelperPlan.Fill(Me.dsHelperPlan, "ヘルパー員予定")
        Me.odaHelperResult.Fill(Me.dsHelperResult, "ヘルパー員実績")
        Me.odaCalendar.Fill(Me.dsCalendar, "カレンダー")
        Me.odaAllowance.Fill(Me.dsAllowance, "介護給付費")

        If NarabekaeSW = 0 Then
            Me.RadioButton108.Checked = True
        Else
            Me.RadioButton109.Checked = True
        End If
        ' SetSort is also called directly, because assigning Checked a value it already has raises
        ' no CheckedChanged event, and the sort and range must still be set.
        SetSort()

        NowMonth = CurrentMonth
        Me.LabelYear.Text = CStr(CurrentYear) & "年"
        Me.Combo101.SelectedIndex = (NowMonth - 1)

        ' 作成日
        MakeYear = Now.Year
        MakeMonth = Now.Month
        MakeDay = Now.Day

        ' The spin boxes show the saved offsets; their ValueChanged handlers copy any edits back
        ' into the working copies.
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
        ' The preview screen is shown before PrintSub invalidates the preview control.
        PrintSub(1)
    End Sub
    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        ' 印刷
        PrintSub(2)
        Combo101.Focus()
    End Sub
    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        ' ヘルプ
        System.Windows.Forms.Help.ShowHelp(New Control, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\CarePrint12.html")
    End Sub
    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click
        ' 終了処理
        QuitSub()
    End Sub
    Private Sub CarePrint12_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        QuitSub()
    End Sub

    ''' <summary>
    ''' QuitFlag is set before saving and disposing, so a second call, for example from the Closed
    ''' event after the exit button, returns at once.
    ''' </summary>
    Private Sub QuitSub()
        If QuitFlag = True Then
            Exit Sub
        End If
        QuitFlag = True
        SaveOffsets(12, wLeftOffset, wTopOffset)
        Me.Dispose()
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Button index 0 prints, 3 goes back a page and 4 goes forward; other indexes only refresh
        ' the counter and buttons.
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
        ' Only sw = 1 shows the preview controls; any other value shows the settings panel and
        ' buttons.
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

        ' pageMax is zeroed before the checks, so an aborted run leaves PrintPage drawing nothing.
        pageMax = 0
        If NowMonth < 1 Or NowMonth > 12 Then
            Exit Sub
        End If
        ' A negative start or end means no helper is selected; SetSort sets both to -1 when
        ' DataView1 is empty.
        If DataView1.Count = 0 Or StartHelper < 0 Or EndHelper < 0 Then
            Exit Sub
        End If
        If PrinterCondition(PrinterName) = False Then
            NotSetPrinter()
            Exit Sub
        End If
        ' With no stored printer the dialog is shown; Cancel aborts, and the chosen printer is
        ' saved with SysSave.
        If CurrentPrinterName = "" Then
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            CurrentPrinterName = PrintDialog1.PrinterSettings.PrinterName
            SysSave()
        End If

        ' Ａ４横：７日×34mm、１ページ２週（33行×4.6mm）
        LMargin = wLeftOffset + XOFFSET
        TMargin = wTopOffset + YOFFSET + 16
        Xrange = 238
        Ystep = 4.6
        Yrange = Ystep * 33
        PrintDocument1.PrinterSettings.PrinterName = CurrentPrinterName

        ' A reversed range is swapped in place. For example, a start of 5 and an end of 2 become 2
        ' to 5. The combo boxes keep showing the old selection.
        If StartHelper > EndHelper Then
            wReading = StartHelper
            StartHelper = EndHelper
            EndHelper = wReading
        End If

        ' Both arrays get 31 entries, indexed 0 to 30, one per day of the month.
        ReDim ArrayCnt(30)
        ReDim Holiday(30)
        SetHoliday(CurrentYear, NowMonth)
        GetCal(CurrentYear, NowMonth)
        HelperPageMax = 2
        If GetMaxRow(CurrentYear, NowMonth) > 0 Then HelperPageMax = 3
        ' The page count is helpers times pages per helper; for example, 4 helpers at 3 pages each
        ' give 12.
        pageMax = GetMaxPage(CurrentYear, NowMonth, StartHelper, EndHelper) * HelperPageMax

        page = 0
        TextBox1.Text = CStr(page + 1) & "/" & CStr(pageMax)
        PrintPreviewControl1.StartPage = page
        SetForwardReverse()
        ' Printing begins at the first helper of the range, on its first page, with no pages
        ' counted.
        NowHelperCount = StartHelper
        NowPageCount = 0
        PrintCount = 0

        Select Case sw
            Case 1
                SetPrinter(PrintDocument1, True)
                PrintPreviewControl1.InvalidatePreview()
            Case 2
                ' With no pages the printer is not started.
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

    ' １ページ：１ヘルパー員の２週分
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim hno As Integer
        Dim st As Integer
        Dim px As Integer
        Dim rn As Integer

        ' Millimetre units let the layout constants from PrintSub apply directly.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        If pageMax = 0 Then
            Exit Sub
        End If
        ' 予定（実績）のあるヘルパー員を探す
        Do While NowPageCount = 0 And NowHelperCount <= EndHelper
            If IsDBNull(DataView1(NowHelperCount).Item("ヘルパー員番号")) = True Then
                hno = 0
            Else
                hno = CInt(DataView1(NowHelperCount).Item("ヘルパー員番号"))
            End If
            If hno <> 0 Then
                If SetArray(hno) > 0 Then Exit Do
            End If
            NowHelperCount = NowHelperCount + 1
        Loop

        ' If the search ran past EndHelper, nothing is drawn, but the page still counts toward
        ' PrintCount.
        If NowHelperCount <= EndHelper Then
            ' １週目は月初の曜日から、以降は日曜日から
            If NowPageCount = 0 Then
                st = 1
                px = StartCal
            Else
                st = NowPageCount * 14 - StartCal + 2
                px = 1
            End If
            ' Each page shows two week rows; the third page shows GetMaxRow rows instead.
            rn = 2
            If NowPageCount = 2 Then rn = GetMaxRow(CurrentYear, NowMonth)
            DrawTable(e, LMargin, TMargin)
            ' The header prints the helper's name and this page's number out of HelperPageMax.
            DrawHeader(e, LMargin, TMargin, DataView1(NowHelperCount).Item("ヘルパー員漢字") & "", NowPageCount + 1, HelperPageMax)
            DrawDay(e, LMargin, TMargin, st, px, rn)
            DrawData(e, LMargin, TMargin, st, px, rn)
            ' After the helper's last page, the position moves to the next row; the search at the
            ' top of the next call skips helpers with nothing to print.
            NowPageCount = NowPageCount + 1
            If NowPageCount = HelperPageMax Then
                NowPageCount = 0
                NowHelperCount = NowHelperCount + 1
            End If
        End If

        ' Output stops when pageMax pages are done or the range is used up; the position is then
        ' rewound so the next preview or print starts again from StartHelper.
        PrintCount = PrintCount + 1
        If PrintCount < pageMax And NowHelperCount <= EndHelper Then
            e.HasMorePages = True
        Else
            ' 次回の出力に備えて先頭に戻す
            e.HasMorePages = False
            NowHelperCount = StartHelper
            NowPageCount = 0
            PrintCount = 0
        End If
    End Sub

    Private Sub Combo101_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo101.ValueChanged
        ' 選択または入力された月（1～12）
        If IsNumeric(Combo101.Value) Then
            If CInt(Combo101.Value) >= 1 And CInt(Combo101.Value) <= 12 Then NowMonth = CInt(Combo101.Value)
        End If
    End Sub

    Private Sub ComboBox103_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox103.SelectedIndexChanged
        ' The start list indexes DataView1 and the end list indexes DataView2; SetSort gives both
        ' views the same sort.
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
        ' Enter in a number box calls FindName on the helper table with this box and the matching
        ' name list, and the key is marked handled.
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

    ''' <summary>
    ''' Only the working copy changes; QuitSub saves it.
    ''' </summary>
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
        ' Both views are sorted the same way, so an index means the same helper in the start list
        ' and the end list.
        If RadioButton108.Checked = True Then
            Me.DataView1.Sort = "ヘルパー員カナ名 ASC, ヘルパー員漢字 ASC"
            Me.DataView2.Sort = "ヘルパー員カナ名 ASC, ヘルパー員漢字 ASC"
        Else
            Me.DataView1.Sort = "ヘルパー員番号 ASC"
            Me.DataView2.Sort = "ヘルパー員番号 ASC"
        End If
        ' The range is reset to the whole list on every sort change, or to -1 when there are no
        ' helpers, which PrintSub rejects.
        StartHelper = -1
        EndHelper = -1
        If DataView1.Count > 0 Then
            StartHelper = 0
            EndHelper = DataView2.Count - 1
            ' Setting the indexes raises the SelectedIndexChanged handlers, which write the same
            ' values into StartHelper, EndHelper and the number boxes.
            ComboBox103.SelectedIndex = StartHelper
            ComboBox105.SelectedIndex = EndHelper
            Number102.Value = DataView1(StartHelper).Item("ヘルパー員番号")
            Number104.Value = DataView2(EndHelper).Item("ヘルパー員番号")
        End If
    End Sub

End Class
