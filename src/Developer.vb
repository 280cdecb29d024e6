Public Class Developer
    Inherits System.Windows.Forms.Form
    Friend WithEvents mes As New System.Windows.Forms.Label
End Class
