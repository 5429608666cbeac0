''' <summary>
''' A DataSet holding the 介護事業所 office table.
''' </summary>
Public Class dsCompany
    Inherits System.Data.DataSet
    ''' <summary>
    ''' Keyed by the Short office number; every other column is a String.
    ''' </summary>
    Public ReadOnly 介護事業所 As dsTable = dsTable.Add(Me, "介護事業所", "居宅支援事業所番号", _
        "居宅支援事業所番号,居宅支援事業所名$,居宅支援事業所カナ$,郵便番号$,住所１$,住所２$,電話番号$,ＦＡＸ$,支援事業所番号$")
End Class
