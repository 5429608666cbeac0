' Maintains client records on one Windows Forms screen: the 利用者 table is loaded into dsUser, shown
' through DataView101 in the grid fg101 and in bound edit controls, and written back with
' odaUser.Update. RecordPos is the shared cursor. The navigation, search, add, delete and import
' handlers move it, set the BindingContext position to it, select grid row RecordPos + 1, and then
' call the same Set* and WarekiDisp helpers so the combos and labels match the shown row. Before
' stepping to another record or saving, DataErrorCheck is consulted: 1 blocks the action and 2
' asks whether to go on. Adding a record disables the grid until a save or cancel re-enables it,
' and wRecordPos keeps the position that cancel returns to.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.Input

Partial Public Class Mainte01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the screen's fixed lists and tooltips, loads the three tables, picks the sort order,
    ''' resets the popup flags and shows the first record if there is one.
    ''' </summary>
    Private Sub Mainte01_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The form stays hidden, with the wait cursor showing, until setup is done; both are
        ' restored at the end of this handler.
        Me.Visible = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        '        フォームの定数初期化
        If RunMode = -1 Then
            ' With RunMode -1, Button109 and Button115 stay disabled, so neither print path can be
            ' reached from this form.
            Me.Button109.Enabled = False
            Me.Button115.Enabled = False
        End If
        Me.Text = "利用者"
        'フォームの大きさ、位置の設定
        Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)
        'ボタンの解説設定
        ToolTip1.SetToolTip(Me.Button101, "前のデータ")
        ToolTip1.SetToolTip(Me.Button102, "次のデータ")
        ToolTip1.SetToolTip(Me.Button103, "１０件前のデータ")
        ToolTip1.SetToolTip(Me.Button104, "１０件次のデータ")
        ToolTip1.SetToolTip(Me.Button105, "新しいデータを追加する")
        ToolTip1.SetToolTip(Me.Button106, "表示しているデータをデータベースに書き込む")
        ToolTip1.SetToolTip(Me.Button107, "表示しているデータをデータベースから削除する")
        ToolTip1.SetToolTip(Me.Button108, "表示しているデータの変更を取り消す")
        ToolTip1.SetToolTip(Me.Button109, "データ一覧表を印刷する")
        ToolTip1.SetToolTip(Me.Button110, "マスターデータ管理メニュー画面に戻る")
        ToolTip1.SetToolTip(Me.Button111, "データの表示条件を選択する")
        ToolTip1.SetToolTip(Me.Button112, "漢字名で検索する")
        ToolTip1.SetToolTip(Me.Button113, "カナ名で検索する")
        ToolTip1.SetToolTip(Me.Button114, "ヘルプ画面の表示")
        ToolTip1.SetToolTip(Me.Button115, "印刷プレビューの表示")
        ToolTip1.SetToolTip(Me.Button116, "テキストファイルの読み込み")
        ToolTip1.SetToolTip(Me.ButtonDown1, "カレンダー選択入力")
        ToolTip1.SetToolTip(Me.ButtonDown1, "カレンダー選択入力")
        ToolTip1.SetToolTip(Me.ButtonDown2, "保険者名選択入力")
        ToolTip1.SetToolTip(Me.ButtonDown3, "カレンダー選択入力")
        ToolTip1.SetToolTip(Me.ButtonDown4, "カレンダー選択入力")
        ToolTip1.SetToolTip(Me.ButtonDown6, "カレンダー選択入力")

        '初期値の設定
        SexName(0) = "女"
        SexName(1) = "男"
        ' Each combo gets its array's texts in index order, so a combo item's index equals the
        ' array index of its text.
        Me.ComboBox112.Items.Add(SexName(0))
        Me.ComboBox112.Items.Add(SexName(1))

        HokenName(0) = "一般"
        HokenName(1) = "生活保護"
        HokenName(2) = "低所得"
        Me.ComboBox116.Items.Add(HokenName(0))
        Me.ComboBox116.Items.Add(HokenName(1))
        Me.ComboBox116.Items.Add(HokenName(2))

        '------------------------------------------------------------
        hkItem(0) = "要支援１"
        hkItem(1) = "要支援２"
        hkItem(2) = "要介護１"
        hkItem(3) = "要介護２"
        hkItem(4) = "要介護３"
        hkItem(5) = "要介護４"
        hkItem(6) = "要介護５"
        Dim pc As Integer
        For pc = 0 To 6
            Me.ComboBox126.Items.Add(hkItem(pc))
        Next

        ServiceName(0) = "入院"
        ServiceName(1) = "死亡"
        ServiceName(2) = "停止"
        ServiceName(3) = ""
        Me.ComboBox127.Items.Add(ServiceName(0))
        Me.ComboBox127.Items.Add(ServiceName(1))
        Me.ComboBox127.Items.Add(ServiceName(2))
        Me.ComboBox127.Items.Add("")

        '----------------------------------------------------
        'グリッドの表示設定
        fg101.Cols(0).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        ' Column 0 is narrow and centred; column 18 shows numbers with thousands separators, so
        ' 12345 appears as 12,345.
        fg101.Cols(0).Width = 40
        fg101.Cols(1).Width = 120
        fg101.Cols(4).Width = 220
        fg101.Cols(18).Format = "###,##0"       '2017/06/05, line added

        '------ データセットにフィル 2013/02/07, line added
        Me.odaUser.Fill(Me.dsUser, "利用者")
        Me.odaGovernment.Fill(Me.dsGovernment, "保険者")
        Me.odaMail.Fill(Me.dsMail, "郵便番号テーブル")

        ' NarabekaeSW 0 sorts by the kana name and any other value by client number; the matching
        ' radio button is checked so the screen shows the order in use.
        If NarabekaeSW = 0 Then
            DataView101.Sort = "利用者名・カナ ASC"
            RadioButton301.Checked = True
        Else
            DataView101.Sort = "利用者番号 ASC"
            RadioButton302.Checked = True
        End If
        ' Display mode 0 is applied through ChangeDispMode before any record is shown.
        DispMode = 0
        Call ChangeDispMode(DispMode)

        '日曜日の色の設定
        Calendar201.Weekdays.Sunday.ReflectToTitle = ReflectTitle.WorkdayDefaultStyle
        ' Sundays show red and Saturdays blue on a light grey background, every week, in
        ' Calendar201.
        Calendar201.Weekdays.Sunday.SubStyle.BackColor = Color.WhiteSmoke
        Calendar201.Weekdays.Sunday.SubStyle.ForeColor = Color.Red
        Calendar201.Weekdays.Sunday.WeekFlags = WeekFlags.Everyweek
        '土曜日の色の設定
        Calendar201.Weekdays.Saturday.ReflectToTitle = ReflectTitle.WorkdayDefaultStyle
        Calendar201.Weekdays.Saturday.SubStyle.BackColor = Color.WhiteSmoke
        Calendar201.Weekdays.Saturday.SubStyle.ForeColor = Color.Blue
        Calendar201.Weekdays.Saturday.WeekFlags = WeekFlags.Everyweek

        ' Entry 15 of LeftOffset and TopOffset is copied into working variables and shown in
        ' Number201 and Number202.
        wLeftOffset = LeftOffset(15)
        wTopOffset = TopOffset(15)
        Number201.Value = wLeftOffset
        Number202.Value = wTopOffset

        ' Every popup starts hidden, so its flag is reset to match, and RecordPos starts on the
        ' first row.
        CalendarFlag = 0
        ListFlag = False
        List302Flag = False
        RecordPos = 0
        QuitFlag = False
        ErrFlag = False

        'データグリッドが空かどうかをチェック
        Dim wCount As Integer
        wCount = Me.DataView101.Count
        ' The first row is shown only when the view has rows. Grid rows sit one above view
        ' indexes, so view row 0 is grid row 1.
        If wCount > 0 Then
            Me.BindingContext.Item(DataView101).Position = RecordPos
            fg101.Rows(RecordPos + 1).Selected = True
            Call SetSex()
            Call WarekiDisp()
            Call SetHoken()
            Call SetKaigo()
            Call SetHakko()
            Call SetService()
            Call SetRowAttr()
            Call SetErrorMark()
        End If
        Dim wNow As Date
        wNow = Now()
        ' Today's year, month and day are kept in MakeYear, MakeMonth and MakeDay.
        MakeYear = wNow.Year
        MakeMonth = wNow.Month
        MakeDay = wNow.Day
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Me.Visible = True
        Edit102.Focus()
    End Sub

    Private Sub Button101_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button101.Click
        LineReverse()
    End Sub

    ''' <summary>
    ''' Steps back one record, after DataErrorCheck has passed or its warning has been accepted.
    ''' </summary>
    Private Sub LineReverse()
        Dim rc As Integer
        Dim wCount As Integer
        Dim ans As Integer
        wCount = Me.DataView101.Count
        ' Does nothing when there are fewer than two rows or the first row is already shown.
        If wCount < 2 Or RecordPos < 1 Then Exit Sub
        ' A result of 1 only shows the exclamation box (style 48). A result of 2 asks Yes/No (52
        ' is 48 + 4), and an answer of 7 (No) cancels the move.
        rc = DataErrorCheck()
        If rc = 1 Then
            ans = MsgBox("データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）", 48, "エラー！")
            Exit Sub
        ElseIf rc = 2 Then
            ans = MsgBox("入力推奨項目が記入されていませんが無視しますか？（＊印の部分）", 52, "推奨項目記入なし")
            If ans = 7 Then Exit Sub
        End If
        ' The old grid row is deselected before RecordPos changes, because both selections use
        ' RecordPos + 1.
        fg101.Rows(RecordPos + 1).Selected = False
        RecordPos = RecordPos - 1
        Me.BindingContext.Item(DataView101).Position = RecordPos
        fg101.Rows(RecordPos + 1).Selected = True
        Call SetSex()
        Call WarekiDisp()
        Call SetHoken()
        Call SetKaigo()
        Call SetHakko()
        Call SetService()
        Call SetErrorMark()
        Edit102.Focus()
    End Sub

    Private Sub Button102_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button102.Click
        LineForward()
    End Sub

    ''' <summary>
    ''' Steps forward one record, with the same DataErrorCheck rules as LineReverse.
    ''' </summary>
    Private Sub LineForward()
        Dim rc As Integer
        Dim wCount As Integer
        Dim ans As Integer
        wCount = Me.DataView101.Count
        ' Stops at the last row: with 5 rows and RecordPos 4, RecordPos + 1 equals wCount and
        ' nothing happens.
        If wCount < 2 Or (RecordPos + 1) = wCount Then Exit Sub
        rc = DataErrorCheck()
        If rc = 1 Then
            ans = MsgBox("データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）", 48, "エラー！")
            Exit Sub
        ElseIf rc = 2 Then
            ans = MsgBox("入力推奨項目が記入されていませんが無視しますか？（＊印の部分）", 52, "推奨項目記入なし")
            If ans = 7 Then Exit Sub
        End If
        If RecordPos + 1 < wCount Then
            fg101.Rows(RecordPos + 1).Selected = False
            RecordPos = RecordPos + 1
            Me.BindingContext.Item(DataView101).Position = RecordPos
            fg101.Rows(RecordPos + 1).Selected = True
            Call SetSex()
            Call WarekiDisp()
            Call SetHoken()
            Call SetKaigo()
            Call SetHakko()
            Call SetService()
            Call SetErrorMark()
            Edit102.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Jumps back ten records and clamps at the first row.
    ''' </summary>
    Private Sub Button103_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button103.Click
        Dim rc As Integer
        Dim wCount As Integer
        Dim ans As Integer
        wCount = Me.DataView101.Count
        If wCount < 2 Or RecordPos < 1 Then Exit Sub
        rc = DataErrorCheck()
        If rc = 1 Then
            ans = MsgBox("データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）", 48, "エラー！")
            Exit Sub
        ElseIf rc = 2 Then
            ans = MsgBox("入力推奨項目が記入されていませんが無視しますか？（＊印の部分）", 52, "推奨項目記入なし")
            If ans = 7 Then Exit Sub
        End If
        fg101.Rows(RecordPos + 1).Selected = False
        ' From RecordPos 7 this gives -3, which the next line raises to 0.
        RecordPos = RecordPos - 10
        If RecordPos < 0 Then RecordPos = 0
        Me.BindingContext.Item(DataView101).Position = RecordPos
        fg101.Rows(RecordPos + 1).Selected = True
        Call SetSex()
        Call WarekiDisp()
        Call SetHoken()
        Call SetKaigo()
        Call SetHakko()
        Call SetService()
        Call SetErrorMark()
        Edit102.Focus()
    End Sub

    ''' <summary>
    ''' Jumps forward ten records and clamps at the last row.
    ''' </summary>
    Private Sub Button104_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button104.Click
        Dim rc As Integer
        Dim wCount As Integer
        Dim ans As Integer
        wCount = Me.DataView101.Count
        If wCount < 2 Then Exit Sub
        ' The check runs only when the last row is not yet shown. On the last row the handler goes
        ' straight to the clamp, which leaves RecordPos where it was.
        If (RecordPos + 1) < wCount Then
            rc = DataErrorCheck()
            If rc = 1 Then
                ans = MsgBox("データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）", 48, "エラー！")
                Exit Sub
            ElseIf rc = 2 Then
                ans = MsgBox("入力推奨項目が記入されていませんが無視しますか？（＊印の部分）", 52, "推奨項目記入なし")
                If ans = 7 Then Exit Sub
            End If
        End If
        fg101.Rows(RecordPos + 1).Selected = False
        RecordPos = RecordPos + 10
        ' With 20 rows and RecordPos 15, the jump gives 25, which is clamped to 19.
        If (RecordPos + 1) > wCount Then RecordPos = wCount - 1
        Me.BindingContext.Item(DataView101).Position = RecordPos
        fg101.Rows(RecordPos + 1).Selected = True
        Call SetSex()
        Call WarekiDisp()
        Call SetHoken()
        Call SetKaigo()
        Call SetHakko()
        Call SetService()
        Call SetErrorMark()
        Edit102.Focus()
    End Sub

    ''' <summary>
    ''' A negative wheel delta steps back one record, and a zero or positive delta steps forward,
    ''' both through the same checks as Button101 and Button102.
    ''' </summary>
    Private Sub Mainte01_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        Select Case e.Delta
            Case Is < 0
                '前のデータ
                LineReverse()
            Case Else
                '次のデータ
                LineForward()
        End Select
    End Sub

    ''' <summary>
    ''' Starts a new client record at the end of the view, numbered by MakeNumber, and puts the form
    ''' in add mode until a save or cancel.
    ''' </summary>
    Private Sub Button105_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button105.Click
        Dim wCount As Integer
        Dim NewNo As Integer
        Dim newRow As DataRowView

        wCount = DataView101.Count
        If wCount > 0 Then
            fg101.Rows(RecordPos + 1).Selected = False
        End If
        ' The number is taken before the blank row exists and is written into Number101 once the
        ' row is current.
        NewNo = MakeNumber()
        ' Added through the binding manager, so that the blank row is current before the combos
        ' are cleared: clearing ComboBox127 selects its blank item, and its handler writes the
        ' current row.
        Me.BindingContext.Item(DataView101).AddNew()
        ComboBox112.Text = ""
        ComboBox116.Text = ""
        ComboBox126.Text = ""
        ComboBox127.Text = ""
        ' Mono keeps the selected item when the text is cleared (.NET clears it), and picking that
        ' item again for the new client would then change nothing.
        ComboBox112.SelectedIndex = -1
        ComboBox116.SelectedIndex = -1
        ComboBox126.SelectedIndex = -1
        LabelWareki.Text = ""
        CheckBox134.Checked = False
        ' The new row is the last view index, so RecordPos moves there. The previous position goes
        ' into wRecordPos for Button108.
        If wCount > 0 Then
            wRecordPos = RecordPos
            RecordPos = DataView101.Count - 1
            Me.BindingContext.Item(DataView101).Position = RecordPos
            fg101.Rows(RecordPos + 1).Selected = True
            Number101.Value = NewNo
            Call SetErrorMark()
        Else
            ' With an empty view, no position or grid row is set and RecordPos keeps its old
            ' value.
            Number101.Value = NewNo
        End If
        wCount = DataView101.Count
        ' The grid stays disabled so no other row can be picked while the new row is open.
        ' SetTextBoxOnOff(-1) and SetButtonOnOff(1, …) set the add-mode controls.
        fg101.Enabled = False
        Call SetTextBoxOnOff(-1)
        Call SetButtonOnOff(1, wCount)
        Edit102.Focus()
    End Sub

    ''' <summary>
    ''' Validates the current record, asks for confirmation, commits the bound edit and writes all
    ''' pending changes of the 利用者 table to the database.
    ''' </summary>
    Private Sub Button106_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button106.Click
        On Error GoTo ErrorHandler
        Dim wCount As Integer
        Dim ans As Integer
        Dim rc As Integer
        Dim wRecordCount As Integer
        wCount = Me.DataView101.Count
        If wCount < 1 Then Exit Sub
        '------ 利用者名が未入力のときは全て未入力として扱い、更新しない
        If (Number101.Value = 0) Then
            Exit Sub
        End If
        rc = DataErrorCheck()
        If rc = 1 Then
            ans = MsgBox("データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）", 48, "エラー！")
            Exit Sub
        ElseIf rc = 2 Then
            ans = MsgBox("入力推奨項目が記入されていませんが無視しますか？（＊印の部分）", 52, "推奨項目記入なし")
            If ans = 7 Then Exit Sub
        End If
        ' Style 33 is OK/Cancel with a question icon; only Cancel stops the save.
        ans = MsgBox("データベースを更新します。", 33, "更新")
        If ans = MsgBoxResult.Cancel Then Exit Sub
        fg101.Enabled = True
        ' EndCurrentEdit pushes the bound controls' values into the current DataRow. Without it,
        ' Update would not see the edit in progress.
        Call Me.BindingContext.Item(DataView101).EndCurrentEdit()
        ' Update sends every pending insert, change and delete in dsUser's 利用者 table, so rows
        ' removed by Button107 or appended by Button116 also reach the database through this call.
        wRecordCount = Me.odaUser.Update(Me.dsUser, "利用者")
        Call SetRowAttr()
        ' The sort has put the saved client elsewhere; RecordPos follows it.
        ShowRecord(BindingContext(DataView101).Position)
        wCount = Me.DataView101.Count
        ' Mode 2 is passed to SetButtonOnOff after a save, as 1, 3 and 4 are passed after add,
        ' delete and cancel or import.
        Call SetButtonOnOff(2, wCount)
        Edit102.Focus()
        Exit Sub

ErrorHandler:
        ' Error number 5 goes to DupIndex. Any other error is shown and the save stops there.
        If Err.Number = 5 Then
            Call DupIndex()
            Exit Sub
        Else
            MsgBox(Err.Description, 16, "エラー！！")
        End If

    End Sub

    ''' <summary>
    ''' Removes the shown record from the view after OK/Cancel confirmation; no Update call is made
    ''' here.
    ''' </summary>
    Private Sub Button107_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button107.Click
        Dim wCount As Integer
        Dim ans As Integer
        wCount = Me.DataView101.Count
        If wCount < 1 Then Exit Sub
        ans = MsgBox("表示中のデータを削除します。", 33, "削除")
        If ans = MsgBoxResult.Cancel Then Exit Sub
        ' The row leaves DataView101 at once, but the database changes only when Button106 runs
        ' odaUser.Update.
        DataView101.Delete(RecordPos)
        wCount = DataView101.Count
        ' When the deleted row was last, RecordPos steps back one: with 5 rows and RecordPos 4,
        ' wCount becomes 4 and RecordPos 3. When the only row is deleted, RecordPos ends at -1 and
        ' no record is shown.
        If RecordPos > (wCount - 1) Then
            RecordPos = RecordPos - 1
        End If
        If wCount > 0 Then
            Me.BindingContext.Item(DataView101).Position = RecordPos
            fg101.Rows(RecordPos + 1).Selected = True
            Call SetSex()
            Call WarekiDisp()
            Call SetHoken()
            Call SetKaigo()
            Call SetHakko()
            Call SetService()
            Call SetErrorMark()
        End If
        Call SetTextBoxOnOff(wCount)
        Call SetButtonOnOff(3, wCount)
        Edit102.Focus()
    End Sub

    ''' <summary>
    ''' Discards edits to the current row and returns to the position saved in wRecordPos by
    ''' Button105.
    ''' </summary>
    Private Sub Button108_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button108.Click
        Dim wCount As Integer
        fg101.Enabled = True
        ' CancelEdit on the DataRowView drops its pending edit, and a row just added by AddNew is
        ' removed by it, so the view can shrink by one here.
        Call DataView101.Item(RecordPos).CancelEdit()
        RecordPos = wRecordPos
        Me.BindingContext.Item(DataView101).Position = RecordPos
        wCount = DataView101.Count
        If wCount > 0 Then
            fg101.Rows(RecordPos + 1).Selected = True
            Call SetSex()
            Call WarekiDisp()
            Call SetHoken()
            Call SetKaigo()
            Call SetHakko()
            Call SetService()
            Call SetErrorMark()
        End If
        Call SetTextBoxOnOff(wCount)
        Call SetButtonOnOff(4, wCount)
        Edit102.Focus()
    End Sub

    ''' <summary>
    ''' Button115 calls PrintSub with PreviewFlag False.
    ''' </summary>
    Private Sub Button115_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button115.Click
        PreviewFlag = False
        Call PrintSub(PreviewFlag)
    End Sub

    ''' <summary>
    ''' Button109 calls PrintSub with PreviewFlag True.
    ''' </summary>
    Private Sub Button109_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button109.Click
        PreviewFlag = True
        Call PrintSub(PreviewFlag)
    End Sub

    ''' <summary>
    ''' Shows or hides ListBox302. The calendar and ListBox301 are hidden first and their flags
    ''' cleared, so only one popup is open at a time.
    ''' </summary>
    Private Sub Button111_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button111.Click
        Calendar201.Visible = False
        ListBox301.Visible = False
        CalendarFlag = 0
        ListFlag = False
        If Not List302Flag Then
            List302Flag = True
            ' The list always opens at the fixed spot 192, 284 on the form.
            ListBox302.Left = 192
            ListBox302.Top = 284
            ListBox302.Visible = True
        Else
            List302Flag = False
            ListBox302.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Finds the first client whose kanji name contains the typed text and shows that record.
    ''' </summary>
    Private Sub Button112_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button112.Click
        Dim wCount As Integer
        Dim pc As Integer
        Dim wName As String
        Dim wPtr As Integer

        wCount = DataView101.Count
        If wCount = 0 Then Exit Sub

        ' An empty answer, and Cancel, which returns an empty string, end the search.
        wName = InputBox("検索する名前を入力して下さい。", "漢字名検索", "")
        If wName = "" Then Exit Sub

        ' Scans from view row 0 in the current sort order and stops at the first name holding the
        ' text anywhere (InStr > 0), skipping null names. If nothing matches, there is no message
        ' and the shown record stays.
        For pc = 0 To wCount - 1
            If Not IsDBNull(DataView101.Item(pc).Item("利用者名・漢字")) Then
                Dim UserName As String
                UserName = DataView101.Item(pc).Item("利用者名・漢字")
                wPtr = InStr(UserName, wName)
                If wPtr = 0 Then
                    Continue For
                Else
                    ' The jump does not run DataErrorCheck, unlike the step buttons.
                    fg101.Rows(RecordPos + 1).Selected = False
                    RecordPos = pc
                    Me.BindingContext.Item(DataView101).Position = RecordPos
                    fg101.Rows(RecordPos + 1).Selected = True
                    Call SetSex()
                    Call WarekiDisp()
                    Call SetHoken()
                    Call SetKaigo()
                    Call SetHakko()
                    Call SetService()
                    Call SetErrorMark()
                    Exit For
                End If
            End If
        Next pc
    End Sub

    ''' <summary>
    ''' Same search as Button112, applied to the kana name column.
    ''' </summary>
    Private Sub Button113_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button113.Click
        Dim wCount As Integer
        Dim pc As Integer
        Dim wName As String
        Dim wPtr As Integer

        wCount = DataView101.Count
        If wCount = 0 Then Exit Sub

        wName = InputBox("検索するカナ名を入力して下さい。", "カナ名検索", "")
        If wName = "" Then Exit Sub

        For pc = 0 To wCount - 1
            If Not IsDBNull(DataView101.Item(pc).Item("利用者名・カナ")) Then
                Dim UserName As String
                UserName = DataView101.Item(pc).Item("利用者名・カナ")
                wPtr = InStr(UserName, wName)
                If wPtr = 0 Then
                    Continue For
                Else
                    fg101.Rows(RecordPos + 1).Selected = False
                    RecordPos = pc
                    Me.BindingContext.Item(DataView101).Position = RecordPos
                    fg101.Rows(RecordPos + 1).Selected = True
                    Call SetSex()
                    Call WarekiDisp()
                    Call SetHoken()
                    Call SetKaigo()
                    Call SetHakko()
                    Call SetService()
                    Call SetErrorMark()
                    Exit For
                End If
            End If
        Next pc
    End Sub

    ''' <summary>
    ''' Imports clients from a comma-separated text file. Each record is appended through the bound
    ''' controls and committed to dsUser, but nothing is written to the database here.
    ''' </summary>
    Private Sub Button116_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button116.Click
        On Error GoTo ErrorHandler
        Dim FileName As String
        Dim CurDirPath As String
        Dim wCount As Integer

        FileName = ""
        ' The file dialog can change the process's current directory, so the old one is saved here
        ' and restored after the dialog.
        CurDirPath = CurDir()
        OpenFileDialog1.Title = "変換元のファイル"
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            FileName = OpenFileDialog1.FileName
        End If
        ChDir(CurDirPath)

        ' Cancelling the dialog leaves FileName empty, which File.Exists rejects, so the handler
        ' ends.
        If Not System.IO.File.Exists(FileName) Then Exit Sub
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        '選択されたファイルのロード
        Dim UserNo As Integer
        Dim UserName As String
        Dim UserNameKana As String
        Dim UserSex As Integer
        Dim UserBirth As String
        Dim JushoNo As String
        Dim JushoAd1 As String
        Dim JushoAd2 As String
        Dim JushoAd3 As String
        Dim JushoAd4 As String
        Dim JushoAd5 As String
        Dim JushoAd6 As String
        Dim HokenNo As Integer
        Dim HokenNumber As Integer
        Dim ShoukenNo As String
        Dim YukoDate As String
        Dim KaigoDo As Integer
        Dim OnsiDate As String
        Dim RiyouDate As String
        Dim TeisiDate As String
        Dim ServiceNo As Long
        Dim ShiboDate As String
        Dim YobiTeki As String
        Dim KaigoKubun As Integer
        Dim Udc As Integer
        Dim wText131 As String
        Dim wText132 As String
        Dim wText133 As String
        Dim RowNo As Integer
        Dim ErrPoint As Integer
        Dim ans As Integer
        wCount = DataView101.Count
        YobiTeki = ""
        wText131 = ""
        wText132 = ""
        wText133 = ""

        ' RowNo counts rows in the view. It starts at the existing count, so with 3 rows the first
        ' imported row gets RowNo 4 and position 3.
        RowNo = wCount
        ' File number 1 is read with Input, one field per call, and each record holds 24 fields in
        ' the fixed order below.
        FileOpen(1, FileName, OpenMode.Input)          ' ファイルを開く
        Do Until EOF(1)                          ' ファイル末尾のチェック
            ErrPoint = 0
            Input(1, UserNo)
            Input(1, UserName)
            Input(1, UserNameKana)
            Input(1, UserBirth)
            ' A birth value not exactly 8 characters long is replaced by an 8-character blank
            ' mask, so Mask104 gets empty text. The later date fields are handled the same way for
            ' lengths 10 and 7.
            If Len(UserBirth) <> 8 Then
                UserBirth = "   -    "
            End If
            Input(1, JushoNo)
            Input(1, JushoAd1)
            Input(1, JushoAd2)
            Input(1, JushoAd3)
            Input(1, JushoAd4)
            Input(1, JushoAd5)
            Input(1, JushoAd6)
            ' ErrPoint records which numeric field is being read, so the handler below knows which
            ' default to use.
            ErrPoint = 1
            Input(1, UserSex)
            Input(1, YukoDate)
            If Len(YukoDate) <> 10 Then
                YukoDate = "    /  /  "
            End If
            ErrPoint = 2
            Input(1, HokenNo)
            ErrPoint = 3
            Input(1, HokenNumber)
            Input(1, ShoukenNo)
            Input(1, OnsiDate)
            Input(1, TeisiDate)
            ErrPoint = 4
            Input(1, ServiceNo)
            Input(1, ShiboDate)
            If Len(ShiboDate) <> 7 Then
                ShiboDate = "    /  "
            End If
            Input(1, RiyouDate)
            If Len(RiyouDate) <> 7 Then
                RiyouDate = "    /  "
            End If
            ErrPoint = 5
            Input(1, KaigoDo)
            ErrPoint = 6
            Input(1, Udc)
            Input(1, YobiTeki)
            If Len(YobiTeki) <> 10 Then
                YobiTeki = "    /  /  "
            End If
            ErrPoint = 7
            Input(1, KaigoKubun)
            ErrPoint = 0

            '------------------------------------------------------------------------
            Me.BindingContext.Item(DataView101).AddNew()            ' 新規データ行を追加
            Number101.Value = UserNo
            Edit102.Text = UserName
            Edit103.Text = UserNameKana
            Mask104.Text = UserBirth

            Edit105.Text = JushoNo
            Edit106.Text = JushoAd1
            Edit107.Text = JushoAd2
            Edit108.Text = JushoAd3
            Edit109.Text = JushoAd4
            Edit110.Text = JushoAd5
            Edit111.Text = JushoAd6

            ' The sex, insurance, care-level, service and 区分 fields go into their labels as raw
            ' numbers, and the Set* calls that follow work from the current row.
            LabelSex.Text = UserSex
            Mask113.Text = YukoDate
            LabelHoken.Text = HokenNo
            Number117.Value = HokenNumber
            Edit118.Text = ShoukenNo
            Edit119.Text = OnsiDate
            Edit120.Text = TeisiDate
            Number121.Value = ServiceNo
            Mask122.Text = ShiboDate
            Mask124.Text = RiyouDate
            LabelKaigo.Text = KaigoDo
            LabelService.Text = Udc
            Mask128.Text = YobiTeki
            ' The three free-text fields are always empty for imported rows.
            Edit131.Text = wText131
            Edit132.Text = wText132
            Edit133.Text = wText133
            LabelHakko.Text = KaigoKubun
            Call SetSex()
            Call WarekiDisp()
            Call SetHoken()
            Call SetKaigo()
            Call SetHakko()
            Call SetService()
            RowNo = RowNo + 1
            Me.BindingContext.Item(DataView101).Position = RowNo - 1

            '------ ここで更新ボタンの処理 2013/02/08, line added
            Call Me.BindingContext.Item(DataView101).EndCurrentEdit()
            Call SetRowAttr()                                       '2017/06/11, Add
            Call SetTextBoxOnOff(RowNo)
            Call SetButtonOnOff(4, RowNo)
            '-----------------------------------------------------------------------
        Loop
        FileClose(1)                           ' ファイルを閉じる
        '------ ここで更新ボタンの処理 2013/02/08, line added
        Call Me.BindingContext.Item(DataView101).EndCurrentEdit()
        ' After the loop the last committed position is shown again through ShowRecord, and only
        ' when the view has rows.
        If DataView101.Count > 0 Then ShowRecord(BindingContext(DataView101).Position)
        '-----------------------------------------------------------------------
        ans = MsgBox("データ変換が完了しました。", 524288, "テキスト変換")
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

ErrorHandler:
        ' From ErrPoint 1 on, a failed numeric read gets a default (HokenNo 1, the rest 0) and
        ' reading resumes at the next statement. At ErrPoint 0 (the first eleven fields, or adding
        ' the row) the import stops, but rows already added stay in the view.
        Select Case ErrPoint
            Case 1
                UserSex = 0
                Resume Next
            Case 2
                HokenNo = 1
                Resume Next
            Case 3
                HokenNumber = 0
                Resume Next
            Case 4
                ServiceNo = 0
                Resume Next
            Case 5
                KaigoDo = 0
                Resume Next
            Case 6
                Udc = 0
                Resume Next
            Case 7
                KaigoKubun = 0
                Resume Next

            Case Else
                ' The file is closed here too, or every later FileOpen(1) finds it still open.
                FileClose(1)
                ans = MsgBox("データに問題があり変換ができません！！", 16, "エラー！")
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Exit Sub
        End Select

    End Sub

    ''' <summary>
    ''' Opens the help topic html\Mainte01.html from HelpProvider1's help file, with a new control
    ''' as the parent.
    ''' </summary>
    Private Sub Button114_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button114.Click
        System.Windows.Forms.Help.ShowHelp(New System.Windows.Forms.Control, HelpProvider1.HelpNamespace, HelpNavigator.TopicId, "html\Mainte01.html")
    End Sub

    ''' <summary>
    ''' QuitFlag is set only when QuitSub leaves ErrFlag false.
    ''' </summary>
    Private Sub Button110_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button110.Click
        Call QuitSub()
        If ErrFlag Then
            Exit Sub
        Else
            QuitFlag = True
        End If
    End Sub

    ''' <summary>
    ''' Closing the form by any route also runs QuitSub.
    ''' </summary>
    Private Sub Mainte01_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        Call QuitSub()
    End Sub

End Class
