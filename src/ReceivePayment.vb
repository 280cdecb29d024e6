''' <summary>
''' Expenses (MainMenu "Expenses"): the payment screen, PayToParty, opened on the expense groups.
''' </summary>
Public Class ReceivePayment
End Class
