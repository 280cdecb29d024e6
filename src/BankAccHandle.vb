Public Class BankAccHandle
    Inherits System.Windows.Forms.Form
End Class
