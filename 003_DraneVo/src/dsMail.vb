Public Class dsMail
    Inherits System.Data.DataSet
End Class
