''' <summary>
''' A DataSet holding the 郵便番号テーブル.
''' </summary>
Public Class dsMail
    Inherits System.Data.DataSet
    ''' <summary>
    ''' Keyed by the String 郵便番号, so Rows.Find can fill an address.
    ''' </summary>
    Public ReadOnly 郵便番号テーブル As dsTable = dsTable.Add(Me, "郵便番号テーブル", "郵便番号", _
        "郵便番号$,都道府県$,住所$")
End Class
