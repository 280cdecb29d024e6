''' <summary>
''' A bank's ledger for a period: its entries in date order, the opening balance, the totals and
''' the closing balance.
''' </summary>
Public Class BankBook

    Private Sub BankBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Column 1 of BankMaster is the bank's ledger, whose table holds the book.
            st = "select * from BankMaster order by Lname"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            ' r holds the number of banks read and bounds the loop below.
            r = adp.Fill(ds1, "cha")
            bnk.Items.Clear()
            For i = 0 To r - 1
                bnk.Items.Add(ds1.Tables("cha").Rows(i).Item(1).ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub

    Private Sub view_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles view.Click
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "select * from Ledger where Lname=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", bnk.Text)
            ds1 = New DataSet
            ' The book needs the ledger's Ledger row; a name with none stops here, before any
            ' balance is shown.
            If adp.Fill(ds1, "cha") = 0 Then
                MsgBox(bnk.Text & " Invalid Ledger. Create New Ledger.")
                Exit Sub
            End If
            ' Column 0 is the ledger id, which names its entries table L<id>; columns 8 and 9 hold
            ' the opening debit and credit.
            Dim lid As String = ds1.Tables("cha").Rows(0).Item(0).ToString
            ' Opening balance: the ledger's opening debit less its opening credit, then every
            ' entry before the first day of the period.
            Dim bal As Double = Val(ds1.Tables("cha").Rows(0).Item(8).ToString) - Val(ds1.Tables("cha").Rows(0).Item(9).ToString)
            ' Every earlier entry counts here, with no lower bound at the ledger's start date.
            ' Column 5 of each entry is its debit and column 6 its credit.
            st = "select * from L" & lid & " where cdate(vDate)<cdate(?)"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", dp1.Text)
            Dim dsb As New DataSet
            r = adp.Fill(dsb, "cha")
            For i = 0 To r - 1
                bal = bal + Val(dsb.Tables("cha").Rows(i).Item(5).ToString) - Val(dsb.Tables("cha").Rows(i).Item(6).ToString)
            Next
            ob.Text = Format(bal, "0.00")

            ' Between includes both end dates, and ordering by date and then voucher number gives
            ' the order the grid shows.
            st = "select * from L" & lid & " where cdate(vDate) between cdate(?) and cdate(?) order by cdate(vDate),vNo"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", dp1.Text)
            adp.SelectCommand.Parameters.AddWithValue("?", dp2.Text)
            dsDepo = New DataSet
            r = adp.Fill(dsDepo, "cha")
            dg1.DataSource = dsDepo
            dg1.DataMember = "cha"
            Dim dt, ct As Double
            For i = 0 To r - 1
                dt = dt + Val(dsDepo.Tables("cha").Rows(i).Item(5).ToString)
                ct = ct + Val(dsDepo.Tables("cha").Rows(i).Item(6).ToString)
            Next
            tdr.Text = Format(dt, "0.00")
            tcr.Text = Format(ct, "0.00")
            ' Example: an opening debit of 1000 plus earlier entries of 500 debit and 200 credit
            ' give an opening balance of 1300. Period debits of 400 and credits of 100 then give a
            ' closing balance of 1600. A credit balance shows with a minus sign.
            cb.Text = Format(bal + dt - ct, "0.00")
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
End Class
