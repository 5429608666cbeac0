Public Class dsUserEntry
    Inherits System.Data.DataSet
End Class
