''' <summary>
''' A DataSet holding 利用者予定 rows, with one column for each numbered 予定 slot.
''' </summary>
Public Class dsUserPlan
    Inherits System.Data.DataSet
    ''' <summary>
    ''' 予定1 to 予定31 and 予定合計 are Short, ID autonumbers, and no primary key is set.
    ''' </summary>
    Public ReadOnly 利用者予定 As dsTable = dsTable.Add(Me, "利用者予定", "", _
        "ID+,年,月,利用者番号,番号,サービス事業所番号,予定1,予定2,予定3,予定4,予定5,予定6,予定7,予定8,予定9,予定10,予定11,予定12,予定13,予定14,予定15,予定16,予定17,予定18,予定19,予定20,予定21,予定22,予定23,予定24,予定25,予定26,予定27,予定28,予定29,予定30,予定31,予定合計")
End Class
