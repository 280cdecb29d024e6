Public Class Open_bal
    Inherits System.Windows.Forms.Form
End Class
