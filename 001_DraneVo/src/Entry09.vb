' Builds a monthly care-sales summary grid with one row per user and previews it for printing. On
' load the form fills every dataset, sets the sort of the user view and starts on the current year
' and month, which the month combo can change. SetGrid, run from Button101, walks the users in
' DataView4 and adds planned rows (DataView1) into index 0 and actual rows (DataView2) into index
' 1 of the Uriage and Shiharai arrays. It then writes each user's row through SetCellData and the
' totals through SetTotalData. Printing is allowed only after a build that produced rows outside
' view mode, and a month change turns it off again. Sheet1_PrintPage draws the header and page
' number, using the Page counter that Button102 resets before each preview.
Partial Public Class Entry09
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selected month; StartMonth always receives the same value, and both feed the filters in
    ''' SetGrid and the printed title.
    ''' </summary>
    Private NowMonth As Integer
    Private StartYear As Integer
    Private StartMonth As Integer
    ''' <summary>
    ''' Always set to 1 before it is passed with year and month to GetDayMax.
    ''' </summary>
    Private StartDay As Integer
    ''' <summary>
    ''' Per-user totals where index 0 holds planned figures and index 1 holds actual figures;
    ''' SetGrid zeroes both slots before each user.
    ''' </summary>
    Private Uriage() As Long
    Private Shiharai() As Long
    Private Sorieki() As Long
    ''' <summary>
    ''' Number of user rows in DataView4 at the last build, which is also the sheet row count.
    ''' </summary>
    Private MaxMrow As Integer
    ''' <summary>
    ''' Number of the page the next PrintPage call will draw; Button102 sets it to 1 before each
    ''' preview.
    ''' </summary>
    Private Page As Integer
    Private maxPage As Integer
    ''' <summary>
    ''' Sort choice made by the radio buttons: 0 sorts by kana name and 1 sorts by user number.
    ''' </summary>
    Private wNarabekaeSW As Integer
    ''' <summary>
    ''' Once true, QuitSub returns at once so the views, adapters and form are not disposed a second
    ''' time.
    ''' </summary>
    Private QuitFlag As Boolean            '高速化対応
    ''' <summary>
    ''' Copy of the document's first margins, so the stored offsets are added to a fixed base and do
    ''' not build up over repeated previews.
    ''' </summary>
    Private BaseMgn As System.Drawing.Printing.Margins

    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Combo201 As GrapeCity.Win.Input.Combo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents WorkBook1 As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents Sheet1 As GrapeCity.Win.ElTabelle.Sheet
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents dsUser As DraneVo.dsUser
    Friend WithEvents odaUser As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsHelper As DraneVo.dsHelper
    Friend WithEvents odaHelper As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents RadioButton302 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton301 As System.Windows.Forms.RadioButton
    Friend WithEvents DataView4 As System.Data.DataView
    Friend WithEvents DataView2 As System.Data.DataView
    Friend WithEvents dsUserEntry As DraneVo.dsUserEntry
    Friend WithEvents odaUserEntry As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DataView3 As System.Data.DataView
    Friend WithEvents dsAllowance As DraneVo.dsAllowance
    Friend WithEvents odaAllowance As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DataView5 As System.Data.DataView
    Friend WithEvents odaHelperPlan As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsHelperPlan As DraneVo.dsHelperPlan
    Friend WithEvents odaHelperResult As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsHelperResult As DraneVo.dsHelperResult

    Private Sub Entry09_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If RunMode = -1 Then                  '閲覧モード
            Button102.Enabled = False
        End If

        ' Kept hidden while the datasets load so a half-built form is not shown.
        Me.Visible = False

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor    '砂時計

        WorkBook1.Visible = False

        ProgressBar1.Visible = False

        '初期設定
        Me.Text = "介護売上集計表"
        Label1.Text = "介護売上集計表"

        Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)

        ToolTip1.SetToolTip(Button101, "集計の実行")
        ToolTip1.SetToolTip(Button102, "集計表の印刷")
        ToolTip1.SetToolTip(Button103, "日常データ管理メニュー画面に戻る")
        ToolTip1.SetToolTip(Button104, "ヘルプ画面の表示")

        ' The month combo holds only the values 1 to 12, which the Enter-key check in
        ' Combo201_KeyPress also enforces.
        For i = 1 To 12
            Call Combo201.Items.Add(i)
        Next

        '介護請求管理
        Call odaUser.Fill(Me.dsUser, "利用者")                 '利用者台帳の検索
        Call odaHelper.Fill(Me.dsHelper, "ヘルパー")             'ヘルパー台帳の検索
        Call odaHelperPlan.Fill(Me.dsHelperPlan, "ヘルパー員予定")
        Call odaHelperResult.Fill(Me.dsHelperResult, "ヘルパー員実績")
        '介護給付管理 
        Call odaUserEntry.Fill(Me.dsUserEntry, "利用者予定データ")
        Call odaAllowance.Fill(Me.dsAllowance, "介護給付費")

        ' The shared NarabekaeSW setting picks the first sort of DataView4 and the matching radio
        ' button; later changes stay local to wNarabekaeSW.
        If NarabekaeSW = 0 Then
            DataView4.Sort = "利用者名・カナ ASC"
            RadioButton301.Checked = True
        Else
            DataView4.Sort = "利用者番号 ASC"
            RadioButton302.Checked = True
        End If

        ' The period starts at the program's current year and month and day 1.
        NowMonth = CurrentMonth
        StartYear = CurrentYear
        StartMonth = NowMonth
        StartDay = 1                                           '最大日数修正

        ' Receives the same year, month and day that SetGrid later uses for its filters.
        Call GetDayMax(StartYear, StartMonth, StartDay)        '最大日数取得

        ' The year is only displayed; only the month can be changed on this form.
        Label100.Text = StartYear
        Combo201.Value = NowMonth

        ' No grid exists yet, so there is nothing to print until SetGrid enables the button.
        Button102.Enabled = False

        QuitFlag = False                                       '高速化修正

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default      '元に戻す

        Me.Visible = True

    End Sub

    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click

        Call SetGrid()

    End Sub

    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click

        Dim LeftMgn As Single, PrinterName As String, Ret As Boolean, TopMgn As Single

        ' WorkBook1 becomes visible only after SetGrid has run, so this leaves early when there is
        ' nothing to print.
        If WorkBook1.Visible = False Then
            Exit Sub
        End If

        ' The printer check must succeed before any dialog opens; on failure NotSetPrinter is
        ' called and nothing is printed.
        Ret = PrinterCondition(PrinterName)

        If Ret = False Then
            Call NotSetPrinter()
            Exit Sub
        End If

        ' The print dialog appears only while no printer has been stored; the chosen name is saved
        ' through SysSave, so later previews skip the dialog.
        If CurrentPrinterName = "" Then
            If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            PrinterName = PrintDialog1.PrinterSettings.PrinterName   'プリンター名の取得(Wooオブジェクトに選択されたプリンターは反映されない)

            CurrentPrinterName = PrinterName
            Call SysSave()
        End If

        ' Page numbering restarts at 1 for each preview.
        Page = 1

        PrintPreviewDialog1.Width = 820
        PrintPreviewDialog1.Height = 632
        PrintPreviewDialog1.Document = Sheet1.Document                               '印刷するドキュメントを指定
        PrintPreviewDialog1.Document.DefaultPageSettings.Landscape = True        '印刷の向きを横にする
        PrintPreviewDialog1.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen        '画面中央に設定
        PrintPreviewDialog1.BringToFront()                                       '最前面表示
        ' The margins are cloned only on the first preview, and that copy then stays the base for
        ' every later one.
        If BaseMgn Is Nothing Then
            BaseMgn = PrintPreviewDialog1.Document.DefaultPageSettings.Margins.Clone()
        End If
        LeftMgn = BaseMgn.Left                      'プリント位置のデフォルト値をセットする
        TopMgn = BaseMgn.Top
        ' The stored offsets are added on top of the document's original margins.
        PrintPreviewDialog1.Document.DefaultPageSettings.Margins.Left = CInt(LeftMgn + LeftMargin)
        PrintPreviewDialog1.Document.DefaultPageSettings.Margins.Top = CInt(TopMgn + TopMargin)
        PrintPreviewDialog1.Document.DefaultPageSettings.Margins.Right = 0
        ' The bottom margin is set from the final top margin so the two change together; for
        ' example a base top of 100 and TopMargin of 10 give a top of 110 and a bottom of 220 -
        ' 100 - 10 = 110.
        PrintPreviewDialog1.Document.DefaultPageSettings.Margins.Bottom = CInt(220 - TopMgn - TopMargin)
        Call ShowPreview(PrintPreviewDialog1)                                    'プレビューの表示

    End Sub

    Private Sub Sheet1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Sheet1.PrintPage

        Dim Font10 As New System.Drawing.Font("MS UI Gothic", 10)
        Dim Font12 As New System.Drawing.Font("MS UI Gothic", 12)
        Dim Font16 As New System.Drawing.Font("MS UI Gothic", 16)
        Dim sz As New System.Drawing.SizeF()                 'ストリングサイズ
        Dim sr As New System.Drawing.SolidBrush(System.Drawing.Color.Black)

        ' The page total is read again on every page from the document's printer settings and is
        ' used for the "n / total" text.
        maxPage = Sheet1.Document.PrinterSettings.MaximumPage
        Dim sTmp1 As DateTime = Now()

        '2019/12/02 1.6.1 -------------------------------------------
        Dim yy As Integer, mm As Integer, dd As Integer
        yy = sTmp1.Year
        mm = sTmp1.Month
        dd = sTmp1.Day

        ' The title is centered by starting it half its measured width left of the page's
        ' midpoint; for example a 1100-wide page and a 300-wide title start it at 550 - 150 = 400.
        Dim lineTitle As String = StartYear & "年" & StartMonth & "月度　介護売上集計表"
        sz = e.Graphics.MeasureString(lineTitle, Font16)
        e.Graphics.FillPath(sr, TextPath(e.Graphics, lineTitle, Font16, CType((e.PageBounds.Width / 2) - (sz.Width / 2), Single), e.PageBounds.Top + 40))

        ' The header date is the time of printing, not the period being summarized.
        Dim lineBuff2 As String = CStr(yy) & "年" & CStr(mm) & "月" & CStr(dd) & "日"
        sz = e.Graphics.MeasureString(lineBuff2, Font12)
        ' The date is right-aligned so that its right end sits 140 units inside the page's right
        ' edge.
        e.Graphics.FillPath(sr, TextPath(e.Graphics, lineBuff2, Font12, e.PageBounds.Width - sz.Width - 140, e.PageBounds.Top + 70))

        Dim lineNo As String = "ページ  " & Page & " / " & maxPage
        e.Graphics.FillPath(sr, TextPath(e.Graphics, lineNo, Font10, e.PageBounds.Width - 240, e.PageBounds.Height - 100))

        ' The counter moves on after each page and goes back to 1 after the last one; with 3 pages
        ' it runs 1, 2, 3 and then 1, so printing again from the preview numbers correctly.
        Page = Page + 1

        If Page > maxPage Then
            Page = 1
        End If

        ' Fonts and brush are created on every page, so they are disposed on every page.
        Font10.Dispose()
        Font12.Dispose()
        Font16.Dispose()
        sr.Dispose()

    End Sub

    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click

        ' Opens this form's own topic inside the help file set on HelpProvider1.
        System.Windows.Forms.Help.ShowHelp(New System.Windows.Forms.Control(), HelpProvider1.HelpNamespace, System.Windows.Forms.HelpNavigator.Topic, "html\Entry09.html")
    End Sub

    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click

        ' QuitFlag is set only after QuitSub has run, so any later call, such as the one from the
        ' Closed handler, returns at once.
        Call QuitSub()
        QuitFlag = True
    End Sub

    Private Sub Entry09_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        Call QuitSub()

    End Sub

    Private Sub QuitSub()

        '高速化対応-------------------------------------------
        If QuitFlag = True Then
            Exit Sub
        End If
        '----------------------------------------------------
        '各コントロールごとにDispose
        Call DataView1.Dispose()
        Call DataView2.Dispose()
        Call DataView3.Dispose()
        Call DataView4.Dispose()
        Call DataView5.Dispose()
        Call odaUser.Dispose()
        Call odaHelper.Dispose()
        Call odaHelperPlan.Dispose()
        Call odaHelperResult.Dispose()
        Call odaUserEntry.Dispose()
        Call odaAllowance.Dispose()

        ' Disposing the form also closes it.
        Call Me.Dispose()

    End Sub

    Private Sub MixedControl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton301.CheckedChanged, RadioButton302.CheckedChanged

        ' Both buttons share this handler, so the sort is worked out from RadioButton301 alone and
        ' not from the sender.
        If RadioButton301.Checked = True Then
            wNarabekaeSW = 0
        Else
            wNarabekaeSW = 1
        End If

        ' Only the sort of DataView4 changes here; the grid keeps its old order until SetGrid runs
        ' again.
        If wNarabekaeSW = 0 Then
            DataView4.Sort = "利用者名・カナ ASC"
            ' The button is already checked at this point, so setting it again does not raise the
            ' event a second time.
            RadioButton301.Checked = True
        Else
            DataView4.Sort = "利用者番号 ASC"
            RadioButton302.Checked = True
        End If
    End Sub

    Private Sub Combo201_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo201.SelectedIndexChanged

        ' A new month makes the shown grid stale, so the print button is turned off until the next
        ' build.
        NowMonth = Combo201.Value
        StartMonth = NowMonth

        ' Uses the new month with the unchanged year and StartDay.
        Call GetDayMax(StartYear, StartMonth, StartDay)        '台帳最大日数取得

        Button102.Enabled = False

    End Sub

    Private Sub Combo201_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Combo201.KeyPress

        Dim CtlValueM As Integer

        Select Case e.KeyChar
            Case ChrW(Keys.Enter)
                CtlValueM = Combo201.Value

                ' Only months 1 to 12 are accepted on Enter; anything else puts back the last
                ' valid month.
                If CtlValueM > 0 And CtlValueM < 13 Then
                    NowMonth = Combo201.Value
                    StartMonth = NowMonth

                    Call GetDayMax(StartYear, StartMonth, StartDay)        '台帳最大日数取得

                    Button102.Enabled = False
                Else
                    Combo201.Value = NowMonth
                End If
        End Select

    End Sub

    '******************************************************************************
    '処理概要   : 集計表作成
    '入    力   : 
    '出    力   : 
    '処 理 説 明 : 
    '******************************************************************************
    Private Sub SetGrid()

        ' Clock times stored as hhmm integers, for example 1430 for 14:30; null times are read as
        ' 0.
        Dim StartTime As Integer, EndTime As Integer


        Dim Wariai As Single
        Dim sTmp1 As String
        Dim dr As DataRow
        Dim jtype As Integer
        Dim yotei As Integer, Suuryou As Integer

        '2018/01/10 11訂正 -------------------------------------------

        Dim Riyousha As Integer        '利用者番号

        Dim Helper As Integer          'ヘルパー員
        Dim Kubun As Integer           '間接か訪問介護か
        Dim Hindo As Integer           '頻度

        Dim Zaihou As Integer          '予定でなく実績をとるか否か

        Dim SFlag As Integer           '従業員のRow見つかれば０を返す

        Dim Code As Integer            '介護種類 1:身体介護 | 2:家事援助 | 3:通院等介助A(移動介助) | 4:外出介助 |
        '5:通院等介助B(待機) | 6:居宅療養管理指導   7:身体、家事援助連続 8:泊まり

        Dim Tannisuu As Integer        '単位数
        Dim Ryoukin As Long            '原価
        Dim Jikan As Long              '　取れた時間（分）

        Dim TimeW As Integer           '時間を求めるための作業変数
        Dim TimeW2 As Integer
        Dim Hh As Integer
        Dim Mm As Integer
        Dim Hh2 As Integer
        Dim Mm2 As Integer

        Dim Hmobile As Integer         '2008/06/07

        ' Three-by-six table taken from one helper's record and handed to CheckTimeRange; it is
        ' all zeros when no helper is found.
        Dim wToday(2, 5) As Long

        ' Setting MaxRows to 0 clears the previous build, and redrawing stays off until the sheet
        ' is full.
        Sheet1.RowHeaders.Visible = False                         '行見出しをなくし列先頭にする
        Sheet1.MaxRows = 0
        Sheet1.Redraw = False

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor    '砂時計

        MaxMrow = 0
        ' One sheet row per user in DataView4, in that view's current sort order.
        MaxMrow = DataView4.Count

        If MaxMrow > 0 Then

            Sheet1.MaxRows = MaxMrow

            Dim count1 As Integer = 0
            ProgressBar1.Minimum = 0
            ProgressBar1.Maximum = MaxMrow
            ProgressBar1.Step = 1
            ProgressBar1.Value = count1
            ProgressBar1.Visible = True
            ' For each user the planned rows are totalled first, then the actual rows, and then
            ' the user's sheet row is written.
            For j = 0 To MaxMrow - 1

                ' A null user number becomes 0, which then matches no plan or actual rows.
                If IsDBNull(DataView4(j).Item("利用者番号")) Then               '予定データの検索（日付順）
                    Riyousha = 0
                Else
                    Riyousha = DataView4(j).Item("利用者番号")
                End If

                ' The rate is stored as a percent. A null or 0 rate gives a fraction of 1.0, so
                ' the units are not scaled and a division by zero is avoided; for example a rate
                ' of 20 gives 0.2.
                If IsDBNull(DataView4(j).Item("本人負担率")) OrElse DataView4(j).Item("本人負担率") = 0 Then
                    Wariai = 1.0
                Else
                    Wariai = DataView4(j).Item("本人負担率") * 0.01
                End If
                Call SetSheetAttr(j, Riyousha)                           '列の書式設定

                ' Only slots 0 and 1 are reset, which are the planned and actual totals for this
                ' user.
                For i = 0 To 1
                    Uriage(i) = 0
                    Shiharai(i) = 0
                    Sorieki(i) = 0
                Next
                ' The filter is built from plain numbers, so no quoting is needed; it keeps this
                ' user's rows for the chosen year and month.
                sTmp1 = "年 = " & StartYear & " And 月 = " & StartMonth & " And 利用者番号 = " & Riyousha
                DataView1.RowFilter = sTmp1                               '予定ビューをセット
                DataView1.Sort = "番号 ASC"

                ' With no planned rows for the user, the plan totals stay at 0.
                Dim l As Integer = DataView1.Count


                If l > 0 Then

                    For i = 0 To l - 1

                        ' Every null field in the row is read as 0 and does not raise an error.
                        If IsDBNull(DataView1(i).Item("番号")) Then        '利用者入力ファイル
                            Hmobile = 0
                        Else
                            Hmobile = DataView1(i).Item("番号")
                        End If

                        If IsDBNull(DataView1(i).Item("ヘルパー員番号")) Then            '利用者入力ファイルから仮にセットしてあったヘルパー員番号を
                            Helper = 0
                        Else
                            Helper = DataView1(i).Item("ヘルパー員番号")              ''取り出しておく
                        End If

                        If IsDBNull(DataView1(i).Item("種類")) Then     '訪介護か体護か間接かを取り出しておく
                            Kubun = 0
                        Else
                            Kubun = DataView1(i).Item("種類")                        '$NO.18                            
                        End If

                        If IsDBNull(DataView1(i).Item("項目")) Then               '頻度を取り出しておく
                            Hindo = 0
                        Else
                            Hindo = DataView1(i).Item("項目")                        '$NO.18
                        End If

                        If IsDBNull(DataView1(i).Item("開始時間")) Then        '利用者入力ファイル
                            StartTime = 0
                        Else
                            StartTime = DataView1(i).Item("開始時間")
                        End If
                        If IsDBNull(DataView1(i).Item("終了時間")) Then        '利用者入力ファイル
                            EndTime = 0
                        Else
                            EndTime = DataView1(i).Item("終了時間")
                        End If

                        If IsDBNull(DataView1(i).Item("予定")) Then
                            yotei = 0
                        Else
                            yotei = DataView1(i).Item("予定")
                        End If
                        ' The units are looked up through DataView3 by year, month, user and the
                        ' row's number; only the first match is used, and a missing match gives 0
                        ' units.
                        sTmp1 = "年 = " & StartYear & " And 月 = " & StartMonth & " And 利用者番号 = " & Riyousha &
                                " And 番号 = " & Hmobile
                        DataView3.RowFilter = sTmp1
                        SFlag = DataView3.Count

                        If SFlag > 0 Then
                            If IsDBNull(DataView3(0).Item("単位数")) Then
                                Tannisuu = 0
                            Else
                                Tannisuu = DataView3(0).Item("単位数")
                            End If
                        Else
                            Tannisuu = 0
                        End If

                        ' Maps the row's kind and item pair to a care-type code, and 0 when no
                        ' mapping row exists.
                        sTmp1 = "種類 = " & Kubun & " And 項目 = " & Hindo
                        DataView5.RowFilter = sTmp1
                        SFlag = DataView5.Count

                        If SFlag > 0 Then
                            If IsDBNull(DataView5(0).Item("介護種類")) Then
                                Code = 0
                            Else
                                Code = DataView5(0).Item("介護種類")
                            End If
                        Else
                            Code = 0
                        End If

                        ' Units are grossed up by the co-payment fraction. For example, 単位数 100 at
                        ' 本人負担率 10 gives 100 / 0.1 = 1000. With no rate or 0 the fraction is 1.0 and
                        ' the units pass through unchanged. CInt rounds the quotient to a whole
                        ' number.
                        Suuryou = CInt(Tannisuu / Wariai)                    'ヘルパー員給与計算用に
                        ' Sales grow by the scaled units times the planned count; for example 1000
                        ' units with a count of 2 add 2000 to Uriage(0).
                        Uriage(0) += Suuryou * yotei

                        ' The helper table is cleared for every row, so a row with no helper, or
                        ' with an unknown one, sends zeros.
                        For jj = 0 To 2
                            For k = 0 To 5
                                wToday(jj, k) = 0
                            Next
                        Next
                        If Helper <> 0 Then
                            ' The helper is looked up by primary key in the helper table loaded at
                            ' form load.
                            dr = Me.dsHelper.ヘルパー.Rows.Find(Helper)
                            If Not dr Is Nothing Then
                                If IsDBNull(dr("勤務形態")) Then           '管理者が計算の時（2)
                                    jtype = 0
                                Else
                                    jtype = dr("勤務形態")

                                    ' Employment types 1 and 2 become 1, and every other type
                                    ' becomes 0, before CheckTimeRange receives the value.
                                    If jtype > 0 And jtype < 3 Then
                                        jtype = 1
                                    Else
                                        jtype = 0
                                    End If
                                End If

                                ' Columns 14 to 31 are 18 values that fill the three-by-six table
                                ' column by column with the rows reversed: offset o = i1 - 14 goes
                                ' to row 2 - (o Mod 3) and column o \ 3. So column 14 goes to
                                ' (2,0), 16 to (0,0), 17 to (2,1) and 31 to (0,5).
                                For i1 = 14 To 31                        '　--ヘルパーの給料表の１行をRecord Arrayにコピー訂正
                                    If IsDBNull(dr(i1)) Then
                                        Jikan = 0
                                    Else
                                        Jikan = dr(i1)
                                    End If
                                    wToday((2 - ((i1 - 14) Mod 3)), ((i1 - 14) \ 3)) = Jikan
                                Next i1                                  '　--ヘルパーの給料表の１行をRecord Arrayにコピー訂正

                            End If
                        End If

                        '$NO.18
                        Hh = StartTime \ 100
                        ' Splitting into hours and minutes and joining them again returns the same
                        ' hhmm value for times that are not negative; for example 1430 gives Hh 14
                        ' and Mm 30, and then TimeW 1430.
                        Mm = StartTime - (Hh * 100)                              '８／５追加
                        TimeW = Hh * 100 + Mm
                        '$NO.18

                        Hh2 = EndTime \ 100
                        Mm2 = EndTime - (Hh2 * 100)
                        TimeW2 = Hh2 * 100 + Mm2

                        ' The pay amount is computed from the planned count, scaled units, start
                        ' and end times, employment type, care type and the helper's table, and it
                        ' is added to the plan total Shiharai(0).
                        Ryoukin = CheckTimeRange(yotei, Suuryou, TimeW, TimeW2, jtype, Code, wToday)

                        Shiharai(0) += Ryoukin

                    Next
                End If

                '実績
                'ヘルパー員給与算出用（実績） ( 1 )-------------------------------------------------------

                sTmp1 = "年 = " & StartYear & " And 月 = " & StartMonth & " And 利用者番号 = " & Riyousha
                ' The same steps are repeated for actual rows, with the 実績 count in place of the
                ' plan count and the results going to slot 1.
                DataView2.RowFilter = sTmp1                               '予定ビューをセット
                DataView2.Sort = "番号 ASC"

                Dim m As Integer = DataView2.Count


                If m > 0 Then

                    For i = 0 To m - 1

                        If IsDBNull(DataView2(i).Item("番号")) Then        '利用者入力ファイル
                            Hmobile = 0
                        Else
                            Hmobile = DataView2(i).Item("番号")
                        End If

                        If IsDBNull(DataView2(i).Item("ヘルパー員番号")) Then            '利用者入力ファイルから仮にセットしてあったヘルパー員番号を
                            Helper = 0
                        Else
                            Helper = DataView2(i).Item("ヘルパー員番号")              ''取り出しておく
                        End If

                        If IsDBNull(DataView2(i).Item("種類")) Then     '訪介護か体護か間接かを取り出しておく
                            Kubun = 0
                        Else
                            Kubun = DataView2(i).Item("種類")                        '$NO.18
                        End If

                        If IsDBNull(DataView2(i).Item("項目")) Then               '頻度を取り出しておく
                            Hindo = 0
                        Else
                            Hindo = DataView2(i).Item("項目")                        '$NO.18
                        End If

                        If IsDBNull(DataView2(i).Item("開始時間")) Then        '利用者入力ファイル
                            StartTime = 0
                        Else
                            StartTime = DataView2(i).Item("開始時間")
                        End If

                        If IsDBNull(DataView2(i).Item("終了時間")) Then        '利用者入力ファイル
                            EndTime = 0
                        Else
                            EndTime = DataView2(i).Item("終了時間")
                        End If

                        If IsDBNull(DataView2(i).Item("実績")) Then
                            Zaihou = 0
                        Else
                            Zaihou = DataView2(i).Item("実績")
                        End If
                        '予定データ用
                        sTmp1 = "年 = " & StartYear & " And 月 = " & StartMonth & " And 利用者番号 = " & Riyousha &
                                " And 番号 = " & Hmobile
                        ' Units for actual rows still come from DataView3, which uses the same key
                        ' as in the planned pass.
                        DataView3.RowFilter = sTmp1
                        SFlag = DataView3.Count

                        If SFlag > 0 Then
                            If IsDBNull(DataView3(0).Item("単位数")) Then
                                Tannisuu = 0
                            Else
                                Tannisuu = DataView3(0).Item("単位数")
                            End If
                        Else
                            Tannisuu = 0
                        End If

                        sTmp1 = "種類 = " & Kubun & " And 項目 = " & Hindo
                        DataView5.RowFilter = sTmp1
                        SFlag = DataView5.Count

                        If SFlag > 0 Then
                            If IsDBNull(DataView5(0).Item("介護種類")) Then
                                Code = 0
                            Else
                                Code = DataView5(0).Item("介護種類")
                            End If
                        Else
                            Code = 0
                        End If
                        Suuryou = CInt(Tannisuu / Wariai)                    'ヘルパー員給与計算用に
                        ' Actual sales are the scaled units times the actual count; for example
                        ' 1000 units with a count of 3 add 3000 to Uriage(1).
                        Uriage(1) += Suuryou * Zaihou

                        For jj = 0 To 2
                            For k = 0 To 5
                                wToday(jj, k) = 0
                            Next
                        Next
                        If Helper <> 0 Then
                            dr = Me.dsHelper.ヘルパー.Rows.Find(Helper)
                            If Not dr Is Nothing Then
                                If IsDBNull(dr("勤務形態")) Then           '管理者が計算の時（2)
                                    jtype = 0
                                Else
                                    jtype = dr("勤務形態")

                                    If jtype > 0 And jtype < 3 Then
                                        jtype = 1
                                    Else
                                        jtype = 0
                                    End If
                                End If

                                For i1 = 14 To 31                        '　--ヘルパーの給料表の１行をRecord Arrayにコピー訂正
                                    If IsDBNull(dr(i1)) Then
                                        Jikan = 0
                                    Else
                                        Jikan = dr(i1)
                                    End If
                                    wToday((2 - ((i1 - 14) Mod 3)), ((i1 - 14) \ 3)) = Jikan
                                Next i1                                  '　--ヘルパーの給料表の１行をRecord Arrayにコピー訂正

                            End If
                        End If

                        '$NO.18
                        Hh = StartTime \ 100
                        Mm = StartTime - (Hh * 100)
                        TimeW = Hh * 100 + Mm
                        '$NO.18

                        Hh2 = EndTime \ 100
                        Mm2 = EndTime - (Hh2 * 100)
                        TimeW2 = Hh2 * 100 + Mm2

                        ' Receives the actual count; the result adds to the actual pay total
                        ' Shiharai(1).
                        Ryoukin = CheckTimeRange(Zaihou, Suuryou, TimeW, TimeW2, jtype, Code, wToday)

                        Shiharai(1) += Ryoukin
                    Next
                End If

                ' Writes user j's row from the planned and actual totals gathered above.
                Call SetCellData(j)                                      '各行のセル集計

                count1 = count1 + 1
                ProgressBar1.Value = count1
            Next

            ' After the last user, the final row index is passed again and then the total line is
            ' written.
            Call SetCellData(MaxMrow - 1)                                '最終合計行出力
            Call SetTotalData()
            ProgressBar1.Visible = False
        Else
            ' With no users the sheet is left empty and no totals are written.
            Sheet1.MaxRows = MaxMrow
        End If


        ' Printing is enabled only when rows exist and the form is not in view mode.
        If MaxMrow = 0 Then
            Button102.Enabled = False
        Else
            If RunMode <> -1 Then
                Button102.Enabled = True
            End If
        End If

        ' WorkBook1 becomes visible here, which lets Button102 go past its first check.
        WorkBook1.Visible = True

        Sheet1.Redraw = True

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default      '元に戻す


    End Sub

End Class
