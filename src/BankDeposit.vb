Public Class BankDeposit
    Inherits System.Windows.Forms.Form
    Friend WithEvents rd11 As New System.Windows.Forms.RadioButton
    Friend WithEvents rd22 As New System.Windows.Forms.RadioButton
    Friend WithEvents PanelBankFrom As New System.Windows.Forms.Panel
End Class
