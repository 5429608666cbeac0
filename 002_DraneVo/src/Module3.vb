' Draws the fixed, empty frame of a printed service-usage annex form onto a print page: the title
' and date lines, a large ruled grid with column headings, a per-service-type limit table and a
' small short-stay day-count box. Every position is an offset from the caller's origin (x, y). The
' helpers DrawMidStr, DrawLeftStr and DrawRightStr place the text. Module-level values (Xrange,
' Ystep, MakeYear, MakeMonth, MakeDay, CurrentYear, NowMonth) supply the grid width, the row
' spacing and the dates. The routine only draws lines and labels, so row data must be printed by
' other code at matching offsets.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Module Module3

    ''' <summary>
    ''' (x, y) is the top-left corner of the main grid, not of the page. The title and date lines
    ''' are drawn at negative offsets (down to y-14), so the caller must leave room above y. uname
    ''' is printed before the honorific, and sw picks one of four title strings.
    ''' </summary>
    Public Sub DrawHeader02(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single, ByVal uname As String, ByVal sw As Integer)
        ' Two pen weights are used throughout. ps1 (0.1) draws the inner rules, and ps2 (0.3)
        ' draws the box outlines and the main separators such as the header line and the thick
        ' middle divider of the second table.
        Dim ps1 As New Pen(Color.Black, 0.1)
        Dim ps2 As New Pen(Color.Black, 0.3)
        Dim line_long As Single
        Dim txt As String
        Dim x1 As Single
        Dim x2 As Single
        Dim y1 As Single
        Dim y2 As Single
        Dim dgun As Integer
        Dim deg As Single
        Dim fs As Integer
        Dim vx As Single

        ps1.DashStyle = Drawing2D.DashStyle.Solid    '実線
        ps2.DashStyle = Drawing2D.DashStyle.Solid    '実線

        '外枠
        x1 = x
        y1 = y
        ' The outer frame is Xrange wide. The column dividers below are fixed offsets that reach
        ' x+259.5, and the user name is anchored at x+263.5, so Xrange must be larger than these
        ' for the last column to exist.
        line_long = Xrange
        vx = 114.3F
        ' The frame is 114.3 high. A thick line at y+11 closes the heading band, and another at
        ' y+107 separates the bottom total band (107 to 114.3).
        e.Graphics.DrawRectangle(ps2, x1, y1, line_long, vx)
        x2 = x + Xrange
        y1 = y + 11
        y2 = y1
        e.Graphics.DrawLine(ps2, x1, y1, x2, y2)
        y1 = y + 107
        y2 = y1
        e.Graphics.DrawLine(ps2, x1, y1, x2, y2)
        ' Fifteen thin rules start at y+17 and are spaced by Ystep, so the last one (i = 14) falls
        ' at y+17+14*Ystep. Ystep has to keep that below y+107 or the rules run into the total
        ' band.
        For i As Integer = 0 To 14
            y1 = y + (i * Ystep) + 17
            y2 = y1
            e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        Next

        '型枠
        x1 = x + 99.5F
        ' This short rule at y+5 spans only 99.5 to 119.5. It splits the heading of that column
        ' into an upper caption and two lower sub-captions.
        x2 = x + 119.5F
        y1 = y + 5
        y2 = y1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        ' These dividers run the full height (y to y+114.3), so the columns from x+89 rightward
        ' continue through the total band.
        y1 = y
        y2 = y + 114.3F
        x1 = x + 89
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 119.5F
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 127
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 139
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 156
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 170
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 187
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 201
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 210.5F
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 224
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 231.5F
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 245.5F
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 259.5F
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        ' Dividers left of x+99.5 stop at y+107 because the total band is split differently on the
        ' left, with a single divider at x+67.
        y1 = y
        y2 = y + 107
        x1 = x + 29
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 45
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 76
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 99.5F
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        ' The divider at x+108.5 starts at y+5, under the short rule, and ends at y+107. It gives
        ' the 99.5 to 119.5 column two sub-columns (9 and 11 wide) that match the widths of the
        ' labels drawn later.
        x1 = x + 108.5F
        x2 = x1
        y1 = y + 5
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        ' The x+67 divider exists only inside the total band. It separates the cell for the
        ' limit-amount label (67 to 89) from the cell to its left.
        x1 = x + 67
        x2 = x1
        y1 = y + 107
        y2 = y + 114.3F
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        ' With y1 at the bottom and y2 at y+107, each of these three lines is a diagonal across
        ' one total-band cell (0 to 67, 201 to 210.5, 224 to 231.5), from its bottom-left corner
        ' to its top-right corner.
        y1 = y + 114.3F
        y2 = y + 107
        x1 = x
        x2 = x + 67
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 201
        x2 = x + 210.5F
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 224
        x2 = x + 231.5F
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)

        '種類別支給限度管理他外枠
        x1 = x
        ' The second table is 186 wide and 32 high (y+120.8 to y+152.8), with a thick heading line
        ' at y+127.8.
        y1 = y + 120.8F
        line_long = 186
        vx = 32
        e.Graphics.DrawRectangle(ps2, x1, y1, line_long, vx)
        x2 = x + 186
        y1 = y + 127.8F
        y2 = y1
        e.Graphics.DrawLine(ps2, x1, y1, x2, y2)
        ' Four thin rules at 132.8, 137.8, 142.8 and 147.8 give five data rows, each 5 high. The
        ' last row ends on the box edge at 152.8.
        For i As Integer = 0 To 3
            y1 = y + (i * 5.0F) + 132.8F
            y2 = y1
            e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        Next
        y1 = y + 120.8F
        y2 = y + 152.8F
        x1 = x + 31
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 51
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 69
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        ' The thick divider at x+93 splits the table into two halves with the same layout. Each
        ' right-half divider is the left one plus 93: 31→124, 51→144, 69→162.
        x1 = x + 93
        x2 = x1
        e.Graphics.DrawLine(ps2, x1, y1, x2, y2)
        x1 = x + 124
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 144
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 162
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x
        ' The third box is 102 by 10.5 (y+159.3 to y+169.8). The rule at y+164.8 separates its
        ' label row from its value row, and dividers at 34 and 68 make three cells, each 34 wide.
        y1 = y + 159.3F
        line_long = 102
        vx = 10.5F
        e.Graphics.DrawRectangle(ps2, x1, y1, line_long, vx)
        x2 = x + 102
        y1 = y + 164.8F
        y2 = y1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        y1 = y + 159.3F
        y2 = y + 169.8F
        x1 = x + 34
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)
        x1 = x + 68
        x2 = x1
        e.Graphics.DrawLine(ps1, x1, y1, x2, y2)

        '種類
        dgun = 0
        deg = 0
        ' Only the values 0 to 3 of sw select a title string.
        Select Case sw
            Case 0
                txt = "サービス利用票別表（予定）"
            Case 1
                txt = "サービス利用票別表"
            Case 2
                txt = "サービス提供票別表（予定）"
            Case 3
                txt = "サービス提供票別表"
        End Select
        x1 = x
        y1 = y - 14
        line_long = Xrange
        x2 = 0
        fs = 14
        ' The title is laid across the full width Xrange at y-14, above the grid.
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        deg = 2
        fs = 9
        txt = "区分支給限度管理・利用者負担計算"
        x1 = x
        y1 = y - 5
        x2 = 0
        DrawLeftStr(e, txt, x1, y1, deg, x2, fs, dgun, 0)

        ' Subtracting 1988 turns a Western year into the year count printed after the era label in
        ' the string. For example, a MakeYear of 2000 prints 12.
        txt = "作成年月日　平成 " & MakeYear - 1988 & "年 " & MakeMonth & "月 " & MakeDay & "日"
        x1 = x + Xrange
        y1 = y - 11
        deg = 4
        x2 = 0
        DrawRightStr(e, txt, x1, y1, deg, x2, fs, dgun, 0)
        ' The target month uses CurrentYear and NowMonth, which are separate from the creation
        ' date above, so the two lines can show different periods. The same 1988 offset applies.
        txt = "平成 " & CurrentYear - 1988 & "年 " & NowMonth & "月分利用者"
        x1 = x + 231.5F
        y1 = y - 5
        deg = 0
        DrawRightStr(e, txt, x1, y1, deg, x2, fs, dgun, 0)
        txt = "様"
        x1 = x + Xrange
        y1 = y - 5
        deg = 4
        DrawRightStr(e, txt, x1, y1, deg, x2, fs, dgun, 0)
        fs = 10
        ' The user name is anchored at x+263.5. The honorific is anchored at the frame's right
        ' edge, and this line's text is anchored at the x+231.5 divider.
        x1 = x + 263.5F
        y1 = y - 5.5F
        deg = 0
        DrawRightStr(e, uname, x1, y1, deg, x2, fs, dgun, 0)

        deg = 0
        fs = 8
        txt = "事業所名"
        x1 = x
        y1 = y
        line_long = 29
        x2 = 11
        ' In each heading call, x1 is a column's left divider and line_long is the distance to its
        ' next divider. For example, 事業所名 spans 0 to 29, and サービス内容 spans 45 to 76.
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "サービス内容／種類"
        x1 = x + 45
        line_long = 31
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "単位数"
        x1 = x + 89
        line_long = 10.5
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        '-----------------------------------------------------------
        txt = "事業所"
        ' Two-line headings use y+1.5 and y+5.5, which is 4 apart, and set x2 to that same 4.
        x1 = x + 29
        y1 = y + 1.5F
        line_long = 16
        x2 = 4
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "番号"
        y1 = y + 5.5F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "サービス"
        x1 = x + 76
        y1 = y + 1.5F
        line_long = 13
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "コード"
        y1 = y + 5.5F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "回"
        x1 = x + 119.5F
        y1 = y + 1.5F
        line_long = 7.5
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "数"
        y1 = y + 5.5F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "単位数"
        x1 = x + 201
        y1 = y + 1.5F
        line_long = 9.5
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "単価"
        y1 = y + 5.5F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "保険"
        x1 = x + 231.5F
        y1 = y + 1.5F
        line_long = 14
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "給付額"
        y1 = y + 5.5F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "割引後"
        ' The upper caption spans the full 20-wide column above the y+5 rule. The two lower
        ' captions use the 9- and 11-wide sub-columns made by the x+108.5 divider.
        x1 = x + 99.5F
        y1 = y + 0.2F
        line_long = 20
        x2 = 4.8
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "率％"
        x1 = x + 99.5F
        y1 = y + 5
        line_long = 9
        x2 = 5.8
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "単位数"
        x1 = x + 108.5F
        line_long = 11
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)

        fs = 7
        ' Three-line headings use the smaller 7-point size. Their rows are 3.2666667 apart (0.7,
        ' 3.97 and 7.23 below y), and x2 is set to that spacing. The three rows end at y+10.5,
        ' inside the 11-high heading band.
        txt = "サービス"
        x1 = x + 127
        y1 = y + 0.7F
        line_long = 12
        x2 = 3.2666667
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "点数／"
        y1 = y + 0.7F + 3.2666667F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "金額"
        y1 = y + 0.7F + 6.5333333F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "種類支給限"
        x1 = x + 139
        y1 = y + 0.7F
        line_long = 17
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "度基準を超"
        y1 = y + 0.7F + 3.2666667F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "える単位数"
        y1 = y + 0.7F + 6.5333333F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "種類支給"
        x1 = x + 156
        y1 = y + 0.7F
        line_long = 14
        x2 = 3.2666667
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "限度基準"
        y1 = y + 0.7F + 3.2666667F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "内単位数"
        y1 = y + 0.7F + 6.5333333F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "区分支給限"
        x1 = x + 170
        y1 = y + 0.7F
        line_long = 17
        x2 = 3.2666667
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "度基準を超"
        y1 = y + 0.7F + 3.2666667F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "える単位数"
        y1 = y + 0.7F + 6.5333333F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "区分支給"
        x1 = x + 187
        y1 = y + 0.7F
        line_long = 14
        x2 = 3.2666667
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "限度基準"
        y1 = y + 0.7F + 3.2666667F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "内単位数"
        y1 = y + 0.7F + 6.5333333F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "費用総額"
        x1 = x + 210.5F
        y1 = y + 0.7F
        line_long = 13.5
        x2 = 3.2666667
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "（保険対"
        y1 = y + 0.7F + 3.2666667F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "象分）"
        y1 = y + 0.7F + 6.5333333F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "給付"
        x1 = x + 224
        y1 = y + 0.7F
        line_long = 7.5
        x2 = 3.2666667
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "率"
        y1 = y + 0.7F + 3.2666667F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "(%)"
        y1 = y + 0.7F + 6.5333333F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "利用者負"
        x1 = x + 245.5F
        y1 = y + 0.7F
        line_long = 14
        x2 = 3.2666667
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "担（保険"
        y1 = y + 0.7F + 3.2666667F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "対象分）"
        y1 = y + 0.7F + 6.5333333F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "利用者負"
        x1 = x + 259.5F
        y1 = y + 0.7F
        line_long = 14
        x2 = 3.2666667
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "担（全額"
        y1 = y + 0.7F + 3.2666667F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "負担分）"
        y1 = y + 0.7F + 6.5333333F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)

        ' This two-line label fills the total-band cell from 67 to 89, at rows 0.4 and 3.65 below
        ' the y+107 line.
        txt = "区分支給限度"
        x1 = x + 67
        y1 = y + 107 + 0.4F
        line_long = 22
        x2 = 3.25
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "基準額（点）"
        y1 = y + 107 + 3.65F
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        fs = 8
        txt = "合計"
        x1 = x + 119.5F
        y1 = y + 107
        line_long = 7.5
        x2 = 7.3
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)

        '2段目表
        fs = 9
        deg = 2
        ' Captions for the lower tables use deg 2 and 9-point text. They sit in the gaps between
        ' boxes, at y+116.9 above the second table and y+155.4 above the third.
        txt = "種類別支給限度管理"
        x1 = x
        y1 = y + 116.9F
        x2 = 0
        DrawLeftStr(e, txt, x1, y1, deg, x2, fs, dgun, 0)

        fs = 8
        deg = 0
        txt = "サービス種類"
        x1 = x
        y1 = y + 121
        line_long = 31
        x2 = 6.8

        ' Each heading of the second table is drawn twice, once at the left-half x and once 93
        ' further right, without changing txt or line_long in between.
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)

        x1 = x + 93
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)

        txt = "合計点数"
        x1 = x + 51
        line_long = 18

        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)

        x1 = x + 144
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)

        fs = 7
        txt = "種類支給限度"
        x1 = x + 31
        y1 = y + 121.2F
        line_long = 20
        x2 = 3.1

        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        x1 = x + 124
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)


        txt = "種類支給限度基準"
        x1 = x + 69
        line_long = 24

        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        x1 = x + 162

        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)

        txt = "基準額(単位)"
        x1 = x + 31
        y1 = y + 124.3F
        line_long = 20

        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        x1 = x + 124
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)

        txt = "を超える点数"
        x1 = x + 69
        line_long = 24

        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        x1 = x + 162
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)

        fs = 8
        ' The row names start at y+127.8, the heading line, and step by 5 to match the row rules.
        ' The left half holds five service types. The right half holds four more and the total
        ' row.
        deg = 0.5
        txt = "訪問介護"
        x1 = x
        y1 = y + 127.8F
        line_long = 31
        x2 = 5
        DrawLeftStr(e, txt, x1, y1, deg, x2, fs, dgun, 0)
        txt = "訪問介護入浴"
        y1 = y + 132.8F
        DrawLeftStr(e, txt, x1, y1, deg, x2, fs, dgun, 0)
        txt = "訪問看護"
        y1 = y + 137.8F
        DrawLeftStr(e, txt, x1, y1, deg, x2, fs, dgun, 0)
        txt = "訪問リハビリテーション"
        y1 = y + 142.8F
        DrawLeftStr(e, txt, x1, y1, deg, x2, fs, dgun, 0)
        txt = "通所介護"
        y1 = y + 147.8F
        DrawLeftStr(e, txt, x1, y1, deg, x2, fs, dgun, 0)
        txt = "通所リハビリテーション"
        x1 = x + 93
        y1 = y + 127.8F
        DrawLeftStr(e, txt, x1, y1, deg, x2, fs, dgun, 0)
        txt = "福祉用具貸与"
        y1 = y + 132.8F
        DrawLeftStr(e, txt, x1, y1, deg, x2, fs, dgun, 0)
        txt = "短期入所生活介護"
        y1 = y + 137.8F
        DrawLeftStr(e, txt, x1, y1, deg, x2, fs, dgun, 0)
        txt = "短期入所療養介護"
        y1 = y + 142.8F
        DrawLeftStr(e, txt, x1, y1, deg, x2, fs, dgun, 0)
        txt = "合　　計"
        y1 = y + 147.8F
        DrawLeftStr(e, txt, x1, y1, deg, x2, fs, dgun, 0)

        fs = 9
        deg = 2
        txt = "要介護認定期間中の短期入所利用日数"
        x1 = x
        y1 = y + 155.4F
        x2 = 0
        DrawLeftStr(e, txt, x1, y1, deg, x2, fs, dgun, 0)

        fs = 8
        deg = 0
        ' The three captions share a width of 34, so they line up with the x, x+34 and x+68 cells
        ' of the third box.
        txt = "前回までの利用日数"
        x1 = x
        y1 = y + 159.5F
        line_long = 34
        x2 = 5.3
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "当月の計画利用日数"
        x1 = x + 34
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)
        txt = "累計利用日数"
        x1 = x + 68
        DrawMidStr(e, txt, x1, y1, deg, line_long, x2, fs, dgun, 0)

        ' Pen wraps a GDI+ handle, so both pens are disposed once all drawing is finished.
        ps1.Dispose()
        ps2.Dispose()

    End Sub

End Module
