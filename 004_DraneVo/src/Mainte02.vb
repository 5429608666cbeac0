' Declares the controls and state of a Windows form built around a C1FlexGrid: paging, sort and
' mode flags, and fields that carry values to printing. The constructor builds the controls, then
' points the Furigana IME handler at Edit102's handler. Dispose releases the designer container.
Imports System.Globalization
Imports C1.Win.C1FlexGrid

Partial Public Class Mainte02
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents fg101 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Panel101 As System.Windows.Forms.Panel
    Friend WithEvents Button109 As System.Windows.Forms.Button
    Friend WithEvents Button110 As System.Windows.Forms.Button
    ''' <summary>
    ''' The handler created here is replaced in the constructor, so Furigana raises events from
    ''' Edit102's handler once construction ends.
    ''' </summary>
    Friend WithEvents Furigana As GrapeCity.Win.Input.ImeHandler = New GrapeCity.Win.Input.ImeHandler()
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label

    Dim page As Integer
    Dim pageMax As Integer
    Dim num As Integer
    Dim RecordPos As Integer
    Dim wRecordPos As Integer        '訂正ＳＷでボタン押した順番
    ''' <summary>
    ''' VB array bounds are inclusive, so this holds two strings, at indexes 0 and 1.
    ''' </summary>
    Dim SexName(1) As String
    Dim wLeftOffset As Single
    Dim wTopOffset As Single
    Dim PrtPos As Integer
    Dim PrtPosMax As Integer
    Dim wNarabekaeSW As Integer
    Dim CalendarFlag As Integer
    Dim ListBoxFlag As Integer
    Dim QuitFlag As Boolean
    Dim ErrFlag As Boolean
    '印刷時にパラメータに渡す変数
    Dim PrtHelperNum As Integer
    Dim PrtHelperName As String
    Dim PrtHelperKana As String
    Dim PrtMail As String
    Dim PrtAddress1 As String
    Dim PrtAddress2 As String
    Dim PrtTel As String
    Dim PrtKinkyuTel As String
    Dim PrtMailNumber As String
    Dim PrtSex As String
    Dim PrtBirthDay As String
    Dim PrtNyusha As String
    Dim PrtKyu As String
    Dim PrtShokushu As String
    Dim PrtKeitai As String
    ''' <summary>
    ''' Inclusive bounds make this a 6 by 3 table of 18 strings.
    ''' </summary>
    Dim PrtJikyu(5, 2) As String

    Public Sub New()
        InitializeComponent()
        ' Because Furigana is WithEvents, this assignment moves any Handles-bound handlers onto
        ' Edit102's IME handler.
        Furigana = Edit102.Ime
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is checked because it may be Nothing. MyBase.Dispose runs in every case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
