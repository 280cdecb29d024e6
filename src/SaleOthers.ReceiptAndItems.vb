' Builds a plain-text sale receipt for the challan in cNo in the shared TextToPrint string, lets
' the user preview it, and pages it to PrintDocument1; it also saves and deletes sale item rows,
' adjusts per-item stock tables, fills buyer details and issues voucher numbers. PrintHeader
' empties TextToPrint and loads the SaleMaster figures (totamt, oil and FFA values, other charges)
' into form fields. ItemsToBePrinted then appends item blocks and sets count, and printFooter
' appends totals and asks for confirmation, so the three must run in that order. The PrintPage
' handler consumes TextToPrint from iPos. Most methods reuse and overwrite the form-level st, adp,
' ds1, r and cmd.
Imports System.Data.OleDb

Partial Public Class SaleOthers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must run before ItemsToBePrinted and printFooter: it empties TextToPrint and fills the
    ''' fields they read. If the challan has no SaleMaster row, it shows a message and returns,
    ''' leaving only the title and firm lines in TextToPrint.
    ''' </summary>
    Sub PrintHeader()
        TextToPrint = ""
        Dim li As Integer
        Dim linecount As String = "", st2 As String
        Dim space As String, mdate As String
        st2 = ""
        li = st2.Length

        st = "TAX INVOICE/BILL OF SUPPLY"
        li = st.Length
        ' Centres the title in a 40-character line: the title is 26 characters, so (40 - 26) / 2 =
        ' 7 leading spaces. An odd difference gives a .5, which CInt rounds to the nearest even
        ' number.
        space = StrDup(CInt((40 - li) / 2), " ")
        'For adding space to text Heading
        TextToPrint = TextToPrint & space & st & Environment.NewLine

        st = "----------------------------------------^--"
        TextToPrint = TextToPrint & st & Environment.NewLine
        st = "Northfield Grain Works"
        TextToPrint = TextToPrint & st & Environment.NewLine
        st = "Eastbrook, Riverside."
        TextToPrint = TextToPrint & st & Environment.NewLine
        st = "----------------------------------------^--"
        TextToPrint = TextToPrint & st & Environment.NewLine
        st = "select  * from SaleMaster mm where Challan=?"
        adp = New OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", cNo.Text)
        ds1 = New DataSet()
        ' Fill returns the number of rows loaded, and If r treats any non-zero count as true.
        r = adp.Fill(ds1, "cha")
        Dim invNo, buy, address, vehicle, driver As String
        If r Then
            ' Columns are read by position, so the SaleMaster column order must match these
            ' indexes. Val keeps only the leading number of the first column.
            invNo = Val(ds1.Tables("cha").Rows(0).Item(0).ToString)
            mdate = ds1.Tables("cha").Rows(0).Item(1).ToString
            buy = ds1.Tables("cha").Rows(0).Item(2).ToString
            address = ds1.Tables("cha").Rows(0).Item(3).ToString
            vehicle = ds1.Tables("cha").Rows(0).Item(4).ToString
            driver = ds1.Tables("cha").Rows(0).Item(5).ToString
            ' These go into form-level fields rather than locals because ItemsToBePrinted prints
            ' the oil and FFA values and printFooter prints the total and other charges.
            totamt = ds1.Tables("cha").Rows(0).Item(8).ToString
            oi = ds1.Tables("cha").Rows(0).Item(12).ToString
            ff = ds1.Tables("cha").Rows(0).Item(13).ToString
            oiP = ds1.Tables("cha").Rows(0).Item(14).ToString
            oiR = ds1.Tables("cha").Rows(0).Item(15).ToString
            ffR = ds1.Tables("cha").Rows(0).Item(16).ToString
            OthAmt1 = ds1.Tables("cha").Rows(0).Item(7).ToString
            OthChar1 = ds1.Tables("cha").Rows(0).Item(9).ToString
            OthChar2 = ds1.Tables("cha").Rows(0).Item(17).ToString
            OthAmt2 = ds1.Tables("cha").Rows(0).Item(18).ToString
            OthChar3 = ds1.Tables("cha").Rows(0).Item(19).ToString
            OthAmt3 = ds1.Tables("cha").Rows(0).Item(20).ToString

            st = "Tax Invoice No.: " & invNo & ",  Date: " & mdate
            TextToPrint = TextToPrint & st & Environment.NewLine & Environment.NewLine
            st = "Buyer Name: " & buy
            TextToPrint = TextToPrint & st & Environment.NewLine
            st = "Address : " & address
            TextToPrint = TextToPrint & st & Environment.NewLine
            st = "Vehicle : " & vehicle
            TextToPrint = TextToPrint & st & Environment.NewLine

        Else
            MsgBox("Id for Print Not Created.")
            Exit Sub
        End If
        st = "----------------------------------------^--"
        TextToPrint = TextToPrint & st & Environment.NewLine
        ' Column heading: "ITEM" padded to 45 characters, then the amount caption.
        st = "ITEM".PadRight(45, " ") & "   AMT."
        TextToPrint = TextToPrint & st & Environment.NewLine
        st = "Brand"
        TextToPrint = TextToPrint & st & Environment.NewLine
        st = "QTY, BAGS, RATE"
        TextToPrint = TextToPrint & st & Environment.NewLine
        st = "----------------------------------------^--"
        TextToPrint = TextToPrint & st & Environment.NewLine
    End Sub
    ''' <summary>
    ''' Reads every SaleItem row of the challan and appends a block for each: name and amount, an
    ''' optional unit line, then quantity, bags and rate. Items whose name contains "bran" get extra
    ''' GST, less and oil/FFA lines. It then sets count for the footer. Any exception shows a
    ''' message and leaves TextToPrint partly built.
    ''' </summary>
    Sub ItemsToBePrinted()
        Dim gname, bg, kg, qt, ra, gs, st1, st2, lt, net, nt As String
        Dim tqt, tam, pp As Double

        Try
            st = "select  * from SaleItem  where Challan=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", cNo.Text)
            ds1 = New DataSet()
            r = adp.Fill(ds1, "cha")
            tqt = 0 : tam = 0
            For i = 0 To r - 1
                ' Strings are added to Doubles by implicit conversion, so an empty or non-numeric
                ' quantity or amount cell throws and ends the loop through the Catch.
                tqt = tqt + ds1.Tables("cha").Rows(i).Item(4).ToString         'Quantal
                tam = tam + ds1.Tables("cha").Rows(i).Item(6).ToString         'Amt
                gname = ds1.Tables("cha").Rows(i).Item(1).ToString.Trim        'Goods Name
                bg = ds1.Tables("cha").Rows(i).Item(2).ToString.Trim           'Bags
                kg = ds1.Tables("cha").Rows(i).Item(3).ToString.Trim           'Kg
                qt = ds1.Tables("cha").Rows(i).Item(4).ToString.Trim           'Quantal
                ra = ds1.Tables("cha").Rows(i).Item(5).ToString.Trim           'Rate
                gs = ds1.Tables("cha").Rows(i).Item(6).ToString.Trim           'Amt
                st1 = ds1.Tables("cha").Rows(i).Item(7).ToString.Trim
                st2 = ds1.Tables("cha").Rows(i).Item(8).ToString.Trim
                lt = ds1.Tables("cha").Rows(i).Item(9).ToString.Trim
                net = ds1.Tables("cha").Rows(i).Item(10).ToString.Trim
                nt = ds1.Tables("cha").Rows(i).Item(12).ToString.Trim          'Unit
                pp = gs
                ' Example: quantity "12.5" becomes "12.50 Qtl.", and amount "4375.6" becomes
                ' "4376/-" because the "0" format rounds to a whole number.
                qt = Format(Val(qt), "0.00") & " Qtl."
                gs = Format(Val(gs), "0") & "/-"
                bg = bg & " Bags"
                ra = "Rs." & ra & "/Qtl."
                kg = kg & " Kg."
                ' Names shorter than 25 characters are filled with dashes up to the amount, e.g.
                ' "Rice" plus 21 dashes then "4376/-". Longer names are not cut, which pushes the
                ' amount further right.
                st = gname.PadRight(25, "-") & gs
                TextToPrint = TextToPrint & st & Environment.NewLine
                ' The unit line is printed only when the unit column is not blank after trimming.
                If nt <> "" Then
                    st = nt
                    TextToPrint = TextToPrint & st & Environment.NewLine
                End If
                st = qt & ", " & bg & ", " & ra
                TextToPrint = TextToPrint & st & Environment.NewLine
                ' The match is case-insensitive and also hits "bran" inside longer words.
                If gname.ToLower.Contains("bran") Then
                    st = "GST% : " & st1 & ", T.Amt.:" & Format(Val(lt), "0.00")
                    TextToPrint = TextToPrint & st & Environment.NewLine
                    st = "Less% : " & st2 & ", T.Amt.:" & Format(Val(net), "0.00")
                    TextToPrint = TextToPrint & st & Environment.NewLine & Environment.NewLine
                    ' These values come from the single SaleMaster row read in PrintHeader, so
                    ' each matching item repeats the same figures.
                    st = "Final Oil %: " & oi & ", Oil Premium(+):" & oiP
                    TextToPrint = TextToPrint & st & Environment.NewLine
                    st = "FFA % : " & ff & ", FFA Rebate(-):" & ffR
                    TextToPrint = TextToPrint & st & Environment.NewLine
                    st = "   Oil Rebate(-):" & oiR
                    TextToPrint = TextToPrint & st & Environment.NewLine & Environment.NewLine
                End If
                st = ""
                TextToPrint = TextToPrint & st & Environment.NewLine

            Next
            ' count is the number of item rows, and printFooter prints it. The total printed later
            ' is the SaleMaster amount from PrintHeader, not a sum of the item amounts.
            count = r
            totamt = Format(totamt, "0.00")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Appends each non-zero other charge, then the item count and total, the text nct leaves in w,
    ''' and the signature line. It then shows the whole receipt in a Yes/No box and sets pFlag to 1
    ''' for Yes and 0 for No.
    ''' </summary>
    Public Sub printFooter()
        Dim ln As Integer = 0, cc, out As String, nt As String = ""

        If Val(OthAmt1) <> 0 Then
            ' The label is left-aligned in 20 characters, followed by a 10-character blank column
            ' and the amount left-aligned in 13. For example, "Freight" with 250 gives "Freight",
            ' padding, then "250.00".
            forma = "{0,-20} {1,10} {2,-13}"
            st = String.Format(forma, OthChar1, " ", Format(Val(OthAmt1), "0.00"))
            TextToPrint = TextToPrint & st & Environment.NewLine
        End If
        If Val(OthAmt2) <> 0 Then
            forma = "{0,-20} {1,10} {2,-13}"
            st = String.Format(forma, OthChar2, " ", Format(Val(OthAmt2), "0.00"))
            TextToPrint = TextToPrint & st & Environment.NewLine
        End If
        If Val(OthAmt3) <> 0 Then
            forma = "{0,-20} {1,10} {2,-13}"
            st = String.Format(forma, OthChar3, " ", Format(Val(OthAmt3), "0.00"))
            TextToPrint = TextToPrint & st & Environment.NewLine
        End If

        st = "----------------------------------------^--"
        TextToPrint = TextToPrint & st & Environment.NewLine
        st = "No.of Items=" & count & ",  Total= Rs." & Format(totamt, "##,##,000.00")
        TextToPrint = TextToPrint & st & Environment.NewLine
        st = "----------------------------------------^--"
        TextToPrint = TextToPrint & st & Environment.NewLine
        ' w is cleared because the text is read back from w after nct runs. Int(Val(totamt)) drops
        ' the fractional part, so only the whole amount is passed.
        w = ""
        nct(Int(Val(totamt)))

        cc = w
        st = "(" & cc & ")"
        ' Text longer than 35 characters is split once at character 35, possibly mid-word. The
        ' remainder goes on one line however long it is.
        If st.Length > 35 Then
            TextToPrint = TextToPrint & st.Substring(0, 35) & Environment.NewLine
            TextToPrint = TextToPrint & st.Substring(35) & Environment.NewLine
        Else
            TextToPrint = TextToPrint & st & Environment.NewLine
        End If
        st = "----------------------------------------^--"
        TextToPrint = TextToPrint & st & Environment.NewLine & Environment.NewLine & Environment.NewLine

        out = "Auth. Sign."
        st = out.PadLeft(23)
        TextToPrint = TextToPrint & st & Environment.NewLine & Environment.NewLine
        ' The preview shows the exact text that will print. Yes is the default button.
        If MessageBox.Show(TextToPrint & Environment.NewLine & " Confirm Print Memo?", "Print",
    MessageBoxButtons.YesNo, MessageBoxIcon.Question,
    MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
            pFlag = 0
        Else : pFlag = 1
        End If

    End Sub
    ''' <summary>
    ''' Offset into TextToPrint where the next page starts. It is kept between PrintPage events and
    ''' reset to 0 after the last page.
    ''' </summary>
    Dim iPos As Integer
    ''' <summary>
    ''' Each call measures how many remaining characters fit in the margin rectangle, draws them,
    ''' advances iPos and asks for another page while text remains.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            Dim aFont As New Font("Courier New", 8, FontStyle.Bold)
            Dim l, w, lpp As Integer, r As Rectangle
            Dim top, left As Integer
            With PrintDocument1.DefaultPageSettings
                l = .Bounds.Height - .Margins.Top - .Margins.Bottom
                w = .Bounds.Width - .Margins.Left - .Margins.Right
                top = .Margins.Top : left = .Margins.Left
            End With

            lpp = Math.Round(l / 1)
            'Rectangle for printing page

            r = New Rectangle(left, top, w, l)
            ' LineLimit makes MeasureString count only whole lines, so a page never ends on a
            ' clipped line.
            Dim stFmt As New StringFormat(StringFormatFlags.LineLimit)

            ' Compute the number of characters to be printed
            Dim nChars As Integer, nLines As Integer
            ' Mid is 1-based, so iPos + 1 starts at the same character as Substring(iPos) below.
            ' nChars receives the count that fits on the page.
            e.Graphics.MeasureString(Mid(TextToPrint, iPos + 1), aFont, New SizeF(w, l), stFmt, nChars, nLines)

            ' Draw the text
            e.Graphics.DrawString(TextToPrint.Substring(iPos, nChars), aFont, _
               Brushes.Black, r, stFmt)
            aFont.Dispose() : stFmt.Dispose()

            ' Increase the value iPos to account for printed characters
            iPos += nChars

            ' If all characters were printed, Set HasMorePages
            ' To False and reset iPos, so that it is ready
            ' for the next print operation
            If iPos < TextToPrint.Length Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                iPos = 0
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Rejects empty required fields and a quantity of zero or less, then inserts one SaleItem row.
    ''' It refreshes the item list through showItem and clears TyNa. Any exception shows the "Shed
    ''' Already Used" message, and the connection is closed in Finally.
    ''' </summary>
    Private Sub bsave_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bsave_1.Click

        If qt.Text = "" Or TyNa.Text = "" Or comm.Text = "" Or cBuy.Text = "" Or cNo.Text = "" Or lna.Text = "" Then MsgBox(" Empty Data.") : Exit Sub

        If Val(qt.Text) <= 0 Then MsgBox("Quanty Error..") : Exit Sub
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            ' OleDb ? placeholders are bound by position, not by name, so the 14 parameters below
            ' must stay in SaleItem column order.
            st = "insert into SaleItem values(?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", cNo.Text)
            cmd.Parameters.AddWithValue("?", comm.Text)
            cmd.Parameters.AddWithValue("?", bag.Text)
            cmd.Parameters.AddWithValue("?", ckg.Text)
            cmd.Parameters.AddWithValue("?", qt.Text)
            cmd.Parameters.AddWithValue("?", rat.Text)
            cmd.Parameters.AddWithValue("?", amt.Text)
            cmd.Parameters.AddWithValue("?", CGSTrat.Text)
            cmd.Parameters.AddWithValue("?", TyNa.Text)
            cmd.Parameters.AddWithValue("?", CGSTamt.Text)
            cmd.Parameters.AddWithValue("?", less.Text)
            cmd.Parameters.AddWithValue("?", net.Text)
            cmd.Parameters.AddWithValue("?", uni.Text)
            cmd.Parameters.AddWithValue("?", tyg.Text)
            cmd.ExecuteNonQuery()
            MsgBox(" Successfully Saved Data.")
            st = "select  * from SaleItem where Challan=" & Val(cNo.Text)
            showItem(st)
            TyNa.Text = ""
        Catch ex As Exception
            MsgBox("Shed Already Used." & Environment.NewLine & ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' After a Yes confirmation, deletes the item rows that match challan, commodity, TyNa and tyg.
    ''' r holds how many rows were removed, and the later ledger step uses it.
    ''' </summary>
    Private Sub delete_item_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles delete_item.Click
        Try

            If MessageBox.Show("Confirm Delete Item?", "Delete",
         MessageBoxButtons.YesNo, MessageBoxIcon.Question,
         MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            st = "delete from SaleITEM where Challan=? and Commodity=?  and ShedNo=? and EggType=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", cNo.Text)
            cmd.Parameters.AddWithValue("?", comm.Text)
            cmd.Parameters.AddWithValue("?", TyNa.Text)
            cmd.Parameters.AddWithValue("?", tyg.Text)
            r = cmd.ExecuteNonQuery()
            ' The ledger rows for vno are deleted only when an item row matched. A commodity with
            ' no ledger (LedgerId 0) has no L table, so there is nothing to delete.
            Dim lid As Integer = LedgerId(comm.Text)
            If lid <> 0 And r <> 0 Then
                ' The table name is built from the ledger id; for example, id 7 targets table L7.
                ' The voucher number comes from vno.
                st = "delete from L" & lid & " where vNo=?"
                cmd = New OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", vno.Text)
                cmd.ExecuteNonQuery()
            End If

            st = "select  * from SaleITEM where Challan=" & Val(cNo.Text)
            showItem(st)
        Catch ex As Exception
            MsgBox("Improper Data. " & Environment.NewLine & ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Keeps a per-item stock table named "stock" plus chh, with one row per date. "save" adds qn
    ''' to that date's row or creates the row, and "delete" subtracts qn only when a row for the
    ''' date exists. Any other oper value does nothing.
    ''' </summary>
    Public Sub GunnySale(ByVal oper As String, ByVal chh As String, ByVal qn As Double)
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            If oper = "save" Then
                st = "select * from stock" & chh & " where SDate=?"
                adp = New OleDbDataAdapter(st, cn)
                adp.SelectCommand.Parameters.AddWithValue("?", cdat.Text)
                ds1 = New DataSet()
                r = adp.Fill(ds1, "cha")
                If r = 0 Then
                    ' A new row gets the date in the first column and qn in the fourth; the
                    ' remaining columns start at 0.
                    st = "insert into stock" & chh & " values(?,0,0,?,0)"
                Else
                    ' cdate converts both sides, so the update compares dates rather than text.
                    st = "update stock" & chh & " set Delivered=Delivered+?  where cdate(SDate)=cdate(?)"
                End If
                cmd = New OleDbCommand(st, cn)
                ' Insert binds date then quantity, while update binds quantity then date, to
                ' follow each statement's placeholder order.
                If r = 0 Then
                    cmd.Parameters.AddWithValue("?", cdat.Text)
                    cmd.Parameters.AddWithValue("?", qn)
                Else
                    cmd.Parameters.AddWithValue("?", qn)
                    cmd.Parameters.AddWithValue("?", cdat.Text)
                End If
                r = cmd.ExecuteNonQuery()
            ElseIf oper = "delete" Then
                st = "select * from stock" & chh & " where SDate=?"
                adp = New OleDbDataAdapter(st, cn)
                adp.SelectCommand.Parameters.AddWithValue("?", cdat.Text)
                ds1 = New DataSet()
                r = adp.Fill(ds1, "cha")
                If r <> 0 Then
                    st = "update stock" & chh & " set Delivered=Delivered-?  where cdate(SDate)=cdate(?)"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("?", qn)
                    cmd.Parameters.AddWithValue("?", cdat.Text)
                    r = cmd.ExecuteNonQuery()
                End If
            End If
        Catch ex As Exception
            ' Any exception, including a missing stock table, shows this opening-balance message.
            MsgBox(chh & " has no Opening Balance." & Environment.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the buyer list with past sale buyers plus Sundry Debtors ledger names. UNION drops
    ''' duplicates, and "order by 1" sorts on the single column.
    ''' </summary>
    Private Sub cBuy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBuy.Click
        st = "select distinct Buyer from SaleMaster union select Lname from Ledger where gname='Sundry Debtors' order by 1"
        adp = New OleDbDataAdapter(st, cn)
        ds1 = New DataSet()
        r = adp.Fill(ds1, "cha")
        cBuy.Items.Clear()
        For i = 0 To r - 1
            cBuy.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
        Next
    End Sub


    ''' <summary>
    ''' Fills cAdd from the seventh column of the matching Ledger row. An unknown name clears cAdd
    ''' and shows a message.
    ''' </summary>
    Private Sub cBuy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBuy.SelectedIndexChanged
        Try
            st = "select * from Ledger where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", cBuy.Text)
            ds1 = New DataSet()
            r = adp.Fill(ds1, "cha")
            If r = 0 Then
                MsgBox(" Invalid Buyer Data. Create its Ledger.")
                cAdd.Text = ""
                Exit Sub
            End If
            cAdd.Text = ds1.Tables("cha").Rows(0).Item(6).ToString
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub rat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rat.Leave
        Try
            ' The Double product is stored in a Long, so fractions are rounded to even. For
            ' example, 2150.5 × 3 = 6451.5 becomes 6452 and is shown as "6452.00". Empty or
            ' non-numeric input throws into the message.
            Dim lam As Long = CDbl(rat.Text) * CDbl(qt.Text)
            amt.Text = Format(lam, "0.00")
        Catch ex As Exception
            MsgBox("Wrond Data Input.")
        End Try
    End Sub

    Private Sub rat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rat.TextChanged

    End Sub

    ''' <summary>
    ''' Sets the ledger to the cheque account and its group, shows the bank panel and fills the
    ''' buyer as a direct sale.
    ''' </summary>
    Private Sub rd22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lna.Text = "Cheque-in-Hand"
        lnagrp.Text = "Cash & Bank Balances"
        PanelBnk.Visible = True
        cBuy.Text = "Direct Sale"
    End Sub

    Private Sub rd22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub rd33_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd33.CheckedChanged

    End Sub

    ''' <summary>
    ''' Clears and disables the ledger name, clears the buyer and hides both bank panels.
    ''' </summary>
    Private Sub rd33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rd33.Click
        lna.Text = ""
        lna.Enabled = False
        cBuy.Text = ""
        PanelBankto.Visible = False
        PanelBnk.Visible = False

    End Sub

    ''' <summary>
    ''' Returns the first column of the first Ledger row with this name, passed through Val, or 0
    ''' when there is no match. On an exception it shows a message and returns the Integer default,
    ''' 0. It loads into its own ds2 so ds1 is untouched, but st and adp are overwritten.
    ''' </summary>
    Function LedgerId(ByVal ln As String) As Integer
        Try
            st = "select * from Ledger  where Lname=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", ln)
            Dim ds2 As New DataSet
            Dim rows As Integer = adp.Fill(ds2, "cha")
            If rows Then
                Return Val(ds2.Tables("cha").Rows(0).Item(0).ToString)
            Else
                Return 0
            End If
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Next voucher number is the current maximum plus one; for example, a maximum of 41 gives 42.
    ''' An empty table makes max return null, whose text is "", so numbering starts at 1. On an
    ''' exception it returns 0.
    ''' </summary>
    Function VoucherNo() As Long
        Try
            Dim sql As String = "select max(vNo) from Voucher"
            adp = New OleDbDataAdapter(sql, cn)
            Dim ds2 As New DataSet
            adp.Fill(ds2, "cha")

            If ds2.Tables("cha").Rows(0).Item(0).ToString = "" Then Return 1
            Return ds2.Tables("cha").Rows(0).Item(0) + 1
        Catch ex As Exception
            MsgBox("Not Created." & ex.ToString)

            Exit Function
        End Try

    End Function
    ''' <summary>
    ''' Takes the next voucher number, shows it in vno (which delete_item later reads), and inserts
    ''' the number with the sale date. The connection is closed in Finally.
    ''' </summary>
    Sub VoucherSave()
        Try

            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            vno.Text = VoucherNo()
            st = "insert into Voucher values(?,?)"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno.Text)
            cmd.Parameters.AddWithValue("?", cdat.Text)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

End Class
