Public Class backup
    Inherits System.Windows.Forms.Form
End Class
