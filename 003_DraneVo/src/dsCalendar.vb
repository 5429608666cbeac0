''' <summary>
''' A DataSet holding one カレンダー table.
''' </summary>
Public Class dsCalendar
    Inherits System.Data.DataSet
    ''' <summary>
    ''' All three columns are Short, and no primary key is set.
    ''' </summary>
    Public ReadOnly カレンダー As dsTable = dsTable.Add(Me, "カレンダー", "", _
        "年度,月,日")
End Class
