Public Class dsCategory
    Inherits System.Data.DataSet
End Class
