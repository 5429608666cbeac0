Public Class dsCalendar
    Inherits System.Data.DataSet
End Class
