''' <summary>
''' Two menu entries. rd11: cash deposited, the bank debited and Cash credited ("Contra"); the
''' menu hides rd22 and PanelBankFrom. rd22: a party's RTGS/ NEFT/ cheque received, the bank
''' debited and the party credited ("Receipt Journal"); the menu hides rd11.
''' </summary>
Public Class BankDeposit

    Private Sub BankDeposit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            FillList(toBank, "select Lname from BankMaster order by BName")
            FillList(party, "select Lname from Ledger where gname='Sundry Debtors' order by Lname")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        Dim v As Long
        If rd22.Checked Then
            v = PostVoucher(vdat.Text, toBank.Text, party.Text, amt.Text, "Receipt Journal", remk.Text)
        Else
            v = PostVoucher(vdat.Text, toBank.Text, "Cash", amt.Text, "Contra", remk.Text)
        End If
        If v <> 0 Then amt.Text = ""
    End Sub

    Private Sub cl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cl.Click
        Me.Close()
    End Sub
End Class
