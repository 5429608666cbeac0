Public Class dsStaff
    Inherits System.Data.DataSet
End Class
