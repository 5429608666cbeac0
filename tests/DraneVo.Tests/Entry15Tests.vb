''' <summary>
''' Checks that Entry15's Button101 rebuilds the month totals 予定合計 and 実績合計 of each schedule line
''' from its day columns and writes them back. The results are read again through SQL after each
''' click. The first test edits single day columns in December and January and adds a February 2028
''' line whose only count is on the 29th, with its totals stored as 0. It shows that one click
''' recomputes only the month in CurrentYear and CurrentMonth and reports the result in one message,
''' and that changing those two settings reaches the leap day. The second test checks how shared
''' services count once a day or once a month.
''' </summary>
Public Class Entry15Tests
    Inherits MonthDataTest

    <Fact>
    Public Sub TotalsOfTheMonthAreRecomputedFromTheDailyCounts()
        Sql("UPDATE 利用者予定 SET 予定3 = 1 WHERE 月 = 12 AND 利用者番号 = 1 AND 番号 = 1; UPDATE 利用者実績 SET 実績22 = 1 WHERE 月 = 12 AND 利用者番号 = 1 AND 番号 = 1;" &
             "UPDATE 利用者予定 SET 予定9 = 0 WHERE 月 = 12 AND 利用者番号 = 2 AND 番号 = 1; UPDATE 利用者予定 SET 予定5 = 1 WHERE 月 = 1; INSERT INTO 利用者予定データ (年, 月, 利用者番号, 番号, 種類, 項目, 単位数) VALUES (2028, 2, 1, 1, 11, 1211, 387)")
        For Each t As String In {"予定", "実績"}
            ' Builds the column list 予定1, …, 予定31, 予定合計 (or the 実績 ones) with values that are 0
            ' everywhere except a 1 on day 29. The total starts at 0, so only the recompute can
            ' make it 1.
            Sql("INSERT INTO 利用者" & t & " (年, 月, 利用者番号, 番号, " & String.Join(", ", Enumerable.Range(1, 31).Select(Function(d) t & d)) & ", " & t & "合計) VALUES (2028, 2, 1, 1, " &
                String.Join(", ", Enumerable.Range(1, 31).Select(Function(d) If(d = 29, 1, 0))) & ", 0)")
        Next
        Dim f As New Entry15
        f.Show()
        f.Button101.PerformClick()
        Assert.Equal("6,2,1,2,1", String.Join(",", Rows("SELECT 予定合計 FROM 利用者予定 WHERE 月 = 12 ORDER BY 利用者番号, 番号")))
        Assert.Equal("4,2,1,1,1", String.Join(",", Rows("SELECT 実績合計 FROM 利用者実績 WHERE 月 = 12 ORDER BY 利用者番号, 番号")))
        ' Only the month of the settings.
        Assert.Equal("2,1", String.Join(",", Rows("SELECT 予定合計 FROM 利用者予定 WHERE 月 = 1 ORDER BY 利用者番号")))
        Assert.Equal(New String() {"2人の予定合計・実績合計を再計算しました。"}, Messages.ToArray())
        ' February of a leap year has its 29th.
        CurrentYear = 2028 : CurrentMonth = 2
        f.Button101.PerformClick()
        ' The join matches the single 2028 row of each table, so its first row holds both new
        ' totals.
        Assert.Equal("1|1", Rows("SELECT 予定合計, 実績合計 FROM 利用者予定 JOIN 利用者実績 USING (年, 月) WHERE 年 = 2028")(0))
    End Sub

    <Fact>
    Public Sub LinesOfOneServiceCountOnceADayOrOnceAMonthAsTheServiceSays()
        ' A service of 算定区分 1 with 算定単位 0 counts on a day for its first line only; 初回加算
        ' (算定区分 2, 算定単位 0) counts once in the month, for its first line.
        Dim sql As New List(Of String) From {"INSERT INTO 介護給付費 (種類, 項目, 介護サービス内容, 単位数, 算定区分, 算定単位, 介護種類) VALUES (11, 5001, '身体介護４', 100, 1, 0, 6)"}
        Visits(sql, 12, 1, 3, 5001, 100, "1100", "1200", 1, 6, {5, 6}, {5, 6})
        Visits(sql, 12, 1, 4, 5001, 100, "1300", "1400", 1, 6, {5, 7}, {5, 7})
        Visits(sql, 12, 1, 5, 4001, 200, "0900", "1000", 1, 0, {1}, {1})
        Visits(sql, 12, 1, 6, 4001, 200, "0900", "1000", 1, 0, {2}, {2})
        ' The statements collected in sql run as one batch before the screen opens.
        ProgramTest.Sql(String.Join(";", sql))
        Dim f As New Entry15
        f.Show()
        f.Button101.PerformClick()
        Assert.Equal("5,2,2,1,1,0", String.Join(",", Rows("SELECT 予定合計 FROM 利用者予定 WHERE 月 = 12 AND 利用者番号 = 1 ORDER BY 番号")))
        Assert.Equal("3,2,2,1,1,0", String.Join(",", Rows("SELECT 実績合計 FROM 利用者実績 WHERE 月 = 12 AND 利用者番号 = 1 ORDER BY 番号")))
    End Sub

End Class
