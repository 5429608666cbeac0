Public Class dsUserResult
    Inherits System.Data.DataSet
End Class
