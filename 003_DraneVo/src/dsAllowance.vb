Public Class dsAllowance
    Inherits System.Data.DataSet
End Class
