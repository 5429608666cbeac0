''' <summary>
''' What Entry02 and Entry03 share in their tests: the clients, helpers and planned lines of
''' December 2026, the database read back, and the visit dialog (InputPlan) answered by actions.
''' </summary>
Public MustInherit Class VisitTest
    Inherits ProgramTest

    ''' <summary>Each dialog that opens runs the next action; with none left it is cancelled.</summary>
    Protected Shared ReadOnly Inputs As New Queue(Of Action(Of InputPlan))
    ''' <summary>
    ''' Polls every 30 ms for an open visit dialog; it is an instance field started at the end of
    ''' the constructor, so each test object watches for its own dialogs.
    ''' </summary>
    Private WithEvents DialogWatch As New Timer With {.Interval = 30}

    ''' <summary>
    ''' Clients 1 田中太郎 (line 1 身体介護１ 09:00-10:00 planned on days 3, 10 and 17, line 2
    ''' 生活援助２ 14:00-15:00 on day 5) and 2 高橋花子 (line 1 09:30-10:30 on days 3 and 10);
    ''' helpers 1 山田花子, 2 佐藤一郎, 3 鈴木次郎; the given rows of table visits.
    ''' </summary>
    Protected Sub New(ByVal visits As String, ByVal ParamArray rows() As String)
        ' Inputs is Shared, so actions a previous test left unused would otherwise answer this
        ' test's dialogs.
        Inputs.Clear()
        Dim sql As String = "INSERT INTO 利用者 (利用者番号, 利用者名・漢字, 利用者名・カナ) VALUES (1, '田中太郎', 'タナカタロウ'), (2, '高橋花子', 'タカハシハナコ');" &
            "INSERT INTO ヘルパー (ヘルパー員番号, ヘルパー員漢字, ヘルパー員カナ名) VALUES (1, '山田花子', 'ヤマダハナコ'), (2, '佐藤一郎', 'サトウイチロウ'), (3, '鈴木次郎', 'スズキジロウ');" &
            "INSERT INTO 利用者予定データ (年, 月, 利用者番号, 番号, 種類, 項目, 単位数, 開始時間, 終了時間, サービス事業所番号) VALUES " &
            "(2026, 12, 1, 1, 11, 1111, 0, '0900', '1000', 0), (2026, 12, 1, 2, 11, 2211, 0, '1400', '1500', 0), (2026, 12, 2, 1, 11, 1111, 0, '0930', '1030', 0);"
        ' Each array holds client, line, then the planned days. The search starts at index 2 so
        ' the client and line numbers are never read as days. For {1, 1, 3, 10, 17}, plan(2),
        ' plan(9) and plan(16) become "1", and the total is 5 - 2 = 3.
        For Each line As Integer() In {New Integer() {1, 1, 3, 10, 17}, New Integer() {1, 2, 5}, New Integer() {2, 1, 3, 10}}
            ' Upper bound 30 gives 31 entries, days 1 to 31.
            Dim plan(30) As String
            For d As Integer = 0 To 30
                plan(d) = If(Array.IndexOf(line, d + 1, 2) >= 0, "1", "0")
            Next
            For Each t As String In {"予定", "実績"}
                ' The 予定 row gets the day flags and their count; the 実績 row gets 32 zeros, 31 days
                ' plus the total.
                sql &= "INSERT INTO 利用者" & t & " (年, 月, 利用者番号, 番号, サービス事業所番号, " & String.Join(", ", Enumerable.Range(1, 31).Select(Function(d) t & d)) & ", " & t & "合計) VALUES (2026, 12, " & line(0) & ", " & line(1) & ", 0, " &
                       If(t = "予定", String.Join(", ", plan) & ", " & (line.Length - 2), String.Join(", ", Enumerable.Repeat("0", 32))) & ");"
            Next
        Next
        For Each r As String In rows
            ' Each row string supplies client, line, day, type, item, helper, start, end and the
            ' flag, and the constructor appends zeros for 交通費, 休日費 and 介護種類. The flag column is 予定
            ' or 実績 by table name.
            sql &= "INSERT INTO " & visits & " (年, 月, 利用者番号, 番号, 日, 種類, 項目, ヘルパー員番号, 開始時間, 終了時間, " & If(visits = "ヘルパー員予定", "予定", "実績") & ", 交通費, 休日費, 介護種類) VALUES (2026, 12, " & r & ", 0, 0, 0);"
        Next
        ProgramTest.Sql(sql)
        DialogWatch.Start()
    End Sub

    Private Sub DialogWatch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles DialogWatch.Tick
        For Each f As Form In Application.OpenForms
            Dim d As InputPlan = TryCast(f, InputPlan)
            If d IsNot Nothing AndAlso d.Visible Then
                If Inputs.Count = 0 Then
                    d.Button102.PerformClick()
                Else
                    ' The queued action fills the dialog first, then Button101 closes it with
                    ' those values.
                    Inputs.Dequeue()(d)
                    d.Button101.PerformClick()
                End If
                ' Only one dialog is answered per tick.
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Enter is raised as a KeyPress of character 13 and every other key as a KeyDown.
    ''' </summary>
    Protected Shared Sub Key(ByVal c As Control, ByVal k As Keys)
        If k = Keys.Enter Then
            Raise(c, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Else
            Raise(c, "OnKeyDown", New KeyEventArgs(k))
        End If
    End Sub

    ''' <summary>Enter on slot cell (line, day, slot row) of the grid opens the dialog.</summary>
    Protected Shared Sub Visit(ByVal grid As GrapeCity.Win.ElTabelle.MultiRowSheet, ByVal line As Integer, ByVal day As Integer, ByVal row As Integer, ByVal input As Action(Of InputPlan))
        ' With Nothing, no action is queued, so the dialog is closed with Button102 and the cell
        ' keeps its value.
        If input IsNot Nothing Then Inputs.Enqueue(input)
        ' The grid column is the day plus 6, so day 17 is column 23.
        grid.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(line, day + 6, row)
        Key(grid, Keys.Enter)
    End Sub

    ''' <summary>With the cursor on line 2 of client 1, client 2 picked from the list in number order is shown with its one line, visited on the day.</summary>
    Protected Shared Sub PickFromSecondLine(ByVal grid As GrapeCity.Win.ElTabelle.MultiRowSheet, ByVal byNumber As RadioButton, ByVal list As Button, ByVal box As ListBox, ByVal name As Label, ByVal day As Integer)
        grid.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(1, 12, 2)
        byNumber.Checked = True
        list.PerformClick()
        ' Index 1 of the list in number order is client 2.
        box.SelectedIndex = 1
        Assert.Equal("高橋花子", name.Text)
        ' Client 2 has one line, so only one multi-row remains. Its planned visit sits on slot row
        ' 2 at column day + 6.
        Assert.Equal(1, grid.MaxMRows)
        Assert.Equal(1, grid(0, day + 6, 2).Value)
    End Sub

    Protected Shared Function Helper(ByVal num As Integer, Optional ByVal st As String = Nothing, Optional ByVal et As String = Nothing) As Action(Of InputPlan)
        Return Sub(d As InputPlan)
                   d.Number203.Value = num
                   ' In a single-line If, both colon-joined statements belong to the If, so the
                   ' end time is set only when a start time is given.
                   If st IsNot Nothing Then d.Mask201.Value = st : d.Mask202.Value = et
               End Sub
    End Function

End Class

Public Class Entry02Tests
    Inherits VisitTest

    ''' <summary>
    ''' Saved plans: 田中太郎 line 1 on day 3 by helpers 1 (09:00) and 2 (11:00), on day 10 by
    ''' helper 2; 高橋花子 on day 10 by helper 1 (09:30-10:30).
    ''' </summary>
    Public Sub New()
        ' Each string lists client, line, day, type, item, helper, start, end and the flag.
        MyBase.New("ヘルパー員予定", "1, 1, 3, 11, 1111, 1, '0900', '1000', 1", "1, 1, 3, 11, 1111, 2, '1100', '1200', 1",
                   "1, 1, 10, 11, 1111, 2, '0900', '1000', 1", "2, 1, 10, 11, 1111, 1, '0930', '1030', 1")
    End Sub

    Private Shared Function Open() As Entry02
        Dim f As New Entry02
        f.Show()
        f.Number101.Value = 1
        ' Enter on the client number loads client 1.
        Key(f.Number101, Keys.Enter)
        Return f
    End Function

    <Fact>
    Public Sub HelpersAssignedThroughTheDialogAreSavedOnQuit()
        Dim f As Entry02 = Open()
        Assert.Equal("田中太郎", f.Label101.Text)
        f.Number202.Value = 3
        ' The number entered here becomes the helper the dialog offers, shown as 3 below.
        Key(f.Number202, Keys.Enter)
        Dim shown As String = ""
        Visit(f.mrs101, 0, 17, 2, Sub(d) shown = d.Label101.Text & " " & d.Label102.Text & " " & d.Label103.Text & " " & d.Mask201.Value & " " & d.Mask202.Value & " " & d.Number203.Value & " " & d.Number204.Value)
        Assert.Equal("17 1 田中太郎 身体介護１ 0900 1000 3 1", shown)
        ' After the dialog closes, the cursor moves one column right, from 23 to 24.
        Assert.Equal(24, f.mrs101.ActivePosition.Column)
        f.Button106.PerformClick()
        Visit(f.mrs101, 0, 17, 3, Helper(1, "1300", "1400"))
        Visit(f.mrs101, 1, 5, 2, Helper(2))
        Visit(f.mrs101, 1, 12, 2, Nothing)
        Assert.Equal(1, f.mrs101(0, 23, 3).Value)
        Assert.Equal(0, f.mrs101(1, 18, 2).Value)
        ' This answers the change prompt that closing brings up, which the Messages check then
        ' records.
        Answer(DialogResult.Yes)
        f.Close()
        Pump()
        Assert.Equal(New String() {"データが変更されています。データベースを更新しますか？"}, Messages.ToArray())
        ' A new visit takes the care type of its service (身体介護１ 6, 生活援助２ 2).
        Assert.Equal(New String() {"1 1 3 1 0900 1000 1 0", "1 1 3 2 1100 1200 1 0", "1 1 10 2 0900 1000 1 0", "1 1 17 3 0900 1000 1 6", "1 1 17 1 1300 1400 1 6", "1 2 5 2 1400 1500 1 2", "2 1 10 1 0930 1030 1 0"},
                     Rows("SELECT 利用者番号, 番号, 日, ヘルパー員番号, 開始時間, 終了時間, 予定, 介護種類 FROM ヘルパー員予定 ORDER BY 利用者番号, 番号, 日, 開始時間", " "))
    End Sub

    <Fact>
    Public Sub HelperBookedAtTheSameTimeForAnotherClientIsWarnedOf()
        Dim f As Entry02 = Open()
        ' Cancel is the answer to the overlap warning, so helper 1's visit is dropped.
        Answer(DialogResult.Cancel)
        ' Helper 1 at 09:00-10:00 on day 10 overlaps client 2's 09:30-10:30 visit by the same
        ' helper.
        Visit(f.mrs101, 0, 10, 2, Helper(1))
        Assert.Equal("高橋花子さんの予定と同じ時間帯で重なっていますがＯＫですか？", Messages.Single())
        ' Helper 3 has no other visit then, so no warning is added. On save, helper 3 replaces
        ' helper 2 in the slot.
        Visit(f.mrs101, 0, 10, 2, Helper(3))
        Assert.Single(Messages)
        Answer(DialogResult.Yes)
        f.Close()
        Pump()
        Assert.Equal(New String() {"1 10 3 0900 1000", "2 10 1 0930 1030"}, Rows("SELECT 利用者番号, 日, ヘルパー員番号, 開始時間, 終了時間 FROM ヘルパー員予定 WHERE 日 = 10 ORDER BY 利用者番号", " "))
    End Sub

    <Fact>
    Public Sub ClearingASlotDeletesOnlyItsVisitAndSlotRowsShowAndHide()
        Dim f As Entry02 = Open()
        ' Day 3 has two saved visits, so slot rows 2 and 3 are shown and row 4 is hidden.
        Assert.Equal(New Integer() {24, 24, 0}, {f.mrs101.GetMRow(0).GetRowHeight(2), f.mrs101.GetMRow(0).GetRowHeight(3), f.mrs101.GetMRow(0).GetRowHeight(4)})
        ' The cleared visit stays cleared where the default helper is the visit's own.
        f.Number202.Value = 1
        Key(f.Number202, Keys.Enter)
        ' Column 9 is day 3, and slot row 2 holds helper 1's 09:00 visit.
        f.mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(0, 9, 2)
        Key(f.mrs101, Keys.Delete)
        Assert.Equal(0, f.mrs101(0, 9, 2).Value)
        f.MenuItem1.PerformClick()
        Assert.Equal(24, f.mrs101.GetMRow(0).GetRowHeight(4))
        f.mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(0, 9, 4)
        ' With the cursor on the empty row 4, Button107 hides it again.
        f.Button107.PerformClick()
        Assert.Equal(0, f.mrs101.GetMRow(0).GetRowHeight(4))
        Answer(DialogResult.Yes)
        f.Close()
        Pump()
        Assert.Equal(New String() {"1 3 2 1100", "1 10 2 0900", "2 10 1 0930"}, Rows("SELECT 利用者番号, 日, ヘルパー員番号, 開始時間 FROM ヘルパー員予定 ORDER BY 利用者番号, 日", " "))
    End Sub

    <Fact>
    Public Sub AClientWithFewerLinesIsShownFromTheSecondLine()
        Dim f As Entry02 = Open()
        PickFromSecondLine(f.mrs101, f.RadioButton302, f.Button101, f.ListBox101, f.Label101, 10)
    End Sub

    <Fact>
    Public Sub FebruaryOf2026HasTwentyEightDays()
        Dim f As Entry02 = Open()
        f.Combo201.SelectedIndex = 1
        ' Column 34 is day 28, and column 35, which would be day 29, is blank for February.
        Assert.Equal("28", f.mrs101.ColumnHeaders(34, 2).Caption)
        Assert.Equal("", f.mrs101.ColumnHeaders(35, 2).Caption)
    End Sub

End Class
