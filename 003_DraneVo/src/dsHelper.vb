Public Class dsHelper
    Inherits System.Data.DataSet
End Class
