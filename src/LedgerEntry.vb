Public Class LedgerEntry
    Inherits System.Windows.Forms.Form
    Friend WithEvents rAs As New System.Windows.Forms.RadioButton
    Friend WithEvents leg As New System.Windows.Forms.ComboBox
    Friend WithEvents grp As New System.Windows.Forms.ComboBox
    Friend WithEvents updat As New System.Windows.Forms.Button
    Friend WithEvents remov As New System.Windows.Forms.Button
End Class
