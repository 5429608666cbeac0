Option Strict Off
Option Explicit On

Partial Class Mainte01
#Region "Windows フォーム デザイナで生成されたコード "
	Inherits System.Windows.Forms.Form

	Friend WithEvents dsMail As DraneVo.dsMail
	Friend WithEvents CheckBox134 As System.Windows.Forms.CheckBox
	Friend WithEvents odaUser As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents dsUser As DraneVo.dsUser
	Friend WithEvents Button112 As System.Windows.Forms.Button
	Friend WithEvents Button113 As System.Windows.Forms.Button
	Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
	Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
	Friend WithEvents Button114 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
	Friend WithEvents odaGovernment As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnGovernment As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
	Friend WithEvents dsGovernment As DraneVo.dsGovernment
    Friend WithEvents Edit118 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit133 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit132 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit131 As GrapeCity.Win.Input.Edit
    Friend WithEvents Mask124 As GrapeCity.Win.Input.Mask
    Friend WithEvents LabelMsg1 As System.Windows.Forms.Label
    Friend WithEvents LabelMsg2 As System.Windows.Forms.Label
    Friend WithEvents LabelMsg3 As System.Windows.Forms.Label
    Friend WithEvents LabelMsg4 As System.Windows.Forms.Label
    Friend WithEvents Button115 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Number202 As GrapeCity.Win.Input.Number
    Friend WithEvents Number201 As GrapeCity.Win.Input.Number
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents LabelSex As System.Windows.Forms.Label
    Friend WithEvents LabelHoken As System.Windows.Forms.Label
    Friend WithEvents LabelKaigo As System.Windows.Forms.Label
    Friend WithEvents LabelService As System.Windows.Forms.Label
    Friend WithEvents ComboBox112 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox116 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox126 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox127 As System.Windows.Forms.ComboBox
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnUser As System.Data.OleDb.OleDbConnection
    Friend WithEvents Number101 As GrapeCity.Win.Input.Number
    Friend WithEvents RadioButton302 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton301 As System.Windows.Forms.RadioButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button116 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
#End Region

End Class
