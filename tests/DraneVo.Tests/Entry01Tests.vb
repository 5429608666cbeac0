''' <summary>
''' Drives the monthly plan entry form Entry01 through its grid, whose cells are addressed as line,
''' column and sub-row. Column 8 + d of sub-row 1 holds day d's count, and column 40 holds the
''' line's total. Helpers pick clients, type into cells and press Enter, while OnDialog answers the
''' selection dialogs that Enter opens. The tests then read the grid, the saved plan and helper
''' rows, and the settings file.
''' </summary>
Public Class Entry01Tests
    Inherits ProgramTest

    ''' <summary>Clients 1 山田 (要介護１) and 2 佐藤 (要支援１), offices 1-3, staff of office 1.</summary>
    Private Shared Sub MasterRows()
        ' The offices take nine values each, of which only number, name and reading are filled.
        Sql("INSERT INTO 利用者 (利用者番号, 利用者名・漢字, 利用者名・カナ, 要介護状態) VALUES (1, '山田 太郎', 'ヤマダ', 3), (2, '佐藤 花子', 'サトウ', 1);" &
            "INSERT INTO 介護事業所 VALUES (1, 'さくら居宅介護支援', 'サクラ', '', '', '', '', '', ''), (2, 'ひまわり訪問介護', 'ヒマワリ', '', '', '', '', '', ''), (3, 'あおば介護', 'アオバ', '', '', '', '', '', '');" &
            "INSERT INTO 介護事業所社員 VALUES (1, '田中 美咲', 'タナカ', 1), (2, '高橋 健', 'タカハシ', 1);")
    End Sub

    Private Shared Function Open() As Entry01
        Dim f As New Entry01
        f.Show()
        ' Pump lets the work queued by showing the form finish before the test touches it.
        Pump()
        Return f
    End Function

    ''' <summary>Picks the client through the list (sorted by reading: 佐藤, 山田).</summary>
    Private Shared Sub Client(ByVal f As Entry01, ByVal index As Integer)
        f.Button101.PerformClick()
        ' Index 0 is 佐藤 and index 1 is 山田, as the list is sorted by reading.
        f.ListBox101.SelectedIndex = index
    End Sub

    Private Shared Sub Press(ByVal f As Entry01, ByVal mrow As Integer, ByVal col As Integer, ByVal row As Integer)
        f.mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(mrow, col, row)
        ' ChrW(13) is the Enter key, raised through OnKeyPress as if typed in the active cell.
        Raise(f.mrs101, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    ''' <summary>Types a value into a cell and leaves it, as LeaveCell then sees it.</summary>
    Private Shared Sub Cell(ByVal f As Entry01, ByVal mrow As Integer, ByVal col As Integer, ByVal row As Integer, ByVal v As Object)
        f.mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(mrow, col, row)
        f.mrs101(mrow, col, row).Value = v
        ' Moving to another cell of the same line is what makes the grid leave the edited cell.
        f.mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(mrow, 8, 1)
    End Sub

    ''' <summary>Answers the next dialog of type T when it shows.</summary>
    Private Shared Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        ' The dialogs are modal, so the test thread stays in the call that shows them. A Forms
        ' timer still ticks in the modal message loop and can reach the dialog.
        Dim tm As New Timer With {.Interval = 30}
        AddHandler tm.Tick, Sub()
                                For Each d As Form In Application.OpenForms
                                    If TypeOf d Is T AndAlso d.Visible Then
                                        ' The timer is disposed before act runs, so a later tick
                                        ' cannot answer this dialog twice or answer a later one.
                                        tm.Dispose()
                                        act(CType(d, T))
                                        Exit For
                                    End If
                                Next
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Chooses a service in SelectAllowance for the line (Enter on its empty kind).</summary>
    Private Shared Sub Service(ByVal f As Entry01, ByVal mrow As Integer, ByVal kind As Integer, ByVal item As Integer)
        OnDialog(Of SelectAllowance)(Sub(d)
                                         For i As Integer = 0 To d.DataView1.Count - 1
                                             ' If several rows match, the last one wins. If none
                                             ' matches, Button101 is pressed with the list as it
                                             ' was.
                                             If d.DataView1(i)("種類") = kind And d.DataView1(i)("項目") = item Then d.ListBox101.SelectedIndex = i
                                         Next
                                         d.Button101.PerformClick()
                                     End Sub)
        ' The timer is started before Press, which is what opens the dialog.
        Press(f, mrow, 6, 0)
    End Sub

    ''' <summary>Chooses the providing office in SelectCompany (Enter on an office number of 0).</summary>
    Private Shared Sub Office(ByVal f As Entry01, ByVal mrow As Integer, ByVal num As Integer)
        OnDialog(Of SelectCompany)(Sub(d)
                                       For i As Integer = 0 To d.DataView1.Count - 1
                                           If d.DataView1(i)("居宅支援事業所番号") = num Then d.ListBox101.SelectedIndex = i
                                       Next
                                       d.Button101.PerformClick()
                                   End Sub)
        ' Column 22 is the office number cell, and Enter there with number 0 opens SelectCompany.
        Press(f, mrow, 22, 0)
    End Sub

    <Fact>
    Public Sub MonthlyPlanIsEnteredCopiedTotalledAndSaved()
        MasterRows()
        Dim f As Entry01 = Open()
        Client(f, 1)
        Assert.Equal("山田 太郎", f.Label101.Text)
        f.Button102.PerformClick()
        f.ListBox102.SelectedIndex = 1
        f.Button103.PerformClick()
        f.ListBox103.SelectedIndex = 1
        Assert.Equal("さくら居宅介護支援", f.Edit202.Text)
        ' The office and staff chosen in the lists appear in the header boxes and are later saved
        ' to the settings file.
        Assert.Equal("田中 美咲", f.Edit203.Text)

        f.Button104.PerformClick()
        f.Button104.PerformClick()
        Service(f, 0, 11, 1211)
        Office(f, 0, 2)
        Assert.Equal("身体介護２", f.mrs101(0, 8, 0).Value)
        Assert.Equal("ひまわり訪問介護", f.mrs101(0, 25, 0).Value)
        Cell(f, 0, 6, 1, "0900")
        Cell(f, 0, 7, 1, "0945")
        Cell(f, 0, 9, 1, 1)
        ' Start at 09:00 and end at 09:45, with one visit each on days 1 and 2.
        Cell(f, 0, 10, 1, 1)
        ' Day 1 (a Tuesday in December 2026) onto the 8th, 15th, 22nd and 29th.
        f.mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(0, 9, 1)
        f.Button108.PerformClick()
        ' Button108 copies the active day 1 to the same weekday through the month. Day 29 gets 1,
        ' and the total counts days 1, 2, 8, 15, 22 and 29, six.
        Assert.Equal(1, f.mrs101(0, 37, 1).Value)
        Assert.Equal(6, f.mrs101(0, 40, 1).Value)
        Service(f, 1, 11, 2211)
        Office(f, 1, 3)
        Cell(f, 1, 11, 1, 2)
        Assert.Equal(2, f.mrs101(1, 40, 1).Value)
        Assert.Empty(Messages)

        ' To February 2026: December is saved, the grid has 28 days.
        Answer(DialogResult.Yes)
        f.Combo201.SelectedIndex = 1
        ' Answering Yes to the question raised by the month change saves December's two lines
        ' first.
        Assert.Equal(2, Rows("SELECT * FROM 利用者予定データ WHERE 月 = 12").Length)
        Assert.Equal("28", f.mrs101.ColumnHeaders(36, 2).Caption)
        Assert.Equal("", f.mrs101.ColumnHeaders(37, 2).Caption)
        f.Button104.PerformClick()
        ' February has no day 29, so that column is disabled and its header empty.
        Assert.False(f.mrs101(0, 37, 1).Enabled)
        Cell(f, 0, 36, 1, 1)
        Assert.Equal(1, f.mrs101(0, 40, 1).Value)

        ' To the other client: February's line is saved.
        Answer(DialogResult.Yes)
        Client(f, 0)
        Assert.Equal("佐藤 花子", f.Label101.Text)
        f.Button106.PerformClick()

        Assert.Equal(New String() {"2026|12|1|1|11|1211|0900|0945|2", "2026|12|1|2|11|2211|0000|0000|3", "2026|2|1|1|0|0|0000|0000|0"},
                     Rows("SELECT 年, 月, 利用者番号, 番号, 種類, 項目, 開始時間, 終了時間, サービス事業所番号 FROM 利用者予定データ ORDER BY ID"))
        ' Each 予定合計 matches the grid totals, 6 and 2, and February's line keeps its one visit on
        ' day 28.
        Assert.Equal(New String() {"12|1|2|1|1|0|6", "12|2|3|0|0|2|2", "2|1|0|0|0|0|1"},
                     Rows("SELECT 月, 番号, サービス事業所番号, 予定1, 予定2, 予定3, 予定合計 FROM 利用者予定 ORDER BY ID"))
        ' Day 16 stays 0 because only the active day 1 was copied, not day 2.
        Assert.Equal("1|1|0|1", Rows("SELECT 予定8, 予定15, 予定16, 予定29 FROM 利用者予定 WHERE ID = 1")(0))
        Assert.Equal(New String() {"12|1|2", "12|2|3", "2|1|0"}, Rows("SELECT 月, 番号, サービス事業所番号 FROM 利用者実績 ORDER BY ID"))
        Dim sys() As String = File.ReadAllLines(SYSFILEPATH.Replace("\", "/"))
        Assert.Equal("1|さくら居宅介護支援|1|田中 美咲", sys(6).Trim() & "|" & sys(7) & "|" & sys(14).Trim() & "|" & sys(15))
    End Sub

    <Fact>
    Public Sub TotalsCountAGroupOnceADayOrOnceAMonthByItsCalculationKind()
        MasterRows()
        ' Item 9111 is set to calculation kind 1 with unit 0 for this test only.
        Sql("UPDATE 介護給付費 SET 算定区分 = 1, 算定単位 = 0 WHERE 項目 = 9111")
        Dim f As Entry01 = Open()
        Client(f, 1)
        For i As Integer = 0 To 3
            f.Button104.PerformClick()
            Cell(f, i, 6, 0, 11)
            Cell(f, i, 7, 0, If(i < 2, 9111, 4001))
        Next
        Assert.Equal("通院等乗降介助", f.mrs101(1, 8, 0).Value)
        Assert.Equal(200, CInt(f.mrs101(2, 19, 0).Value))
        Cell(f, 0, 9, 1, 1)
        Cell(f, 0, 10, 1, 1)
        Cell(f, 1, 10, 1, 1)
        Cell(f, 1, 11, 1, 1)
        ' 算定区分 1, 算定単位 0: day 2 counts for the first line only.
        Assert.Equal(2, f.mrs101(0, 40, 1).Value)
        Assert.Equal(1, f.mrs101(1, 40, 1).Value)
        ' 算定区分 2: the group counts once in the month, on its first line.
        Cell(f, 3, 12, 1, 3)
        Assert.Equal(1, f.mrs101(2, 40, 1).Value)
        Assert.Equal(0, f.mrs101(3, 40, 1).Value)
    End Sub

    <Fact>
    Public Sub ServiceOutsideTheClientsCareLevelIsRefused()
        MasterRows()
        Dim f As Entry01 = Open()
        Client(f, 0)
        f.Button104.PerformClick()
        Service(f, 0, 11, 1111)
        ' Kind 11 item 1111 is refused for 佐藤, so the message shows and the kind cell stays 0.
        Assert.Equal(New String() {"種類、項目の選択エラーです！！"}, Messages.ToArray())
        Assert.Equal(0, CInt(f.mrs101(0, 6, 0).Value))
        Service(f, 0, 61, 1111)
        Assert.Equal(61, CInt(f.mrs101(0, 6, 0).Value))
        Assert.Equal(1, f.mrs101(0, 40, 1).Value)
        ' Only the first choice raised a message; kind 61 was taken without one.
        Assert.Single(Messages)
    End Sub

    <Fact>
    Public Sub TimesThatAreNoTimeOrOutsideTheServicesLengthAreRefused()
        MasterRows()
        Dim f As Entry01 = Open()
        Client(f, 1)
        f.Button104.PerformClick()
        Cell(f, 0, 6, 0, 11)
        Cell(f, 0, 7, 0, 2211)
        Cell(f, 0, 6, 1, "2575")
        ' 25:75 is no time, so the start cell is reset to 0000.
        Assert.Equal("0000", f.mrs101(0, 6, 1).Value)
        Cell(f, 0, 6, 1, "1400")
        Cell(f, 0, 7, 1, "1500")
        ' 14:00 to 15:00 is outside item 2211's length, so the end is reset, while 14:30 is then
        ' accepted.
        Assert.Equal("0000", f.mrs101(0, 7, 1).Value)
        Cell(f, 0, 7, 1, "1430")
        Assert.Equal("1430", f.mrs101(0, 7, 1).Value)
        ' One message is expected for each refused time.
        Assert.Equal(New String() {"開始時間、終了時間の入力エラーです！！", "開始時間、終了時間の入力エラーです！！"}, Messages.ToArray())
    End Sub

    <Fact>
    Public Sub DeletedLineTakesItsHelperPlansAndResultsAndLaterLinesMoveUp()
        MasterRows()
        Sql("INSERT INTO 利用者予定データ (年, 月, 利用者番号, 番号, 種類, 項目, 単位数, 開始時間, 終了時間, サービス事業所番号) VALUES (2026, 12, 1, 1, 11, 1211, 387, '0900', '0945', 2), (2026, 12, 1, 2, 11, 2211, 179, '1400', '1430', 3);" &
            "INSERT INTO 利用者予定 (年, 月, 利用者番号, 番号, サービス事業所番号, 予定1, 予定3, 予定合計) VALUES (2026, 12, 1, 1, 2, 1, 0, 1), (2026, 12, 1, 2, 3, 0, 1, 1);" &
            "INSERT INTO 利用者実績 (年, 月, 利用者番号, 番号, サービス事業所番号) VALUES (2026, 12, 1, 1, 2), (2026, 12, 1, 2, 3);" &
            "INSERT INTO ヘルパー員予定 (年, 月, 利用者番号, 番号, 日) VALUES (2026, 12, 1, 1, 1), (2026, 12, 1, 2, 3);" &
            "INSERT INTO ヘルパー員実績 (年, 月, 利用者番号, 番号, 日) VALUES (2026, 12, 1, 1, 1), (2026, 12, 1, 2, 3);")
        Dim f As Entry01 = Open()
        Client(f, 1)
        Assert.Equal(1, f.mrs101(1, 11, 1).Value)
        f.mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(0, 6, 0)
        f.Button105.PerformClick()
        Assert.Equal("1|3", Rows("SELECT 番号, 日 FROM ヘルパー員予定")(0))
        Assert.Equal(New String() {"1|3"}, Rows("SELECT 番号, 日 FROM ヘルパー員実績"))
        Assert.Equal("生活援助２", f.mrs101(0, 8, 0).Value)
        Assert.Equal(1, f.mrs101(0, 11, 1).Value)

        Answer(DialogResult.Yes)
        f.Button106.PerformClick()
        Assert.Equal(New String() {"1|2211"}, Rows("SELECT 番号, 項目 FROM 利用者予定データ"))
        Assert.Equal(New String() {"1|3|1"}, Rows("SELECT 番号, サービス事業所番号, 予定3 FROM 利用者予定"))
        ' After saving, one line is left in each table: number 1 with office 3.
        Assert.Equal(New String() {"1|3"}, Rows("SELECT 番号, サービス事業所番号 FROM 利用者実績"))
    End Sub

    <Fact>
    Public Sub StaffListOpensAgainAfterAClickOnTheSheet()
        MasterRows()
        Dim f As Entry01 = Open()
        f.Button103.PerformClick()
        Assert.True(f.ListBox103.Visible)
        Raise(f.mrs101, "OnClick", EventArgs.Empty)
        ' A click on the sheet hides the staff list, and Button103 must still be able to show it
        ' again.
        Assert.False(f.ListBox103.Visible)
        f.Button103.PerformClick()
        Assert.True(f.ListBox103.Visible)
    End Sub

End Class
