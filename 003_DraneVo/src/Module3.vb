''' <summary>
''' Prints the empty ruled grid and fixed captions of a benefit-limit management and user-charge
''' sheet onto one print page. DrawHeader02 treats the caller's (x, y) as the top-left corner of the
''' main table, and places every line and caption at a fixed offset from it; the title lines sit
''' above it at negative offsets. All rules for the three tables are drawn first, with a thin pen
''' and a bold pen. Captions then go through DrawMidStr, DrawLeftStr and DrawRightStr. The scratch
''' values tx, ty, cx, cy, tw and size are shared by every call, so each call depends on what the
''' statements before it left in them.
''' </summary>
Module Module3

    ''' <summary>
    ''' sw picks the title wording (0 to 3, see the Select Case below) and uname is printed beside
    ''' the honorific at the top right; x and y are the top-left corner of the first table.
    ''' </summary>
    Public Sub DrawHeader02(ByVal e As Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single, _
                            ByVal uname As String, ByVal sw As Integer)
        ' pn (0.1 wide) draws inner rules and pb (0.3 wide) draws frames and section-dividing
        ' rules; both are disposed only after the last drawing call.
        Dim pn As Pen = New Pen(Color.Black, 0.1)
        Dim pb As Pen = New Pen(Color.Black, 0.3)
        pn.DashStyle = Drawing2D.DashStyle.Solid
        pb.DashStyle = Drawing2D.DashStyle.Solid
        Dim i As Integer
        Dim wk As String



        '---------------------------
        Dim tx As Single = x
        Dim ty As Single = y
        ' Main table frame: its width is the shared Xrange and its height is fixed at 114.3, so
        ' its bottom edge is at y + 114.3, below the footer row that starts at y + 107.
        Dim cx As Single = Xrange
        Dim cy As Single = 114.3
        e.Graphics.DrawRectangle(pb, tx, ty, cx, cy)

        '-----------------縦罫線------------
        Dim X2 As Single = x + Xrange
        Dim Y2 As Single

        '----------- 一番上の横線
        ty = y + 11
        ' Bold rule at y + 11 closes the column-caption band; the three-line captions drawn later
        ' fill y + 0.7 to y + 10.5, just above it.
        Y2 = ty
        e.Graphics.DrawLine(pb, tx, ty, X2, Y2)
        '----------- 一番下の横線
        ty = y + 107
        ' Bold rule at y + 107 separates the body rows from the footer row, which runs down to the
        ' frame bottom at y + 114.3.
        Y2 = ty
        e.Graphics.DrawLine(pb, tx, ty, X2, Y2)
        '--------------------横線
        For i = 0 To 14
            ty = y + i * Ystep + 17
            Y2 = ty
            e.Graphics.DrawLine(pn, tx, ty, X2, Y2)
        Next
        '--------------------縦線
        tx = x + 99.5
        ' Short rule at y + 5 from x + 99.5 to x + 119.5 splits the discount column's caption into
        ' a top line and two sub-columns; their divider at x + 108.5 is drawn later.
        X2 = x + 119.5
        ty = y + 5
        Y2 = ty
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)
        ' From here to x + 259.5 each vertical runs the full height, y to y + 114.3, crossing the
        ' footer row too, because ty and Y2 are set once and only tx and X2 change.
        ty = y
        Y2 = y + 114.3

        tx = x + 89
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)


        tx = x + 119.5
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 127
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 139
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 156
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 170
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 187
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 201
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 210.5
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 224
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 231.5
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)


        tx = x + 245.5
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 259.5
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)



        '-----------
        ty = y
        ' These verticals (x + 29, 45, 76, 99.5) stop at y + 107, so the left part of the footer
        ' row stays open for the wide cells drawn below.
        Y2 = y + 107
        tx = x + 29
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)


        tx = x + 45
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)


        tx = x + 76
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)


        tx = x + 99.5
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        ' The divider at x + 108.5 starts at y + 5, under the short rule, and ends at y + 107
        ' because Y2 still holds the value set before the x + 29 line.
        tx = x + 108.5
        X2 = tx
        ty = y + 5
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        ' The divider at x + 67 exists only in the footer row, between the left cell and the
        ' limit-amount caption cell at x + 67 to x + 89.
        tx = x + 67
        X2 = tx
        ty = y + 107
        Y2 = y + 114.3
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)


        '-----
        ty = y + 114.3
        ' Diagonals run from bottom-left to top-right across three footer cells: x to x + 67, x +
        ' 201 to x + 210.5 and x + 224 to x + 231.5; ty and Y2 are shared, so each line only
        ' changes tx and X2.
        Y2 = y + 107
        tx = x
        X2 = x + 67
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 201
        X2 = x + 210.5
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 224
        X2 = x + 231.5
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        '***********************************************************
        '---------------------------
        tx = x
        ' Second table, the per-type limit table, 186 wide and 32 high, starting 6.5 below the
        ' main frame (y + 114.3 to y + 120.8) to leave room for its caption at y + 116.9.
        ty = y + 120.8
        cx = 186
        cy = 32

        e.Graphics.DrawRectangle(pb, tx, ty, cx, cy)

        '-----------------横罫線------------
        X2 = x + 186
        ' Bold rule under this table's caption row at y + 127.8; tx is still x from above.
        ty = y + 127.8
        Y2 = ty

        e.Graphics.DrawLine(pb, tx, ty, X2, Y2)

        '--------
        For i = 0 To 3
            ' Rules at y + 132.8, 137.8, 142.8 and 147.8; with the bold rule at 127.8 and the
            ' frame bottom at 152.8 this gives five rows of height 5, matching the five names per
            ' half drawn later at y + 127.8 + cy * k with cy = 5.
            ty = y + i * 5.0# + 132.8
            Y2 = ty
            e.Graphics.DrawLine(pn, tx, ty, X2, Y2)
        Next
        '------ 縦線
        ty = y + 120.8
        ' Column edges x + 31, 51, 69 on the left repeat as x + 124, 144, 162 on the right, offset
        ' by 93, giving widths 31, 20, 18, 24 in both halves.
        Y2 = y + 152.8
        tx = x + 31
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 51
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 69
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        ' The x + 93 line uses the bold pen because it divides the table into two matching halves.
        tx = x + 93
        X2 = tx
        e.Graphics.DrawLine(pb, tx, ty, X2, Y2)

        tx = x + 124
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 144
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 162
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        '-------------------------------------
        tx = x
        ' Third table: 102 wide and 10.5 high at y + 159.3, split by a rule at y + 164.8 into a
        ' caption row and a value row, and by verticals at x + 34 and x + 68 into three 34-wide
        ' columns.
        ty = y + 159.3
        cx = 102
        cy = 10.5
        e.Graphics.DrawRectangle(pb, tx, ty, cx, cy)

        X2 = x + 102
        ty = y + 164.8
        Y2 = ty

        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)
        ' ty and Y2 must be reset here because the horizontal rule above left both at y + 164.8.
        ty = y + 159.3
        Y2 = y + 169.8

        tx = x + 34
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        tx = x + 68
        X2 = tx
        e.Graphics.DrawLine(pn, tx, ty, X2, Y2)

        '############################################

        Dim mode As Integer
        ' mode and the last argument stay 0 for every caption call below; tw, size, cx and cy
        ' change between groups and carry over to later calls until reassigned.
        Dim tw As Single
        Dim size As Integer

        mode = 0
        tw = 0.0#

        '---------------------------------
        '   上３行
        Select Case sw
            ' Cases 0 and 1 give the usage-slip appendix title (planned, then without the planned
            ' mark), 2 and 3 the provision-slip appendix title; any other sw matches no case, wk
            ' stays unassigned and the title call receives Nothing.
            Case 0
                wk = "サービス利用票別表（予定）"
            Case 1
                wk = "サービス利用票別表"
            Case 2
                wk = "サービス提供票別表（予定）"
            Case 3
                wk = "サービス提供票別表"
        End Select
        ' The title spans the full width Xrange, 14 above the grid, with cy = 0 passed as the
        ' height, as for the other header lines.
        tx = x
        ty = y - 14
        cx = Xrange
        cy = 0.0#

        '*****************    
        size = 14

        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        '******************

        tw = 2.0#

        '   サブタイトル
        size = 9
        wk = "区分支給限度管理・利用者負担計算"
        tx = x
        ty = y - 5
        cy = 0.0#

        '******************
        DrawLeftStr(e, wk, tx, ty, tw, cy, size, mode, 0)
        '******************

        '   サブ

        wk = "作成年月日　平成 " & (MakeYear - 1988) & "年 " & MakeMonth & "月 " & MakeDay & "日"
        ' The creation-date text above turns the shared MakeYear into a Heisei year by subtracting
        ' 1988 (for example 2005 gives 17); it is placed at the right edge x + Xrange, 11 above
        ' the grid.
        tx = x + Xrange
        ty = y - 11
        tw = 4.0#
        cy = 0.0#

        '*******************
        DrawRightStr(e, wk, tx, ty, tw, cy, size, mode, 0)
        '********************

        wk = "平成 " & (CurrentYear - 1988) & "年 " & NowMonth & "月分利用者"
        ' The target month applies the same 1988 offset to CurrentYear with NowMonth, ending at x
        ' + 231.5 so the name and honorific fit to its right.
        tx = x + 231.5
        ty = y - 5
        tw = 0.0#

        '********************
        DrawRightStr(e, wk, tx, ty, tw, cy, size, mode, 0)
        '********************

        wk = "様"
        ' The honorific goes at the right edge on the same line as the month text, y - 5.
        tx = x + Xrange
        ty = y - 5
        tw = 4.0#

        '********************
        DrawRightStr(e, wk, tx, ty, tw, cy, size, mode, 0)
        '********************

        size = 10
        ' The name is drawn at size 10 from x + 263.5, half a unit higher than the size 9 line,
        ' between the month text and the honorific.
        tx = x + 263.5
        ty = y - 5.5
        tw = 0.0#

        '********************
        DrawRightStr(e, uname, tx, ty, tw, cy, size, mode, 0)

        '**************
        '  左行
        mode = 0
        tw = 0.0#
        '-------------------------------
        size = 8

        '   上行
        wk = "事業所名"
        ' Each caption call gets the cell's left edge tx, top ty, width cx and height cy matching
        ' the rules above; for example the office-name cell is x to x + 29 and y to y + 11.
        tx = x
        ty = y
        cx = 29
        cy = 11

        '***********************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)

        wk = "サービス内容／種類"
        tx = x + 45
        cx = 31
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)


        wk = "単位数"
        tx = x + 89
        cx = 10.5
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)

        ' Two-line captions use two 4-high boxes at y + 1.5 and y + 5.5; only ty changes for the
        ' second line, so tx and cx carry over from the first.
        wk = "事業所"
        tx = x + 29
        ty = y + 1.5
        cx = 16
        cy = 4
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "番号"
        ty = y + 5.5
        '**************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "サービス"
        tx = x + 76
        ty = y + 1.5
        cx = 13
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "コード"
        ty = y + 5.5
        '**************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "回"
        tx = x + 119.5
        ty = y + 1.5
        cx = 7.5
        '**************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "数"
        ty = y + 5.5
        '**************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "単位数"
        tx = x + 201
        ty = y + 1.5
        cx = 9.5
        '*************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "単価"
        ty = y + 5.5
        '**************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)

        wk = "保険"
        tx = x + 231.5
        ty = y + 1.5
        cx = 14
        '**************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "給付額"
        ty = y + 5.5
        '**************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        ' The discount caption spans both sub-columns (x + 99.5, width 20) above the y + 5 rule;
        ' the rate and units captions below it take the 9 and 11 wide halves split at x + 108.5.
        wk = "割引後"
        tx = x + 99.5
        ty = y + 0.2
        cx = 20
        cy = 4.8
        '*************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "率％"
        tx = x + 99.5
        ty = y + 5
        cx = 9
        cy = 5.8
        '*************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "単位数"
        tx = x + 108.5
        cx = 11
        '*************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        '----------------
        size = 7

        ' Size 7 captions use three boxes of 3.2666666 with ty advanced by cy, so lines start at y
        ' + 0.7, about 3.97 and 7.23, and the last ends at y + 10.5, just above the bold rule at y
        ' + 11.
        wk = "サービス"
        tx = x + 127
        ty = y + 0.7
        cx = 12
        cy = 3.2666666
        '***************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "点数／"
        ty = ty + cy
        '***************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "金額"
        ty = ty + cy
        '***************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "種類支給限"
        tx = x + 139
        ty = y + 0.7
        cx = 17
        '****************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "度基準を超"
        ty = ty + cy
        '****************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "える単位数"
        ty = ty + cy
        '****************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "種類支給"
        tx = x + 156
        ty = y + 0.7
        cx = 14
        '****************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "限度基準"
        ty = ty + cy
        '****************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "内単位数"
        ty = ty + cy
        '****************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "区分支給限"
        tx = x + 170
        ty = y + 0.7
        cx = 17
        '****************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "度基準を超"
        ty = ty + cy
        '****************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "える単位数"
        ty = ty + cy
        '****************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "区分支給"
        tx = x + 187
        ty = y + 0.7
        cx = 14
        '****************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "限度基準"
        ty = ty + cy
        '****************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "内単位数"
        ty = ty + cy
        '****************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "費用総額"
        tx = x + 210.5
        ty = y + 0.7
        cx = 13.5
        '*******************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "（保険対"
        ty = ty + cy
        '*******************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "象分）"
        ty = ty + cy
        '*******************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "給付"
        tx = x + 224
        ty = y + 0.7
        cx = 7.5
        '*******************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "率"
        ty = ty + cy
        '*******************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "(%)"
        ty = ty + cy
        '*******************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "利用者負"
        tx = x + 245.5
        ty = y + 0.7
        cx = 14
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "担（保険"
        ty = ty + cy
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "対象分）"
        ty = ty + cy
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "利用者負"
        tx = x + 259.5
        ty = y + 0.7
        cx = 14
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "担（全額"
        ty = ty + cy
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "負担分）"
        ty = ty + cy
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        ' Footer caption in the x + 67 to x + 89 cell: two lines of 3.25 from y + 107.4, ending at
        ' y + 113.9 inside the frame bottom.
        wk = "区分支給限度"
        tx = x + 67
        ty = y + 107 + 0.4
        cx = 22
        cy = 3.25
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "基準額（点）"
        ty = ty + cy
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        ' The total caption sits in the footer under the count column, x + 119.5 to x + 127, using
        ' the footer's full 7.3 height.
        size = 8
        wk = "合計"
        tx = x + 119.5
        ty = y + 107
        cx = 7.5
        cy = 7.3
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        '------------------------------
        size = 9
        tw = 2.0#

        ' This table's caption goes at y + 116.9, above its frame at y + 120.8, with cy = 0 like
        ' the page title lines.
        wk = "種類別支給限度管理"
        tx = x
        ty = y + 116.9
        cy = 0.0#
        '********************************************************
        DrawLeftStr(e, wk, tx, ty, tw, cy, size, mode, 0)

        '---------------------
        tw = 0.0#
        size = 8

        ' Each caption is drawn twice, once per half, by moving only tx by 93 between the two
        ' calls.
        wk = "サービス種類"
        tx = x
        ty = y + 121
        cx = 31
        cy = 6.8
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        tx = x + 93
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)

        wk = "合計点数"
        tx = x + 51
        cx = 18
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        tx = x + 144
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)

        ' Size 7 two-line captions: first lines at y + 121.2 and second lines at y + 124.3, both
        ' 3.1 high, so they end above the bold rule at y + 127.8.
        size = 7
        wk = "種類支給限度"
        tx = x + 31
        ty = y + 121.2
        cx = 20
        cy = 3.1
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        tx = x + 124
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "種類支給限度基準"
        tx = x + 69
        cx = 24
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        tx = x + 162
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)

        wk = "基準額(単位)"
        tx = x + 31
        ty = y + 124.3
        cx = 20
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        tx = x + 124
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "を超える点数"
        tx = x + 69
        cx = 24
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        tx = x + 162
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        ' Service names fill the five 5-high rows of each half, x for the left and x + 93 for the
        ' right (whose fifth row is the total), at ty = y + 127.8 + cy * k for k = 0 to 4.
        tw = 0.5#
        size = 8

        wk = "訪問介護"
        tx = x
        ty = y + 127.8
        cx = 31
        cy = 5
        '********************************************************
        DrawLeftStr(e, wk, tx, ty, tw, cy, size, mode, 0)

        wk = "訪問介護入浴"
        ty = y + 127.8 + cy
        '********************************************************
        DrawLeftStr(e, wk, tx, ty, tw, cy, size, mode, 0)

        wk = "訪問看護"
        ty = y + 127.8 + cy * 2
        '********************************************************
        DrawLeftStr(e, wk, tx, ty, tw, cy, size, mode, 0)

        wk = "訪問リハビリテーション"
        ty = y + 127.8 + cy * 3
        '********************************************************
        DrawLeftStr(e, wk, tx, ty, tw, cy, size, mode, 0)

        wk = "通所介護"
        ty = y + 127.8 + cy * 4
        '********************************************************
        DrawLeftStr(e, wk, tx, ty, tw, cy, size, mode, 0)

        wk = "通所リハビリテーション"
        tx = x + 93
        ty = y + 127.8
        '********************************************************
        DrawLeftStr(e, wk, tx, ty, tw, cy, size, mode, 0)

        wk = "福祉用具貸与"
        ty = y + 127.8 + cy
        '********************************************************
        DrawLeftStr(e, wk, tx, ty, tw, cy, size, mode, 0)

        wk = "短期入所生活介護"
        ty = y + 127.8 + cy * 2
        '********************************************************
        DrawLeftStr(e, wk, tx, ty, tw, cy, size, mode, 0)

        wk = "短期入所療養介護"
        ty = y + 127.8 + cy * 3
        '********************************************************
        DrawLeftStr(e, wk, tx, ty, tw, cy, size, mode, 0)

        wk = "合　　計"
        ty = y + 127.8 + cy * 4
        '********************************************************
        DrawLeftStr(e, wk, tx, ty, tw, cy, size, mode, 0)
        '-------------------
        tw = 2.0#
        size = 9
        ' Caption of the third table at y + 155.4, above its frame at y + 159.3.
        wk = "要介護認定期間中の短期入所利用日数"
        tx = x
        ty = y + 155.4
        cy = 0.0#
        '********************************************************
        DrawLeftStr(e, wk, tx, ty, tw, cy, size, mode, 0)
        '------------------
        tw = 0.0#
        size = 8
        ' Caption boxes are 5.3 high from y + 159.5, inside the caption row that ends at the y +
        ' 164.8 rule, one per 34-wide column.
        wk = "前回までの利用日数"
        tx = x
        ty = y + 159.5
        cx = 34
        cy = 5.3
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "当月の計画利用日数"
        tx = x + 34
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        wk = "累計利用日数"
        tx = x + 68
        '********************************************************
        DrawMidStr(e, wk, tx, ty, tw, cx, cy, size, mode, 0)
        ' Neither pen is passed to the caption calls, so both can be released once the rules are
        ' done; they are released here, after everything else.
        pn.Dispose()
        pb.Dispose()
    End Sub
End Module
