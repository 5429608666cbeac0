Option Explicit On 
Option Strict On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports GrapeCity.Win.Input
Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.ElTabelle.FileIO
Imports GrapeCity.Win.ElTabelle.Input

Partial Public Class Mainte03
    Inherits System.Windows.Forms.Form

#Region " Microsoft が生成した Windows フォーム デザイナ サポート コード "

    ''' <summary>
    ''' These fields are declared WithEvents so handlers can attach through Handles clauses;
    ''' assigning a new instance to one moves those handlers onto it and off the old instance.
    ''' </summary>
    Friend WithEvents Edit108 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit107 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit109 As GrapeCity.Win.Input.Edit
    ''' <summary>
    ''' A data adapter that finds its command's connection closed opens it for Fill or Update and
    ''' closes it afterward, so those calls need no explicit Open.
    ''' </summary>
    Friend WithEvents odaMail As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' OleDb commands bind parameters by position rather than by name, so each command's parameter
    ''' collection must stay in the same order as the ? placeholders in its SQL text.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnMail As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' A typed DataSet tracks each row's RowState, so an adapter's Update sends only added,
    ''' modified or deleted rows and then marks them Unchanged.
    ''' </summary>
    Friend WithEvents dsMail As DraneVo.dsMail
    Friend WithEvents odaCompany As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsCompany As DraneVo.dsCompany
    ''' <summary>
    ''' PrintDialog edits the PrinterSettings of the PrintDocument set as its Document, and
    ''' ShowDialog returns DialogResult.OK only when the user confirms.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' PrintDocument.Print raises PrintPage again for as long as a handler sets e.HasMorePages to
    ''' True, so any page counter kept across pages must be reset before each run.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Button111 As System.Windows.Forms.Button
    ''' <summary>
    ''' HelpProvider gives help on F1 only for controls that have a help string, keyword or
    ''' namespace set on it.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    ''' <summary>
    ''' A DataView filters and sorts rows of its table without copying them, so edits made through
    ''' the view change the table itself.
    ''' </summary>
    Friend WithEvents DataView101 As System.Data.DataView
    Friend WithEvents LabelMsg4 As System.Windows.Forms.Label
    Friend WithEvents LabelMsg3 As System.Windows.Forms.Label
    Friend WithEvents LabelMsg2 As System.Windows.Forms.Label
    Friend WithEvents LabelMsg1 As System.Windows.Forms.Label
    Friend WithEvents Button112 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' PrintPreviewDialog renders its Document by raising the same print events, so PrintPage code
    ''' runs once for the preview and again for a real print.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnCompany As System.Data.OleDb.OleDbConnection
    Friend WithEvents Number101 As GrapeCity.Win.Input.Number
    ''' <summary>
    ''' RadioButton301 and RadioButton302 clear each other automatically only while they share one
    ''' parent, and CheckedChanged fires both for the button cleared and for the one set.
    ''' </summary>
    Friend WithEvents RadioButton302 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton301 As System.Windows.Forms.RadioButton
    Friend WithEvents Button113 As System.Windows.Forms.Button
    ''' <summary>
    ''' OpenFileDialog.FileName holds the chosen path only after ShowDialog returns DialogResult.OK.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ocnStaff As System.Data.OleDb.OleDbConnection
    Friend WithEvents dsStaff As DraneVo.dsStaff
    Friend WithEvents odaStaff As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Hiding or disabling Panel201 also hides or disables every control inside it.
    ''' </summary>
    Friend WithEvents Panel201 As System.Windows.Forms.Panel
    Friend WithEvents Button204 As System.Windows.Forms.Button
    Friend WithEvents Button203 As System.Windows.Forms.Button
    Friend WithEvents Button202 As System.Windows.Forms.Button
    Friend WithEvents Button201 As System.Windows.Forms.Button
    ''' <summary>
    ''' C1FlexGrid includes fixed header rows in its row indexes, so data rows start at index
    ''' Rows.Fixed.
    ''' </summary>
    Friend WithEvents fg201 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Number402 As GrapeCity.Win.Input.Number
    Friend WithEvents Number401 As GrapeCity.Win.Input.Number
    Friend WithEvents Number202 As GrapeCity.Win.Input.Number
    Friend WithEvents Number201 As GrapeCity.Win.Input.Number
    Friend WithEvents Edit204 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit203 As GrapeCity.Win.Input.Edit
    Friend WithEvents Button206 As System.Windows.Forms.Button
    Friend WithEvents Button205 As System.Windows.Forms.Button
    Friend WithEvents Button207 As System.Windows.Forms.Button
    Friend WithEvents Button208 As System.Windows.Forms.Button
    ''' <summary>
    ''' Each DataView keeps its own RowFilter and Sort, so DataView201 and DataView101 can show
    ''' different subsets even when both read one table.
    ''' </summary>
    Friend WithEvents DataView201 As System.Data.DataView
#End Region

End Class
