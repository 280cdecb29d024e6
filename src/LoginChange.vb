Public Class LoginChange
    Inherits System.Windows.Forms.Form
End Class
