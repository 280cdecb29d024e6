''' <summary>Debit-credit entry: one ledger debited, another credited ("Journal").</summary>
Public Class DebitCredit

    Private Sub DebitCredit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Both lists offer every ledger of any group, so either side may be any ledger.
            FillList(drL, "select Lname from Ledger order by Lname")
            FillList(crL, "select Lname from Ledger order by Lname")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        ' The debit ledger is passed before the credit ledger; a nonzero result clears only the
        ' amount.
        If PostVoucher(vdat.Text, drL.Text, crL.Text, amt.Text, "Journal", remk.Text) <> 0 Then amt.Text = ""
    End Sub

    Private Sub cl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cl.Click
        Me.Close()
    End Sub
End Class
