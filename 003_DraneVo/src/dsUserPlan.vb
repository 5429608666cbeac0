Public Class dsUserPlan
    Inherits System.Data.DataSet
End Class
