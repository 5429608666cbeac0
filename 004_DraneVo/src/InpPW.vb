' A password prompt compares the typed text with PassWord and closes only on a match, leaving that
' text in InputPassWord. Cancelling, or closing the window any other way, runs QuitSub, which
' blanks InputPassWord unless QuitFlag already marks a successful exit.
Option Strict Off
Option Explicit On
Public Class InpPW
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
		
		'InitializeComponent() 呼び出しの後で初期化を追加します。
	End Sub

	''' <summary>
	''' Set before a successful Close, so the Closed handler's QuitSub call does not blank
	''' InputPassWord afterwards.
	''' </summary>
	Dim QuitFlag As Boolean
	
	Private Sub InpPW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
		Edit101.Text = ""
		
		QuitFlag = False
		
	End Sub
	
	Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
		
		InputPassWord = Edit101.Text
		If InputPassWord <> PassWord Then
			MsgBox("パスワードが間違っています！！", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "エラー！")
			Edit101.Focus()
		Else
			QuitFlag = True
			Me.Close()
		End If
		
	End Sub
	
	Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
		
		QuitSub()
		QuitFlag = True
		
	End Sub
	
	Private Sub InpPW_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
		
		QuitSub()
		
	End Sub
	
	Private Sub QuitSub()
		
		'フラグチェック
		If QuitFlag = True Then Exit Sub
		
		'入力変数に未入力を設定
		InputPassWord = ""
		
		Me.Close()
		
	End Sub
	
	Private Sub Edit101_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Edit101.KeyPress
		
		Dim KeyAscii As Short = Asc(e.KeyChar)
		
		' Code 13 is Enter, which runs the same check as Button101.
		If KeyAscii = 13 Then
			
			InputPassWord = Edit101.Text
			If InputPassWord <> PassWord Then
				MsgBox("パスワードが間違っています！！", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "エラー！")
				Edit101.Focus()
			Else
				QuitFlag = True
				Me.Close()
			End If
		End If
		
	End Sub
End Class
