''' <summary>
''' Checks the helper pay statement by rebuilding its arrays per helper through SetArray and
''' flattening them into text rows. Visits, hours, rates and amounts can then be compared per
''' client, time band and kind. A second test changes the time unit and rounding settings between
''' rebuilds and checks the hours and amounts that follow from them.
''' </summary>
Public Class CarePrint17Tests
    Inherits CalendarTest

    ''' <summary>
    ''' GetField returns Nothing for an unknown name, so a misspelt field fails here with a
    ''' NullReferenceException.
    ''' </summary>
    Private Shared Sub SetField(ByVal f As Form, ByVal name As String, ByVal v As Object)
        f.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, v)
    End Sub

    ''' <summary>The statement rows of helper n (番号順) as client/band/kind: visits, hours, rate, amount.</summary>
    Private Shared Function Rows(ByVal f As CarePrint17, ByVal n As Integer) As List(Of String)
        Dim l As New List(Of String)
        ' SetArray builds the arrays for the helper held in NowHelperCount, so that field must be
        ' set first.
        SetField(f, "NowHelperCount", n)
        Run(f, "SetArray")
        Dim u() As String = Field(f, "UserNum")
        Dim b() As Integer = Field(f, "Kinmu")
        Dim c(,) As Integer = Field(f, "Kaisu")
        Dim h(,) As Single = Field(f, "Kadou")
        Dim t(,) As Integer = Field(f, "Tanka")
        Dim a(,) As Long = Field(f, "Kingaku")
        For i As Integer = 0 To CInt(Field(f, "LineCount")) - 1
            For k As Integer = 0 To 5
                ' Only kinds with visits give a row. For example, "1/0/6: 2 1.00 600 600" is
                ' client 1, band 0, kind 6, two visits of 35 + 25 minutes = 1.00 hour at a rate of
                ' 600.
                If c(i, k) <> 0 Then l.Add(u(i) & "/" & b(i) & "/" & k + 1 & ": " & c(i, k) & " " & Format(h(i, k), "0.00") & " " & t(i, k) & " " & a(i, k))
            Next
        Next
        Return l
    End Function

    <Fact>
    Public Sub PayStatementShowsEachHelpersVisitsHoursRatesAndAmountsPerClientAndTimeBand()
        ' 10日の訪問は2回
        Sql("UPDATE ヘルパー員実績 SET 実績 = 2 WHERE 日 = 10")
        MenuButton("ヘルパー支給額").PerformClick()
        Dim f As CarePrint17 = Opened(Of CarePrint17)()
        f.RadioButton109.Checked = True
        f.Button103.PerformClick()
        ' 実績のあるヘルパー員 1, 2, 3
        Assert.Equal("1/3", f.TextBox1.Text)
        Assert.Equal(3, Render(f.PrintDocument1).Count)
        ' 田中：山田の身体介護は通常 2回（35分と25分、1分単位）と夜間 2回（7:00～7:30 の実績 2）、
        ' 田中の予防は 17:30～18:30 が通常と夜間に分かれる。時間は回数分、金額は時間×単価
        Assert.Equal(New String() {"1/0/6: 2 1.00 600 600", "1/1/6: 2 1.00 610 610", "4/0/1: 1 0.50 100 50", "4/1/1: 1 0.50 110 55"}, Rows(f, 1))
        Dim s() As Long = Field(f, "Shokei")
        ' Totals per kind: kind 1 is 50 + 55 = 105 and kind 6 is 600 + 610 = 1210.
        Assert.Equal(New Long() {105, 0, 0, 0, 0, 1210}, s)
        ' 伊藤：23:30～0:30 は深夜、予定だけの訪問は入らない
        Assert.Equal(New String() {"2/2/6: 1 1.00 620 620"}, Rows(f, 3))

        f.Button1.PerformClick()
        Dim j As List(Of Integer) = Jobs(f.PrintDocument1)
        Answer(DialogResult.OK)
        f.Button104.PerformClick()
        ' A single entry of 3, matching the three pages previewed above.
        Assert.Equal(New Integer() {3}, j.ToArray())
        f.Number107.Value = 4
        f.Button106.PerformClick()
        TopOffset(17) = 0
        SysLoad()
        Assert.Equal(4.0!, TopOffset(17))
    End Sub

    <Fact>
    Public Sub StartAndEndTimesAreRoundedToTheUnitOfTheSettingsUpToTheNearestOrDown()
        Dim f As New CarePrint17
        f.Show()
        f.RadioButton109.Checked = True
        f.Button103.PerformClick()
        ' 高橋：山田の生活援助 14:00～14:50、単価 200。単位は分、端数は 0:切上げ 1:四捨五入 2:切捨て
        For Each c As Integer() In {New Integer() {1, 0}, New Integer() {15, 0}, New Integer() {15, 1}, New Integer() {30, 2}, New Integer() {60, 2}}
            ' Rows reruns SetArray, so each new setting takes effect without pressing Button103
            ' again.
            TimeCalcUnit = c(0)
            TimeCalcRound = c(1)
            Dim r As List(Of String) = Rows(f, 2)
            ' The unit times 10 plus the rounding gives one key per case, e.g. 15 and 1 give 151.
            Select Case c(0) * 10 + c(1)
                ' 50 minutes is 0.833 hours, and 0.833 × 200 rounds to 167.
                Case 10 : Assert.Equal(New String() {"1/0/2: 1 0.83 200 167"}, r)
                Case 150 : Assert.Equal(New String() {"1/0/2: 1 1.00 200 200"}, r)       ' 14:00～15:00
                ' 14:50 rounded to the nearest 15 minutes is 14:45, giving 0.75 hours and 150.
                Case 151 : Assert.Equal(New String() {"1/0/2: 1 0.75 200 150"}, r)       ' 14:00～14:45
                Case 302 : Assert.Equal(New String() {"1/0/2: 1 0.50 200 100"}, r)       ' 14:00～14:30
                ' Start and end both round down to 14:00, so no time is left and no row appears.
                Case 602 : Assert.Empty(r)                                              ' 14:00～14:00
            End Select
        Next
    End Sub

End Class
