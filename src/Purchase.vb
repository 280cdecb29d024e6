''' <summary>
''' Records goods inwards: a master row in Purchase_Master holds the supplier, PO, challan, note and
''' approval fields, and item lines in Purchase_Item add to or take from each item's Stock quantity.
''' Button1 saves the master and enables tab1. Choosing a commodity in mat, or double-clicking a
''' grid line, loads the item's current stock into smat and sqnt. btnsave, iModify and dele_item
''' then change a line and write a new Stock value worked out from sqnt, so sqnt must be loaded
''' first. Selecting an inward in ino reloads its master fields, status and lines, and the status
''' locks or unlocks the entry panels. A sign-in through Button4 enables panApp, whose handlers set
''' the status to 'yes', 'reject' or back to 'no'.
''' </summary>
Public Class Purchase
    ''' <summary>
    ''' i is a shared loop counter and r a shared row count; several handlers declare their own local
    ''' r, so the field carries only the counts of the handlers that do not.
    ''' </summary>
    Private i, r, pid, ur, pp3, qt As Integer
    ''' <summary>
    ''' qtyModify holds the quantity a grid row had when it was loaded (or last modified to), so a
    ''' later modify finds that line and posts only the difference to stock.
    ''' </summary>
    Private par, mt, rema, st, ss, qtyModify As String
    ''' <summary>
    ''' Holds the inward list that fills ino. The delete and approval handlers also reuse it to read
    ''' a status or an inward's lines, so whatever it held before is replaced.
    ''' </summary>
    Dim lds As DataSet

    Private Sub txteno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then mat.Focus()
    End Sub

    ''' <summary>
    ''' Reloads the distinct commodities from Item on every click, so items added through Add_Item
    ''' show up without reopening the form. The list is cleared only after Fill succeeds, so a
    ''' failed query leaves the old entries and is silently ignored.
    ''' </summary>
    Private Sub mat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mat.Click
        Try
            Dim ds As DataSet
            Dim i As Integer

            ds = New DataSet
            st = "select DISTINCT Commodity from Item order by Commodity"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.Fill(ds, "Item")
            mat.Items.Clear()
            For i = 0 To ds.Tables("Item").Rows.Count - 1
                mat.Items.Add(ds.Tables("Item").Rows(i)(0))
            Next i
        Catch ex As Exception

        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Together the Enter handlers set the entry order: mat to uni, qnt to rat, rat or amt to note,
    ''' note to btnsave, and btnsave or dele_item back to mat.
    ''' </summary>
    Private Sub mat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mat.KeyDown
        If e.KeyCode = Keys.Enter Then uni.Focus()
    End Sub


    Private Sub note_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles note.KeyDown
        If e.KeyCode = Keys.Enter Then btnsave.Focus()

    End Sub

    ''' <summary>
    ''' Proposes the next inward number as the highest Purchase_Id plus one, then lists every
    ''' existing Purchase_Id in ino for recall.
    ''' </summary>
    Private Sub purchase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim pp As Integer = 1
        ' Starting at zero means a modify before any grid row is picked finds only lines of
        ' quantity 0.
        qtyModify = 0
        Try
            Dim i, pid As Integer
            cn.Open()
            ds = New DataSet
            st = "select max(Purchase_Id) from Purchase_Master"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            pid = adp.Fill(ds, "pur")

            ' On an empty table, max returns one row holding DBNull, whose ToString is "", so the
            ' first inward is numbered 1. If the current maximum is 41, the form proposes 42.
            If ds.Tables("pur").Rows(0)(0).ToString = "" Then
                ino.Text = 1
            Else
                pp = ds.Tables("pur").Rows(0)(0) + 1
                ino.Text = pp
            End If
            lds = New DataSet
            st = "select * from Purchase_Master"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.Fill(lds, "Pur")
            ino.Items.Clear()
            For i = 0 To lds.Tables("Pur").Rows.Count - 1
                ino.Items.Add(lds.Tables("Pur").Rows(i)(0))
            Next i
            mat.Focus()
        Catch ex As Exception
            MessageBox.Show("Initial Entry." + ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ' pp is still 1 if the failure came before the max was read, or max+1 if it came while
            ' loading the list, so ino always gets a number.
            ino.Text = pp
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Leaving qnt or rat recomputes amt to two decimals; for example, qnt "3" and rat "12.5" give
    ''' "37.50". Text that is not numeric makes the multiplication throw, and the empty Catch leaves
    ''' amt unchanged.
    ''' </summary>
    Private Sub qnt_Leave(sender As System.Object, e As System.EventArgs) Handles qnt.Leave
        Try
            amt.Text = Format(qnt.Text * rat.Text, "0.00")

        Catch ex As Exception

        End Try

    End Sub

    Private Sub rat_Leave(sender As System.Object, e As System.EventArgs) Handles rat.Leave
        Try

            amt.Text = Format(qnt.Text * rat.Text, "0.00")

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Deletes the item lines that match the fields now shown, then lowers the Stock quantity by
    ''' the amount removed and refreshes the grid and its totals.
    ''' </summary>
    Private Sub dele_item_Click(sender As System.Object, e As System.EventArgs) Handles dele_item.Click

        Try
            ' cn is opened before validation. The Exit Sub paths still run Finally, so it is
            ' closed on every route.
            cn.Open()
            If (mat.Text.Trim = "" Or uni.Text.Trim = "" Or qnt.Text.Trim = "") Then
                MessageBox.Show("Data was not Furnished", "Warning", MessageBoxButtons.OK, _
                           MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            ' Only Yes goes ahead; No, Cancel and closing the box all leave without changes.
            If MessageBox.Show("Confirm Deletion. yes/no. Data will not be recover after deletion.", "Delete", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If
            ' A line is matched by item name and quantity within an inward, since one item may
            ' have several lines; stock gives back the quantity of each line deleted.
            st = "delete from  Purchase_Item where Item_Name=? and Purchase_Id=? and Quantity=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Item_Name", mat.Text)
            cmd.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))
            cmd.Parameters.AddWithValue("@Quantity", CDbl(qnt.Text))
            Dim lines As Integer = cmd.ExecuteNonQuery()

            ' For example, with stock 50 and two matching lines of quantity 10, the result is 50 -
            ' 2*10 = 30. If no line matched, lines is 0 and the stock stays the same.
            sqnt.Text = Val(sqnt.Text) - lines * Val(qnt.Text)
            ' Stock is overwritten with the value in sqnt, not changed relative to the stored
            ' quantity, so sqnt must hold the item's stock as loaded by the mat selection or a
            ' grid double-click.
            st = "Update Stock set Quantity=? where Item_Name=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Quantity", CDbl(sqnt.Text))
            cmd.Parameters.AddWithValue("@Item_Name", mat.Text)
            cmd.ExecuteNonQuery()
            mat.Text = ""
            uni.Text = ""
            qnt.Text = ""
            rat.Text = "0"
            iRem.Text = ""
            ' Reloads the inward's lines into dg1. Columns 3 and 5 are Quantity and Amount, in the
            ' order the line insert uses, and their sums make the footer totals.
            Dim ds As New DataSet
            st = "select * from Purchase_Item where Purchase_Id=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))
            Dim r As Integer = adp.Fill(ds, "Purchase_Item")
            dg1.DataSource = ds
            dg1.DataMember = "Purchase_Item"
            icount.Text = "No. of Item=" & r
            Dim tot1, tot2 As Double
            tot1 = 0
            tot2 = 0
            ' With no lines left, both totals stay 0. The loop uses the shared field i as its
            ' counter.
            If r <> 0 Then
                For i = 0 To r - 1
                    tot1 = tot1 + ds.Tables("Purchase_item").Rows(i)(3)
                    tot2 = tot2 + ds.Tables("Purchase_item").Rows(i)(5)
                Next i
            End If
            totq.Text = "Total Quantity=" & tot1
            tota.Text = "Total Amount=" & tot2
            mat.Focus()
        Catch ex As Exception
            MsgBox("Improper Data" + ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Adds one item line to the current inward, adds its quantity to stock (creating the Stock row
    ''' on the item's first purchase), then refreshes the grid, the totals and the running count in
    ''' lbl1.
    ''' </summary>
    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Try
            ' The amount is worked out before cn is opened, so non-numeric qnt or rat text fails
            ' here and goes straight to the "Improper Data" message.
            amt.Text = Format(qnt.Text * rat.Text, "0.00")
            cn.Open()
            If (mat.Text.Trim = "" Or uni.Text.Trim = "" Or qnt.Text.Trim = "") Then
                MessageBox.Show("Data was not Furnished", "Warning", MessageBoxButtons.OK, _
                           MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            ' Zero is accepted; only a negative quantity is refused.
            If Val(qnt.Text) < 0 Then
                MsgBox("Quantity cannot Negetive")
                Exit Sub
            End If
            ' An empty sqnt is treated as stock 0, so the update branch below sets Stock to just
            ' this line's quantity.
            If (sqnt.Text.Trim = "") Then
                sqnt.Text = 0
            End If
            If note.Text = "" Then
                note.Text = "NA"
            End If
            If rat.Text = "" Then
                rat.Text = 0
            End If
            ' The seven values go in column order: Purchase_Id, Item_Name, Unit, Quantity,
            ' Unit_Rate, Amount, Item_Rema. The grid double-click reads columns 1 to 6 back in the
            ' same order.
            st = "insert into Purchase_Item values (?,?,?,?,?,?,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))
            cmd.Parameters.AddWithValue("@Item_Name", mat.Text)
            cmd.Parameters.AddWithValue("@Unit", uni.Text)
            cmd.Parameters.AddWithValue("@Quantity", CDbl(qnt.Text))
            cmd.Parameters.AddWithValue("@Unit_Rate", CDbl(rat.Text))
            cmd.Parameters.AddWithValue("@Amount", CDbl(amt.Text))
            cmd.Parameters.AddWithValue("@Item_Rema", iRem.Text)
            cmd.ExecuteNonQuery()
            ' "NA" is the marker set when the chosen item has no Stock row. This line's quantity
            ' becomes the new row's opening quantity, and the last column is written as the
            ' literal 0.
            If sqnt.Text = "NA" Then
                Dim mt As String
                Dim qt As Double
                sqnt.Text = qnt.Text
                mt = "Enter Re-Order level of the new item '" + smat.Text + "'"
                ' The reorder level comes from an InputBox. The item line is already inserted, so
                ' Cancel (an empty string) or non-numeric input gives a level of 0 and the Stock
                ' row is still made.
                qt = Val(InputBox(mt, "", "0"))
                st = "insert into Stock values(?,?,?,?,0)"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@Item_Name", mat.Text)
                cmd.Parameters.AddWithValue("@Unit", uni.Text)
                cmd.Parameters.AddWithValue("@Quantity", CDbl(qnt.Text))
                cmd.Parameters.AddWithValue("@Reorder", qt)
                cmd.ExecuteNonQuery()
            Else
                ' Adds to the stock that was loaded; for example, 50 on hand plus a line of 12
                ' writes 62 to Stock.
                sqnt.Text = Val(sqnt.Text) + Val(qnt.Text)
                st = "Update Stock set Quantity=? where Item_Name=?"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@Quantity", CDbl(sqnt.Text))
                cmd.Parameters.AddWithValue("@Item_Name", mat.Text)
                cmd.ExecuteNonQuery()
            End If
            mat.Text = ""
            uni.Text = ""
            qnt.Text = ""
            rat.Text = "0"
            iRem.Text = ""
            Dim slNo As Integer
            ' lbl1 counts saves made in this session and is not reset from the row count r; Val of
            ' empty text gives 0, so the first save shows 1.
            slNo = Val(lbl1.Text)
            slNo = slNo + 1
            lbl1.Text = slNo
            Dim ds As New DataSet
            st = "select * from Purchase_Item where Purchase_Id=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))
            Dim r As Integer = adp.Fill(ds, "Purchase_Item")
            dg1.DataSource = ds
            dg1.DataMember = "Purchase_Item"
            icount.Text = "No. of Item=" & r
            Dim tot1, tot2 As Double
            tot1 = 0
            tot2 = 0
            If r <> 0 Then
                For i = 0 To r - 1
                    tot1 = tot1 + ds.Tables("Purchase_item").Rows(i)(3)
                    tot2 = tot2 + ds.Tables("Purchase_item").Rows(i)(5)
                Next i
            End If
            totq.Text = "Total Quantity=" & tot1
            tota.Text = "Total Amount=" & tot2
            mat.Focus()
        Catch ex As Exception
            MsgBox("Improper Data" + ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both btnsave and dele_item, returning focus to mat for the next line.
    ''' </summary>
    Private Sub btnsave_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnsave.KeyDown, dele_item.KeyDown
        If e.KeyCode = Keys.Enter Then
            mat.Focus()
        End If
    End Sub


    Private Sub mat_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles mat.DropDown


    End Sub

    ''' <summary>
    ''' Fills the unit and the current stock for the chosen commodity. uni comes from column 1 of
    ''' the first matching Item row, and if there is no match, Rows(0) throws and uni stays empty.
    ''' </summary>
    Private Sub mat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mat.SelectedIndexChanged

        Try
            cn.Open()
            uni.Text = ""

            st = "select * from Item where Commodity=?"
            ' Fill appends to a table that already exists, so ds2 is cleared first; otherwise
            ' Rows(0) would still be the previous item's row.
            ds2.Clear()
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Commodity", mat.Text)
            adp.Fill(ds2, "Item")


            uni.Text = ds2.Tables("Item").Rows(0)(1)

            Dim ds As New DataSet

            st = "select * from Stock where Item_Name=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Item_Name", mat.Text)
            Dim r As Integer = adp.Fill(ds, "Stock")
            ' Stock column 0 is the item name and column 2 the quantity, in the order the Stock
            ' insert in btnsave uses.
            If (r <> 0) Then
                smat.Text = ds.Tables("Stock").Rows(0)(0)
                sqnt.Text = ds.Tables("Stock").Rows(0)(2)

            Else
                smat.Text = mat.Text
                ' "NA" tells btnsave and the other line handlers that this item has no Stock row
                ' yet.
                sqnt.Text = "NA"
                MsgBox(" Item is not available in Stock.")
            End If
            qnt.Focus()


        Catch ex As Exception
            MsgBox("Improper Data" + ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub


    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        ' Add_Item is shown without blocking this form; commodities it adds reach mat the next
        ' time the list is clicked.
        Dim addi As New Add_Item

        addi.Show()

    End Sub


    Private Sub qnt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles qnt.KeyDown
        If e.KeyCode = Keys.Enter Then rat.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the supplier list from past inwards each time it is clicked, using the shared
    ''' counter i. There is no Try here, unlike most handlers.
    ''' </summary>
    Private Sub sna_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sna.Click
        Dim ds As New DataSet
        st = "select DISTINCT Supplier from Purchase_Master"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        adp.Fill(ds, "pur")
        sna.Items.Clear()
        For i = 0 To ds.Tables("Pur").Rows.Count - 1
            sna.Items.Add(ds.Tables("Pur").Rows(i)(0))
        Next i
    End Sub

    ''' <summary>
    ''' Fills the address from the first earlier inward that has the chosen supplier. If there is
    ''' none or the query fails, sadd keeps its text.
    ''' </summary>
    Private Sub sna_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sna.SelectedIndexChanged

        Try
            Dim ds As New DataSet
            st = "select saddress from Purchase_Master where supplier=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@supplier", sna.Text)
            adp.Fill(ds, "Purchase_Master")
            If (ds.Tables("Purchase_Master").Rows.Count > 0) Then
                sadd.Text = ds.Tables("Purchase_Master").Rows(0)(0)
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub rat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rat.KeyDown, amt.KeyDown
        If e.KeyCode = Keys.Enter Then note.Focus()
    End Sub


    ''' <summary>
    ''' Only inwards whose status column (index 9) is "yes" can be printed. Any error, including a
    ''' non-numeric inward number, is shown.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            Dim ds As New DataSet
            st = "select * from Purchase_Master where Purchase_Id=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))
            Dim r As Integer = adp.Fill(ds, "Purchase_Master")
            If (r = 0) Then
                MsgBox("Wrong Inword No.")
                Exit Sub
            End If
            If ds.Tables("Purchase_Master").Rows(0)(9).ToString = "yes" Then
                ' The trimmed inward number is put in pur_id before Print_Inword is created and
                ' shown.
                pur_id = ino.Text.Trim
                Dim pr As New Print_Inword
                pr.Show()
            Else
                MsgBox(" Unapproved Inword No. can not be printed.")
            End If

        Catch ex As Exception
            MsgBox("Improper Data" + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the master row for the inward number in ino. Blank supplier or address is stored as
    ''' "NA", and blank PO or challan numbers as "*".
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Try
            cn.Open()

            If sadd.Text.Trim = "" Then
                sadd.Text = "NA"
            End If
            If sna.Text.Trim = "" Then
                sna.Text = "NA"
            End If
            ' Without a challan or PO number, that number is stored as "*".
            If cno.Text.Trim = "" Then
                cno.Text = "*"
            End If
            If pno.Text.Trim = "" Then
                pno.Text = "*"
            End If
            ' Nine parameters fill the first nine columns. The next five literals start the inward
            ' as status 'no', with a fixed approval date and "*" for time, approver and reason.
            ' These are columns 9 to 13, which ino_SelectedIndexChanged reads back.
            st = "insert into Purchase_Master values(?,?,?,?,?,?,?,?,?,'no','01-01-2013','*','*','*')"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text.Trim))
            cmd.Parameters.AddWithValue("@Inward_Date", ida.Text.Trim)
            cmd.Parameters.AddWithValue("@Supplier", sna.Text.Trim)
            cmd.Parameters.AddWithValue("@Address", sadd.Text.Trim)
            cmd.Parameters.AddWithValue("@Po_No", pno.Text.Trim)
            cmd.Parameters.AddWithValue("@Po_Date", pda.Text.Trim)
            cmd.Parameters.AddWithValue("@Challan_No", cno.Text.Trim)
            cmd.Parameters.AddWithValue("@Challan_Date", cda.Text.Trim)
            cmd.Parameters.AddWithValue("@Note", note.Text.Trim)
            cmd.ExecuteNonQuery()


            ' tab1, where item lines are entered, is enabled only after the master insert
            ' succeeds, because the lines carry this Purchase_Id.
            tab1.Enabled = True
            MsgBox(" Master Data Saved.")
            tab1.Enabled = True

        Catch ex As Exception
            MsgBox("Duplicate Inword No.")
        Finally
            cn.Close()
        End Try



    End Sub

    ''' <summary>
    ''' Clears the entry fields and the grid, disables line entry until a new master is saved,
    ''' re-enables drig1 and supply, and proposes the next inward number the same way the form load
    ''' does. It runs outside any Try.
    ''' </summary>
    Private Sub refre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refre.Click
        mat.Text = ""
        rat.Text = "0"
        sadd.Text = ""
        sna.Text = ""
        note.Text = ""
        qnt.Text = ""
        uni.Text = ""
        smat.Text = ""
        sqnt.Text = ""
        tota.Text = ""
        totq.Text = ""
        icount.Text = ""
        tab1.Enabled = False
        drig1.Enabled = True
        supply.Enabled = True
        Dim ds2 As New DataSet
        dg1.DataSource = ds2

        Dim ds As New DataSet
        st = "select max(Purchase_Id) from Purchase_Master"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        Dim r As Integer = adp.Fill(ds, "Purchase_Item_Final")

        If ds.Tables("Purchase_Item_Final").Rows(0)(0).ToString = "" Then
            ino.Text = 1
        Else
            ino.Text = ds.Tables("Purchase_Item_Final").Rows(0)(0) + 1
        End If
    End Sub

    Private Sub ino_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ino.Click

    End Sub

    ''' <summary>
    ''' Loads the chosen inward: master columns 1 to 8 go into the header fields, and column 9
    ''' decides the state. "yes" shows Approved and locks tab1, drig1 and supply. "no" shows Not
    ''' Approved and unlocks them. Any other value, such as the 'reject' written by Button7, shows
    ''' Rejected and locks them.
    ''' </summary>
    Private Sub ino_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ino.SelectedIndexChanged
        Dim tot1, tot2 As Double
        Dim r As Integer
        Dim ds As New DataSet
        Try
            st = "select * from Purchase_Master where Purchase_Id=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))
            r = adp.Fill(ds, "Purchase_Master")
            If r <> 0 Then
                ida.Text = ds.Tables("Purchase_Master").Rows(0)(1).ToString
                sna.Text = ds.Tables("Purchase_Master").Rows(0)(2).ToString
                sadd.Text = ds.Tables("Purchase_Master").Rows(0)(3).ToString
                pno.Text = ds.Tables("Purchase_Master").Rows(0)(4).ToString
                pda.Text = ds.Tables("Purchase_Master").Rows(0)(5).ToString
                cno.Text = ds.Tables("Purchase_Master").Rows(0)(6).ToString
                cda.Text = ds.Tables("Purchase_Master").Rows(0)(7).ToString
                note.Text = ds.Tables("Purchase_Master").Rows(0)(8).ToString
                If ds.Tables("Purchase_Master").Rows(0)(9).ToString = "yes" Then

                    appStat.Text = "Approved"
                    tab1.Enabled = False
                    drig1.Enabled = False
                    supply.Enabled = False

                Else
                    If ds.Tables("Purchase_Master").Rows(0)(9).ToString = "no" Then
                        appStat.Text = "Not Approved"
                        tab1.Enabled = True
                        drig1.Enabled = True
                        supply.Enabled = True
                    Else
                        appStat.Text = "Rejected"
                        tab1.Enabled = False
                        drig1.Enabled = False
                        supply.Enabled = False
                    End If
                End If
                ' Columns 10 to 13 are the approval date, time, approver and reason, matching the
                ' approval updates. Once an approver has signed in (panApp enabled), appBy keeps
                ' that approver's name, which the approval updates record.
                appDat.Text = ds.Tables("Purchase_Master").Rows(0)(10).ToString
                appTim.Text = ds.Tables("Purchase_Master").Rows(0)(11).ToString
                If Not panApp.Enabled Then appBy.Text = ds.Tables("Purchase_Master").Rows(0)(12).ToString
                appRea.Text = ds.Tables("Purchase_Master").Rows(0)(13).ToString

                ' Reloads the inward's lines and totals the same way the save, modify and delete
                ' handlers do; columns 3 and 5 are Quantity and Amount.
                Dim ds1 As New DataSet
                st = "select * from Purchase_item where Purchase_Id=?"
                adp = New OleDb.OleDbDataAdapter(st, cn)
                adp.SelectCommand.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))
                r = adp.Fill(ds1, "Purchase_item")
                dg1.DataSource = ds1
                dg1.DataMember = "Purchase_Item"
                icount.Text = "No. of Item=" & r
                tot1 = 0
                tot2 = 0
                If r <> 0 Then
                    For i = 0 To r - 1
                        tot1 = tot1 + ds1.Tables("Purchase_item").Rows(i)(3)
                        tot2 = tot2 + ds1.Tables("Purchase_item").Rows(i)(5)
                    Next i
                End If
                totq.Text = "Total Quantity=" & tot1
                tota.Text = "Total Amount=" & tot2

            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies a grid line into the entry fields so iModify or dele_item can act on it, and loads
    ''' that item's stock as the mat selection does.
    ''' </summary>
    Private Sub dg1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellDoubleClick
        Dim ds As DataSet
        Try

            ' RowIndex is -1 for a header click, and the grid's last row is refused as well, so
            ' only a filled line can be loaded.
            If e.RowIndex < 0 Or e.RowIndex = dg1.RowCount - 1 Then
                MsgBox("Selection is wrong. Double click on cell")
                Exit Sub
            End If


            ' Cells 1 to 6 follow the Purchase_Item column order used by the insert: item, unit,
            ' quantity, rate, amount and remark.
            mat.Text = dg1.Rows(e.RowIndex).Cells(1).Value
            uni.Text = dg1.Rows(e.RowIndex).Cells(2).Value
            qnt.Text = dg1.Rows(e.RowIndex).Cells(3).Value
            rat.Text = dg1.Rows(e.RowIndex).Cells(4).Value
            amt.Text = dg1.Rows(e.RowIndex).Cells(5).Value
            iRem.Text = dg1.Rows(e.RowIndex).Cells(6).Value
            ' Remembers the line's quantity as loaded, so iModify can find the line in the
            ' database after qnt is edited.
            qtyModify = qnt.Text
            ds = New DataSet
            st = "select * from Stock where Item_Name=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Item_Name", mat.Text)
            Dim r As Integer = adp.Fill(ds, "Stock")
            If (r <> 0) Then
                smat.Text = ds.Tables("Stock").Rows(0)(0)
                sqnt.Text = ds.Tables("Stock").Rows(0)(2)

            Else
                smat.Text = mat.Text
                sqnt.Text = "NA"
                MsgBox(" Item is not available in Stock.")
            End If

        Catch ex As Exception
            MsgBox(" Database error")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Updates the line that has this item and the remembered old quantity, adjusts Stock by the
    ''' change in quantity, then refreshes the grid and totals.
    ''' </summary>
    Private Sub iModify_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iModify.Click
        Try

            cn.Open()
            amt.Text = Format(qnt.Text * rat.Text, "0.00")
            ' A line has no key of its own here, so it is found by inward, item name and the old
            ' quantity in qtyModify. If qnt was edited but qtyModify no longer matches any line,
            ' nothing is updated, lines is 0, and the stock value stays the same.
            st = "update Purchase_Item set Quantity=?,Unit_Rate=?,Amount=? ,Item_Rema=? where Purchase_Id=? and item_Name=? and Quantity=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Quantity", CDbl(qnt.Text))
            cmd.Parameters.AddWithValue("@Unit_Rate", CDbl(rat.Text))
            cmd.Parameters.AddWithValue("@Amount", CDbl(amt.Text))
            cmd.Parameters.AddWithValue("@Item_Rema", iRem.Text)
            cmd.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))
            cmd.Parameters.AddWithValue("@Item_Name", mat.Text)
            cmd.Parameters.AddWithValue("@Old_Quantity", CDbl(qtyModify))
            Dim lines As Integer = cmd.ExecuteNonQuery()
            ' New stock equals stock plus the new quantity minus the old one for each line
            ' changed, for example 50 + 12 - 10 = 52. The new quantity is then the line's old one
            ' for a further modify.
            sqnt.Text = Val(sqnt.Text) + lines * (Val(qnt.Text) - Val(qtyModify))
            qtyModify = qnt.Text
            ' As with the other line handlers, Stock gets the absolute value from sqnt, which must
            ' reflect the stored stock before the change.
            st = "Update Stock set Quantity=? where Item_Name=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Quantity", CDbl(sqnt.Text))
            cmd.Parameters.AddWithValue("@Item_Name", mat.Text)
            cmd.ExecuteNonQuery()
            Dim ds As New DataSet
            st = "select * from Purchase_Item where Purchase_Id=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))
            Dim r As Integer = adp.Fill(ds, "Purchase_Item")
            dg1.DataSource = ds
            dg1.DataMember = "Purchase_Item"
            icount.Text = "No. of Item=" & r
            Dim tot1, tot2 As Double
            tot1 = 0
            tot2 = 0
            If r <> 0 Then
                For i = 0 To r - 1
                    tot1 = tot1 + ds.Tables("Purchase_item").Rows(i)(3)
                    tot2 = tot2 + ds.Tables("Purchase_item").Rows(i)(5)
                Next i
            End If
            totq.Text = "Total Quantity=" & tot1
            tota.Text = "Total Amount=" & tot2

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Compares u1 and p1 against three fixed user and password pairs. A match enables panApp and
    ''' puts that user's display name in appBy, which the approval updates record; any other input
    ''' disables panApp.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If u1.Text = "rsen" And p1.Text = "<PASSWORD_1>" Then
            panApp.Enabled = True
            appBy.Text = "Ravi Sen"
        Else
            If u1.Text = "amitra" And p1.Text = "<PASSWORD_2>" Then
                panApp.Enabled = True
                appBy.Text = "Amit Mitra"
            Else
                If u1.Text = "mdas" And p1.Text = "<PASSWORD_3>" Then
                    panApp.Enabled = True
                    appBy.Text = "Mr.Das"
                Else
                    MsgBox("Invalid user.")
                    panApp.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes a whole inward that is not approved. It first takes each line's quantity back out of
    ''' Stock, then deletes the lines, then the master row.
    ''' </summary>
    Private Sub dele_inward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dele_inward.Click
        Try
            cn.Open()
            If ino.Text.Trim = "" Then
                MessageBox.Show("Data was not Furnished", "Warning", MessageBoxButtons.OK, _
                           MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            If MessageBox.Show("Confirm Deletion. yes/no. Data will not be recover after deletion.", "Delete", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If
            lds = New DataSet
            st = "select approve from Purchase_Master where Purchase_Id=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))

            r = adp.Fill(lds, "Pur")
            ' Any status other than "yes" is only shown, and deletion goes on. A Purchase_Id with
            ' no master row stops here.
            If (r <> 0) Then
                ss = lds.Tables("Pur").Rows(0)(0).ToString
                If ss = "yes" Then
                    MsgBox("Approved Requisition Can Not Be Deleted/Modified.")
                    Exit Sub
                Else

                    MsgBox("Approval Status :" + ss)

                End If
            Else
                MsgBox("Invalid Inward No.")
                Exit Sub
            End If
            ' The lines are read before they are deleted because their quantities (column 3) and
            ' item names (column 1) drive the stock reversal.
            st = "select * from Purchase_Item where Purchase_Id=?"
            lds = New DataSet
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))
            r = adp.Fill(lds, "Pur")
            For i = 0 To r - 1

                ' Unlike the single-line handlers, this subtracts inside SQL from the stored
                ' Quantity, so it does not depend on sqnt. An item with no Stock row simply
                ' matches no row.
                st = "Update Stock set Quantity=Quantity-? where Item_Name=?"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@Quantity", lds.Tables("Pur").Rows(i)(3))
                cmd.Parameters.AddWithValue("@Item_Name", lds.Tables("Pur").Rows(i)(1))
                cmd.ExecuteNonQuery()
            Next i

            st = "delete from  Purchase_Item where Purchase_Id=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))
            cmd.ExecuteNonQuery()

            st = "delete from  Purchase_master where Purchase_Id=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))
            cmd.ExecuteNonQuery()
            MsgBox("Deletion Completed.")
            mat.Text = ""
            uni.Text = ""
            qnt.Text = ""
            rat.Text = "0"
            ' Clears the grid; the item count and total labels keep their old text until an inward
            ' is loaded again.
            Dim ds As New DataSet
            dg1.DataSource = ds

        Catch ex As Exception
            MsgBox("Improper Data" + ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Marks the inward approved and records the date, time, approver and reason from the approval
    ''' panel. appTim and appBy must not be empty.
    ''' </summary>
    Private Sub approve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles approve.Click
        Try

            cn.Open()
            If appTim.Text = "" Or appBy.Text = "" Then
                MsgBox("Empty Data")
                Exit Sub
            Else
                If MessageBox.Show("Confirm Approval. yes/no.", "Approval", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                    Exit Sub
                End If
                lds = New DataSet
                st = "select approve from Purchase_Master where Purchase_Id=?"
                adp = New OleDb.OleDbDataAdapter(st, cn)
                adp.SelectCommand.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))

                r = adp.Fill(lds, "Pur")
                ' The status is read before the update so an inward already approved is refused; a
                ' rejected one can still be approved.
                If (r <> 0) Then
                    ss = lds.Tables("Pur").Rows(0)(0).ToString
                    If ss = "yes" Then
                        MsgBox("Already Approved.")

                        Exit Sub
                    Else
                        MsgBox("Approval Status :" + ss)

                    End If
                Else
                    MsgBox("Invalid Inward No.")
                    Exit Sub
                End If
                st = "update Purchase_master set approve='yes',approve_date=?,approve_time=?,approve_by=?,reason=?  where Purchase_Id=?" ' yes means approved
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@approve_date", appDat.Text)
                cmd.Parameters.AddWithValue("@approve_time", appTim.Text)
                cmd.Parameters.AddWithValue("@approve_by", appBy.Text)
                cmd.Parameters.AddWithValue("@reason", appRea.Text)
                cmd.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))
                ' r is the number of rows updated; 0 means no row had that Purchase_Id, and then
                ' no success message appears.
                r = cmd.ExecuteNonQuery()
                If (r <> 0) Then
                    MsgBox("Successfully Update")
                    appStat.Text = " Approved."
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Works like approve but writes 'reject'. An approved inward cannot be rejected, while one
    ''' already rejected can be rejected again with new details.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try

            cn.Open()
            If appTim.Text = "" Or appBy.Text = "" Then
                MsgBox("Empty Data")
                Exit Sub
            End If
            If MessageBox.Show("Confirm rejection. yes/no. ", "Rejection", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If
            lds = New DataSet

            st = "select approve from Purchase_Master where Purchase_Id=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))

            r = adp.Fill(lds, "Pur")
            If (r <> 0) Then
                ss = lds.Tables("Pur").Rows(0)(0).ToString
                If ss = "yes" Then
                    MsgBox("Already Approved.")

                    Exit Sub
                Else
                    MsgBox("Approval Status :" + ss)

                End If
            Else
                MsgBox("Invalid Inward No.")
                Exit Sub
            End If
            st = "update Purchase_master set approve='reject',approve_date=?,approve_time=?,approve_by=?,reason=? where Purchase_Id=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@approve_date", appDat.Text)
            cmd.Parameters.AddWithValue("@approve_time", appTim.Text)
            cmd.Parameters.AddWithValue("@approve_by", appBy.Text)
            cmd.Parameters.AddWithValue("@reason", appRea.Text)
            cmd.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))
            r = cmd.ExecuteNonQuery()
            If (r <> 0) Then
                MsgBox("Successfully Update")
                appStat.Text = " Rejected."
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Each status option reloads ino with inwards of one status: all, 'yes', 'no' or 'reject'. The
    ''' query text passes through the shared field ss.
    ''' </summary>
    Private Sub r1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles r1.CheckedChanged
        ss = "select * from Purchase_Master"
        loadInword(ss)
    End Sub

    Private Sub rAppr_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rAppr.CheckedChanged
        ss = "select * from Purchase_Master where approve='yes'"
        loadInword(ss)
    End Sub

    Private Sub rWait_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rWait.CheckedChanged
        ss = "select * from Purchase_Master where approve='no'"
        loadInword(ss)
    End Sub

    Private Sub rRej_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rRej.CheckedChanged
        ss = "select * from Purchase_Master where approve='reject'"
        loadInword(ss)
    End Sub
    ''' <summary>
    ''' The parameter st hides the field st of the same name. Clearing ino.Text means no inward
    ''' stays selected after the list changes.
    ''' </summary>
    Sub loadInword(ByVal st As String)
        lds = New DataSet
        adp = New OleDb.OleDbDataAdapter(st, cn)
        adp.Fill(lds, "Pur")
        ino.Items.Clear()
        For i = 0 To lds.Tables("Pur").Rows.Count - 1
            ino.Items.Add(lds.Tables("Pur").Rows(i)(0))
        Next i
        ino.Text = ""
    End Sub

    ''' <summary>
    ''' Sends an approved inward back to status 'no' and records who did it and why; only an inward
    ''' whose status is "yes" is accepted. Once it is reloaded through ino, its entry panels unlock
    ''' again.
    ''' </summary>
    Private Sub appUpdate_Click(sender As System.Object, e As System.EventArgs) Handles appUpdate.Click

        Try

            cn.Open()
            If appTim.Text = "" Or appBy.Text = "" Then
                MsgBox("Empty Data")
                Exit Sub
            Else
                If MessageBox.Show("Confirm Approval for Update. yes/no.", "Approval", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                    Exit Sub
                End If
                lds = New DataSet
                st = "select approve from Purchase_Master where Purchase_Id=?"
                adp = New OleDb.OleDbDataAdapter(st, cn)
                adp.SelectCommand.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))

                r = adp.Fill(lds, "Pur")
                If (r <> 0) Then
                    ss = lds.Tables("Pur").Rows(0)(0).ToString
                    If ss <> "yes" Then
                        MsgBox("This is not Approved Requisition. Status :" + ss)

                        Exit Sub
                    End If
                Else
                    MsgBox("Invalid Inward No.")
                    Exit Sub
                End If
                st = "update Purchase_master set approve='no',approve_date=?,approve_time=?,approve_by=?,reason=?  where Purchase_Id=?"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@approve_date", appDat.Text)
                cmd.Parameters.AddWithValue("@approve_time", appTim.Text)
                cmd.Parameters.AddWithValue("@approve_by", appBy.Text)
                cmd.Parameters.AddWithValue("@reason", appRea.Text)
                cmd.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))
                r = cmd.ExecuteNonQuery()
                If (r <> 0) Then
                    MsgBox("Successfully Update")
                    appStat.Text = " Not Approved."
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites the supplier, address, challan number and date, and note (column inote) of the
    ''' current inward. The PO fields and the status are left as they are. The SQL text is shown in
    ''' a message box before it runs.
    ''' </summary>
    Private Sub suppModi_Click(sender As System.Object, e As System.EventArgs) Handles suppModi.Click
        Try
            cn.Open()
            st = "update Purchase_master set supplier=?,saddress=?,challan_no=?,challan_date=?,inote=? where Purchase_Id=?"
            MsgBox(st)
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@supplier", sna.Text)
            cmd.Parameters.AddWithValue("@saddress", sadd.Text)
            cmd.Parameters.AddWithValue("@challan_no", cno.Text)
            cmd.Parameters.AddWithValue("@challan_date", cda.Text)
            cmd.Parameters.AddWithValue("@inote", note.Text)
            cmd.Parameters.AddWithValue("@Purchase_Id", CDbl(ino.Text))
            r = cmd.ExecuteNonQuery()
            If (r <> 0) Then
                MsgBox("Successfully Update")
            End If

        Catch ex As Exception
            MsgBox("Invalid No." + ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ' A cash purchase stores "CASH" as the supplier and locks sna so it cannot be edited.
        sna.Text = "CASH"
        sna.Enabled = False
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' Unlocks sna but leaves its text, so "CASH" stays until it is changed.
        sna.Enabled = True
    End Sub
End Class
