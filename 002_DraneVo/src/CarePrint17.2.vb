' Works out how many pages a printout needs, and handles two bits of form input behaviour.
' GetMaxPage goes through the helper rows of DataView1 from StartHelper to EndHelper. For each
' helper it filters DataView3 by CurrentYear, NowMonth and that helper's number, counts the
' distinct client numbers whose care type is 1 to 6, and adds one page per YLineMax clients. When
' any helper is processed, it rewrites DataView3's RowFilter and Sort, so that view is left
' filtered for the last helper. Pressing Enter in the listed input controls moves focus onward,
' and SetMenuItem keeps at most one of seven print-style menu items checked.
Partial Public Class CarePrint17
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' The seven print-style menu entries, which SetMenuItem treats as a group with at most one
    ''' item checked.
    ''' </summary>
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
#End Region

#Region "メソッド"

    Private Function GetMaxPage() As Integer

        Dim pageCount As Integer = 0

        Dim UserNum As Integer
        Dim UserKaigoType As Integer
        Dim HelperNum As Integer
        Dim TempFilter As String
        Dim r As Integer
        Dim s As Integer
        Dim t As Integer
        Dim totalrow As Integer

        ' Starts with room for 51 distinct client numbers for one helper, and grows when more are found.
        Dim usercolumn(50) As String
        Dim j As Integer = 0
        Dim wUsercnt As Integer
        Dim stNo As Integer
        Dim wUsercount As Integer
        Dim wLine As Integer
        Dim datarow As Integer
        Dim rFlg As Integer

        totalrow = EndHelper - StartHelper + 1
        ' A -1 index means no helper range is set, and an empty or reversed range also gives zero
        ' pages; for example, StartHelper 3 and EndHelper 5 give three helpers.
        If StartHelper = -1 Or EndHelper = -1 Or totalrow < 1 Then
            Return (0)
        End If

        wUsercnt = 0
        For r = 0 To totalrow - 1
            stNo = r + StartHelper

            ' A null helper number is filtered as helper 0.
            If IsDBNull(DataView1(stNo)("ヘルパー員番号")) Then
                HelperNum = 0
            Else
                HelperNum = DataView1(stNo)("ヘルパー員番号")
            End If

            TempFilter = "年 = " & CurrentYear & " And 月 = " & NowMonth & " And ヘルパー員番号 = " & HelperNum
            DataView3.RowFilter = TempFilter

            ' Sorting by client number puts repeats of the same client next to each other, so the
            ' check against j skips most of them before the linear search below.
            DataView3.Sort = "利用者番号 ASC"

            '行数保持
            datarow = DataView3.Count
            wUsercount = 0
            If datarow > 0 Then
                ' j holds the last client added; starting at -1 lets the first row through,
                ' because null client numbers are read as 0.
                j = -1
                For s = 0 To datarow - 1
                    If IsDBNull(DataView3(s)("利用者番号")) Then
                        UserNum = 0
                    Else
                        UserNum = DataView3(s)("利用者番号")
                    End If
                    If IsDBNull(DataView3(s)("介護種類")) Then
                        UserKaigoType = 0
                    Else
                        UserKaigoType = DataView3(s)("介護種類")
                    End If
                    ' Only care types 1 through 6 count toward the page total; other types, and
                    ' nulls read as 0, are skipped.
                    If UserKaigoType > 0 And UserKaigoType < 7 Then
                        If UserNum <> j Then
                            If wUsercount > 0 Then
                                rFlg = 0
                                For t = 0 To wUsercount - 1
                                    If UserNum = usercolumn(t) Then
                                        rFlg = 1
                                        Exit For
                                    End If
                                Next t
                                If rFlg = 0 Then
                                    If wUsercount > UBound(usercolumn) Then
                                        ' Doubles the capacity: with 51 stored entries, the upper
                                        ' bound grows from 50 to 102, so index 51 fits.
                                        ReDim Preserve usercolumn(wUsercount * 2)
                                    End If
                                    usercolumn(wUsercount) = UserNum
                                    wUsercount = wUsercount + 1
                                    j = UserNum
                                End If
                            Else
                                usercolumn(wUsercount) = UserNum
                                wUsercount = wUsercount + 1
                                j = UserNum
                            End If
                        End If
                    End If
                Next s
            End If


            '余白対応
            'サービス行数を求める

            If wUsercount > 0 Then
                ' Ceiling division that starts each helper on its own pages; with 23 clients and a
                ' YLineMax of 10, (23 + 9) \ 10 gives 3 pages for this helper.
                wLine = (wUsercount + YLineMax - 1) \ YLineMax
                pageCount += wLine
            End If

        Next r

        Return (pageCount)
    End Function

    '数値のキーイベントをハンドル
    Private Sub MixedControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Combo101.KeyPress, ComboBox103.KeyPress, ComboBox105.KeyPress, Number106.KeyPress, Number107.KeyPress
        If e.KeyChar = vbCr Then
            ' Marks Enter as handled so the control does not process it, then moves focus forward
            ' to the next tab-stop control, including nested ones, and wraps at the end.
            e.Handled = True
            SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    '印刷スタイルセット
    Private Sub SetMenuItem(ByVal n As Integer)
        ' Clears every entry first so that only the chosen style stays checked; an n outside 1 to
        ' 7 leaves none checked.
        MenuItem1.Checked = False
        MenuItem2.Checked = False
        MenuItem3.Checked = False
        MenuItem4.Checked = False
        MenuItem5.Checked = False
        MenuItem6.Checked = False
        MenuItem7.Checked = False
        Select Case n
            Case 1
                MenuItem1.Checked = True
            Case 2
                MenuItem2.Checked = True
            Case 3
                MenuItem3.Checked = True
            Case 4
                MenuItem4.Checked = True
            Case 5
                MenuItem5.Checked = True
            Case 6
                MenuItem6.Checked = True
            Case 7
                MenuItem7.Checked = True
        End Select
    End Sub

#End Region


End Class
