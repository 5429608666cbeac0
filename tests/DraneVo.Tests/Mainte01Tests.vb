''' <summary>
''' The client master 利用者 (Mainte01): each job through the form's own buttons, lists and
''' pickers, with the rows it saves read back from DATA/DraneVo.mdb.
''' </summary>
Public Class Mainte01Tests
    Inherits ProgramTest
    Implements IDisposable

    ''' <summary>
    ''' The screen under test. Field, the Dialogs timer and Dispose all act on it.
    ''' </summary>
    Private f As Mainte01
    ' Answers the dialogs other than message boxes: the search InputBox, the file dialog and
    ' the print preview.
    Private WithEvents Dialogs As New Timer With {.Interval = 30}
    ''' <summary>
    ''' Typed into any visible form whose title ends in 名検索, which is then closed with OK.
    ''' </summary>
    Private SearchText As String
    ''' <summary>
    ''' Cleared once entered, so the file dialog is answered only once per setting.
    ''' </summary>
    Private ImportFile As String
    ''' <summary>
    ''' Ticks counted while the preview is visible.
    ''' </summary>
    Private PreviewTicks As Integer
    ''' <summary>
    ''' One entry per printed page, filled by the PrintPage handler of the print test.
    ''' </summary>
    Private ReadOnly Pages As New List(Of String)

    Public Sub New()
        ' The timer ticks only while messages are pumped or a modal loop runs, which is when its
        ' dialogs are open.
        Dialogs.Start()
    End Sub

    Public Shadows Sub Dispose() Implements IDisposable.Dispose
        Dialogs.Dispose()
        ' RunMode is shared, and one test sets it to -1.
        RunMode = 0
        ' A form left open closes without its save question.
        If f IsNot Nothing Then Field("QuitFlag", True)
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Reads a private instance field of Mainte01 by reflection. Given a value, it sets the field
    ''' first, so passing Nothing only reads.
    ''' </summary>
    Private Function Field(ByVal name As String, Optional ByVal value As Object = Nothing) As Object
        Dim fi As Reflection.FieldInfo = GetType(Mainte01).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If value IsNot Nothing Then fi.SetValue(f, value)
        Return fi.GetValue(f)
    End Function

    Private Sub Dialogs_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Dialogs.Tick
        For Each d As Form In Application.OpenForms
            If d.Visible AndAlso d.Text.EndsWith("名検索") Then
                d.Controls.OfType(Of TextBox)().First().Text = SearchText
                d.DialogResult = DialogResult.OK
                Exit Sub
            End If
        Next
        ' The checks below need the screen.
        If f Is Nothing OrElse f.IsDisposed Then Exit Sub
        ' The preview draws its pages when it first paints; it closes once they are there.
        If f.PrintPreviewDialog1.Visible Then
            ' At 30 ms a tick, 100 ticks give about three seconds before the preview closes
            ' without pages.
            PreviewTicks += 1
            If Pages.Count > 0 OrElse PreviewTicks > 100 Then f.PrintPreviewDialog1.Close()
        End If
        ' The dialog's private name box and open button are reached by reflection to choose
        ' ImportFile.
        Dim box As ComboBox = CType(GetType(FileDialog).GetField("fileNameComboBox", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f.OpenFileDialog1), ComboBox)
        If ImportFile IsNot Nothing AndAlso box.FindForm() IsNot Nothing AndAlso box.FindForm().Visible Then
            box.Text = ImportFile
            ImportFile = Nothing
            CType(GetType(FileDialog).GetField("openSaveButton", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f.OpenFileDialog1), Button).PerformClick()
        End If
    End Sub

    Private Sub Open()
        f = New Mainte01
        f.Show()
        ' Pumping lets the screen's load and first paint finish before any check.
        Pump()
    End Sub

    ' Picks a combo item, also the one the record shown before had: 新規 clears the choices.
    Private Shared Sub Pick(ByVal c As ComboBox, ByVal index As Integer)
        c.SelectedIndex = index
    End Sub

    Private Sub PickDate(ByVal button As Button, ByVal d As Date)
        button.PerformClick()
        f.Calendar201.SetDate(d)
        ' DateSelected is raised by hand, because SetDate does not raise it.
        Raise(f.Calendar201, "OnDateSelected", New DateRangeEventArgs(d, d))
    End Sub

    ''' <summary>
    ''' Adds a client through 新規, the postal lookup, the insurer list, the calendar and the
    ''' combos, and saves it with 保存. Every required and recommended field is filled.
    ''' </summary>
    Private Sub AddClient(ByVal kanji As String, ByVal kana As String, ByVal zip As String, ByVal insurer As Integer, ByVal level As Integer, ByVal status As Integer, Optional ByVal number As Integer = 0)
        ' 新規; a number of 0 keeps the number the screen made.
        f.Button105.PerformClick()
        If number > 0 Then f.Number101.Value = number
        f.Edit102.Text = kanji
        f.Edit103.Text = kana
        f.Mask104.Value = zip
        ' Leaving the postal field runs the lookup: 1000001 saves as 100-0001 with the address
        ' 東京都千代田区千代田.
        Raise(f.Mask104, "OnLeave", EventArgs.Empty)
        f.Edit107.Text = "03-1234-5678"
        f.Edit108.Text = "090-1111-2222"
        Pick(f.ComboBox112, 1)
        f.Mask113.Value = "19400315"
        Pick(f.ComboBox116, 0)
        f.Number117.Value = 10
        f.ButtonDown2.PerformClick()
        ' Insurer index 1 saves 131029 中央区, and index 2 saves 131045 新宿区.
        f.ListBox301.SelectedIndex = insurer
        f.Edit120.Text = "0000012345"
        PickDate(f.ButtonDown3, #4/1/2026#)
        PickDate(f.ButtonDown4, #3/31/2027#)
        ' Each combo saves its index plus one: level 2 saves 3, and status 3, blank on screen,
        ' saves 4.
        Pick(f.ComboBox126, level)
        Pick(f.ComboBox127, status)
        PickDate(f.ButtonDown6, #4/1/2026#)
        ' 保存 shows データベースを更新します。 once per save.
        f.Button106.PerformClick()
        Pump()
    End Sub

    ' Three clients, in kana order 佐藤 (2, 入院), 鈴木 (3, 停止), 山田 (1, blank status: 4), on
    ' the screen opened anew.
    Private Sub Seed()
        Open()
        AddClient("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ", "1000001", 1, 2, 3)
        AddClient("佐藤花子", "ｻﾄｳﾊﾅｺ", "1600022", 2, 4, 0)
        AddClient("鈴木一郎", "ｽｽﾞｷｲﾁﾛｳ", "1040061", 1, 0, 2)
        f.Close()
        ' Reopening reloads the list from the database, and clearing Messages leaves each test
        ' only its own.
        Open()
        Messages.Clear()
    End Sub

    <Fact>
    Public Sub TwoClientsAreNumberedFilledFromTheListsAndSaved()
        Open()
        AddClient("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ", "1000001", 1, 2, 0)
        AddClient("佐藤花子", "ｻﾄｳﾊﾅｺ", "1600022", 2, 4, 3)
        Assert.Equal(New String() {"データベースを更新します。", "データベースを更新します。"}, Messages.ToArray())
        ' The saved client stays on the screen, where the kana order has put it.
        Assert.Equal("佐藤花子 要介護３ 5", f.Edit102.Text & " " & f.ComboBox126.Text & " " & f.LabelKaigo.Text)
        ' The address from the postal code, the insurer picked from the list with 支給限度基準 the
        ' rate of the care level × 0.1, the months from the calendar, the combos' codes.
        Assert.Equal(New String() {
            "1|山田太郎|ﾔﾏﾀﾞﾀﾛｳ|100-0001|東京都千代田区千代田|2|1940/03/15|1|10|131029|中央区|0000012345|16765|2026/04|2027/03|3|1",
            "2|佐藤花子|ｻﾄｳﾊﾅｺ|160-0022|東京都新宿区新宿|2|1940/03/15|1|10|131045|新宿区|0000012345|27048|2026/04|2027/03|5|4"},
            Rows("SELECT 利用者番号, [利用者名・漢字], [利用者名・カナ], 郵便番号, 住所１, 性別, 生年月日, 保険種類, 本人負担率, 保険者番号, 保険者名, 被保険者番号, 支給限度基準, 開始年月, 終了年月, 要介護状態, サービス状況 FROM 利用者 ORDER BY 1"))
        ' A birth date from the calendar shows the era year and the age, one less before the birthday.
        PickDate(f.ButtonDown1, Today.AddYears(-80).AddDays(1))
        ' Tomorrow's date 80 years back puts the 80th birthday tomorrow, so the age is still 79.
        Assert.EndsWith("  79歳", f.LabelWareki.Text)
    End Sub

    <Fact>
    Public Sub MenuOpensTheScreenWithItsListAndTheFirstClient()
        Seed()
        f.Close()
        Pump()
        Dim menu As New MainMenu
        menu.Show()
        menu.Controls.OfType(Of Button)().First(Function(b) b.Text = "利用者").PerformClick()
        Pump()
        f = Application.OpenForms.OfType(Of Mainte01)().Single()
        ' fg101 is read as a DataGridView; the three seeded clients are listed.
        Assert.Equal(3, DirectCast(f.fg101, DataGridView).RowCount)
        Assert.Equal(New String() {"佐藤花子", "男", "一般", "要介護３", "入院"}, New String() {f.Edit102.Text, f.ComboBox112.Text, f.ComboBox116.Text, f.ComboBox126.Text, f.ComboBox127.Text})
        ' Filling the insurer list leaves the clients' insurers as they are.
        Assert.Equal("中央区", f.dsUser.利用者.Rows.Find(1)("保険者名"))
    End Sub

    <Fact>
    Public Sub MakeNumberTakesTheMaximumPlusOneOrTheFirstGapByAddRule()
        Open()
        f.Button105.PerformClick()
        ' On an empty table, 新規 gives 1, and Button108 drops that new record.
        Assert.Equal(1D, f.Number101.Value)
        f.Button108.PerformClick()
        AddClient("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ", "1000001", 1, 2, 0)
        AddClient("佐藤花子", "ｻﾄｳﾊﾅｺ", "1600022", 2, 4, 0)
        ' Number 4 is given by hand, leaving the numbers 1, 2 and 4 with a gap at 3.
        AddClient("鈴木一郎", "ｽｽﾞｷｲﾁﾛｳ", "1040061", 1, 0, 2, 4)
        AddRule = 0
        f.Button105.PerformClick()
        ' With AddRule 0, the number is the maximum plus one: 4 + 1 = 5.
        Assert.Equal(5D, f.Number101.Value)
        f.Button108.PerformClick()
        AddRule = 1
        f.Button105.PerformClick()
        ' With AddRule 1, the first gap, 3, is taken.
        Assert.Equal(3D, f.Number101.Value)
    End Sub

    <Fact>
    Public Sub BrowsingMovesByOneByTenByWheelAndByGridClick()
        Seed()
        Dim shown As New List(Of String)
        Dim look As Action = Sub() shown.Add(f.Edit102.Text & " " & f.ComboBox127.Text)
        look()
        ' Button101 and Button102 move back and on by one, and Button103 and Button104 by ten,
        ' stopping at the ends. From 鈴木, the second of three, ten on would be the 12th, so it
        ' stops at the third, 山田.
        f.Button102.PerformClick() : look()
        f.Button104.PerformClick() : look()
        f.Button103.PerformClick() : look()
        ' A wheel delta of 120 moves one on.
        Raise(f, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 120)) : look()
        f.fg101.CurrentCell = DirectCast(f.fg101, DataGridView).Rows(2).Cells(1)
        Raise(f.fg101, "OnClick", EventArgs.Empty) : look()
        f.Button101.PerformClick() : look()
        Assert.Equal(New String() {"佐藤花子 入院", "鈴木一郎 停止", "山田太郎 ", "佐藤花子 入院", "鈴木一郎 停止", "山田太郎 ", "鈴木一郎 停止"}, shown.ToArray())
        ' Browsing changes nothing, so closing asks nothing.
        f.Close()
        Pump()
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ListSortsByKanaOrNumberAndFiltersByServiceStatus()
        Seed()
        Dim numbers As Func(Of String) = Function() String.Join(",", Enumerable.Range(0, f.DataView101.Count).Select(Function(i) CStr(f.DataView101(i)("利用者番号"))))
        ' RadioButton302 orders by number, and RadioButton301 by kana.
        f.RadioButton302.Checked = True
        Assert.Equal("1,2,3", numbers())
        f.RadioButton301.Checked = True
        Assert.Equal("2,3,1", numbers())
        ' Button111 shows the status list. Index 4 keeps only client 3, in red; index 1 keeps only
        ' client 1, which is then shown; index 0 lifts the filter.
        f.Button111.PerformClick()
        f.ListBox302.SelectedIndex = 4
        Assert.Equal("3", numbers())
        Assert.Equal(Drawing.Color.Red, DirectCast(f.fg101, DataGridView).Rows(0).DefaultCellStyle.ForeColor)
        f.ListBox302.SelectedIndex = 1
        Assert.Equal("1", numbers())
        Assert.Equal("山田太郎", f.Edit102.Text)
        f.ListBox302.SelectedIndex = 0
        Assert.Equal("2,3,1", numbers())
    End Sub

    <Fact>
    Public Sub AFilterLeavingFewerClientsThanTheShownPlaceShowsItsFirst()
        Seed()
        ' At the third place, a filter leaving one client cannot keep that place, so its first
        ' client is shown.
        f.Button104.PerformClick()
        f.ListBox302.SelectedIndex = 4
        Assert.Equal("鈴木一郎 停止", f.Edit102.Text & " " & f.ComboBox127.Text)
    End Sub

    <Fact>
    Public Sub TheShownClientStaysShownWithAllItsFieldsAfterASortOrASave()
        Seed()
        f.Button102.PerformClick()
        f.RadioButton302.Checked = True
        ' In number order, 鈴木 is row index 2, and that row stays selected.
        Assert.Equal("鈴木一郎 停止 要支援１ True", f.Edit102.Text & " " & f.ComboBox127.Text & " " & f.ComboBox126.Text & " " & DirectCast(f.fg101, DataGridView).Rows(2).Selected)
        ' A new client saved moves to its kana place; 削除 then takes that one.
        f.RadioButton301.Checked = True
        ' 青木 comes first in kana order, is shown after the save, and is the one deleted, leaving
        ' numbers 1 to 3.
        AddClient("青木次郎", "ｱｵｷｼﾞﾛｳ", "1000001", 1, 2, 0)
        ' The OK is set in advance for the delete question.
        Answer(DialogResult.OK)
        f.Button107.PerformClick()
        Assert.Equal(New String() {"1", "2", "3"}, f.dsUser.利用者.Select("", "利用者番号").Select(Function(r) CStr(r("利用者番号"))).ToArray())
    End Sub

    <Fact>
    Public Sub SearchFindsAClientByPartOfTheKanjiOrKanaName()
        Seed()
        SearchText = "田太"
        ' Button112 searches the kanji name and Button113 the kana name; a search with no match
        ' keeps the client shown.
        f.Button112.PerformClick()
        Assert.Equal("山田太郎", f.Edit102.Text)
        SearchText = "ｽｽﾞ"
        f.Button113.PerformClick()
        Assert.Equal("鈴木一郎", f.Edit102.Text)
        SearchText = "該当なし"
        f.Button112.PerformClick()
        Assert.Equal("鈴木一郎", f.Edit102.Text)
    End Sub

    <Fact>
    Public Sub AChangeIsSavedWithTheSaveButton()
        Seed()
        f.Edit106.Text = "2-2-3"
        f.Button106.PerformClick()
        ' The shown client is 佐藤花子, number 2, the first in kana order.
        Assert.Equal(New String() {"2-2-3"}, Rows("SELECT 住所２ FROM 利用者 WHERE 利用者番号 = 2"))
    End Sub

    <Fact>
    Public Sub UndoDropsTheNewClientAndLeavesTheShownOneAsItWas()
        Seed()
        ' Index 2 leaves only 佐藤花子. The new record and its undo keep that view, and 佐藤花子's status
        ' stays 1 in the table.
        f.ListBox302.SelectedIndex = 2
        f.Button105.PerformClick()
        f.Edit102.Text = "取消テスト"
        f.Button108.PerformClick()
        Assert.Equal(1, f.DataView101.Count)
        Assert.Equal("佐藤花子 入院", f.Edit102.Text & " " & f.ComboBox127.Text)
        Assert.Equal(New Object() {3, 1S}, New Object() {f.dsUser.利用者.Rows.Count, f.dsUser.利用者.Rows.Find(2)("サービス状況")})
    End Sub

    <Fact>
    Public Sub ADeletedClientLeavesTheDatabaseOnSave()
        Seed()
        ' 削除 drops 佐藤花子 from the view at once, but the database changes only on 保存.
        f.Button107.PerformClick()
        Assert.Equal(2, f.DataView101.Count)
        Assert.Equal(New String() {"3"}, Rows("SELECT COUNT(*) FROM 利用者"))
        f.Button106.PerformClick()
        Assert.Equal(New String() {"1", "3"}, Rows("SELECT 利用者番号 FROM 利用者 ORDER BY 1"))
        Assert.Equal(New String() {"表示中のデータを削除します。", "データベースを更新します。"}, Messages.ToArray())
    End Sub

    <Fact>
    Public Sub MissingRequiredFieldsAreMarkedAndBlockSaveAndMovesMissingRecommendedOnesAsk()
        Seed()
        ' An empty required 被保険者番号 turns MistyRose. 保存 and moving are both refused with one
        ' message each, and the database keeps the old number.
        f.Edit120.Text = ""
        Assert.Equal(Drawing.Color.MistyRose, f.Edit120.BackColor)
        f.Button106.PerformClick()
        f.Button102.PerformClick()
        Assert.Equal(Enumerable.Repeat("データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）", 2), Messages)
        Assert.Equal("佐藤花子", f.Edit102.Text)
        Assert.Equal(New String() {"0000012345"}, Rows("SELECT 被保険者番号 FROM 利用者 WHERE 利用者番号 = 2"))
        f.Edit120.Text = "0000012345"
        ' An empty recommended phone turns LightCyan. Moving asks first: No stays on the client
        ' and Yes moves on.
        f.Edit107.Text = ""
        Assert.Equal(Drawing.Color.LightCyan, f.Edit107.BackColor)
        Messages.Clear()
        Answer(DialogResult.No)
        f.Button102.PerformClick()
        Assert.Equal("佐藤花子", f.Edit102.Text)
        Answer(DialogResult.Yes)
        f.Button102.PerformClick()
        Assert.Equal("鈴木一郎", f.Edit102.Text)
        Assert.Equal(Enumerable.Repeat("入力推奨項目が記入されていませんが無視しますか？（＊印の部分）", 2), Messages)
    End Sub

    <Fact>
    Public Sub ACommaTextFileOf25FieldsARecordIsImportedAndSaved()
        Open()
        ImportFile = Path.Combine(Folder, "bad.txt")
        ' A line of two fields cannot be read, so the import stops with a message and loads
        ' nothing.
        File.WriteAllText(ImportFile, "番号,""名前""" & vbCrLf)
        f.Button116.PerformClick()
        Assert.Equal(New String() {"データに問題があり変換ができません！！"}, Messages.ToArray())
        Assert.Equal(0, f.DataView101.Count)

        Messages.Clear()
        ImportFile = Path.Combine(Folder, "users.txt")
        File.WriteAllText(ImportFile, "3,""鈴木一郎"",""ｽｽﾞｷｲﾁﾛｳ"",""104-0061"",""東京都中央区銀座"",""3-3-3"",""03-1111-3333"",""090-3333-4444"",""鈴木次郎"","""","""",2,""1935/07/07"",1,10,""131029"",""中央区"",""0000033333"",16765,""2026/04"",""2027/03"",3,1,""2026/04/01"",1" & vbCrLf &
            "4,""田中良子"",""ﾀﾅｶﾖｼｺ"",""100-0005"",""東京都千代田区丸の内"",""4-4"",""03-4444-5555"","""","""","""","""",x,""1950/01/20"",3,20,""131011"",""千代田区"",""0000044444"",10531,""2026/05"",""2027/04"",2,3,""2026/05/01"",0" & vbCrLf)
        f.Button116.PerformClick()
        Assert.Equal(2, f.DataView101.Count)
        f.Button106.PerformClick()
        ' 保存 asks once about recommended fields, which the imported records leave empty.
        Assert.Equal(New String() {"データ変換が完了しました。", "入力推奨項目が記入されていませんが無視しますか？（＊印の部分）", "データベースを更新します。"}, Messages.ToArray())
        ' The 25 fields fill the columns in order, without 負担者番号, 受給者番号, 生活保護介護券; a sex
        ' that is no number is read as 0.
        Assert.Equal(New String() {
            "3|鈴木一郎|ｽｽﾞｷｲﾁﾛｳ|104-0061|東京都中央区銀座|3-3-3|03-1111-3333|090-3333-4444|鈴木次郎|||2|1935/07/07|1|10|131029|中央区|0000033333|16765|2026/04|2027/03|3|1|2026/04/01||||1",
            "4|田中良子|ﾀﾅｶﾖｼｺ|100-0005|東京都千代田区丸の内|4-4|03-4444-5555|||||0|1950/01/20|3|20|131011|千代田区|0000044444|10531|2026/05|2027/04|2|3|2026/05/01||||0"},
            Rows("SELECT * FROM 利用者 ORDER BY 1"))
        ' 削除 takes the client shown, the last one read.
        f.Button107.PerformClick()
        ' With 田中良子 gone, 鈴木一郎 is shown.
        Assert.Equal("鈴木一郎", f.Edit102.Text)
    End Sub

    <Fact>
    Public Sub PreviewPrintsOneClientAPageWithTheOffsetsSavedOnQuit()
        Seed()
        CurrentPrinterName = "PDF"
        f.Number201.Value = 5
        f.Number202.Value = 3
        ' Records the private fields PrtUserName and page as each page prints.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) Pages.Add(CStr(Field("PrtUserName")) & " " & CStr(Field("page")))
        f.Button115.PerformClick()
        Assert.Equal(New String() {"佐藤花子 2", "鈴木一郎 3", "山田太郎 4"}, Pages.ToArray())
        ' The offsets 5 and 3 give margins of 15 and 13.
        Assert.Equal(New Integer() {15, 13}, New Integer() {f.PrintDocument1.DefaultPageSettings.Margins.Left, f.PrintDocument1.DefaultPageSettings.Margins.Top})
        ' Printing after the preview goes to the printer.
        Pages.Clear()
        f.Button109.PerformClick()
        Assert.Equal(3, Pages.Count)
        ' After the preview, Button109 prints with the standard controller.
        Assert.IsType(Of Drawing.Printing.StandardPrintController)(f.PrintDocument1.PrintController)

        ' Button110 closes the screen and keeps the offsets in slot 15 of the settings.
        f.Button110.PerformClick()
        Pump()
        Assert.True(f.IsDisposed)
        ' Zeroing the slot and reloading the settings shows that 5 and 3 were stored.
        LeftOffset(15) = 0 : TopOffset(15) = 0
        SysLoad()
        Assert.Equal(New Single() {5, 3}, New Single() {LeftOffset(15), TopOffset(15)})
    End Sub

    <Fact>
    Public Sub LockedRunModeDisablesPrintAndPreview()
        ' RunMode is set before the screen opens, since the buttons take its state when the screen
        ' opens.
        RunMode = -1
        Seed()
        Assert.False(f.Button109.Enabled)
        Assert.False(f.Button115.Enabled)
    End Sub

End Class
