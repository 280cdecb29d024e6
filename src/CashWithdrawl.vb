Public Class CashWithdrawl
    Inherits System.Windows.Forms.Form
End Class
