' Declares the data-access members of the Entry10 form: OleDb connections, data adapters with
' their select, insert, update and delete commands, typed datasets and data views. Each is Friend
' and WithEvents, so code in the same assembly can reach it and Handles clauses can bind to its
' events. No logic runs here.
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports GrapeCity.Win.ElTabelle
Imports System.Data.OleDb
Imports System.Data


Partial Public Class Entry10
    Inherits System.Windows.Forms.Form

#Region "Component-Designer"

    Friend WithEvents odaHelperPlan As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Commands numbered 8 sit next to odaHelperPlan, with no connection field beside them, unlike
    ''' the 2 and 10 sets.
    ''' </summary>
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' A DataView shows rows of one DataTable under its own filter and sort order.
    ''' </summary>
    Friend WithEvents DataView5 As System.Data.DataView
    Friend WithEvents DataView6 As System.Data.DataView
    Friend WithEvents DataView7 As System.Data.DataView
    ''' <summary>
    ''' OleDbDataAdapter.Fill opens a closed connection itself and closes it again afterwards.
    ''' </summary>
    Friend WithEvents ocnUserPlan As System.Data.OleDb.OleDbConnection
    Friend WithEvents odaUserPlan As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' An adapter's Fill loads rows into these typed datasets, and its Update writes changed rows
    ''' back through its insert, update and delete commands.
    ''' </summary>
    Friend WithEvents dsUserPlan As DraneVo.dsUserPlan
    Friend WithEvents dsUserResult As DraneVo.dsUserResult
    Friend WithEvents odaUserResult As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnUserResult As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand


#End Region


End Class
