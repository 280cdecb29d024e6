Public Class RepotPRINT
    Inherits System.Windows.Forms.Form
End Class
