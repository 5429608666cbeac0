Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class Demand01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fields declared with Dim at class level are private to this form's class, and each numeric
    ''' field starts at zero until set.
    ''' </summary>
    Dim page As Integer  '現在ページ
    Dim pageMax As Integer '最大ページ
    Dim NowLineCount As Integer
    ''' <summary>
    ''' Single lets these offsets hold fractional values.
    ''' </summary>
    Dim wLeftOffset As Single
    Dim wTopOffset As Single
    ''' <summary>
    ''' Both switches start as False.
    ''' </summary>
    Dim PrtSW1 As Boolean
    Dim PrtSW2 As Boolean
    Dim PrintSelectFlag As Integer
    ''' <summary>
    ''' Starts as False.
    ''' </summary>
    Dim QuitFlag As Boolean
    Dim wNarabekaeSW As Integer

    ''' <summary>
    ''' WithEvents lets methods handle these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Separator2 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Shares the WithEvents rule above.
    ''' </summary>
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
End Class
