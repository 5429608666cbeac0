''' <summary>
''' Drives the duty roster form from the main menu for one company and reads its print arrays
''' through Field to check names, job rows and per-day hours. It then checks printing and the saved
''' top offset. Rows of the hour array follow the name order with the total row last, and column 31
''' holds each row's sum over the days.
''' </summary>
Public Class CarePrint11Tests
    Inherits CalendarTest

    <Fact>
    Public Sub RosterListsEachHelpersJobPatternNameAndHoursPerDayWithTheTotals()
        KaishaName = "ひまわり訪問介護"
        MenuButton("勤務形態一覧表").PerformClick()
        Dim f As CarePrint11 = Opened(Of CarePrint11)()
        f.Button101.PerformClick()
        Assert.Equal("1/1", f.TextBox1.Text)
        ' あいうえお順：伊藤、高橋、田中、合計
        Assert.Equal(New String() {"伊藤純", "高橋節子", "田中美代", "合計"}, Field(f, "PrintName"))
        ' The total row has no job, pattern or qualification, so its slot in each of these arrays
        ' is Nothing.
        Assert.Equal(New String() {"管理者", "訪問介護員", "サービス提供責任者", Nothing}, Field(f, "PrintShokushu"))
        Assert.Equal(New String() {"B", "C", "A", Nothing}, Field(f, "PrintKeitai"))
        Assert.Equal(New String() {"ヘルパー３級", "ヘルパー２級", "ヘルパー１級", Nothing}, Field(f, "PrintShikaku"))
        Dim h(,) As Single = Field(f, "PrintArr")
        Assert.Equal(1.0!, h(0, 18), 3)                      ' 19日 23:30～0:30
        ' 50 minutes over 60 gives 0.833 hours, in 高橋's row on day 1.
        Assert.Equal(0.833!, h(1, 0), 3)                     ' 1日 14:00～14:50
        Assert.Equal(0.583!, h(2, 0), 3)
        Assert.Equal(2.5!, h(2, 31), 3)                      ' 35 + 25 + 30 + 60 分
        Assert.Equal(1.417!, h(3, 0), 3)
        ' The month total is 1.0 + 0.833 + 2.5 = 4.333 hours, and day 1's 1.417 is 0.833 + 0.583.
        Assert.Equal(4.333!, h(3, 31), 3)
        Assert.Equal(1, Render(f.PrintDocument1).Count)

        f.Button1.PerformClick()
        Dim j As List(Of Integer) = Jobs(f.PrintDocument1)
        ' Queued before Button102 so that the question this click raises is answered OK.
        Answer(DialogResult.OK)
        f.Button102.PerformClick()
        Assert.Equal(New Integer() {1}, j.ToArray())
        f.Number103.Value = -2
        f.Button104.PerformClick()
        ' Clearing the in-memory offset before SysLoad shows that -2 came back from the saved
        ' settings and not from memory.
        TopOffset(11) = 0
        SysLoad()
        Assert.Equal(-2.0!, TopOffset(11))
    End Sub

End Class
