''' <summary>
''' Checks the actual-visit entry form against table ヘルパー員実績 and the daily flags and totals in
''' 利用者実績. The same base data as the plan tests is used, and the seeded visits' counts are set after
''' it. Visits are entered through the queued dialog actions, saved by answering Yes on close, and
''' both tables are read back. One test adds a third line of the same service to show that counts
''' follow the line, not the service.
''' </summary>
Public Class Entry03Tests
    Inherits VisitTest

    ''' <summary>Actual visits: 田中太郎 line 1 on day 10 by helper 2, 高橋花子 on day 3 by helper 1 (09:30-10:30).</summary>
    Public Sub New()
        MyBase.New("ヘルパー員実績", "1, 1, 10, 11, 1111, 2, '0900', '1000', 1", "2, 1, 3, 11, 1111, 1, '0930', '1030', 1")
        ' The base constructor writes every 実績 flag as 0, so the seeded visits' days and totals
        ' are set here to match.
        Sql("UPDATE 利用者実績 SET 実績10 = 1, 実績合計 = 1 WHERE 利用者番号 = 1 AND 番号 = 1; UPDATE 利用者実績 SET 実績3 = 1, 実績合計 = 1 WHERE 利用者番号 = 2")
    End Sub

    Private Shared Function Open() As Entry03
        Dim f As New Entry03
        f.Show()
        f.Number101.Value = 1
        Key(f.Number101, Keys.Enter)
        Return f
    End Function

    Private Shared Function Counts() As String()
        ' Only days 3, 5, 10 and 17 are read, plus the total.
        Return Rows("SELECT 利用者番号, 番号, 実績3, 実績5, 実績10, 実績17, 実績合計 FROM 利用者実績 ORDER BY 利用者番号, 番号", " ")
    End Function

    <Fact>
    Public Sub VisitsEnteredThroughTheDialogAreSavedWithTheMonthlyCounts()
        Dim f As Entry03 = Open()
        Assert.Equal("2026年 12月度", f.Label201.Text)
        ' Column 16 is day 10, which holds the seeded visit.
        Assert.Equal(1, f.mrs101(0, 16, 2).Value)
        f.Number202.Value = 1
        Key(f.Number202, Keys.Enter)
        Dim title As String = ""
        Visit(f.mrs101, 0, 17, 2, Sub(d) title = d.Text)
        Assert.Equal("ヘルパー員実績入力", title)
        Assert.Equal(0, f.mrs101.GetMRow(0).GetRowHeight(3))
        ' Slot row 3 starts hidden and is shown by Button105.
        f.Button105.PerformClick()
        Assert.Equal(24, f.mrs101.GetMRow(0).GetRowHeight(3))
        ' With no helper set in the earlier dialog, row 2 kept helper 1 from Number202.
        Visit(f.mrs101, 0, 17, 3, Helper(3, "1300", "1400"))
        Visit(f.mrs101, 1, 5, 2, Helper(2))
        Answer(DialogResult.Yes)
        f.Close()
        Pump()
        Assert.Equal(New String() {"データが変更されています。データベースを更新しますか？"}, Messages.ToArray())
        ' A new visit takes the care type of its service (身体介護１ 6, 生活援助２ 2).
        Assert.Equal(New String() {"1 1 10 2 0900 1000 1 0", "1 1 17 1 0900 1000 1 6", "1 1 17 3 1300 1400 1 6", "1 2 5 2 1400 1500 1 2", "2 1 3 1 0930 1030 1 0"},
                     Rows("SELECT 利用者番号, 番号, 日, ヘルパー員番号, 開始時間, 終了時間, 実績, 介護種類 FROM ヘルパー員実績 ORDER BY 利用者番号, 番号, 日, 開始時間", " "))
        Assert.Equal(New String() {"1 1 0 0 1 1 2", "1 2 0 1 0 0 1", "2 1 1 0 0 0 1"}, Counts())
    End Sub

    <Fact>
    Public Sub HelperAlreadyVisitingAnotherClientAtThatTimeIsNamed()
        Dim f As Entry03 = Open()
        Answer(DialogResult.Cancel)
        Visit(f.mrs101, 0, 3, 2, Helper(1))
        Assert.Equal("高橋花子さんの実績と同じ時間帯で重なっていますがＯＫですか？", Messages.Single())
        Assert.Equal(0, f.mrs101(0, 9, 2).Value)
        Visit(f.mrs101, 0, 3, 2, Helper(3, "1000", "1100"))
        ' 10:30-11:00 only meets client 2's visit at 10:30 and raises no warning. It replaces
        ' helper 3's visit in the same slot.
        Visit(f.mrs101, 0, 3, 2, Helper(1, "1030", "1100"))
        Assert.Single(Messages)
        Answer(DialogResult.Yes)
        f.Close()
        Pump()
        Assert.Equal(New String() {"1 3 1 1030 1100", "1 10 2 0900 1000", "2 3 1 0930 1030"}, Rows("SELECT 利用者番号, 日, ヘルパー員番号, 開始時間, 終了時間 FROM ヘルパー員実績 ORDER BY 利用者番号, 日", " "))
        Assert.Equal("1 1 1 0 1 0 2", Counts()(0))
    End Sub

    <Fact>
    Public Sub TwoLinesOfTheSameServiceKeepTheirOwnCounts()
        Dim zeros As String = String.Join(", ", Enumerable.Repeat("0", 31))
        Sql("INSERT INTO 利用者予定データ (年, 月, 利用者番号, 番号, 種類, 項目, 単位数, 開始時間, 終了時間, サービス事業所番号) VALUES (2026, 12, 1, 3, 11, 1111, 0, '1600', '1700', 0);" &
                "INSERT INTO 利用者予定 VALUES (NULL, 2026, 12, 1, 3, 0, 0, 0, 0, 0, 1, " & zeros.Substring(15) & ", 1); INSERT INTO 利用者実績 VALUES (NULL, 2026, 12, 1, 3, 0, " & zeros & ", 0)")
        Dim f As Entry03 = Open()
        ' Multi-row 2 is the third line.
        Visit(f.mrs101, 2, 5, 2, Helper(3))
        Answer(DialogResult.Yes)
        f.Close()
        Pump()
        Assert.Equal(New String() {"1 1 0 0 1 0 1", "1 2 0 0 0 0 0", "1 3 0 1 0 0 1"}, Counts().Take(3).ToArray())
    End Sub

    <Fact>
    Public Sub AClientWithFewerLinesIsShownFromTheSecondLine()
        Dim f As Entry03 = Open()
        PickFromSecondLine(f.mrs101, f.RadioButton302, f.Button101, f.ListBox101, f.Label101, 3)
    End Sub

    <Fact>
    Public Sub ClearingAVisitDeletesItAndLowersTheCounts()
        Dim f As Entry03 = Open()
        f.mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(0, 16, 2)
        Key(f.mrs101, Keys.Delete)
        Answer(DialogResult.Yes)
        f.Close()
        Pump()
        Assert.Equal(New String() {"2 3 1"}, Rows("SELECT 利用者番号, 日, ヘルパー員番号 FROM ヘルパー員実績", " "))
        Assert.Equal("1 1 0 0 0 0 0", Counts()(0))
    End Sub

End Class
