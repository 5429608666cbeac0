Option Strict Off
Option Explicit On

Partial Public Class CarePrint11
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints a monthly table with one row per helper, showing job category, employment letter,
    ''' name, qualification and the hours from recorded work on each day, followed by a total row.
    ''' Load fills the datasets, the month list and the sort order, then shows the settings screen.
    ''' The preview and print buttons call PrintSub, which checks the month, the data and the
    ''' printer, runs GetCal and SetArray, and counts the pages. PrintPage then draws 26 rows per
    ''' call, keeps its place in NowLineCount, and rewinds it after the last page.
    ''' </summary>
    Private Sub CarePrint11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '運転モードによる操作制限
        If RunMode = -1 Then
            ' In run mode -1 preview and printing are blocked, leaving only help and exit.
            Button101.Enabled = False
            Button102.Enabled = False
        End If

        ' The form stays hidden while data loads and controls are set up, and is shown again at
        ' the end of Load.
        Me.Visible = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Slot 11 holds this report's saved print offsets; QuitSub writes the edited values back
        ' to the same slot.
        wLeftOffset = LeftOffset(11)
        wTopOffset = TopOffset(11)

        Me.Text = "勤務形態一覧表"
        Label1.Text = Me.Text
        Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)
        ToolTip1.SetToolTip(Me.Button101, "印刷プレビューの表示")
        ToolTip1.SetToolTip(Me.Button102, "印刷の実行")
        ToolTip1.SetToolTip(Me.Button103, "ヘルプ画面の表示")
        ToolTip1.SetToolTip(Me.Button104, "初期メニュー画面に戻る")

        ' 勤務形態（1:常勤専従 2:常勤兼務 3:非常勤専従 4:非常勤兼務）、資格（ヘルパー級）
        KinmuKeitai = New String() {"A", "B", "C", "D"}
        ' SetArray indexes these arrays with code minus one: 勤務形態 1 to 4 picks A to D, and ヘルパー級 1
        ' to 3 picks the three grades.
        Shikaku = New String() {"ヘルパー１級", "ヘルパー２級", "ヘルパー３級"}

        Dim i As Integer
        ' The list holds months 1 to 12 in order, so the SelectedIndex of month m is m - 1.
        For i = 1 To 12
            Combo101.Items.Add(i)
        Next i

        Me.odaHelper.Fill(Me.dsHelper, "ヘルパー")
        Me.odaHelperResult.Fill(Me.dsHelperResult, "ヘルパー員実績")
        Me.odaCategory.Fill(Me.dsCategory, "ヘルパー職種")

        ' Checking a radio button raises MixedControl_CheckedChanged, which sets DataView1's sort
        ' and therefore the row order SetArray reads.
        If NarabekaeSW = 0 Then
            Me.RadioButton104.Checked = True
        Else
            Me.RadioButton105.Checked = True
        End If

        NowMonth = CurrentMonth
        Me.LabelYear.Text = CStr(CurrentYear) & "年"
        ' For example, month 4 selects index 3.
        Me.Combo101.SelectedIndex = (NowMonth - 1)

        Number102.Value = wLeftOffset
        Number103.Value = wTopOffset

        ' Cleared here so that the first QuitSub call saves and disposes and any later call does
        ' nothing.
        QuitFlag = False
        ChgScreen(0)

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Me.Visible = True
        Combo101.Focus()

    End Sub

    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        ' プレビュー
        ChgScreen(1)
        ' The preview screen is shown first so the preview control is visible when PrintSub
        ' invalidates it.
        PrintSub(1)
    End Sub
    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
        ' 印刷
        PrintSub(2)
        Combo101.Focus()
    End Sub
    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        ' ヘルプ
        System.Windows.Forms.Help.ShowHelp(New Control, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\CarePrint11.html")
    End Sub
    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        ' 終了処理
        QuitSub()
    End Sub
    Private Sub CarePrint11_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        QuitSub()
    End Sub

    ''' <summary>
    ''' QuitFlag is set before SaveOffsets and Dispose, so when both the exit button and the Closed
    ''' event call QuitSub, the offsets are saved and the form disposed only once.
    ''' </summary>
    Private Sub QuitSub()
        If QuitFlag = True Then
            Exit Sub
        End If
        QuitFlag = True
        SaveOffsets(11, wLeftOffset, wTopOffset)
        Me.Dispose()
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Button index 0 prints, 3 goes back a page and 4 goes forward; any other index only
        ' refreshes the page counter and buttons below.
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
        ' The page is shown one-based, so page 0 of 2 reads "1/2".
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

    ''' <summary>
    ''' Back is disabled on the first page and forward on the last; with pageMax 0 both are
    ''' disabled.
    ''' </summary>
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
        Button101.Visible = Not pv
        Button102.Visible = Not pv
        Button103.Visible = Not pv
        Button104.Visible = Not pv
        SetScreen(Me, sw)
        If pv Then
            ' Auto zoom is set on each entry to the preview, so a zoom chosen from the menu
            ' earlier does not carry over.
            PrintPreviewControl1.AutoZoom = True
            SetMenuItem(1)
        End If
    End Sub

    ' sw 1:プレビュー　2:プリンターへの出力
    Private Sub PrintSub(ByVal sw As Integer)
        Dim PrinterName As String

        ' Both counts are zeroed before any early exit, so PrintPage draws nothing if the checks
        ' below fail.
        pageMax = 0
        PrintLineMax = 0
        If NowMonth < 1 Or NowMonth > 12 Then
            Exit Sub
        End If
        If DataView1.Count = 0 Then
            Exit Sub
        End If
        ' If PrinterCondition fails, the user is told through NotSetPrinter and nothing is output.
        If PrinterCondition(PrinterName) = False Then
            NotSetPrinter()
            Exit Sub
        End If
        ' With no stored printer the dialog is shown; Cancel aborts, and a chosen printer is saved
        ' with SysSave so later runs skip the dialog.
        If CurrentPrinterName = "" Then
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            CurrentPrinterName = PrintDialog1.PrinterSettings.PrinterName
            SysSave()
        End If

        ' Ａ４横：１ページ26行（6mm）
        LMargin = wLeftOffset + 12
        TMargin = wTopOffset + 12
        Xrange = 273
        Ystep = 6
        YLineMax = 26
        PrintDocument1.PrinterSettings.PrinterName = CurrentPrinterName

        ' GetCal runs before SetArray, which rejects day numbers above DayMax.
        GetCal(CurrentYear, NowMonth, 1)
        SetArray()
        ' The line count is the number of helpers plus the total row, and the page count rounds
        ' up. For example, 30 helpers give 31 lines, and (31 + 25) \ 26 = 2 pages.
        PrintLineMax = wHelperCount
        pageMax = (PrintLineMax + YLineMax - 1) \ YLineMax

        page = 0
        TextBox1.Text = CStr(page + 1) & "/" & CStr(pageMax)
        PrintPreviewControl1.StartPage = page
        SetForwardReverse()
        ' PrintPage resumes from NowLineCount, so it must start at row 0 for each new output.
        NowLineCount = 0

        Select Case sw
            Case 1
                SetPrinter(PrintDocument1, True)
                PrintPreviewControl1.InvalidatePreview()
            Case 2
                ' MsgBox style 1 + 64 gives OK and Cancel with an information icon; Cancel leaves
                ' without printing.
                If MsgBox("プリンターで印刷します。", 1 + 64, "印刷") = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                SetPrinter(PrintDocument1, False)
                PrintDocument1.Print()
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Select
    End Sub

    ' ヘルパー員毎の行と合計行（最終行）：職種、勤務形態、氏名、資格、日毎と月の勤務時間（実績）
    Private Sub SetArray()
        ' The arrays are redimensioned with upper bound HelperCount, so index HelperCount is the
        ' total row. The second index of PrintArr runs 0 to 30 for days 1 to 31, and index 31
        ' holds the month total.
        Dim i As Integer
        Dim j As Integer
        Dim n As Integer
        Dim d As Integer
        Dim tm1 As Integer
        Dim tm2 As Integer
        Dim hour As Single
        Dim dr As DataRow

        HelperCount = DataView1.Count
        wHelperCount = HelperCount + 1
        ReDim PrintShokushu(HelperCount)
        ReDim PrintKeitai(HelperCount)
        ReDim PrintName(HelperCount)
        ReDim PrintShikaku(HelperCount)
        ReDim PrintArr(HelperCount, 31)

        For i = 0 To HelperCount - 1
            PrintName(i) = DataView1(i).Item("ヘルパー員漢字") & ""
            ' The category is looked up by primary key; if the code is not found, the category
            ' cell is left empty.
            dr = Me.dsCategory.ヘルパー職種.Rows.Find(Val(DataView1(i).Item("職種コード") & ""))
            If Not dr Is Nothing Then PrintShokushu(i) = dr.Item("職種名") & ""
            n = Val(DataView1(i).Item("勤務形態") & "")
            ' Codes outside 1 to 4, or 1 to 3 for grade, leave the cell empty.
            If n >= 1 And n <= 4 Then PrintKeitai(i) = KinmuKeitai(n - 1)
            n = Val(DataView1(i).Item("ヘルパー級") & "")
            If n >= 1 And n <= 3 Then PrintShikaku(i) = Shikaku(n - 1)

            ' The filter selects this helper's rows for the chosen year and month whose 実績 is
            ' non-zero.
            DataView2.RowFilter = "年 = " & CurrentYear & " And 月 = " & NowMonth & _
                                  " And ヘルパー員番号 = " & Val(DataView1(i).Item("ヘルパー員番号") & "") & " And 実績 <> 0"
            For j = 0 To DataView2.Count - 1
                d = Val(DataView2(j).Item("日") & "")
                ' Rows with a day outside 1 to DayMax are skipped.
                If d >= 1 And d <= DayMax Then
                    ' 開始・終了（HHMM）から時間数、日をまたぐときは24時間足す
                    tm1 = Val(DataView2(j).Item("開始時間") & "")
                    tm2 = Val(DataView2(j).Item("終了時間") & "")
                    ' HHMM values are converted to minutes before subtracting. For example, 0930
                    ' to 1115 gives (675 - 570) / 60 = 1.75 hours. A span from 2230 to 0130 gives
                    ' -21, and adding 24 makes it 3.
                    hour = ((tm2 \ 100) * 60 + (tm2 Mod 100) - (tm1 \ 100) * 60 - (tm1 Mod 100)) / 60
                    If hour < 0 Then hour = hour + 24
                    ' Each span's hours are added four times: to the helper's day cell, the
                    ' helper's month total, the total row's day cell and the grand total.
                    PrintArr(i, d - 1) = PrintArr(i, d - 1) + hour
                    PrintArr(i, 31) = PrintArr(i, 31) + hour
                    PrintArr(HelperCount, d - 1) = PrintArr(HelperCount, d - 1) + hour
                    PrintArr(HelperCount, 31) = PrintArr(HelperCount, 31) + hour
                End If
            Next j
        Next i
        ' The total row gets a name only; its category, employment and grade cells stay empty.
        PrintName(HelperCount) = "合計"
    End Sub

    ' １ページ：見出しと26行
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Millimetre units make the margin and row constants from PrintSub apply directly.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        If PrintLineMax = 0 Then
            Exit Sub
        End If
        DrawHeader(e, LMargin, TMargin)
        ' Rows are drawn until the count reaches a multiple of 26 or runs out, and the position
        ' carries over to the next call. With 31 lines, page 1 draws rows 0 to 25 and page 2 draws
        ' rows 26 to 30.
        Do While NowLineCount < PrintLineMax
            DrawData(e, LMargin, TMargin, NowLineCount)
            NowLineCount = NowLineCount + 1
            If NowLineCount Mod YLineMax = 0 Then Exit Do
        Loop
        If NowLineCount < PrintLineMax Then
            e.HasMorePages = True
        Else
            ' 次回の出力に備えて先頭に戻す
            e.HasMorePages = False
            NowLineCount = 0
        End If
    End Sub

    Private Sub Combo101_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo101.ValueChanged
        ' 選択または入力された月（1～12）
        If IsNumeric(Combo101.Value) Then
            ' Non-numeric values, or numbers outside 1 to 12, leave NowMonth unchanged.
            If CInt(Combo101.Value) >= 1 And CInt(Combo101.Value) <= 12 Then NowMonth = CInt(Combo101.Value)
        End If
    End Sub

    Private Sub Number102_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number102.ValueChanged
        ' 左オフセット設定
        wLeftOffset = Number102.Value
    End Sub
    Private Sub Number103_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number103.ValueChanged
        ' 上オフセット設定
        wTopOffset = Number103.Value
    End Sub

    Private Sub MixedControl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton104.CheckedChanged, RadioButton105.CheckedChanged
        ' Sorting is by kana then kanji name, or by helper number; this order becomes the row
        ' order of the printed table.
        If RadioButton104.Checked = True Then
            wNarabekaeSW = 0
            Me.DataView1.Sort = "ヘルパー員カナ名 ASC, ヘルパー員漢字 ASC"
        Else
            wNarabekaeSW = 1
            Me.DataView1.Sort = "ヘルパー員番号 ASC"
        End If
    End Sub

End Class
