''' <summary>
''' A DataSet holding the 保険者 table.
''' </summary>
Public Class dsGovernment
    Inherits System.Data.DataSet
    ''' <summary>
    ''' Keyed by the String 保険者番号; the seven care-level columns are Int32.
    ''' </summary>
    Public ReadOnly 保険者 As dsTable = dsTable.Add(Me, "保険者", "保険者番号", _
        "保険者番号$,保険者名$,要支援１#,要支援２#,要介護１#,要介護２#,要介護３#,要介護４#,要介護５#")
End Class
