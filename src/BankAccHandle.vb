''' <summary>
''' Adds a bank account (its BankMaster row and its ledger "Bank-&lt;bank&gt;-&lt;a/c no&gt;" in
''' "Cash &amp; Bank Balances", an asset) and removes one. The sale screen and the voucher screens
''' read the banks from BankMaster and post to BankMaster.Lname.
''' </summary>
Public Class BankAccHandle

    ''' <summary>
    ''' Refills the bank list with each ledger name and rebinds the grid to a fresh copy of
    ''' BankMaster; save and remove call it again afterwards, so both show the change.
    ''' </summary>
    Private Sub BankAccHandle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            FillList(lst, "select Lname from BankMaster order by BName")
            st = "select * from BankMaster order by BName"
            adp = New OleDbDataAdapter(st, cn)
            ds = New DataSet
            adp.Fill(ds, "cha")
            dg.DataSource = ds
            dg.DataMember = "cha"
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        If bname.Text.Trim = "" Or acno.Text.Trim = "" Then
            MsgBox(" Empty Field Data.")
            Exit Sub
        End If
        ' The ledger name joins bank and account number: bank "City" and a/c "4501" give
        ' "Bank-City-4501". The same string goes into BankMaster's Lname, which removal later
        ' matches.
        Dim ln As String = "Bank-" & bname.Text.Trim & "-" & acno.Text.Trim
        ' The ledger is made first, and a result of 0 ends the save before BankMaster is touched.
        ' The branch text goes where LedgerEntry passes the address, and the opening balance goes
        ' on the debit side.
        If NewLedger(ln, "Cash & Bank Balances", "Asset", "", branch.Text, sdat.Text, Val(ob.Text), 0) = 0 Then Exit Sub
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "select max(BId) from BankMaster"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            adp.Fill(ds1, "cha")
            st = "insert into BankMaster values(?,?,?,?,?,?,?)"
            cmd = New OleDbCommand(st, cn)
            ' The values are bound by position, so their order must follow BankMaster's columns.
            ' The new id is the highest BId plus one: with 7 the row gets 8, and on an empty table
            ' the Null maximum reads as 0 through Val, so the first id is 1.
            For Each v In New Object() {Val(ds1.Tables("cha").Rows(0).Item(0).ToString) + 1, ln, branch.Text, bname.Text.Trim, ifsc.Text, acno.Text.Trim, actype.Text}
                cmd.Parameters.AddWithValue("?", v)
            Next
            cmd.ExecuteNonQuery()
            MsgBox(" Successfully Saved.")
        Catch ex As Exception
            MsgBox("Improper Data. " & Environment.NewLine & ex.ToString)
        Finally
            cn.Close()
        End Try
        BankAccHandle_Load(sender, e)
    End Sub

    Private Sub remov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remov.Click
        Try
            st = "select * from BankMaster where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", lst.Text)
            ds1 = New DataSet
            ' Only a name found in BankMaster can be removed; anything else typed into the list
            ' stops here.
            If adp.Fill(ds1, "cha") = 0 Then
                MsgBox(lst.Text & " Invalid Bank A/c.")
                Exit Sub
            End If
            If MessageBox.Show(" Confirm Delete Bank A/c? Its ledger will be deleted permanently.", "Delete", MessageBoxButtons.YesNo, _
              MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                Exit Sub
            End If
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "delete from BankMaster where Lname=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", lst.Text)
            cmd.ExecuteNonQuery()
            ' The ledger is looked up by the same name. A result of 0 means none was found, and
            ' then only the BankMaster row is removed.
            Dim lid As Integer = LedgerNo(lst.Text)
            If lid <> 0 Then DropLedger(lid)
            MsgBox(" Successfully Removed.")
            lst.Text = ""
        Catch ex As Exception
            MsgBox("Improper Data. " & Environment.NewLine & ex.ToString)
        Finally
            cn.Close()
        End Try
        BankAccHandle_Load(sender, e)
    End Sub
End Class
