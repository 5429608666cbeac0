''' <summary>
''' A DataSet holding the ヘルパー時給 table.
''' </summary>
Public Class dsPayment
    Inherits System.Data.DataSet
    ''' <summary>
    ''' Keyed by ヘルパー級, with Int32 通常, 夜間 and 深夜 columns for each suffix ０ to ５.
    ''' </summary>
    Public ReadOnly ヘルパー時給 As dsTable = dsTable.Add(Me, "ヘルパー時給", "ヘルパー級", _
        "ヘルパー級,通常０#,夜間０#,深夜０#,通常１#,夜間１#,深夜１#,通常２#,夜間２#,深夜２#,通常３#,夜間３#,深夜３#,通常４#,夜間４#,深夜４#,通常５#,夜間５#,深夜５#")
End Class
