Imports System.Drawing

Public Class Entry14Tests
    Inherits MonthDataTest

    <Fact>
    Public Sub AllHelpersVisitsPerDayWithOverlapsInLanesOfTheirOwnAndPrinted()
        Sql("INSERT INTO ヘルパー員予定 (年, 月, 利用者番号, 番号, 日, ヘルパー員番号, 開始時間, 終了時間) VALUES (2026, 12, 1, 3, 1, 2, '2130', '2300'), (2026, 12, 2, 3, 2, 2, '2130', '2230')")
        Dim f As New Entry14
        f.Show()
        ' The first week of December: three rows a lane, one lane on each day with visits. Visits
        ' past 22:00 get neither bar nor label there.
        Assert.Equal(9, f.Sheet1.MaxRows)
        Assert.Equal("12/ 1||鈴木一郎→山田太郎|66", f.Sheet1(0, 0).Value & "|" & f.Sheet1(0, 1).Value & "|" & f.Sheet1(14, 0).Value & "|" & f.Sheet1.ColumnCount)
        f.Button101.PerformClick()
        Pick(f.MonthCalendar1, #12/1/2026#)
        Pick(f.MonthCalendar1, #12/8/2026#)
        ' On 12/8 高橋's visit starts while 鈴木's goes on: a second lane.
        Assert.Equal(15, f.Sheet1.MaxRows)
        Assert.Equal("12/ 8", f.Sheet1(0, 9).Value)
        Assert.Equal("12/ 8", f.Sheet1(0, 12).Value)
        Assert.Equal("鈴木一郎→山田太郎", f.Sheet1(14, 9).Value)
        Assert.Equal("高橋二郎→佐藤花子", f.Sheet1(16, 12).Value)
        Assert.NotEqual(f.Sheet1.Rows(9).Cells(14).Style.BackColor, f.Sheet1.Rows(12).Cells(16).Style.BackColor)

        ' From a month of 30 days over two month ends; the visit at 22:00 on 12/24 shows in the
        ' 24-hour view.
        f.Button101.PerformClick()
        Pick(f.MonthCalendar1, #11/20/2026#)
        Pick(f.MonthCalendar1, #1/5/2027#)
        Assert.Equal(45, f.Sheet1.MaxRows)
        Assert.Equal("12/31", f.Sheet1(0, 33).Value)
        Assert.Equal(" 1/ 5", f.Sheet1(0, 42).Value)
        f.RadioButton302.Checked = True
        Assert.Equal("鈴木一郎→佐藤花子", f.Sheet2(66, 27).Value)

        Dim p As List(Of Bitmap) = Pages(f.Sheet2.Document, f.Button103)
        Assert.True(p(0).Width > p(0).Height AndAlso Ink(p(0), 100, 62, 200, 16))
    End Sub

End Class
