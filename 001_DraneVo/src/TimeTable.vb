Option Strict Off
Option Explicit On

''' <summary>
''' What the helper timetables Entry13 (one helper) and Entry14 (all helpers per day) share: the
''' quarter-hour columns of their sheets and their printing.
''' </summary>
Module TimeTable

    ''' <summary>
    ''' Columns 2 on of the 06:00-22:00 sheet (64) and of the 24-hour sheet (96), a quarter hour each,
    ''' the first of each hour captioned with the hour.
    ''' </summary>
    Public Sub SetHourColumns(ByVal day As GrapeCity.Win.ElTabelle.Sheet, ByVal all As GrapeCity.Win.ElTabelle.Sheet)
        Dim i As Integer
        For i = 2 To 97
            If i < 66 Then day.Columns(i).Width = 13
            all.Columns(i).Width = 12
            If i Mod 4 = 2 Then
                If i < 66 Then day.Columns(i).HeaderText = CStr((i - 2) \ 4 + 6)
                all.Columns(i).HeaderText = CStr(((i - 2) \ 4 + 6) Mod 24)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Prints the sheet shown across the page, on the printer of the settings when one is set.
    ''' </summary>
    Public Sub PrintSheet(ByVal sheet As GrapeCity.Win.ElTabelle.Sheet)
        Dim PrinterName As String
        Dim doc As Printing.PrintDocument

        If PrinterCondition(PrinterName) = False Then
            Call NotSetPrinter()
            Exit Sub
        End If
        doc = sheet.Document
        If CurrentPrinterName <> "" Then doc.PrinterSettings.PrinterName = CurrentPrinterName
        doc.DefaultPageSettings.Landscape = True
        doc.Print()
    End Sub

End Module
