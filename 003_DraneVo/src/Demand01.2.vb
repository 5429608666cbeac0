' Collects the billing month, a range of clients, a creation date and print offsets, then previews
' or prints a bill for each client that has data, through PrintDocument1. Load fills the data
' sets, sorts DataView1 and DataView2, and seeds the shared state the other handlers keep in step:
' NowMonth, StartUser/EndUser, the Make* date, the offsets and the two print switches. PrintSub
' counts the pages, sets the page toolbar and PrintSelectFlag, then either refreshes the preview
' control or calls Print once per selected switch. PrintPage carries NowUserCount and NowLineCount
' across calls, drawing one page at a time. ChgScreen swaps between the settings layout and the
' preview layout, and QuitSub releases the views and adapters and saves changed offsets.
Option Strict Off
Option Explicit On

Partial Public Class Demand01
    Inherits System.Windows.Forms.Form
    '
    Private Sub Demand01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '運転モードによる操作制限
        If RunMode = -1 Then
            ' With RunMode -1 both preview and print buttons are off. The preview layout is only
            ' reached through Button104, so neither PrintSub path can run from this screen.
            Button104.Enabled = False
            Button105.Enabled = False
        End If

        ' The form stays hidden behind a wait cursor while the data sets load, and is shown again
        ' at the end of Load.
        Me.Visible = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' The working offsets come from slot 13 of the shared offset arrays, and QuitSub writes
        ' them back only if they changed.
        wLeftOffset = LeftOffset(13)
        wTopOffset = TopOffset(13)

        Me.Text = "請求書作成"
        Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)
        ToolTip1.SetToolTip(Me.Button103, "カレンダー選択")
        ToolTip1.SetToolTip(Me.Button104, "印刷プレビューの表示")
        ToolTip1.SetToolTip(Me.Button105, "印刷の実行")

        ToolTip1.SetToolTip(Me.Button106, "ヘルプ画面の表示")
        ToolTip1.SetToolTip(Me.Button107, "初期メニュー画面に戻る")

        Dim i As Integer
        ' Combo101 holds months 1 to 12 in order, so index i means month i+1.
        For i = 1 To 12
            Combo101.Items.Add(i)
        Next i
        '
        Me.odaUser.Fill(Me.dsUser, "利用者")
        Me.odaUserEntry.Fill(Me.dsUserEntry, "利用者予定データ")
        Me.odaUserResult.Fill(Me.dsUserResult, "利用者実績")
        Me.odaAllowance.Fill(Me.dsAllowance, "介護給付費")

        ' NarabekaeSW 0 sorts both client views by kana and then kanji name, and any other value
        ' sorts them by client number. If checking the radio button changes its state,
        ' MixedControl_CheckedChanged runs and resets the range.
        If NarabekaeSW = 0 Then
            Me.DataView1.Sort = "利用者名・カナ ASC, 利用者名・漢字 ASC"
            Me.DataView2.Sort = "利用者名・カナ ASC, 利用者名・漢字 ASC"
            Me.RadioButton112.Checked = True
        Else
            Me.DataView1.Sort = "利用者番号 ASC"
            Me.DataView2.Sort = "利用者番号 ASC"
            Me.RadioButton113.Checked = True
        End If

        ' Month 4, for example, selects index 3. Its SelectedIndexChanged handler then sets
        ' NowMonth back to 4.
        NowMonth = CurrentMonth
        '表題
        Me.LabelYear.Text = CStr(CurrentYear) & "年"
        ' 対象月設定
        Me.Combo101.SelectedIndex = (NowMonth - 1)

        ' By default the range covers every client: with 30 clients StartUser is 0 and EndUser is
        ' 29. These are indexes into the sorted views read by SetUser1 and SetUser2. With no
        ' clients both are -1, and PrintSub stops at its zero-count check.
        Dim n1 As Integer = DataView1.Count    '利用者数
        If n1 > 0 Then
            StartUser = 0
            EndUser = n1 - 1
            '利用者名２に利用者名追加
            ComboBox103.SelectedIndex = StartUser
            ComboBox105.SelectedIndex = EndUser
            SetUser1(StartUser)
            SetUser2(EndUser)
        Else
            StartUser = -1
            EndUser = -1
        End If
        ' 作成日指定
        Dim dtToday As Date = Now          ' 作成日指定
        ' The creation date defaults to today. Strings.Right pads each part, so month 3 gives "0"
        ' "0" "3" trimmed to "03", and month 12 gives "12".
        MakeYear = dtToday.Year
        MakeMonth = dtToday.Month
        MakeDay = dtToday.Day
        Me.Mask106.Text = Strings.Right("0000" & MakeYear, 4) & "/" _
                        & Strings.Right("00" & MakeMonth, 2) & "/" _
                        & Strings.Right("00" & MakeDay, 2)
        '
        CheckBox107.Checked = True   ' 施設入所者
        CheckBox108.Checked = True   ' 居宅

        ' These controls show the working offsets. Their ValueChanged handlers copy edits back, so
        ' PrintSub's margins follow what the user sets.
        Number109.Value = wLeftOffset
        Number110.Value = wTopOffset
        CheckBox111.Checked = True   ' その他印刷

        ' ｶﾚﾝﾀﾞｰを消す
        MonthCalendar1.Visible = False

        GetCal(CurrentYear, NowMonth, 1)    '当月カレンダーセット

        ' YLineMax is the number of detail rows per page in PrintPage. With 13, headers are drawn
        ' at rows 1, 14 and 27.
        Ystep = 10 'デフォルトプリンタ設定
        YLineMax = 13 ' デフォルトプリンタ設定

        ' The flags start True to match the check boxes ticked above, and the CheckedChanged
        ' handlers keep them in step afterwards.
        PrtSW1 = True
        PrtSW2 = True
        OtherPrintFlag = True

        ' ｶﾚﾝﾀﾞｰ選択フラグ
        CalFlag = False

        ' Button107 sets QuitFlag True after its own QuitSub call, so a later QuitSub from the
        ' Closed event returns without disposing again.
        QuitFlag = False

        ChgScreen(0)

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Me.Visible = True

        Combo101.Focus()

    End Sub

    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        ' 印刷
        ' The preview pane is shown only after PrintSub has set the counters: a pane shown
        ' earlier draws its pages while the printer dialog is open, before they are set.
        PrintSub(1)        ' プレビュー
        ChgScreen(1)
        Combo101.Focus()
    End Sub
    ''' <summary>
    ''' Sends the bills straight to the printer. PrintSub(2) asks for confirmation first.
    ''' </summary>
    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        ' 印刷
        PrintSub(2)        ' プリンターへの出力
        Combo101.Focus()
    End Sub
    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click
        ' ヘルプ
        System.Windows.Forms.Help.ShowHelp(New Control, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\Demand01.html")
    End Sub
    Private Sub Button107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button107.Click
        ' 終了処理
        QuitSub()
        ' Set after QuitSub has run, so only a later call is blocked.
        QuitFlag = True
    End Sub
    Private Sub Demand01_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' 終了処理
        QuitSub()
    End Sub

    ''' <summary>
    ''' Runs the cleanup once. It disposes the views and adapters, calls SysSave only when either
    ''' working offset differs from slot 13, then disposes the form.
    ''' </summary>
    Private Sub QuitSub()
        ' 終了処理

        If QuitFlag = True Then
            Exit Sub
        End If
        Me.DataView1.Dispose()
        Me.DataView2.Dispose()
        Me.DataView3.Dispose()
        Me.DataView4.Dispose()
        Me.DataView5.Dispose()
        Me.odaUser.Dispose()
        Me.odaUserEntry.Dispose()
        Me.odaUserResult.Dispose()
        Me.odaAllowance.Dispose()

        If wLeftOffset <> LeftOffset(13) Or _
           wTopOffset <> TopOffset(13) Then
            LeftOffset(13) = wLeftOffset
            TopOffset(13) = wTopOffset
            SysSave()
        End If

        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Toolbar index 0 prints, 3 moves back one page and 4 moves forward, and other indexes do
    ''' nothing. page is 0-based and the box shows page+1, so page 0 of 3 reads "1/3". StartPage
    ''' scrolls the preview to that page.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick

        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0
                ' 印刷
                PreviewFlag = True
                PrintSub(2)
            Case 3
                ' 前のﾍﾟｰｼﾞ
                If page > 0 Then
                    page = page - 1
                    TextBox1.Text = CStr(page + 1) & "/" & CStr(pageMax)
                    PrintPreviewControl1.StartPage = page
                End If
                ' Recomputes both arrow buttons from the page just set.
                SetForwardReverse()
            Case 4
                ' 次のﾍﾟｰｼﾞ
                If page < pageMax - 1 Then
                    page = page + 1
                    TextBox1.Text = CStr(page + 1) & "/" & CStr(pageMax)
                    PrintPreviewControl1.StartPage = page
                End If
                SetForwardReverse()
        End Select

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' プレビュー終了
        ChgScreen(0)
    End Sub
    ''' <summary>
    ''' Fit-to-window zoom. The other items set fixed ratios of 2, 1.5, 1, 0.75, 0.5 and 0.25, and
    ''' each passes its own number to SetMenuItem.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        PrintPreviewControl1.AutoZoom = True
        SetMenuItem(1)
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        PrintPreviewControl1.AutoZoom = False
        PrintPreviewControl1.Zoom = 2 / 1
        SetMenuItem(2)
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        PrintPreviewControl1.AutoZoom = False
        PrintPreviewControl1.Zoom = 3 / 2
        SetMenuItem(3)
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        PrintPreviewControl1.AutoZoom = False
        PrintPreviewControl1.Zoom = 1 / 1
        SetMenuItem(4)
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        PrintPreviewControl1.AutoZoom = False
        PrintPreviewControl1.Zoom = 3 / 4
        SetMenuItem(5)
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        PrintPreviewControl1.AutoZoom = False
        PrintPreviewControl1.Zoom = 1 / 2
        SetMenuItem(6)
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        PrintPreviewControl1.AutoZoom = False
        PrintPreviewControl1.Zoom = 1 / 4
        SetMenuItem(7)
    End Sub

    ''' <summary>
    ''' Back is disabled on the first page and forward on the last, so with pageMax 1 both are off.
    ''' </summary>
    Private Sub SetForwardReverse()
        If page = 0 Then
            ToolBarButton3.Enabled = False
        Else
            ToolBarButton3.Enabled = True
        End If
        If page = pageMax - 1 Then
            ToolBarButton4.Enabled = False
        Else
            ToolBarButton4.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' sw 0 gives the settings layout, a fixed 968x639 dialog at the saved position with the
    ''' preview controls hidden. sw 1 hides the settings and shows the toolbar, close button, page
    ''' box and preview in a sizable, topmost 430x640 window with a 29-pixel top padding. Any other
    ''' value changes nothing.
    ''' </summary>
    Private Sub ChgScreen(ByVal sw As Integer)

        Select Case sw
            Case 0

                ToolBar1.Visible = False
                Button1.Visible = False
                Label11.Visible = False
                TextBox1.Visible = False
                PrintPreviewControl1.Visible = False

                Me.WindowState = FormWindowState.Normal
                Me.FormBorderStyle = FormBorderStyle.FixedDialog

                Me.DockPadding.Top = 0
                Me.Width = 968
                Me.Height = 639
                Me.MaximizeBox = False
                Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)
                Me.TopMost = False

                Label1.Left = 16
                Label1.Top = 16
                Label1.Visible = True
                Button104.Left = 776
                Button105.Left = 776
                Button106.Left = 872
                Button107.Left = 872

                Button104.Top = 16
                Button105.Top = 56
                Button106.Top = 56
                Button107.Top = 16
                Button104.Visible = True
                Button105.Visible = True
                Button106.Visible = True
                Button107.Visible = True

                Panel1.Left = 24
                Panel1.Top = 104
                Panel1.Visible = True

            Case 1
                ' 印刷プレビュー
                Label1.Visible = False
                Button104.Visible = False
                Button105.Visible = False
                Button106.Visible = False
                Button107.Visible = False
                Panel1.Visible = False

                Me.FormBorderStyle = FormBorderStyle.Sizable
                Me.DockPadding.Top = 29

                Me.Width = 430
                Me.Height = 640

                Me.MaximizeBox = True
                Me.TopMost = True

                ToolBar1.Left = 0
                ToolBar1.Top = 0
                ToolBar1.Visible = True
                Button1.Left = 119
                Button1.Top = 4
                Button1.Visible = True
                Label11.Left = 198
                Label11.Top = 7
                Label11.Visible = True
                TextBox1.Left = 238
                TextBox1.Top = 5
                TextBox1.Visible = True
                PrintPreviewControl1.AutoZoom = True
                PrintPreviewControl1.Visible = True
        End Select

    End Sub
    ''' <summary>
    ''' sw 1 previews and sw 2 prints. It returns without output when no switch is set, NowMonth is
    ''' outside 1 to 12, there are no clients, the printer check fails, the dialog is cancelled or
    ''' no client in the range has data.
    ''' </summary>
    Private Sub PrintSub(ByVal sw As Integer)
        Dim wReading As Integer
        Dim PrinterName As String
        Dim JigyosyoRec As Integer
        Dim wUserMax As Integer
        Dim wLastUser As Integer

        If PrtSW1 = False And PrtSW2 = False Then
            Exit Sub
        End If
        If NowMonth < 1 Or NowMonth > 12 Then
            Exit Sub
        End If
        Dim c As Integer = DataView1.Count
        If c = 0 Then       '利用者ゼロ名のとき
            Exit Sub
        End If
        '
        ' 印刷設定
        '
        '   まずプリンター名を調べる
        '
        Dim OK As Boolean   ' 正常終了フラグ
        ' When the printer check fails, NotSetPrinter is called and nothing is drawn.
        OK = PrinterCondition(PrinterName)
        If OK = False Then
            NotSetPrinter()
            Exit Sub
        End If
        '
        ' 印刷スタート
        '
        If CurrentPrinterName = "" Then
            ' The dialog appears only while no printer name is stored. The choice is saved with
            ' SysSave, so later runs go straight to CurrentPrinterName.
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            PrinterName = PrintDialog1.PrinterSettings.PrinterName

            CurrentPrinterName = PrinterName
            SysSave()
        End If

        ' Offset 0 gives LMargin 10.2 and TMargin 26. CInt rounds them for the document margins,
        ' for example 10.2 to 10. PrintPage uses the unrounded values as its millimetre start
        ' point.
        LMargin = wLeftOffset + 25.2 - 15
        RMargin = 0
        TMargin = wTopOffset + 10 + 16
        BMargin = 0
        Xrange = 182

        PrintDocument1.PrinterSettings.PrinterName = CurrentPrinterName
        PrintDocument1.DefaultPageSettings.Landscape = False
        PrintDocument1.DefaultPageSettings.Margins.Left = CInt(LMargin)
        PrintDocument1.DefaultPageSettings.Margins.Top = CInt(TMargin)
        PrintDocument1.DefaultPageSettings.Margins.Right = CInt(RMargin)
        PrintDocument1.DefaultPageSettings.Margins.Bottom = CInt(BMargin)

        PrintUserMax = 0

        ' A range picked backwards is swapped: 7 and 2 become 2 and 7, giving PrintUserMax 6. The
        ' combo selections are not changed.
        If StartUser > EndUser Then
            wReading = StartUser
            StartUser = EndUser
            EndUser = wReading
        End If
        PrintUserMax = EndUser - StartUser + 1

        NowUserCount = 1
        wUserMax = 0
        ' This is a counting pass. DataCheck and SetArray read NowUserCount, and only clients whose
        ' bill has something to print are counted, as PrintPage prints them. PrintPage walks the
        ' positions up to the last client with data and skips the others. Example: a range of 5
        ' clients where the 1st, 2nd and 4th have data gives PrintUserMax 4 and pageMax 3.
        Do While NowUserCount <= PrintUserMax
            JigyosyoRec = DataCheck()
            If JigyosyoRec > 0 AndAlso SetArray() > 0 Then
                wUserMax = wUserMax + 1
                wLastUser = NowUserCount
            End If
            NowUserCount = NowUserCount + 1
        Loop
        PrintUserMax = wLastUser
        ' wLastUser stays 0 when no position passes both checks, so nothing is previewed or
        ' printed.
        If PrintUserMax = 0 Then
            Exit Sub
        End If

        '
        ' ツールバーにあるプレビュー用のﾍﾟｰｼﾞ合わせ
        '
        ' ページ数
        pageMax = wUserMax
        ' ページの初期化
        page = 0
        ' ページテキストボックスの設定
        TextBox1.Text = CStr(page + 1) & "/" & CStr(pageMax)
        PrintPreviewControl1.StartPage = page
        ' 最初のページなので、戻るボタンは無効にしておく
        ToolBarButton3.Enabled = False
        ' The forward button is enabled only when there is more than one page.
        If pageMax > 1 Then
            ToolBarButton4.Enabled = True
        Else
            ToolBarButton4.Enabled = False
        End If

        ' Mono's printer dialog and preview pane each leave a controller of their own on the
        ' document: with the plain one back, the preview pane puts in its preview controller and
        ' Print goes to the printer.
        PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
        ' The preview shows one kind only, the PrtSW1 kind if set and otherwise the PrtSW2 kind.
        ' Printing sends each ticked kind as a separate job. PrintSelectFlag 1 or 2 makes
        ' PrintPage pass 0 or 1 to DrawHeader03.
        Select Case sw
            Case 1
                ' プレビュー処理
                If PrtSW1 = True Then
                    NowUserCount = 1
                    NowLineCount = 1
                    PrintSelectFlag = 1
                    ' InvalidatePreview makes the control build its pages again, which runs
                    ' PrintPage from the counters just reset.
                    PrintPreviewControl1.InvalidatePreview()
                ElseIf PrtSW2 = True Then
                    NowUserCount = 1
                    NowLineCount = 1
                    PrintSelectFlag = 2
                    PrintPreviewControl1.InvalidatePreview()
                End If
            Case 2
                Dim Msg As Integer
                ' 印刷処理
                Msg = MsgBox("プリンターで印刷します。", 1 + 64, "印刷")
                If Msg = MsgBoxResult.Cancel Then
                    Exit Sub
                Else
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                    If PrtSW1 = True Then
                        NowUserCount = 1
                        NowLineCount = 1
                        PrintSelectFlag = 1
                        PrintDocument1.Print()
                    End If
                    If PrtSW2 = True Then
                        NowUserCount = 1
                        NowLineCount = 1
                        PrintSelectFlag = 2
                        PrintDocument1.Print()
                    End If
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Each call draws one page and keeps its place between calls in NowUserCount, the 1-based
    ''' position in the range, and NowLineCount, the 1-based row of that client's bill. SetArray
    ''' fills the rows and sets LineCount. With YLineMax 13 and LineCount 30, one client takes three
    ''' pages: rows 1-13, 14-26 and 27-30, with the footer after row 30.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim Rc As Long
        Dim fistFlag As Integer

        ' All coordinates passed to the drawing helpers are in millimetres.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        ' ｾｯﾄ中座標
        Dim TempX As Single = LMargin
        Dim TempY As Single = TMargin

        ' Positions where SetArray returns 0 are stepped over inside the same call, so no blank
        ' page is emitted for them.
        Do While NowUserCount <= PrintUserMax

            ' 表示/印刷データセット
            Rc = SetArray()
            If Rc = 0 Then
                ' データなし
                NowUserCount = NowUserCount + 1
            Else
                ' fistFlag 1 ends the outer loop once this client's block has produced a page.
                fistFlag = 1
                If LineCount > 0 Then
                    Do While NowLineCount <= LineCount
                        fistFlag = 0
                        ' A header and title start each block of YLineMax rows: rows 1, 14 and 27
                        ' when YLineMax is 13.
                        If (NowLineCount - 1) Mod YLineMax = 0 Then
                            ' 利用者毎のタイトル
                            ' ヘッダー表示
                            Select Case PrintSelectFlag
                                Case 1
                                    DrawHeader03(e, TempX, TempY, 0)
                                Case 2
                                    DrawHeader03(e, TempX, TempY, 1)
                            End Select
                            ' タイトル捺印
                            DrawTitleData(e, TempX, TempY)
                        End If
                        ' Rows before the other-cost heading without an insured amount, such as
                        ' the blank row, still count toward the page's rows, but they are not drawn.
                        If ServiceKingaku(NowLineCount - 1) <> 0 Or _
                           NowLineCount >= LineCount - OtherLineCount Then
                            ' 明細捺印
                            DrawDetail(e, TempX, TempY, NowLineCount - 1)
                        End If

                        ' At the last row of a page, unless it is the client's last row, the row number is moved
                        ' forward before leaving. The next call then starts on a header row.
                        If (NowLineCount - 1) Mod YLineMax = YLineMax - 1 AndAlso NowLineCount < LineCount Then
                            ' The row just drawn is complete, so the next call resumes on the
                            ' following row.
                            NowLineCount = NowLineCount + 1
                            fistFlag = 1
                            e.HasMorePages = True
                            Exit Do
                        Else
                            If NowLineCount = LineCount Then
                                ' 最終行なので最下行の捺印
                                DrawFooter(e, TempX, TempY)
                                ' The client is finished: the row counter goes back to 1 for the
                                ' next position, and page counts finished clients.
                                NowLineCount = 1
                                NowUserCount = NowUserCount + 1
                                page = page + 1
                                ' NowUserCount - 1 is the position just finished. With
                                ' PrintUserMax 4, finishing position 4 gives 4 < 4 false, so this
                                ' is the last page.
                                If NowUserCount - 1 < PrintUserMax Then
                                    fistFlag = 1
                                    e.HasMorePages = True
                                    Exit Do
                                Else
                                    fistFlag = 1
                                    e.HasMorePages = False
                                    Exit Do
                                End If
                            End If
                            NowLineCount = NowLineCount + 1
                        End If
                    Loop
                Else
                    ' ヘッダー表示
                    Select Case PrintSelectFlag
                        Case 1
                            DrawHeader03(e, TempX, TempY, 0)
                        Case 2
                            DrawHeader03(e, TempX, TempY, 1)
                    End Select
                    ' タイトル捺印
                    DrawTitleData(e, TempX, TempY)
                End If
                ' Stops after the page for this client has been drawn, whether it ended at a page
                ' break or at the footer.
                If fistFlag = 1 Then Exit Do
            End If
        Loop
        ' Once every position is done, the counters and page go back to their start, so the next
        ' render or job begins at the first client.
        If NowUserCount > PrintUserMax Then
            NowUserCount = 1
            NowLineCount = 1
            page = 0
        End If

    End Sub

    ''' <summary>
    ''' The month is the index plus one, for example index 0 gives month 1.
    ''' </summary>
    Private Sub Combo101_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo101.SelectedIndexChanged
        NowMonth = Combo101.SelectedIndex + 1
    End Sub

    ''' <summary>
    ''' A value from 1 to 12 becomes NowMonth and the calendar is rebuilt. Any other number puts
    ''' NowMonth back as text. A conversion error jumps to the empty label, leaving NowMonth as it
    ''' was.
    ''' </summary>
    Private Sub Combo101_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo101.ValueChanged
        Dim wMonth As Integer
        On Error GoTo Combo101Err
        wMonth = CInt(Combo101.Value)
        If wMonth > 0 And wMonth < 13 Then
            NowMonth = wMonth
            GetCal(CurrentYear, NowMonth, 1)
        Else
            Combo101.Value = CStr(NowMonth)
        End If
        Exit Sub
Combo101Err:

    End Sub

    ''' <summary>
    ''' The start index is read against DataView1, and Number102 then shows that client's number.
    ''' </summary>
    Private Sub ComboBox103_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox103.SelectedIndexChanged
        Dim i As Integer = ComboBox103.SelectedIndex
        StartUser = i
        SetUser1(StartUser)
    End Sub
    ''' <summary>
    ''' Shows the client number at index n of the sorted DataView1, with DBNull shown as 0. Nothing
    ''' happens when the view is empty.
    ''' </summary>
    Private Sub SetUser1(ByVal n As Integer)
        Dim m1 As Integer
        Dim m As Integer = DataView1.Count
        If m > 0 Then
            If IsDBNull(DataView1(n).Item("利用者番号")) = True Then
                m1 = 0
            Else
                m1 = CInt(DataView1(n).Item("利用者番号"))
            End If
            Number102.Value = m1
        End If
    End Sub
    ''' <summary>
    ''' Enter with a nonzero number looks up the client's name and moves focus to ComboBox103.
    ''' </summary>
    Private Sub Number102_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Number102.KeyPress
        Dim c As Char
        c = e.KeyChar
        If c = vbCr Then
            If Number102.Value <> 0 Then
                FindUserName1()
                ComboBox103.Focus()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Rows.Find searches the client table by its primary key using the number as a string. The
    ''' combo text becomes the kanji name, or empty when no row matches.
    ''' </summary>
    Private Sub FindUserName1()
        Dim ff1 As DataRow
        Dim what As String = CStr(Number102.Value)
        ff1 = Me.dsUser.利用者.Rows.Find(what)
        Dim str As String
        If ff1 IsNot Nothing Then
            str = CStr(ff1.Item("利用者名・漢字"))
        Else
            str = ""
        End If
        ComboBox103.Text = str
    End Sub
    ''' <summary>
    ''' Mirrors the start-of-range handlers for the end of the range, using DataView2, Number104 and
    ''' ComboBox105.
    ''' </summary>
    Private Sub ComboBox105_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox105.SelectedIndexChanged
        Dim i As Integer = ComboBox105.SelectedIndex
        EndUser = i
        SetUser2(EndUser)
    End Sub
    Private Sub SetUser2(ByVal n As Integer)
        Dim m1 As Integer
        Dim m As Integer = DataView2.Count
        If m > 0 Then
            If IsDBNull(DataView2(n).Item("利用者番号")) = True Then
                m1 = 0
            Else
                m1 = CInt(DataView2(n).Item("利用者番号"))
            End If
            Number104.Value = m1
        End If
    End Sub
    Private Sub Number104_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Number104.KeyPress
        Dim c As Char
        c = e.KeyChar
        If c = vbCr Then
            If Number104.Value <> 0 Then
                FindUserName2()
                ComboBox105.Focus()
            End If
        End If

    End Sub
    Private Sub FindUserName2()
        Dim ff1 As DataRow
        Dim what As String = CStr(Number104.Value)
        ff1 = Me.dsUser.利用者.Rows.Find(what)
        Dim str As String
        If ff1 IsNot Nothing Then
            str = CStr(ff1.Item("利用者名・漢字"))
        Else
            str = ""
        End If
        ComboBox105.Text = str
    End Sub
    ''' <summary>
    ''' Toggles the calendar at a fixed spot, and CalFlag tracks whether it is visible.
    ''' </summary>
    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        ' ｶﾚﾝﾀﾞｰ表示
        If CalFlag = False Then
            MonthCalendar1.Left = 178
            MonthCalendar1.Top = 266
            MonthCalendar1.BringToFront()
            MonthCalendar1.Visible = True
            CalFlag = True
        Else
            MonthCalendar1.Visible = False
            CalFlag = False
        End If
    End Sub
    ''' <summary>
    ''' The picked date replaces the Make* values and is shown in the same padded form as in Load.
    ''' </summary>
    Private Sub MonthCalendar1_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        ' 日付の選択
        MakeYear = MonthCalendar1.SelectionStart.Year
        MakeMonth = MonthCalendar1.SelectionStart.Month
        MakeDay = MonthCalendar1.SelectionStart.Day
        Me.Mask106.Text = Strings.Right("0000" & MakeYear, 4) & "/" _
                        & Strings.Right("00" & MakeMonth, 2) & "/" _
                        & Strings.Right("00" & MakeDay, 2)
        MonthCalendar1.Visible = False
        CalFlag = False
    End Sub
    ''' <summary>
    ''' The text is read by position: characters 1-4 are the year, 6-7 the month and the last two
    ''' the day. The "0" prefix turns an empty part into 0. A bad month becomes 1, and a bad day
    ''' becomes 1, for example day 30 in a 28-day month. The text is then rewritten, focus returns
    ''' and the Make* values stay as they were.
    ''' </summary>
    Private Sub mask106_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mask106.ValueChanged
        Dim Flag As Integer
        CalFlag = False
        MonthCalendar1.Visible = False
        Dim wDate1Y As Integer = CInt("0" & Strings.Left(Mask106.Text, 4))
        Dim wDate1M As Integer = CInt("0" & Mid(Mask106.Text, 6, 2))
        Dim wDate1D As Integer = CInt("0" & Strings.Right(Mask106.Text, 2))
        Flag = 0
        ' The month is fixed first, so DaysInMonth below always gets a month from 1 to 12.
        If wDate1M < 1 Or wDate1M > 12 Then
            wDate1M = 1
            Mask106.Text = Strings.Right("0000" & wDate1Y, 4) & "/" _
                         & Strings.Right("00" & wDate1M, 2) & "/" _
                         & Strings.Right("00" & wDate1D, 2)
            Flag = 1
        End If
        ' The day is checked against the length of the chosen month.
        If wDate1D < 1 Or wDate1D > 31 Or (wDate1Y > 0 AndAlso wDate1D > Date.DaysInMonth(wDate1Y, wDate1M)) Then
            wDate1D = 1
            Mask106.Text = Strings.Right("0000" & wDate1Y, 4) & "/" _
                         & Strings.Right("00" & wDate1M, 2) & "/" _
                         & Strings.Right("00" & wDate1D, 2)
            Flag = 1
        End If
        ' The Make* values are updated only when both checks passed unchanged.
        If Flag = 1 Then
            Mask106.Focus()
            Exit Sub
        End If
        MakeYear = wDate1Y
        MakeMonth = wDate1M
        MakeDay = wDate1D
    End Sub
    ''' <summary>
    ''' Both offsets only update the working values here. QuitSub compares them with slot 13 and
    ''' saves them if they differ.
    ''' </summary>
    Private Sub Number109_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number109.ValueChanged
        ' 左オフセット設定
        wLeftOffset = Number109.Value
    End Sub
    Private Sub Number110_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number110.ValueChanged
        ' 上オフセット設定
        wTopOffset = Number110.Value
    End Sub
    ''' <summary>
    ''' PrtSW1 and PrtSW2 select the two bill kinds. PrintSub does nothing when both are off.
    ''' </summary>
    Private Sub CheckBox107_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox107.CheckedChanged
        If CheckBox107.Checked = True Then
            PrtSW1 = True
        Else
            PrtSW1 = False
        End If
    End Sub
    Private Sub CheckBox108_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox108.CheckedChanged
        If CheckBox108.Checked = True Then
            PrtSW2 = True
        Else
            PrtSW2 = False
        End If
    End Sub
    Private Sub CheckBox111_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox111.CheckedChanged
        If CheckBox111.Checked = True Then
            OtherPrintFlag = True
        Else
            OtherPrintFlag = False
        End If
    End Sub
    ''' <summary>
    ''' Both radio buttons share this handler, so a switch runs it twice, once for the button
    ''' turning off and once for the one turning on, with the same result. It re-sorts both views
    ''' and resets the range to the whole list. With no clients it clears both number and name
    ''' fields. wNarabekaeSW is set here, but NarabekaeSW is not changed.
    ''' </summary>
    Private Sub MixedControl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton112.CheckedChanged, RadioButton113.CheckedChanged
        If RadioButton112.Checked = True Then
            wNarabekaeSW = 0
        Else
            wNarabekaeSW = 1
        End If
        If wNarabekaeSW = 0 Then
            Me.DataView1.Sort = "利用者名・カナ ASC, 利用者名・漢字 ASC"
            Me.DataView2.Sort = "利用者名・カナ ASC, 利用者名・漢字 ASC"
        Else
            Me.DataView1.Sort = "利用者番号 ASC"
            Me.DataView2.Sort = "利用者番号 ASC"
        End If
        Dim c As Integer = Me.DataView1.Count
        If c > 0 Then
            StartUser = 0
            EndUser = c - 1
            '利用者名２に利用者名追加
            ComboBox103.SelectedIndex = StartUser
            ComboBox105.SelectedIndex = EndUser
            SetUser1(StartUser)
            SetUser2(EndUser)
        Else
            StartUser = -1
            EndUser = -1
            Number102.Value = 0
            ComboBox103.Text = ""
            Number104.Value = 0
            ComboBox105.Text = ""
        End If
    End Sub
End Class
