Public Class CashBook
    Inherits System.Windows.Forms.Form
End Class
