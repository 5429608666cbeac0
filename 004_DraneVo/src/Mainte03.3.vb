Option Explicit On
Option Strict On

Partial Public Class Mainte03
    Inherits System.Windows.Forms.Form

    Private Const LINEMAX As Integer = 20      '１ページの事業所数

    ''' <summary>
    ''' rn = 0 turns the office fields off; any other value, negative included, turns them on.
    ''' </summary>
    Private Sub SetTextBoxOnOff(ByVal rn As Integer)
        Dim c As Control
        For Each c In New Control() {Number101, Edit102, Edit103, Mask104, Edit105, Edit106, Edit107, Edit108, Edit109}
            c.Enabled = (rn <> 0)
        Next
    End Sub

    Private Sub SetStaffOnOff(ByVal rn As Integer)
        Dim c As Control
        For Each c In New Control() {Number202, Edit203, Edit204}
            c.Enabled = (rn <> 0)
        Next
    End Sub

    ''' <summary>
    ''' sw 1 is while an office is being added: only save and undo. Otherwise (0 to 4) add is on,
    ''' save and delete need an office, printing also needs RunMode other than -1.
    ''' </summary>
    Private Sub SetButtonOnOff(ByVal sw As Integer, ByVal rn As Integer)
        Button105.Enabled = (sw <> 1)
        Button106.Enabled = (sw = 1 OrElse rn > 0)
        Button107.Enabled = (sw <> 1 AndAlso rn > 0)
        Button108.Enabled = (sw = 1)
        Button109.Enabled = (sw <> 1 AndAlso rn > 0 AndAlso RunMode <> -1)
        Button114.Enabled = Button109.Enabled
    End Sub

    ''' <summary>
    ''' The same for the staff buttons; a staff member can only be added to an office.
    ''' </summary>
    Private Sub SetStaffButtonOnOff(ByVal sw As Integer, ByVal rn As Integer)
        Button205.Enabled = (sw <> 1 AndAlso DataView101.Count > 0)
        Button206.Enabled = (sw = 1 OrElse rn > 0)
        Button207.Enabled = (sw <> 1 AndAlso rn > 0)
        Button208.Enabled = (sw = 1)
    End Sub

    Private Shared Sub Mark(ByVal c As Control, ByVal empty As Boolean, ByVal cl As System.Drawing.Color)
        If empty Then c.BackColor = cl Else c.BackColor = System.Drawing.Color.White
    End Sub

    ''' <summary>
    ''' MistyRose marks what DataErrorCheck and StaffErrorCheck give 1 for, LightCyan what gives 2.
    ''' </summary>
    Private Sub SetErrorMark()
        If DataView101.Count > 0 Then
            Mark(Number101, CInt(Number101.Value) = 0, System.Drawing.Color.MistyRose)
            Mark(Edit102, Edit102.TextLength = 0, System.Drawing.Color.MistyRose)
            Mark(Edit103, Edit103.TextLength = 0, System.Drawing.Color.MistyRose)
            Mark(Mask104, Mask104.Value = "", System.Drawing.Color.LightCyan)
            Mark(Edit105, Edit105.TextLength = 0, System.Drawing.Color.LightCyan)
            Mark(Edit107, Edit107.TextLength = 0, System.Drawing.Color.LightCyan)
            Mark(Edit108, Edit108.TextLength = 0, System.Drawing.Color.LightCyan)
            Mark(Edit109, Edit109.TextLength = 0, System.Drawing.Color.LightCyan)
        End If
        If DataView201.Count > 0 Then
            Mark(Number202, CInt(Number202.Value) = 0, System.Drawing.Color.MistyRose)
            Mark(Edit203, Edit203.TextLength = 0, System.Drawing.Color.MistyRose)
            Mark(Edit204, Edit204.TextLength = 0, System.Drawing.Color.LightCyan)
        End If
    End Sub

    ''' <summary>
    ''' 0 when the office is complete, 1 when number, name or kana is missing, 2 when only the
    ''' postal code, address, telephone, fax or support number is. No office gives 0.
    ''' </summary>
    Private Function DataErrorCheck() As Integer
        If DataView101.Count = 0 Then Return 0
        If CInt(Number101.Value) = 0 OrElse Edit102.TextLength = 0 OrElse Edit103.TextLength = 0 Then Return 1
        If Mask104.Value = "" OrElse Edit105.TextLength = 0 OrElse Edit107.TextLength = 0 OrElse Edit108.TextLength = 0 OrElse Edit109.TextLength = 0 Then Return 2
        Return 0
    End Function

    Private Function StaffErrorCheck() As Integer
        If DataView201.Count = 0 Then Return 0
        If CInt(Number202.Value) = 0 OrElse Edit203.TextLength = 0 Then Return 1
        If Edit204.TextLength = 0 Then Return 2
        Return 0
    End Function

    ''' <summary>
    ''' The number for a new row of dv: AddRule 0 gives the highest number + 1, 1 the first unused
    ''' number from 1 up. An empty view gives 1.
    ''' </summary>
    Private Function MakeNumber(ByVal dv As DataView, ByVal col As String) As Integer
        Dim i, wno As Integer
        Dim used As New System.Collections.Generic.List(Of Integer)
        For i = 0 To dv.Count - 1
            If Not IsDBNull(dv(i)(col)) Then used.Add(CInt(dv(i)(col)))
        Next
        wno = 1
        If AddRule = 1 Then
            Do While used.Contains(wno)
                wno += 1
            Loop
        Else
            For Each i In used
                If i >= wno Then wno = i + 1
            Next
        End If
        Return wno
    End Function

    Private Sub PrintSub(ByVal sw As Boolean)
        Dim pSetting As String = ""
        If DataView101.Count = 0 Then Exit Sub
        If Not PrinterCondition(pSetting) Then
            NotSetPrinter()
            Exit Sub
        End If
        ' The chosen printer is kept with SysSave, so the dialog shows only while none is stored.
        If CurrentPrinterName = "" Then
            If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
            CurrentPrinterName = PrintDialog1.PrinterSettings.PrinterName
            SysSave()
        End If
        BindingContext(DataView101).EndCurrentEdit()
        LMargin = wLeftOffset + 25.2F - 15
        TMargin = wTopOffset + 10
        Xrange = 182
        PrintPreviewDialog1.Width = 426
        PrintPreviewDialog1.Height = 632
        PrintPreviewDialog1.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        PrintDocument1.PrinterSettings.PrinterName = CurrentPrinterName
        PrintDocument1.DefaultPageSettings.Landscape = False
        pageMax = (DataView101.Count + LINEMAX - 1) \ LINEMAX
        If sw = False Then
            ShowPreview(PrintPreviewDialog1)
        ElseIf MsgBox("プリンターで印刷します。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "印刷") = MsgBoxResult.Ok Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            PrintDocument1.Print()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End If
    End Sub

    ' Every run of the document, the preview's print button's too, starts at the first page.
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        page = 1
    End Sub

    ''' <summary>
    ''' Prints LINEMAX offices a page in the order on screen, two lines each: number, name,
    ''' telephone and fax; postal code, address and support number. The text goes through
    ''' Module1's Draw routines like the other printed pages.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim pn As New System.Drawing.Pen(System.Drawing.Color.Black, 0.2F)
        Dim x As Single = LMargin
        Dim y As Single = TMargin + 17
        Dim i As Integer
        Dim r As DataRowView

        e.Graphics.PageUnit = System.Drawing.GraphicsUnit.Millimeter
        DrawMidStr(e, "居宅介護支援事業所一覧表", x, TMargin, 0, Xrange, 0, 16, 0, 0)
        DrawRightStr(e, MakeYear.ToString("0000") & "/" & MakeMonth.ToString("00") & "/" & MakeDay.ToString("00"), x + Xrange, TMargin + 4, 0, 0, 12, 0, 0)
        DrawLeftStr(e, "番号", x, TMargin + 9, 0, 0, 9, 0, 0)
        DrawLeftStr(e, "事業所名", x, TMargin + 9, 12, 0, 9, 0, 0)
        DrawLeftStr(e, "電話番号", x, TMargin + 9, 112, 0, 9, 0, 0)
        DrawLeftStr(e, "ＦＡＸ", x, TMargin + 9, 148, 0, 9, 0, 0)
        DrawLeftStr(e, "郵便番号・住所", x, TMargin + 13, 12, 0, 9, 0, 0)
        DrawLeftStr(e, "支援事業所番号", x, TMargin + 13, 112, 0, 9, 0, 0)
        e.Graphics.DrawLine(pn, x, y, x + Xrange, y)
        For i = (page - 1) * LINEMAX To Math.Min(page * LINEMAX, DataView101.Count) - 1
            r = DataView101(i)
            DrawLeftStr(e, r("居宅支援事業所番号").ToString(), x, y + 1, 0, 0, 9, 0, 0)
            DrawLeftStr(e, r("居宅支援事業所名").ToString(), x, y + 1, 12, 0, 9, 0, 0)
            DrawLeftStr(e, r("電話番号").ToString(), x, y + 1, 112, 0, 9, 0, 0)
            DrawLeftStr(e, r("ＦＡＸ").ToString(), x, y + 1, 148, 0, 9, 0, 0)
            DrawLeftStr(e, "〒" & r("郵便番号").ToString() & "　" & r("住所１").ToString() & r("住所２").ToString(), x, y + 6, 12, 0, 9, 0, 0)
            DrawLeftStr(e, r("支援事業所番号").ToString(), x, y + 6, 112, 0, 9, 0, 0)
            y += 12
            e.Graphics.DrawLine(pn, x, y, x + Xrange, y)
        Next
        DrawRightStr(e, page & "/" & pageMax, x + Xrange, TMargin + 260, 0, 0, 12, 0, 0)
        page += 1
        e.HasMorePages = (page <= pageMax)
    End Sub

End Class
