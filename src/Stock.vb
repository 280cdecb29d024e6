Public Class Stock
    Inherits System.Windows.Forms.Form
End Class
