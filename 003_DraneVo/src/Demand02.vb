' Builds and prints one document per page for a chosen month and range of users, either as an
' on-screen preview or on the printer. The settings layout sets the month, the first and last user
' (in kana-name or user-number order), two output choices and print offsets. PrintSub checks the
' printer, counts the users in the range with data, and starts a preview render or a print run.
' The PrintPage handler draws each page from the form-level counters NowUserCount, NowLineCount,
' PrintUserMax and PrintSelectFlag, so PrintSub must reset them before every pass. ChgScreen
' switches the one form between the settings layout and a preview layout whose toolbar pages
' through the result.
Option Strict Off
Option Explicit On 

Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Demand02
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zero-based index of the preview page shown. PrintPage also advances it for each finished
    ''' user and sets it back to 0 when all users are done.
    ''' </summary>
    Dim page As Integer  '現在ページ
    ''' <summary>
    ''' Set by PrintSub to the number of users with data. The toolbar's back and forward limits
    ''' depend on it.
    ''' </summary>
    Dim pageMax As Integer '最大ページ
    ''' <summary>
    ''' 1-based position of the user being drawn, counted from the first user of the range.
    ''' </summary>
    Dim NowUserCount As Integer
    ''' <summary>
    ''' 1-based line of the current user still to draw. It keeps its value between PrintPage calls,
    ''' so a user with more than YLineMax lines continues on the next page.
    ''' </summary>
    Dim NowLineCount As Integer
    ''' <summary>
    ''' Holds the size of the range during PrintSub's counting pass. After that it holds the
    ''' position of the last user with data, which bounds PrintPage's loop.
    ''' </summary>
    Dim PrintUserMax As Integer
    ''' <summary>
    ''' Working copies of the offsets kept in slot 14 of LeftOffset and TopOffset. They are edited
    ''' through Number108 and Number109 and written back by QuitSub only when changed.
    ''' </summary>
    Dim wLeftOffset As Single
    Dim wTopOffset As Single
    ''' <summary>
    ''' Follow CheckBox106 and CheckBox107. PrintSub does nothing when both are off.
    ''' </summary>
    Dim PrtSW1 As Boolean
    Dim PrtSW2 As Boolean
    Dim OtherPrintFlag As Boolean
    ''' <summary>
    ''' Output being rendered: 1 draws the header with variant 2, and 2 draws it with variant 3.
    ''' </summary>
    Dim PrintSelectFlag As Integer
    ''' <summary>
    ''' Set after Button107 has run QuitSub, so a later QuitSub from the Closed handler returns at
    ''' once.
    ''' </summary>
    Dim QuitFlag As Boolean
    ''' <summary>
    ''' Per-line amounts of the current user, indexed by line number minus 1. PrintPage reads them
    ''' to decide whether a line is drawn.
    ''' </summary>
    Dim ServiceKingaku() As Long
    ''' <summary>
    ''' Line count of the current user. When it is zero, PrintPage draws only the header and title.
    ''' </summary>
    Dim LineCount As Integer
    Dim OtherServiceKingaku() As Long
    ''' <summary>
    ''' Sort chosen by the radio buttons: 0 orders both views by kana name then kanji name, and 1
    ''' orders them by user number.
    ''' </summary>
    Dim wNarabekaeSW As Integer

#Region " Windows フォーム デザイナで生成されたコード "

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button107 As System.Windows.Forms.Button
    Friend WithEvents Button106 As System.Windows.Forms.Button
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents Button105 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Combo101 As GrapeCity.Win.Input.Combo
    Friend WithEvents LabelYear As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents DataView2 As System.Data.DataView
    Friend WithEvents ComboBox105 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox103 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox110 As System.Windows.Forms.CheckBox
    Friend WithEvents Number109 As GrapeCity.Win.Input.Number
    Friend WithEvents Number108 As GrapeCity.Win.Input.Number
    Friend WithEvents CheckBox107 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox106 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton111 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton112 As System.Windows.Forms.RadioButton
    Friend WithEvents DataView3 As System.Data.DataView
    Friend WithEvents Number104 As GrapeCity.Win.Input.Number
    Friend WithEvents Number102 As GrapeCity.Win.Input.Number
    Friend WithEvents dsUser As DraneVo.dsUser
    Friend WithEvents odaUser As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents odaUserEntry As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsUserEntry As DraneVo.dsUserEntry
    Friend WithEvents DataView4 As System.Data.DataView
    Friend WithEvents dsAllowance As DraneVo.dsAllowance
    Friend WithEvents odaAllowance As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DataView5 As System.Data.DataView
    Friend WithEvents dsUserResult As DraneVo.dsUserResult
    Friend WithEvents odaUserResult As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
#End Region

    ''' <summary>
    ''' Hides the form behind a wait cursor while it loads the four tables, sorts both user views,
    ''' selects the current month and the full user range, and turns both outputs on.
    ''' </summary>
    Private Sub Demand02_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In RunMode -1 the preview and print buttons stay disabled.
        If RunMode = -1 Then
            Button104.Enabled = False
            Button105.Enabled = False
        End If

        Me.Visible = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Slot 14 of the shared offset arrays holds this form's offsets.
        wLeftOffset = LeftOffset(14)
        wTopOffset = TopOffset(14)

        Me.Text = "領収書作成"

        Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)
        ToolTip1.SetToolTip(Button104, "印刷プレビューの表示")
        ToolTip1.SetToolTip(Button105, "印刷の実行")
        ToolTip1.SetToolTip(Button106, "ヘルプ画面の表示")
        ToolTip1.SetToolTip(Button107, "初期メニュー画面に戻る")

        ' The items are 1 to 12, so a list index is always the month minus 1.
        For i As Integer = 1 To 12
            Combo101.Items.Add(i)
        Next

        ' The tables must be filled before the views are sorted and the range combos set, because
        ' SetUser1 and SetUser2 read rows from the views.
        Me.odaUser.Fill(Me.dsUser, "利用者")
        Me.odaUserEntry.Fill(Me.dsUserEntry, "利用者予定データ")
        Me.odaUserResult.Fill(Me.dsUserResult, "利用者実績")
        Me.odaAllowance.Fill(Me.dsAllowance, "介護給付費")

        ' Checking a radio button can also raise MixedControl_CheckedChanged, which applies the
        ' same sort and resets the range. The lines below then repeat that reset.
        If NarabekaeSW = 0 Then
            Me.DataView1.Sort = "利用者名・カナ ASC, 利用者名・漢字 ASC"
            Me.DataView2.Sort = "利用者名・カナ ASC, 利用者名・漢字 ASC"
            Me.RadioButton111.Checked = True
        Else
            Me.DataView1.Sort = "利用者番号 ASC"
            Me.DataView2.Sort = "利用者番号 ASC"
            Me.RadioButton112.Checked = True
        End If

        NowMonth = CurrentMonth
        Me.LabelYear.Text = CurrentYear & "年"
        ' For example, CurrentMonth 4 selects index 3, which is item 4, and the index handler sets
        ' NowMonth to 4 again.
        Combo101.SelectedIndex = NowMonth - 1

        '利用者数取得
        Dim wMax As Integer
        ' With users present, the range defaults to the whole sorted list, for example positions 0
        ' to 29 for 30 users. With none, both ends become -1 and PrintSub stops at its empty-view
        ' check.
        wMax = Me.DataView1.Count
        If wMax > 0 Then
            StartUser = 0
            EndUser = wMax - 1
            ComboBox103.SelectedIndex = StartUser
            ComboBox105.SelectedIndex = EndUser

            SetUser1(StartUser)
            SetUser2(EndUser)
        Else
            StartUser = -1
            EndUser = -1
        End If

        '作成日
        Dim wDate As Date
        ' The creation date is today, split into the shared year, month and day.
        wDate = Now
        MakeYear = wDate.Year
        MakeMonth = wDate.Month
        MakeDay = wDate.Day

        CheckBox106.Checked = True
        CheckBox107.Checked = True

        Number108.Value = wLeftOffset
        Number109.Value = wTopOffset

        CheckBox110.Checked = True

        Call GetCal(CurrentYear, NowMonth, 1)

        ' YLineMax, here 13, is the number of detail lines per page that PrintPage uses.
        Ystep = 10
        YLineMax = 13

        PrtSW1 = True
        PrtSW2 = True
        OtherPrintFlag = True

        QuitFlag = False

        ' The form opens in the settings layout.
        Call ChgScreen(0)

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Me.Visible = True

        Combo101.Focus()
    End Sub

    '印刷プレビューの実行
    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        ' The preview pane is shown only after PrintSub has set the counters: a pane shown
        ' earlier draws its pages while the printer dialog is open, before they are set.
        Call PrintSub(1)
        Call ChgScreen(1)
        Combo101.Focus()
    End Sub

    '印刷実行
    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        Call PrintSub(2)
        Combo101.Focus()
    End Sub

    'マニュアル表示
    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click
        '「bin」などの環境によって変化する文字列は使わない様にします
        System.Windows.Forms.Help.ShowHelp(New Control, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\Demand02.html")
    End Sub

    '終了
    Private Sub Button107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button107.Click
        ' QuitFlag is raised only after QuitSub has run, so a later call from the Closed handler
        ' skips the disposal and the save.
        Call QuitSub()
        QuitFlag = True
    End Sub


    ' フォームインスタンスに対するすべての参照を削除する
    Private Sub Demand02_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Call QuitSub()
    End Sub

    ''' <summary>
    ''' Releases the views and adapters, saves the offsets if they were edited, and disposes the
    ''' form.
    ''' </summary>
    Private Sub QuitSub()
        '二重に実行された場合はぬける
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

        ' Writes slot 14 and calls SysSave only when an offset differs, for example when left was
        ' changed from 0 to 2.
        If wLeftOffset <> LeftOffset(14) Or wTopOffset <> TopOffset(14) Then
            LeftOffset(14) = wLeftOffset
            TopOffset(14) = wTopOffset
            Call SysSave()
        End If

        Me.Dispose()
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Button 0 prints from the preview. Buttons 3 and 4 step the preview one page within 0 to
        ' pageMax-1 and update the counter; for example, the second of 3 pages shows "2/3".
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0 ' Printer
                ' PreviewFlag is raised before printing from the preview. PrintSub(2) still asks
                ' for confirmation and prints each enabled output.
                PreviewFlag = True
                Call PrintSub(2)
                Exit Sub

            Case 3 ' Back
                If page > 0 Then
                    page = page - 1
                    TextBox1.Text = page + 1 & "/" & pageMax

                    PrintPreviewControl1.StartPage = page
                End If
                Call SetForwardReverse()
                Exit Sub

            Case 4 ' Forward
                If page < pageMax - 1 Then
                    page = page + 1
                    TextBox1.Text = page + 1 & "/" & pageMax

                    PrintPreviewControl1.StartPage = page
                End If
                Call SetForwardReverse()
                Exit Sub
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Button1 exists only in the preview layout and returns to the settings layout.
        Call ChgScreen(0)
        Exit Sub
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Menu items 1 to 7 pick the preview zoom. Item 1 fits the page with AutoZoom; items 2 to
        ' 7 turn AutoZoom off and set a fixed factor from 2.0 down to 0.25. Each item passes its
        ' own number to SetMenuItem.
        PrintPreviewControl1.AutoZoom = True
        Call SetMenuItem(1)
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        PrintPreviewControl1.AutoZoom = False
        PrintPreviewControl1.Zoom = 2.0
        Call SetMenuItem(2)
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        PrintPreviewControl1.AutoZoom = False
        PrintPreviewControl1.Zoom = 1.5
        Call SetMenuItem(3)
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        PrintPreviewControl1.AutoZoom = False
        PrintPreviewControl1.Zoom = 1.0
        Call SetMenuItem(4)
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        PrintPreviewControl1.AutoZoom = False
        PrintPreviewControl1.Zoom = 0.75
        Call SetMenuItem(5)
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        PrintPreviewControl1.AutoZoom = False
        PrintPreviewControl1.Zoom = 0.5
        Call SetMenuItem(6)
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        PrintPreviewControl1.AutoZoom = False
        PrintPreviewControl1.Zoom = 0.25
        Call SetMenuItem(7)
    End Sub

    Private Sub SetForwardReverse()
        ' Back is disabled on the first page and Forward on the last. With pageMax 1, both are
        ' disabled.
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

    Private Sub ChgScreen(ByVal sw As Integer)
        ' sw 0 shows the settings layout as a fixed 968 x 639 dialog at the stored position. sw 1
        ' shows the resizable, topmost preview layout. Any other value changes nothing.
        Select Case sw
            Case 0
                ToolBar1.Visible = False
                Button1.Visible = False
                Label11.Visible = False
                TextBox1.Visible = False
                PrintPreviewControl1.Visible = False

                Me.WindowState = System.Windows.Forms.FormWindowState.Normal
                Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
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
                Label1.Visible = False
                Button104.Visible = False
                Button105.Visible = False
                Button106.Visible = False
                Button107.Visible = False
                Panel1.Visible = False

                Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
                ' The 29-pixel top padding keeps docked controls below the toolbar row.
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

    Private Sub PrintSub(ByVal sw As Integer)
        ' sw 1 renders a preview and sw 2 prints. It returns without output when both outputs are
        ' off, the month is outside 1 to 12, the view is empty, the printer check fails, the
        ' printer dialog is cancelled or no user in the range has data.
        If PrtSW1 = False And PrtSW2 = False Then
            Exit Sub
        End If

        If NowMonth < 1 Or NowMonth > 12 Then
            Exit Sub
        End If

        Dim i As Integer
        Dim x As Integer
        Dim wLast As Integer
        Dim strDefPrint As String = ""

        Dim wMax As Integer
        wMax = DataView1.Count
        If wMax = 0 Then
            Exit Sub
        End If

        Dim PrinterCheck As Boolean
        PrinterCheck = PrinterCondition(strDefPrint)
        If PrinterCheck = False Then
            Call NotSetPrinter()
            Exit Sub
        End If

        ' With no stored printer name, the user picks a printer once, and the choice is saved for
        ' later runs.
        If CurrentPrinterName = "" Then
            If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            strDefPrint = PrintDialog1.PrinterSettings.PrinterName
            CurrentPrinterName = strDefPrint
            SysSave()
        End If

        ' The left margin is the offset plus 10.2 and the top is the offset plus 26. With both
        ' offsets at 0, CInt turns these into 10 and 26 for the page settings.
        LMargin = wLeftOffset + 25.2F - 15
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

        ' A reversed range is swapped: start 5 and end 2 become 2 to 5, which gives PrintUserMax
        ' 4.
        If StartUser > EndUser Then
            i = StartUser
            StartUser = EndUser
            EndUser = i
        End If

        PrintUserMax = EndUser - StartUser + 1

        NowUserCount = 1
        x = 0

        ' Counts the users in the range for whom DataCheck and SetArray return a positive value, as
        ' PrintPage prints them. They are called once per position as NowUserCount advances. wLast
        ' keeps the last such position.
        While NowUserCount <= PrintUserMax
            i = DataCheck()
            If i > 0 AndAlso SetArray() > 0 Then
                x = x + 1
                wLast = NowUserCount
            End If
            NowUserCount = NowUserCount + 1
        End While

        ' From here on PrintUserMax is the position of the last user with data: PrintPage walks
        ' the positions up to it and skips the users without data.
        PrintUserMax = wLast

        '印刷データがなければ終了
        If PrintUserMax = 0 Then
            Exit Sub
        End If

        '最大ページ数
        pageMax = x

        ' The counter starts at "1/pageMax" with Back disabled and Forward enabled only when there
        ' is a second page.
        page = 0
        TextBox1.Text = page + 1 & "/" & pageMax

        PrintPreviewControl1.StartPage = page
        ToolBarButton3.Enabled = False
        If pageMax > 1 Then
            ToolBarButton4.Enabled = True
        Else
            ToolBarButton4.Enabled = False
        End If

        ' Mono's printer dialog and preview pane each leave a controller of their own on the
        ' document: with the plain one back, the preview pane puts in its preview controller and
        ' Print goes to the printer.
        PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
        Select Case sw
            ' The preview shows one output only: the first when PrtSW1 is on, otherwise the
            ' second. InvalidatePreview makes the control render again, which runs PrintPage from
            ' the counters set here.
            Case 1
                If PrtSW1 = True Then
                    NowUserCount = 1
                    NowLineCount = 1

                    PrintSelectFlag = 1
                    PrintPreviewControl1.InvalidatePreview()
                ElseIf PrtSW2 = True Then
                    NowUserCount = 1
                    NowLineCount = 1

                    PrintSelectFlag = 2
                    PrintPreviewControl1.InvalidatePreview()
                End If


            Case 2
                x = MsgBox("プリンターで印刷します。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "印刷")
                If x = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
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

        End Select

    End Sub

    ''' <summary>
    ''' Draws one page per call from the shared counters. It skips users for whom SetArray returns
    ''' 0, draws the header and title at the start of each block of YLineMax lines, and draws the
    ''' footer after a user's last line. A finished user always ends the page, so two users never
    ''' share a page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim i As Integer
        Dim hMargin As Single
        Dim vMargin As Single
        Dim MaxRecord As Long

        ' Coordinates are in millimetres, and the margins are passed to the drawing routines as
        ' positions in that unit.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        hMargin = LMargin
        vMargin = TMargin
        While NowUserCount <= PrintUserMax
            ' SetArray is called again for the same user on each continued page, and a result of 0
            ' moves on to the next user.
            MaxRecord = SetArray()

            If MaxRecord = 0 Then
                NowUserCount = NowUserCount + 1
            Else
                ' i = 1 marks the page as finished. It is cleared for each line and set again
                ' wherever the page ends.
                i = 1
                '作成データが０件でない場合
                If LineCount > 0 Then
                    While NowLineCount <= LineCount
                        i = 0

                        If ((NowLineCount - 1) Mod YLineMax) = 0 Then
                            Select Case PrintSelectFlag
                                Case 1
                                    Call DrawHeader03(e, hMargin, vMargin, 2)
                                Case 2
                                    Call DrawHeader03(e, hMargin, vMargin, 3)
                            End Select
                            DrawTitleData(e, hMargin, vMargin)

                        End If

                        ' The arrays are zero-based while NowLineCount starts at 1. A line before
                        ' the uninsured header without an insured amount, such as the blank row, is
                        ' not drawn but still takes its slot in the block.
                        If ServiceKingaku(NowLineCount - 1) <> 0 Or NowLineCount >= LineCount - OtherLineCount Then
                            DrawDetail(e, hMargin, vMargin, NowLineCount - 1)
                        End If


                        ' When a line fills the block, unless it is the user's last line, the page
                        ' ends here and the next call continues with the following line.
                        If ((NowLineCount - 1) Mod YLineMax) = (YLineMax - 1) AndAlso NowLineCount < LineCount Then
                            NowLineCount = NowLineCount + 1
                            i = 1

                            e.HasMorePages = True
                            Exit While
                        Else
                            '最後まで印刷したかCheck
                            If NowLineCount = LineCount Then

                                ' After the footer, the line counter goes back to 1. A new page is
                                ' requested only while users remain up to PrintUserMax.
                                DrawFooter(e, hMargin, vMargin)
                                NowLineCount = 1
                                NowUserCount = NowUserCount + 1
                                page = page + 1

                                If NowUserCount - 1 < PrintUserMax Then
                                    i = 1
                                    e.HasMorePages = True
                                    Exit While
                                Else
                                    i = 1
                                    e.HasMorePages = False
                                    Exit While
                                End If

                            End If

                        End If
                        NowLineCount = NowLineCount + 1

                    End While
                Else
                    ' A user with records but no lines gets only the header and title on this
                    ' page.
                    Select Case PrintSelectFlag
                        Case 1
                            Call DrawHeader03(e, hMargin, vMargin, 2)
                        Case 2
                            Call DrawHeader03(e, hMargin, vMargin, 3)
                    End Select
                    DrawTitleData(e, hMargin, vMargin)
                End If

                If i = 1 Then
                    Exit While
                End If

            End If
        End While

        ' Once past the last user, the counters and page return to their start, so the next pass
        ' or preview render begins again at the first user.
        If NowUserCount > PrintUserMax Then
            NowUserCount = 1
            NowLineCount = 1
            page = 0
        End If

    End Sub

    Private Sub Combo101_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo101.SelectedIndexChanged
        '対象年月
        NowMonth = Combo101.SelectedIndex + 1

    End Sub


    Private Sub Combo101_ValueChanged(sender As Object, e As EventArgs) Handles Combo101.ValueChanged
        ' Any error jumps to the label at the end, which ends the handler without a message.
        On Error GoTo Err_Renamed
        Dim wNowMonth As Integer

        wNowMonth = Combo101.Value
        ' Only 1 to 12 is accepted, and the calendar is reloaded for that month. Any other value
        ' is set back to NowMonth.
        If wNowMonth > 0 And wNowMonth < 13 Then
            NowMonth = wNowMonth
            Call GetCal(CurrentYear, NowMonth, 1)
        Else
            Combo101.Value = NowMonth
        End If

        Exit Sub
Err_Renamed:

    End Sub

    '利用開始者IDコンボボックス
    Private Sub ComboBox103_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox103.SelectedIndexChanged
        Dim sIndex As Integer
        ' The index is the user's position in the sorted view and becomes the range start.
        sIndex = Me.ComboBox103.SelectedIndex
        StartUser = sIndex

        SetUser1(StartUser)
    End Sub

    ''' <summary>
    ''' Shows the user number of row n of DataView1 in Number102, or 0 when the number is null. An
    ''' empty view leaves Number102 unchanged, and n must be a valid row index.
    ''' </summary>
    Private Sub SetUser1(ByVal n As Integer)
        Dim wUserDataFirsrRowCount As Integer

        wUserDataFirsrRowCount = DataView1.Count

        If wUserDataFirsrRowCount > 0 Then
            Dim wNumber As Integer
            If IsDBNull(DataView1(n)("利用者番号")) = True Then
                wNumber = 0
            Else
                wNumber = DataView1(n)("利用者番号")
            End If
            Number102.Value = wNumber
        End If
    End Sub

    Private Sub Number102_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Number102.KeyPress
        Select Case e.KeyChar
            ' Enter with a non-zero number looks up the name and moves focus to the name combo. A
            ' 0 value is ignored.
            Case Chr(13)
                If Number102.Value <> 0 Then
                    FindUserName1()
                    ComboBox103.Focus()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Finds the user by primary key using the typed number and puts the kanji name into
    ''' ComboBox103's text. If no row matches, the text is cleared. StartUser changes only through
    ''' the combo's selection handler.
    ''' </summary>
    Private Sub FindUserName1()
        Dim drw As DataRow
        Dim wKey As String
        Dim wUserName As String

        wKey = Number102.Value
        drw = dsUser.利用者.Rows.Find(wKey)

        If Not drw Is Nothing Then
            wUserName = drw("利用者名・漢字")
        Else
            wUserName = ""
        End If

        ComboBox103.Text = wUserName

    End Sub

    Private Sub ComboBox105_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox105.SelectedIndexChanged
        Dim sIndex As Integer
        ' The range end is set the same way as the start, from ComboBox105's position in the
        ' sorted view.
        sIndex = Me.ComboBox105.SelectedIndex
        EndUser = sIndex

        SetUser2(EndUser)
    End Sub

    ''' <summary>
    ''' Works like SetUser1 for the range end, reading DataView2 and filling Number104.
    ''' </summary>
    Private Sub SetUser2(ByVal n As Integer)
        Dim wUserDataFirsrRowCount As Integer

        wUserDataFirsrRowCount = DataView2.Count

        If wUserDataFirsrRowCount > 0 Then
            Dim wNumber As Integer
            If IsDBNull(DataView2(n)("利用者番号")) = True Then
                wNumber = 0
            Else
                wNumber = DataView2(n)("利用者番号")
            End If
            Number104.Value = wNumber
        End If
    End Sub

    Private Sub Number104_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Number104.KeyPress
        Select Case e.KeyChar
            ' Works like Number102's Enter handling, but for the range end.
            Case Chr(13)
                If Number104.Value <> 0 Then
                    FindUserName2()
                    ComboBox105.Focus()
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Works like FindUserName1, but fills ComboBox105's text from Number104.
    ''' </summary>
    Private Sub FindUserName2()
        Dim drw As DataRow
        Dim wKey As String
        Dim wUserName As String

        wKey = Number104.Value
        drw = dsUser.利用者.Rows.Find(wKey)

        If Not drw Is Nothing Then
            wUserName = drw("利用者名・漢字")
        Else
            wUserName = ""
        End If
        ComboBox105.Text = wUserName

    End Sub

    Private Sub Number108_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number108.ValueChanged
        ' The new offset takes effect at the next PrintSub and is saved by QuitSub.
        wLeftOffset = Number108.Value
    End Sub

    Private Sub Number109_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number109.ValueChanged
        wTopOffset = Number109.Value
    End Sub

    Private Sub CheckBox106_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox106.CheckedChanged
        If CheckBox106.Checked = True Then
            PrtSW1 = True
        Else
            PrtSW1 = False
        End If
    End Sub

    Private Sub CheckBox107_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox107.CheckedChanged
        If CheckBox107.Checked = True Then
            PrtSW2 = True
        Else
            PrtSW2 = False
        End If
    End Sub


    Private Sub CheckBox110_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox110.CheckedChanged
        If CheckBox110.Checked = True Then
            OtherPrintFlag = True
        Else
            OtherPrintFlag = False
        End If
    End Sub

    Private Sub MixedControl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton111.CheckedChanged, RadioButton112.CheckedChanged
        ' Re-sorts both views and resets the range to all users, because positions from the old
        ' order no longer point at the same users. It can run for both buttons on one switch, and
        ' each run gives the same result.
        If RadioButton111.Checked = True Then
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

        '利用者数取得
        Dim wMax As Integer
        wMax = Me.DataView1.Count
        If wMax > 0 Then
            StartUser = 0
            EndUser = wMax - 1
            ComboBox103.SelectedIndex = StartUser
            ComboBox105.SelectedIndex = EndUser

            SetUser1(StartUser)
            SetUser2(EndUser)
        Else
            ' With no users, both ends become -1 and the numbers and names are cleared.
            StartUser = -1
            EndUser = -1

            Number102.Value = 0
            ComboBox103.Text = ""
            Number104.Value = 0
            ComboBox105.Text = ""
        End If

    End Sub

End Class
