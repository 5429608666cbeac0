Imports System.Drawing

Public Class CarePrint02Tests
    Inherits SlipTest

    <Fact>
    Public Sub PreviewShowsEachClientsPlannedAndDoneDays()
        Dim f As New CarePrint02
        f.Show()
        Assert.Equal("サービス利用票（実績）", f.Text)
        f.RadioButton110.Checked = True
        Range(f.ComboBox103, f.ComboBox105, 0, 1)
        f.Button104.PerformClick()
        ' 山田's two lines fit on one page and 佐藤's 16 lines take two, so three pages.
        Assert.Equal("1/3", f.TextBox1.Text)
        Dim p As List(Of Bitmap) = Render(f.PrintDocument1)
        Assert.True(Ink(p(0), 0, 1, False) AndAlso Ink(p(0), 0, 1, True) AndAlso Ink(p(0), 0, 3, False))
        Assert.False(Ink(p(0), 0, 3, True) OrElse Ink(p(0), 1, 2, True))
    End Sub

End Class
