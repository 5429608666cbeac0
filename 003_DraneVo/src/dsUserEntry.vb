''' <summary>
''' A DataSet holding 利用者予定データ rows.
''' </summary>
Public Class dsUserEntry
    Inherits System.Data.DataSet
    ''' <summary>
    ''' ID autonumbers; only the start and end times are Strings.
    ''' </summary>
    Public ReadOnly 利用者予定データ As dsTable = dsTable.Add(Me, "利用者予定データ", "", _
        "ID+,年,月,利用者番号,番号,種類,項目,単位数,開始時間$,終了時間$,サービス事業所番号")
End Class
