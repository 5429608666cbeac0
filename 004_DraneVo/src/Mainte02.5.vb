' Reacts to edits on a record-maintenance form that is split across several files. When either of
' two numeric inputs is left, the handler checks the value against the current row of DataView101
' at RecordPos. It then looks the value up by primary key in dsPayment.ヘルパー時給 or dsCategory.ヘルパー職種
' and moves focus to the next field. The eighteen wage inputs Number124–Number141 match the
' columns 通常/夜間/深夜 with suffixes ０–５. The leave handler fills only the wage inputs that are still
' zero, while SetJikyu, run from a menu item, overwrites all eighteen. SetTextBoxOnOff and
' SetButtonOnOff switch which inputs and buttons are enabled from mode codes passed in by callers,
' and SetButtonOnOff also reads the RunMode field.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.ElTabelle.Interop


Partial Public Class Mainte02
    Inherits System.Windows.Forms.Form

    '１７．ヘルパー級が変更された時
    Private Sub MixedControl_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number117.Leave, Number118.Leave
        ' sender is Object and Option Strict is Off, so TabIndex is read by late binding. The
        ' branch is chosen by tab index rather than by the control itself, so if either control's
        ' TabIndex stops being 117 or 118, leaving it does nothing.
        Select Case sender.tabindex
            Case 117
                Dim i1 As Integer
                Dim HelperR As Integer
                Dim row4 As DataRow
                Dim line4 As Long

                '現在のヘルパー級のバックアップをとる
                i1 = Number117.Value

                ' The value stored in the current record serves two purposes: it is restored when
                ' the input is out of range, and it detects that nothing changed. A DBNull column
                ' counts as 0.
                If IsDBNull(DataView101(RecordPos).Item("ヘルパー級")) Then
                    HelperR = 0
                Else
                    HelperR = DataView101(RecordPos).Item("ヘルパー級")
                End If

                '数字は1から3までが有効
                If i1 < 1 Or 3 < i1 Then
                    '数字は1から3（範囲外）だったらデータを元に戻す
                    Number117.Value = HelperR
                    ' When the entered grade is out of range, the value is reverted first and
                    ' focus goes back to Number117. For example, typing 5 over a stored 2 puts 2
                    ' back, and the wage fields are left untouched.
                    SetErrorMark()
                    Number117.Focus()
                    Exit Sub
                End If
                '数字は1から3までが有効

                'ヘルパー級は変更がなかった
                If i1 = HelperR Then Exit Sub

                '指定されたヘルパー級のレコードを探す
                row4 = dsPayment.ヘルパー時給.Rows.Find(i1)
                ' DataRowCollection.Find searches by the table's primary key and returns Nothing
                ' when no row matches. In that case the wage fields stay as they are, but the
                ' error marks are still refreshed and focus still moves on.
                If Not row4 Is Nothing Then
                    'デフォルトの時給を求める

                    '時給（通常０）
                    If IsDBNull(row4.Item("通常０")) Then
                        ' A DBNull rate becomes 0. Because the check below also needs the table
                        ' value to differ from the field's current 0, a null or zero rate never
                        ' writes anything.
                        line4 = 0L
                    Else
                        line4 = row4.Item("通常０")
                    End If
                    ' Only wage fields still at 0 take the table's default, so amounts the user
                    ' already typed survive a grade change. For example: a field at 0 with a table
                    ' value of 1200 becomes 1200; a field at 1100 stays 1100 whatever the table
                    ' holds. The same rule repeats for each field down to Number141.
                    If Number124.Value = 0 And Number124.Value <> line4 Then Number124.Value = line4

                    '時給（夜間０）
                    If IsDBNull(row4.Item("夜間０")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("夜間０")
                    End If
                    ' This field and each one below it follows the same rule: the column value, or
                    ' 0 for DBNull, is written only when the field is still 0.
                    If Number125.Value = 0 And Number125.Value <> line4 Then Number125.Value = line4

                    '時給（深夜０）
                    If IsDBNull(row4.Item("深夜０")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("深夜０")
                    End If
                    If Number126.Value = 0 And Number126.Value <> line4 Then Number126.Value = line4

                    '時給（通常１）
                    If IsDBNull(row4.Item("通常１")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("通常１")
                    End If
                    If Number127.Value = 0 And Number127.Value <> line4 Then Number127.Value = line4

                    '時給（夜間１）
                    If IsDBNull(row4.Item("夜間１")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("夜間１")
                    End If
                    If Number128.Value = 0 And Number128.Value <> line4 Then Number128.Value = line4

                    '時給（深夜１）
                    If IsDBNull(row4.Item("深夜１")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("深夜１")
                    End If
                    If Number129.Value = 0 And Number129.Value <> line4 Then Number129.Value = line4

                    '時給（通常２）
                    If IsDBNull(row4.Item("通常２")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("通常２")
                    End If
                    If Number130.Value = 0 And Number130.Value <> line4 Then Number130.Value = line4

                    '時給（夜間２）
                    If IsDBNull(row4.Item("夜間２")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("夜間２")
                    End If
                    If Number131.Value = 0 And Number131.Value <> line4 Then Number131.Value = line4

                    '時給（深夜２）
                    If IsDBNull(row4.Item("深夜２")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("深夜２")
                    End If
                    If Number132.Value = 0 And Number132.Value <> line4 Then Number132.Value = line4

                    '時給（通常３）
                    If IsDBNull(row4.Item("通常３")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("通常３")
                    End If
                    If Number133.Value = 0 And Number133.Value <> line4 Then Number133.Value = line4

                    '時給（夜間３）
                    If IsDBNull(row4.Item("夜間３")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("夜間３")
                    End If
                    If Number134.Value = 0 And Number134.Value <> line4 Then Number134.Value = line4

                    '時給（深夜３）
                    If IsDBNull(row4.Item("深夜３")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("深夜３")
                    End If
                    If Number135.Value = 0 And Number135.Value <> line4 Then Number135.Value = line4

                    '時給（通常４）
                    If IsDBNull(row4.Item("通常４")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("通常４")
                    End If
                    If Number136.Value = 0 And Number136.Value <> line4 Then Number136.Value = line4

                    '時給（夜間４）
                    If IsDBNull(row4.Item("夜間４")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("夜間４")
                    End If
                    If Number137.Value = 0 And Number137.Value <> line4 Then Number137.Value = line4

                    '時給（深夜４）
                    If IsDBNull(row4.Item("深夜４")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("深夜４")
                    End If
                    If Number138.Value = 0 And Number138.Value <> line4 Then Number138.Value = line4

                    '時給（通常５）
                    If IsDBNull(row4.Item("通常５")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("通常５")
                    End If
                    If Number139.Value = 0 And Number139.Value <> line4 Then Number139.Value = line4

                    '時給（夜間５）
                    If IsDBNull(row4.Item("夜間５")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("夜間５")
                    End If
                    If Number140.Value = 0 And Number140.Value <> line4 Then Number140.Value = line4

                    '時給（深夜５）
                    If IsDBNull(row4.Item("深夜５")) Then
                        line4 = 0L
                    Else
                        line4 = row4.Item("深夜５")
                    End If
                    If Number141.Value = 0 And Number141.Value <> line4 Then Number141.Value = line4

                End If
                '***ここまで

                SetErrorMark()
                ' Once the grade has been accepted, focus always goes to the job-type input,
                ' whether or not a matching wage row existed.
                Number118.Focus()
                Exit Sub

            ' TabIndex 118 is the job-type code input. Its code is checked against the record's
            ' 職種コード and then against the job-type table.
            Case 118
                Dim i1 As Integer
                Dim HelperS As Integer
                Dim row3 As DataRow

                '入力の選択状態を解除
                CalendarFlag = 0
                ListBoxFlag = 0
                Calendar301.Visible = False
                ListBox302.Visible = False

                ' A DBNull 職種コード counts as 0, so on a record with no stored code, entering 0
                ' counts as unchanged.
                If IsDBNull(DataView101(RecordPos).Item("職種コード")) Then
                    HelperS = 0
                Else
                    HelperS = DataView101(RecordPos).Item("職種コード")
                End If

                '．当初の職種と同じだった
                If HelperS = Number118.Value Then
                    ' If the code is unchanged, the lookup is skipped and LabelShokushu is not
                    ' refreshed. Focus goes straight to the first wage input.
                    Number124.Focus()
                    Exit Sub
                End If

                'バックアップをとる
                i1 = Number118.Value

                '. 職種を探す
                row3 = dsCategory.ヘルパー職種.Rows.Find(i1)

                ' When the code is not found, the label is cleared and focus stays on the code
                ' input, so leaving it runs this check again. When it is found, SetShokushu is
                ' called before the error marks are refreshed and focus moves to Number124.
                If row3 Is Nothing Then
                    '.なかった場合
                    LabelShokushu.Text = ""
                    SetErrorMark()
                    Number118.Focus()
                Else
                    '.あった場合
                    SetShokushu()
                    SetErrorMark()
                    Number124.Focus()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' The menu command reloads every wage field from the table row for the current grade, then
    ''' refreshes the error marks for the new values.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        SetJikyu()
        SetErrorMark()
    End Sub

    ''' <summary>
    ''' Unlike the leave handler, this method overwrites all eighteen wage fields, including ones
    ''' the user has already edited. A DBNull column sets its field to 0 instead of leaving it
    ''' unchanged.
    ''' </summary>
    Private Sub SetJikyu()
        Dim Herper As Integer
        Dim row4 As DataRow

        'プルダウンメニューによる職種コードから時給をセットする

        'ヘルパー級の読み込み
        Herper = Number117.Value
        ' This accepts only grades 1 to 3, the same range the leave handler enforces. An empty or
        ' reverted grade such as 0 exits before any field is touched.
        If Herper <= 0 Or Herper >= 4 Then Exit Sub
        row4 = dsPayment.ヘルパー時給.Rows.Find(Herper)
        ' If the grade has no row in the wage table, every wage field keeps its current value.
        If row4 Is Nothing Then Exit Sub

        '時給（通常０）
        If IsDBNull(row4.Item("通常０")) Then
            Number124.Value = 0
        Else
            Number124.Value = row4.Item("通常０")
        End If

        '時給（夜間０）
        If IsDBNull(row4.Item("夜間０")) Then
            Number125.Value = 0
        Else
            Number125.Value = row4.Item("夜間０")
        End If

        '時給（深夜０）
        If IsDBNull(row4.Item("深夜０")) Then
            Number126.Value = 0
        Else
            Number126.Value = row4.Item("深夜０")
        End If

        '時給（通常１）
        If IsDBNull(row4.Item("通常１")) Then
            Number127.Value = 0
        Else
            Number127.Value = row4.Item("通常１")
        End If

        '時給（夜間１）
        If IsDBNull(row4.Item("夜間１")) Then
            Number128.Value = 0
        Else
            Number128.Value = row4.Item("夜間１")
        End If

        '時給（深夜１）
        If IsDBNull(row4.Item("深夜１")) Then
            Number129.Value = 0
        Else
            Number129.Value = row4.Item("深夜１")
        End If

        '時給（通常２）
        If IsDBNull(row4.Item("通常２")) Then
            Number130.Value = 0
        Else
            Number130.Value = row4.Item("通常２")
        End If

        '時給（夜間２）
        If IsDBNull(row4.Item("夜間２")) Then
            Number131.Value = 0
        Else
            Number131.Value = row4.Item("夜間２")
        End If

        '時給（深夜２）
        If IsDBNull(row4.Item("深夜２")) Then
            Number132.Value = 0
        Else
            Number132.Value = row4.Item("深夜２")
        End If

        '時給（通常３）
        If IsDBNull(row4.Item("通常３")) Then
            Number133.Value = 0
        Else
            Number133.Value = row4.Item("通常３")
        End If

        '時給（夜間３）
        If IsDBNull(row4.Item("夜間３")) Then
            Number134.Value = 0
        Else
            Number134.Value = row4.Item("夜間３")
        End If

        '時給（深夜３）
        If IsDBNull(row4.Item("深夜３")) Then
            Number135.Value = 0
        Else
            Number135.Value = row4.Item("深夜３")
        End If

        '時給（通常４）
        If IsDBNull(row4.Item("通常４")) Then
            Number136.Value = 0
        Else
            Number136.Value = row4.Item("通常４")
        End If

        '時給（夜間４）
        If IsDBNull(row4.Item("夜間４")) Then
            Number137.Value = 0
        Else
            Number137.Value = row4.Item("夜間４")
        End If

        '時給（深夜４）
        If IsDBNull(row4.Item("深夜４")) Then
            Number138.Value = 0
        Else
            Number138.Value = row4.Item("深夜４")
        End If

        '時給（通常５）
        If IsDBNull(row4.Item("通常５")) Then
            Number139.Value = 0
        Else
            Number139.Value = row4.Item("通常５")
        End If

        '時給（夜間５）
        If IsDBNull(row4.Item("夜間５")) Then
            Number140.Value = 0
        Else
            Number140.Value = row4.Item("夜間５")
        End If

        '時給（深夜５）
        If IsDBNull(row4.Item("深夜５")) Then
            Number141.Value = 0
        Else
            Number141.Value = row4.Item("深夜５")
        End If

    End Sub

    ''' <summary>
    ''' rn = 0 disables every listed input, and any other value, negative ones included, enables
    ''' them all. Both branches name the same 36 controls, so an input added to the form must be
    ''' added to both lists.
    ''' </summary>
    Private Sub SetTextBoxOnOff(ByVal rn As Integer)
        Select Case rn
            ' Number101 through Number141 are switched off as a group, including the grade,
            ' job-type and wage inputs that the leave handler moves focus between.
            Case 0
                Number101.Enabled = False
                Edit102.Enabled = False
                Edit103.Enabled = False
                Mask104.Enabled = False
                Edit105.Enabled = False
                Edit106.Enabled = False
                Edit107.Enabled = False
                Edit108.Enabled = False
                Edit109.Enabled = False
                ComboBox110.Enabled = False
                Mask111.Enabled = False
                Mask114.Enabled = False
                Number117.Enabled = False
                Number118.Enabled = False
                RadioButton120.Enabled = False
                RadioButton121.Enabled = False
                RadioButton122.Enabled = False
                RadioButton123.Enabled = False
                Number124.Enabled = False
                Number125.Enabled = False
                Number126.Enabled = False
                Number127.Enabled = False
                Number128.Enabled = False
                Number129.Enabled = False
                Number130.Enabled = False
                Number131.Enabled = False
                Number132.Enabled = False
                Number133.Enabled = False
                Number134.Enabled = False
                Number135.Enabled = False
                Number136.Enabled = False
                Number137.Enabled = False
                Number138.Enabled = False
                Number139.Enabled = False
                Number140.Enabled = False
                Number141.Enabled = False
            ' Every non-zero rn reaches this branch, so a caller cannot enable only part of the
            ' inputs through this method.
            Case Else
                Number101.Enabled = True
                Edit102.Enabled = True
                Edit103.Enabled = True
                Mask104.Enabled = True
                Edit105.Enabled = True
                Edit106.Enabled = True
                Edit107.Enabled = True
                Edit108.Enabled = True
                Edit109.Enabled = True
                ComboBox110.Enabled = True
                Mask111.Enabled = True
                Mask114.Enabled = True
                Number117.Enabled = True
                Number118.Enabled = True
                RadioButton120.Enabled = True
                RadioButton121.Enabled = True
                RadioButton122.Enabled = True
                RadioButton123.Enabled = True
                Number124.Enabled = True
                Number125.Enabled = True
                Number126.Enabled = True
                Number127.Enabled = True
                Number128.Enabled = True
                Number129.Enabled = True
                Number130.Enabled = True
                Number131.Enabled = True
                Number132.Enabled = True
                Number133.Enabled = True
                Number134.Enabled = True
                Number135.Enabled = True
                Number136.Enabled = True
                Number137.Enabled = True
                Number138.Enabled = True
                Number139.Enabled = True
                Number140.Enabled = True
                Number141.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' sw picks the button layout: 0, 2, 3 and 4 share one layout, 1 has its own, and any other
    ''' value leaves every button as it was. rn matters only for the shared layout.
    ''' </summary>
    Private Sub SetButtonOnOff(ByVal sw As Integer, ByVal rn As Integer)
        Select Case sw
            Case 0, 2, 3, 4
                ' When rn is positive, all buttons except Button108 are enabled. Button109 also
                ' depends on RunMode, so a RunMode of -1 keeps it disabled even while the others
                ' are on.
                If rn > 0 Then
                    Button105.Enabled = True
                    Button106.Enabled = True
                    Button107.Enabled = True
                    Button108.Enabled = False
                    If RunMode = -1 Then
                        Button109.Enabled = False
                    Else
                        Button109.Enabled = True
                    End If
                    Button201.Enabled = True
                    Button202.Enabled = True
                    Button203.Enabled = True
                Else
                    ' When rn is zero or negative, only Button105 stays enabled, and every other
                    ' button in this layout is turned off.
                    Button105.Enabled = True
                    Button106.Enabled = False
                    Button107.Enabled = False
                    Button108.Enabled = False
                    Button109.Enabled = False
                    Button201.Enabled = False
                    Button202.Enabled = False
                    Button203.Enabled = False
                End If
            ' When sw is 1, the layout is fixed and rn is ignored: Button105, Button107 and
            ' Button109 are disabled, while Button106, Button108 and Button201–Button203 are
            ' enabled.
            Case 1
                Button105.Enabled = False
                Button106.Enabled = True
                Button107.Enabled = False
                Button108.Enabled = True
                Button109.Enabled = False
                Button201.Enabled = True
                Button202.Enabled = True
                Button203.Enabled = True
        End Select
    End Sub

End Class
