''' <summary>
''' Previews receipts for November, pages and zooms the preview, then switches to copies. It also
''' prints a narrowed range and saves the print offsets.
''' </summary>
Public Class Demand02Tests
    Inherits BillingTest

    <Fact>
    Public Sub ReceiptsArePreviewedWithCopiesWhenTickedPrintedAndTheOffsetsKept()
        Dim f As New Demand02
        Open(f, f.PrintDocument1, f.Combo101)
        Assert.Equal({Now.Year, Now.Month}, {MakeYear, MakeMonth})

        ' 佐藤 (no data) comes first in kana order and gets no receipt. The first preview asks for
        ' the printer.
        CurrentPrinterName = ""
        Preview(f.Button104)
        Assert.Equal({"1 " & Suzuki, "1 " & Yamada}, Pages)
        Assert.Equal("1/2", f.TextBox1.Text)
        ClickToolBar(f.ToolBar1, f.ToolBarButton4)
        Assert.Equal(1, f.PrintPreviewControl1.StartPage)
        f.MenuItem6.PerformClick()
        Assert.Equal(0.5, f.PrintPreviewControl1.Zoom)
        f.Button1.PerformClick()

        f.CheckBox106.Checked = False
        Preview(f.Button104)
        ' With CheckBox106 cleared, the pages carry kind 2, the copies.
        Assert.Equal({"2 " & Suzuki, "2 " & Yamada}, Pages)
        f.Button1.PerformClick()

        f.RadioButton112.Checked = True
        f.ComboBox105.SelectedIndex = 0
        Pages.Clear()
        f.Button105.PerformClick()
        Assert.Equal({"プリンターで印刷します。"}, Messages)
        ' RadioButton112 with the first ComboBox105 entry narrows the print to 山田 alone, still as
        ' a copy.
        Assert.Equal({"2 " & Yamada}, Pages)
        Assert.IsType(Of Drawing.Printing.StandardPrintController)(f.PrintDocument1.PrintController)

        f.Number108.Value = 4
        f.Number109.Value = 2
        f.Button107.PerformClick()
        Assert.Equal({4.0!, 2.0!}, {LeftOffset(14), TopOffset(14)})
        ' Form 14's offsets sit at index 18 + 14 - 1 = 31 of the file's lines.
        Assert.Equal("4,2", File.ReadAllLines("DATA/SYSDATA/SYSDATA.DAT")(18 + 14 - 1).Replace(" ", ""))
    End Sub

End Class
