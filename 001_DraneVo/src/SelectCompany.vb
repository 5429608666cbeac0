''' <summary>
''' サービス事業所（介護事業所）の選択：NarabekaeSW が0ならカナ順、それ以外は番号順。
''' 選択：CommonCompanyNum, CommonCompanyName。中止：-1 と ""。
''' </summary>
Public Class SelectCompany
    Inherits System.Windows.Forms.Form

    Private Sub SelectCompany_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        odaCompany.Fill(dsCompany, "介護事業所")
        If NarabekaeSW = 0 Then
            DataView1.Sort = "居宅支援事業所カナ ASC"
        Else
            DataView1.Sort = "居宅支援事業所番号 ASC"
        End If

        '選ばずに閉じたとき
        CommonCompanyNum = -1
        ' These defaults come after the sort and stand unless Button101 picks a row.
        CommonCompanyName = ""
    End Sub

    Private Sub ListBox101_Format(ByVal sender As Object, ByVal e As System.Windows.Forms.ListControlConvertEventArgs) Handles ListBox101.Format
        Dim r As DataRowView = e.ListItem
        e.Value = r("居宅支援事業所番号") & "　" & r("居宅支援事業所名")
    End Sub

    '選択（ダブルクリックも）
    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click, ListBox101.DoubleClick
        ' With no selection the form stays open and the defaults remain.
        If ListBox101.SelectedIndex < 0 Then Exit Sub
        ' The list index is looked up in DataView1, so the list must show its rows in the order
        ' sorted at load.
        CommonCompanyNum = DataView1(ListBox101.SelectedIndex)("居宅支援事業所番号")
        CommonCompanyName = DataView1(ListBox101.SelectedIndex)("居宅支援事業所名")
        Me.Close()
    End Sub

End Class
