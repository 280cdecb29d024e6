''' <summary>
''' The Cash ledger for a period: the bank book's screen, on the ledger "Cash".
''' </summary>
Public Class CashBook

    Private Sub CashBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bnk.Text = "Cash"
    End Sub
End Class
