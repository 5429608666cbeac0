' Declares the fields of a Windows Forms print form: its controls (toolbar, buttons, inputs, a
' print preview and a progress bar), three OleDb connection, adapter and dataset groups, a
' PrintDocument with print and preview dialogs, and form-level counters and buffers. The
' constructor builds the controls through InitializeComponent. Dispose frees the component
' container and then the base form. With Option Strict Off, implicit narrowing conversions and
' late binding compile without errors.
Option Strict Off
Option Explicit On 
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.ComponentModel
Partial Public Class CarePrint11
	Inherits System.Windows.Forms.Form
#Region "Windows Form デザイナで生成されたコード "

	Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
	Friend WithEvents Button103 As System.Windows.Forms.Button
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
	Friend WithEvents Separator1 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Button102 As System.Windows.Forms.Button
	Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Button101 As System.Windows.Forms.Button
	Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
	Friend WithEvents Separator2 As System.Windows.Forms.ToolBarButton
	Friend WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Combo101 As GrapeCity.Win.Input.Combo
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
	''' <summary>
	''' Every field here starts as Nothing, so no control field should be used until
	''' InitializeComponent has run.
	''' </summary>
	Public Sub New()
		MyBase.New()

		'Windows フォーム デザイナで必要です。
		InitializeComponent()

	End Sub

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' The container is released only when disposing is True, meaning the call came from
		' Dispose() rather than from a finalizer.
		If disposing Then
			' The check handles a form whose components container was never created, so Dispose
			' does not throw on a Nothing reference.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
        ' The base form is disposed on both paths, after the container is freed.
        MyBase.Dispose(disposing)
	End Sub

	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	
	Friend WithEvents odaHelper As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
	Friend WithEvents dsHelper As DraneVo.dsHelper
	Friend WithEvents LabelYear As System.Windows.Forms.Label
	Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
	Friend WithEvents DataView1 As System.Data.DataView
	Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
	Friend WithEvents ocnHelper As System.Data.OleDb.OleDbConnection
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
	Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
	Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
	Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents odaHelperResult As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
	Friend WithEvents ocnHelperResult As System.Data.OleDb.OleDbConnection
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents dsHelperResult As DraneVo.dsHelperResult
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
	Friend WithEvents DataView2 As System.Data.DataView
	Friend WithEvents GroupBox104 As System.Windows.Forms.GroupBox
	Friend WithEvents RadioButton104 As System.Windows.Forms.RadioButton
	Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Friend WithEvents RadioButton105 As System.Windows.Forms.RadioButton
    Friend WithEvents Number102 As GrapeCity.Win.Input.Number
    Friend WithEvents Number103 As GrapeCity.Win.Input.Number
    Friend WithEvents dsCategory As DraneVo.dsCategory
#End Region
    ''' <summary>
    ''' The numbered OleDbCommand fields have WithEvents, so Handles clauses can bind to their
    ''' events.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnCategory As System.Data.OleDb.OleDbConnection
    Friend WithEvents odaCategory As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' The class-level Dim fields are Private and start at 0, False or Nothing, so they keep their
    ''' values between method calls on the same form instance.
    ''' </summary>
    Dim page As Integer
    Dim pageMax As Integer
    Dim num As Integer
    ''' <summary>
    ''' An upper bound of 10 gives each of these four String arrays 11 slots, indexed 0 through 10.
    ''' </summary>
    Dim PrintShokushu(10) As String
    Dim PrintKeitai(10) As String
    Dim PrintName(10) As String
    Dim PrintShikaku(10) As String
    ''' <summary>
    ''' The bounds (10, 31) give 11 rows by 32 columns, indexed 0–10 and 0–31, for 352 Single cells
    ''' that all start at 0.
    ''' </summary>
    Dim PrintArr(10, 31) As Single

    Dim HelperCount As Integer
    Dim wHelperCount As Integer

    ''' <summary>
    ''' Private here has the same access as the Dim fields around it, because Dim at class level is
    ''' Private.
    ''' </summary>
    Private NowLineCount As Integer
    Private PrintLineMax As Integer

    ''' <summary>
    ''' These Single fields start at 0 until they are assigned.
    ''' </summary>
    Dim wLeftOffset As Single
    Dim wTopOffset As Single
    ''' <summary>
    ''' KinmuKeitai(3) has 4 slots (0–3) and Shikaku(2) has 3 slots (0–2).
    ''' </summary>
    Dim KinmuKeitai(3) As String
    Dim Shikaku(2) As String
    Dim wNarabekaeSW As Integer
    ''' <summary>
    ''' QuitFlag starts as False.
    ''' </summary>
    Dim QuitFlag As Boolean

End Class
