Public Class DailySheet
    Inherits System.Windows.Forms.Form
End Class
