Option Strict Off
Option Explicit On

Partial Public Class CarePrint05
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zero-based index of the preview page on view. SetForwardReverse shows it as page + 1 and
    ''' passes it to PrintPreviewControl1.StartPage.
    ''' </summary>
    Dim page As Integer                 '現在ページ
    ''' <summary>
    ''' Only the preview branch of PrintSub assigns this. A print run leaves the previous count in
    ''' place.
    ''' </summary>
    Dim pageMax As Integer              '最大ページ
    Dim wLeftOffset As Single
    Dim wTopOffset As Single
    ''' <summary>
    ''' Button108_Click handles both the button and the Closed event. This flag lets only the first
    ''' call save slot 5 and dispose the form.
    ''' </summary>
    Dim QuitFlag As Boolean

    Private Sub CarePrint05_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '運転モードによる操作制限
        If RunMode = -1 Then
            ' Run mode -1 turns off both preview and print. The toolbar's print button appears
            ' only inside the preview, which Button105 opens.
            Button105.Enabled = False
            Button106.Enabled = False
        End If
        Label1.Text = "事業所別サービス提供票"
        Me.Text = Label1.Text
        ' The fills come before the office list is selected and before the sort buttons are set,
        ' because both read rows of the filled views.
        Me.odaUser.Fill(Me.dsUser, "利用者")
        Me.odaUserEntry.Fill(Me.dsUserEntry, "利用者予定データ")
        Me.odaUserPlan.Fill(Me.dsUserPlan, "利用者予定")
        Me.odaUserResult.Fill(Me.dsUserResult, "利用者実績")
        Me.odaAllowance.Fill(Me.dsAllowance, "介護給付費")
        Me.odaCompany.Fill(Me.dsCompany, "介護事業所")
        ' Mono shows the first office in the box bound before the fill but selects none.
        If DataView7.Count > 0 Then ComboBox107.SelectedIndex = 0
        SetSlipForm(ToolTip1, New Button() {Button103, Button105, Button106, Button107, Button108}, Combo101, LabelYear, Mask106)
        ' Checking a sort button sorts both lists and takes every client.
        RadioButton110.Checked = (NarabekaeSW = 0)
        RadioButton111.Checked = (NarabekaeSW <> 0)
        ' Slot 5 holds this screen's offsets; the exit saves them when they changed.
        Number108.Value = LeftOffset(5)
        Number109.Value = TopOffset(5)
        RadioButton112.Checked = True
        ' ProgressBar1 starts hidden. PrintSub hands it to SetPages on every layout.
        ProgressBar1.Visible = False
        QuitFlag = False
        ' The form opens on the settings panel, with the preview pane hidden.
        ChgScreen(0)
        Combo101.Focus()
    End Sub

    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        ' プレビュー
        ChgScreen(1)
        ' The pane is shown first. If PrinterReady returns False, the pane keeps its earlier pages
        ' until Button1 leads back.
        PrintSub(1)
    End Sub

    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click
        ' 印刷
        PrintSub(2)
    End Sub

    Private Sub Button107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button107.Click
        ' ヘルプ
        System.Windows.Forms.Help.ShowHelp(New Control, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\CarePrint05.html")
    End Sub

    Private Sub Button108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button108.Click, MyBase.Closed
        ' 終了処理（一度だけ）
        If QuitFlag = False Then
            QuitFlag = True
            SaveOffsets(5, wLeftOffset, wTopOffset)
            Me.Dispose()
        End If
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Index 0 prints, and 3 and 4 move back and forward. Any other index leaves page alone,
        ' but SetForwardReverse still refreshes the counter and arrows.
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
        SetForwardReverse()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' プレビュー終了
        ChgScreen(0)
    End Sub

    Private Sub MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click, MenuItem2.Click, MenuItem3.Click, MenuItem4.Click, MenuItem5.Click, MenuItem6.Click, MenuItem7.Click
        ' ズーム
        SetZoom(PrintPreviewControl1, sender)
    End Sub

    ''' <summary>
    ''' Shows page, and enables back and next only where there is a page to go to.
    ''' </summary>
    Private Sub SetForwardReverse()
        ' With page 0 and pageMax 0, Math.Min(1, 0) gives "0/0" and both arrows are disabled. With
        ' page 2 of 5 the counter reads "3/5" and both arrows are on.
        TextBox1.Text = CStr(Math.Min(page + 1, pageMax)) & "/" & CStr(pageMax)
        PrintPreviewControl1.StartPage = page
        ToolBarButton3.Enabled = (page > 0)
        ToolBarButton4.Enabled = (page < pageMax - 1)
    End Sub

    ''' <summary>
    ''' sw 0 shows the settings panel, sw 1 the preview pane.
    ''' </summary>
    Private Sub ChgScreen(ByVal sw As Integer)
        Dim c As Control
        ' The settings controls and the preview controls take opposite visibility, so only one
        ' group is on view at a time.
        For Each c In New Control() {Label1, Button105, Button106, Button107, Button108, Panel1}
            c.Visible = (sw = 0)
        Next
        For Each c In New Control() {ToolBar1, Button1, Label11, TextBox1, PrintPreviewControl1}
            c.Visible = (sw = 1)
        Next
        MonthCalendar1.Visible = False
        SetScreen(Me, sw)
    End Sub

    ''' <summary>
    ''' sw 1 lays out the slips in the preview; sw 2 prints them.
    ''' </summary>
    Private Sub PrintSub(ByVal sw As Integer)
        ' When PrinterReady returns False, neither branch runs, and pageMax and page keep their
        ' earlier values.
        If PrinterReady(PrintDocument1, PrintDialog1, DataView1, wLeftOffset, wTopOffset) = False Then
            Exit Sub
        End If
        ' SetViews runs before SetPages in both branches.
        SetViews(DataView3, DataView4, DataView5, DataView6, dsCompany.介護事業所)
        Select Case sw
            Case 1
                ' プレビュー
                SetPrinter(PrintDocument1, True)
                ' Preview and print call SetPages with the same arguments: form 15, the office
                ' from Office(), and ProgressBar1. RadioButton113 decides whether the fifth
                ' argument is 2 or 0.
                pageMax = SetPages(DataView1, StartUser, EndUser, 15, IIf(RadioButton113.Checked, 2, 0), Office(), ProgressBar1)
                page = 0
                SetForwardReverse()
                ' InvalidatePreview makes the control generate its pages again, which raises
                ' PrintPage for each of them.
                PrintPreviewControl1.InvalidatePreview()
            Case 2
                ' 1 + 64 shows OK and Cancel with an information icon. Cancel returns before
                ' SetPrinter, so nothing is printed.
                If MsgBox("プリンターで印刷します。", 1 + 64, "印刷") = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
                SetPrinter(PrintDocument1, False)
                ' Print runs only when SetPages reports more than 0 pages, so an empty range sends
                ' no job.
                If SetPages(DataView1, StartUser, EndUser, 15, IIf(RadioButton113.Checked, 2, 0), Office(), ProgressBar1) > 0 Then
                    PrintDocument1.Print()
                End If
        End Select
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Every page is drawn with flag -1, the one form this screen produces.
        DrawPage(e, 1, -1, True)
    End Sub

    ''' <summary>
    ''' The 居宅支援事業所番号 of the support office chosen in ComboBox107, 0 when none is.
    ''' </summary>
    Private Function Office() As Integer
        ' With no office chosen, 0 goes to SetPages in place of an office number.
        If ComboBox107.SelectedIndex < 0 Then Return 0
        ' The combo's index picks the DataView7 row directly, so index 2 reads the third row's
        ' number.
        Return DataView7(ComboBox107.SelectedIndex)("居宅支援事業所番号")
    End Function

    Private Sub Combo101_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo101.SelectedIndexChanged
        ' The list holds 1 to 12 in order, so index 0 is month 1.
        If Combo101.SelectedIndex >= 0 Then NowMonth = Combo101.SelectedIndex + 1
    End Sub

    Private Sub ComboBox103_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox103.SelectedIndexChanged
        ' StartUser indexes DataView1 and EndUser indexes DataView2. A cleared list stores -1 and
        ' leaves the number box unchanged.
        StartUser = ComboBox103.SelectedIndex
        If StartUser >= 0 Then Number102.Value = DataView1(StartUser)("利用者番号")
    End Sub

    Private Sub ComboBox105_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox105.SelectedIndexChanged
        EndUser = ComboBox105.SelectedIndex
        If EndUser >= 0 Then Number104.Value = DataView2(EndUser)("利用者番号")
    End Sub

    Private Sub Number102_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Number102.KeyPress, Number104.KeyPress
        ' Enter picks the client of the number typed.
        If e.KeyChar = vbCr And sender Is Number102 Then
            ' Writing the found index back raises SelectedIndexChanged when the index differs,
            ' which then updates StartUser or EndUser and the number box.
            ComboBox103.SelectedIndex = FindUser(DataView1, Number102.Value, ComboBox103.SelectedIndex)
        ElseIf e.KeyChar = vbCr Then
            ComboBox105.SelectedIndex = FindUser(DataView2, Number104.Value, ComboBox105.SelectedIndex)
        End If
        ' Both number boxes then pass Enter on, so focus moves as in the other fields.
        MixedControl_KeyPress(sender, e)
    End Sub

    Private Sub MixedControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Combo101.KeyPress, ComboBox103.KeyPress, ComboBox105.KeyPress, ComboBox107.KeyPress, Mask106.KeyPress, Number108.KeyPress, Number109.KeyPress
        ' Enter moves to the next control.
        If e.KeyChar = vbCr Then
            ' Setting Handled keeps the control from acting on Enter itself.
            e.Handled = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    Private Sub MixedControl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton110.CheckedChanged, RadioButton111.CheckedChanged
        SortUsers(DataView1, DataView2, RadioButton110.Checked, ComboBox103, ComboBox105)
        ' Calling the index handlers directly rereads StartUser, EndUser and both number boxes
        ' from the lists as SortUsers left them.
        ComboBox103_SelectedIndexChanged(Nothing, Nothing)
        ComboBox105_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Panel1's position is added to Mask106's, so the calendar opens just under the date box.
    ''' </summary>
    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        ' ｶﾚﾝﾀﾞｰ表示（同じボタンで消す）
        MonthCalendar1.Location = New Point(Panel1.Left + Mask106.Left, Panel1.Top + Mask106.Bottom)
        MonthCalendar1.BringToFront()
        MonthCalendar1.Visible = Not MonthCalendar1.Visible
    End Sub

    ''' <summary>
    ''' The escaped slashes keep "/" as the separator on any system, giving a four-digit year and a
    ''' two-digit month and day.
    ''' </summary>
    Private Sub MonthCalendar1_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        ' 日付の選択
        Mask106.Text = Format(e.Start, "yyyy\/MM\/dd")
        MonthCalendar1.Visible = False
    End Sub

    Private Sub Mask106_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mask106.ValueChanged
        ' A text that is no date leaves the date made as it was.
        SetMakeDate(Mask106.Text)
    End Sub

    ''' <summary>
    ''' A change in either box rereads both values.
    ''' </summary>
    Private Sub Number108_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number108.ValueChanged, Number109.ValueChanged
        ' 左・上オフセット設定
        wLeftOffset = Number108.Value
        wTopOffset = Number109.Value
    End Sub
End Class
