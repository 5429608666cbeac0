' Maintains helper records bound through DataView101 on a data entry form: it imports records from
' a delimited text file, checks and saves edits on quit, re-sorts the view, prints three records
' per page, and drives the date and category pop-ups. Hidden labels hold the sex and work-type
' codes, and the Set routines copy them back into the combo box and radio buttons. CalendarFlag
' and ListBoxFlag record which pop-up is open, so the button handler and the pop-up handlers must
' agree on them. PrintSub sets the margins, page count and start positions that the PrintDocument
' events then read.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports GrapeCity.Win.Input
Imports GrapeCity.Win.ElTabelle
Imports System.Data.OleDb
Imports System.Reflection
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.IO

Partial Public Class Mainte02
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "



#End Region


    '==================================================================================
    '   Module     Mainte02.vb
    '   Name       メインテナンス
    '
    '==================================================================================


    Private Sub Button115_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button115.Click
        Dim infn As Integer '// テキストファイル番号
        Dim rData As String '// テキスト読込用データイメージ
        Dim country As String
        Dim Area As String '// 所轄
        Dim area_code As Integer
        Dim sex As Integer
        Dim birth As String
        Dim JituName As String
        Dim post As String
        Dim address1 As String
        Dim address2 As String
        Dim TEL As String
        Dim shokushu As Integer
        Dim kinmu As Integer
        Dim dispPos As Integer
        Dim yubin As String
        Dim nyusyabi As String
        Dim taisyabi As String
        Dim dspage As Integer
        Dim dspos As Integer
        Dim saveVal(5, 2) As Long

        Dim wFileName As String
        Dim wCurrentDir As String
        Dim pos As Integer
        Dim index As Integer
        Dim wcond As Integer
        Dim RtCode As Integer
        Dim wName As String
        Dim NewData As Integer

        ' wcond names the field group being read, so the handler below can give a failed numeric
        ' field 0 and resume; any failure while wcond is 0 ends the whole import.
        On Error GoTo ErrorHandle
        wFileName = ""
        ' The working directory is saved here and put back after the dialog, which can move it.
        wCurrentDir = CurDir()

        OpenFileDialog1.Title = "変換元のファイル"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            wFileName = OpenFileDialog1.FileName
        End If
        ChDir(wCurrentDir)

        ' A cancelled dialog leaves no file name, so this check ends the import before anything is
        ' opened.
        If File.Exists(wFileName) = False Then
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim maxRow As Integer
        maxRow = DataView101.Count
        ' index counts rows as they are added, starting from the rows already in the view.
        index = maxRow
        ' テキストファイルオープン
        FileOpen(1, wFileName, OpenMode.Input)

        ' Each pass reads one record of 33 fields in fixed order: nine text and code fields, sex,
        ' two dates, three codes, then eighteen values in six groups of three.
        Do While Not EOF(1)

            wcond = 0

            Input(1, area_code) '// 所轄コード
            Input(1, Area) '// 所轄
            Input(1, JituName) '// 氏名
            Input(1, birth)
            ' A birth value that is not exactly eight characters is replaced by an eight-character
            ' blank placeholder before it reaches Mask104.
            If Len(birth) <> 8 Then
                birth = "   -    "
            End If
            Input(1, country) '// 国
            Input(1, address1) '// 住所
            Input(1, address2) '// 住所２
            Input(1, TEL) '// 電話番号
            Input(1, post) '// 郵便番号
            ' While wcond is 1, which also covers the two date reads below, a read error sets sex
            ' to 0 and the import goes on.
            wcond = 1
            Input(1, sex) '//性別
            Input(1, nyusyabi) '// 入社日
            ' Both dates must be ten characters; any other length becomes a ten-character blank
            ' placeholder.
            If Len(nyusyabi) <> 10 Then
                nyusyabi = "    /  /  "
            End If
            Input(1, taisyabi) '// 退社日
            If Len(taisyabi) <> 10 Then
                taisyabi = "    /  /  "
            End If

            wcond = 2
            Input(1, shokushu) '// 職種
            wcond = 3
            Input(1, kinmu) '// 勤務種別
            wcond = 4
            Input(1, dispPos) '// 表示位置
            wcond = 5
            ' On a failed read here the handler zeroes the slot at the current dspage and dspos,
            ' so the remaining values still land in their own slots.
            For dspage = 0 To 5
                For dspos = 0 To 2
                    Input(1, saveVal(dspage, dspos))
                Next dspos
            Next dspage
            ' Reset so that a failure in the next record's leading fields aborts instead of being
            ' patched.
            wcond = 0

            ' The values set on the controls below go into the new row, which EndCurrentEdit later
            ' commits.
            BindingContext(DataView101).AddNew()

            Me.Number101.Value = area_code
            Me.Edit102.Text = Area
            Me.Edit103.Text = JituName
            Me.Mask104.Text = birth
            Me.Edit105.Text = country
            Me.Edit106.Text = address1
            Me.Edit107.Text = address2
            Me.Edit108.Text = TEL

            Me.Edit109.Text = post
            Me.LabelSex.Text = CStr(sex)
            Me.Mask111.Text = nyusyabi
            Me.Mask114.Text = taisyabi

            Me.Number117.Value = shokushu
            Me.Number118.Value = kinmu
            Me.LabelKinmu.Text = CStr(dispPos)
            Me.Number124.Value = saveVal(0, 0)
            Me.Number125.Value = saveVal(0, 1)
            Me.Number126.Value = saveVal(0, 2)
            Me.Number127.Value = saveVal(1, 0)
            Me.Number128.Value = saveVal(1, 1)
            Me.Number129.Value = saveVal(1, 2)
            Me.Number130.Value = saveVal(2, 0)
            Me.Number131.Value = saveVal(2, 1)
            Me.Number132.Value = saveVal(2, 2)
            Me.Number133.Value = saveVal(3, 0)
            Me.Number134.Value = saveVal(3, 1)
            Me.Number135.Value = saveVal(3, 2)
            Me.Number136.Value = saveVal(4, 0)
            Me.Number137.Value = saveVal(4, 1)
            Me.Number138.Value = saveVal(4, 2)
            Me.Number139.Value = saveVal(5, 0)
            Me.Number140.Value = saveVal(5, 1)
            Me.Number141.Value = saveVal(5, 2)
            ' When the first of the eighteen values is 0, SetJikyu runs before the display
            ' routines.
            If Me.Number124.Value = 0 Then
                SetJikyu()
            End If


            ' Brings the sex combo box, category label and work-type radio buttons in line with
            ' the imported codes.
            SetSex()
            WarekiDisp()
            SetShokushu()
            SetKinmu()

            ' With 10 rows already present, the first record makes index 11 and Position 10, the
            ' last of the 11 rows.
            index = index + 1
            BindingContext(DataView101).Position = index - 1
            BindingContext(DataView101).EndCurrentEdit()

            SetTextBoxOnOff(index)
            SetButtonOnOff(4, index)
        Loop

        FileClose(1)

        ' Commits any open edit and shows the record the binding now points at, if the view has
        ' rows.
        BindingContext(DataView101).EndCurrentEdit()
        If DataView101.Count > 0 Then ShowRecord(BindingContext(DataView101).Position)

        RtCode = MsgBox("データ変換が完了しました。", MsgBoxStyle.OkOnly + MsgBoxStyle.MsgBoxRight, "テキスト変換")
        Cursor.Current = Cursors.Default

        Exit Sub

ErrorHandle:
        Select Case wcond
            Case 1
                sex = 0
                Resume Next
            Case 2
                shokushu = 0
                Resume Next
            Case 3
                kinmu = 0
                Resume Next
            Case 4
                dispPos = 0
                Resume Next
            Case 5
                saveVal(dspage, dspos) = 0
                Resume Next
            Case Else
                ' Rows committed in earlier passes stay in the dataset, unsaved until the quit
                ' routine asks.
                FileClose(1)
                RtCode = MsgBox("データに問題があり変換ができません！！", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "エラー！")
                Cursor.Current = Cursors.Default

                Exit Sub
        End Select


    End Sub

    Private Sub Button111_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button111.Click
        ' Opens the form's own topic page from the help file named in HelpProvider1.
        Help.ShowHelp(New Control(), HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\Mainte02.html")

    End Sub

    Private Sub Button110_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button110.Click
        ' QuitSub leaves ErrFlag True whenever it stopped early, so QuitFlag is set only after a
        ' completed quit.
        QuitSub()
        If ErrFlag = False Then
            QuitFlag = True
        End If
    End Sub

    Private Sub Mainte02_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        QuitSub()
    End Sub

    ''' <summary>
    ''' Runs the closing steps in order: validation, the save prompt, the print-offset save, then
    ''' disposal of the view, four adapters and the form. Any early stop leaves QuitFlag False and
    ''' ErrFlag True, so the form stays open.
    ''' </summary>
    Private Sub QuitSub()
        Dim WAns As Integer
        Dim result As Integer
        Dim RtCode As Integer
        Dim i As Integer

        'フォームがクローズ中なら
        If QuitFlag = True Then
            Exit Sub
        End If

        On Error GoTo ErrorHandle
        ' A result of 1 blocks closing, 2 only warns, and any other value goes straight on.
        result = DataErrorCheck()

        If result = 1 Then
            RtCode = MsgBox("データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "エラー！")
            QuitFlag = False
            ErrFlag = True
            Exit Sub
        End If

        If result = 2 Then
            RtCode = MsgBox("入力推奨項目が記入されていない箇所があります（＊印の部分）", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "推奨項目記入なし")
        End If
        ' Commits the edit still held in the bound controls, so it counts in HasChanges and is
        ' saved with the rest.
        BindingContext(DataView101).EndCurrentEdit()

        If Me.dsHelper.HasChanges() Then
            RtCode = MsgBox("編集結果が保存されていません。保存しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "保存")
            If RtCode = vbYes Then
                ' Answering No goes on to close without writing the changes.
                i = Me.odaHelper.Update(dsHelper, "ヘルパー")
            End If
        End If

        ' The form's offsets are copied into entry 16 of the shared arrays and written by SysSave
        ' only when they differ.
        If wLeftOffset <> LeftOffset(16) Or wTopOffset <> TopOffset(16) Then
            LeftOffset(16) = wLeftOffset
            TopOffset(16) = wTopOffset
            SysSave()

        End If
        DataView101.Dispose()
        Me.odaHelper.Dispose()
        Me.odaCategory.Dispose()
        Me.odaMail.Dispose()
        Me.odaPayment.Dispose()

        ' Cleared so the caller in Button110 can mark the form as closed.
        ErrFlag = False
        Me.Dispose()
        Exit Sub

ErrorHandle:
        ' Error 5 during the save is reported as a wrong helper number and skips the disposal. Any
        ' other error is shown with its description and also skips the disposal.
        Select Case Err.Number
            Case 5
                DupIndex()
                QuitFlag = False
                ErrFlag = True
                Exit Sub

            Case Else
                RtCode = MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "エラー！")
                QuitFlag = False
                ErrFlag = True
                Exit Sub

        End Select

    End Sub


    Private Sub MixedControl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton301.CheckedChanged, RadioButton302.CheckedChanged
        ' The helper shown stays shown, with all its fields, where the new order puts it.
        Dim row As DataRow = Nothing
        ' If RecordPos is past the end, row stays Nothing, no view row matches it, and no record
        ' is reshown.
        If RecordPos < DataView101.Count Then row = DataView101(RecordPos).Row
        If RadioButton301.Checked = True Then
            wNarabekaeSW = 0
        Else
            wNarabekaeSW = 1
        End If

        If wNarabekaeSW = 0 Then
            DataView101.Sort = "ヘルパー員カナ名 ASC"
            RadioButton301.Checked = True
        Else
            DataView101.Sort = "ヘルパー員番号 ASC"
            RadioButton302.Checked = True
        End If
        ' After the sort, the remembered row is searched for by reference and shown at its new
        ' position.
        For pos As Integer = 0 To DataView101.Count - 1
            If DataView101(pos).Row Is row Then ShowRecord(pos)
        Next
    End Sub

    Private Sub PrintSub(ByVal sw As Boolean)
        Dim RtCode As Integer
        Dim Printer_Nam As String
        Dim max As Integer
        Dim ExcelFlag As Boolean
        Dim PrintFlag As Boolean = True

        ' An empty view prints nothing.
        max = Me.DataView101.Count
        If max = 0 Then
            Exit Sub
        End If

        ' When PrinterCondition returns False, a message is shown and nothing is printed.
        ExcelFlag = PrinterCondition(Printer_Nam)
        If ExcelFlag = False Then
            NotSetPrinter()
            Exit Sub
        End If

        'プリンターが設定されてないとき
        If CurrentPrinterName = "" Then
            '印刷ダイアログを表示
            If PrintDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
            'プリンタ名をメニューに表示
            Printer_Nam = PrintDialog1.PrinterSettings.PrinterName
            ' The chosen printer is saved, so later prints skip the dialog.
            CurrentPrinterName = Printer_Nam
            SysSave()
        End If

        ' 印刷データ設定
        LMargin = wLeftOffset + 25.2F - 15
        ' LMargin works out to wLeftOffset plus 10.2 and TMargin to wTopOffset plus 10; the same
        ' values go into the page margins and serve as millimetre offsets in PrintPage.
        RMargin = 0
        TMargin = wTopOffset + 10
        BMargin = 0
        Xrange = 182
        PrintPreviewDialog1.Width = 426
        PrintPreviewDialog1.Height = 632
        PrintPreviewDialog1.StartPosition = FormStartPosition.CenterScreen
        PrintPreviewDialog1.BringToFront()

        PrintDocument1.PrinterSettings.PrinterName = CurrentPrinterName
        PrintDocument1.DefaultPageSettings.Landscape = False
        PrintDocument1.DefaultPageSettings.Margins.Left = LMargin
        PrintDocument1.DefaultPageSettings.Margins.Top = TMargin
        PrintDocument1.DefaultPageSettings.Margins.Right = RMargin
        PrintDocument1.DefaultPageSettings.Margins.Bottom = BMargin


        '// -----改行
        pageMax = Int(max / 3 + 0.9)
        ' pageMax, set above, rounds max/3 up: 7 records give Int(2.33 + 0.9) = 3 pages and 6 give
        ' Int(2.9) = 2.
        PrtPosMax = max
        If pageMax = 0 Then
            Exit Sub
        End If
        ' BeginPrint sets these again, so a print from the preview window also starts at record 1.
        page = 1
        PrtPos = 1
        ' Mono's printer dialog and preview pane each leave a controller of their own on the
        ' document: with the plain one back, the preview pane puts in its preview controller and
        ' Print goes to the printer.
        PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController

        ' False shows the preview; True prints after the user confirms.
        If sw = False Then
            ShowPreview(PrintPreviewDialog1)

        ElseIf sw = PrintFlag Then

            RtCode = MsgBox("プリンターで印刷します。", MsgBoxStyle.Information Or MsgBoxStyle.OkCancel, "印刷")
            If RtCode = MsgBoxResult.Cancel Then
                Exit Sub

            End If

            Cursor.Current = Cursors.WaitCursor
            Me.PrintDocument1.Print()
            Cursor.Current = Cursors.Default

        End If


    End Sub

    ' Every run of the document, the preview's print button's too, starts at the first page.
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        page = 1
        PrtPos = 1
    End Sub

    ''' <summary>
    ''' Each call fills one page with up to three records, 72 mm apart, and returns when the page is
    ''' full; PrtPos and page carry over to the next call.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim dataOffset As Single
        Dim headerOffset As Single
        Dim detailOffset As Single

        ' Millimetre units make LMargin, TMargin and the 72 mm step all millimetre measures.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        dataOffset = LMargin
        headerOffset = TMargin

        Do While PrtPos <= PrtPosMax

            SetArray()

            ' PrtPos 5 gives (4 Mod 3) = 1, so its detail is drawn 72 mm below the header offset.
            detailOffset = headerOffset + (((PrtPos - 1) Mod 3) * 72.0F)

            ' The header is drawn only for the first record in each page's group of three.
            If ((PrtPos - 1) Mod 3) = 0 Then

                DrawHeader(e, dataOffset, headerOffset)
            End If

            DrawDetail(e, dataOffset, detailOffset)

            PrtPos = PrtPos + 1


            ' A full page gets its footer and either asks for another page and leaves the loop,
            ' or, past pageMax, reports no more pages.
            If ((PrtPos - 1) Mod 3) = 0 Then

                DrawFooter(e, dataOffset, headerOffset)


                page = page + 1

                If page <= pageMax Then

                    e.HasMorePages = True

                    Exit Do

                Else


                    e.HasMorePages = False

                End If

            End If

            ' Handles a partly filled last page: with 7 records, record 7 sits alone on page 3 and
            ' gets its footer here, and the loop then ends.
            If ((PrtPos - 1) = PrtPosMax) Then
                DrawFooter(e, dataOffset, headerOffset)

            End If

        Loop


    End Sub


    ''' <summary>
    ''' Used by QuitSub's error handler when the save fails with error 5.
    ''' </summary>
    Private Sub DupIndex()
        Dim wmsg As String
        Dim RtCode As Integer

        wmsg = "ヘルパー員番号に誤りがあります！！"
        RtCode = MsgBox(wmsg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "エラー！！")
    End Sub

    Private Sub MixedControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button201.Click, Button202.Click, Button203.Click

        ' Read late-bound; the three buttons' tab indexes, 201 to 203, select the case, so
        ' changing them breaks this dispatch.
        Dim intIndex As Object = sender.tabindex

        Select Case intIndex

            Case 201  ' Calendar
                ' Each case hides both pop-ups and clears the other flag, so only one is open at a
                ' time; pressing the same button again closes it and returns focus to its field.
                ListBoxFlag = 0
                Calendar301.Visible = False
                ListBox302.Visible = False
                If CalendarFlag = 1 Then
                    CalendarFlag = 0
                    Mask111.Focus()
                Else

                    CalendarFlag = 1
                    ' The calendar opens directly under the field it will fill.
                    Calendar301.Left = Mask111.Left
                    Calendar301.Top = Mask111.Top + Mask111.Height
                    Calendar301.BringToFront()
                    Calendar301.Visible = True
                End If

            Case 202  ' Calendar
                ListBoxFlag = 0
                Calendar301.Visible = False
                ListBox302.Visible = False
                If CalendarFlag = 2 Then
                    CalendarFlag = 0
                    Mask114.Focus()
                Else
                    CalendarFlag = 2
                    Calendar301.Left = Mask114.Left
                    Calendar301.Top = Mask114.Top + Mask114.Height
                    Calendar301.BringToFront()
                    Calendar301.Visible = True
                End If

            Case 203  ' ListBox
                CalendarFlag = 0
                Calendar301.Visible = False
                ListBox302.Visible = False

                If ListBoxFlag = 1 Then
                    ListBoxFlag = 0

                    Number118.Focus()

                Else
                    ListBoxFlag = 1

                    ListBox302.Left = Number118.Left
                    ListBox302.Top = Number118.Top + Number118.Height
                    ListBox302.BringToFront()
                    ListBox302.Visible = True

                End If


        End Select


    End Sub
    Private Sub ListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox302.SelectedIndexChanged

        Dim idx As Integer
        Dim wKinmu As Integer

        ' Acts only on a pick from the list that Button203 opened, as in Mainte111.
        If ListBoxFlag = 0 Then Exit Sub

        ' The list index is used directly as a row index into ヘルパー職種, so the list must be filled
        ' in that table's row order.
        idx = ListBox302.SelectedIndex


        ' A missing code counts as 0, which SetShokushu shows as a blank name.
        If IsDBNull(dsCategory.ヘルパー職種(idx)("コード")) Then
            wKinmu = 0
        Else
            wKinmu = CInt(dsCategory.ヘルパー職種(idx)("コード"))
        End If

        Me.Number118.Value = wKinmu

        Me.SetShokushu()
        Me.SetErrorMark()

        ListBoxFlag = 0
        ListBox302.Visible = False

        Me.Number124.Focus()
    End Sub

    Private Sub SetShokushu()
        Dim wShokushu As Integer
        Dim dr As DataRow

        ' The code in Number118 is looked up by the table's primary key; 0 or a code with no row
        ' leaves the label blank.
        wShokushu = Me.Number118.Value

        If wShokushu = 0 Then
            LabelShokushu.Text = ""
            Exit Sub
        End If

        With dsCategory.ヘルパー職種

            dr = .Rows.Find(wShokushu)
            If Not dr Is Nothing Then
                LabelShokushu.Text = dr("職種名")
            Else
                LabelShokushu.Text = ""

            End If
        End With

    End Sub


    Private Sub Calendar301_SelectedDateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calendar301.SelectedDateChanged
        Dim intYear As Integer
        Dim intMonth As Integer
        Dim intDay As Integer
        Dim wYear As String
        Dim wMonth As String
        Dim wDay As String
        Dim dt As DateTime


        ' With no date selected, the calendar just closes and no field changes.
        If Calendar301.SelectedDate Is Nothing Then
            GoTo OnExit
        End If
        ' The selected date is turned into long-date text and converted back to a date by implicit
        ' conversion.
        dt = CStr(Calendar301.SelectedDate.ToLongDateString())

        intYear = dt.Year
        intMonth = dt.Month
        intDay = dt.Day

        ' Zero-padded to a yyyyMMdd string, so month 3 becomes "03" and day 7 becomes "07".
        wYear = Strings.Right("0000" & CStr(intYear), 4)
        wMonth = Strings.Right("00" & CStr(intMonth), 2)
        wDay = Strings.Right("00" & CStr(intDay), 2)

        ' CalendarFlag picks the field the calendar was opened for; any other value writes
        ' nothing.
        Select Case CalendarFlag
            Case 1
                Mask111.Value = wYear & wMonth & wDay
                WarekiDisp()
                Mask114.Focus()

            Case 2
                Mask114.Value = wYear & wMonth & wDay
                Number117.Focus()
        End Select

' Reached on every path, so the calendar never stays open after a pick.
OnExit:
        CalendarFlag = 0
        Calendar301.Visible = False

    End Sub

    Private Sub ComboBox110_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox110.SelectedIndexChanged

        Dim idx As Integer
        Dim wSex As Integer

        idx = ComboBox110.SelectedIndex
        ' An empty label counts as code 0.
        If LabelSex.Text = "" Then
            wSex = 0
        Else
            wSex = CInt(LabelSex.Text)
        End If

        ' The combo index is stored as a 1-based code, so index 0 gives "1" and index 1 gives "2";
        ' no selection (-1) gives "0".
        If wSex <> idx + 1 Then
            LabelSex.Text = CStr(idx + 1)
        End If
        Mask111.Focus()

    End Sub

    Private Sub SetSex()
        Dim wSex As Integer

        ' Reverses the mapping: an empty label or a code other than 1 or 2 leaves the combo box
        ' blank.
        If Len(Me.LabelSex.Text) = 0 Then
            ComboBox110.Text = ""
            Exit Sub
        End If

        wSex = CInt(Me.LabelSex.Text)
        If wSex < 1 Or wSex > 2 Then
            ComboBox110.Text = ""
        Else
            ComboBox110.Text = SexName(wSex - 1)
        End If
    End Sub

    Private Sub RadioButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton120.Click, RadioButton121.Click, RadioButton122.Click, RadioButton123.Click

        Dim idx As Integer
        Dim wKinmu As Integer

        ' Tab indexes 120 to 123 give work-type codes 1 to 4.
        idx = sender.TabIndex - 119
        If Len(Me.LabelKinmu.Text) = 0 Then
            ' -1 matches no code, so the first click on an empty label always writes.
            wKinmu = -1
        Else
            wKinmu = CInt(Me.LabelKinmu.Text)
        End If

        If wKinmu <> idx Then
            Me.LabelKinmu.Text = CStr(idx)
        End If

        SetErrorMark()

    End Sub

    Private Sub SetKinmu()
        Dim wData As Integer

        If Me.LabelKinmu.Text = "" Then
            wData = 0
        Else
            wData = CInt(Me.LabelKinmu.Text)
        End If

        ' Codes outside 1 to 4 leave the radio buttons as they are.
        Select Case wData
            Case 1
                Me.RadioButton120.Checked = True
            Case 2
                Me.RadioButton121.Checked = True
            Case 3
                Me.RadioButton122.Checked = True
            Case 4
                Me.RadioButton123.Checked = True

        End Select

        Return
    End Sub

End Class
