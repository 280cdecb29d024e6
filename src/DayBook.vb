''' <summary>
''' Builds a day-book report for a date range and then opens it. The print handler empties the
''' LedgerPrint work table and copies qualifying entries into it from each account's own L-numbered
''' table. It then rewrites that table in passes: rice and husk sale entries and rice purchase
''' entries are replaced by one line per invoice item plus their extra charges, salary entries get
''' the employee name put in front, and rows with no amount are dropped. Each pass reads LedgerPrint
''' as the pass before left it, so their order matters. The connection, command and query variables
''' are not declared in this class, and the final query text is left in stPrint before the report
''' form is shown.
''' </summary>
Public Class DayBook

    Private Sub Button9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button9.Click
        Me.Close()

    End Sub

    Private Sub print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles print.Click
        Try
            ' The shared connection is opened only when it is closed. The Finally at the end
            ' closes it whether the build succeeds or fails.
            If cn.State = ConnectionState.Closed Then cn.Open()
            ' LedgerPrint is a scratch table rebuilt on every print, so anything left from an
            ' earlier run is cleared first.
            st = "delete from LedgerPrint"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()

            ' Every ledger except CMRPADDY is visited. Item 0 is used as the account number that
            ' names the ledger's own table, and item 1 as its display name.
            st = "select * from Ledger where Lname not in('CMRPADDY') order by LName"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            For i = 0 To r - 1
                ' The text is converted to Integer here, outside the per-ledger Try, so a
                ' non-numeric value goes to the outer handler and stops the whole print.
                Dim acno As Integer = ds1.Tables("cha").Rows(i).Item(0).ToString
                Dim acname As String = ds1.Tables("cha").Rows(i).Item(1).ToString
                Dim slcode As String = ds1.Tables("cha").Rows(i).Item(2).ToString
                Dim gno As String = ds1.Tables("cha").Rows(i).Item(3).ToString
                Dim ds As New DataSet
                Dim arj As Integer
                Dim vdate As String, aname As String, type As String, Debit As String, credit As String, vno As String
                Try
                    ' Each account keeps its entries in a table named L followed by its number, so
                    ' account 15 reads L15. vDate is compared through cdate on both sides, for the
                    ' range test and for the ordering.
                    st = "SELECT * from L" & acno & " where cdate(vDate) between cdate(?) and cdate(?)  order by cdate(vDate)"
                    adp = New OleDb.OleDbDataAdapter(st, cn)
                    ' OleDb matches ? markers by position, not by name, so the from date must be
                    ' added before the to date.
                    adp.SelectCommand.Parameters.AddWithValue("?", dp1.Text)
                    adp.SelectCommand.Parameters.AddWithValue("?", dp2.Text)
                    arj = adp.Fill(ds, "cha")
                    ' An account with no entries in the range jumps straight to the next ledger.
                    If arj = 0 Then GoTo lk3
                    For k = 0 To arj - 1

                        vno = ds.Tables("cha").Rows(k).Item(0).ToString
                        vdate = ds.Tables("cha").Rows(k).Item(1).ToString
                        aname = acname
                        type = ds.Tables("cha").Rows(k).Item(4).ToString
                        Debit = ds.Tables("cha").Rows(k).Item(5).ToString
                        credit = ds.Tables("cha").Rows(k).Item(6).ToString
                        ' Receipt, sale, purchase and payment entries are left out whatever their
                        ' amounts. The lowercased type must equal the whole word, in any case. An
                        ' entry goes in as a debit when its credit reads as zero: Journal with
                        ' Debit 500 and an empty credit gives Debit 500, Credit 0, since Val reads
                        ' empty or non-numeric text as 0.
                        If (type.ToLower <> "receipt" And type.ToLower <> "sale" And type.ToLower <> "purchase" And type.ToLower <> "payment") And Val(credit) = 0 Then
                            ' vno is placed in the SQL text directly. The four ? values follow in
                            ' column order: vDate, Lname, vType, Debit.
                            st = "insert into LedgerPrint(vNo,vDate,Lname,vType,Debit,Credit) values(" & vno & ",?,?,?,?,0)"
                            cmd = New OleDb.OleDbCommand(st, cn)
                            cmd.Parameters.AddWithValue("?", vdate)
                            cmd.Parameters.AddWithValue("?", aname)
                            cmd.Parameters.AddWithValue("?", type)
                            cmd.Parameters.AddWithValue("?", Val(Debit))
                            cmd.ExecuteNonQuery()
                        ElseIf (type.ToLower <> "receipt" And type.ToLower <> "sale" And type.ToLower <> "purchase" And type.ToLower <> "payment") And Val(Debit) = 0 Then
                            st = "insert into LedgerPrint(vNo,vDate,Lname,vType,Debit,Credit) values(" & vno & ",?,?,?,0,?)"
                            cmd = New OleDb.OleDbCommand(st, cn)
                            cmd.Parameters.AddWithValue("?", vdate)
                            cmd.Parameters.AddWithValue("?", aname)
                            cmd.Parameters.AddWithValue("?", type)
                            cmd.Parameters.AddWithValue("?", Val(credit))
                            cmd.ExecuteNonQuery()
                        End If
                    Next

                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
' A failure inside one ledger ends only that ledger, with its message. Rows it already inserted stay.
lk3:
            Next
            '*************************************************************************Print rice Sale INV*******************************************************
            Try
                Dim ds As New DataSet
                Dim invno As String, invdate As String, commodity As String, invtype As String, descrip As String, netamt As String, lname As String, amt As String

                ' This pass works only on rows already copied whose ledger name holds RICE or HUSK
                ' and whose type holds Sale. The rows are read once into ds, so lines inserted
                ' below are not picked up again in this loop.
                st = "select vNo,vDate,Lname,vType,Debit,Credit from LedgerPrint where (Lname like '%RICE%' or Lname like '%HUSK%') and vType like '%Sale%'"
                adp = New OleDb.OleDbDataAdapter(st, cn)
                Dim arj As Integer = adp.Fill(ds, "INV")
                For i = 0 To arj - 1
                    ' Val turns text such as 0012 into 12, and invno keeps that number as text so
                    ' it can be joined into the later queries.
                    invno = Val(ds.Tables("INV").Rows(i).Item(0).ToString)
                    invdate = ds.Tables("INV").Rows(i).Item(1).ToString
                    commodity = ds.Tables("INV").Rows(i).Item(2).ToString
                    invtype = ds.Tables("INV").Rows(i).Item(3).ToString
                    descrip = ds.Tables("INV").Rows(i).Item(4).ToString
                    netamt = ds.Tables("INV").Rows(i).Item(5).ToString


                    Dim ds2 As New DataSet
                    Dim arrf2 As Integer
                    ' The column positions used below rely on ii.* giving exactly 14 columns (0 to
                    ' 13). Vehicle is then at 14, and the three charge name/amount pairs are at 15
                    ' to 20. Adding a column to SaleItem shifts them all.
                    st = "select ii.*,mm.Vehicle,OtherCharge,OtherChargeAmt,OtherCharge2,OtherChargeAmt2,OtherCharge3,OtherChargeAmt3 from SaleMaster mm,SaleItem ii  where mm.Challan=ii.Challan and vNo=" & invno & " and Commodity=?"
                    adp = New OleDb.OleDbDataAdapter(st, cn)
                    ' Items are found only when their Commodity equals the ledger name exactly.
                    adp.SelectCommand.Parameters.AddWithValue("?", commodity)
                    arrf2 = adp.Fill(ds2, "INV")
                    ' With no matching items the summary row stays as it is. Otherwise it is
                    ' removed and replaced by item lines.
                    If arrf2 <> 0 Then
                        ' The delete keys on ledger name and voucher number, so every summary row
                        ' of that commodity on that voucher goes at once.
                        st = "delete from LedgerPrint where Lname=? and vNo=" & invno
                        cmd = New OleDb.OleDbCommand(st, cn)
                        cmd.Parameters.AddWithValue("?", commodity)
                        cmd.ExecuteNonQuery()
                        For p = 0 To arrf2 - 1
                            Dim invRef As String = ", S.Inv=" & ds2.Tables("INV").Rows(p).Item(0).ToString
                            Dim qty As String = ds2.Tables("INV").Rows(p).Item(4).ToString
                            Dim rate As String = ds2.Tables("INV").Rows(p).Item(5).ToString
                            Dim tcharge As String = ds2.Tables("INV").Rows(p).Item(11).ToString
                            Dim tcharge2 As String = ds2.Tables("INV").Rows(p).Item(12).ToString
                            Dim vehicleno As String = ds2.Tables("INV").Rows(p).Item(14).ToString
                            ' Example: commodity RICE, item 12 A, vehicle V1, item 0 7, qty 50 and
                            ' rate 2000 give "RICE,A, V1, S.Inv=7, 50qtl. X 2000". This text is
                            ' stored in the Lname column, so the report shows it in place of the
                            ' ledger name.
                            descrip = commodity & "," & tcharge2 & ", " & vehicleno & invRef & ", " & qty & "qtl. X " & rate
                            ' Each item line carries its own item 11 as the credit, not the
                            ' summary amount.
                            netamt = tcharge
                            st = "insert into LedgerPrint(vNo,vDate,Lname,vType,Debit,Credit) values(" & invno & ",?,?,?,0,?)"
                            cmd = New OleDb.OleDbCommand(st, cn)
                            cmd.Parameters.AddWithValue("?", invdate)
                            cmd.Parameters.AddWithValue("?", descrip)
                            cmd.Parameters.AddWithValue("?", invtype)
                            cmd.Parameters.AddWithValue("?", Val(netamt))
                            cmd.ExecuteNonQuery()
                        Next
                        ' The three extra charges are read from the first joined row only, so each
                        ' appears once per invoice however many items it has.
                        lname = ds2.Tables("INV").Rows(0).Item(15).ToString & ""
                        amt = ds2.Tables("INV").Rows(0).Item(16).ToString & ""
                        ' A charge is listed only when its amount reads as non-zero, and its name
                        ' becomes the line text.
                        If Val(amt) <> 0 Then
                            descrip = lname
                            netamt = amt
                            Try
                                ' The amount goes into the SQL text as written, not as a
                                ' parameter. Any error on this insert is swallowed by the empty
                                ' Catch, so only that one charge line is left out and the rest go
                                ' on.
                                st = "insert into LedgerPrint(vNo,vDate,Lname,vType,Debit,Credit) values(" & invno & ",?,?,?,0," & netamt & ")"
                                cmd = New OleDb.OleDbCommand(st, cn)
                                cmd.Parameters.AddWithValue("?", invdate)
                                cmd.Parameters.AddWithValue("?", descrip)
                                cmd.Parameters.AddWithValue("?", invtype)
                                cmd.ExecuteNonQuery()
                            Catch ex As Exception

                            End Try
                        End If
                        lname = ds2.Tables("INV").Rows(0).Item(17).ToString & ""
                        amt = ds2.Tables("INV").Rows(0).Item(18).ToString & ""
                        If Val(amt) <> 0 Then
                            descrip = lname
                            netamt = amt
                            Try
                                st = "insert into LedgerPrint(vNo,vDate,Lname,vType,Debit,Credit) values(" & invno & ",?,?,?,0," & netamt & ")"
                                cmd = New OleDb.OleDbCommand(st, cn)
                                cmd.Parameters.AddWithValue("?", invdate)
                                cmd.Parameters.AddWithValue("?", descrip)
                                cmd.Parameters.AddWithValue("?", invtype)
                                cmd.ExecuteNonQuery()
                            Catch ex As Exception

                            End Try

                        End If
                        lname = ds2.Tables("INV").Rows(0).Item(19).ToString & ""
                        amt = ds2.Tables("INV").Rows(0).Item(20).ToString & ""
                        If Val(amt) <> 0 Then
                            descrip = lname
                            netamt = amt
                            Try
                                st = "insert into LedgerPrint(vNo,vDate,Lname,vType,Debit,Credit) values(" & invno & ",?,?,?,0," & netamt & ")"
                                cmd = New OleDb.OleDbCommand(st, cn)
                                cmd.Parameters.AddWithValue("?", invdate)
                                cmd.Parameters.AddWithValue("?", descrip)
                                cmd.Parameters.AddWithValue("?", invtype)
                                cmd.ExecuteNonQuery()
                            Catch ex As Exception

                            End Try

                        End If


                    End If
                Next
            Catch ex As Exception
                ' A failure anywhere in the sale pass ends that pass with a message, and the
                ' purchase pass still runs.
                MsgBox(ex.ToString)
            End Try
            '*************************************************************************Print rice Purchase INV*******************************************************
            Try
                Dim ds As New DataSet
                Dim invno As String, invdate As String, commodity As String, invtype As String, descrip As String, netamt As String, lname As String, amt As String

                ' These are the same steps as the sale pass, for rice purchases only, with no HUSK
                ' match. Amounts go on the debit side.
                st = "select vNo,vDate,Lname,vType,Debit,Credit from LedgerPrint where (Lname like '%RICE%' ) and vType like '%Purchase%'"
                adp = New OleDb.OleDbDataAdapter(st, cn)
                Dim arj As Integer = adp.Fill(ds, "INV")
                For i = 0 To arj - 1
                    invno = Val(ds.Tables("INV").Rows(i).Item(0).ToString)
                    invdate = ds.Tables("INV").Rows(i).Item(1).ToString
                    commodity = ds.Tables("INV").Rows(i).Item(2).ToString
                    invtype = ds.Tables("INV").Rows(i).Item(3).ToString
                    descrip = ds.Tables("INV").Rows(i).Item(4).ToString
                    netamt = ds.Tables("INV").Rows(i).Item(5).ToString


                    Dim ds2 As New DataSet
                    Dim arrf2 As Integer
                    ' Here the vehicle is read at column 13 and the three charge pairs at 14 to
                    ' 19, one position earlier than in the sale query. Item 12 still supplies the
                    ' second part of the description.
                    st = "select ii.*,mm.Vehicle,OtherCharge,OtherChargeAmt,OtherCharge2,OtherChargeAmt2,OtherCharge3,OtherChargeAmt3 from PurchaseRiceMaster mm,PurchaseRiceItem ii  where mm.Challan=ii.Challan and vNo=" & invno & " and Commodity=?"
                    adp = New OleDb.OleDbDataAdapter(st, cn)
                    adp.SelectCommand.Parameters.AddWithValue("?", commodity)
                    arrf2 = adp.Fill(ds2, "INV")
                    If arrf2 <> 0 Then
                        st = "delete from LedgerPrint where Lname=? and vNo=" & invno
                        cmd = New OleDb.OleDbCommand(st, cn)
                        cmd.Parameters.AddWithValue("?", commodity)
                        cmd.ExecuteNonQuery()

                        For p = 0 To arrf2 - 1
                            Dim invRef As String = ", P.Inv=" & ds2.Tables("INV").Rows(p).Item(0).ToString
                            Dim qty As String = ds2.Tables("INV").Rows(p).Item(4).ToString
                            Dim rate As String = ds2.Tables("INV").Rows(p).Item(5).ToString
                            Dim tcharge As String = ds2.Tables("INV").Rows(p).Item(11).ToString
                            Dim tcharge2 As String = ds2.Tables("INV").Rows(p).Item(12).ToString
                            Dim vehicleno As String = ds2.Tables("INV").Rows(p).Item(13).ToString
                            ' Example: RICE, A, V1, item 0 7, qty 50 and rate 2000 give "RICE,A,
                            ' V1, P.Inv=7, 50qtl. X 2000", with item 11 as the debit.
                            descrip = commodity & "," & tcharge2 & ", " & vehicleno & invRef & ", " & qty & "qtl. X " & rate
                            netamt = tcharge
                            st = "insert into LedgerPrint(vNo,vDate,Lname,vType,Debit,Credit) values(" & invno & ",?,?,?,?,0)"
                            cmd = New OleDb.OleDbCommand(st, cn)
                            cmd.Parameters.AddWithValue("?", invdate)
                            cmd.Parameters.AddWithValue("?", descrip)
                            cmd.Parameters.AddWithValue("?", invtype)
                            cmd.Parameters.AddWithValue("?", Val(netamt))
                            cmd.ExecuteNonQuery()
                        Next
                        lname = ds2.Tables("INV").Rows(0).Item(14).ToString & ""
                        amt = ds2.Tables("INV").Rows(0).Item(15).ToString & ""
                        If Val(amt) <> 0 Then
                            descrip = lname
                            netamt = amt
                            Try
                                ' Purchase charges are stored as debits, mirroring the credit
                                ' charges of the sale pass. A failed insert again drops only that
                                ' line.
                                st = "insert into LedgerPrint(vNo,vDate,Lname,vType,Debit,Credit) values(" & invno & ",?,?,?," & netamt & ",0)"
                                cmd = New OleDb.OleDbCommand(st, cn)
                                cmd.Parameters.AddWithValue("?", invdate)
                                cmd.Parameters.AddWithValue("?", descrip)
                                cmd.Parameters.AddWithValue("?", invtype)
                                cmd.ExecuteNonQuery()
                            Catch ex As Exception

                            End Try
                        End If
                        lname = ds2.Tables("INV").Rows(0).Item(16).ToString & ""
                        amt = ds2.Tables("INV").Rows(0).Item(17).ToString & ""
                        If Val(amt) <> 0 Then
                            descrip = lname
                            netamt = amt
                            Try
                                st = "insert into LedgerPrint(vNo,vDate,Lname,vType,Debit,Credit) values(" & invno & ",?,?,?," & netamt & ",0)"
                                cmd = New OleDb.OleDbCommand(st, cn)
                                cmd.Parameters.AddWithValue("?", invdate)
                                cmd.Parameters.AddWithValue("?", descrip)
                                cmd.Parameters.AddWithValue("?", invtype)
                                cmd.ExecuteNonQuery()
                            Catch ex As Exception

                            End Try
                        End If
                        lname = ds2.Tables("INV").Rows(0).Item(18).ToString & ""
                        amt = ds2.Tables("INV").Rows(0).Item(19).ToString & ""
                        If Val(amt) <> 0 Then
                            descrip = lname
                            netamt = amt
                            Try
                                st = "insert into LedgerPrint(vNo,vDate,Lname,vType,Debit,Credit) values(" & invno & ",?,?,?," & netamt & ",0)"
                                cmd = New OleDb.OleDbCommand(st, cn)
                                cmd.Parameters.AddWithValue("?", invdate)
                                cmd.Parameters.AddWithValue("?", descrip)
                                cmd.Parameters.AddWithValue("?", invtype)
                                cmd.ExecuteNonQuery()
                            Catch ex As Exception

                            End Try
                        End If

                    End If
                Next
            Catch ex As Exception
                ' A failure in the purchase pass ends it with a message, and the salary pass still
                ' runs.
                MsgBox(ex.ToString)
            End Try
            '************************************************************Salary, Bonus, Wages & Advance**************************************************************
            Try
                Dim ds As New DataSet
                Dim vno As String
                ' The name must match exactly, so only rows still carrying this ledger name are
                ' read.
                st = "select * from LedgerPrint where Lname='Salary, Wages, Bonus & Advance'"
                adp = New OleDb.OleDbDataAdapter(st, cn)
                Dim arj As Integer = adp.Fill(ds, "INV")
                For i = 0 To arj - 1
                    vno = Val(ds.Tables("INV").Rows(i).Item(0).ToString)
                    Dim ds2 As New DataSet
                    st = "select * from BonusSalaryItem where vNo=" & vno
                    adp = New OleDb.OleDbDataAdapter(st, cn)
                    Dim arj1 As Integer = adp.Fill(ds2, "INV")
                    ' A voucher with no salary items keeps the plain ledger name.
                    If arj1 = 0 Then Continue For
                    ' The employee name is taken from the first item row only.
                    Dim empname As String = ds2.Tables("INV").Rows(0).Item(4).ToString
                    ' Access joins text with &, so the name goes in front: employee E1 gives
                    ' "E1-Salary, Wages, Bonus & Advance". After the first update the row no
                    ' longer matches, so a second row for the same voucher finds nothing left and
                    ' the prefix is not added twice.
                    st = "update LedgerPrint set Lname=?&Lname where Lname='Salary, Wages, Bonus & Advance' and vNo=" & vno
                    cmd = New OleDb.OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", empname & "-")
                    cmd.ExecuteNonQuery()
                Next
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
            ' Every row gets the same period label. It is built from the start date only, even
            ' though the range runs to dp2.
            st = "update LedgerPrint set Period=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", "For the Day of " & dp1.Text)
            cmd.ExecuteNonQuery()
            ' Rows with both amounts zero are removed only now, after all the passes, including
            ' entries that were copied with both sides empty.
            st = "delete from LedgerPrint where Debit=0 and Credit=0"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            ' Ordering by converted date and then voucher number keeps each invoice's item and
            ' charge lines together, since they share its date and number.
            st = "select * from LedgerPrint order by cdate(vDate),vno"
            ' stPrint and Type are set before the report form is created and shown.
            stPrint = st
            Type = "daybook"
            Dim s As New RepotPRINT
            s.Show()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            ' This runs after any message above, so the connection is closed on every path out of
            ' the handler.
            cn.Close()
        End Try
    End Sub
End Class
