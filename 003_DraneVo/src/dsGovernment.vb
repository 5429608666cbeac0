Public Class dsGovernment
    Inherits System.Data.DataSet
End Class
