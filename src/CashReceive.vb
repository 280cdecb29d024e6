Public Class CashReceive
    Inherits System.Windows.Forms.Form
End Class
