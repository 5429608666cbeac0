' Stand-in for the C1.Win.C1FlexGrid grid library (a commercial WinForms library that no registry
' serves): C1FlexGrid over DataGridView, with only the members the program calls.
Namespace Global.C1.Win.C1FlexGrid

    Public Class C1FlexGrid
        Inherits System.Windows.Forms.DataGridView
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
