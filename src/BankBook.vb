Public Class BankBook
    Inherits System.Windows.Forms.Form
End Class
