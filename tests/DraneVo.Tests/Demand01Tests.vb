Public Class Demand01Tests
    Inherits BillingTest

    Private Function OpenBills() As Demand01
        Dim f As New Demand01
        Return Open(f, f.PrintDocument1, f.Combo101)
    End Function

    <Fact>
    Public Sub BillsArePreviewedPagedZoomedPrintedAndTheOffsetsKept()
        Dim f As Demand01 = OpenBills()
        f.Mask106.Text = "2026/11/30"
        Assert.Equal({2026, 11, 30}, {MakeYear, MakeMonth, MakeDay})

        ' The first preview asks for the printer.
        CurrentPrinterName = ""
        Preview(f.Button104)
        Assert.NotEqual("", CurrentPrinterName)
        Assert.Equal({"1 " & Suzuki, "1 " & Yamada}, Pages)
        Assert.True(f.PrintPreviewControl1.Visible)
        Assert.Equal("1/2", f.TextBox1.Text)
        ClickToolBar(f.ToolBar1, f.ToolBarButton4)
        Assert.Equal({"2/2", "1"}, {f.TextBox1.Text, CStr(f.PrintPreviewControl1.StartPage)})
        Assert.False(f.ToolBarButton4.Enabled)
        ClickToolBar(f.ToolBar1, f.ToolBarButton3)
        Assert.Equal("1/2", f.TextBox1.Text)
        f.MenuItem2.PerformClick()
        Assert.Equal(2.0, f.PrintPreviewControl1.Zoom)
        Assert.True(f.MenuItem2.Checked)
        f.Button1.PerformClick()
        Assert.True(f.Panel1.Visible)

        ' Without the bill ticked the preview shows the copies (控).
        f.CheckBox107.Checked = False
        Preview(f.Button104)
        Assert.Equal({"2 " & Suzuki, "2 " & Yamada}, Pages)
        f.Button1.PerformClick()

        ' Printing from the preview: bills and copies go to the printer.
        f.CheckBox107.Checked = True
        Pages.Clear()
        ClickToolBar(f.ToolBar1, f.ToolBarButton1)
        Assert.Equal({"プリンターで印刷します。"}, Messages)
        Assert.Equal({"1 " & Suzuki, "1 " & Yamada, "2 " & Suzuki, "2 " & Yamada}, Pages)
        Assert.IsType(Of Drawing.Printing.StandardPrintController)(f.PrintDocument1.PrintController)

        f.Number109.Value = 5
        f.Number110.Value = -2
        f.Button107.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Equal({5.0!, -2.0!}, {LeftOffset(13), TopOffset(13)})
        Assert.Equal("5,-2", File.ReadAllLines("DATA/SYSDATA/SYSDATA.DAT")(18 + 13 - 1).Replace(" ", ""))
    End Sub

    <Fact>
    Public Sub CoveredAmountIsTheTotalUpToTheLimitAndNoneOutsideTheLimitsPeriod()
        ' 鈴木 has an uninsured charge (種類 0) as well; 田中's limit ended in October.
        Sql("INSERT INTO 利用者 (利用者番号, 利用者名・漢字, 利用者名・カナ, 支給限度基準, 開始年月, 終了年月) VALUES (4, '田中一郎', 'タナカイチロウ', 16765, '202504', '202610');" &
            "INSERT INTO 利用者予定データ (年, 月, 利用者番号, 番号, 種類, 項目, 単位数) VALUES (2026, 11, 2, 2, 0, 0, 300), (2026, 11, 4, 1, 11, 1111, 244);" &
            "INSERT INTO 利用者実績 (年, 月, 利用者番号, 番号, 実績合計) VALUES (2026, 11, 2, 2, 2), (2026, 11, 4, 1, 3);")
        Dim f As Demand01 = OpenBills()
        Preview(f.Button104)
        Assert.Equal({"1 鈴木花子 身体介護１ 244x12=2928 3528/3528", "1 田中一郎 身体介護１ 244x3=732 732/0", "1 " & Yamada}, Pages)

        f.Button1.PerformClick()
        f.CheckBox111.Checked = False
        Preview(f.Button104)
        Assert.Equal("1 " & Suzuki, Pages(0))
    End Sub

    <Fact>
    Public Sub TheClientRangeAndSortChooseTheBillsAndClientsWithoutDataAreSkipped()
        Dim f As Demand01 = OpenBills()
        ' Kana order from 佐藤 (no data) to 山田: 佐藤 gets no page, and 山田 still gets his.
        Preview(f.Button104)
        Assert.Equal({"1 " & Suzuki, "1 " & Yamada}, Pages)
        f.Button1.PerformClick()

        ' Number order, from 1 山田 to 2 鈴木; a range given backwards is the same range.
        f.RadioButton113.Checked = True
        f.ComboBox105.SelectedIndex = 1
        Assert.Equal({1, 2}, {CInt(f.Number102.Value), CInt(f.Number104.Value)})
        Preview(f.Button104)
        Assert.Equal({"1 " & Yamada, "1 " & Suzuki}, Pages)
        f.Button1.PerformClick()
        f.ComboBox103.SelectedIndex = 1
        f.ComboBox105.SelectedIndex = 0
        Preview(f.Button104)
        Assert.Equal({"1 " & Yamada, "1 " & Suzuki}, Pages)
        f.Button1.PerformClick()

        ' A range of clients without data prints nothing and asks nothing.
        f.ComboBox103.SelectedIndex = 2
        f.ComboBox105.SelectedIndex = 2
        Pages.Clear()
        f.Button105.PerformClick()
        Assert.Empty(Messages)
        Assert.Empty(Pages)
    End Sub

    <Fact>
    Public Sub ALineWithoutAnActualRowIsNotBilled()
        Sql(SatoVisits)
        Dim f As Demand01 = OpenBills()
        Preview(f.Button104)
        Assert.Equal("1 " & Sato, Pages(0))
    End Sub

End Class
