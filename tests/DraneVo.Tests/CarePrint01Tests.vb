Imports System.Drawing

''' <summary>
''' Clients and their December 2026 services (the month of the settings) for the slip forms:
''' offices 1 and 2; client 1 (ヤマダ) with line 1 of office 1 planned on days 1 and 3, done on day 1,
''' and line 2 of office 2 planned on day 2; client 2 (サトウ) with 16 lines of office 1 planned on
''' day 5, none done; client 3 (スズキ) with one line of office 2 planned and done on day 7; client 4
''' (タナカ) with none.
''' </summary>
Public MustInherit Class SlipTest
    Inherits ProgramTest

    Protected Sub New()
        CurrentPrinterName = "PDF"
        Dim sql As New List(Of String) From {
            "INSERT INTO 介護事業所 (居宅支援事業所番号, 居宅支援事業所名, 支援事業所番号) VALUES (1, 'ひまわり', '1310100011'), (2, 'さくら', '1310200022')",
            "INSERT INTO 利用者 (利用者番号, [利用者名・漢字], [利用者名・カナ], 支給限度基準) VALUES (1, '山田', 'ヤマダ', 16765), (2, '佐藤', 'サトウ', 19705), (3, '鈴木', 'スズキ', 0), (4, '田中', 'タナカ', 0)"}
        Line(sql, 1, 1, 1, {1, 3}, {1})
        Line(sql, 1, 2, 2, {2}, {})
        For i As Integer = 1 To 16
            Line(sql, 2, i, 1, {5}, {})
        Next
        Line(sql, 3, 1, 2, {7}, {7})
        ProgramTest.Sql(String.Join(";", sql))
    End Sub

    ''' <summary>Service line no of client uno (身体介護１, 244 units) at office, planned and done on the days given.</summary>
    Private Shared Sub Line(ByVal sql As List(Of String), ByVal uno As Integer, ByVal no As Integer, ByVal office As Integer, ByVal plan() As Integer, ByVal done() As Integer)
        Dim key As String = "2026, 12, " & uno & ", " & no & ", " & office
        sql.Add("INSERT INTO 利用者予定データ (年, 月, 利用者番号, 番号, サービス事業所番号, 種類, 項目, 単位数, 開始時間, 終了時間) VALUES (" & key & ", 11, 1111, 244, '0900', '0930')")
        For Each t As String In {"予定", "実績"}
            Dim days() As Integer = If(t = "予定", plan, done)
            sql.Add("INSERT INTO 利用者" & t & " (年, 月, 利用者番号, 番号, サービス事業所番号, " & t & "1, " & t & "2, " & t & "3, " & t & "5, " & t & "7, " & t & "合計) VALUES (" & key & _
                    ", " & String.Join(", ", Array.ConvertAll({1, 2, 3, 5, 7}, Function(d) If(Array.IndexOf(days, d) >= 0, "1", "0"))) & ", " & days.Length & ")")
        Next
    End Sub

    ''' <summary>Picks the clients from index st to en of the sorted lists.</summary>
    Protected Shared Sub Range(ByVal first As ComboBox, ByVal last As ComboBox, ByVal st As Integer, ByVal en As Integer)
        first.SelectedIndex = st
        last.SelectedIndex = en
    End Sub

    ''' <summary>
    ''' Whether anything is drawn in the cell of day d of slip line r, in its planned (upper) or done
    ''' (lower) half, with the page 12 mm and 8 mm in.
    ''' </summary>
    Protected Shared Function Ink(ByVal b As Bitmap, ByVal r As Integer, ByVal d As Integer, ByVal done As Boolean) As Boolean
        Dim k As Double = Graphics.FromImage(b).DpiX / 25.4
        Dim x0 As Integer = CInt((12 + 106 + d * 5 + 1) * k)
        Dim y0 As Integer = CInt((8 + 57 + r * 9 + If(done, 4.5, 0) + 0.8) * k)
        For x As Integer = x0 To x0 + CInt(3 * k)
            For y As Integer = y0 To y0 + CInt(2.9 * k)
                If b.GetPixel(x, y).GetBrightness() < 0.5 Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>Clicks button n of the preview's toolbar.</summary>
    Protected Shared Sub Tool(ByVal bar As ToolBar, ByVal n As Integer)
        Raise(bar, "OnButtonClick", New ToolBarButtonClickEventArgs(bar.Buttons(n)))
    End Sub

    ''' <summary>The pages of each job the document sends to the printer.</summary>
    Protected Shared Function Jobs(ByVal d As System.Drawing.Printing.PrintDocument) As List(Of Integer)
        Dim l As New List(Of Integer)
        AddHandler d.BeginPrint, Sub() l.Add(0)
        AddHandler d.PrintPage, Sub() l(l.Count - 1) += 1
        Return l
    End Function

End Class

Public Class CarePrint01Tests
    Inherits SlipTest

    <Fact>
    Public Sub PreviewShowsEachClientsPlannedDaysAndPrintAddsTheTickedAppendixSheets()
        Dim f As New CarePrint01
        f.Show()
        f.RadioButton112.Checked = True
        Range(f.ComboBox103, f.ComboBox105, 0, 1)
        f.Button104.PerformClick()
        Assert.Equal("1/3", f.TextBox1.Text)
        Dim p As List(Of Bitmap) = Render(f.PrintDocument1)
        Assert.Equal(3, p.Count)
        Assert.True(Ink(p(0), 0, 1, False) AndAlso Ink(p(0), 0, 3, False) AndAlso Ink(p(0), 1, 2, False))
        Assert.False(Ink(p(0), 0, 2, False) OrElse Ink(p(0), 0, 1, True))
        Assert.True(Ink(p(1), 14, 5, False) AndAlso Ink(p(2), 0, 5, False))
        Assert.False(Ink(p(2), 1, 5, False))

        Tool(f.ToolBar1, 4)
        Assert.Equal("2/3", f.TextBox1.Text)
        Assert.Equal(1, f.PrintPreviewControl1.StartPage)
        f.MenuItem4.PerformClick()
        Assert.True(f.MenuItem4.Checked AndAlso Not f.PrintPreviewControl1.AutoZoom)

        f.Button1.PerformClick()
        Assert.True(f.Panel1.Visible)
        f.CheckBox107.Checked = True
        f.CheckBox108.Checked = True
        Dim j As List(Of Integer) = Jobs(f.PrintDocument1)
        ' Every printed page is handed over as a landscape sheet, not only the first of a job.
        Dim wide As Boolean = True
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) wide = wide AndAlso e.PageBounds.Width > e.PageBounds.Height
        Answer(DialogResult.OK)
        f.Button105.PerformClick()
        Assert.Equal(New Integer() {3, 2, 2}, j.ToArray())
        Assert.True(wide)

        f.Number109.Value = 3
        f.Button107.PerformClick()
        LeftOffset(1) = 0
        SysLoad()
        Assert.Equal(3.0!, LeftOffset(1))
    End Sub

    <Fact>
    Public Sub AReversedRangeIsTurnedRoundAndClientsWithoutDataAreLeftOutWhenAsked()
        Dim f As New CarePrint01
        f.Show()
        Range(f.ComboBox103, f.ComboBox105, 3, 0)
        f.Button104.PerformClick()
        Assert.Equal("1/5", f.TextBox1.Text)
        f.Button1.PerformClick()
        f.RadioButton114.Checked = True
        f.Button104.PerformClick()
        Assert.Equal("1/4", f.TextBox1.Text)
        f.Button1.PerformClick()
        Answer(DialogResult.Cancel)
        f.Button105.PerformClick()
        Assert.Equal(New String() {"プリンターで印刷します。"}, Messages.ToArray())
    End Sub

End Class
