Imports System.Drawing

''' <summary>
''' The slip clients (1 山田, 2 佐藤, 3 鈴木, 4 田中) with three helpers and their December 2026
''' visits: helper 1 田中美代 (grade 1, サービス提供責任者, 常勤専従), 2 高橋節子 (grade 2, 訪問介護員,
''' 非常勤専従), 3 伊藤純 (grade 3, 管理者, 常勤兼務), each with rates 100 times the service kind
''' (1 to 6) plus 10 for 夜間 and 20 for 深夜. Planned visits (予定) and actual ones (実績, some
''' at other times) as Visit lists them; February 2026 has one planned visit of client 1.
''' </summary>
Public MustInherit Class CalendarTest
    Inherits SlipTest

    Protected Sub New()
        Dim q As New List(Of String)
        For Each h As String() In {New String() {"1", "田中美代", "タナカミヨ", "1", "2", "1"},
                                   New String() {"2", "高橋節子", "タカハシセツコ", "2", "3", "3"},
                                   New String() {"3", "伊藤純", "イトウジュン", "3", "1", "2"}}
            q.Add("INSERT INTO ヘルパー (ヘルパー員番号, ヘルパー員漢字, ヘルパー員カナ名, ヘルパー級, 職種コード, 勤務形態, " &
                    "[予防・通常], [予防・夜間], [予防・深夜], [生活援助・通常], [生活援助・夜間], [生活援助・深夜], " &
                    "[身体生活生活・通常], [身体生活生活・夜間], [身体生活生活・深夜], [身体生活同等・通常], [身体生活同等・夜間], [身体生活同等・深夜], " &
                    "[身体生活身体・通常], [身体生活身体・夜間], [身体生活身体・深夜], [身体介護・通常], [身体介護・夜間], [身体介護・深夜]) VALUES (" &
                    h(0) & ", '" & h(1) & "', '" & h(2) & "', " & h(3) & ", " & h(4) & ", " & h(5) &
                    ", 100, 110, 120, 200, 210, 220, 300, 310, 320, 400, 410, 420, 500, 510, 520, 600, 610, 620)")
        Next
        '        利用者, 日, ヘルパー, 予定の開始・終了, 実績の開始・終了, 介護種類
        Visit(q, 1, 1, 1, "0900", "0930", "0900", "0935", 6)
        Visit(q, 1, 1, 2, "1400", "1445", "1400", "1450", 2)
        Visit(q, 1, 8, 1, "0900", "0930", "0905", "0930", 6)
        Visit(q, 1, 10, 1, "0700", "0730", "0700", "0730", 6)
        Visit(q, 1, 31, 3, "1900", "1945", "", "", 2)
        Visit(q, 2, 19, 3, "2230", "2330", "2330", "0030", 6)
        Visit(q, 4, 5, 1, "1300", "1400", "1730", "1830", 1)
        q.Add("INSERT INTO ヘルパー員予定 (年, 月, 利用者番号, 番号, 日, 種類, 項目, ヘルパー員番号, 開始時間, 終了時間, 予定, 介護種類) VALUES (2026, 2, 1, 1, 2, 11, 1111, 1, '0900', '0930', 1, 6)")
        Sql(String.Join(";", q))
        CommonScheduleSW = 1
    End Sub

    Private Shared Sub Visit(ByVal q As List(Of String), ByVal uno As Integer, ByVal d As Integer, ByVal hno As Integer,
                             ByVal p1 As String, ByVal p2 As String, ByVal r1 As String, ByVal r2 As String, ByVal kind As Integer)
        Dim key As String = "2026, 12, " & uno & ", " & q.Count & ", " & d & ", 11, " & If(kind = 2, "2211", "1111") & ", " & hno
        q.Add("INSERT INTO ヘルパー員予定 (年, 月, 利用者番号, 番号, 日, 種類, 項目, ヘルパー員番号, 開始時間, 終了時間, 予定, 介護種類) VALUES (" & key & ", '" & p1 & "', '" & p2 & "', 1, " & kind & ")")
        If r1 <> "" Then q.Add("INSERT INTO ヘルパー員実績 (年, 月, 利用者番号, 番号, 日, 種類, 項目, ヘルパー員番号, 開始時間, 終了時間, 実績, 介護種類) VALUES (" & key & ", '" & r1 & "', '" & r2 & "', 1, " & kind & ")")
    End Sub

    ''' <summary>The menu button with the caption given, as the initial menu shows it.</summary>
    Protected Shared Function MenuButton(ByVal caption As String) As Button
        Dim m As New MainMenu
        m.Show()
        Return m.Controls.OfType(Of Button)().First(Function(b) b.Text = caption)
    End Function

    ''' <summary>The form of type T that is open.</summary>
    Protected Shared Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>The private field name of the form f.</summary>
    Protected Shared Function Field(ByVal f As Form, ByVal name As String) As Object
        Return f.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>Calls the private routine name of the form f.</summary>
    Protected Shared Sub Run(ByVal f As Form, ByVal name As String)
        f.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, Nothing)
    End Sub

    ''' <summary>Presses Enter in the box c.</summary>
    Protected Shared Sub Enter(ByVal c As Control)
        Raise(c, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    ''' <summary>The colour drawn most in the box x, y (mm) w by h of page b, other than white and grey.</summary>
    Protected Shared Function Colour(ByVal b As Bitmap, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single) As Color
        Dim k As Double = Graphics.FromImage(b).DpiX / 25.4
        Dim n As New Dictionary(Of Integer, Integer)
        For i As Integer = CInt(x * k) To CInt((x + w) * k)
            For j As Integer = CInt(y * k) To CInt((y + h) * k)
                Dim c As Color = b.GetPixel(i, j)
                If c.GetSaturation() > 0.3 OrElse c.GetBrightness() < 0.4 Then
                    Dim key As Integer = If(c.R > c.B + 60, 1, If(c.B > c.R + 60, 2, 0))
                    n(key) = If(n.ContainsKey(key), n(key), 0) + 1
                End If
            Next
        Next
        If n.Count = 0 Then Return Color.White
        Return {Color.Black, Color.Red, Color.Blue}(n.OrderByDescending(Function(p) p.Value).First().Key)
    End Function

End Class

Public Class CarePrint07Tests
    Inherits CalendarTest

    ' Ａ４横、余白 0 の表：左 25.2mm、上 26mm、日は 34mm 幅、行は 4.6mm（日付は２行目、訪問 j は 2 + 3j 行目から３行）
    Private Shared Function Day(ByVal b As Bitmap, ByVal col As Integer, ByVal row As Integer) As Color
        Return Colour(b, 25.2! + (col - 1) * 34 + 1, 26 + row * 4.6! + 0.5!, 32, 3.6!)
    End Function

    <Fact>
    Public Sub PlanCalendarShowsEachClientsVisitsPerDayAndPrintsAndKeepsTheOffsets()
        MenuButton("利用者月間予定表").PerformClick()
        Dim f As CarePrint07 = Opened(Of CarePrint07)()
        Assert.Equal("利用者月間予定表", f.Label1.Text)
        f.RadioButton109.Checked = True
        f.Button103.PerformClick()
        ' 12月は火曜日から31日：５週で１利用者３ページ、予定のある利用者 1, 2, 4
        Assert.Equal("1/9", f.TextBox1.Text)
        Dim p As List(Of Bitmap) = Render(f.PrintDocument1)
        Assert.Equal(9, p.Count)
        Assert.Equal(Color.Black, Day(p(0), 3, 2))          ' 1日 09:00 田中
        Assert.Equal(Color.Black, Day(p(0), 3, 5))          ' 1日 14:00 高橋
        Assert.Equal(Color.White, Day(p(0), 3, 8))
        Assert.Equal(Color.White, Day(p(0), 4, 2))          ' 2日は無し
        Assert.Equal(Color.Blue, Day(p(0), 7, 1))           ' 土曜 5日
        Assert.Equal(Color.Red, Day(p(0), 1, 17))           ' 日曜 6日
        Assert.Equal(Color.Black, Day(p(0), 3, 18))         ' 8日
        Assert.Equal(Color.Black, Day(p(2), 5, 2))          ' 31日 19:00 伊藤
        Assert.Equal(Color.White, Day(p(3), 7, 2))          ' 佐藤は 19日（２ページ目）だけ
        Assert.Equal(Color.Black, Day(p(4), 7, 2))

        Tool(f.ToolBar1, 4)
        Assert.Equal("2/9", f.TextBox1.Text)
        f.MenuItem4.PerformClick()
        Assert.True(f.MenuItem4.Checked AndAlso Not f.PrintPreviewControl1.AutoZoom)
        f.Button1.PerformClick()
        Assert.True(f.Panel1.Visible)

        Dim j As List(Of Integer) = Jobs(f.PrintDocument1)
        Answer(DialogResult.OK)
        f.Button104.PerformClick()
        Assert.Equal(New Integer() {9}, j.ToArray())
        f.Number106.Value = 3
        f.Button106.PerformClick()
        LeftOffset(7) = 0
        SysLoad()
        Assert.Equal(3.0!, LeftOffset(7))
    End Sub

    <Fact>
    Public Sub ActualCalendarShowsOnlyVisitsDoneAndFebruaryWithItsHolidaysTakesFourWeeks()
        MenuButton("利用者月間実績表").PerformClick()
        Dim f As CarePrint07 = Opened(Of CarePrint07)()
        Assert.Equal("利用者月間実績表", f.Text)
        f.RadioButton109.Checked = True
        f.Button103.PerformClick()
        Dim p As List(Of Bitmap) = Render(f.PrintDocument1)
        Assert.Equal(9, p.Count)
        Assert.Equal(Color.White, Day(p(2), 5, 2))          ' 31日の予定は実績なし
        Assert.Equal(Color.Black, Day(p(6), 7, 2))          ' 田中 5日

        f.Button1.PerformClick()
        CommonScheduleSW = 1
        f.Combo101.Value = "2"
        f.Button103.PerformClick()
        ' 2026年2月は日曜日から28日：４週で２ページ、11日（水）と 23日（月）は祝日
        Assert.Equal("1/2", f.TextBox1.Text)
        p = Render(f.PrintDocument1)
        Assert.Equal(2, p.Count)
        Assert.Equal(Color.Black, Day(p(0), 2, 2))
        Assert.Equal(Color.Red, Day(p(0), 4, 17))
        Assert.Equal(Color.Black, Day(p(0), 5, 17))
        Assert.Equal(Color.Red, Day(p(1), 2, 17))
    End Sub

End Class
