' Stand-in for what .NET's CurrencyManager does when an edit ends (a save, a move to another
' record) and Mono's leaves out: it writes every bound control's value into the current row. Mono
' writes a control's value only when that control validates, so a value the code puts into a
' control (a new number, a code in a hidden label, a date from the calendar) never reaches the data.
' It also keeps the current row current when the edit's end moves it in a sorted view.
Public Module BindingPull

    ''' <summary>
    ''' Makes each binding of the controls under parent write its control's value into the current
    ''' row, within the row's edit as .NET does, when the value is one the row does not hold: a value
    ''' the code puts into a control at once, a value typed into it when the focus leaves it (after
    ''' the form's own Leave, which still sees the row's value, as in .NET). Mono's own write on
    ''' validation is turned off: it writes an unchanged value too, which marks the row changed.
    ''' </summary>
    Public Sub WriteThrough(ByVal parent As Control)
        For Each c As Control In parent.Controls
            WriteThrough(c)
            If c.DataBindings.Count = 0 Then Continue For
            Dim typing As Boolean = False
            AddHandler c.KeyDown, Sub(s, e) typing = True
            AddHandler c.KeyUp, Sub(s, e) typing = False
            AddHandler c.Leave, Sub(s, e) typing = False
            For Each b As Binding In c.DataBindings
                Dim bd As Binding = b
                b.DataSourceUpdateMode = DataSourceUpdateMode.Never
                c.GetType().GetEvent(b.PropertyName & "Changed").AddEventHandler(c, New EventHandler(Sub(s, e) If Not typing Then Pull(bd)))
                AddHandler c.Leave, Sub(s, e) Pull(bd)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Keeps the current row of dv current when its sort moves the row at the end of an edit, as
    ''' .NET's currency manager does; Mono's stays at the old position, where the bound controls
    ''' then show another row. Mono reports a new row's move and then its addition at the new place.
    ''' </summary>
    Public Sub FollowMoves(ByVal parent As Control, ByVal dv As DataView)
        Dim cm As BindingManagerBase = parent.BindingContext(dv)
        Dim target As Integer = -1
        AddHandler dv.ListChanged,
            Sub(s, e)
                If e.ListChangedType = System.ComponentModel.ListChangedType.ItemMoved AndAlso e.OldIndex = cm.Position Then
                    target = e.NewIndex
                ElseIf e.ListChangedType <> System.ComponentModel.ListChangedType.ItemAdded OrElse e.NewIndex <> target Then
                    target = -1
                End If
                If target >= 0 Then cm.Position = target
            End Sub
    End Sub

    ' A blank (Nothing or "") is written as DBNull, anything else in the column's type.
    Private Sub Pull(ByVal b As Binding)
        Dim cm As BindingManagerBase = b.BindingManagerBase
        If cm Is Nothing OrElse cm.Position < 0 Then Return
        Dim row As DataRowView = TryCast(cm.Current, DataRowView)
        If row Is Nothing Then Return
        Dim col As DataColumn = row.Row.Table.Columns(b.BindingMemberInfo.BindingField)
        Dim v As Object = CallByName(b.Control, b.PropertyName, CallType.Get)
        If v Is Nothing OrElse v.Equals("") Then v = DBNull.Value Else v = Convert.ChangeType(v, col.DataType)
        If Not v.Equals(row(col.ColumnName)) Then
            row.BeginEdit()
            row(col.ColumnName) = v
        End If
    End Sub

End Module
