''' <summary>
''' A DataSet holding ヘルパー員実績 rows.
''' </summary>
Public Class dsHelperResult
    Inherits System.Data.DataSet
    ''' <summary>
    ''' Same columns as ヘルパー員予定, with 実績 in place of 予定.
    ''' </summary>
    Public ReadOnly ヘルパー員実績 As dsTable = dsTable.Add(Me, "ヘルパー員実績", "", _
        "ID+,年,月,利用者番号,番号,日,種類,項目,ヘルパー員番号,開始時間$,終了時間$,実績,交通費,休日費,介護種類")
End Class
