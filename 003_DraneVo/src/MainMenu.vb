''' <summary>
''' 初期メニュー: one button for each screen, in the groups of the operation demos.
''' </summary>
Public Class MainMenu
    Inherits System.Windows.Forms.Form

    Private Label1 As New Label
    Friend WithEvents Number101 As New GrapeCity.Win.Input.Number
    Friend WithEvents Combo101 As New GrapeCity.Win.Input.Combo
    Private Groups() As String = {"●日常データ管理", "●各種資料印刷", "●請求処理", "●マスターデータ管理", "●データバックアップ", "●その他"}
    Private Rows(5) As Integer

    Public Sub New()
        MyBase.New()
        Dim i As Integer
        Me.Text = SOFT_NAME & "初期メニュー"
        Me.Font = New Font("MS UI Gothic", 12.0!)
        Me.StartPosition = FormStartPosition.Manual
        Me.Location = New Point(CurrentPositionX, CurrentPositionY)
        Me.ClientSize = New Size(Groups.Length * 210 + 16, 560)
        Label1.SetBounds(16, 8, 160, 24)
        Me.Controls.Add(Label1)
        ' The processing year and month, changed here for every screen.
        Number101.SetBounds(180, 6, 60, 24)
        Number101.MaxValue = 9999
        Combo101.SetBounds(250, 6, 56, 24)
        Combo101.DropDownStyle = ComboBoxStyle.DropDownList
        For i = 1 To 12
            Combo101.Items.Add(i)
        Next
        Me.Controls.AddRange(New Control() {Number101, Combo101})
        For i = 0 To Groups.Length - 1
            Dim lb As New Label
            lb.Text = Groups(i)
            lb.SetBounds(16 + i * 210, 40, 200, 24)
            Me.Controls.Add(lb)
        Next
        AddScreen(0, "利用者予定入力", GetType(Entry01))
        AddScreen(0, "ヘルパー員予定入力", GetType(Entry02))
        AddScreen(0, "ヘルパー員実績入力", GetType(Entry03))
        AddScreen(0, "介護売上集計表", GetType(Entry09))
        AddScreen(0, "ヘルパー員別予定表", GetType(Entry13))
        AddScreen(0, "日別ヘルパー員予定表", GetType(Entry14))
        AddScreen(0, "予定・実績合計の再計算", GetType(Entry15))
        AddScreen(0, "Entry10", GetType(Entry10))
        AddScreen(1, "サービス利用票", GetType(CarePrint01))
        AddScreen(1, "サービス利用票（実績）", GetType(CarePrint02))
        AddScreen(1, "サービス提供票", GetType(CarePrint04))
        AddScreen(1, "事業所別サービス提供票", GetType(CarePrint05))
        AddScreen(1, "利用者月間予定表", GetType(CarePrint07), 1)
        AddScreen(1, "利用者月間実績表", GetType(CarePrint07), 2)
        AddScreen(1, "ヘルパー員月間予定表", GetType(CarePrint12), 1)
        AddScreen(1, "ヘルパー員月間実績表", GetType(CarePrint12), 2)
        AddScreen(1, "勤務形態一覧表", GetType(CarePrint11))
        AddScreen(1, "ヘルパー支給額", GetType(CarePrint17))
        AddScreen(1, "CarePrint09", GetType(CarePrint09))
        AddScreen(1, "CarePrint14", GetType(CarePrint14))
        AddScreen(2, "請求処理", GetType(Demand))
        AddScreen(3, "利用者", GetType(Mainte01))
        AddScreen(3, "ヘルパー員", GetType(Mainte02))
        AddScreen(3, "居宅介護支援事業所", GetType(Mainte03))
        AddScreen(3, "会社情報・システム設定", GetType(Mainte111))
        AddScreen(4, "データバックアップ", GetType(Backup))
        AddScreen(5, "メール送信", GetType(MailXfer))
        AddScreen(5, "操作デモ", GetType(DemoForm))
        AddScreen(5, "バージョン情報", GetType(HelpVersion))
        AddScreen(5, "ライセンスキー入力", GetType(Mainte114))
    End Sub

    Private Sub MainMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The month first: with the year box still empty nothing is saved.
        Combo101.Value = CStr(CurrentMonth)
        Number101.Value = CurrentYear
        Label1.Text = CurrentYear & "年 " & CurrentMonth & "月度"
    End Sub

    ''' <summary>Keeps the processing year and month chosen in the boxes and shows them.</summary>
    Private Sub SetMonth(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number101.Validated, Combo101.SelectedIndexChanged
        If Number101.Value Is Nothing OrElse Combo101.SelectedIndex < 0 Then Exit Sub
        CurrentYear = CInt(Number101.Value)
        CurrentMonth = Combo101.SelectedIndex + 1
        SysSave()
        Label1.Text = CurrentYear & "年 " & CurrentMonth & "月度"
    End Sub

    ''' <summary>
    ''' Adds the button that opens a new form of the class screen, under group col; a button with
    ''' sw sets CommonScheduleSW (1 予定, 2 実績) before the screen opens.
    ''' </summary>
    Private Sub AddScreen(ByVal col As Integer, ByVal caption As String, ByVal screen As Type, Optional ByVal sw As Integer = 0)
        Dim b As New Button
        b.Text = caption
        b.Tag = screen
        b.SetBounds(16 + col * 210, 68 + Rows(col) * 40, 200, 34)
        Rows(col) += 1
        If sw <> 0 Then AddHandler b.Click, Sub() CommonScheduleSW = sw
        AddHandler b.Click, AddressOf MenuButton_Click
        Me.Controls.Add(b)
    End Sub

    Private Sub MenuButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = CType(Activator.CreateInstance(CType(sender.Tag, Type)), Form)
        If TypeOf f Is Mainte114 Then
            ' The licence dialog is modal, as at the start, so its closing check runs before any
            ' screen opens. It disposes itself as it closes, and Mono then leaves the menu disabled.
            f.ShowDialog()
            Me.Enabled = True
        Else
            f.Show()
        End If
    End Sub

End Class
