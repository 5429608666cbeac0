''' <summary>
''' 初期メニュー: one button for each screen, in the groups of the operation demos.
''' </summary>
Public Class MainMenu
    Inherits System.Windows.Forms.Form

    Private Label1 As New Label
    Private Groups() As String = {"●日常データ管理", "●各種資料印刷", "●請求処理", "●マスターデータ管理", "●データバックアップ", "●その他"}
    Private Rows(5) As Integer

    Public Sub New()
        MyBase.New()
        Dim i As Integer
        Me.Text = SOFT_NAME & "初期メニュー"
        Me.Font = New Font("MS UI Gothic", 12.0!)
        Me.StartPosition = FormStartPosition.Manual
        Me.Location = New Point(CurrentPositionX, CurrentPositionY)
        Me.ClientSize = New Size(Groups.Length * 210 + 16, 440)
        Label1.SetBounds(16, 8, 400, 24)
        Me.Controls.Add(Label1)
        For i = 0 To Groups.Length - 1
            Dim lb As New Label
            lb.Text = Groups(i)
            lb.SetBounds(16 + i * 210, 40, 200, 24)
            Me.Controls.Add(lb)
        Next
        AddScreen(3, "ヘルパー員", GetType(Mainte02))
        AddScreen(4, "データバックアップ", GetType(Backup))
        AddScreen(5, "メール送信", GetType(MailXfer))
        AddScreen(5, "操作デモ", GetType(DemoForm))
        AddScreen(5, "バージョン情報", GetType(HelpVersion))
        AddScreen(5, "ライセンスキー入力", GetType(Mainte114))
    End Sub

    Private Sub MainMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = CurrentYear & "年 " & CurrentMonth & "月度"
    End Sub

    ''' <summary>
    ''' Adds the button that opens a new form of the class screen, under group col.
    ''' </summary>
    Private Sub AddScreen(ByVal col As Integer, ByVal caption As String, ByVal screen As Type)
        Dim b As New Button
        b.Text = caption
        b.Tag = screen
        b.SetBounds(16 + col * 210, 68 + Rows(col) * 40, 200, 34)
        Rows(col) += 1
        AddHandler b.Click, AddressOf MenuButton_Click
        Me.Controls.Add(b)
    End Sub

    Private Sub MenuButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As Form = CType(Activator.CreateInstance(CType(sender.Tag, Type)), Form)
        f.Show()
    End Sub

End Class
