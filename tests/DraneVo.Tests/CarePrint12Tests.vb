Imports System.Drawing

Public Class CarePrint12Tests
    Inherits CalendarTest

    <Fact>
    Public Sub HelperCalendarShowsEachHelpersVisitsWithTheClientsFromTheHelperTypedIn()
        MenuButton("ヘルパー員月間予定表").PerformClick()
        Dim f As CarePrint12 = Opened(Of CarePrint12)()
        Assert.Equal("ヘルパー員月間予定表", f.Label1.Text)
        f.RadioButton109.Checked = True
        f.Button103.PerformClick()
        ' 予定のあるヘルパー員 1, 2, 3、各３ページ
        Assert.Equal("1/9", f.TextBox1.Text)
        Dim p As List(Of Bitmap) = Render(f.PrintDocument1)
        Assert.Equal(9, p.Count)
        ' 田中美代：1日 09:00（山田）、5日 13:00（田中）、8日、10日
        Assert.Equal(Color.Black, Colour(p(0), 25.2! + 2 * 34 + 1, 26 + 2 * 4.6! + 0.5!, 32, 3.6!))
        Assert.Equal(Color.Black, Colour(p(0), 25.2! + 6 * 34 + 1, 26 + 2 * 4.6! + 0.5!, 32, 3.6!))
        Assert.Equal(Color.White, Colour(p(0), 25.2! + 2 * 34 + 1, 26 + 5 * 4.6! + 0.5!, 32, 3.6!))
        Assert.Equal(Color.Red, Colour(p(0), 25.2! + 1, 26 + 0.5!, 32, 3.6!))

        f.Button1.PerformClick()
        f.Number102.Value = 2
        Enter(f.Number102)
        ' Typing helper 2 and pressing Enter fills in that helper's name.
        Assert.Equal("高橋節子", f.ComboBox103.Text)
        f.Button103.PerformClick()
        ' Starting from helper 2 leaves helpers 2 and 3, at three pages each, so six pages.
        Assert.Equal("1/6", f.TextBox1.Text)
    End Sub

End Class
