''' <summary>
''' Shows a version dialog whose caption and version label are set on load. Both the button and the
''' Closed event go through QuitSub, which closes the form only while QuitFlag is still False.
''' </summary>
Public Class HelpVersion

    Dim QuitFlag As Boolean

    Public Sub New()
        MyBase.New()

        'Windows フォーム デザイナでのフォーム作成をサポートするために必要です。
        InitializeComponent()

    End Sub

    Private Sub HelpVersion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "バージョン情報"
        Label2.Text = "Version 1.6.2"

        QuitFlag = False

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call QuitSub()

        ' Set only after QuitSub has already run, so the button's own call still closes the form.
        QuitFlag = True
    End Sub

    Private Sub HelpVersion_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Call QuitSub()
    End Sub

    '終了処理（サブルーチン）
    Private Sub QuitSub()
        If QuitFlag = True Then
            Exit Sub
        End If
        Me.Close()
    End Sub
End Class
