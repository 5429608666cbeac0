Imports System.Drawing

Public Class Entry13Tests
    Inherits MonthDataTest

    <Fact>
    Public Sub OneHelpersVisitsOverAPeriodAcrossMonthEndsInBothViewsAndPrinted()
        Sql("INSERT INTO ヘルパー員予定 (年, 月, 利用者番号, 番号, 日, ヘルパー員番号, 開始時間, 終了時間) VALUES (2026, 12, 2, 2, 5, 1, '2130', '2230')")
        Dim f As New Entry13
        f.Show()
        ' 鈴木's December from 06:00 to 22:00: a quarter hour a column from column 2, each client in
        ' a colour of its own; the visits at 21:30 and 22:00 show in the 24-hour view only.
        Assert.Equal(31, f.Sheet1.MaxRows)
        Assert.Equal(66, f.Sheet1.ColumnCount)
        Assert.Equal("山田太郎", f.Sheet1(14, 0).Value)
        Assert.Equal("佐藤花子", f.Sheet1(18, 1).Value)
        Assert.NotEqual(f.Sheet1.Rows(0).Cells(14).Style.BackColor, f.Sheet1.Rows(1).Cells(18).Style.BackColor)
        f.RadioButton302.Checked = True
        Assert.Equal("佐藤花子", f.sheet2(66, 23).Value)

        ' A click on the end date opens the calendar: the first day picked starts the period and the
        ' second ends it.
        Raise(f.Mask201, "OnClick", EventArgs.Empty)
        Pick(f.MonthCalendar1, #12/25/2026#)
        Pick(f.MonthCalendar1, #1/8/2027#)
        Assert.False(f.MonthCalendar1.Visible)
        f.RadioButton301.Checked = True
        Assert.Equal(15, f.Sheet1.MaxRows)
        Assert.Equal(" 1/ 1", f.Sheet1(0, 7).Value)
        Assert.Equal(Color.Red, f.Sheet1(1, 7).ForeColor)
        Assert.Equal(Color.Blue, f.Sheet1(1, 8).ForeColor)
        Assert.Equal("山田太郎", f.Sheet1(14, 10).Value)
        ' Over two month ends each month keeps its own length.
        f.Mask201.Text = "2027/03/05"
        f.Button101.PerformClick()
        Assert.Equal(71, f.Sheet1.MaxRows)
        Assert.Equal(" 3/ 1", f.Sheet1(0, 66).Value)
        Assert.Equal(" 3/ 5", f.Sheet1(0, 70).Value)

        Dim p As List(Of Bitmap) = Pages(f.Sheet1.Document, f.Button104)
        Assert.Equal(3, p.Count)
        Assert.True(p(0).Width > p(0).Height AndAlso Ink(p(0), 100, 62, 200, 16))
        ' Printed, every page is handed over as a landscape sheet, not only the first.
        Dim wide As Integer = 0
        AddHandler f.Sheet1.Document.PrintPage, Sub(s, e) wide += If(e.PageBounds.Width > e.PageBounds.Height, 1, -100)
        f.Sheet1.Document.PrintController = New System.Drawing.Printing.StandardPrintController
        f.Button104.PerformClick()
        Assert.Equal(3, wide)
    End Sub

End Class
