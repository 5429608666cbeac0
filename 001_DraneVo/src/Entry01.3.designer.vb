Partial Class Entry01
    Inherits System.Windows.Forms.Form

End Class
