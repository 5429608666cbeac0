Partial Public Class Entry08
    Inherits System.Windows.Forms.Form

    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsHelperResult As DraneVo.dsHelperResult
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand

End Class
