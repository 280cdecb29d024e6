''' <summary>
''' Ledger master: makes a ledger (its Ledger row and its table L&lt;Lid&gt;), changes it, removes
''' it, and shows its entries for a period with the opening and closing balance. rAs makes the
''' opening balance a debit (an asset), rLi a credit.
''' </summary>
Public Class LedgerEntry

    Private Sub LedgerEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The sale screen names the ledger before the form is shown, so the typed name is kept.
        Dim t As String = leg.Text
        FillList(leg, "select Lname from Ledger order by Lname")
        leg.Text = t
    End Sub

    ''' <summary>
    ''' Copies the chosen ledger's Ledger row into the fields: column 3 is the group, 5 the phone, 6
    ''' the address and 7 the start date.
    ''' </summary>
    Private Sub leg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles leg.SelectedIndexChanged
        Try
            st = "select * from Ledger where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", leg.Text)
            ds1 = New DataSet
            ' A name with no row leaves every field as it was.
            If adp.Fill(ds1, "cha") = 0 Then Exit Sub
            Dim row As DataRow = ds1.Tables("cha").Rows(0)
            grp.Text = row.Item(3).ToString
            ph.Text = row.Item(5).ToString
            addr.Text = row.Item(6).ToString
            ' A start date that does not read as a date leaves the picker unchanged.
            If IsDate(row.Item(7).ToString) Then sdat.Value = CDate(row.Item(7).ToString)
            ' The nature picks the side: an asset shows its opening debit from column 8, anything
            ' else its opening credit from column 9.
            If row.Item(4).ToString = "Asset" Then
                rAs.Checked = True
                ob.Text = Val(row.Item(8).ToString)
            Else
                rLi.Checked = True
                ob.Text = Val(row.Item(9).ToString)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save.Click
        ' The one opening figure goes to the side the radio picks: with rLi and 500, the ledger
        ' gets debit 0 and credit 500.
        Dim lid As Integer = NewLedger(leg.Text, grp.Text, If(rAs.Checked, "Asset", "Liability"), ph.Text, addr.Text, sdat.Text, _
                                       If(rAs.Checked, Val(ob.Text), 0), If(rAs.Checked, 0, Val(ob.Text)))
        ' A result of 0 means no ledger was made, so the success message and the list refresh are
        ' skipped.
        If lid = 0 Then Exit Sub
        MsgBox(" Successfully Saved.")
        ' Reloading refreshes the list with the new name while keeping the typed text.
        LedgerEntry_Load(sender, e)
    End Sub

    Private Sub updat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updat.Click
        ' A result of 0 from LedgerNo means no ledger has that name.
        Dim lid As Integer = LedgerNo(leg.Text.Trim)
        If lid = 0 Then
            MsgBox(leg.Text & " Invalid Ledger. Create New Ledger.")
            Exit Sub
        End If
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' The name itself is not changed: Lid picks the row, and the values are bound by
            ' position in the order of the question marks.
            st = "update Ledger set gname=?,Nature=?,Phone=?,Address=?,StartDate=?,OBDebit=?,OBCredit=? where Lid=?"
            cmd = New OleDbCommand(st, cn)
            For Each v In New Object() {grp.Text, If(rAs.Checked, "Asset", "Liability"), ph.Text, addr.Text, sdat.Text, _
                                        If(rAs.Checked, Val(ob.Text), 0), If(rAs.Checked, 0, Val(ob.Text)), lid}
                cmd.Parameters.AddWithValue("?", v)
            Next
            cmd.ExecuteNonQuery()
            MsgBox(" Successfully Updated.")
        Catch ex As Exception
            ' Any failure of the update shows this short message without the exception's detail.
            MsgBox("Wrond Data Input.")
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub remov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remov.Click
        Dim lid As Integer = LedgerNo(leg.Text.Trim)
        If lid = 0 Then
            MsgBox(leg.Text & " Invalid Ledger. Create New Ledger.")
            Exit Sub
        End If
        If MessageBox.Show(" Confirm Delete Ledger? Its entries will be deleted permanently.", "Delete", MessageBoxButtons.YesNo, _
          MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then
            Exit Sub
        End If
        Try
            ' DropLedger gets the id only after the user confirms, and the list is then reloaded
            ' with an empty name.
            DropLedger(lid)
            MsgBox(" Successfully Removed.")
            leg.Text = ""
            LedgerEntry_Load(sender, e)
        Catch ex As Exception
            MsgBox("Improper Data. " & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The opening balance is the ledger's opening figures plus its entries from its start date up
    ''' to the day before dp1 (as SaleOthers' party-wise balance counts it); the closing balance adds
    ''' the period's entries. A debit balance is shown with Dr, a credit balance with Cr.
    ''' </summary>
    Private Sub showB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showB.Click
        Dim lid As Integer = LedgerNo(leg.Text.Trim)
        If lid = 0 Then
            MsgBox(leg.Text & " Invalid Ledger. Create New Ledger.")
            Exit Sub
        End If
        Try
            st = "select * from Ledger where Lid=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", lid)
            ds1 = New DataSet
            adp.Fill(ds1, "cha")
            ' The opening figures become one signed number, debit minus credit, so a credit
            ' balance is negative.
            Dim bal As Double = Val(ds1.Tables("cha").Rows(0).Item(8).ToString) - Val(ds1.Tables("cha").Rows(0).Item(9).ToString)

            ' Only entries dated from the ledger's start date (column 7) up to the day before dp1
            ' count toward the opening balance.
            st = "select * from L" & lid & " where cdate(vDate)< cdate(?) and cdate(vDate)>= cdate(?)"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", dp1.Text)
            adp.SelectCommand.Parameters.AddWithValue("?", ds1.Tables("cha").Rows(0).Item(7).ToString)
            ds2 = New DataSet
            r = adp.Fill(ds2, "cha")
            For i = 0 To r - 1
                bal = bal + Val(ds2.Tables("cha").Rows(i).Item(5).ToString) - Val(ds2.Tables("cha").Rows(i).Item(6).ToString)
            Next
            obal.Text = DrCr(bal)

            ' The columns are named so that Debit and Credit sit at positions 5 and 6, which the
            ' sum below reads.
            st = "select vNo,vDate,DrCr,Particular,vType,Debit,Credit,Remark from L" & lid & " where cdate(vDate) between cdate(?) and cdate(?) order by cdate(vDate),vNo"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", dp1.Text)
            adp.SelectCommand.Parameters.AddWithValue("?", dp2.Text)
            ds3 = New DataSet
            r = adp.Fill(ds3, "cha")
            For i = 0 To r - 1
                ' Example: an opening credit of 300 gives -300, and a period debit of 100 makes it
                ' -200, shown as "200.00 Cr".
                bal = bal + Val(ds3.Tables("cha").Rows(i).Item(5).ToString) - Val(ds3.Tables("cha").Rows(i).Item(6).ToString)
            Next
            dg.DataSource = ds3
            dg.DataMember = "cha"
            cbal.Text = DrCr(bal)
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Function DrCr(ByVal bal As Double) As String
        ' The sign picks the suffix and the absolute value is shown, so zero counts as a debit:
        ' "0.00 Dr".
        Return Format(Math.Abs(bal), "0.00") & If(bal < 0, " Cr", " Dr")
    End Function
End Class
