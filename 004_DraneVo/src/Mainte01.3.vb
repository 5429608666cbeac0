' Runs the client-maintenance form's closing, printing, filtering, sorting and field-display logic
' over the client view DataView101, which is bound both to the grid fg101 and to the edit fields.
' RecordPos is the shared index of the shown record. ShowRecord moves it together with the binding
' position and the grid selection, then turns the codes stored in the hidden labels back into
' combo-box, check-box and era-date text. The combo and check-box handlers do the reverse, writing
' a 1-based code into those labels. Printing sets margins and a page count in shared fields before
' PrintDocument1 raises BeginPrint and PrintPage, giving one page per record in the view.
Option Strict Off
Option Explicit On

Partial Public Class Mainte01
    Inherits System.Windows.Forms.Form

    Private Sub QuitSub()
        ' When QuitFlag is already True, nothing is checked, saved or disposed.
        If QuitFlag = True Then Exit Sub
        On Error GoTo ErrorHandle

        ' DataErrorCheck's result decides what happens: 1 blocks closing and leaves the form open
        ' with ErrFlag set, 2 only warns about unfilled recommended fields and closing goes on,
        ' and any other value passes silently.
        Dim dp As Integer = DataErrorCheck()
        If dp = 1 Then
            MsgBox("データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）", 48, "エラー！")
            QuitFlag = False
            ErrFlag = True
            Exit Sub
        ElseIf dp = 2 Then
            MsgBox("入力推奨項目が記入されていない箇所があります（＊印の部分）", 48, "推奨項目記入なし")
        End If

        Dim rtn As Integer

        ' The pending edit on the current row is committed first; without it, changes still
        ' sitting in the bound fields would not count in dsUser.HasChanges and would be lost
        ' without a prompt.
        BindingContext(DataView101).EndCurrentEdit()

        If dsUser.HasChanges Then
            ' 36 asks Yes/No with a question icon, and 6 is the Yes answer; only the 利用者 table is
            ' written back, and answering No closes without writing to the database.
            rtn = MsgBox("編集結果が保存されていません。保存しますか？", 36, "保存")
            If rtn = 6 Then
                odaUser.Update(dsUser, "利用者")
            End If
        End If

        ' The window offsets are written to the settings only when they differ from the stored
        ' pair at index 15, so a plain close does not call SysSave.
        If (wLeftOffset <> LeftOffset(15)) Or (wTopOffset <> TopOffset(15)) Then
            LeftOffset(15) = wLeftOffset
            TopOffset(15) = wTopOffset
            SysSave()
        End If

        DataView101.Dispose()

        odaUser.Dispose()
        odaGovernment.Dispose()
        odaMail.Dispose()

        ErrFlag = False
        Dispose()

        Exit Sub
ErrorHandle:
        ' Any error keeps the form open with an error message.
        If Err.Number = 5 Then
            ' Error number 5 is reported as a wrong client number through DupIndex; both branches
            ' clear QuitFlag and set ErrFlag.
            DupIndex()
            QuitFlag = False
            ErrFlag = True
        Else
            MsgBox(Err.Description, 16, "エラー！！")
            QuitFlag = False
            ErrFlag = True
        End If

    End Sub

    Private Sub MixedControl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton302.CheckedChanged, RadioButton301.CheckedChanged
        ' The client shown stays shown, with all its fields, where the new order puts it.
        Dim row As DataRow = Nothing
        ' The row object is remembered rather than its index, because re-sorting changes the index
        ' it sits at; when RecordPos is past the end, no row is remembered and no record is
        ' re-shown.
        If RecordPos < DataView101.Count Then row = DataView101(RecordPos).Row
        ' The state is read from RadioButton301 rather than from sender, since both buttons raise
        ' this handler on one switch; the result depends only on which button is checked when it
        ' runs.
        If RadioButton301.Checked = True Then
            wNarabekaeSW = 0
        Else
            wNarabekaeSW = 1
        End If
        If wNarabekaeSW = 0 Then
            ' Code 0 sorts by kana name and 1 by client number, both ascending; re-checking the
            ' button keeps the radio pair in step with wNarabekaeSW.
            DataView101.Sort = "利用者名・カナ ASC"
            RadioButton301.Checked = True
        Else
            DataView101.Sort = "利用者番号 ASC"
            RadioButton302.Checked = True
        End If
        ' Row colours are set by grid row index, so they must be reapplied after every sort.
        SetRowAttr()
        ' The scan finds the remembered row's new index; for example, a row at index 0 in kana
        ' order that has the third-lowest client number is re-shown at index 2.
        For pos As Integer = 0 To DataView101.Count - 1
            If DataView101(pos).Row Is row Then ShowRecord(pos)
        Next
    End Sub

    Private Sub PrintSub(ByVal sw As Boolean)
        Dim printSw As Boolean = True
        Dim pSetting As String
        Dim astate As Boolean
        Dim pcnt As Integer

        pcnt = DataView101.Count
        ' An empty view prints nothing and opens no dialog.
        If pcnt = 0 Then
            Exit Sub
        End If

        '印刷の際の用紙・プリンタのエラーチェック
        '１．プリンタ選択と用紙サイズのチェック
        astate = PrinterCondition(pSetting)
        If astate = False Then
            NotSetPrinter()
            Exit Sub
        End If
        ' With no stored printer, the user picks one in PrintDialog1 and the choice is saved
        ' through SysSave, so later runs skip the dialog; cancelling ends printing.
        If (CurrentPrinterName = "") Then
            If Not PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then

                pSetting = PrintDialog1.PrinterSettings.PrinterName
                CurrentPrinterName = pSetting
                SysSave()
            Else
                Exit Sub
            End If
        End If


        '印刷処理
        'プレビュー画面の実装
        LMargin = wLeftOffset + 25.2F - 15
        RMargin = 0
        TMargin = wTopOffset + 10
        BMargin = 0
        Xrange = 182
        PrintPreviewDialog1.Width = 426
        PrintPreviewDialog1.Height = 632
        PrintPreviewDialog1.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        PrintPreviewDialog1.BringToFront()

        ' PrintPage uses the same LMargin and TMargin as millimetre drawing offsets, while here
        ' CInt turns them into whole page margins; for example, wLeftOffset 0 gives LMargin 10.2
        ' and a left margin of 10.
        With PrintDocument1
            .PrinterSettings.PrinterName = CurrentPrinterName
            .DefaultPageSettings.Landscape = False
            .DefaultPageSettings.Margins.Left = CInt(LMargin)
            .DefaultPageSettings.Margins.Top = CInt(TMargin)
            .DefaultPageSettings.Margins.Right = CInt(RMargin)
            .DefaultPageSettings.Margins.Bottom = CInt(BMargin)
        End With

        ' Each record in the view gets its own page, so 12 rows give pageMax 12.
        pageMax = pcnt
        If pageMax = 0 Then
            Exit Sub
        End If
        page = 1

        ' False shows the preview. True asks first: 65 is OK/Cancel with an information icon, and
        ' 2 is the Cancel answer.
        If sw = False Then
            ShowPreview(PrintPreviewDialog1)
        ElseIf sw = printSw Then
            Dim prntyn As Integer = MsgBox("プリンターで印刷します。", 1 + 64, "印刷")
            If prntyn = 2 Then Exit Sub
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' A preview leaves its own print controller on the document under Mono.
            PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
            PrintDocument1.Print()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        End If
    End Sub

    ' Every run of the document, the preview's print button's too, starts at the first page.
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        page = 1
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' From here on, every drawing coordinate, including the LMargin and TMargin origin, is in
        ' millimetres.
        e.Graphics.PageUnit = System.Drawing.GraphicsUnit.Millimeter

        Dim originX As Single = LMargin
        Dim originY As Single = TMargin

        ' The body runs once per call, because both exits leave after one page. page counts up
        ' across calls, and HasMorePages tells the printing system whether to raise PrintPage
        ' again; with pageMax 3, the third call draws page 3 and sets it False.
        Do While page <= pageMax
            SetArray()
            DrawHeader(e, originX, originY)

            DrawDetail(e, originX, originY)

            DrawFooter(e, originX, originY)

            page = page + 1
            If page > pageMax Then
                'ページの印刷が完了した場合。 
                e.HasMorePages = False
                Exit Do
            End If

            'まだ印刷すべきデータが残っている場合。
            e.HasMorePages = True
            Exit Do

        Loop
    End Sub

    Private Sub ListBox302_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox302.SelectedIndexChanged
        ' Picking an entry closes the pop-up list and applies the display filter whose number is
        ' the selected index.
        List302Flag = False
        ListBox302.Visible = False
        ChangeDispMode(ListBox302.SelectedIndex)

    End Sub

    Private Sub ChangeDispMode(ByVal md As Integer)
        Dim fs As String

        ' Index 0 passes every client numbered above 0, index 1 takes service status 0 or above 3,
        ' and indexes 2 to 4 take statuses 1 to 3, one each.
        Select Case md
            Case 0
                fs = "利用者番号 > 0"
            Case 1
                fs = "サービス状況 = 0 Or サービス状況 > 3"
            Case 2
                fs = "サービス状況 = 1"
            Case 3
                fs = "サービス状況 = 2"
            Case 4
                fs = "サービス状況 = 3"
        End Select
        ' The first row is current before the filter: Mono's manager keeps a place past a shorter list.
        RecordPos = 0
        BindingContext(DataView101).Position = RecordPos
        DataView101.RowFilter = fs
        ' The filter changes which rows the grid shows, so the row colours are set again.
        SetRowAttr()

        Dim rcount As Integer = DataView101.Count
        ' With an empty result no record is shown, and the fields and buttons set below are
        ' disabled.
        If rcount > 0 Then
            ShowRecord(0)
        End If

        SetTextBoxOnOff(rcount)
        SetButtonOnOff(0, rcount)
        Edit102.Focus()
    End Sub

    Private Sub DupIndex()
        MsgBox("利用者員番号に誤りがあります！！", 16, "エラー！！")
    End Sub

    Private Sub SetRowAttr()
        Dim n, md, rnum As Integer
        ' The four styles colour rows by service status: 3 gets red text, 1 blue text, 2 an
        ' orange-red background, and anything else black text.
        Dim st1 As C1.Win.C1FlexGrid.CellStyle = fg101.Styles.Add("MyStyle1")
        Dim st2 As C1.Win.C1FlexGrid.CellStyle = fg101.Styles.Add("MyStyle2")
        Dim st3 As C1.Win.C1FlexGrid.CellStyle = fg101.Styles.Add("MyStyle3")
        Dim st4 As C1.Win.C1FlexGrid.CellStyle = fg101.Styles.Add("MyStyle4")

        st1.ForeColor = System.Drawing.Color.Red
        st2.ForeColor = System.Drawing.Color.Blue
        st3.BackColor = System.Drawing.Color.OrangeRed
        st4.ForeColor = System.Drawing.Color.Black

        rnum = BindingContext(DataView101).Count
        If rnum < 1 Then Exit Sub

        For n = 0 To rnum - 1

            ' A null status or one outside 1 to 3 is treated as 4 and falls to the black style, so
            ' statuses 0 and 5 look alike.
            If IsDBNull(DataView101.Item(n).Item("サービス状況")) Then
                md = 4
            Else
                md = DataView101.Item(n).Item("サービス状況")
                If md < 1 Or md > 3 Then
                    md = 4
                End If
            End If

            Select Case md
                Case 3
                    fg101.Rows(n + 1).Style = fg101.Styles("MyStyle1")
                Case 1
                    fg101.Rows(n + 1).Style = fg101.Styles("MyStyle2")
                Case 2
                    fg101.Rows(n + 1).Style = fg101.Styles("MyStyle3")
                Case Else
                    fg101.Rows(n + 1).Style = fg101.Styles("MyStyle4")
            End Select
        Next

    End Sub

    Private Sub SetShikyu()
        Dim wdRw As DataRow
        Dim wcode As String
        Dim n As Integer
        Dim HokVal(6) As Long
        Dim shikaku As Long

        On Error GoTo ECode

        ' Without an insurer number or a care level there is nothing to look up, and Number121
        ' keeps its value.
        If Edit118.TextLength = 0 Or Len(ComboBox126.Text) = 0 Then Exit Sub
        wcode = Edit118.Text

        ' Find looks the insurer up by the table's primary key; a number not in 保険者 gives Nothing,
        ' and every amount is then 0.
        wdRw = dsGovernment.保険者.Rows.Find(wcode)

        If Not (wdRw Is Nothing) Then

            ' Each null amount is read as 0, so a missing level yields a zero result rather than
            ' an error.
            If IsDBNull(wdRw("要支援１")) Then
                HokVal(0) = 0
            Else
                HokVal(0) = wdRw("要支援１")
            End If
            If IsDBNull(wdRw("要支援２")) Then
                HokVal(1) = 0
            Else
                HokVal(1) = wdRw("要支援２")
            End If
            If IsDBNull(wdRw("要介護１")) Then
                HokVal(2) = 0
            Else
                HokVal(2) = wdRw("要介護１")
            End If
            If IsDBNull(wdRw("要介護２")) Then
                HokVal(3) = 0
            Else
                HokVal(3) = wdRw("要介護２")
            End If
            If IsDBNull(wdRw("要介護３")) Then
                HokVal(4) = 0
            Else
                HokVal(4) = wdRw("要介護３")
            End If
            If IsDBNull(wdRw("要介護４")) Then
                HokVal(5) = 0
            Else
                HokVal(5) = wdRw("要介護４")
            End If
            If IsDBNull(wdRw("要介護５")) Then
                HokVal(6) = 0
            Else
                HokVal(6) = wdRw("要介護５")
            End If
        Else
            HokVal(0) = 0
            HokVal(1) = 0
            HokVal(2) = 0
            HokVal(3) = 0
            HokVal(4) = 0
            HokVal(5) = 0
            HokVal(6) = 0
        End If

        shikaku = 0
        ' The care-level text is matched against hkItem in order, with index n picking HokVal(n);
        ' text that matches none leaves 0.
        For n = 0 To 6
            If ComboBox126.Text = hkItem(n) Then
                ' The result is a tenth of the amount, and storing the Double in a Long rounds
                ' half to even: 50320 gives 5032, and 12345 gives 1234.5 and then 1234.
                shikaku = HokVal(n) * 0.1
                Exit For
            End If
        Next
        Number121.Value = shikaku
        Exit Sub
ECode:
        ' Any error in the lookup or in conversion shows 0.
        shikaku = 0
        Number121.Value = shikaku
        Exit Sub
    End Sub

    Private Sub ComboBox112_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox112.SelectedIndexChanged
        ' LabelSex holds the 1-based index of the selection, so index 1 writes "2" and no
        ' selection (-1) writes "0"; an empty label counts as 0, and the label is rewritten only
        ' when the value differs.
        Dim currentindex As Integer = ComboBox112.SelectedIndex
        Dim sx As Integer
        If LabelSex.Text = "" Then
            sx = 0
        Else
            sx = CInt(LabelSex.Text)
        End If
        If sx <> currentindex + 1 Then
            LabelSex.Text = CStr(currentindex + 1)
        End If

        Mask113.Focus()
    End Sub

    Private Sub SetSex()
        Dim sval As Integer
        ' An empty label or a code outside 1 to 2 clears the combo; code 2 shows SexName(1).
        If Len(LabelSex.Text) = 0 Then
            ComboBox112.Text = ""
            Exit Sub
        End If

        sval = CInt(LabelSex.Text)
        If sval < 1 Or sval > 2 Then
            ComboBox112.Text = ""
            Exit Sub
        Else

            ComboBox112.Text = SexName(sval - 1)
        End If
    End Sub

    Private Sub ComboBox116_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox116.SelectedIndexChanged
        Dim hp As Integer

        Dim currentindex As Integer = ComboBox116.SelectedIndex

        ' LabelHoken uses the same 1-based coding, and an empty label counts as 0.
        If LabelHoken.Text = "" Then
            hp = 0
        Else
            hp = CInt(LabelHoken.Text)
        End If
        If hp <> currentindex + 1 Then
            LabelHoken.Text = CStr(currentindex + 1)
        End If

        Number117.Focus()
    End Sub

    Private Sub SetHoken()
        Dim hk As Integer

        ' Codes 1 to 3 map to HokenName(0) to HokenName(2); anything else clears the combo.
        If Len(LabelHoken.Text) = 0 Then
            ComboBox116.Text = ""
            Exit Sub
        End If

        hk = CInt(LabelHoken.Text)
        If hk < 1 Or hk > 3 Then
            ComboBox116.Text = ""
            Exit Sub
        Else

            ComboBox116.Text = HokenName(hk - 1)
        End If
    End Sub

    Private Sub ListBox301_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox301.SelectedIndexChanged
        Dim nm As String
        Dim anum As Integer = ListBox301.SelectedIndex
        ' The bound list also moves its selection while odaGovernment.Fill fills it: only a pick
        ' from the open list fills the insurer fields.
        If Not ListFlag Then Exit Sub
        ' The selected index is used as the row index in the 保険者 table, so the list order must
        ' follow the table's row order; a null number or name becomes empty text.
        If IsDBNull(dsGovernment.保険者(anum).Item("保険者番号")) Then
            HokenshaNum = ""
        Else
            HokenshaNum = dsGovernment.保険者(anum).Item("保険者番号")
        End If
        If IsDBNull(dsGovernment.保険者(anum).Item("保険者名")) Then
            nm = ""
        Else
            nm = dsGovernment.保険者(anum).Item("保険者名")
        End If


        ' Edit118 is written before SetShikyu runs, because SetShikyu looks the insurer up by that
        ' text.
        Edit118.Text = HokenshaNum
        Edit119.Text = nm

        ListBox301.Visible = False
        ListFlag = False
        SetShikyu()
        Edit120.Focus()
    End Sub

    Private Sub ComboBox126_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox126.SelectedIndexChanged
        Dim currentindex As Integer = ComboBox126.SelectedIndex
        Dim kg As Integer
        If LabelKaigo.Text = "" Then
            kg = 0
        Else
            kg = CInt(LabelKaigo.Text)
        End If
        ' The benefit amount is recalculated only when the level code actually changes, so
        ' reselecting the same level does nothing.
        If kg <> currentindex + 1 Then
            LabelKaigo.Text = CStr(currentindex + 1)
            SetShikyu()
        End If

        ComboBox127.Focus()
    End Sub

    Private Sub SetKaigo()
        Dim kg As Integer

        If Len(LabelKaigo.Text) = 0 Then
            ComboBox126.Text = ""
            Exit Sub
        End If

        ' Codes 1 to 7 map to hkItem(0) to hkItem(6), the same list SetShikyu matches against.
        kg = CInt(LabelKaigo.Text)
        If kg < 1 Or kg > 7 Then
            ComboBox126.Text = ""
            Exit Sub
        Else

            ComboBox126.Text = hkItem(kg - 1)
        End If
    End Sub

    Private Sub ComboBox127_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox127.SelectedIndexChanged
        Dim currentindex As Integer = ComboBox127.SelectedIndex
        Dim sv As Integer
        ' LabelService uses the same 1-based coding, and an empty label counts as 0.
        If LabelService.Text = "" Then
            sv = 0
        Else
            sv = CInt(LabelService.Text)
        End If
        If sv <> currentindex + 1 Then
            LabelService.Text = CStr(currentindex + 1)
        End If

        Mask128.Focus()
    End Sub

    Private Sub SetService()
        Dim sv As Integer

        If Len(LabelService.Text) = 0 Then
            ComboBox127.Text = ""
            Exit Sub
        End If

        sv = CInt(LabelService.Text)
        If sv < 1 Or sv > 3 Then
            ComboBox127.Text = ""
            Exit Sub
        Else
            ComboBox127.Text = ServiceName(sv - 1)
        End If
    End Sub

    Private Sub CheckBox134_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox134.Click
        Dim kk As Integer
        ' LabelHakko holds "1" when checked and "0" when unchecked, and is written only when it
        ' differs; an empty label counts as 0.
        If LabelHakko.Text = "" Then
            kk = 0
        Else
            kk = CInt(LabelHakko.Text)
        End If
        If CheckBox134.Checked Then
            If kk = 0 Then
                LabelHakko.Text = CStr(1)
            End If
        Else
            If kk = 1 Then
                LabelHakko.Text = CStr(0)
            End If
        End If
    End Sub

    Private Sub SetHakko()
        Dim kk As Integer
        If LabelHakko.Text = "" Then
            kk = 0
        Else
            kk = CInt(LabelHakko.Text)
        End If
        ' Any code other than 1, including an empty label, leaves the box unchecked.
        Select Case kk
            Case 1
                CheckBox134.Checked = True
            Case Else
                CheckBox134.Checked = False
        End Select
    End Sub

    Private Sub SetTextBoxOnOff(ByVal rn As Integer)

        ' With no records every entry field is disabled; any other count enables them all.
        Select Case rn

            Case 0
                Number101.Enabled = False
                Edit102.Enabled = False
                Edit103.Enabled = False
                Mask104.Enabled = False
                Edit105.Enabled = False
                Edit106.Enabled = False
                Edit107.Enabled = False
                Edit108.Enabled = False
                Edit109.Enabled = False
                Edit110.Enabled = False
                Edit111.Enabled = False
                ComboBox112.Enabled = False
                Mask113.Enabled = False
                ComboBox116.Enabled = False
                Number117.Enabled = False
                Edit118.Enabled = False
                Edit119.Enabled = False
                Edit120.Enabled = False
                Number121.Enabled = False
                Mask122.Enabled = False
                Mask124.Enabled = False

                ComboBox126.Enabled = False
                ComboBox127.Enabled = False
                Mask128.Enabled = False
                Edit131.Enabled = False
                Edit132.Enabled = False
                Edit133.Enabled = False
                CheckBox134.Enabled = False
            Case Else
                Number101.Enabled = True
                Edit102.Enabled = True
                Edit103.Enabled = True
                Mask104.Enabled = True
                Edit105.Enabled = True
                Edit106.Enabled = True
                Edit107.Enabled = True
                Edit108.Enabled = True
                Edit109.Enabled = True
                Edit110.Enabled = True
                Edit111.Enabled = True
                ComboBox112.Enabled = True
                Mask113.Enabled = True
                ComboBox116.Enabled = True
                Number117.Enabled = True
                Edit118.Enabled = True
                Edit119.Enabled = True
                Edit120.Enabled = True
                Number121.Enabled = True
                Mask122.Enabled = True
                Mask124.Enabled = True

                ComboBox126.Enabled = True
                ComboBox127.Enabled = True
                Mask128.Enabled = True
                Edit131.Enabled = True
                Edit132.Enabled = True
                Edit133.Enabled = True
                CheckBox134.Enabled = True
        End Select
    End Sub


    Private Sub SetButtonOnOff(ByVal sw As Integer, ByVal rn As Integer)

        ' Modes 0, 2, 3 and 4 act alike and depend on whether records exist. Mode 1 enables
        ' completion and deletion and disables new and sub. Any other mode changes nothing.
        Select Case sw
            Case 0, 2, 3, 4

                If rn > 0 Then
                    Button105.Enabled = True        '新規
                    Button106.Enabled = True       '削除
                    Button107.Enabled = True       'サブ

                    Button108.Enabled = False       '完了
                    ' When RunMode is -1, the additional-input button stays off even when records
                    ' exist.
                    If (RunMode = -1) Then
                        Button109.Enabled = False       '追加入力
                    Else
                        Button109.Enabled = True       '追加入力
                    End If
                    ButtonDown1.Enabled = True
                    ButtonDown2.Enabled = True
                    ButtonDown3.Enabled = True
                    ButtonDown4.Enabled = True
                    ButtonDown6.Enabled = True

                Else
                    Button105.Enabled = True        '新規
                    Button106.Enabled = False       '削除
                    Button107.Enabled = False       'サブ

                    Button108.Enabled = False
                    Button109.Enabled = False       '追加入力
                    ButtonDown1.Enabled = False
                    ButtonDown2.Enabled = False
                    ButtonDown3.Enabled = False
                    ButtonDown4.Enabled = False
                    ButtonDown6.Enabled = False

                End If
            Case 1
                Button105.Enabled = False
                Button106.Enabled = True
                Button107.Enabled = False

                Button108.Enabled = True
                Button109.Enabled = False       '追加入力
                ButtonDown1.Enabled = True
                ButtonDown2.Enabled = True
                ButtonDown3.Enabled = True
                ButtonDown4.Enabled = True
                ButtonDown6.Enabled = True
        End Select

    End Sub


    Private Sub fg101_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fg101.Click
        Dim atx As C1.Win.C1FlexGrid.CellRange = fg101.Selection
        Dim rn As Integer

        ' Clicking the grid closes the calendar and both pop-up lists and clears their flags, so
        ' none stays open over another record.
        Calendar201.Visible = False
        ListBox301.Visible = False
        ListBox302.Visible = False
        CalendarFlag = 0

        ListFlag = False
        List302Flag = False

        ' The top row of the selection picks the record: r1 0 is the header and is ignored, while
        ' r1 3 shows view record 2.
        rn = atx.r1
        If rn > 0 Then
            ShowRecord(rn - 1)
            Edit102.Focus()
        End If

    End Sub

    ''' <summary>Shows record pos of DataView101, its grid row and the fields set from its codes.</summary>
    Private Sub ShowRecord(ByVal pos As Integer)
        ' The old row is deselected before RecordPos moves, otherwise two rows would stay
        ' highlighted. Grid row 0 is the fixed header, so record n is shown in grid row n + 1.
        fg101.Rows(RecordPos + 1).Selected = False
        ' wRecordPos keeps a copy of the new position. Moving the binding position loads the
        ' record into the bound fields before the code labels are read below.
        RecordPos = pos
        wRecordPos = RecordPos
        BindingContext(DataView101).Position = RecordPos
        fg101.Rows(RecordPos + 1).Selected = True

        ' These calls run after the binding moves, because they read the new record's code labels;
        ' SetErrorMark runs last.
        SetSex()
        WarekiDisp()
        SetHoken()
        SetKaigo()
        SetHakko()
        SetService()

        SetErrorMark()
    End Sub

    Private Sub WarekiDisp()
        Dim readDate, strDate As String
        Dim wa As Long

        ' An empty date becomes "00000000", which WarekiConv turns into empty text.
        readDate = Mask113.Value
        If Len(readDate) = 0 Then
            readDate = "00000000"
        End If

        strDate = WarekiConv(readDate, 1)

        wa = AgeCalc(readDate)

        ' An age is appended only when it is between 1 and 199, so an unknown date adds no age.
        If wa > 0 And wa < 200 Then
            strDate = strDate & "  " & CStr(wa) & "歳"
        End If

        LabelWareki.Text = strDate
    End Sub

    Private Function WarekiConv(ByVal born As String, ByVal sw As Integer) As String
        '２００７年２月、首相官邸発表資料を基に訂正
        Dim bday, bmonth As Integer
        Dim jc As New System.Globalization.JapaneseCalendar
        Dim bYear As Integer
        Dim birthDay As DateTime
        Dim bEra As Integer
        On Error GoTo ECode

        If Len(born) = 0 Then
            born = "00000000"
        End If
        ' These two values give empty text before any conversion is tried.
        If born = "00000000" Or born = "00000101" Then
            Return ""
        End If
        ' born is read as yyyymmdd, so "19500315" gives year 1950, month 3 and day 15.
        bYear = CInt(Microsoft.VisualBasic.Left(born, 4))
        bmonth = CInt(Mid(born, 5, 2))
        bday = CInt(Mid(born, 7, 2))
        birthDay = New DateTime(bYear, bmonth, bday, New System.Globalization.GregorianCalendar)
        ' JapaneseCalendar numbers its eras from 1 in order. A date it can't place, or an invalid
        ' date, goes to ECode and gives empty text.
        bEra = jc.GetEra(birthDay)

        Select Case bEra
            Case 1
                ' Subtracting the year before each era's first year gives the era year: 1950 in
                ' era 3 gives 1950 - 1925 = 25, and 2019 in era 5 gives 1.
                bYear = bYear - 1867
            Case 2
                bYear = bYear - 1911
            Case 3
                bYear = bYear - 1925
            Case 4
                '２００６年末　官報告示資料を基に訂正

                bYear = bYear - 1988
            Case 5
                bYear = bYear - 2018

        End Select

        Select Case sw
            Case 1
                ' sw 1 gives the era name and year, such as NENGOMEI(2) & "25年"; sw 2 also adds
                ' the month and day.
                Return NENGOMEI(bEra - 1) & CStr(bYear) & "年"
            Case 2
                Return NENGOMEI(bEra - 1) & CStr(bYear) & "年" & CStr(bmonth) & "月" & CStr(bday) & "日"
            Case Else
        End Select
        Exit Function
ECode:
        Return ""

    End Function
End Class
