''' <summary>Cash received from a party: Cash debited, the party credited ("Receipt").</summary>
Public Class CashReceive

    Private Sub CashReceive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only ledgers in the Sundry Debtors group are offered as the paying party.
            FillList(party, "select Lname from Ledger where gname='Sundry Debtors' order by Lname")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        ' Cash is passed as the debit and the party as the credit; a nonzero result clears just
        ' the amount.
        If PostVoucher(vdat.Text, "Cash", party.Text, amt.Text, "Receipt", remk.Text) <> 0 Then amt.Text = ""
    End Sub

    Private Sub cl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cl.Click
        Me.Close()
    End Sub
End Class
