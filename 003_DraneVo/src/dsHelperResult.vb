Public Class dsHelperResult
    Inherits System.Data.DataSet
End Class
