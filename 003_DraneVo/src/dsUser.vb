Public Class dsUser
    Inherits System.Data.DataSet
End Class
