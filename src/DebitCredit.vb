Public Class DebitCredit
    Inherits System.Windows.Forms.Form
End Class
