' Draws the fixed header and ruled grid of a monthly care-service form onto a print page, with
' every position measured from the origin (x, y) that the caller passes. The single routine first
' strokes all boxes and rules of the insurer block and the provision-time grid, then writes the
' labels, the era-based title, the creation date and the month's day numbers with their weekdays.
' The sw argument picks one of two layouts: 0 for the 利用票 form and 1 for the 提供票 form, which
' differ in the title, the hand-over box at top right and the limit cells of the insurer block's
' bottom row. Sizes and dates come from module-level values such as Xrange, Ystep, YLineMax,
' DayMax, StartCal, Youbi and the Make/Current date fields, so these must be set before the call.
' Option Strict Off lets integer results such as i + 1 be assigned directly to the string label.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Module Module2

	''' <summary>
	''' e supplies the Graphics being drawn on, x and y are the form's top-left corner, and sw
	''' selects the layout; only the values 0 and 1 are handled by the Select Case blocks.
	''' </summary>
	Public Sub DrawHeader01(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single, ByVal sw As Integer)

		' The following locals are scratch values reused by every block: w1 and dy are left and
		' top, w3 and w4 are width and height for rectangles and text boxes, and Dx and gY are
		' line end points. Each block sets what it needs before drawing, because leftovers from
		' the previous block carry over.
		Dim Moji As String
		Dim i As Integer
		Dim w1 As Single
		Dim w2 As Single
		Dim w3 As Single
		Dim w4 As Single
		Dim Dx As Single
		Dim dy As Single
        Dim gY As Single
		Dim CalClm As Integer
		Dim Syufunday As String
        Dim SyufunNOW As String
		Dim Font As Integer
		Dim FontSize As Integer

		' Thin pen for inner rules, heavier pen for outer frames and the header divider, and the
		' finest pen for the dashed guide lines. All three are disposed at the end of the routine,
		' so every drawing step must stay before that point.
		Dim myPen As New System.Drawing.Pen(System.Drawing.Color.Black, 0.1)
		Dim myHPen As New System.Drawing.Pen(System.Drawing.Color.Black, 0.3)
		Dim myKeyPen As New System.Drawing.Pen(System.Drawing.Color.Black, 0.05)
		' GDI+ scales dash lengths by pen width, so with the 0.05 pen the 4,4 pattern gives
		' visibly longer dashes on the screen preview than the 1,1 pattern used for printing.
		' Assigning DashPattern also switches this pen to a custom dash style.
		If PreviewFlag = True Then
			myKeyPen.DashPattern = New Single() {4, 4}
		Else
			myKeyPen.DashPattern = New Single() {1, 1}
		End If
		'プリンタ用に輪郭を披線にせず実線に変更
		myPen.DashStyle = Drawing2D.DashStyle.Solid
		myHPen.DashStyle = Drawing2D.DashStyle.Solid

		'申請中 認定済ブロック
		w1 = x
		' Top-left box, 47 wide and 6 high, which holds the 認定済・申請中 text written further down.
		dy = y
		w3 = 47
		w4 = 6
		e.Graphics.DrawRectangle(myHPen, w1, dy, w3, w4)

		'折り返し申し送りブロック
		dy = y
		w4 = 6
		' Both variants end their box at x+273 (226+47 and 213+60), so only the left edge and
		' width change between layouts.
		Select Case sw
			Case 0
				w1 = x + 226
				w3 = 47
			Case 1
				w1 = x + 213
				w3 = 60
		End Select
		e.Graphics.DrawRectangle(myHPen, w1, dy, w3, w4)

		'保険者ブロック
		w1 = x
		' Insurer block spans y+8 to y+42; the rules at y+18 and y+28 split it into two rows of 10
		' and a bottom row of 14.
		dy = y + 8
		w3 = Xrange
		w4 = 34
		e.Graphics.DrawRectangle(myHPen, w1, dy, w3, w4)
		Dx = x + Xrange
		dy = y + 18
		gY = dy
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		Dx = x + Xrange
		dy = y + 28
		gY = dy
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 90
		Dx = x + 127
		dy = y + 22
		gY = dy
		' Dashed rule at y+22 between x+90 and x+127 divides the second row into the フリガナ line and
		' the name line, matching the two labels drawn at y+19 and y+23.
		e.Graphics.DrawLine(myKeyPen, w1, dy, Dx, gY)
		dy = y + 38
		gY = dy
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 66
		Dx = x + 127
		dy = y + 33
		gY = dy
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		' Only the 提供票 layout splits the middle of the bottom row at y+34, because its limit cells
		' stack two labels vertically where the 利用票 layout uses one full-height cell.
		If sw = 1 Then
			w1 = x + 127
			Dx = x + 240
			dy = y + 34
			gY = dy
			e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		End If
		' These verticals run the full block height from y+8 to y+42; the x+66 line is stroked
		' twice, once here and again below.
		w1 = x + 16
		Dx = w1
		dy = y + 8
		gY = y + 42
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 66
		Dx = w1
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 90
		Dx = w1
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 127
		Dx = w1
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 204
		Dx = w1
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 66
		Dx = w1
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		' Verticals that cross only the top row (y+8 to y+18).
		w1 = x + 36
		Dx = w1
		dy = y + 8
		gY = y + 18
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 255
		Dx = w1
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 260
		Dx = w1
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		' Verticals at x+152 and x+222 cross the top two rows, separating the label cells from the
		' value cells.
		w1 = x + 152
		Dx = w1
		dy = y + 8
		gY = y + 28
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 222
		Dx = w1
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		' Bottom-row verticals from y+28 to y+42 set up the 性別, 単位, 限度額 and 前月 cells.
		w1 = x + 41
		Dx = w1
		dy = y + 28
		gY = y + 42
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 51
		Dx = w1
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 146
		Dx = w1
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 184
		Dx = w1
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 240
		Dx = w1
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 256
		Dx = w1
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		dy = y + 18
		gY = y + 28
		' Four dashed ticks at x+21, 26, 31 and 36 in the second row; with the solid lines at x+16
		' and x+41 they give 5-wide cells.
		For i = 0 To 3
			w1 = x + i * 5 + 21
			Dx = w1
			e.Graphics.DrawLine(myKeyPen, w1, dy, Dx, gY)
		Next
		dy = y + 8
		gY = y + 28
		' Five dashed ticks from x+41 to x+61 across the top two rows; together with the solid
		' line at x+66 they mark six 5-wide cells.
		For i = 0 To 4
			w1 = x + i * 5 + 41
			Dx = w1
			e.Graphics.DrawLine(myKeyPen, w1, dy, Dx, gY)
		Next

		'提供時間帯ブロック
		w1 = x
		' Time-band block runs from y+43.5 to y+192 (43.5+148.5). The 15 rows start at y+57, so
		' they meet this bottom edge only when 15*Ystep equals 135.
		dy = y + 43.5
		w3 = Xrange
		w4 = 148.5
		e.Graphics.DrawRectangle(myHPen, w1, dy, w3, w4)
		w1 = x + 104
		Dx = x + Xrange
		dy = y + 48
		gY = dy
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		' The weekday divider stops at x+266 so that the totals column from x+266 to x+273 stays
		' one undivided cell.
		Dx = x + 266
		dy = y + 52.5
		gY = dy
		e.Graphics.DrawLine(myKeyPen, w1, dy, Dx, gY)
		Dx = x + Xrange
		' One dashed rule per row at 4.5 below the row's top, splitting it into the 予定 and 実績
		' sub-rows labelled at the end.
		For i = 0 To 14
			dy = y + i * Ystep + 61.5
			gY = dy
			e.Graphics.DrawLine(myKeyPen, w1, dy, Dx, gY)
		Next i
		w1 = x
		Dx = x + Xrange
		' Heavy rule at y+57 closes the column-header band; the thin rules that follow are the
		' tops of rows 1 to 14.
		dy = y + 57
		gY = dy
		e.Graphics.DrawLine(myHPen, w1, dy, Dx, gY)
		For i = 1 To 14
			dy = y + i * Ystep + 57
			gY = dy
			e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		Next i
        w1 = x + 18
		Dx = w1
		dy = y + 43.5
        ' The column verticals end at the bottom of row YLineMax, so that value has to agree with
        ' the 15 rows drawn above.
        gY = y + Ystep * YLineMax + 57
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 66
		Dx = w1
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 111
		Dx = w1
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		w1 = x + 104
		Dx = w1
		dy = y + 48
		e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)

		' Day i occupies x+111+i*5 to x+116+i*5, so these 31 lines, x+116 through x+266, are the
		' right edges of days 1 to 31.
		For i = 0 To 30
			w1 = x + i * 5 + 116
			Dx = w1
			e.Graphics.DrawLine(myPen, w1, dy, Dx, gY)
		Next i


		'タイトル
		Font = 0
		' Title text depends on sw; the year is shown as a 平成 year, computed as CurrentYear − 1988
		' (for example 2000 gives 12).
		Select Case sw
			Case 0
				Moji = "平成" & CurrentYear - 1988 & "年" & (NowMonth) & "月分　サービス利用票（兼居宅サービス計画）"
			Case 1
				Moji = "平成" & CurrentYear - 1988 & "年" & (NowMonth) & "月分　サービス提供票"
		End Select
		w1 = x
		dy = y
		w2 = 0
		w3 = Xrange
		w4 = 0
		FontSize = 12
		' Title box spans the whole width Xrange with zero height, anchored at the form's top
		' edge.
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)

		'認定済ブロック
		FontSize = 9
		Moji = "認定済"
		w1 = x + 16
		dy = y + 3
		' The three marks sit at x+16, x+23.5 and x+31, inside the 47-wide box drawn first.
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "申請中"
		w1 = x + 31
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "・"
		w1 = x + 23.5
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)

		'申し送りブロック
		FontSize = 8
		dy = y
		w4 = 6
		' These positions and widths repeat those of the hand-over rectangle, so the text lands in
		' that box for either layout.
		Select Case sw
			Case 0
				Moji = "居宅介護支援事業者→利用者"
				w1 = x + 226
				w3 = 47
			Case 1
				Moji = "居宅介護支援事業者→サービス事業者"
				w1 = x + 213
				w3 = 60
		End Select
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)

		'保険者
		FontSize = 9
		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		Moji = "保険者"
		w1 = x
		' Two 4-high lines, y+9 and y+13, fill the upper part of the x to x+16 cell.
		dy = y + 9
		w3 = 16
		w4 = 4
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		Moji = "番号"
		dy = y + 13
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		Moji = "保険者名"
		' Bounds match the cell between the verticals at x+66 and x+90 in the top row.
		w1 = x + 66
		dy = y + 8
		w3 = 24
		w4 = 10
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		FontSize = 8
		Moji = "居宅介護支援"
		w1 = x + 127
		' Three stacked 3-high lines at y+8.5, 11.5 and 14.5 fill the x+127 to x+152 cell.
		dy = y + 8.5
		w3 = 25
		w4 = 3
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		Moji = "事業者事業所名"
		dy = y + 11.5
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		Moji = "担当者名"
		dy = y + 14.5
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)

		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		FontSize = 8
		Moji = "作成年月日"
		w1 = x + 204
		dy = y + 8
		w3 = 18
		w4 = 10
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		Moji = "平成"
		w1 = x + 222
		dy = y + 9
		' w2 is 1.5 only for this 平成 label and is set back to 0 before the 年/月/日 labels.
		w2 = 1.5
		w4 = 3
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		Moji = "年"
		w1 = x + 232
		dy = y + 12
		w2 = 0
		w4 = 6
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		Moji = "月"
		w1 = x + 241
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		Moji = "日"
		w1 = x + 250
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		FontSize = 9
		dy = y + 11.8
		' The "#0" format writes at least one digit with no leading zero, so a month of 7 prints
		' as "7".
		Moji = Format(MakeYear - 1988, "#0")
		w1 = x + 233
		w2 = 0.5
		Call DrawRightStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		Moji = Format(MakeMonth, "#0")
		w1 = x + 242
		Call DrawRightStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		Moji = Format(MakeDay, "#0")
		w1 = x + 251
		Call DrawRightStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)

		FontSize = 8
		' Reset so the DrawMidStr calls that follow do not inherit 0.5 from the date numbers.
		w2 = 0
		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		Moji = "確"
		w1 = x + 255
		dy = y + 9
		w3 = 5
		w4 = 4
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		Moji = "認"
		dy = y + 13
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)

		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		FontSize = 9
		Moji = "被保険者"
		w1 = x
		dy = y + 19
		w3 = 16
		w4 = 4
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		Moji = "番号"
		dy = y + 23
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		Moji = "フリガナ"
		w1 = x + 66
		' Heights 3 and then 4 (y+19 to y+22 and y+23 to y+27) line up with the dashed rule at
		' y+22 drawn earlier.
		dy = y + 19
        w3 = 24
		w4 = 3
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		Moji = "被保険者氏名"
		dy = y + 23
		w4 = 4
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		FontSize = 8
		Moji = "保険者確認印"
		w1 = x + 127
		dy = y + 18
		w3 = 25
		w4 = 10
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		Moji = "届出年月日"
		w1 = x + 204
		dy = y + 18
		w3 = 18
		w4 = 10
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		Moji = "平成"
		w1 = x + 222
		dy = y + 19
		w2 = 1.5
		w4 = 3
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		Moji = "年"
		w1 = x + 232
		dy = y + 22
		w2 = 0
		w4 = 6
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		Moji = "月"
		w1 = x + 241
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		Moji = "日"
		w1 = x + 250
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)

		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		FontSize = 9
		Moji = "生年月日"
		w1 = x
		dy = y + 28
		w3 = 16
		w4 = 14
		' The 生年月日 label fills the full 14-high bottom-row cell from x to x+16.
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		Moji = "明"
		' Era characters and separators are spaced 3.5 apart, from x+21.5 to x+35.5.
		w1 = x + 21.5
		dy = y + 32
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "・"
		w1 = x + 25
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "大"
		w1 = x + 28.5
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "・"
		w1 = x + 32
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "昭"
		w1 = x + 35.5
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		FontSize = 8
		Moji = "年"
		w1 = x + 22.5
		dy = y + 35
		w2 = 0
		w4 = 7
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		Moji = "月"
		w1 = x + 29.5
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		Moji = "日"
		w1 = x + 36.5
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		FontSize = 9
		Moji = "性別"
		w1 = x + 41
		dy = y + 28
		w3 = 10
		w4 = 14
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		Moji = "男"
		w1 = x + 55
		dy = y + 35
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "・"
		w1 = x + 58.5
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "女"
		w1 = x + 62
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		FontSize = 7
		Moji = "要介護状態区分"
		w1 = x + 66
		dy = y + 28
		w3 = 24
		w4 = 5
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		Moji = "変更後要介護状態"
		' The extra 0.2 gives two 3.8-high lines, y+33.7 to y+37.5 and y+37.5 to y+41.3, that stay
		' inside the block's bottom edge at y+42.
		dy = y + 33.5 + 0.2
		w4 = 3.8
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		Moji = "区分変更日"
		dy = y + 37.3 + 0.2
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)

		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		Moji = "経過的要介護"
		' The same label is written for both stacked rows, y+28 and y+33, one beside each 要介護
		' label at x+66.
		w1 = x + 90
		dy = y + 28
		w2 = 0.5
		w4 = 5
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		dy = y + 33
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)

		Moji = "1"
		' Digits 1 to 5 are spaced 3.5 apart from x+110.5, once per row at y+30.5 and y+35.5.
		w1 = x + 110.5
		dy = y + 30.5
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "2"
		w1 = x + 114
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "3"
		w1 = x + 117.5
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "4"
		w1 = x + 121
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "5"
		w1 = x + 124.5
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "1"
		w1 = x + 110.5
		dy = y + 35.5
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "2"
		w1 = x + 114
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "3"
		w1 = x + 117.5
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "4"
		w1 = x + 121
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)
		Moji = "5"
		w1 = x + 124.5
		Call DrawCenterStr(e, Moji, w1, dy, FontSize, Font, 0)

		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		Moji = "平成"
		' Date line for the 区分変更日 row, four high from y+38.
		w1 = x + 95
		dy = y + 38
		w2 = 0
		w4 = 4
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		Moji = "年"
		w1 = x + 106
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		Moji = "月"
		w1 = x + 114
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		Moji = "日"
		w1 = x + 122
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)

		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Select Case sw
            ' 利用票 layout: full-height cells in the bottom row, because the y+34 split is not
            ' drawn.
            Case 0
                FontSize = 8
                Moji = "区分支給"
                w1 = x + 127
                dy = y + 30
                w3 = 19
                w4 = 5

                Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
                Moji = "限度基準額"
                dy = y + 35
                Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)

                FontSize = 7
                Moji = "単位／月"
                w1 = x + 170
                dy = y + 28
                w2 = 0
                w4 = 14
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)

                FontSize = 8
                Moji = "限度額"
                w1 = x + 184
                dy = y + 30
                w3 = 20
                w4 = 5
                Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
                Moji = "適用期間"
                dy = y + 35
                Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)

                Moji = "平成"
                w1 = x + 209
                dy = y + 29
                w2 = 0
                w4 = 6
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                Moji = "年"
                w1 = x + 220
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                Moji = "月から"
                w1 = x + 228.5
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                Moji = "平成"
                w1 = x + 209
                dy = y + 35
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                Moji = "年"
                w1 = x + 220
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                Moji = "月まで"
                w1 = x + 228.5
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
            Case 1
                ' 提供票 layout: every label sits above or below the y+34 rule, with two limits (訪問通所
                ' and 短期入所) each followed by its own period.
                FontSize = 7
                ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                Moji = "訪問通所支給"
                w1 = x + 127
                dy = y + 28.3
                w3 = 19
                w4 = 3
                Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
                Moji = "限度基準額"
                dy = y + 31
                Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
                Moji = "単位／月"
                w1 = x + 184
                dy = y + 28
                w2 = 0.5
                w4 = 6
                Call DrawRightStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                Moji = "限度額適用"
                w1 = x + 127
                dy = y + 34.5
                w4 = 3.5
                Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
                Moji = "期限"
                dy = y + 38
                Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
                Moji = "平成"
                w1 = x + 151
                dy = y + 34.5
                w2 = 0
                w4 = 3.5
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                Moji = "年"
                w1 = x + 162
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                Moji = "月から"
                w1 = x + 170.5
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                Moji = "平成"
                w1 = x + 151
                dy = y + 38
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                Moji = "年"
                w1 = x + 162
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                Moji = "月まで"
                w1 = x + 170.5
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                w2 = 0
                Moji = "短期入所支給"
                w1 = x + 184
                dy = y + 28.3
                w3 = 20
                w4 = 3
                Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
                Moji = "限度基準額"
                dy = y + 31
                Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
                Moji = "限度額管理"
                dy = y + 34.5
                w4 = 3.5
                Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
                Moji = "期間"
                dy = y + 38
                Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)

                Moji = "日／期間"
                w1 = x + 240
                dy = y + 28
                w2 = 0.5
                w4 = 6
                Call DrawRightStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                Moji = "平成"
                w1 = x + 209
                dy = y + 34.5
                w2 = 0
                w4 = 3.5
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                Moji = "年"
                w1 = x + 220
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                Moji = "月から"
                w1 = x + 228.5
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                Moji = "平成"
                w1 = x + 209
                dy = y + 38
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                Moji = "年"
                w1 = x + 220
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                Moji = "月まで"
                w1 = x + 228.5
                Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
                ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        End Select
		FontSize = 7
		w2 = 0
		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		Moji = "前月までの"
		w1 = x + 240
		dy = y + 29.5
		w3 = 16
        ' Three lines of 11/3 each fill the span from y+29.5 to y+40.5 in the x+240 to x+256 cell.
        w4 = 3.6666667
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		Moji = "短期入所"
		dy = y + 29.5 + 3.6666667
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		Moji = "利用日数"
		dy = y + 29.5 + 7.3333335
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		FontSize = 8
		Moji = "日"
		w1 = x + 267
		dy = y + 37
		w2 = 0
		w4 = 0
		' A zero height is passed for this single trailing character at x+267, beside the 前月 cell.
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)

		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		FontSize = 8
		Moji = "提供時間帯"
		w1 = x
		dy = y + 43.5
		w3 = 18
        w4 = 13.5
		' Header cells match the verticals at x+18 and x+66 and span from the block top at y+43.5
		' down to the y+57 rule.
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		Moji = "サービス内容"
		w1 = x + 18
		w3 = 48
		Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
		' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		Moji = "サービス"
		w1 = x + 66
		dy = y + 45
        w2 = 2.5
        w4 = 3.5
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		Moji = "事業者"
		dy = y + 45 + 3.5
		Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
		Moji = "事業所名"
		dy = y + 45 + 7
        Call DrawLeftStr(e, Moji, w1, dy, w2, w4, FontSize, Font, 0)
        ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        w2 = 0
        Moji = "月間サービス計画及び実績の記録"
        w1 = x + 111
        dy = y + 43.7
        w3 = 162
        w4 = 4.3
        ' Starts at the first day column (x+111) and is 162 wide, so it ends at x+273, the same
        ' right edge as the totals column.
        Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
        ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        FontSize = 7
        Moji = "日付"
        w1 = x + 104
        dy = y + 48
        w3 = 7
        w4 = 4.5
        Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
        Moji = "曜日"
        dy = y + 52.5
        Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
        ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        w3 = 5
        w4 = 4.5
        ' StartCal is a 1-based weekday index into the 0-based Youbi array. For example, with
        ' StartCal = 6, days 1, 2 and 3 use Youbi(5), Youbi(6) and Youbi(0).
        CalClm = StartCal
        For i = 0 To DayMax - 1
            Moji = i + 1
            w1 = x + i * 5.0F + 111
            dy = y + 48
            Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
            Moji = Youbi(CalClm - 1)
            dy = y + 52.5
            Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
            CalClm = CalClm + 1
            ' Wraps after the seventh weekday so the index stays between 1 and 7.
            If CalClm = 8 Then
                CalClm = 1
            End If
        Next
        ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Moji = "合計"
        ' Totals header occupies x+266 to x+273, to the right of the last day column.
        w1 = x + 266
        dy = y + 49
        w3 = 7
        w4 = 3.5
        Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
        Moji = "回数"
        dy = y + 52.5
        Call DrawMidStr(e, Moji, w1, dy, w2, w3, w4, FontSize, Font, 0)
        ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        w1 = x + 104
        w3 = 7
        w4 = 4.5
        Syufunday = "予定"
        SyufunNOW = "実績"
        ' Each of the 15 rows gets a 予定 label in its upper 4.5 and a 実績 label below the dashed
        ' rule, in the x+104 to x+111 column.
        For i = 0 To 14
            dy = y + i * Ystep + 57
            Call DrawMidStr(e, Syufunday, w1, dy, w2, w3, w4, FontSize, Font, 0)
            dy = y + i * Ystep + 57 + 4.5
            Call DrawMidStr(e, SyufunNOW, w1, dy, w2, w3, w4, FontSize, Font, 0)
        Next i
        ' Releases the three pens created at the start; nothing may draw with them after this.
        myPen.Dispose()
        myHPen.Dispose()
        myKeyPen.Dispose()
        ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	End Sub
	
	
End Module
