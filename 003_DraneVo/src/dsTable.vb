''' <summary>
''' A table of the program's typed DataSets (dsUser.利用者, dsHelper.ヘルパー, ...): rows by
''' index and Count, as the code reads them.
''' </summary>
Public Class dsTable
    Inherits System.Data.DataTable

    Default Public ReadOnly Property Item(ByVal index As Integer) As System.Data.DataRow
        Get
            Return Rows(index)
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Adds the table to the DataSet with its columns in the given order. A column name is
    ''' followed by its type mark: none Int16 (SmallInt), # Int32 (Integer), + Int32 autonumber,
    ''' $ String. key names the primary key column that Rows.Find searches ("" for none).
    ''' </summary>
    Public Shared Function Add(ByVal ds As System.Data.DataSet, ByVal name As String, ByVal key As String, ByVal columns As String) As dsTable
        Dim t As New dsTable
        t.TableName = name
        For Each c As String In columns.Split(","c)
            Select Case c.Substring(c.Length - 1)
                Case "$"
                    t.Columns.Add(c.TrimEnd("$"c), GetType(String))
                Case "#"
                    t.Columns.Add(c.TrimEnd("#"c), GetType(Integer))
                Case "+"
                    t.Columns.Add(c.TrimEnd("+"c), GetType(Integer)).AutoIncrement = True
                Case Else
                    t.Columns.Add(c, GetType(Short))
            End Select
        Next
        If key <> "" Then t.PrimaryKey = New System.Data.DataColumn() {t.Columns(key)}
        ds.Tables.Add(t)
        Return t
    End Function
End Class
