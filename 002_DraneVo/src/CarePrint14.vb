Option Strict Off
Option Explicit On

Partial Public Class CarePrint14
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A print-preview window for a user range, positioned at the shared screen position. On load
    ''' it fills the user table, sorts both user views by kana name or by number, selects the last
    ''' user as the end of the range, and applies the zoom of MenuItem1. A number box and a name
    ''' list are paired for each end of the range: Enter in a number box looks up the name, and
    ''' picking a name shows its number. The toolbar prints the document attached to the preview
    ''' control and moves between its pages.
    ''' </summary>
    Private Sub CarePrint14_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)
        Me.odaUser.Fill(Me.dsUser, "利用者")
        If NarabekaeSW = 0 Then
            RadioButton111.Checked = True
            Me.DataView2.Sort = "利用者名・カナ ASC, 利用者名・漢字 ASC"
            Me.DataView3.Sort = "利用者名・カナ ASC, 利用者名・漢字 ASC"
        Else
            RadioButton112.Checked = True
            Me.DataView2.Sort = "利用者番号 ASC"
            Me.DataView3.Sort = "利用者番号 ASC"
        End If
        ' The end of the range defaults to the last user in DataView3's order, and only when the
        ' view has rows.
        If DataView3.Count > 0 Then
            ComboBox106.SelectedIndex = DataView3.Count - 1
        End If
        SetZoom(PrintPreviewControl1, MenuItem1)
    End Sub

    ' リターンキーで次のコントロールへ
    Private Sub MixedControl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Mask101.KeyPress, Mask102.KeyPress, ComboBox104.KeyPress, ComboBox106.KeyPress, Combo107.KeyPress, CheckBox108.KeyPress, Number109.KeyPress, Number110.KeyPress
        ' Enter is consumed and focus moves to the next control in tab order, wrapping past the
        ' last one.
        If e.KeyChar = vbCr Then
            e.Handled = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    ' 番号を入力してリターンキーで利用者名を表示する
    Private Sub Number103_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Number103.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            ' FindName searches the user table by the typed number and updates the paired name
            ' list.
            FindName(dsUser.利用者, "利用者名・漢字", Number103, ComboBox104)
        End If
    End Sub
    Private Sub Number105_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Number105.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            FindName(dsUser.利用者, "利用者名・漢字", Number105, ComboBox106)
        End If
    End Sub

    ' 利用者名を選ぶとその番号を表示する
    Private Sub ComboBox104_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox104.Click, ComboBox104.SelectedIndexChanged
        If ComboBox104.SelectedIndex >= 0 Then
            ' The number is read from the DataView2 row at the selected index.
            Number103.Value = DataView2(ComboBox104.SelectedIndex).Item("利用者番号")
        End If
    End Sub
    Private Sub ComboBox106_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox106.Click, ComboBox106.SelectedIndexChanged
        If ComboBox106.SelectedIndex >= 0 Then
            Number105.Value = DataView3(ComboBox106.SelectedIndex).Item("利用者番号")
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' 閉じる
        Me.Close()
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0
                ' 印刷（プレビューの文書）
                If Not PrintPreviewControl1.Document Is Nothing Then PrintPreviewControl1.Document.Print()
            Case 3
                ' 前のﾍﾟｰｼﾞ
                If PrintPreviewControl1.StartPage > 0 Then PrintPreviewControl1.StartPage = PrintPreviewControl1.StartPage - 1
            Case 4
                ' 次のﾍﾟｰｼﾞ
                PrintPreviewControl1.StartPage = PrintPreviewControl1.StartPage + 1
        End Select
        ' The counter shows the current page one-based, with no total.
        TextBox1.Text = CStr(PrintPreviewControl1.StartPage + 1)
    End Sub

    Private Sub MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click, MenuItem2.Click, MenuItem3.Click, MenuItem4.Click, MenuItem5.Click, MenuItem6.Click, MenuItem7.Click
        ' 自動、200%、150%、100%、75%、50%、25%
        SetZoom(PrintPreviewControl1, sender)
    End Sub


End Class
