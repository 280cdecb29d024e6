Public Class Add_Item
    Inherits System.Windows.Forms.Form
End Class
