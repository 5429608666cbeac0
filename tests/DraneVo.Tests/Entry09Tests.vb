Imports System.Drawing

''' <summary>
''' Two clients, two helpers with wages, and their visits of December 2026 (the month of the settings)
''' and January 2027, planned and done (利用者予定データ, 利用者予定/実績 and ヘルパー員予定/実績 alike):
''' 山田 (1, 本人負担率 10): line 1 身体介護２ 09:00-10:00 by 鈴木 (1) on 12/1, 8, 15, 22, 29 (done 1, 8,
''' 15) and 1/4, 1/5; line 2 生活援助２ 17:30-18:30 by 高橋 (2) on 12/3, 10 (both done).
''' 佐藤 (2, 本人負担率 0): line 1 身体介護１ 10:00-10:30 by 鈴木 on 12/2, 9 (done 2); line 2 身体介護２
''' 09:30-10:30 by 高橋 on 12/8, 31 (done 8) and 1/2; line 3 身体介護１ 22:00-23:00 by 鈴木 on 12/24 (done).
''' 鈴木 is paid as grade 1 (身体介護 1700/2125/2550 an hour), 高橋 as grade 2 (生活援助 1100/1375).
''' </summary>
Public MustInherit Class MonthDataTest
    Inherits ProgramTest

    Protected Sub New()
        Dim sql As New List(Of String) From {
            "INSERT INTO 利用者 (利用者番号, [利用者名・漢字], [利用者名・カナ], 本人負担率) VALUES (1, '山田太郎', 'ヤマダタロウ', 10), (2, '佐藤花子', 'サトウハナコ', 0)",
            "INSERT INTO ヘルパー VALUES (1, '鈴木一郎', 'スズキイチロウ', '', '', '', '', '', 0, '', '', 1, 3, 1, 1300, 1625, 1950, 1200, 1500, 1800, 1400, 1750, 2100, 1500, 1875, 2250, 1600, 2000, 2400, 1700, 2125, 2550, ''), " &
            "(2, '高橋二郎', 'タカハシジロウ', '', '', '', '', '', 0, '', '', 2, 3, 3, 1200, 1500, 1800, 1100, 1375, 1650, 1300, 1625, 1950, 1400, 1750, 2100, 1500, 1875, 2250, 1600, 2000, 2400, '')"}
        Visits(sql, 12, 1, 1, 1211, 387, "0900", "1000", 1, 6, {1, 8, 15, 22, 29}, {1, 8, 15})
        Visits(sql, 12, 1, 2, 2211, 179, "1730", "1830", 2, 2, {3, 10}, {3, 10})
        Visits(sql, 12, 2, 1, 1111, 244, "1000", "1030", 1, 6, {2, 9}, {2})
        Visits(sql, 12, 2, 2, 1211, 387, "0930", "1030", 2, 6, {8, 31}, {8})
        Visits(sql, 12, 2, 3, 1111, 244, "2200", "2300", 1, 6, {24}, {24})
        Visits(sql, 1, 1, 1, 1211, 387, "0900", "1000", 1, 6, {4, 5}, {})
        Visits(sql, 1, 2, 1, 1211, 387, "0930", "1030", 2, 6, {2}, {})
        ProgramTest.Sql(String.Join(";", sql))
    End Sub

    ''' <summary>Service line no (種類 11, item) of client uno in month mm, by helper h, planned and done on the days given.</summary>
    Protected Shared Sub Visits(ByVal sql As List(Of String), ByVal mm As Integer, ByVal uno As Integer, ByVal no As Integer, ByVal item As Integer, ByVal units As Integer,
                                ByVal st As String, ByVal en As String, ByVal h As Integer, ByVal kind As Integer, ByVal plan() As Integer, ByVal done() As Integer)
        Dim key As String = If(mm = 12, 2026, 2027) & ", " & mm & ", " & uno & ", " & no
        sql.Add("INSERT INTO 利用者予定データ (年, 月, 利用者番号, 番号, 種類, 項目, 単位数, 開始時間, 終了時間, サービス事業所番号) VALUES (" & key & ", 11, " & item & ", " & units & ", '" & st & "', '" & en & "', 1)")
        For Each t As String In {"予定", "実績"}
            Dim days() As Integer = If(t = "予定", plan, done)
            Dim cols As New List(Of String), vals As New List(Of String)
            For d As Integer = 1 To 31
                cols.Add(t & d)
                vals.Add(If(Array.IndexOf(days, d) >= 0, "1", "0"))
            Next
            sql.Add("INSERT INTO 利用者" & t & " (年, 月, 利用者番号, 番号, サービス事業所番号, " & String.Join(", ", cols) & ", " & t & "合計) VALUES (" & key & ", 1, " & String.Join(", ", vals) & ", " & days.Length & ")")
            For Each d As Integer In days
                sql.Add("INSERT INTO ヘルパー員" & t & " (年, 月, 利用者番号, 番号, 日, 種類, 項目, ヘルパー員番号, 開始時間, 終了時間, " & t & ", 交通費, 休日費, 介護種類) VALUES (" &
                        key & ", " & d & ", 11, " & item & ", " & h & ", '" & st & "', '" & en & "', 1, 0, 0, " & kind & ")")
            Next
        Next
    End Sub

    ''' <summary>The pages a print of d (or the click on print that prints it) sends, made as a preview makes them.</summary>
    Protected Shared Function Pages(ByVal d As System.Drawing.Printing.PrintDocument, Optional ByVal print As Button = Nothing) As List(Of Bitmap)
        Dim pc As New System.Drawing.Printing.PreviewPrintController
        d.PrintController = pc
        If print Is Nothing Then d.Print() Else print.PerformClick()
        Return New List(Of Bitmap)(Array.ConvertAll(pc.GetPreviewPageInfo(), Function(p) CType(p.Image, Bitmap)))
    End Function

    ''' <summary>Whether anything is drawn in the rectangle of b.</summary>
    Protected Shared Function Ink(ByVal b As Bitmap, ByVal x0 As Integer, ByVal y0 As Integer, ByVal w As Integer, ByVal h As Integer) As Boolean
        For x As Integer = x0 To x0 + w - 1
            For y As Integer = y0 To y0 + h - 1
                If b.GetPixel(x, y).GetBrightness() < 0.5 Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>Picks day d in the month calendar.</summary>
    Protected Shared Sub Pick(ByVal c As MonthCalendar, ByVal d As Date)
        Raise(c, "OnDateSelected", New DateRangeEventArgs(d, d))
    End Sub

End Class

Public Class Entry09Tests
    Inherits MonthDataTest

    Private Shared Function Row(ByVal f As Entry09, ByVal r As Integer) As String
        Dim l As New List(Of String)
        For c As Integer = 0 To 7
            l.Add(Convert.ToString(f.Sheet1(c, r).Value))
        Next
        Return String.Join(" ", l)
    End Function

    <Fact>
    Public Sub SalesPayAndProfitPerClientWithTotalsSortedBothWaysAndPreviewed()
        CurrentPrinterName = "PDF"
        Dim f As New Entry09
        f.Show()
        f.Button101.PerformClick()
        ' Sales are units over the co-payment (387 / 10 % = 3870 a visit; 佐藤 without one: units as
        ' they are); pay is hours at the wage of each band the visit spends time in: 17:30-18:30 is
        ' half an hour at 1100 and half an hour at 1375.
        Assert.Equal("2 佐藤花子 1506 7450 -5944 875 5000 -4125", Row(f, 0))
        Assert.Equal("1 山田太郎 22930 10976 11954 15190 7576 7614", Row(f, 1))
        Assert.Equal(" 合　　計 24436 18426 6010 16065 12576 3489", Row(f, 2))
        f.RadioButton302.Checked = True
        f.Button101.PerformClick()
        Assert.Equal("1 山田太郎", Row(f, 0).Substring(0, 6))
        Assert.Equal(3, f.Sheet1.MaxRows)

        ' The preview's print button prints the summary on the printer.
        Dim printed As Integer = 0
        AddHandler f.Sheet1.PrintPage, Sub(s, e) printed += If(f.Sheet1.Document.PrintController.IsPreview, 0, 1)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               Dim bar As ToolBar = f.PrintPreviewDialog1.Controls.OfType(Of ToolBar)().First()
                               Raise(bar, "OnButtonClick", New ToolBarButtonClickEventArgs(bar.Buttons(0)))
                               f.PrintPreviewDialog1.Close()
                           End Sub
        t.Start()
        f.Button102.PerformClick()
        Assert.Equal(1, printed)
        Dim p As List(Of Bitmap) = Pages(f.Sheet1.Document)
        ' One landscape page: the title centred at the top and the page number at the bottom right.
        Assert.Equal(1, p.Count)
        Assert.True(p(0).Width > p(0).Height)
        Assert.True(Ink(p(0), 500, 45, 160, 20) AndAlso Ink(p(0), 930, 730, 80, 15))
    End Sub

    <Fact>
    Public Sub VisitsCrossingIntoTheEveningOrNightArePaidAtBothBandsAndRunModeMinusOneStopsPrinting()
        Dim sql As New List(Of String) From {"INSERT INTO 利用者 (利用者番号, [利用者名・漢字], [利用者名・カナ]) VALUES (3, '田中', 'タナカ')"}
        Visits(sql, 12, 3, 1, 1211, 387, "0730", "0830", 1, 6, {5}, {})
        Visits(sql, 12, 3, 2, 1211, 387, "2130", "2230", 1, 6, {6}, {})
        ' Line 3's service has no row in 介護給付費, so its visit is paid nothing.
        Visits(sql, 12, 3, 3, 9999, 100, "0900", "1000", 1, 6, {7}, {})
        ProgramTest.Sql(String.Join(";", sql))
        Dim f As New Entry09, mode As Integer = RunMode
        RunMode = -1
        Try
            f.Show()
            f.RadioButton302.Checked = True
            f.Button101.PerformClick()
        Finally
            RunMode = mode
        End Try
        ' 07:30-08:00 at the 夜間 rate of the early band, 08:00-08:30 at 通常: 1062 + 850; 21:30-22:00 at
        ' 夜間 and 22:00-22:30 at 深夜: 1062 + 1275.
        Assert.Equal("4249", Convert.ToString(f.Sheet1(3, 2).Value))
        Assert.False(f.Button102.Enabled)
    End Sub

End Class
