Imports System.Drawing

Public Class CarePrint04Tests
    Inherits SlipTest

    <Fact>
    Public Sub ProvisionSlipsLeaveOutClientsWithNothingDoneWhenAsked()
        Dim f As New CarePrint04
        f.Show()
        f.RadioButton112.Checked = True
        f.Button104.PerformClick()
        ' All four clients come out: 山田 on one page, 佐藤 on two, 鈴木 and 田中 on one each.
        Assert.Equal("1/5", f.TextBox1.Text)
        f.Button1.PerformClick()
        f.RadioButton114.Checked = True
        f.Button104.PerformClick()
        ' Only 山田 and 鈴木 have anything done, one page each.
        Assert.Equal("1/2", f.TextBox1.Text)
        Dim p As List(Of Bitmap) = Render(f.PrintDocument1)
        ' 山田's day 1 was done, and 鈴木's day 7 was both planned and done.
        Assert.True(Ink(p(0), 0, 1, True) AndAlso Ink(p(1), 0, 7, False) AndAlso Ink(p(1), 0, 7, True))
        f.Button1.PerformClick()
        f.CheckBox108.Checked = True
        Dim j As List(Of Integer) = Jobs(f.PrintDocument1)
        Answer(DialogResult.OK)
        f.Button105.PerformClick()
        ' Jobs starts a new count at each BeginPrint, so this is two jobs of two pages each.
        Assert.Equal(New Integer() {2, 2}, j.ToArray())
    End Sub

End Class
