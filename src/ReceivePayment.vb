''' <summary>
''' Expenses (MainMenu "Expenses"): the payment screen, PayToParty, opened on the expense group.
''' </summary>
Public Class ReceivePayment
End Class
