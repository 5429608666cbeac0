''' <summary>
''' A DataSet with one 介護給付費 table, built by dsTable.Add.
''' </summary>
Public Class dsAllowance
    Inherits System.Data.DataSet
    ''' <summary>
    ''' No primary key is set; ID autonumbers.
    ''' </summary>
    Public ReadOnly 介護給付費 As dsTable = dsTable.Add(Me, "介護給付費", "", _
        "ID+,種類,項目,介護サービス内容$,単位数,要介護有無,要介護１,要介護２,算定区分,算定単位,介護種類,介護時間開始$,介護時間終了$,新順位,看護介護割合$")
End Class
