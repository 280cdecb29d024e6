''' <summary>
''' Payment to a ledger of the group in lnagrp: the ledger debited, Cash (rd11) or the bank
''' (rd22) credited ("Payment"); rd33, which the party payment hides, takes cash in from the
''' ledger instead (Cash debited, the ledger credited, "Receipt"). ReceivePayment is this screen
''' for expense ledgers.
''' </summary>
Public Class PayToParty

    ''' <summary>
    ''' MainMenu calls this before Show and Show runs it again. It refills only the bank list,
    ''' keeping the bank already chosen, and leaves what the menu has put in lna and lnagrp.
    ''' </summary>
    Public Sub CommonExp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim t As String = bank.Text
            FillList(bank, "select Lname from BankMaster order by BName")
            bank.Text = t
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub lna_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles lna.DropDown
        Dim t As String = lna.Text
        FillList(lna, "select Lname from Ledger where gname=? order by Lname", lnagrp.Text)
        lna.Text = t
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        Dim v As Long
        If rd33.Checked Then
            v = PostVoucher(vdat.Text, "Cash", lna.Text, amt.Text, "Receipt", remk.Text)
        ElseIf rd22.Checked Then
            v = PostVoucher(vdat.Text, lna.Text, bank.Text, amt.Text, "Payment", remk.Text)
        Else
            v = PostVoucher(vdat.Text, lna.Text, "Cash", amt.Text, "Payment", remk.Text)
        End If
        If v <> 0 Then amt.Text = ""
    End Sub

    Private Sub cl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cl.Click
        Me.Close()
    End Sub
End Class
