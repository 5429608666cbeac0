' Declares this form's controls and data views as Friend WithEvents fields, none of them
' initialized here. Each field stays Nothing until assigned, and assigning a new instance moves
' any Handles-clause event bindings to it.
Partial Public Class Entry15
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataView2 As System.Data.DataView
    Friend WithEvents DataView3 As System.Data.DataView
    Friend WithEvents DataView4 As System.Data.DataView
    Friend WithEvents DataView5 As System.Data.DataView
    Friend WithEvents DataView6 As System.Data.DataView
    Friend WithEvents Panel101 As System.Windows.Forms.Panel
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents DataView7 As System.Data.DataView
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents WorkBook1 As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents Sheet1 As GrapeCity.Win.ElTabelle.Sheet

End Class
