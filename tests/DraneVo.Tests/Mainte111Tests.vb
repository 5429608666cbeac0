Public Class Mainte111Tests
    Inherits ProgramTest

    Private Shared Function Settings() As String
        Return File.ReadAllText(SYSFILEPATH.Replace("\", "/"))
    End Function

    <Fact>
    Public Sub OfficeContactTimeBandsSwitchesAndMailAreKeptForTheNextStart()
        Sql("INSERT INTO 介護事業所 VALUES (1, 'さくら介護', 'ｻｸﾗ', '160-0022', '東京都新宿区新宿', '1-2', '03-1111-2222', '03-1111-2223', '1370000001')," &
             " (2, 'あおば支援', 'ｱｵﾊﾞ', '100-0001', '東京都千代田区千代田', '2-2', '03-3333-4444', '', '1370000002');" &
             "INSERT INTO 介護事業所社員 VALUES (1, '山田花子', 'ﾔﾏﾀﾞ', 2), (2, '佐藤一郎', 'ｻﾄｳ', 1);")
        PassWord = "sunflower"
        Dim f As New Mainte111
        f.Show()
        Pump()
        f.ButtonDown1.PerformClick()
        f.ListBox1.SelectedIndex = 1
        f.ButtonDown2.PerformClick()
        Assert.Equal(1, f.ListBox2.Items.Count)
        f.ListBox2.SelectedIndex = 0
        Assert.Equal("あおば支援 山田花子", f.Edit102.Text & " " & f.Edit110.Text)
        Mainte03Tests.Enter(f.Mask112, "1700")
        Mainte03Tests.Enter(f.Mask126, "0500")
        Mainte03Tests.Enter(f.Number127, "15")
        f.Combo131.SelectedIndex = 1
        f.RadioButton132.Checked = True
        f.RadioButton135.Checked = True
        f.RadioButton137.Checked = True
        Mainte03Tests.Enter(f.Edit139, "office@example.jp")
        Mainte03Tests.Enter(f.Edit140, "訪問予定")
        Mainte03Tests.Enter(f.Edit142, "あおば支援")
        Answer(DialogResult.Yes)
        f.Button103.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Contains("0800,1700" & vbCrLf, Settings())

        KaishaJigyouNum = 0 : KaishaName = "" : KaishaFax = "x" : KaishaTantouNum = 0 : WorkTimeTable(1, 3, 1) = ""
        TimeCalcUnit = 0 : TimeCalcRound = 0 : KinmukeitaiOutputFlag = 0 : NarabekaeSW = 0 : AddRule = 0
        KaishaSMTP = "" : KaishaMailSubject = "" : Shouhizei = 0 : PassWord = ""
        SysLoad()
        Assert.Equal("sunflower", PassWord)
        Assert.Equal("2 あおば支援 100-0001  1 山田花子", KaishaJigyouNum & " " & KaishaName & " " & MailNumber & " " & KaishaFax & " " & KaishaTantouNum & " " & KaishaTantouName)
        Assert.Equal("1700 0500 15 1 1 1 1", WorkTimeTable(0, 0, 1) & " " & WorkTimeTable(1, 3, 1) & " " & TimeCalcUnit & " " & TimeCalcRound & " " & KinmukeitaiOutputFlag & " " & NarabekaeSW & " " & AddRule)
        Assert.Equal("localhost office@example.jp 訪問予定 あおば支援 0.1", KaishaSMTP & " " & KaishaMailNumber & " " & KaishaMailSubject & " " & KaishaMailFooter & " " & Shouhizei)
    End Sub

    <Fact>
    Public Sub AMissingSettingStopsTheSaveAndAMissingRecommendedOneAsks()
        Dim start As String = Settings()
        Dim f As New Mainte111
        f.Show()
        Pump()
        f.Button103.PerformClick()
        Mainte03Tests.Enter(f.Number101, "3")
        Mainte03Tests.Enter(f.Edit102, "さくら介護")
        Mainte03Tests.Enter(f.Mask103, "1600022")
        Mainte03Tests.Enter(f.Edit104, "東京都新宿区新宿")
        Mainte03Tests.Enter(f.Edit106, "03-1111-2222")
        Mainte03Tests.Enter(f.Edit108, "1370000001")
        Mainte03Tests.Enter(f.Number109, "1")
        Mainte03Tests.Enter(f.Edit110, "山田花子")
        Mainte03Tests.Enter(f.Number127, "15")
        Mainte03Tests.Enter(f.Mask111, "")
        f.Button103.PerformClick()
        Mainte03Tests.Enter(f.Mask111, "0800")
        Answer(DialogResult.No)
        f.Button103.PerformClick()
        Assert.Equal(New String() {"データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）",
                                   "データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）",
                                   "入力推奨項目が記入されていませんが無視しますか？（＊印の部分）"}, Messages.ToArray())
        Assert.False(f.IsDisposed)
        Assert.Equal(start, Settings())
        Answer(DialogResult.Yes)
        f.Button103.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Contains(vbCrLf & "160-0022" & vbCrLf, Settings())
    End Sub

End Class
