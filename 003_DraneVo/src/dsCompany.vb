Public Class dsCompany
    Inherits System.Data.DataSet
End Class
