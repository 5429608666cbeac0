''' <summary>
''' The billing screens: the menu, bills (Demand01) and receipts (Demand02), on three clients of
''' 2026/11: 山田 (limit 4000, two services), 鈴木 (one service) and 佐藤 (no data), whose kana
''' order is 佐藤, 鈴木, 山田.
''' </summary>
Public MustInherit Class BillingTest
    Inherits ProgramTest

    ''' <summary>One line a printed page: header kind (1 original, 2 copy), client, services, total/covered.</summary>
    Protected ReadOnly Pages As New List(Of String)

    Protected Sub New()
        RunMode = 0
        CurrentPrinterName = New Drawing.Printing.PrinterSettings().PrinterName
        Sql("INSERT INTO 利用者 (利用者番号, 利用者名・漢字, 利用者名・カナ, 支給限度基準, 開始年月, 終了年月) VALUES " &
            "(1, '山田太郎', 'ヤマダタロウ', 4000, '202604', '202703'), (2, '鈴木花子', 'スズキハナコ', 16765, '202604', '202703'), " &
            "(3, '佐藤次郎', 'サトウジロウ', 16765, '202604', '202703');" &
            "INSERT INTO 利用者予定データ (年, 月, 利用者番号, 番号, 種類, 項目, 単位数) VALUES " &
            "(2026, 11, 1, 1, 11, 1211, 387), (2026, 11, 1, 2, 11, 2211, 179), (2026, 11, 2, 1, 11, 1111, 244);" &
            "INSERT INTO 利用者実績 (年, 月, 利用者番号, 番号, 実績3, 実績10, 実績合計) VALUES " &
            "(2026, 11, 1, 1, 4, 4, 8), (2026, 11, 1, 2, 5, 5, 10), (2026, 11, 2, 1, 6, 6, 12);")
    End Sub

    ''' <summary>Shows the form on November and notes each page it prints or previews.</summary>
    Protected Function Open(Of T As Form)(ByVal f As T, ByVal doc As Drawing.Printing.PrintDocument, ByVal month As ComboBox) As T
        f.Show()
        month.SelectedIndex = 10
        AddHandler doc.PrintPage, Sub(s, e) Pages.Add(Page(f))
        Return f
    End Function

    Private Shared Function Field(ByVal f As Form, ByVal name As String) As Object
        Return f.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
    End Function

    Private Shared Function Page(ByVal f As Form) As String
        Dim names() As String = CType(Field(f, "ServiceName"), String())
        Dim lines As New List(Of String)
        For i As Integer = 0 To names.Length - 1
            If CLng(CType(Field(f, "ServiceKingaku"), Long())(i)) <> 0 Then lines.Add(names(i) & " " & CType(Field(f, "ServiceTanka"), Integer())(i) & "x" & CType(Field(f, "ServiceKaisu"), Integer())(i) & "=" & CType(Field(f, "ServiceKingaku"), Long())(i))
        Next
        Return Field(f, "PrintSelectFlag") & " " & Field(f, "prtUserName") & " " & String.Join(", ", lines) & " " & Field(f, "SeikyuKingaku") & "/" & Field(f, "KoujhoKingaku")
    End Function

    ''' <summary>Presses the preview button and waits until the preview pane has drawn its pages.</summary>
    Protected Sub Preview(ByVal button As Button)
        Pages.Clear()
        button.PerformClick()
        Dim limit As Date = Now.AddSeconds(10)
        Do While Pages.Count = 0 AndAlso Now < limit
            Application.DoEvents()
        Loop
        Pump()
    End Sub

    Protected Shared Sub ClickToolBar(ByVal bar As ToolBar, ByVal b As ToolBarButton)
        Raise(bar, "OnButtonClick", New ToolBarButtonClickEventArgs(b))
    End Sub

    Protected Const Suzuki As String = "鈴木花子 身体介護１ 244x12=2928 2928/2928"
    Protected Const Yamada As String = "山田太郎 身体介護２ 387x8=3096, 生活援助２ 179x10=1790 4886/4000"

    ''' <summary>佐藤's three lines: the first done 0 times, the second twice, the third with no actual row.</summary>
    Protected Const SatoVisits As String = "INSERT INTO 利用者予定データ (年, 月, 利用者番号, 番号, 種類, 項目, 単位数) VALUES " &
        "(2026, 11, 3, 1, 11, 1111, 244), (2026, 11, 3, 2, 11, 2211, 179), (2026, 11, 3, 3, 11, 1211, 387);" &
        "INSERT INTO 利用者実績 (年, 月, 利用者番号, 番号, 実績合計) VALUES (2026, 11, 3, 1, 0), (2026, 11, 3, 2, 2);"
    Protected Const Sato As String = "佐藤次郎 生活援助２ 179x2=358 358/358"

End Class

Public Class DemandTests
    Inherits BillingTest

    <Fact>
    Public Sub MenuOpensTheBillingMenuAndItsBillsAndReceipts()
        Dim m As New MainMenu
        m.Show()
        For Each c As Control In m.Controls
            If c.Text = "請求処理" Then CType(c, Button).PerformClick()
        Next
        Dim d As Demand = Application.OpenForms.OfType(Of Demand)().Single()
        Assert.Equal("2026年 12月度", d.Label1.Text)
        d.Button101.PerformClick()
        d.Button102.PerformClick()
        Assert.Equal("請求書作成", Application.OpenForms.OfType(Of Demand01)().Single().Text)
        Assert.Equal("領収書作成", Application.OpenForms.OfType(Of Demand02)().Single().Text)
        d.Button104.PerformClick()
        Assert.True(d.IsDisposed)
    End Sub

    <Fact>
    Public Sub PreviewAndPrintAreOffWhenTheProgramIsLocked()
        RunMode = -1
        Dim b As New Demand01
        b.Show()
        Dim r As New Demand02
        r.Show()
        Assert.False(b.Button104.Enabled Or b.Button105.Enabled Or r.Button104.Enabled Or r.Button105.Enabled)
        Assert.True(b.Button107.Enabled And r.Button107.Enabled)
    End Sub

    <Fact>
    Public Sub OtherChargesAreDrawnUnderTheirHeadingAndEveryClientWithVisitsIsCounted()
        ' 鈴木 has an uninsured charge, 500 done twice.
        Sql(SatoVisits & "INSERT INTO 利用者予定データ (年, 月, 利用者番号, 番号, 種類, 項目, 単位数) VALUES (2026, 11, 2, 2, 0, 0, 500);" &
            "INSERT INTO 利用者実績 (年, 月, 利用者番号, 番号, 実績合計) VALUES (2026, 11, 2, 2, 2);")
        Dim b As New Demand01
        Open(b, b.PrintDocument1, b.Combo101)
        Check(b.Button104, b.PrintDocument1, b.CheckBox111, b.TextBox1)
        Dim r As New Demand02
        Open(r, r.PrintDocument1, r.Combo101)
        Check(r.Button104, r.PrintDocument1, r.CheckBox110, r.TextBox1)
    End Sub

    Private Sub Check(ByVal look As Button, ByVal doc As Drawing.Printing.PrintDocument, ByVal other As CheckBox, ByVal pageBox As TextBox)
        Preview(look)
        ' 佐藤, whose first actual row is 0, is counted.
        Assert.Equal("1/3", pageBox.Text)
        Assert.Equal({"1 " & Sato, "1 鈴木花子 身体介護１ 244x12=2928 3928/3928", "1 " & Yamada}, Pages)
        Dim withOther As List(Of Drawing.Bitmap) = Render(doc)
        other.Checked = False
        Dim without As List(Of Drawing.Bitmap) = Render(doc)
        ' 鈴木's insured line and a blank row as without その他費用, then the heading and his charge
        ' with its amount, 1,000, reaching further left than a 0 would; 山田 after him as without.
        For i As Integer = 0 To 3
            Assert.Equal(i >= 2, Line(withOther(1), i) <> Line(without(1), i))
            Assert.Equal(Line(without(2), i), Line(withOther(2), i))
        Next
        Assert.NotEqual(Line(without(1), 3, LMargin + 155, 10), Line(withOther(1), 3, LMargin + 155, 10))
    End Sub

    <Fact>
    Public Sub AClientWithOnlyOtherChargesIsCountedOnlyWhileTheyArePrinted()
        ' 佐藤's only visit is an uninsured charge, 500 once.
        Sql("INSERT INTO 利用者予定データ (年, 月, 利用者番号, 番号, 種類, 項目, 単位数) VALUES (2026, 11, 3, 1, 0, 0, 500);" &
            "INSERT INTO 利用者実績 (年, 月, 利用者番号, 番号, 実績合計) VALUES (2026, 11, 3, 1, 1);")
        Dim b As New Demand01
        Open(b, b.PrintDocument1, b.Combo101)
        Dim r As New Demand02
        Open(r, r.PrintDocument1, r.Combo101)
        CountedOnlyWhilePrinted(b.Button104, b.Button1, b.CheckBox111, b.TextBox1)
        CountedOnlyWhilePrinted(r.Button104, r.Button1, r.CheckBox110, r.TextBox1)
    End Sub

    Private Sub CountedOnlyWhilePrinted(ByVal look As Button, ByVal back As Button, ByVal other As CheckBox, ByVal pageBox As TextBox)
        Preview(look)
        Assert.Equal("1/3", pageBox.Text)
        back.PerformClick()
        other.Checked = False
        Preview(look)
        Assert.Equal("1/2", pageBox.Text)
        Assert.Equal({"1 " & Suzuki, "1 " & Yamada}, Pages)
    End Sub

    <Fact>
    Public Sub AClientWhoseLinesFillAPageIsFollowedByTheNextClient()
        ' 鈴木 has 13 services, as many lines as a page holds.
        Dim rows As New List(Of String)
        For n As Integer = 2 To 13
            rows.Add("INSERT INTO 利用者予定データ (年, 月, 利用者番号, 番号, 種類, 項目, 単位数) VALUES (2026, 11, 2, " & n & ", 11, 1111, 244);" &
                     "INSERT INTO 利用者実績 (年, 月, 利用者番号, 番号, 実績合計) VALUES (2026, 11, 2, " & n & ", 1)")
        Next
        Sql(String.Join(";", rows))
        Dim b As New Demand01
        Open(b, b.PrintDocument1, b.Combo101)
        Preview(b.Button104)
        Assert.Equal({"1 " & Yamada}, Pages.Skip(1))
        Dim r As New Demand02
        Open(r, r.PrintDocument1, r.Combo101)
        Preview(r.Button104)
        Assert.Equal({"1 " & Yamada}, Pages.Skip(1))
    End Sub

    ''' <summary>The dark pixels of detail row i of page b, from x mm for w mm, as a number.</summary>
    Private Shared Function Line(ByVal b As Drawing.Bitmap, ByVal i As Integer, Optional ByVal x As Single = 0, Optional ByVal w As Single = 210) As Integer
        Dim k As Double = Drawing.Graphics.FromImage(b).DpiX / 25.4
        Dim s As New System.Text.StringBuilder
        For y As Integer = CInt((TMargin + 56 + i * Ystep) * k) To CInt((TMargin + 56 + (i + 1) * Ystep) * k) - 1
            For p As Integer = CInt(x * k) To CInt((x + w) * k) - 1
                s.Append(If(b.GetPixel(p, y).GetBrightness() < 0.5, "1", "0"))
            Next
        Next
        Return s.ToString().GetHashCode()
    End Function

End Class
