' Handles the Enter key on ComboBox110, Number117 and Number118 of the Mainte02 form, checking the
' entry and moving focus to the next field. The branch is chosen from the sender's TabIndex, so
' the tab order of these three controls is part of the logic. A grade entered in Number117 looks
' up a row in the ヘルパー時給 table of dsPayment and fills any of the eighteen fields Number124 to
' Number141 that are still zero. A code entered in Number118 is looked up in dsCategory, and the
' name label is shown or cleared. Both branches read the record at RecordPos in DataView101, so
' that position must point at the record being edited.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.Input


Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Partial Public Class Mainte02
    Inherits System.Windows.Forms.Form

#Region "メインコード"


    '''<summary>
    '''画面値のキー入力処理
    '''</summary>
    '''<remarks></remarks>
    Private Sub MixedControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Number117.KeyPress, Number118.KeyPress, ComboBox110.KeyPress
        ' MyDr holds the row returned by Rows.Find, which matches on the table's primary key. Both
        ' the grade and code branches use it, and it stays Nothing when no row matches.
        Dim MyDr As DataRow

        ' Only Enter is processed, and other keys pass through unchanged. Setting Handled keeps
        ' the control from handling the carriage return itself.
        If e.KeyChar = vbCr Then
            e.Handled = True

            ' sender is typed Object, so TabIndex is resolved late-bound, which Option Strict Off
            ' allows. If the tab order of these controls is renumbered, they fall into no branch
            ' and Enter does nothing.
            Select Case sender.tabindex

                Case 110
                    '元号表示
                    WarekiDisp()
                    ' After the era display is refreshed, focus moves on to Mask111.
                    Mask111.Focus()

                Case 117
                    Dim wKey As Integer
                    Dim wWork As Long
                    Dim wOld As Integer

                    'キー情報作成
                    wKey = Number117.Value
                    'ヘルパー級待避
                    If IsDBNull(DataView101(RecordPos).Item("ヘルパー級")) Then
                        ' The grade stored in the current record, with NULL read as 0, is the
                        ' value the control is rolled back to when a new entry is rejected.
                        wOld = 0
                    Else
                        wOld = DataView101(RecordPos).Item("ヘルパー級")
                    End If

                    'マスタチェック
                    If (wKey < 1 Or wKey > 3) Then
                        ' Only grades 1 to 3 are accepted. For example, entering 4 when the record
                        ' holds 2 puts 2 back and keeps focus on the grade field.
                        Number117.Value = wOld
                        SetErrorMark()
                        Number117.Focus()
                        Exit Sub
                    End If

                    'リードはヘルパー時給データセットから
                    MyDr = dsPayment.ヘルパー時給.Rows.Find(wKey)
                    ' If no rate row exists for the grade, no field is touched, but the branch
                    ' still goes on to the occupation field.
                    If Not MyDr Is Nothing Then

                        '通常０
                        If IsDBNull(MyDr("通常０")) Then
                            ' Each rate column reads NULL as 0 before it is compared.
                            wWork = 0
                        Else
                            wWork = MyDr("通常０")
                        End If

                        ' A field is filled only while it is still 0, so amounts already present
                        ' are kept. For example, Number124 at 0 with 通常０ of 1200 becomes 1200,
                        ' while Number124 at 1500 stays 1500. The second test skips the assignment
                        ' when the rate is also 0.
                        If Number124.Value = 0 And Not Number124.Value = wWork Then
                            Number124.Value = wWork
                        End If

                        '夜間０
                        If IsDBNull(MyDr("夜間０")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("夜間０")
                        End If

                        If Number125.Value = 0 And Not Number125.Value = wWork Then
                            Number125.Value = wWork
                        End If

                        '深夜０
                        If IsDBNull(MyDr("深夜０")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("深夜０")
                        End If

                        If Number126.Value = 0 And Not Number126.Value = wWork Then
                            Number126.Value = wWork
                        End If

                        '通常１
                        If IsDBNull(MyDr("通常１")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("通常１")
                        End If

                        ' The same pattern repeats for suffixes ０ to ５. Each 通常/夜間/深夜 triple fills
                        ' three consecutive controls, here Number127 to Number129 for suffix １.
                        If Number127.Value = 0 And Not Number127.Value = wWork Then
                            Number127.Value = wWork
                        End If

                        '夜間１
                        If IsDBNull(MyDr("夜間１")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("夜間１")
                        End If

                        If Number128.Value = 0 And Not Number128.Value = wWork Then
                            Number128.Value = wWork
                        End If

                        '深夜１
                        If IsDBNull(MyDr("深夜１")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("深夜１")
                        End If

                        If Number129.Value = 0 And Not Number129.Value = wWork Then
                            Number129.Value = wWork
                        End If

                        '通常２
                        If IsDBNull(MyDr("通常２")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("通常２")
                        End If

                        If Number130.Value = 0 And Not Number130.Value = wWork Then
                            Number130.Value = wWork
                        End If

                        '夜間２
                        If IsDBNull(MyDr("夜間２")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("夜間２")
                        End If

                        If Number131.Value = 0 And Not Number131.Value = wWork Then
                            Number131.Value = wWork
                        End If

                        '深夜２
                        If IsDBNull(MyDr("深夜２")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("深夜２")
                        End If

                        If Number132.Value = 0 And Not Number132.Value = wWork Then
                            Number132.Value = wWork
                        End If

                        '通常３
                        If IsDBNull(MyDr("通常３")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("通常３")
                        End If

                        If Number133.Value = 0 And Not Number133.Value = wWork Then
                            Number133.Value = wWork
                        End If

                        '夜間３
                        If IsDBNull(MyDr("夜間３")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("夜間３")
                        End If

                        If Number134.Value = 0 And Not Number134.Value = wWork Then
                            Number134.Value = wWork
                        End If

                        '深夜３
                        If IsDBNull(MyDr("深夜３")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("深夜３")
                        End If

                        If Number135.Value = 0 And Not Number135.Value = wWork Then
                            Number135.Value = wWork
                        End If

                        '通常４
                        If IsDBNull(MyDr("通常４")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("通常４")
                        End If

                        ' Suffix ４ fills Number136 to Number138 under the same rule that only zero
                        ' fields are overwritten.
                        If Number136.Value = 0 And Not Number136.Value = wWork Then
                            Number136.Value = wWork
                        End If

                        '夜間４
                        If IsDBNull(MyDr("夜間４")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("夜間４")
                        End If

                        If Number137.Value = 0 And Not Number137.Value = wWork Then
                            Number137.Value = wWork
                        End If

                        '深夜４
                        If IsDBNull(MyDr("深夜４")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("深夜４")
                        End If

                        If Number138.Value = 0 And Not Number138.Value = wWork Then
                            Number138.Value = wWork
                        End If

                        '通常５
                        If IsDBNull(MyDr("通常５")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("通常５")
                        End If

                        If Number139.Value = 0 And Not Number139.Value = wWork Then
                            Number139.Value = wWork
                        End If

                        '夜間５
                        If IsDBNull(MyDr("夜間５")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("夜間５")
                        End If

                        If Number140.Value = 0 And Not Number140.Value = wWork Then
                            Number140.Value = wWork
                        End If

                        '深夜５
                        If IsDBNull(MyDr("深夜５")) Then
                            wWork = 0
                        Else
                            wWork = MyDr("深夜５")
                        End If

                        ' Number141 is the last of the eighteen fields and takes 深夜５.
                        If Number141.Value = 0 And Not Number141.Value = wWork Then
                            Number141.Value = wWork
                        End If

                    End If

                    'エラー復旧
                    SetErrorMark()
                    ' SetErrorMark runs on the accepted path too, after any filling, before focus
                    ' moves to the occupation code.
                    Number118.Focus()

                Case 118
                    Dim wShokushu As Integer                                'ヘルパー職種
                    Dim wKey As Integer

                    'カレンダー、リストボックス解除
                    CalendarFlag = 0
                    ' Entering the occupation code resets both flags and hides the calendar and
                    ' list box, so neither stays visible over the following fields.
                    ListBoxFlag = 0
                    Calendar301.Visible = False
                    ListBox302.Visible = False

                    '職種待避
                    If IsDBNull(DataView101(RecordPos).Item("職種コード")) Then
                        ' The stored occupation code, with NULL read as 0, is the baseline for
                        ' comparison.
                        wShokushu = 0
                    Else
                        wShokushu = DataView101(RecordPos).Item("職種コード")
                    End If

                    '画面値が同じならば終了
                    If wShokushu = Number118.Value Then
                        ' An unchanged code skips the lookup and name refresh and goes straight to
                        ' the first rate field.
                        Number124.Focus()
                        Exit Sub
                    End If

                    'キー情報作成
                    wKey = Number118.Value

                    '職種のリード
                    MyDr = dsCategory.ヘルパー職種.Rows.Find(wKey)
                    ' A code found in ヘルパー職種 refreshes the name through SetShokushu and moves on
                    ' to Number124.
                    If Not MyDr Is Nothing Then
                        '職種名称表示
                        SetShokushu()
                        'エラー復旧
                        SetErrorMark()
                        Number124.Focus()

                    Else
                        '名称のみクリア
                        LabelShokushu.Text = ""
                        'エラー復旧
                        SetErrorMark()
                        ' An unknown code clears only the name label, keeps the typed value, and
                        ' holds focus on the code field, so the user cannot advance past it by
                        ' Enter.
                        Number118.Focus()
                    End If

            End Select
        End If

    End Sub

#End Region

End Class
