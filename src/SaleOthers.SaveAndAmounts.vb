' Handles a sale memo form: it works out the memo's amounts and saves them through an OleDb
' connection. Picking a commodity fills in its unit, rate and tax rate. A chain of TextChanged,
' Leave and Click handlers then derives the quantity, amount, oil and FFA adjustments, tax and
' net, each step passing its result to the next through the form's text boxes. Saving runs in
' order: saveMaster inserts the SaleMaster row, updat can rewrite it, and finalS fills the
' remaining columns and posts the final amount to a ledger table named L plus the ledger id. Every
' query shares the class-level st, adp, ds1, r, cmd and cn fields, so each call overwrites the
' previous result.
Imports System.Data.OleDb
Imports System.Text
Partial Public Class SaleOthers
    Inherits System.Windows.Forms.Form


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim r As Int32
        ' A return of zero means no ledger id was found for the buyer's name; a valid ledger gets
        ' no further action here.
        r = LedgerId(cBuy.Text)
        If r = 0 Then
            MsgBox(cBuy.Text & " Invalid Ledger. Create New Ledger.")
        Else

        End If
    End Sub

    Private Sub creaSunCr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creaSunCr.Click
        ' Opens a ledger form already filled with the buyer's name and the Sundry Debtors group,
        ' with its update and remove buttons hidden so it can only create a new ledger.
        Dim l As New LedgerEntry
        l.rAs.Checked = True
        l.leg.Text = cBuy.Text
        l.grp.Text = "Sundry Debtors"
        l.updat.Visible = False
        l.remov.Visible = False
        l.Show()
    End Sub

    Private Sub rd11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd11.CheckedChanged

    End Sub

    Private Sub rd11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd11.Click
        ' A cash sale always posts against the fixed Cash ledger, so the ledger box is locked and
        ' both bank panels are hidden.
        lna.Text = "Cash"
        lna.Enabled = False
        lnagrp.Text = "Cash & Bank Balances"
        PanelBankto.Visible = False
        PanelBnk.Visible = False
    End Sub

    ''' <summary>
    ''' OleDb ignores parameter names and binds by position, so the values must come in the same
    ''' order as the ? marks in the command text.
    ''' </summary>
    Private Sub AddParams(ByVal c As OleDbCommand, ByVal ParamArray values() As Object)
        For Each v In values
            c.Parameters.AddWithValue("?", v)
        Next
    End Sub

    Private Sub comm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comm.Click
        ' Fills both commodity lists from one query, so comm and comm1 always offer the same items
        ' in alphabetical order.
        st = "select Commodity from Item  order by Commodity"
        adp = New OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        comm.Items.Clear()
        comm1.Items.Clear()
        For i = 0 To r - 1

            comm.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
            comm1.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)

        Next

    End Sub

    Private Sub comm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comm.SelectedIndexChanged
        Try
            st = "select * from Item where Commodity=?"
            adp = New OleDbDataAdapter(st, cn)
            AddParams(adp.SelectCommand, comm.Text)
            ds1 = New DataSet
            ' Column 1 of the Item row goes to the unit and column 2 to the rate; if several rows
            ' match, only the first is used.
            r = adp.Fill(ds1, "cha")
            If r <> 0 Then
                uni.Text = ds1.Tables("cha").Rows(0).Item(1).ToString
                rat.Text = ds1.Tables("cha").Rows(0).Item(2).ToString
                less.Text = "0"
            Else
                MsgBox("Invalid Commodity. Create New Commo..")
            End If
            ' A commodity whose name contains "bran", in any letter case, shows the bran panel and
            ' gets a tax rate of 5; every other commodity gets 0.
            If comm.Text.ToLower.Contains("bran") Then
                PanBran.Visible = True
                CGSTrat.Text = 5
            Else
                PanBran.Visible = False
                CGSTrat.Text = 0
            End If
        Catch ex As Exception
            ' Any exception in the lookup or the panel logic ends up in this one message, whatever
            ' the cause.
            MsgBox("Opening Balance not set.")
        End Try
    End Sub

    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim a As New Add_Item
        a.Show()
    End Sub

    Private Sub ckg_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckg.Leave
        Try
            ' The quantity is bag times ckg; a blank or non-numeric entry throws and leaves qt
            ' unchanged.
            qt.Text = bag.Text * ckg.Text
        Catch ex As Exception
            MsgBox("Wrond Data Input.")
        End Try
    End Sub

    Private Sub ckg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckg.TextChanged
    End Sub

    Private Sub dgSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgSum.Click
        ' Check how many cells are selected on the DataGridView control
        Dim selectedCellCount As Int32 = dg1.GetCellCount(DataGridViewElementStates.Selected)
        ' Check to show the values of cells which contain values
        If selectedCellCount > 0 Then
            ' Display the number of cells selected
            MessageBox.Show("No of cells selected=" & selectedCellCount)

            ' Use this method to check if all cells are selected
            If dg1.AreAllCellsSelected(True) = True Then
                ' When every cell is selected, only the count is shown and nothing is summed.
                MessageBox.Show("All cells are selected." & selectedCellCount, "Selected Cells")
            Else
                ' Each selected cell is turned into a number through "0 +"; an empty or
                ' non-numeric cell throws and the whole sum is abandoned with "Invalid Data.".
                Try
                    ' Use a simple StringBuilder to put the value together
                    Dim strBuild As StringBuilder = New StringBuilder
                    ' Perform some operations on selected cells
                    Dim sum As Double = 0

                    'Using For ...Next to loop through all the selected cells
                    For counter = 0 To selectedCellCount - 1

                        ' Capture the values of the selected cells
                        strBuild.Append("Item " & counter + 1 & " : " & _
                          dg1.SelectedCells(counter).Value.ToString)
                        ' Performing some operations
                        sum += 0 + dg1.SelectedCells(counter).Value.ToString
                        strBuild.Append(Environment.NewLine)
                    Next
                    ' The sum is rounded to five decimals by formatting it and reading the result
                    ' back into the Double.
                    sum = Format(sum, "0.00000")
                    strBuild.Append("Total:(" & selectedCellCount & ") = " & sum)

                    ' Show the values in their own window
                    Dim dg As New Sum_Display
                    dg.t1.Text = strBuild.ToString
                    dg.Text = "Selected Cells Values."
                    dg.Show()
                    dg.Show()
                Catch
                    MsgBox("Invalid Data.")
                End Try
            End If
        End If

    End Sub
    Function LedgerPresent(ByVal lna As String) As Int32
        ' The query filters on cBuy.Text, and a missing ledger also clears the address box.
        st = "select * from Ledger where Lname=?"
        adp = New OleDbDataAdapter(st, cn)
        AddParams(adp.SelectCommand, cBuy.Text)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        If r = 0 Then
            cAdd.Text = ""
            Return 0
        Else
            Return 1
        End If
    End Function
    Private Sub saveMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveMaster.Click
        If rd11.Checked = True Then
            lna.Text = "Cash"
        End If
        ' The memo date is packed as yyyymmdd digits and read as a Long, so a later date always
        ' compares as a larger number; two thresholds give either a warning or a warning followed
        ' by closing the application.
        Dim da As Date = cdat.Text
        Dim st1 As Long = (Format(da.Year, "0000") & Format(da.Month, "00") & Format(da.Day, "00"))
        If st1 >= 20260401 Then
            Dim d As New Developer
            d.mes.Text = "Software Has Been Expired. Renew Immediately."
            d.ShowDialog()
            Environment.Exit(0)
        ElseIf st1 >= 20260301 Then
            Dim d As New Developer
            d.mes.Text = "Software will be expired very soon permanently. Renew Immediately."
            d.ShowDialog()
        End If
        ' A memo needs one of the three payment choices and a buyer name; a name containing "<" is
        ' treated as empty.
        If rd11.Checked = False And rd22.Checked = False And rd33.Checked = False Then
            MsgBox(" Credit/Cash/Cheque Not Selected.")
            Exit Sub
        ElseIf cBuy.Text = "" Or cBuy.Text.Contains("<") Then
            MsgBox(" Empty Buyer Name.")
            Exit Sub
        End If
        Try
            Dim present As Int32 = LedgerPresent(cBuy.Text)
            If rd11.Checked = False And rd22.Checked = False Then
                If present = 0 Then
                    MsgBox("Buyer is New One. At first Create its Ledger.")
                    Exit Sub
                End If
                ' A credit sale goes to the buyer's own ledger (rd33_Click left lna blank).
                lna.Text = cBuy.Text.Trim
            End If
            If cNo.Text.Trim = "" Or cBuy.Text = "" Then
                MsgBox(" Empty Field Data.")
                Exit Sub
            End If
            ' VoucherSave runs before the master insert, so its work is already done even if the
            ' insert below fails.
            VoucherSave()
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' The eleven ? values fill the leading columns in table order; the remaining columns
            ' get fixed blanks and zeros until finalS updates them.
            st = "INSERT INTO SaleMaster VALUES(?,?,?,?,?,?,?,?,?,?,?,'',0,0,0,0,0,'',0,'',0)"
            cmd = New OleDbCommand(st, cn)
            AddParams(cmd, cNo.Text, cdat.Text, cBuy.Text.Trim, cAdd.Text.Trim, tno.Text.Trim, crem.Text, vno.Text, _
            OtherAmt1.Text, net.Text, OtherLess1.Text, lna.Text)
            cmd.ExecuteNonQuery()
            pur_gb1.Visible = True
            saveMaster.Visible = False
        Catch ex As Exception
            ' Any failure, not only a duplicate memo number, shows this message together with the
            ' exception text; the Finally block still closes the connection.
            MsgBox("Duplicate Memo." & ex.ToString)
        Finally
            cn.Close()
        End Try


    End Sub

    Private Sub updat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updat.Click
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' The connection is already open here, but Exit Sub still passes through Finally,
            ' which closes it.
            If cNo.Text.Trim = "" Or cBuy.Text = "" Then
                MsgBox(" Empty Field Data.")
                Exit Sub
            End If
            ' The memo row is updated in place, so a failing value leaves it as it was; the columns
            ' past the eleventh keep what finalS last wrote.
            st = "update SaleMaster set Challan_Date=?,Buyer=?,Address=?,Vehicle=?,Driver=?,vNo=?,OtherChargeAmt=?,NetAmount=?,OtherCharge=?,Ledger=? where Challan=?"

            cmd = New OleDbCommand(st, cn)
            ' NetAmount is written from fAmt here, while saveMaster stores net.
            AddParams(cmd, cdat.Text, cBuy.Text.Trim, cAdd.Text.Trim, tno.Text.Trim, crem.Text, vno.Text, _
            OtherAmt1.Text, fAmt.Text, OtherLess1.Text, lna.Text, cNo.Text)

            ' Zero affected rows means no SaleMaster row has this memo number.
            If cmd.ExecuteNonQuery() = 0 Then MsgBox(" Invalid Challan Code.") : Exit Sub
            pur_gb1.Visible = True
            MsgBox(" Successfully Commodity Updated.")
        Catch ex As Exception
            MsgBox("Wrond Data Input.")

        Finally
            cn.Close()
        End Try
    End Sub


    Private Sub finalS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles finalS.Click
        Dim ut As Int32 = 0
        ' finalAmt runs first so fAmt holds the current total before it is written as NetAmount
        ' and posted to the ledger.
        finalAmt()
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            st = "update SaleMaster set OtherChargeAmt=?,NetAmount=?,OtherCharge=?,Ledger=?,BankDetails=?,Oil=?,FFA=?,OilPrem=?,OilRebate=?,FFARebate=?" & _
            ",OtherCharge2=?,OtherChargeAmt2=?,OtherCharge3=?,OtherChargeAmt3=? where Challan=?"
            cmd = New OleDbCommand(st, cn)
            AddParams(cmd, OtherAmt1.Text, fAmt.Text, OtherLess1.Text, lna.Text, dchno.Text, oil.Text, ffa.Text, oilP.Text, oilR.Text, ffaR.Text, _
            OtherLess2.Text, OtherAmt2.Text, OtherLess3.Text, OtherAmt3.Text, cNo.Text)
            cmd.ExecuteNonQuery()
            ut = 0
            ' Cash and the rd22 choice both post through lna; a credit sale posts straight into
            ' the buyer's own ledger table.
            If rd11.Checked = True Or rd22.Checked = True Then
                ' For rd22 the posting ledger is whatever lna holds, since rd22_Click1 clears it
                ' and sets the buyer to "Direct Sale".
                ut = LedgerId(lna.Text)
                If ut = 0 Then
                    MsgBox(cBuy.Text & " Invalid Ledger. Create New Ledger.")
                    Exit Sub
                End If
                Dim memo As String
                Try
                    If rd11.Checked = True Then
                        ' For a cash sale the ledger found through lna is replaced by the Cash
                        ' ledger's id, so the entry lands in the Cash table.
                        ut = LedgerId("Cash")
                        memo = "Sale,M.No-" & cNo.Text
                    Else
                        memo = "Sale Journal M.No-" & cNo.Text
                    End If
                    ' Each ledger has its own table, named L followed by its numeric id, so the id
                    ' found above picks the table to write to.
                    st = "insert into L" & ut & " values(?,?,'Cr',?,?,?,0,?)"
                    MsgBox(st)
                    cmd = New OleDbCommand(st, cn)
                    AddParams(cmd, vno.Text, cdat.Text, cBuy.Text, memo, fAmt.Text, crem.Text)
                    r = cmd.ExecuteNonQuery
                Catch ex As Exception
                    ' When the insert throws, the existing entry with the same voucher number gets
                    ' its Debit and Remark overwritten instead.
                    st = "Update L" & ut & " set Debit=?,Remark=? where vNo=?"
                    cmd = New OleDbCommand(st, cn)
                    AddParams(cmd, fAmt.Text, crem.Text, vno.Text)
                    cmd.ExecuteNonQuery()
                End Try

            Else
                ut = LedgerId(cBuy.Text)
                If ut = 0 Then
                    MsgBox(cBuy.Text & " Invalid Ledger. Create New Ledger.")
                    Exit Sub
                End If
                Try

                    st = "insert into L" & ut & " values(?,?,'Cr',?,?,?,0,?)"
                    cmd = New OleDbCommand(st, cn)
                    ' In the buyer's ledger the commodity name, not the buyer's name, goes into
                    ' the third value.
                    AddParams(cmd, vno.Text, cdat.Text, comm.Text, "Sale Journal M.No-" & cNo.Text, fAmt.Text, crem.Text)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    st = "Update L" & ut & " set Debit=?,Remark=? where vNo=?"
                    cmd = New OleDbCommand(st, cn)
                    AddParams(cmd, fAmt.Text, crem.Text, vno.Text)
                    cmd.ExecuteNonQuery()
                End Try
            End If
            MsgBox(" Successfully Ledger Saved.")
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub toBan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toBan.Click

    End Sub

    Private Sub rd22_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd22.CheckedChanged

    End Sub

    Private Sub rd22_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd22.Click
        ' This choice clears and locks the ledger box, shows the bank panels and replaces the
        ' buyer with "Direct Sale".
        lna.Text = ""
        lna.Enabled = False
        PanelBankto.Visible = True
        PanelBnk.Visible = True
        cBuy.Text = "Direct Sale"
    End Sub

    Private Sub qt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qt.TextChanged
        Try
            ' brQ is the quantity divided by ten, for example 250 becomes 25; a non-numeric
            ' quantity leaves brQ unchanged.
            brQ.Text = qt.Text / 10
        Catch ex As Exception
        End Try
    End Sub
    Private Sub foil_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles foil.TextChanged
        ' The oil figure is the entered value minus 0.5 to three decimals, so 5.25 gives 4.750; a
        ' blank entry gives -0.500.
        oil.Text = Format(Val(foil.Text) - 0.5, "0.000")
    End Sub


    Private Sub oil_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles oil.TextChanged
        Try
            Dim oi As Single = Format(Val(oil.Text), "0.00")
            ' The adjustment is brQ × rate × 10 × (oil − 23) / 23; with brQ 10, rate 2000 and oil
            ' 24 that is 200000/23 ≈ 8695.65, stored as 8696.
            Dim ro As Single = (brQ.Text) * rat.Text * 10 * (oi - 23.0) / 23
            Dim ro1 As Int32 = ro
            ' A positive result becomes a premium and a negative one a rebate, and the other field
            ' is set to 0, so only one of them is ever non-zero.
            If ro > 0 Then
                oilP.Text = ro1
                oilR.Text = 0
            ElseIf ro < 0 Then
                oilP.Text = 0
                oilR.Text = Math.Abs(ro1)
            Else
                oilP.Text = 0
                oilR.Text = 0
            End If
            ' net1 is the premium minus both rebates; changing it starts netCalcu through
            ' net1_TextChanged.
            net1.Text = oilP.Text - oilR.Text - ffaR.Text
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ffa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ffa.TextChanged
        Try
            Dim ol As Single = Format(Val(ffa.Text), "0.00")
            ' FFA below 4 gives no rebate; above that, the rebate is amt × (ffa − 4) / 100, so an
            ' amount of 100000 at 5.5 gives 1500.
            If ol < 4 Then
                ffaR.Text = 0
            Else
                Dim fa As Single = amt.Text * (ol - 4.0) / 100
                Dim fa1 As Int32 = fa
                ffaR.Text = fa1
            End If
            net1.Text = oilP.Text - oilR.Text - ffaR.Text
        Catch ex As Exception

        End Try
    End Sub

    Private Sub net1_Click(sender As Object, e As EventArgs) Handles net1.Click
        ' Re-running both handlers rebuilds net1 from the current oil, FFA, rate and amount.
        oil_TextChanged(sender, e)
        ffa_TextChanged(sender, e)
    End Sub
    Private Sub net1_TextChanged(sender As Object, e As EventArgs) Handles net1.TextChanged
        netCalcu()
    End Sub
    Private Sub amt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles amt.Click
        Try
            ' The amount is rate times quantity to two decimals.
            amt.Text = Format(rat.Text * qt.Text, "0.00")
        Catch ex As Exception
            MsgBox("Wrond Data Input.")
        End Try
    End Sub
    Private Sub CGSTamt_Leave(sender As Object, e As EventArgs) Handles CGSTamt.Leave
        netCalcu()
    End Sub
    Private Sub CGSTamt_TextChanged(sender As System.Object, e As System.EventArgs) Handles CGSTamt.TextChanged
        Try
            ' Adding 0.0 turns the tax text into a number; the total tax then starts netCalcu
            ' through ttax_TextChanged.
            ttax.Text = (CGSTamt.Text + 0.0)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CGSTrat_Leave(sender As Object, e As EventArgs) Handles CGSTamt.Click, CGSTrat.Leave
        Try
            ' The tax is the amount × rate / 100 rounded to a whole number; Math.Round rounds
            ' halves to even, so 10050 at 5 gives 502.5 and then 502.
            Dim n1 As Long = Math.Round(amt.Text * CGSTrat.Text / 100)
            CGSTamt.Text = n1
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ttax_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttax.Click
    End Sub
    Public Sub netCalcu()
        Try
            ' The "+ 0" terms make VB add the text values as numbers instead of joining them; for
            ' example 10000 + 500 + (−200) − 0 gives 10300, shown as "10300.00". Any blank or
            ' non-numeric box throws and leaves net unchanged.
            Dim n As Long = Math.Round(amt.Text + 0 + ttax.Text + 0 + net1.Text - less.Text)
            net.Text = Format(n, "0.00")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ttax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ttax.TextChanged
        netCalcu()
    End Sub

    Private Sub net_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles net.Click
        netCalcu()
    End Sub


    Private Sub net_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles net.TextChanged

    End Sub


    Public Sub finalAmt()
        Try
            ' Val treats blank other-charge boxes as 0, but totB must hold a number or the catch
            ' leaves fAmt as it was.
            fAmt.Text = Format(totB.Text + 0 + Val(OtherAmt1.Text) + Val(OtherAmt2.Text) + Val(OtherAmt3.Text), "0.00")
        Catch ex As Exception

        End Try

    End Sub
    Private Sub less_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles less.Leave
        ' Leaving the less box takes the deduction into the net.
        netCalcu()
    End Sub

    Private Sub less_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles less.TextChanged
    End Sub

    Private Sub fAmt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fAmt.Click
        ' Clicking the final amount box recomputes it from totB and the three other charges.
        finalAmt()
    End Sub

    Private Sub fAmt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fAmt.TextChanged

    End Sub

    Private Sub CGSTrat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGSTrat.TextChanged

    End Sub

    Private Sub amt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles amt.Leave
        ' The net follows the new amount with its tax, premiums and rebates.
        netCalcu()
    End Sub

    Private Sub amt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles amt.TextChanged

    End Sub


End Class
