Public Class Mainte03Tests
    Inherits ProgramTest

    ''' <summary>Types text into a box and leaves it with the focus, as a user does.</summary>
    Friend Shared Sub Enter(ByVal c As Control, ByVal text As String)
        c.Select()
        c.Text = text
        c.FindForm().SelectNextControl(c, True, True, True, True)
    End Sub

    Private Shared Sub AddOffice(ByVal f As Mainte03, ByVal name As String, ByVal kana As String, ByVal postal As String, ByVal tel As String)
        f.Button105.PerformClick()
        Enter(f.Edit102, name)
        Enter(f.Edit103, kana)
        Enter(f.Mask104, postal)
        Enter(f.Edit106, "1-2")
        Enter(f.Edit107, tel)
        Enter(f.Edit108, tel)
        Enter(f.Edit109, "1370000001")
        f.Button106.PerformClick()
        Pump()
    End Sub

    Private Shared Sub AddStaff(ByVal f As Mainte03, ByVal name As String, ByVal kana As String)
        f.Button205.PerformClick()
        Enter(f.Edit203, name)
        Enter(f.Edit204, kana)
        f.Button206.PerformClick()
        Pump()
    End Sub

    Private Shared Function Shown(ByVal f As Mainte03) As String
        Return f.Number101.Value & " " & f.Edit102.Text & " / " & f.DataView201.Count
    End Function

    <Fact>
    Public Sub OfficesAndTheirStaffAreKeptBrowsedUndoneDeletedSortedAndListed()
        NarabekaeSW = 1 : AddRule = 0 : CurrentPrinterName = "PDF"
        Dim f As New Mainte03
        f.Show()
        Pump()
        AddOffice(f, "さくら介護", "ｻｸﾗ", "1600022", "03-1111-2222")
        AddOffice(f, "あおば支援", "ｱｵﾊﾞ", "1000001", "03-3333-4444")
        AddStaff(f, "山田花子", "ﾔﾏﾀﾞﾊﾅｺ")
        AddStaff(f, "佐藤一郎", "ｻﾄｳｲﾁﾛｳ")
        Assert.Equal(New String() {"1|さくら介護|ｻｸﾗ|160-0022|東京都新宿区新宿|1-2|03-1111-2222|03-1111-2222|1370000001",
                                   "2|あおば支援|ｱｵﾊﾞ|100-0001|東京都千代田区千代田|1-2|03-3333-4444|03-3333-4444|1370000001"},
                     Rows("SELECT * FROM 介護事業所 ORDER BY 1"))
        Assert.Equal(New String() {"1|山田花子|ﾔﾏﾀﾞﾊﾅｺ|2", "2|佐藤一郎|ｻﾄｳｲﾁﾛｳ|2"}, Rows("SELECT * FROM 介護事業所社員 ORDER BY 1"))

        f.Button101.PerformClick()
        Assert.Equal("1 さくら介護 / 0", Shown(f))
        f.Button104.PerformClick()
        Assert.Equal("2 あおば支援 / 2", Shown(f))
        f.Button105.PerformClick()
        Assert.Equal("3  / 0", Shown(f))
        f.Button108.PerformClick()
        Assert.Equal(2, f.DataView101.Count)
        Assert.Equal("2 あおば支援 / 2", Shown(f))

        f.Button202.PerformClick()
        Assert.Equal("佐藤一郎", f.Edit203.Text)
        f.Button207.PerformClick()
        f.Button206.PerformClick()
        Pump()
        Assert.Equal(New String() {"1|山田花子|ﾔﾏﾀﾞﾊﾅｺ|2"}, Rows("SELECT * FROM 介護事業所社員"))

        f.RadioButton301.Checked = True
        Assert.Equal("あおば支援", f.DataView101(0)("居宅支援事業所名"))
        Assert.Equal("2 あおば支援 / 1", Shown(f))
        ' One page, drawn into the preview also when the printer is chosen first.
        CurrentPrinterName = ""
        ' The preview's print button then prints that page from the first.
        Dim pages As Integer = 0
        Dim printed As New List(Of Object)
        AddHandler f.PrintDocument1.PrintPage, Sub(s As Object, e As Drawing.Printing.PrintPageEventArgs)
                                                   If f.PrintDocument1.PrintController.IsPreview Then pages += If(e.HasMorePages, 10, 1) Else printed.Add(f.GetType().GetField("page", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                                               End Sub
        AddHandler f.PrintDocument1.EndPrint, Sub() f.BeginInvoke(New MethodInvoker(Sub()
                                                                                         Dim bar As ToolBar = f.PrintPreviewDialog1.Controls.OfType(Of ToolBar)().First()
                                                                                         If printed.Count = 0 Then Raise(bar, "OnButtonClick", New ToolBarButtonClickEventArgs(bar.Buttons(0)))
                                                                                         f.PrintPreviewDialog1.Close()
                                                                                     End Sub))
        f.Button114.PerformClick()
        Assert.Equal(1, pages)
        Assert.Equal(New Object() {2}, printed.ToArray())
        ' All is saved, so closing asks nothing.
        f.Close()
        Pump()
        Assert.Equal(New String() {"データベースを更新します。", "データベースを更新します。", "データベースを更新します。",
                                   "データベースを更新します。", "表示中のデータを削除します。", "データベースを更新します。"}, Messages.ToArray())
    End Sub

    <Fact>
    Public Sub StaffNumbersAreUniqueOverAllOfficesAndFillGapsUnderAddRuleOne()
        AddRule = 1
        Dim f As New Mainte03
        f.Show()
        Pump()
        AddOffice(f, "さくら介護", "ｻｸﾗ", "1600022", "1")
        AddOffice(f, "あおば支援", "ｱｵﾊﾞ", "1000001", "2")
        AddStaff(f, "山田花子", "ﾔﾏﾀﾞﾊﾅｺ")
        f.Button102.PerformClick()
        Assert.Equal("1 さくら介護 / 0", Shown(f))
        AddStaff(f, "佐藤一郎", "ｻﾄｳｲﾁﾛｳ")
        Assert.Equal(New String() {"1|2", "2|1"}, Rows("SELECT 番号, 居宅支援事業所番号 FROM 介護事業所社員 ORDER BY 1"))
        ' Office 1 deleted and saved takes its staff member with it; a new office 1 has none.
        f.Button107.PerformClick()
        f.Button106.PerformClick()
        Pump()
        Assert.Equal(New String() {"1|2"}, Rows("SELECT 番号, 居宅支援事業所番号 FROM 介護事業所社員"))
        f.Button105.PerformClick()
        Assert.Equal("1  / 0", Shown(f))
    End Sub

    <Fact>
    Public Sub AnOfficeLackingItsNameOrHoldingATakenNumberIsNotSaved()
        Dim f As New Mainte03
        f.Show()
        Pump()
        f.Button105.PerformClick()
        Enter(f.Edit103, "ｻｸﾗ")
        f.Button106.PerformClick()
        Enter(f.Edit102, "さくら介護")
        Answer(DialogResult.No)
        f.Button106.PerformClick()
        Assert.Equal(New String() {"データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）",
                                   "入力推奨項目が記入されていませんが無視しますか？（＊印の部分）"}, Messages.ToArray())
        Assert.Empty(Rows("SELECT * FROM 介護事業所"))
        Answer(DialogResult.Yes)
        f.Button106.PerformClick()
        Pump()
        ' The postal code box left empty stores no blank mask.
        Assert.Equal(New String() {"1|さくら介護|null"}, Rows("SELECT 居宅支援事業所番号, 居宅支援事業所名, typeof(郵便番号) FROM 介護事業所"))

        Messages.Clear()
        f.Button105.PerformClick()
        Enter(f.Number101, "1")
        Enter(f.Edit102, "あおば支援")
        Enter(f.Edit103, "ｱｵﾊﾞ")
        Answer(DialogResult.Yes)
        f.Button106.PerformClick()
        Pump()
        Assert.Equal("事業所番号に誤りがあります！！", Messages.Last())
        Assert.Single(Rows("SELECT * FROM 介護事業所"))
    End Sub

End Class
