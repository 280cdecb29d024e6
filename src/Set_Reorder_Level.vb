Public Class Set_Reorder_Level
    Inherits System.Windows.Forms.Form
End Class
