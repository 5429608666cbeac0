''' <summary>
''' A DataSet holding 利用者実績 rows, with one column for each numbered 実績 slot.
''' </summary>
Public Class dsUserResult
    Inherits System.Data.DataSet
    ''' <summary>
    ''' 実績1 to 実績31 and 実績合計 are Short, ID autonumbers, and no primary key is set.
    ''' </summary>
    Public ReadOnly 利用者実績 As dsTable = dsTable.Add(Me, "利用者実績", "", _
        "ID+,年,月,利用者番号,番号,サービス事業所番号,実績1,実績2,実績3,実績4,実績5,実績6,実績7,実績8,実績9,実績10,実績11,実績12,実績13,実績14,実績15,実績16,実績17,実績18,実績19,実績20,実績21,実績22,実績23,実績24,実績25,実績26,実績27,実績28,実績29,実績30,実績31,実績合計")
End Class
