Partial Public Class Mainte111
    Inherits System.Windows.Forms.Form

    Friend WithEvents Mask122 As GrapeCity.Win.Input.Mask
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Number130 As GrapeCity.Win.Input.Number
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Number129 As GrapeCity.Win.Input.Number
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Number127 As GrapeCity.Win.Input.Number
    Friend WithEvents Mask111 As GrapeCity.Win.Input.Mask
    Friend WithEvents Number109 As GrapeCity.Win.Input.Number
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents odaCompany As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsCompany As DraneVo.dsCompany
    Friend WithEvents ocnCompany As System.Data.OleDb.OleDbConnection
    Friend WithEvents ocnStaff As System.Data.OleDb.OleDbConnection
    Friend WithEvents dsStaff As DraneVo.dsStaff
    Friend WithEvents odaStaff As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Mask112 As GrapeCity.Win.Input.Mask
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Mask119 As GrapeCity.Win.Input.Mask
    Friend WithEvents Mask120 As GrapeCity.Win.Input.Mask
    Friend WithEvents Number101 As GrapeCity.Win.Input.Number
    Friend WithEvents RadioButton134 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton135 As System.Windows.Forms.RadioButton
    Friend WithEvents Edit142 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit141 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit140 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit139 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit138 As GrapeCity.Win.Input.Edit
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton136 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton137 As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents DataView2 As System.Data.DataView
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
