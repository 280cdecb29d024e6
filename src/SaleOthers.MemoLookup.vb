' Runs a sale challan screen. It loads bank choices, lists challan numbers, and fills the form
' from one SaleMaster row and its SaleItem lines. It also steps through challans, shows item lists
' with quantity and amount totals, deletes a challan with its ledger and voucher rows, and prints
' a bill. The handlers share the st, adp, ds1, dsDepo, cmd and r fields and the connection cn, so
' each query replaces the previous one's text and row count, and SAVE_Click executes whatever
' command text st holds at that moment. Printing clears and refills SalePrint, writes the amount
' in words with nct and fun, then hands the report query to a separate window through stPrint and
' Module1.Type.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class SaleOthers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the form through new_inv_Click, then fills toBan from column 3 and idno from column 0
    ''' of each BankMaster row in BName order. Entry k of toBan therefore belongs to entry k of
    ''' idno. A failed query is only shown in a message, and the form still opens.
    ''' </summary>
    Private Sub SaleOthers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        new_inv_Click(sender, e)

        Try
            st = "select * from BankMaster order by BName"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            Me.toBan.Items.Clear()
            Me.idno.Items.Clear()
            ' r holds the row count returned by Fill, so with no banks the loop body never runs
            ' and both lists stay empty.
            For i = 0 To r - 1
                Me.toBan.Items.Add(ds1.Tables("cha").Rows(i).Item(3))
                Me.idno.Items.Add(ds1.Tables("cha").Rows(i).Item(0))
            Next i
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the challan list on every click, sorted by Challan. The up and down buttons step
    ''' through this order.
    ''' </summary>
    Private Sub cNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cNo.Click
        st = "select  Challan from SaleMaster order by Challan"
        adp = New OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        Me.cNo.Items.Clear()
        For i = 0 To r - 1
            Me.cNo.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
        Next i
    End Sub
    ''' <summary>
    ''' Resets the form with init, then reads the chosen SaleMaster row by column position (1 to
    ''' 20), so the table's column order must match these indexes.
    ''' </summary>
    Private Sub cNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cNo.SelectedIndexChanged
        init()

        Try
            st = "select  * from SaleMaster where Challan=?"
            adp = New OleDbDataAdapter(st, cn)
            ' Val turns the text into a number, so "105" gives 105, while blank or non-numeric
            ' text gives 0, matches no challan and ends at the message below.
            adp.SelectCommand.Parameters.AddWithValue("@Challan", Val(Me.cNo.Text))
            Dim dsm As New DataSet
            r = adp.Fill(dsm, "cha")
            ' Exit Sub leaves the form as init left it and skips the item load.
            If r = 0 Then MsgBox(" Invalid Challan Code.") : Exit Sub
            Me.cdat.Text = dsm.Tables("cha").Rows(0).Item(1).ToString
            Me.cBuy.Text = dsm.Tables("cha").Rows(0).Item(2).ToString
            Me.cAdd.Text = dsm.Tables("cha").Rows(0).Item(3).ToString
            Me.tno.Text = dsm.Tables("cha").Rows(0).Item(4).ToString
            Me.crem.Text = dsm.Tables("cha").Rows(0).Item(5).ToString
            Me.vno.Text = dsm.Tables("cha").Rows(0).Item(6).ToString
            Me.OtherAmt1.Text = dsm.Tables("cha").Rows(0).Item(7).ToString
            Me.fAmt.Text = dsm.Tables("cha").Rows(0).Item(8).ToString
            Me.OtherLess1.Text = dsm.Tables("cha").Rows(0).Item(9).ToString
            Me.lna.Text = dsm.Tables("cha").Rows(0).Item(10).ToString
            Me.dchno.Text = dsm.Tables("cha").Rows(0).Item(11).ToString

            ' Picks the payment mode from the ledger name. A name containing "bank" in any case,
            ' such as "State Bank", selects rd22 and shows both bank panels. Only the exact text
            ' "Cash" selects rd11, so "cash" falls through to rd33.
            If lna.Text.ToLower.Contains("bank") Then
                rd22.Checked = True
                PanelBankto.Visible = True
                PanelBnk.Visible = True
                Try
                    Dim q As String, dslist As DataSet
                    q = "select * from BankMaster where Lname=?"
                    adp = New OleDbDataAdapter(q, cn)
                    adp.SelectCommand.Parameters.AddWithValue("@Lname", lna.Text)
                    dslist = New DataSet
                    ' This local r hides Module1's shared r, so the bank lookup leaves the shared
                    ' count alone.
                    Dim r As Integer = adp.Fill(dslist, "cha")
                    ' Only the first matching BankMaster row is used. If none matches, or the
                    ' lookup throws, idno, toBan and toAcno keep their earlier contents.
                    If r <> 0 Then
                        idno.Text = dslist.Tables("cha").Rows(0).Item(0).ToString
                        toBan.Text = dslist.Tables("cha").Rows(0).Item(3).ToString
                        toAcno.Text = dslist.Tables("cha").Rows(0).Item(5).ToString
                    End If
                Catch ex As Exception

                End Try
            ElseIf lna.Text = "Cash" Then
                rd11.Checked = True
                PanelBankto.Visible = False
                PanelBnk.Visible = False
            Else
                rd33.Checked = True
                PanelBankto.Visible = False
                PanelBnk.Visible = False
            End If
            Me.foil.Text = dsm.Tables("cha").Rows(0).Item(12).ToString
            Me.ffa.Text = dsm.Tables("cha").Rows(0).Item(13).ToString
            Me.oilP.Text = dsm.Tables("cha").Rows(0).Item(14).ToString
            Me.oilR.Text = dsm.Tables("cha").Rows(0).Item(15).ToString
            Me.ffaR.Text = dsm.Tables("cha").Rows(0).Item(16).ToString
            Me.OtherLess2.Text = dsm.Tables("cha").Rows(0).Item(17).ToString
            Me.OtherAmt2.Text = dsm.Tables("cha").Rows(0).Item(18).ToString
            Me.OtherLess3.Text = dsm.Tables("cha").Rows(0).Item(19).ToString
            Me.OtherAmt3.Text = dsm.Tables("cha").Rows(0).Item(20).ToString

            ' showItem replaces st, the grid contents and the totals with the lines of this
            ' challan.
            st = "select  * from SaleItem where Challan=?"
            showItem(st, Val(Me.cNo.Text))
            ' Writes OtherAmt1, fAmt and OtherLess1 from the master row again after the item load,
            ' so the stored master values are what stays on screen.
            Me.OtherAmt1.Text = dsm.Tables("cha").Rows(0).Item(7).ToString
            Me.fAmt.Text = dsm.Tables("cha").Rows(0).Item(8).ToString
            Me.OtherLess1.Text = dsm.Tables("cha").Rows(0).Item(9).ToString

            ' Shows pur_gb1 only once the whole load has succeeded.
            pur_gb1.Visible = True
        Catch ex As Exception
            MsgBox(" Selection Error" & ex.ToString)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Moves one place back in the list. Nothing happens when the list or text is empty, when the
    ''' text is the first entry (index 0), or when it is not in the list (IndexOf gives -1).
    ''' Example: with items 101, 102 and 103 and text 102, idx goes from 1 to 0 and the text becomes
    ''' 101.
    ''' </summary>
    Private Sub downMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles downMemo.Click
        Dim idx As Integer
        If Me.cNo.Text = "" Or cNo.Items.Count = 0 Then
        Else
            idx = Me.cNo.Items.IndexOf(Me.cNo.Text)
            If idx < 1 Then Exit Sub
            idx = idx - 1
            Me.cNo.Text = Me.cNo.Items(idx)
        End If


    End Sub

    ''' <summary>
    ''' Moves one place forward. Blank text jumps to the first entry, and the last entry stays put.
    ''' Text not in the list gives IndexOf -1, which plus one is 0, so it also lands on the first
    ''' entry.
    ''' </summary>
    Private Sub upMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upMemo.Click
        Dim idx As Integer = 0
        If cNo.Items.Count = 0 Then
        Else
            If Me.cNo.Text = "" Then
                idx = 0
            Else
                idx = Me.cNo.Items.IndexOf(Me.cNo.Text)
                If idx = Me.cNo.Items.Count - 1 Then Exit Sub
                idx = idx + 1
            End If

            ' Setting a ComboBox's Text to an item's text selects that item, which raises
            ' SelectedIndexChanged and reloads the challan.
            Me.cNo.Text = Me.cNo.Items(idx)
        End If
    End Sub


    ''' <summary>
    ''' Refills the vehicle list with each distinct Vehicle value. "order by 1" sorts by the first
    ''' selected column.
    ''' </summary>
    Private Sub tno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tno.Click

        Try
            st = "select distinct Vehicle from SaleMaster order by 1"
            adp = New OleDbDataAdapter(st, cn)
            ds1 = New DataSet
            r = adp.Fill(ds1, "cha")
            Me.tno.Items.Clear()
            For i = 0 To r - 1
                Me.tno.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
            Next i
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub tno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tno.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Requires both cNo and cBuy to be filled. It runs the command text in st, then disables SAVE
    ''' so the same command cannot be sent a second time. Any exception is reported as an existing
    ''' challan number, with the exception text added.
    ''' </summary>
    Private Sub SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVE.Click
        Dim [cDate] As String
        [cDate] = Format(Now.Day, "00") & "-" & Format(Now.Month, "00") & "-" & Format(Now.Year, "0000")
        Dim cTime As String
        cTime = Now.Hour.ToString("00") & ":" & Now.Minute.ToString("00") & ":" & Now.Second.ToString("00")
        Try
            If cNo.Text = "" Or cBuy.Text = "" Then MsgBox(" Empty Data.") : Exit Sub
            If cn.State = ConnectionState.Closed Then cn.Open()
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            SAVE.Enabled = False
            MsgBox("Challan Saved.")
            pur_gb1.Visible = True
        Catch ex As Exception
            MsgBox("Challan No. Already Present. Operation Failure." & ex.ToString())
        Finally
            ' Closes cn on success and on failure, so later handlers reopen it when they need it.
            cn.Close()
        End Try


    End Sub
    ''' <summary>
    ''' Adjusts the Delivered column of the table "stock" &amp; chh for the day in cdat. Example:
    ''' chh "Rice" and qn 2.5 address stockRice and add or subtract 2.5. On "save", a day with no
    ''' row gets a new row with qn in the fourth column; otherwise qn is added. On "delete", qn is
    ''' subtracted only when the row exists. Any other oper does nothing. A table name that does not
    ''' exist raises an error, which is reported as a missing opening balance.
    ''' </summary>
    Sub RiceSale(ByVal oper As String, ByVal chh As String, ByVal qn As Double)
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()


            If oper = "save" Then
                st = "select * from stock" & chh & " where SDate='" & cdat.Text & "'"
                adp = New OleDbDataAdapter(st, cn)
                ds1 = New DataSet
                r = adp.Fill(ds1, "cha")
                If r = 0 Then
                    st = "insert into stock" & chh & " values('" & cdat.Text & "',0,0," & qn & ",0)"
                Else
                    st = "update stock" & chh & " set Delivered=Delivered+" & qn & "  where cdate(SDate)=cdate('" & cdat.Text & "')"
                End If
                cmd = New OleDbCommand(st, cn)
                r = cmd.ExecuteNonQuery()
            ElseIf oper = "delete" Then
                st = "select * from stock" & chh & " where SDate='" & cdat.Text & "'"
                adp = New OleDbDataAdapter(st, cn)
                ds1 = New DataSet
                r = adp.Fill(ds1, "cha")
                If r <> 0 Then
                    st = "update stock" & chh & " set Delivered=Delivered-" & qn & "  where cdate(SDate)=cdate('" & cdat.Text & "')"
                    cmd = New OleDbCommand(st, cn)
                    r = cmd.ExecuteNonQuery()
                End If
            End If

        Catch ex As Exception
            MsgBox(chh & " has no Opening Balance." & Environment.NewLine & ex.ToString)
            Exit Sub

        Finally

        End Try
    End Sub


    ''' <summary>
    ''' Lists every sale item with its challan date and buyer, oldest first. showItem gets no
    ''' parameters because the query has no ? markers.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        st = "select ii.*,Challan_Date,Buyer from SaleItem ii,SaleMaster mm where mm.Challan=ii.Challan " & _
        "order by cdate(Challan_Date)"
        showItem(st)
    End Sub

    ''' <summary>
    ''' Lists items between the dates in dp1 and dp2. OleDb binds ? markers by position, not by
    ''' name, so dp1 must be added before dp2.
    ''' </summary>
    Private Sub totPeri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totPeri.Click
        st = "select Buyer,Challan_Date,ii.* from SaleItem ii,SaleMaster mm where mm.Challan=ii.Challan and " & _
        "cdate(Challan_Date) between cdate(?) and cdate(?) " & _
        " order by cdate(Challan_Date),ii.Challan"
        adp = New OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("@dp1", dp1.Text)
        adp.SelectCommand.Parameters.AddWithValue("@dp2", dp2.Text)
        dsDepo = New DataSet
        dg1.DataSource = dsDepo
        r = adp.Fill(dsDepo, "cha")
        ' co shows the number of rows found.
        co.Text = r
        Me.dg1.DataSource = dsDepo
        Me.dg1.DataMember = "cha"

        ' Here Buyer and Challan_Date come before ii.*, which shifts each SaleItem column two
        ' places to the right. Quantity and amount are therefore read from columns 6 and 13, not 4
        ' and 11 as in showItem.
        Dim ta As Double = 0, tq As Double = 0
        For i = 0 To r - 1
            ' Adding the cell text to a Double makes Visual Basic convert that text to a number.
            tq = tq + dsDepo.Tables("cha").Rows(i).Item(6).ToString
            ta = ta + dsDepo.Tables("cha").Rows(i).Item(13).ToString
        Next i
        totQ.Text = tq
        totB.Text = ta
    End Sub
    ''' <summary>
    ''' The three values bind in the order of the ? markers: buyer, start date, end date.
    ''' </summary>
    Private Sub totSeller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totSeller.Click
        st = "select ii.*,Challan_Date,Buyer  from SaleItem ii,SaleMaster mm where mm.Challan=ii.Challan and Buyer=? and  " & _
        "cdate(Challan_Date) between cdate(?) and cdate(?) " & _
        " order by cdate(Challan_Date)"
        showItem(st, cBuy.Text, dp1.Text, dp2.Text)
    End Sub

    ''' <summary>
    ''' Same report as totSeller, filtered by the commodity in comm1 instead of the buyer.
    ''' </summary>
    Private Sub totType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totType.Click
        st = "select ii.*,Challan_Date,Buyer  from SaleItem ii,SaleMaster mm where mm.Challan=ii.Challan and " & _
        " Commodity=? and  " & _
        "cdate(Challan_Date) between cdate(?) and cdate(?) " & _
        " order by cdate(Challan_Date)"
        showItem(st, comm1.Text, dp1.Text, dp2.Text)
    End Sub

    ''' <summary>
    ''' Runs any select whose ? markers match values in order, binds the grid to table "cha", and
    ''' sets column widths by index. The query must return at least nine columns, and column 6 keeps
    ''' its default width. The totals assume ii.* comes first, so column 4 is quantity and column 11
    ''' is amount. Example: two rows with quantities 10 and 5 give totQ 15.
    ''' </summary>
    Private Sub showItem(ByVal ddd As String, ByVal ParamArray values() As Object)
        Try
            st = ddd
            adp = New OleDbDataAdapter(st, cn)
            For Each v As Object In values
                adp.SelectCommand.Parameters.AddWithValue("?", v)
            Next
            dsDepo = New DataSet
            ' The grid is bound to the new DataSet before Fill and again with DataMember
            ' afterwards, so it shows the "cha" table and not the DataSet as a whole.
            dg1.DataSource = dsDepo
            r = adp.Fill(dsDepo, "cha")
            co.Text = r

            Me.dg1.DataSource = dsDepo
            Me.dg1.DataMember = "cha"
            dg1.Columns(0).Width = 50
            dg1.Columns(1).Width = 200
            dg1.Columns(2).Width = 50
            dg1.Columns(3).Width = 60
            dg1.Columns(4).Width = 70
            dg1.Columns(5).Width = 70
            dg1.Columns(7).Width = 70
            dg1.Columns(8).Width = 70
            Dim ta As Double = 0, tq As Double = 0
            For i = 0 To r - 1
                tq = tq + dsDepo.Tables("cha").Rows(i).Item(4).ToString
                ta = ta + dsDepo.Tables("cha").Rows(i).Item(11).ToString
            Next i
            totB.Text = ta
            totQ.Text = tq
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' After confirmation, deletes the SaleMaster and SaleItem rows of the challan, then rows with
    ''' this voucher number from the buyer's ledger table, then from the ledger table of the payment
    ''' account named in lna, and finally the Voucher row. Each statement runs on its own in this
    ''' order.
    ''' </summary>
    Private Sub cDELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cDELETE.Click
        If (MessageBox.Show(" Confirm Delete Cash Memo? Master and Item data will be deleted permanently.", "Delete", MessageBoxButtons.YesNo, _
          MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No) Then
            Exit Sub
        End If
        Try
            If cNo.Text = "" Then MsgBox(" Empty Data.") : Exit Sub
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "delete from SaleMaster where Challan=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Challan", Val(cNo.Text))
            cmd.ExecuteNonQuery()
            st = "delete from SaleItem where Challan=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Challan", Val(cNo.Text))
            cmd.ExecuteNonQuery()

            Dim vn As Integer
            '************************************  delete voucher ledger
            ' A cash buyer may have no ledger (LedgerId 0), and so no L table to delete from.
            vn = LedgerId(cBuy.Text)
            If vn <> 0 Then
                ' The ledger table name is built from the id, so ledger 7 gives table L7.
                st = "delete from L" & vn & " where vNo=?"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@vNo", Val(vno.Text))
                cmd.ExecuteNonQuery()
            End If
            vn = LedgerId(lna.Text)
            st = "delete from L" & vn & " where vNo=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@vNo", Val(vno.Text))
            cmd.ExecuteNonQuery()

            '**********************************************
            st = "delete from Voucher where VNo=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@VNo", Val(vno.Text))
            cmd.ExecuteNonQuery()
            MsgBox(" Successfully Delete Challan.")
        Catch ex As Exception
            ' Every failure gets this one generic message, and Finally closes cn in all cases.
            MsgBox("Duplicate Challanor Empty Data or Improper Data Enter. Check Properly.")
        Finally
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Appends the words for 1 to 99 to w. For example, 15 gives " Fifteen", 40 gives " Forty",
    ''' and 45 gives " Forty  Five"; the double space appears because each word starts with a
    ''' space.
    ''' </summary>
    Sub fun(ByVal n As Integer)
        ' nct only passes values from 1 to 99 here. Ten does not meet n > 10, so it falls to the
        ' Mod 10 = 0 branch and gives " Ten".
        If n > 10 And n < 20 Then
            w = w + teen(n Mod 10)
        ElseIf n > 0 And n < 10 Then
            w = w + u(n)
        ElseIf n Mod 10 = 0 Then
            w = w + t(Int(n / 10))
        Else
            w = w + t(Int(n / 10)) + " " + u(n Mod 10)
        End If
    End Sub
    ''' <summary>
    ''' Appends the words for n to w in crore (10,000,000), lac (100,000), thousand and hundred
    ''' groups, passing each group to fun. Example: 1234567 gives Twelve Lac, then Thirty Four
    ''' Thousand, then Five Hundred, then Sixty Seven. Values of 1,000,000,000 or more match no
    ''' range and append nothing. w must be cleared before the call, because nct only appends.
    ''' </summary>
    Sub nct(ByVal n As Integer)

        If n > 9999999 And n < 1000000000 Then
            Call fun(Int(n / 10000000))
            w = w + " Crore "
            n = n Mod 10000000
        End If
        If n > 99999 And n < 10000000 Then
            Call fun(Int(n / 100000))
            w = w + " Lac "
            n = n Mod 100000
        End If
        If n > 999 And n < 100000 Then
            Call fun(Int(n / 1000))
            w = w + " Thousand "
            n = n Mod 1000
        End If
        If n > 99 And n < 1000 Then
            Call fun(Int(n / 100))
            w = w + " Hundred "
            n = n Mod 100
        End If
        If n <> 0 Then Call fun(n)
    End Sub

    ''' <summary>
    ''' Fills the word tables on every click; index 0 of each table stays unused. It then empties
    ''' SalePrint and refills it with one row per item line, each holding the master columns
    ''' followed by item columns.
    ''' </summary>
    Private Sub print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print.Click
        u(1) = " One"
        u(2) = " Two"
        u(3) = " Three"
        u(4) = " Four"
        u(5) = " Five"
        u(6) = " Six"
        u(7) = " Seven"
        u(8) = " Eight"
        u(9) = " Nine"
        t(1) = " Ten"
        t(2) = " Twenty"
        t(3) = " Thirty"
        t(4) = " Forty"
        t(5) = " Fifty"
        t(6) = " Sixty"
        t(7) = " Seventy"
        t(8) = " Eighty"
        t(9) = " Ninety"
        teen(1) = " Eleven"
        teen(2) = " Twelve"
        teen(3) = " Thirteen"
        teen(4) = " Fourteen"
        teen(5) = " Fifteen"
        teen(6) = " Sixteen"
        teen(7) = " Seventeen"
        teen(8) = " Eighteen"
        teen(9) = " Nineteen"
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "delete from SalePrint"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            st = "insert into SalePrint SELECT m.*,i.Commodity,i.Box,i.Qty,i.TotalQty,i.Rate,i.Amount,i.GSTRate,i.ShedNo,i.GSTAmt,i.LessAmt,i.NetAmt,i.Unit,EggType from SaleMaster m, SaleItem i where m.Challan=i.Challan and m.Challan=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Challan", Val(cNo.Text))
            cmd.ExecuteNonQuery()

            w = ""
            ' Val returns a Double, and Math.Round rounds halves to the even neighbour, so 1234.5
            ' gives 1234. Example: 250.4 rounds to 250 and ends as " Two Hundred  Fifty Only." A
            ' zero amount leaves just " Only.".
            If Val(fAmt.Text) <> 0 Then Call nct(Math.Round(Val(fAmt.Text)))
            w = w + " Only."
            ' Having no where clause, this writes the amount in words into OtherCharge3 on every
            ' row of SalePrint.
            st = "update SalePrint set OtherCharge3='" & w & "'"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
        '*********************
        st = "select * from SalePrint"
        stPrint = st
        ' The report window reads stPrint and Module1.Type, so both must be set before Show.
        Module1.Type = "salebill"
        Dim f As New RepotPRINT()
        f.Show()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This handler also runs on Load and fixes the printer used by PrintDocument1. Where that
        ' printer is not installed, Mono throws here; the screen then loads without it.
        Try
            Me.PrintDocument1.PrinterSettings.PrinterName = "RP3150 STAR(U) 1"
        Catch ex As Exception
        End Try
    End Sub
End Class
