Option Strict Off
Option Explicit On

'=============================================================================
'機能：ヘルパー員の訪問１件（時間・ヘルパー員・回数）の入力画面
'入力：CurrentDay, CommonKind, CommonItem, CommonService, CommonUserNum, CommonUserName,
'      CommonUserStartTime, CommonUserEndTime, CommonUserPlan, CommonPlanStartTime,
'      CommonPlanEndTime, CommonPlanHelperNum, CommonPlan（時間は "HHMM"）
'出力：CommonChangeFlag（True:確定）と確定した CommonPlan* の値
'=============================================================================
Partial Public Class InputPlan
    Inherits System.Windows.Forms.Form

    Private Sub InputPlan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' This is cleared first, so closing the form any way other than Button101 reports no
        ' change to the caller.
        CommonChangeFlag = False

        'ヘルパー一覧（並べ替えは NarabekaeSW 0:読み 1:番号）
        odaHelper.Fill(Me.dsHelper, "ヘルパー")
        If NarabekaeSW = 0 Then
            DataView1.Sort = "ヘルパー員カナ名 ASC"
        Else
            DataView1.Sort = "ヘルパー員番号 ASC"
        End If
        ' The list is filled in DataView1's sorted order, so list index i is DataView1 row i,
        ' which ListBox203_SelectedIndexChanged relies on.
        For i = 0 To DataView1.Count - 1
            ListBox203.Items.Add(DataView1(i)("ヘルパー員番号") & " " & DataView1(i)("ヘルパー員漢字"))
        Next

        ' In the four input fields, Enter acts as Tab.
        Mask201.Shortcuts.Add(Keys.Enter, GrapeCity.Win.Input.KeyActions.Tab)
        Mask202.Shortcuts.Add(Keys.Enter, GrapeCity.Win.Input.KeyActions.Tab)
        Number203.Shortcuts.Add(Keys.Enter, GrapeCity.Win.Input.KeyActions.Tab)
        Number204.Shortcuts.Add(Keys.Enter, GrapeCity.Win.Input.KeyActions.Tab)

        Label101.Text = CStr(CurrentDay)
        Label102.Text = CommonUserNum & " " & CommonUserName
        Label103.Text = CommonService
        ' Times arrive as HHMM, so the first and last two characters give hours and minutes:
        ' "0930" shows as 09:30.
        Label104.Text = Microsoft.VisualBasic.Left(CommonUserStartTime, 2) & ":" & Microsoft.VisualBasic.Right(CommonUserStartTime, 2) & " ～ " & _
                        Microsoft.VisualBasic.Left(CommonUserEndTime, 2) & ":" & Microsoft.VisualBasic.Right(CommonUserEndTime, 2) & "　" & CommonUserPlan & "回"

        Mask201.Value = CommonPlanStartTime
        Mask202.Value = CommonPlanEndTime
        ' Setting the helper number fires Number203_ValueChanged, which fills the name label.
        Number203.Value = CommonPlanHelperNum
        Number204.Value = CommonPlan
    End Sub

    'ヘルパー員番号からヘルパー員名を表示
    Private Sub Number203_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number203.ValueChanged
        Dim row As DataRow = Nothing
        ' Find searches the helper table's primary key. An empty field or an unknown number leaves
        ' the name blank.
        If Not Number203.Value Is Nothing Then row = dsHelper.ヘルパー.Rows.Find(CInt(Number203.Value))
        If row Is Nothing Then
            Label203.Text = ""
        Else
            Label203.Text = CStr(row("ヘルパー員漢字"))
        End If
    End Sub

    'ヘルパー一覧からの選択
    Private Sub ListBox203_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox203.SelectedIndexChanged
        If ListBox203.SelectedIndex < 0 Then Exit Sub
        ' Setting the number rather than the label keeps one path, since ValueChanged then shows
        ' the name.
        Number203.Value = DataView1(ListBox203.SelectedIndex)("ヘルパー員番号")
    End Sub

    '確定
    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        CommonPlanStartTime = Mask201.Value
        CommonPlanEndTime = Mask202.Value
        ' CInt of an empty field gives 0, so confirming without a helper stores 0.
        CommonPlanHelperNum = CInt(Number203.Value)
        CommonPlan = CInt(Number204.Value)
        CommonChangeFlag = True
        Me.Close()
    End Sub

    '中止
    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
        CommonChangeFlag = False
        Me.Close()
    End Sub

End Class
