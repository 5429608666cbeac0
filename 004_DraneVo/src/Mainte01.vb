' Declares the designer controls, the working state and the print fields of a Windows Forms form,
' along with its constructor and disposal. The constructor first runs InitializeComponent and then
' points the Furigana IME handler at Edit102's IME. Dispose releases the component container
' before handing off to the base form.
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid
Imports GrapeCity.Win.Input
Imports GrapeCity.Win.ElTabelle

Partial Public Class Mainte01
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで必要です。 "
    Friend WithEvents Mask113 As GrapeCity.Win.Input.Mask
    Friend WithEvents LabelWareki As System.Windows.Forms.Label
    Friend WithEvents ListBox301 As System.Windows.Forms.ListBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button108 As System.Windows.Forms.Button
    Friend WithEvents Button107 As System.Windows.Forms.Button
    Friend WithEvents Button105 As System.Windows.Forms.Button
    Friend WithEvents Button106 As System.Windows.Forms.Button
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents fg101 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Panel101 As System.Windows.Forms.Panel
    Friend WithEvents Button109 As System.Windows.Forms.Button
    Friend WithEvents Button110 As System.Windows.Forms.Button
    ''' <summary>
    ''' Because this field is WithEvents, its Handles clauses move to whatever object is assigned to
    ''' it. When the constructor replaces this initial instance with Edit102.Ime, those handlers
    ''' follow Edit102's IME.
    ''' </summary>
    Friend WithEvents Furigana As New GrapeCity.Win.Input.ImeHandler
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button

    ' Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
#End Region

#Region "変数"
    Private page As Integer
    Private pageMax As Integer
    Private num As Integer
    Private RecordPos As Integer
    Private wRecordPos As Integer
    Private HokenshaNum As String
    Private DispMode As Integer
    ''' <summary>
    ''' VB array sizes give the upper bound, so these hold 2, 3, 7 and 4 entries (indices starting
    ''' at 0).
    ''' </summary>
    Private SexName(1) As String '性別表示用
    Private HokenName(2) As String    '保険表示用
    Private hkItem(6) As String   '保険サービス表示用
    Private ServiceName(3) As String   'サービス変更ロック表示用
    Private wLeftOffset As Single               ' リサイズ用
    Private wTopOffset As Single                ' リサイズ用
    Private wNarabekaeSW As Integer
    Private CalendarFlag As Integer
    Private ListFlag As Boolean
    Private List302Flag As Boolean
    Private QuitFlag As Boolean
    Private ErrFlag As Boolean

    '印刷用変数
    Private PrtUserNum As Integer
    Private PrtUserName As String
    Private PrtUserKana As String
    Private PrtMail As String
    Private PrtAddress1 As String
    Private PrtAddress2 As String
    Private PrtTel As String
    Private PrtKinkyuTel1 As String
    Private PrtKinkyu1 As String
    Private PrtKinkyuTel2 As String
    Private PrtKinkyu2 As String
    Private PrtSex As String
    Private PrtBirthDay As String
    Private PrtWareki As String
    Private PrtAge As String
    Private PrtHokenKind As String
    Private PrtHutan As String
    Private PrtHokenNum As String
    Private PrtHokensha As String
    Private PrtHiHokensha As String
    Private PrtGendo As String
    Private PrtStart As String
    Private PrtEnd As String
    Private PrtYouKaigo As String
    Private PrtService As String
    Private PrtHutanNum As String
    Private PrtJyukyu As String
    Private PrtHogo As String
    Private PrtHakko As String

#End Region

#Region "初期処理"
    ''' <summary>
    ''' Furigana is assigned only after InitializeComponent has run, so Edit102 is read once the
    ''' designer setup has finished.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Furigana = Edit102.Ime
    End Sub

    'フォームがコンポーネントをクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call (disposing True), never from
        ' finalization. It is skipped when no designer component created it.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is always disposed, whether or not the container existed.
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
