' Builds and edits a monthly plan grid for one user. SetGrid reads the month's line items from
' DataView1, service details from DataView7, per-day user-level plan values from DataView2 and
' per-visit plan records from DataView3. It writes them into the multi-row sheet mrs101 and into
' four parallel arrays indexed by multi-row, day and slot. In each multi-row, rows 0 and 1 hold
' the line summary and rows 2 to 6 hold up to five plan slots per day, with day d in sheet column
' d + 6. Double-click or Enter on a slot cell opens the InputPlan dialog through InputPlanSub, and
' Delete removes the matching DataView3 record. SetGrid must size the arrays before any handler
' runs, because every handler indexes them by the active cell.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.ElTabelle

Partial Public Class Entry02
	Inherits System.Windows.Forms.Form
	
	Dim UserNum As Integer
	Dim UserName As String
	''' <summary>
	''' Helper number given to new slot entries; after a changed dialog entry it keeps the helper
	''' chosen there, so the next entry starts with the same helper.
	''' </summary>
	Dim HelperNum As Integer
	Dim NowYear As Integer
	Dim NowMonth As Integer
	''' <summary>
	''' Number of multi-rows, one per DataView1 line item of the current user and month; it sets the
	''' first bound of every plan array.
	''' </summary>
	Dim MaxMrow As Integer
	''' <summary>
	''' Parallel arrays indexed (multi-row, day - 1, slot): day index 0..30 and slot 0..4, where
	''' slot equals sheet row minus 2. Times are strings, and "0000" marks an empty time.
	''' </summary>
	Dim PlanStartTime(,,) As String
	Dim PlanEndTime(,,) As String
	Dim PlanHelperNum(,,) As Integer
	Dim Plan(,,) As Integer
	''' <summary>
	''' Copies of the four plan arrays, taken at the end of SetGrid after all records are loaded.
	''' </summary>
	Dim wPlanStartTime(,,) As String
	Dim wPlanEndTime(,,) As String
	Dim wPlanHelperNum(,,) As Integer
	Dim wPlan(,,) As Integer
	''' <summary>
	''' Copies of the shared Common values as InputPlanSub prepared them, taken just before the
	''' dialog opens.
	''' </summary>
	Dim wCommonPlanStartTime, wCommonPlanEndTime As String
	Dim wCommonPlanHelperNum, wCommonPlan, wNarabekaeSW As Integer
	''' <summary>
	''' Gates mrs101_CellValueChanged. The Delete key sets it to True, and InputPlanSub sets it to
	''' False after the dialog closes.
	''' </summary>
	Dim InputFlag As Boolean
	
	Friend WithEvents mrs101 As GrapeCity.Win.ElTabelle.MultiRowSheet
	Friend WithEvents DataView1 As System.Data.DataView
	Friend WithEvents DataView2 As System.Data.DataView
	Friend WithEvents DataView3 As System.Data.DataView
	Friend WithEvents Button107 As System.Windows.Forms.Button
	Friend WithEvents Button106 As System.Windows.Forms.Button
	Friend WithEvents Button103 As System.Windows.Forms.Button
	Friend WithEvents Button108 As System.Windows.Forms.Button
	Friend WithEvents DataView7 As System.Data.DataView
	Friend WithEvents dsCompany As DraneVo.dsCompany
	
	Private Sub SetGrid()
		
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		
		Dim Month As Integer
		Dim dSQL As String
		Dim i As Integer
		Dim j As Integer
		Dim j2 As Integer
		Dim Dr1 As DataRow
		Dim TimeDuration As Integer
		Dim PlanKindAndItem As Integer
		Dim PlanStartTime2 As String
		Dim PlanEndTime2 As String
		Dim Plan2 As Integer
		Dim HelperNum2 As Integer
		Dim DayMax As Integer
		Dim MrowMax As Integer
		Dim UserStartTime As String
		Dim UserEndTime As String
		Dim PlanKind, PlanItem As Integer
		Dim LineNumber As Integer
		Dim i3 As Integer
		Dim i4 As Integer
		
		' 合計行
		dSQL = "年 = " & NowYear & " And 月 = " & NowMonth & " And 利用者番号 = " & UserNum
		' The filter is built from integers, so there are no quotes. The line count becomes the
		' sheet's multi-row count.
		DataView1.RowFilter = dSQL
		MrowMax = DataView1.Count
		MaxMrow = MrowMax
		
		' With no line items, the sheet is emptied and all four buttons are disabled, so the edit
		' commands cannot index the arrays.
		If MaxMrow = 0 Then
			mrs101.MaxMRows = MaxMrow
			Button103.Enabled = False
			Button106.Enabled = False
			Button107.Enabled = False
			Button108.Enabled = False
			Exit Sub
		Else
			Button103.Enabled = True
			Button106.Enabled = True
			Button107.Enabled = True
			Button108.Enabled = True
		End If
		
		DayMax = GetDayMax()
		
		mrs101.Redraw = False
		mrs101.MaxMRows = MaxMrow
		
		' 実績の配列をクリアする
		Erase PlanStartTime
		Erase PlanEndTime
		Erase PlanHelperNum
		Erase Plan
		
		Erase wPlanStartTime
		Erase wPlanEndTime
		Erase wPlanHelperNum
		Erase wPlan
		
		' The upper bounds are inclusive: 31 days (0..30) and 5 slots (0..4) for each multi-row.
		ReDim PlanStartTime(MaxMrow - 1, 30, 4)
		ReDim PlanEndTime(MaxMrow - 1, 30, 4)
		ReDim PlanHelperNum(MaxMrow - 1, 30, 4)
		ReDim Plan(MaxMrow - 1, 30, 4)
		
		ReDim wPlanStartTime(MaxMrow - 1, 30, 4)
		ReDim wPlanEndTime(MaxMrow - 1, 30, 4)
		ReDim wPlanHelperNum(MaxMrow - 1, 30, 4)
		ReDim wPlan(MaxMrow - 1, 30, 4)
		
		For i = 0 To MaxMrow - 1
			
			' 月の最終日までロック
			If DayMax < 29 Then
				For j = 2 To 6
					mrs101(i, 35, j).CanActivate = False
					mrs101(i, 36, j).CanActivate = False
					mrs101(i, 37, j).CanActivate = False
				Next 
			ElseIf DayMax < 30 Then 
				For j = 2 To 6
					mrs101(i, 36, j).CanActivate = False
					mrs101(i, 37, j).CanActivate = False
				Next 
			ElseIf DayMax < 31 Then 
				For j = 2 To 6
					mrs101(i, 37, j).CanActivate = False
				Next 
			End If
			
			' 利用者単位の実績の配列初期化
			For j = 0 To 30
				For j2 = 0 To 4
					PlanStartTime(i, j, j2) = "0000"
					PlanEndTime(i, j, j2) = "0000"
					PlanHelperNum(i, j, j2) = 0
					Plan(i, j, j2) = 0
					
					wPlanStartTime(i, j, j2) = "0000"
					wPlanEndTime(i, j, j2) = "0000"
					wPlanHelperNum(i, j, j2) = 0
					wPlan(i, j, j2) = 0
				Next 
			Next 
		Next 
		
		' 予定の編集ファイルに合計行をセット
		For i = 0 To MaxMrow - 1
			' 番号
			If IsDBNull(DataView1(i).Item("番号")) Then
				LineNumber = 0
			Else
				LineNumber = CInt(DataView1(i).Item("番号"))
			End If
			mrs101(i, 0, 0).Value = LineNumber
			
			' 種類
			If IsDBNull(DataView1(i).Item("種類")) Then
				PlanKind = 0
			Else
				PlanKind = CInt(DataView1(i).Item("種類"))
			End If
			mrs101(i, 4, 0).Value = PlanKind
			
			' 項目
			If IsDBNull(DataView1(i).Item("項目")) Then
				PlanItem = 0
			Else
				PlanItem = CInt(DataView1(i).Item("項目"))
			End If
			mrs101(i, 5, 0).Value = PlanItem
			
			
			' 開始時間
			If IsDBNull(DataView1(i).Item("開始時間")) Then
				UserStartTime = "0000"
			Else
				UserStartTime = CStr(DataView1(i).Item("開始時間"))
			End If
			mrs101(i, 4, 1).Value = UserStartTime
			
			' 終了時間
			If IsDBNull(DataView1(i).Item("終了時間")) Then
				UserEndTime = "0000"
			Else
				UserEndTime = CStr(DataView1(i).Item("終了時間"))
			End If
			mrs101(i, 5, 1).Value = UserEndTime
			
			' サービス内容
			dSQL = "種類 = " & PlanKind & " And 項目 = " & PlanItem
			' The DataView7 filter reuses the kind and item just read. When no service matches,
			' the detail cells get "" and zeros.
			DataView7.RowFilter = dSQL
			i3 = DataView7.Count
			
			If i3 > 0 Then
				
				mrs101(i, 6, 0).Value = DataView7(0).Item("介護サービス内容")
				mrs101(i, 3, 1).Value = DataView7(0).Item("単位数")
				mrs101(i, 1, 0).Value = DataView7(0).Item("要介護有無")
				mrs101(i, 1, 1).Value = DataView7(0).Item("要介護１")
				mrs101(i, 1, 2).Value = DataView7(0).Item("要介護２")
				mrs101(i, 2, 0).Value = DataView7(0).Item("算定区分")
				mrs101(i, 2, 1).Value = DataView7(0).Item("算定単位")
				mrs101(i, 3, 0).Value = DataView7(0).Item("介護種類")
				
			Else
				mrs101(i, 6, 0).Value = ""
				mrs101(i, 3, 1).Value = 0
				mrs101(i, 1, 0).Value = 0
				mrs101(i, 1, 1).Value = 0
				mrs101(i, 1, 2).Value = 0
				mrs101(i, 2, 0).Value = 0
				mrs101(i, 2, 1).Value = 0
				mrs101(i, 3, 0).Value = 0
			End If
			
			' サービス事業所番号
			If IsDBNull(DataView1(i).Item("サービス事業所番号")) Then
				PlanItem = 0
			Else
				PlanItem = CInt(DataView1(i).Item("サービス事業所番号"))
			End If
			mrs101(i, 17, 0).Value = PlanItem
			
			' サービス事業所名
			Dr1 = Me.dsCompany.介護事業所.Rows.Find(PlanItem)
			If Not Dr1 Is Nothing Then
				mrs101(i, 20, 0).Value = Dr1.Item("居宅支援事業所名")
			Else
				mrs101(i, 20, 0).Value = ""
			End If
			
			' 月の最終日以降は入力不可
			If DayMax < 31 Then
				' Disables the user-level row 1 and the five slot rows for each day after DayMax.
				' Day j is at column j + 6, so day 30 is column 36.
				For j = DayMax + 1 To 31
					mrs101(i, j + 6, 1).Enabled = False
					For j2 = 0 To 4
						mrs101(i, j + 6, j2 + 2).Enabled = False
					Next j2
				Next 
			End If
			
			
			' 実績データが利用者単位にあればセットする
			dSQL = "年 = " & NowYear & " And 月 = " & NowMonth & " And 利用者番号 = " & UserNum & " And 番号 = " & LineNumber
			DataView2.RowFilter = dSQL
			i4 = DataView2.Count
			
			If i4 > 0 Then
				For j = 0 To DayMax - 1
					' DataView2 holds the day values by ordinal: field j + 6 is day j + 1 and goes
					' to column j + 7. For example, field 6 goes to day 1, column 7.
					If IsDBNull(DataView2(0).Item(j + 6)) Then
						mrs101(i, j + 7, 1).Value = 0
					Else
						mrs101(i, j + 7, 1).Value = DataView2(0).Item(j + 6)
					End If
				Next 
			End If
			
			' 実績をクリアする
			For j = 0 To 30
				For j2 = 0 To 4
					' Slot cells are zeroed before the records are placed. The free-slot search
					' below relies on this, because it treats 0 as empty.
					mrs101(i, j + 7, j2 + 2).Value = 0
				Next j2
			Next 
			
			' 実績行を消す
			For j = 1 To 4
				' Hides slot rows 3 to 6 and keeps row 2 visible. The loop at the end of this
				' row's records shows again each slot that receives data.
				mrs101.GetMRow(i).SetRowHeight(2 + j, 0)
			Next 
			
			dSQL = "年 = " & NowYear & " And 月 = " & NowMonth & " And 利用者番号 = " & UserNum & " And 番号 = " & LineNumber
			DataView3.RowFilter = dSQL
			i3 = DataView3.Count
			
			If i3 > 0 Then
				
				' Records are placed in order of day, then start time, then end time, so within a
				' day earlier visits take lower slots.
				DataView3.Sort = "日 ASC, 開始時間 ASC, 終了時間 ASC"
				For j = 0 To i3 - 1
					
					' In spite of its name, Month holds the record's day of month. It gives the
					' array index Month - 1 and the column Month + 6.
					If IsDBNull(DataView3(j).Item("日")) Then
						Month = 0
					Else
						Month = CInt(DataView3(j).Item("日"))
					End If
					
					If IsDBNull(DataView3(j).Item("ヘルパー員番号")) Then
						HelperNum2 = 0
					Else
						HelperNum2 = CInt(DataView3(j).Item("ヘルパー員番号"))
					End If
					
					If IsDBNull(DataView3(j).Item("予定")) Then
						Plan2 = 0
					Else
						Plan2 = CInt(DataView3(j).Item("予定"))
					End If
					
					If IsDBNull(DataView3(j).Item("開始時間")) Then
						PlanStartTime2 = "0000"
					Else
						PlanStartTime2 = CStr(DataView3(j).Item("開始時間"))
					End If
					
					If IsDBNull(DataView3(j).Item("終了時間")) Then
						PlanEndTime2 = "0000"
					Else
						PlanEndTime2 = CStr(DataView3(j).Item("終了時間"))
					End If
					
					' Counts the leading non-zero slot cells for the day to find the first free
					' slot. Once a zero cell is hit, the index stops moving. For example, slots 0
					' and 1 filled gives 2, which is sheet row 4.
					PlanKindAndItem = 0
					For j2 = 0 To 4
						
						' With Option Strict Off, the cell Value (an Object) compares directly
						' with the integer 0.
						If mrs101(i, Month + 6, PlanKindAndItem + 2).Value = 0 Then
							
						Else
							PlanKindAndItem = PlanKindAndItem + 1
						End If
						
					Next 
					
					' A sixth record on the same day finds all five slots filled and is not loaded
					' into the grid or the arrays.
					If PlanKindAndItem < 5 Then
						PlanStartTime(i, Month - 1, PlanKindAndItem) = PlanStartTime2
						PlanEndTime(i, Month - 1, PlanKindAndItem) = PlanEndTime2
						PlanHelperNum(i, Month - 1, PlanKindAndItem) = HelperNum2
						Plan(i, Month - 1, PlanKindAndItem) = Plan2
						mrs101(i, Month + 6, PlanKindAndItem + 2).Value = Plan2
					End If
					
					
				Next 
				
				' TimeDuration works only as a found flag: a slot row is shown at height 24 if any
				' day in it has a helper or a plan value.
				For j = 0 To 4
					TimeDuration = 0
					
					For j2 = 0 To 30
						If (PlanHelperNum(i, j2, j) <> 0) Or (Plan(i, j2, j) <> 0) Then
							TimeDuration = TimeDuration + 1
							Exit For
						End If
					Next 
					
					If TimeDuration > 0 Then
						mrs101.GetMRow(i).SetRowHeight(2 + j, 24)
					End If
				Next 
			End If
		Next 
		
		For i = 0 To MaxMrow - 1
			' 実績の配列をワークに退避
			For j = 0 To 30
				For j2 = 0 To 4
					wPlanStartTime(i, j, j2) = PlanStartTime(i, j, j2)
					wPlanEndTime(i, j, j2) = PlanEndTime(i, j, j2)
					wPlanHelperNum(i, j, j2) = PlanHelperNum(i, j, j2)
					wPlan(i, j, j2) = Plan(i, j, j2)
				Next 
			Next 
		Next 
		
		mrs101.Redraw = True
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		' Puts the cursor on day 1, slot 0 of the first multi-row.
		mrs101.ActivePosition = New MPosition(0, 7, 2)
		
	End Sub
	
	Private Sub mrs101_CellValueChanged(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.MCellValueChangedEventArgs) Handles mrs101.CellValueChanged
		
		Dim ActivePos As New MPosition
		
		Dim Column As Integer
		Dim Row As Integer
		Dim MRow As Integer
		Dim MsgHelperName As String
		Dim Flag As Boolean
		Dim Answer As MsgBoxResult
		
		' Position comes from the sheet's active cell, not from the event arguments.
		ActivePos = mrs101.ActivePosition
		
		Column = ActivePos.Column
		Row = ActivePos.Row
		MRow = ActivePos.MRow
		
		' 計画の行でなければリターン
		If Row < 2 Then
			Exit Sub
		End If
		' 計画の列でなければリターン
		If Column < 7 Then
			Exit Sub
		End If
		
		If InputFlag = False Then
			Exit Sub
		End If
		
		' The overlap check runs only for non-zero values. On Cancel, the cell goes back to the
		' value still held in Plan, which has not yet been updated.
		If mrs101(MRow, Column, Row).Value <> 0 Then
			Flag = CheckHelperDouble(MRow, Column, Row, MsgHelperName)
			If Flag = False Then
				Answer = MsgBox(MsgHelperName & "さんの予定と同じ時間帯で重なっていますがＯＫですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "エラー")
				If Answer = MsgBoxResult.Cancel Then
					
					mrs101(MRow, Column, Row).Value = Plan(MRow, Column - 7, Row - 2)
					
					Exit Sub
				End If
			End If
		End If
		
		' 時間、ヘルパー員番号のセット
		If PlanStartTime(MRow, Column - 7, Row - 2) = "" Or PlanStartTime(MRow, Column - 7, Row - 2) = "0000" Then
			PlanStartTime(MRow, Column - 7, Row - 2) = CStr(mrs101(MRow, 4, 1).Value)
		End If
		If PlanEndTime(MRow, Column - 7, Row - 2) = "" Or PlanEndTime(MRow, Column - 7, Row - 2) = "0000" Then
			PlanEndTime(MRow, Column - 7, Row - 2) = CStr(mrs101(MRow, 5, 1).Value)
		End If
		If PlanHelperNum(MRow, Column - 7, Row - 2) = 0 Or PlanHelperNum(MRow, Column - 7, Row - 2) = 0 Then
			PlanHelperNum(MRow, Column - 7, Row - 2) = HelperNum
		End If
		
		' 予定のセット
		Plan(MRow, Column - 7, Row - 2) = CInt(mrs101(MRow, Column, Row).Value)
		
		' 予定を入力すると利用者単位の計画を反映する
		If Plan(MRow, Column - 7, Row - 2) = 0 Then
			Plan(MRow, Column - 7, Row - 2) = CInt(mrs101(MRow, Column, 1).Value)
		End If
		
	End Sub
	
	Private Sub mrs101_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mrs101.DoubleClick
		
		Dim ActivePos As New MPosition
		Dim Column As Integer
		Dim Row As Integer
		Dim MRow As Integer
		
		ActivePos = mrs101.ActivePosition
		
		Column = ActivePos.Column
		Row = ActivePos.Row
		MRow = ActivePos.MRow
		
		If Row < 2 Then
			Exit Sub
		End If
		
		' Columns 0 to 6 are line details, not days, so only slot cells (row 2 or higher, column 7
		' or higher) open the dialog.
		If Column <= 6 Then
			Exit Sub
		End If
		
		InputPlanSub(MRow, Column, Row)
		
	End Sub
	
	Private Sub mrs101_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles mrs101.KeyPress
		
		Dim ActivePos As New MPosition
		Dim Column As Integer
		Dim Row As Integer
		Dim MRow As Integer
		
		If e.KeyChar = vbCr Then
			ActivePos = mrs101.ActivePosition
			
			Column = ActivePos.Column
			Row = ActivePos.Row
			MRow = ActivePos.MRow
			
			' Enter outside the slot area jumps to day 1, slot 0 of the same multi-row instead of
			' opening the dialog.
			If Row < 2 Then
				mrs101.ActivePosition = New MPosition(MRow, 7, 2)
				Exit Sub
			End If
			
			If Column <= 6 Then
				mrs101.ActivePosition = New MPosition(MRow, 7, 2)
				Exit Sub
			End If
			
			InputPlanSub(MRow, Column, Row)
			
		End If
		
	End Sub
	
	Private Sub mrs101_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mrs101.KeyDown
		
		Dim ActivePos As New MPosition
		Dim dSQL As String
		Dim LineNumber As Integer
		' This local MaxMrow hides the field of the same name. It holds only the DataView3 match
		' count.
		Dim MaxMrow As Integer
		
		Dim Column As Integer
		Dim Row As Integer
		Dim MRow As Integer
		
		If e.KeyCode = System.Windows.Forms.Keys.Delete Then
			InputFlag = True
			ActivePos = mrs101.ActivePosition
			
			Column = ActivePos.Column
			Row = ActivePos.Row
			MRow = ActivePos.MRow
			
			
			' 計画の行でなければリターン
			If Row < 2 Then
				Exit Sub
			End If
			
			' 番号
			LineNumber = CInt(mrs101(MRow, 0, 0).Value)
			
			If Column > 6 Then
				If Plan(MRow, Column - 7, Row - 2) <> 0 Then
					' Finds the stored record by line, day (Column - 6), helper and quoted start
					' time. For example, column 10 is day 4, array index 3.
					dSQL = "年 = " & NowYear & " And 月 = " & NowMonth & " And 利用者番号 = " & UserNum & " And 番号 = " & LineNumber & " And 日 = " & Column - 6 & " And ヘルパー員番号 = " & PlanHelperNum(MRow, Column - 7, Row - 2) & " And 開始時間 = '" & PlanStartTime(MRow, Column - 7, Row - 2) & "'"
					DataView3.RowFilter = dSQL
					MaxMrow = DataView3.Count
					If MaxMrow > 0 Then
						' Only the first match is deleted. The slot's arrays and cell are reset
						' only when a record was found.
						DataView3.Delete(0)
						PlanStartTime(MRow, Column - 7, Row - 2) = "0000"
						PlanEndTime(MRow, Column - 7, Row - 2) = "0000"
						PlanHelperNum(MRow, Column - 7, Row - 2) = 0
						Plan(MRow, Column - 7, Row - 2) = 0
						mrs101(MRow, Column, Row).Value = 0
					End If
				End If
			End If
		End If
	End Sub
	
	Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click
		
		LineInsert()
		
	End Sub
	
	Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
		
		LineInsert()
		
	End Sub
	
	Private Sub LineInsert()
		
		Dim ActivePos As New MPosition
		Dim RowHeight As Integer
		Dim i As Integer
		
		Dim Column As Integer
		Dim Row As Integer
		Dim MRow As Integer
		
		ActivePos = mrs101.ActivePosition
		
		Column = ActivePos.Column
		Row = ActivePos.Row
		MRow = ActivePos.MRow
		
		' Shows the first hidden slot row of the current multi-row, one per call. If all five are
		' visible, nothing changes.
		For i = 0 To 4
			RowHeight = mrs101.GetMRow(MRow).GetRowHeight(i + 2)
			If RowHeight = 0 Then
				mrs101.GetMRow(MRow).SetRowHeight(i + 2, 24)
				Exit Sub
			End If
		Next 
		
	End Sub
	
	Private Sub Button107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button107.Click
		
		LineDelete()
		
	End Sub
	
	Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
		
		LineDelete()
		
	End Sub
	
	Private Sub LineDelete()
		
		
		Dim ActivePos As New MPosition
		Dim Answer As MsgBoxResult
		Dim RowHeight As Integer
		Dim i As Integer
		
		Dim Column As Integer
		Dim Row As Integer
		Dim MRow As Integer
		
		ActivePos = mrs101.ActivePosition
		
		Column = ActivePos.Column
		Row = ActivePos.Row
		MRow = ActivePos.MRow
		
		If Row < 2 Then
			Exit Sub
		End If
		
		Answer = MsgBox("この行のデータを削除します。", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "行削除")
		If Answer = MsgBoxResult.Cancel Then
			Exit Sub
		End If
		
		RowHeight = mrs101.GetMRow(MRow).GetRowHeight(Row)
		
		' Hides the current slot row and clears that slot for all 31 days, in both the arrays and
		' the cells.
		If RowHeight > 0 Then
			mrs101.GetMRow(MRow).SetRowHeight(Row, 0)
			
			For i = 0 To 30
				PlanStartTime(MRow, i, Row - 2) = "0000"
				PlanEndTime(MRow, i, Row - 2) = "0000"
				PlanHelperNum(MRow, i, Row - 2) = 0
				Plan(MRow, i, Row - 2) = 0
				mrs101(MRow, i + 7, Row).Value = 0
			Next 
		End If
	End Sub
	
	''' <summary>
	''' Takes ym as the multi-row, x as the sheet column (day x - 6) and y as the sheet row (slot y
	''' - 2).
	''' </summary>
	Private Sub InputPlanSub(ByVal ym As Integer, ByVal x As Integer, ByVal y As Integer)
		
		
		' 予定の時間をセットして開く
		CurrentDay = x - 6
		CommonKind = CInt(mrs101(ym, 4, 0).Value)
		CommonItem = CInt(mrs101(ym, 5, 0).Value)
		CommonService = CStr(mrs101(ym, 6, 0).Value)
		CommonUserNum = UserNum
		CommonUserName = UserName
		CommonUserStartTime = CStr(mrs101(ym, 4, 1).Value)
		CommonUserEndTime = CStr(mrs101(ym, 5, 1).Value)
		CommonPlanStartTime = PlanStartTime(ym, x - 7, y - 2)
		' Empty "0000" times and a zero plan fall back to the line defaults in row 1, so the
		' dialog opens pre-filled.
		If CommonPlanStartTime = "0000" Then
			CommonPlanStartTime = CommonUserStartTime
		End If
		CommonPlanEndTime = PlanEndTime(ym, x - 7, y - 2)
		If CommonPlanEndTime = "0000" Then
			CommonPlanEndTime = CommonUserEndTime
		End If
		CommonPlanHelperNum = HelperNum
		CommonPlan = Plan(ym, x - 7, y - 2)
		If CommonPlan = 0 Then
			CommonPlan = CInt(mrs101(ym, x, 1).Value)
		End If
		
		CommonUserPlan = CInt(mrs101(ym, x, 1).Value)
		
		wCommonPlanStartTime = CommonPlanStartTime
		wCommonPlanEndTime = CommonPlanEndTime
		wCommonPlanHelperNum = CommonPlanHelperNum
		wCommonPlan = CommonPlan
		
		Dim InputPlanForm As InputPlan
		Dim NarabekaeSW As Integer
		Dim Flag As Boolean
		Dim MsgHelperName As String
		Dim Answer As MsgBoxResult
		
		' Saves Module1.NarabekaeSW, sets it to this form's wNarabekaeSW while the modal dialog
		' runs, and restores it afterwards.
		NarabekaeSW = Module1.NarabekaeSW
		Module1.NarabekaeSW = wNarabekaeSW
		InputPlanForm = New InputPlan()
		InputPlanForm.ShowDialog()
		Module1.NarabekaeSW = NarabekaeSW
		
		' Cleared before the cell writes below. If those writes raise CellValueChanged, that
		' handler returns at its InputFlag check.
		InputFlag = False
		
		Dim x2 As Integer
		Dim CP As MPosition
		
		If CommonChangeFlag = True Then
			' HelperNum is set before the overlap check, and it keeps the dialog's helper even if
			' the entry is then cancelled.
			HelperNum = CommonPlanHelperNum
			Flag = CheckHelperDouble(ym, x, y, MsgHelperName)
			If Flag = False Then
				Answer = MsgBox(MsgHelperName & "さんの予定と同じ時間帯で重なっていますがＯＫですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "エラー")
				If Answer = MsgBoxResult.Cancel Then
					
					mrs101(ym, x, y).Value = Plan(ym, x - 7, y - 2)
					
					' On Cancel, the cell is restored and the method returns before the cursor is
					' moved.
					Exit Sub
				End If
			End If
			PlanStartTime(ym, x - 7, y - 2) = CommonPlanStartTime
			PlanEndTime(ym, x - 7, y - 2) = CommonPlanEndTime
			PlanHelperNum(ym, x - 7, y - 2) = CommonPlanHelperNum
			Plan(ym, x - 7, y - 2) = CommonPlan
			mrs101(ym, x, y).Value = CommonPlan
			
			' Moves the cursor one day right in the same slot row. After day 31 (column 37) it
			' wraps to day 1 (column 7).
			If x = 37 Then
				x2 = 7
			Else
				x2 = x + 1
			End If
			
			CP = New MPosition(ym, x2, y)
			mrs101.ActivePosition = CP
		Else
			' 行が最後まで行っていない場合、右へカーソル移動
			If x = 37 Then
				x2 = 7
			Else
				x2 = x + 1
			End If
			
			CP = New MPosition(ym, x2, y)
			mrs101.ActivePosition = CP
		End If
		
	End Sub
End Class
