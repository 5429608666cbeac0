' Declares two parallel OLE DB data-access sets for the Entry13 form, each with a connection, a
' data adapter, select/insert/update/delete commands and a typed dataset, plus two radio buttons;
' Option Strict Off permits implicit narrowing conversions and late binding across the partial
' class.
Option Strict Off
Option Explicit On 

Imports System.Data.OleDb
Imports System.Math
Imports GrapeCity.Win.ElTabelle
Imports CareCommon
Imports CareServer.CareCollection
Imports CareServer.CareFunctions

Partial Public Class Entry13
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' First set: this dataset goes with odaHelper, ocnHelper and the commands suffixed 5.
    ''' </summary>
    Friend WithEvents dsHelper As DraneVo.dsHelper
    Friend WithEvents odaHelper As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnHelper As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents RadioButton302 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton301 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Second set mirrors the first, using the commands suffixed 8 and dsHelperPlan, so keep the
    ''' suffixes matched when editing either set.
    ''' </summary>
    Friend WithEvents ocnHelperPlan As System.Data.OleDb.OleDbConnection
    Friend WithEvents odaHelperPlan As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsHelperPlan As DraneVo.dsHelperPlan


End Class
