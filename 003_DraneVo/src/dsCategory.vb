''' <summary>
''' A DataSet holding the ヘルパー職種 table.
''' </summary>
Public Class dsCategory
    Inherits System.Data.DataSet
    ''' <summary>
    ''' Keyed by コード, so Rows.Find can look up a code.
    ''' </summary>
    Public ReadOnly ヘルパー職種 As dsTable = dsTable.Add(Me, "ヘルパー職種", "コード", _
        "コード,職種名$")
End Class
