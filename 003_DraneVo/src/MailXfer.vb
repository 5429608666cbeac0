' Declares a Windows Forms form that combines GrapeCity ElTabelle grid and input controls with
' four OleDb connections, four data adapters, sixteen select/insert/update/delete commands, typed
' datasets and four DataViews. Because the controls and data components are WithEvents fields, any
' Handles clause on them attaches when the field is assigned, which happens inside
' InitializeComponent during construction. The private fields hold a month, a day, a record count,
' a date string, a switch and a quit flag that members of the class share. Disposal follows the
' standard container-plus-base pattern.
Imports System.Data.OleDb
Imports GrapeCity.Win.ElTabelle
Partial Public Class MailXfer
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents WorkBook1 As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Combo101 As GrapeCity.Win.Input.Combo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents odaHelper As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsHelper As DraneVo.dsHelper
    ''' <summary>
    ''' A DataView gives a filtered, sorted view over a DataTable; changing its RowFilter or Sort
    ''' leaves the underlying rows untouched.
    ''' </summary>
    Friend WithEvents DataView1 As System.Data.DataView
    Friend WithEvents RadioButton103 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton104 As System.Windows.Forms.RadioButton
    Friend WithEvents DataView3 As System.Data.DataView
    Friend WithEvents DataView2 As System.Data.DataView
    Friend WithEvents Edit102 As GrapeCity.Win.Input.Edit
    Friend WithEvents dsUser As DraneVo.dsUser
    Friend WithEvents odaUser As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnUser As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnHelper As System.Data.OleDb.OleDbConnection
    Friend WithEvents Sheet1 As GrapeCity.Win.ElTabelle.Sheet
    Friend WithEvents odaHelperPlan As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnHelperPlan As System.Data.OleDb.OleDbConnection
    Friend WithEvents dsHelperPlan As DraneVo.dsHelperPlan
    Friend WithEvents odaAllowance As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnAllowance As System.Data.OleDb.OleDbConnection
    Friend WithEvents dsAllowance As DraneVo.dsAllowance
    Friend WithEvents DataView4 As System.Data.DataView

    ''' <summary>
    ''' Holds only components registered with this container; child controls are released by the
    ''' base Form instead.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    '共通情報用
    Private NowMonth As Integer
    Private NowDay As Integer
    Private MaxData As Integer          ''レコード最大数（汎用）
    Private XferDate As String
    Private wNarabekaeSW As Integer
    Private QuitFlag As Boolean

    ''' <summary>
    ''' Designer fields stay Nothing until InitializeComponent assigns them, so no control should be
    ''' used before this call returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' disposing is True when called through Dispose and False from the finalizer, so the container
    ''' is released only on an explicit dispose.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases and also when components is Nothing, so the base Form still releases
        ' its window handle.
        MyBase.Dispose(disposing)
    End Sub

End Class
