''' <summary>Cash drawn from a bank: Cash debited, the bank's ledger credited ("Contra").</summary>
Public Class CashWithdrawl

    Private Sub CashWithdrawl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The list holds each bank's ledger name from BankMaster, which is the credit side of
            ' the entry.
            FillList(frBank, "select Lname from BankMaster order by BName")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        ' Cash is the debit ledger; only a nonzero result from PostVoucher clears the amount.
        If PostVoucher(vdat.Text, "Cash", frBank.Text, amt.Text, "Contra", remk.Text) <> 0 Then amt.Text = ""
    End Sub

    Private Sub cl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cl.Click
        Me.Close()
    End Sub
End Class
