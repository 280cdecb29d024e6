Public Class Issue_Report
    Inherits System.Windows.Forms.Form
End Class
