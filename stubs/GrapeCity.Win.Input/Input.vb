' Stand-in for the GrapeCity.Win.Input control library (a commercial WinForms library that no
' registry serves): thin subclasses of the WinForms controls with only the members the program calls.
Namespace Global.GrapeCity.Win.Input

    Public Class Edit
        Inherits System.Windows.Forms.TextBox
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Number
        Inherits System.Windows.Forms.TextBox
        Implements System.ComponentModel.ISupportInitialize
        Public Event ValueChanged As System.EventHandler
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Mask
        Inherits System.Windows.Forms.TextBox
        Implements System.ComponentModel.ISupportInitialize
        Public Event ValueChanged As System.EventHandler
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Combo
        Inherits System.Windows.Forms.ComboBox
        Implements System.ComponentModel.ISupportInitialize
        Public Event ValueChanged As System.EventHandler
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Calendar
        Inherits System.Windows.Forms.MonthCalendar
        Implements System.ComponentModel.ISupportInitialize
        Public Event SelectedDateChanged As System.EventHandler
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ResultStringEventArgs
        Inherits System.EventArgs
    End Class

    Public Delegate Sub ResultStringEventHandler(ByVal sender As Object, ByVal e As ResultStringEventArgs)

    Public Class ImeHandler
        Inherits System.ComponentModel.Component
        Public Event ResultString As ResultStringEventHandler
    End Class

End Namespace
