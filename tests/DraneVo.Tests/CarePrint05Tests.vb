Imports System.Drawing

Public Class CarePrint05Tests
    Inherits SlipTest

    <Fact>
    Public Sub ProvisionSlipsTakeOnlyTheChosenSupportOfficesLines()
        Dim f As New CarePrint05
        f.Show()
        f.RadioButton111.Checked = True
        ' The office shown on opening is the one printed: 山田's line at さくら is not on his ひまわり slip.
        f.Button105.PerformClick()
        Assert.Equal("ひまわり", f.ComboBox107.Text)
        ' Row 1, day 2 would be 山田's さくら line.
        Assert.False(Ink(Render(f.PrintDocument1)(0), 1, 2, False))
        f.Button1.PerformClick()
        f.ComboBox107.SelectedIndex = 1
        f.Button105.PerformClick()
        ' One page per client: 佐藤's 16 ひまわり lines are dropped, so he no longer takes two.
        Assert.Equal("1/4", f.TextBox1.Text)
        Dim p As List(Of Bitmap) = Render(f.PrintDocument1)
        ' 山田's さくら line, planned on day 2, is now his row 0.
        Assert.True(Ink(p(0), 0, 2, False))
        ' His ひまわり line on day 1 and 佐藤's day 5 lines are left off.
        Assert.False(Ink(p(0), 0, 1, False) OrElse Ink(p(1), 0, 5, False))
        f.Button1.PerformClick()
        f.RadioButton113.Checked = True
        f.Button105.PerformClick()
        ' 鈴木's line is the only さくら line with a day done.
        Assert.Equal("1/1", f.TextBox1.Text)
        Assert.True(Ink(Render(f.PrintDocument1)(0), 0, 7, True))
    End Sub

End Class
