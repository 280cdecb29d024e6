Public Class ReceivePayment
    Inherits System.Windows.Forms.Form
End Class
