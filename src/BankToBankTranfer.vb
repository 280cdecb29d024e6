''' <summary>Self transfer: the receiving bank's ledger debited, the sending bank's credited ("Contra").</summary>
Public Class BankToBankTranfer

    Private Sub BankToBankTranfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Both lists come from the same query, so any bank may be picked on either side.
            FillList(frBank, "select Lname from BankMaster order by BName")
            FillList(toBank, "select Lname from BankMaster order by BName")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        ' The receiving bank is debited and the sending bank credited. A nonzero result clears
        ' only the amount, keeping the date, banks and remark for the next entry.
        If PostVoucher(vdat.Text, toBank.Text, frBank.Text, amt.Text, "Contra", remk.Text) <> 0 Then amt.Text = ""
    End Sub

    Private Sub cl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cl.Click
        Me.Close()
    End Sub
End Class
