Public Class Sum_Display
    Inherits System.Windows.Forms.Form
    Friend WithEvents t1 As New System.Windows.Forms.TextBox
End Class
