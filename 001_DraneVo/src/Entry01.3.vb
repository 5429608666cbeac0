' Loads and edits one user's monthly care plan in the multi-row grid mrs101, and looks up office
' and staff names for the header fields. Each grid record has sub-row 0 for service kind, item,
' unit and office, and sub-row 1 for day values in columns 9–39 and the total in column 40.
' SetGrid fills the grid for NowYear, NowMonth and UserNum, copying day values into the Plan and
' wPlan arrays, then calls UnitCalcAll. The LeaveCell, KeyPress and DoubleClick handlers route by
' sub-row and column. They write edited day values into Plan, recalculate, move focus, or open the
' SelectAllowance and SelectCompany dialogs, whose results come back through the shared Common*
' fields.
Imports System.Data.SqlClient
Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.Input

Partial Public Class Entry01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Searches DataView9 in order for the first row whose office number equals idx, treating a
    ''' DBNull number as 0, and stores that row's name in wKaishaName (empty if no row matches or
    ''' the name is DBNull). Number11 and the DataView10 staff filter use the field
    ''' wKaishaJigyouNum, not idx. When that field is 0, the staff filter is left as it was.
    ''' </summary>
    Private Sub SetCompany2(ByVal idx As Integer)
        Dim sFilter As String
        Dim i As Integer
        Dim xnum As Integer

        wKaishaName = ""
        Dim rCount As Integer = DataView9.Count
        If rCount > 0 Then
            For i = 0 To rCount - 1
                If IsDBNull(DataView9(i)("居宅支援事業所番号")) Then
                    xnum = 0
                Else
                    xnum = DataView9(i)("居宅支援事業所番号")
                End If
                If xnum = idx Then
                    If IsDBNull(DataView9(i)("居宅支援事業所名")) Then
                        wKaishaName = ""
                        Exit For
                    Else
                        wKaishaName = DataView9(i)("居宅支援事業所名")
                        Exit For
                    End If
                End If
            Next
        End If
        Number11.Value = wKaishaJigyouNum
        Edit202.Text = wKaishaName
        If wKaishaJigyouNum <> 0 Then
            sFilter = "居宅支援事業所番号 = " & CStr(wKaishaJigyouNum)
            DataView10.RowFilter = sFilter
        End If
    End Sub

    ''' <summary>
    ''' Only acts while ListBox103Flag is set. It clears the flag and hides the list, so later
    ''' selection changes are ignored until the flag is set again.
    ''' </summary>
    Private Sub ListBox103_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox103.SelectedIndexChanged
        If Not ListBox103Flag Then
            Exit Sub
        End If
        ListBox103.Visible = False
        ListBox103Flag = False
        Dim idx As Integer = ListBox103.SelectedIndex
        SetStaff1(idx)
    End Sub

    ''' <summary>
    ''' idx is used as a row position in DataView10 as it is currently filtered, so the list entries
    ''' must line up with DataView10's rows. DBNull values become 0 and an empty name before they
    ''' are shown in Number12 and Edit203.
    ''' </summary>
    Private Sub SetStaff1(ByVal idx As Integer)
        Dim xnum As Integer
        Dim xname As String

        wKaishaTantouNum = 0
        wKaishaTantouName = ""
        If IsDBNull(DataView10(idx)("番号")) Then
            wKaishaTantouNum = 0
        Else
            wKaishaTantouNum = DataView10(idx)("番号")
        End If
        If IsDBNull(DataView10(idx)("社員名")) Then
            wKaishaTantouName = ""
        Else
            wKaishaTantouName = DataView10(idx)("社員名")
        End If

        Number12.Value = wKaishaTantouNum
        Edit203.Text = wKaishaTantouName
    End Sub

    ''' <summary>
    ''' Typing a staff number triggers a lookup by number (SetStaff2), while picking from ListBox103
    ''' selects by position (SetStaff1).
    ''' </summary>
    Private Sub Number12_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number12.ValueChanged
        wKaishaTantouNum = CInt(Number12.Value)
        SetStaff2(wKaishaTantouNum)
    End Sub

    ''' <summary>
    ''' Linear search of the filtered DataView10 for the first row whose 番号 equals idx. A DBNull
    ''' number counts as 0, so idx 0 matches such rows. If nothing matches, the name is left empty
    ''' and the number is still shown.
    ''' </summary>
    Private Sub SetStaff2(ByVal idx As Integer)
        Dim i As Integer
        Dim xnum As Integer

        wKaishaTantouName = ""
        Dim rCount As Integer = DataView10.Count
        If rCount > 0 Then
            For i = 0 To rCount - 1
                If IsDBNull(DataView10(i)("番号")) Then
                    xnum = 0
                Else
                    xnum = DataView10(i)("番号")
                End If
                If xnum = idx Then
                    If IsDBNull(DataView10(i)("社員名")) Then
                        wKaishaTantouName = ""
                        Exit For
                    Else
                        wKaishaTantouName = DataView10(i)("社員名")
                        Exit For
                    End If
                End If
            Next
        End If
        Number12.Value = wKaishaTantouNum
        Edit203.Text = wKaishaTantouName
    End Sub

    ''' <summary>
    ''' Rebuilds the grid for the current month. It hides the attribute columns, blocks day cells
    ''' past the month end, fills service and office details, then loads day values. The grid is
    ''' treated as holding one record per row of DataView1 after the year/month/user filter is
    ''' applied.
    ''' </summary>
    Private Sub SetGrid()
        Dim sFilter As String
        Dim i As Integer
        Dim k As Integer
        Dim MainRow As Integer
        Dim xpos As Integer
        Dim idx As System.Data.DataRow
        Dim xKind As Integer
        Dim xItem As Integer
        Dim xNum As Integer
        Dim xRow As Integer
        Dim MainNum As Integer

        Dim jc As Object = New System.Globalization.GregorianCalendar()
        Cursor.Current = Cursors.WaitCursor

        ' DayMax is the month length from the Gregorian calendar, e.g. 28 for February 2023, and
        ' it decides which day columns stay usable.
        DayMax = jc.getdaysinMonth(NowYear, NowMonth)

        sFilter = "年 = " & CStr(NowYear) & " And " & "月 = " & CStr(NowMonth) & " And " & "利用者番号 = " & CStr(UserNum)
        DataView1.RowFilter = sFilter
        Dim rCount As Integer = DataView1.Count
        If rCount > 0 Then
            ' Zero width hides columns 1–5, but their cells still hold the service attributes
            ' written below.
            mrs101.SetColumnWidth(1, 0)
            mrs101.SetColumnWidth(2, 0)
            mrs101.SetColumnWidth(3, 0)
            mrs101.SetColumnWidth(4, 0)
            mrs101.SetColumnWidth(5, 0)

            For MainRow = 0 To rCount - 1
                ' Day d sits at column d+8, so columns 37–39 are days 29–31. With DayMax 28 all
                ' three are made non-activatable, with 29 only 38 and 39, and with 30 only 39.
                If DayMax < 29 Then
                    mrs101(MainRow, 37, 1).CanActivate = False
                    mrs101(MainRow, 38, 1).CanActivate = False
                    mrs101(MainRow, 39, 1).CanActivate = False
                ElseIf DayMax < 30 Then
                    mrs101(MainRow, 38, 1).CanActivate = False
                    mrs101(MainRow, 39, 1).CanActivate = False
                ElseIf DayMax < 31 Then
                    mrs101(MainRow, 39, 1).CanActivate = False
                End If

                xKind = CInt(mrs101(MainRow, 6, 0).Value)
                xItem = CInt(mrs101(MainRow, 7, 0).Value)
                xNum = CInt(mrs101(MainRow, 22, 0).Value)

                ' Rows.Find searches 介護事業所 by its primary key. An unknown office number gives an
                ' empty name instead of an exception.
                idx = dsCompany.介護事業所.Rows.Find(xNum)
                If idx IsNot Nothing Then
                    mrs101(MainRow, 25, 0).Value = idx.Item("居宅支援事業所名")
                Else
                    mrs101(MainRow, 25, 0).Value = ""
                End If

                ' The DataView7 filter is reassigned for every record, and only its first matching
                ' row is used. When kind and item match nothing, the hidden attribute columns and
                ' the service name are reset to 0 and empty.
                sFilter = "種類 = " & CStr(xKind) & " And " & "項目 = " & CStr(xItem)
                DataView7.RowFilter = sFilter
                Dim zCount As Integer = DataView7.Count
                If zCount > 0 Then
                    mrs101(MainRow, 8, 0).Value = DataView7(0)("介護サービス内容")
                    mrs101(MainRow, 3, 0).Value = DataView7(0)("要介護有無")
                    mrs101(MainRow, 3, 1).Value = DataView7(0)("要介護１")
                    mrs101(MainRow, 4, 0).Value = DataView7(0)("要介護２")
                    mrs101(MainRow, 4, 1).Value = DataView7(0)("算定区分")
                    mrs101(MainRow, 5, 0).Value = DataView7(0)("算定単位")
                    mrs101(MainRow, 5, 1).Value = DataView7(0)("介護種類")
                Else
                    mrs101(MainRow, 8, 0).Value = ""
                    mrs101(MainRow, 3, 0).Value = 0
                    mrs101(MainRow, 3, 1).Value = 0
                    mrs101(MainRow, 4, 0).Value = 0
                    mrs101(MainRow, 4, 1).Value = 0
                    mrs101(MainRow, 5, 0).Value = 0
                    mrs101(MainRow, 5, 1).Value = 0
                End If

            Next
        End If

        ' Also disables, on sub-row 1, the columns for days after DayMax. For example, with DayMax
        ' 30 the loop runs only for xpos 31 and disables column 39.
        If DayMax < 31 And rCount > 0 Then
            For MainRow = 0 To rCount - 1
                For xpos = DayMax + 1 To 31
                    mrs101(MainRow, xpos + 8, 1).Enabled = False
                Next
            Next
        End If

        If rCount > 0 Then
            For MainRow = 0 To rCount - 1
                MainNum = CInt(mrs101(MainRow, 0, 0).Value)

                ' Adds the record's own number (column 0, sub-row 0) to the month/user filter, so
                ' DataView2 yields at most that record's day values.
                sFilter = "年 = " & CStr(NowYear) & " And " & "月 = " & CStr(NowMonth) & " And " & "利用者番号 = " & CStr(UserNum) & " And " & "番号 = " & CStr(MainNum)
                DataView2.RowFilter = sFilter
                Dim zCount As Integer = DataView2.Count
                If zCount > 0 Then
                    For xpos = 0 To 30
                        ' DataView2 columns are read by position: day xpos+1 is column xpos+6, so
                        ' day 1 is column 6 and day 31 is column 36. Each value goes into Plan,
                        ' wPlan and grid column xpos+9.
                        If IsDBNull(DataView2(0)(xpos + 6)) Then
                            xRow = 0
                        Else
                            xRow = DataView2(0)(xpos + 6)
                        End If
                        Plan(MainRow, xpos) = xRow
                        wPlan(MainRow, xpos) = xRow
                        mrs101(MainRow, xpos + 9, 1).Value = xRow
                    Next

                    If IsDBNull(DataView2(0)("予定合計")) Then
                        xRow = 0
                    Else
                        xRow = DataView2(0)("予定合計")
                    End If

                    ' Index 31 of Plan and wPlan holds the stored total (予定合計), which is shown in
                    ' column 40.
                    Plan(MainRow, 31) = xRow
                    wPlan(MainRow, 31) = xRow
                    mrs101(MainRow, 40, 1).Value = xRow
                Else
                    ' With no stored row, all 31 days and the total slot (index 31) are zeroed.
                    ' Column 40, which xpos 31 maps to, is cleared in the loop and again after it.
                    For xpos = 0 To 31
                        Plan(MainRow, xpos) = 0
                        wPlan(MainRow, xpos) = 0
                        mrs101(MainRow, xpos + 9, 1).Value = 0
                    Next

                    mrs101(MainRow, 40, 1).Value = 0
                End If
            Next
        End If

        ' Runs after the Plan arrays are filled so the calculation sees this month's values.
        UnitCalcAll()

        Cursor.Current = Cursors.Default
        ' The review buttons 105 and 108 are enabled only when the month has at least one record,
        ' and focus starts on record 0, column 6 of sub-row 1.
        If rCount > 0 Then
            mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(0, 6, 1)
            Button105.Enabled = True
            Button108.Enabled = True
        Else
            Button105.Enabled = False
            Button108.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the grid's active position rather than the event arguments. Row is the sub-row within a
    ''' record and MRow is the record index.
    ''' </summary>
    Private Sub mrs101_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.MLeaveCellEventArgs) Handles mrs101.LeaveCell
        Dim wACTpos As New GrapeCity.Win.ElTabelle.MPosition
        Dim MainCol As Integer
        Dim MainRow As Integer
        Dim MainNum As Integer

        wACTpos = mrs101.ActivePosition
        MainCol = wACTpos.Column
        MainRow = wACTpos.Row
        MainNum = wACTpos.MRow

        Dim xKind As Integer = CInt(mrs101(MainNum, 6, 0).Value)
        Dim xItem As Integer = CInt(mrs101(MainNum, 7, 0).Value)
        Dim InputErr As Boolean
        Dim xst As String
        Dim xet As String

        Select Case MainRow
            Case 0
                Select Case MainCol
                    Case 0
                        SetChangeNum(MainNum)
                    Case 1 To 5
                    ' Service name and hidden attributes are refreshed only when both kind and
                    ' item are non-zero. Redraw is switched off around the update.
                    Case 6, 7
                        If xKind = 0 Or xItem = 0 Then

                        Else
                            mrs101.Redraw = False
                            SetServiceName(MainNum)
                            mrs101.Redraw = True
                        End If
                    Case 8 To 18
                    ' After the unit column changes, totals are recalculated and focus jumps to
                    ' the office number column 22.
                    Case 19
                        UnitCalcAll()
                        mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(MainNum, 22, 0)
                    Case 20 To 21
                    Case 22
                        SetJigyoushoName(MainNum)
                End Select

            Case 1
                Select Case MainCol
                    ' Start and end times (columns 6 and 7 of sub-row 1) are checked only for
                    ' service kind 11.
                    Case 6
                        If xKind <> 11 Then
                            Exit Select
                        End If
                        xItem = CInt(mrs101(MainNum, 7, 0).Value)
                        xst = CStr(mrs101(MainNum, 6, 1).Value)
                        xet = CStr(mrs101(MainNum, 7, 1).Value)
                        InputErr = CheckInputError(MainNum, xKind, xItem, xst, xet)
                    Case 7
                        If xKind <> 11 Then
                            Exit Select
                        End If
                        xItem = CInt(mrs101(MainNum, 7, 0).Value)
                        xst = CStr(mrs101(MainNum, 6, 1).Value)
                        xet = CStr(mrs101(MainNum, 7, 1).Value)
                        InputErr = CheckInputError(MainNum, xKind, xItem, xst, xet)
                    Case Else
                        ' Day columns map back to day numbers, e.g. column 12 is day 4 and is
                        ' stored in Plan(record, 3). Only Plan changes here; wPlan keeps the
                        ' values loaded in SetGrid.
                        If MainCol >= 9 And MainCol <= 39 Then
                            Dim xval As Integer
                            xval = CInt(mrs101(MainNum, MainCol, MainRow).Value)
                            CurrentDay = MainCol - 8
                            Plan(MainNum, CurrentDay - 1) = xval
                            UnitCalcAll()
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Double-click opens a picker only on sub-row 0: the service picker for kind/item (columns 6
    ''' and 7) or the office picker for column 22.
    ''' </summary>
    Private Sub mrs101_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mrs101.DoubleClick
        Dim wACTpos As New GrapeCity.Win.ElTabelle.MPosition
        Dim MainCol As Integer
        Dim MainRow As Integer
        Dim MainNum As Integer

        wACTpos = mrs101.ActivePosition
        MainCol = wACTpos.Column
        MainRow = wACTpos.Row
        MainNum = wACTpos.MRow
        If MainRow <> 0 Then
            Exit Sub
        End If

        Select Case MainCol
            Case 6, 7
                mrs101.Redraw = False
                SetServiceSub(MainNum, MainCol)
                mrs101.Redraw = True
            Case 22
                SetJigyoushoSub(MainNum, MainCol)
        End Select
    End Sub

    ''' <summary>
    ''' Implements Enter-key navigation across the record, opening a picker when a required code is
    ''' still 0.
    ''' </summary>
    Private Sub mrs101_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles mrs101.KeyPress
        Dim wACTpos As New GrapeCity.Win.ElTabelle.MPosition
        Dim MainCol As Integer
        Dim MainCol2 As Integer
        Dim MainRow As Integer
        Dim MainNum As Integer
        Dim xKind As Integer
        Dim xNum As Integer

        If e.KeyChar <> ChrW(13) Then
            Exit Sub
        End If

        wACTpos = mrs101.ActivePosition
        MainCol = wACTpos.Column
        MainRow = wACTpos.Row
        MainNum = wACTpos.MRow

        Select Case MainRow
            Case 0
                ' On sub-row 0, Enter steps kind (6), item (7), office (22), then the first day
                ' cell (9, sub-row 1). A zero kind, item or office number opens its picker instead
                ' of moving on.
                Select Case MainCol
                    Case 0
                        SetChangeNum(MainNum)
                        mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(MainNum, 6, 1)
                    Case 1 To 5
                    Case 6
                        xKind = CInt(mrs101(MainNum, 6, 0).Value)
                        If xKind = 0 Then
                            mrs101.Redraw = False
                            SetServiceSub(MainNum, MainCol)
                            mrs101.Redraw = True
                        Else
                            mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(MainNum, 7, 0)
                        End If
                    Case 7
                        xNum = CInt(mrs101(MainNum, MainCol, 0).Value)
                        If xNum = 0 Then
                            mrs101.Redraw = False
                            SetServiceSub(MainNum, MainCol)
                            mrs101.Redraw = True
                        Else
                            mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(MainNum, 22, 0)
                        End If
                    Case 8
                        mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(MainNum, 22, 0)
                    Case 9 To 18
                    Case 19
                        UnitCalcAll()
                        mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(MainNum, 22, 0)
                    Case 20 To 21
                    Case 22
                        xNum = CInt(mrs101(MainNum, MainCol, 0).Value)
                        If xNum = 0 Then
                            SetJigyoushoSub(MainNum, MainCol)
                            Exit Select
                        End If
                        mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(MainNum, 9, 1)
                    Case 23 To 25
                    Case 26
                        mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(MainNum, 9, 1)
                End Select

            ' On sub-row 1, Enter steps start time (6), end time (7), then kind (6, sub-row 0). In
            ' the day columns it moves one day right, and from day 31 (column 39) it wraps to
            ' column 6. Columns past 39 return to day 1.
            Case 1
                Select Case MainCol
                    Case 6
                        mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(MainNum, 7, 1)
                    Case 7
                        mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(MainNum, 6, 0)
                    Case 8
                        mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(MainNum, 9, 1)
                    Case Else
                        If MainCol >= 9 And MainCol <= 39 Then
                            MainCol2 = MainCol + 1
                            If MainCol2 = 8 Then
                                MainCol2 = 9
                            ElseIf MainCol2 = 40 Then
                                MainCol2 = 6
                            End If
                            If MainCol2 >= 9 And MainCol2 <= 39 Then
                                CurrentDay = MainCol2 - 8
                            End If
                            mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(MainNum, MainCol2, MainRow)
                        ElseIf MainCol > 39 Then
                            mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(MainNum, 9, 1)
                        End If
                End Select

            ' Any Enter on sub-row 2 returns to the first day cell of the record.
            Case 2
                mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(MainNum, 9, 1)
        End Select
    End Sub

    ''' <summary>
    ''' Passes the record's number, times, kind and item to SelectAllowance through the Common*
    ''' fields, then writes the chosen values back into the record's cells. xpos is not used for the
    ''' lookup.
    ''' </summary>
    Private Sub SetServiceSub(ByVal ym As Integer, ByVal xpos As Integer)
        Dim j As Integer
        Dim xKind As Integer
        Dim xItem As Integer

        CommonLineNum = CInt(mrs101(ym, 0, 0).Value)
        CommonUserStartTime = CStr(mrs101(ym, 6, 1).Value)
        CommonUserEndTime = CStr(mrs101(ym, 7, 1).Value)
        CommonKind = CInt(mrs101(ym, 6, 0).Value)
        CommonItem = CInt(mrs101(ym, 7, 0).Value)

        Dim wGamen As New SelectAllowance
        wGamen.ShowDialog()

        ' A kind and item of -1 mean the dialog returned no choice, so the grid is left untouched.
        If CommonKind = -1 And CommonItem = -1 Then
            Exit Sub
        End If

        ' For kind 11 the selection must pass CheckRangeError against KaigoCond. On failure an
        ' error box is shown and nothing is written.
        If CommonKind = 11 Then
            Dim InputErr As Boolean
            InputErr = CheckRangeError(CommonKaigoUmu, CommonKaigo1, CommonKaigo2, KaigoCond)
            If InputErr = False Then
                Dim ret As Integer = MsgBox("種類、項目の選択エラーです！！", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "入力エラー")
                Exit Sub
            End If

            InputErr = CheckInputError(ym, CommonKind, CommonItem, CommonUserStartTime, CommonUserEndTime)
        End If

        ' myFlag is set only when kind or item actually changed. Service name, unit and hidden
        ' attributes are written either way, but the enable/disable switch and recalculation run
        ' only on that flag.
        Dim myFlag As Integer = 0

        If mrs101(ym, 6, 0).Value <> CommonKind Then
            mrs101(ym, 6, 0).Value = CommonKind
            xKind = CommonKind
            myFlag = 1
        End If
        If mrs101(ym, 7, 0).Value <> CommonItem Then
            mrs101(ym, 7, 0).Value = CommonItem
            xItem = CommonItem
            myFlag = 1
        End If
        If mrs101(ym, 8, 0).Value <> CommonService Then
            mrs101(ym, 8, 0).Value = CommonService
        End If
        If mrs101(ym, 19, 0).Value <> CommonUnit Then
            mrs101(ym, 19, 0).Value = CommonUnit
        End If
        If mrs101(ym, 3, 0).Value <> CommonKaigoUmu Then
            mrs101(ym, 3, 0).Value = CommonKaigoUmu
        End If
        If mrs101(ym, 3, 1).Value <> CommonKaigo1 Then
            mrs101(ym, 3, 1).Value = CommonKaigo1
        End If
        If mrs101(ym, 4, 0).Value <> CommonKaigo2 Then
            mrs101(ym, 4, 0).Value = CommonKaigo2
        End If
        If mrs101(ym, 4, 1).Value <> CommonCalcGroup Then
            mrs101(ym, 4, 1).Value = CommonCalcGroup
        End If
        If mrs101(ym, 5, 0).Value <> CommonCalcUnit Then
            mrs101(ym, 5, 0).Value = CommonCalcUnit
        End If
        If mrs101(ym, 5, 1).Value <> CommonKaigoKind Then
            mrs101(ym, 5, 1).Value = CommonKaigoKind
        End If

        If myFlag = 1 Then
            ' Kinds 17 and 67 take a monthly unit in column 19 (enabled and shown in blue) with
            ' the day cells disabled. Every other kind reverses this and sends focus to the office
            ' column after recalculating.
            If CommonKind = 17 Or CommonKind = 67 Then
                mrs101(ym, 19, 0).Enabled = True
                mrs101(ym, 19, 0).ForeColor = Color.Blue
                For j = 9 To DayMax + 9
                    mrs101(ym, j, 1).Enabled = False
                Next
                UnitCalcAll()
                mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(ym, 9, 1)
                mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(ym, 19, 0)
            Else
                mrs101(ym, 19, 0).Enabled = False
                mrs101(ym, 19, 0).ForeColor = Color.Black
                For j = 9 To DayMax + 8
                    mrs101(ym, j, 1).Enabled = True
                Next
                UnitCalcAll()
                mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(ym, 9, 1)
                mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(ym, 22, 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' While SelectCompany is open, NarabekaeSW holds the value of wNarabekaeSW, and it is restored
    ''' afterwards so the dialog's setting does not leak out.
    ''' </summary>
    Private Sub SetJigyoushoSub(ByVal ym As Integer, ByVal xpos As Integer)
        Dim wNarabekae As Integer

        wNarabekae = NarabekaeSW
        NarabekaeSW = wNarabekaeSW

        Dim wGamen As New SelectCompany
        wGamen.ShowDialog(Me)

        NarabekaeSW = wNarabekae

        ' The number -1 together with an empty name is treated as no office chosen.
        If CommonCompanyNum = -1 And CommonCompanyName = "" Then
            Exit Sub
        End If

        ' Stores the chosen office in JigyoushoNum and the record's office cells before
        ' SetPlanResult runs for that record, then moves focus to day 1.
        JigyoushoNum = CommonCompanyNum
        mrs101(ym, 22, 0).Value = CommonCompanyNum
        mrs101(ym, 25, 0).Value = CommonCompanyName
        SetPlanResult(ym)
        mrs101.ActivePosition = New GrapeCity.Win.ElTabelle.MPosition(ym, 9, 1)
    End Sub

    ''' <summary>
    ''' Resolves a typed office number to its name and refreshes the record's plan results. It does
    ''' nothing when the office table is empty or the number is below 1, so clearing the number
    ''' leaves the old name shown.
    ''' </summary>
    Private Sub SetJigyoushoName(ByVal ym As Integer)
        Dim rCount As Integer
        Dim xNum As Integer

        rCount = dsCompany.介護事業所.Count
        If rCount = 0 Then
            Exit Sub
        End If

        xNum = CInt(mrs101(ym, 22, 0).Value)
        If xNum < 1 Then
            Exit Sub
        End If

        JigyoushoNum = xNum
        Dim idx As System.Data.DataRow = dsCompany.介護事業所.Rows.Find(JigyoushoNum)
        If idx IsNot Nothing Then
            mrs101(ym, 25, 0).Value = idx.Item("居宅支援事業所名")
        Else
            mrs101(ym, 25, 0).Value = ""
        End If

        SetPlanResult(ym)
    End Sub

End Class
