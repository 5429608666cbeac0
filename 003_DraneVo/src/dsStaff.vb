''' <summary>
''' A DataSet holding the 介護事業所社員 table.
''' </summary>
Public Class dsStaff
    Inherits System.Data.DataSet
    ''' <summary>
    ''' No key is set; 居宅支援事業所番号 ties each member to an office.
    ''' </summary>
    Public ReadOnly 介護事業所社員 As dsTable = dsTable.Add(Me, "介護事業所社員", "", _
        "番号,社員名$,社員カナ名$,居宅支援事業所番号")
End Class
