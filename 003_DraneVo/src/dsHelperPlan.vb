Public Class dsHelperPlan
    Inherits System.Data.DataSet
End Class
