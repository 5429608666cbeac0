Public Class dsPayment
    Inherits System.Data.DataSet
End Class
