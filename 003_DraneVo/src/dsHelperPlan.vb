''' <summary>
''' A DataSet holding ヘルパー員予定 rows.
''' </summary>
Public Class dsHelperPlan
    Inherits System.Data.DataSet
    ''' <summary>
    ''' ID autonumbers, the two times are Strings, the rest Short; no key.
    ''' </summary>
    Public ReadOnly ヘルパー員予定 As dsTable = dsTable.Add(Me, "ヘルパー員予定", "", _
        "ID+,年,月,利用者番号,番号,日,種類,項目,ヘルパー員番号,開始時間$,終了時間$,予定,交通費,休日費,介護種類")
End Class
