Public Class BankToBankTranfer
    Inherits System.Windows.Forms.Form
End Class
