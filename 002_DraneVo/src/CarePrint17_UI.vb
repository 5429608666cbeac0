' Declares, as Friend WithEvents fields, the controls and data components of a Windows Forms
' window. These include a print preview area, a toolbar, text, numeric and radio inputs, four
' OleDb connections, three data adapters, numbered OleDb commands and three typed datasets.
' WithEvents lets handlers in any part of this partial class bind to these objects with Handles
' clauses. Each field holds Nothing until it is assigned, so touching it earlier raises a
' NullReferenceException.
Partial Public Class CarePrint17
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    Friend WithEvents odaHelper As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    ''' <summary>
    ''' The preview renders the pages of the PrintDocument set in its Document property, and it
    ''' redraws only when that property changes or InvalidatePreview is called.
    ''' </summary>
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents odaUser As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Separator2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ocnPayment As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' ToolBarButton has no Click event of its own, so clicks on the buttons below arrive through
    ''' this toolbar's ButtonClick event, with e.Button identifying which one.
    ''' </summary>
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Number104 As GrapeCity.Win.Input.Number
    ''' <summary>
    ''' The field has the same name as its type, so inside this class the type must be written as
    ''' DraneVo.dsHelperResult to be told apart from the field.
    ''' </summary>
    Friend WithEvents dsHelperResult As DraneVo.dsHelperResult
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Number102 As GrapeCity.Win.Input.Number
    Friend WithEvents ocnHelperResult As System.Data.OleDb.OleDbConnection
    Friend WithEvents RadioButton109 As System.Windows.Forms.RadioButton
    Friend WithEvents ocnUser As System.Data.OleDb.OleDbConnection
    Friend WithEvents odaHelperResult As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Separator1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnHelper As System.Data.OleDb.OleDbConnection
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents RadioButton108 As System.Windows.Forms.RadioButton
    Friend WithEvents dsHelper As DraneVo.dsHelper
    Friend WithEvents dsUser As DraneVo.dsUser
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents GroupBox108 As System.Windows.Forms.GroupBox

#End Region

End Class
