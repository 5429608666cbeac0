' Stand-in for the GrapeCity.Win.ElTabelle spreadsheet library (a commercial WinForms library that
' no registry serves): WorkBook, Sheet and MultiRowSheet over DataGridView, with only the members
' the program calls.
Namespace Global.GrapeCity.Win.ElTabelle

    Public Class WorkBook
        Inherits System.Windows.Forms.Panel
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Sheet
        Inherits System.Windows.Forms.DataGridView
    End Class

    Public Class MLeaveCellEventArgs
        Inherits System.EventArgs
    End Class

    Public Class MCellValueChangedEventArgs
        Inherits System.EventArgs
    End Class

    Public Delegate Sub MLeaveCellEventHandler(ByVal sender As Object, ByVal e As MLeaveCellEventArgs)

    Public Class MultiRowSheet
        Inherits System.Windows.Forms.DataGridView
        Public Shadows Event LeaveCell As MLeaveCellEventHandler
    End Class

End Namespace
