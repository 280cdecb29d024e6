''' <summary>
''' A form that records stock issued under a numbered chit. Button4 saves the chit's master row
''' (number, date text, recipient, address) to Issue_Master and enables tab1. Item rows can then be
''' added, changed or removed in Issue_Item. Each item change also rewrites the item's Stock
''' quantity from the on-hand figure shown in txtqty, so an item must be chosen in txtpar1 (which
''' loads that figure) before its quantity is issued or adjusted. After each change the grid, item
''' count and total quantity are refilled from Issue_Item. Handlers share the fields st, adp, cmd, r
''' and i, and qtyModify carries a row's old quantity from a grid double-click to modify_item_Click.
''' </summary>
Public Class Issue
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' st holds the SQL text of the query about to run and is overwritten by every handler; ss
    ''' holds the highest Issue_Id as text.
    ''' </summary>
    Dim st, ss As String

    ''' <summary>
    ''' dd1 holds the grid's data after a save or an item deletion; lds is shared by cno_Click and
    ''' Button3_Click, while other handlers declare a local lds of their own.
    ''' </summary>
    Dim dd1, lds As DataSet
    ''' <summary>
    ''' r receives the row count returned by the latest Fill and bounds the loops that build the
    ''' count and total labels.
    ''' </summary>
    Dim pid, qt, ur, r, pp3 As Integer
    ''' <summary>
    ''' qtyModify keeps the quantity of the grid row last double-clicked, which modify_item_Click
    ''' uses both to find that row and to work out the stock change.
    ''' </summary>
    Dim par, m_t, rema, qtyModify As String
    ''' <summary>
    ''' Shared loop index, reset by each For loop that uses it.
    ''' </summary>
    Private i As Integer
    ''' <summary>
    ''' Fills the commodity list and the recipient list, and proposes the next chit number.
    ''' </summary>
    Private Sub Issue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            cn.Open()
            ' Clearing first keeps rows from an earlier fill from being added to the commodity
            ' list a second time.
            ds.Clear()

            txtpar1.SelectedItem = "Select An Item"
            st = "select DISTINCT Commodity from Item order by Commodity"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.Fill(ds, "Item")

            For i = 0 To ds.Tables("Item").Rows.Count - 1
                txtpar1.Items.Add(ds.Tables("Item").Rows(i).Item(0))
            Next
            txtpar1.Sorted = True
            st = "select max(Issue_Id) from Issue_Master"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds = New DataSet
            r = adp.Fill(ds, "Issue_Master")
            ' With no master rows, max returns one row holding DBNull, whose ToString is empty, so
            ' the first chit is 1. Otherwise VB adds the number to the text numerically: a max of
            ' 41 gives 42.
            ss = ds.Tables("Issue_Master").Rows(0).Item(0).ToString
            If ss = "" Then
                cno.Text = 1
            Else
                cno.Text = ss + 1
            End If


            ' This local lds hides the field of the same name inside this method.
            Dim lds As New DataSet
            st = "select DISTINCT Issue_to from Issue_Master"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.Fill(lds, "Issue_Master")
            For i = 0 To lds.Tables("Issue_Master").Rows.Count - 1
                ito.Items.Add(lds.Tables("Issue_Master").Rows(i).Item(0))
            Next

            txtpar1.Focus()
        Catch ex As Exception
            ' Any failure while loading lists shows this message. The Finally block still closes
            ' the connection.
            MsgBox(" Initial Entry. ")

        Finally
            cn.Close()

        End Try

    End Sub
    ''' <summary>
    ''' When a commodity is chosen, its Stock row supplies the item field and the on-hand quantity,
    ''' and the first matching Item row supplies the type.
    ''' </summary>
    Private Sub txtpar1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpar1.SelectedIndexChanged

        Try

            cn.Open()
            cmbtype1.Text = ""
            st = "select * from Stock where Item_Name=?"
            ds3.Clear()
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", txtpar1.Text)
            Dim ch1 As Integer = adp.Fill(ds3, "Stock")
            If ch1 > 0 Then

                ' Column 2 of Stock is the quantity that the save, delete and modify handlers
                ' later reduce or raise and write back.
                txtitem.Text = ds3.Tables("Stock").Rows(0).Item(0)
                txtqty.Text = ds3.Tables("Stock").Rows(0).Item(2)
                ' Save is enabled only when the item has a Stock row, so an issue is never
                ' recorded without stock to take it from.
                btnsave.Enabled = True

            Else
                btnsave.Enabled = False
                txtitem.Text = ""
                txtqty.Text = ""
                MsgBox("No Item in Stock")
                ' Leaving here still runs Finally, which closes cn.
                Exit Sub


            End If
            st = "select * from Item where Commodity=?"
            ds2.Clear()
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(txtpar1.SelectedItem))
            cn.Close()
            cn.Open()
            adp.Fill(ds2, "Item")
            ' If no Item row matches the commodity, Rows(0) throws and the Catch shows the full
            ' exception.
            cmbtype1.Text = ds2.Tables("Item").Rows(0).Item(1)
            cn.Close()
            txtq1.Focus()

        Catch ex As Exception
            MsgBox(" Have Error" + ex.ToString)
        Finally
            cn.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus txtpar1 → txtq1 → txtrem → btnsave → txtpar1, so the form can be filled
    ''' without the mouse.
    ''' </summary>
    Private Sub txtrem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtrem.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnsave.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Adds one item to the open chit: checks fields and stock, inserts the Issue_Item row, writes
    ''' the reduced stock, then refreshes the grid and totals.
    ''' </summary>
    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Try
            Dim chk As Integer
            Dim ch As Double
            cn.Open()
            ' VB compares a string with Nothing as if it were empty, so a blank type fails this
            ' check.
            If cno.Text = "" Or txtpar1.Text.Trim = "" Or cmbtype1.Text.Trim = Nothing Or txtq1.Text.Trim = "" Or ito.Text.Trim = "" Or iad.Text.Trim = "" Then
                MessageBox.Show("Some Fields are Empty.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            ' A blank remark is stored as "NA".
            If txtrem.Text = "" Then
                txtrem.Text = "NA"
            End If
            ' Val reads the leading number and gives 0 for text without one. With 7 on hand and 5
            ' requested, txtqty becomes 2; with 5 on hand and 7 requested, the result is -2 and
            ' the issue is refused.
            If (Val(txtqty.Text) - Val(txtq1.Text)) >= 0 Then
                txtqty.Text = Val(txtqty.Text) - Val(txtq1.Text)
            Else
                MsgBox(" Out of Stock. ")

                Exit Sub
            End If

            ' The five values go in table column order: chit number, item, type, quantity, remark.
            ' Grid cells 1 to 4 and the delete and modify queries rely on this order.
            st = "insert into Issue_Item values (?,?,?,?,?)"

            cmd = New OleDb.OleDbCommand(st, cn)
            ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls must
            ' follow the order of the ? marks.
            cmd.Parameters.AddWithValue("?", Val(cno.Text))
            cmd.Parameters.AddWithValue("?", txtpar1.Text)
            cmd.Parameters.AddWithValue("?", cmbtype1.Text)
            cmd.Parameters.AddWithValue("?", Val(txtq1.Text))
            cmd.Parameters.AddWithValue("?", txtrem.Text)
            cmd.ExecuteNonQuery()

            ' The new quantity is written as an absolute value, so it must already hold the
            ' on-hand figure minus the issued quantity.
            st = "Update Stock set Quantity=? where Item_Name=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", Val(txtqty.Text))
            cmd.Parameters.AddWithValue("?", txtpar1.Text)
            cmd.ExecuteNonQuery()
            cn.Close()
            txtpar1.Text = ""
            cmbtype1.Text = ""
            txtq1.Text = ""

            txtrem.Text = ""
            ' lbl1 counts saves made on this form; Val of an empty label is 0, so the first save
            ' shows 1.
            chk = Val(lbl1.Text) + 1
            lbl1.Text = chk
            st = "select * from Issue_Item where Issue_Id=?"
            dd1 = New DataSet
            dg1.DataSource = dd1
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", Val(cno.Text))
            ' The table is named Purchase_Item in the DataSet, and DataMember must use that same
            ' name for the grid to show it.
            r = adp.Fill(dd1, "Purchase_Item")
            dg1.DataSource = dd1
            dg1.DataMember = "Purchase_Item"
            icount.Text = "No. of Item=" & r
            ch = 0
            If r <> 0 Then
                For i = 0 To r - 1
                    ' Column 3 is the quantity. DataSet table lookup ignores case when only one
                    ' table matches, so "Purchase_item" finds the table. Rows of 5 and 3 give
                    ' "Total Quantity=8".
                    ch = ch + dd1.Tables("Purchase_item").Rows(i).Item(3)
                Next
            End If
            totq.Text = "Total Quantity=" & ch
            txtpar1.Focus()
        Catch ex As Exception
            MsgBox(" Empty Field. " + ex.ToString)
            Exit Sub
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub btnsave_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnsave.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtpar1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Keys other than digits, keypad digits, Backspace, Enter, period and decimal point, such as
    ''' Tab, Delete or the arrows, raise the warning and clear the box.
    ''' </summary>
    Private Sub txtq1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtq1.KeyDown
        If Not ((e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9) Or (e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9) Or e.KeyCode = Keys.Back Or e.KeyCode = Keys.Enter Or e.KeyCode = Keys.OemPeriod Or e.KeyCode = Keys.Decimal) Then
            MsgBox("Enter A Number")
            txtq1.Text = ""

        End If
        If e.KeyCode = Keys.Enter Then
            txtrem.Focus()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts the first recipient returned into ito. The query sets no order, and any error is
    ''' ignored.
    ''' </summary>
    Private Sub ito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ito.Click
        Try
            Dim lds = New DataSet
            st = "select distinct issue_to from Issue_Master"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.Fill(lds, "Issue_Master")
            If lds.Tables("Issue_Master").Rows.Count > 0 Then
                ito.Text = lds.Tables("Issue_Master").Rows(0).Item(0)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Fills the address from the first master row for the chosen recipient and leaves it unchanged
    ''' when none is found.
    ''' </summary>
    Private Sub ito_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ito.SelectedIndexChanged
        Try
            Dim lds = New DataSet
            st = "select iaddress from Issue_Master where Issue_to=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", ito.Text)
            adp.Fill(lds, "Issue_Master")
            If lds.Tables("Issue_Master").Rows.Count > 0 Then
                iad.Text = lds.Tables("Issue_Master").Rows(0).Item(0)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the print form for the chit in cno, but only if Issue_Master has that chit. There is
    ''' no Try here, so a query failure is raised out of the handler.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim lds = New DataSet
        st = "select * from issue_Master where issue_Id=?"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", Val(cno.Text))
        Dim ch2 As Integer = adp.Fill(lds, "Purchase_Master")
        If ch2 = 0 Then
            MsgBox("Wrong Chit No.")
            Exit Sub
        End If
        ' iss_id is set to the trimmed chit number before Print_Issue is created.
        iss_id = cno.Text.Trim
        Dim newform5 As New Print_Issue
        newform5.Show()
    End Sub

    ''' <summary>
    ''' Saves the master row for the chit: number, date as typed, recipient and address.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            cn.Open()
            If cno.Text.Trim = "" Or ito.Text.Trim = "" Or iad.Text.Trim = "" Then
                MessageBox.Show("Some Fields are Empty.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

                Exit Sub
            End If
            st = "insert into Issue_Master values(?,?,?,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", Val(cno.Text.Trim()))
            cmd.Parameters.AddWithValue("?", txtdate.Text.Trim())
            cmd.Parameters.AddWithValue("?", ito.Text.Trim())
            cmd.Parameters.AddWithValue("?", iad.Text.Trim)
            cmd.ExecuteNonQuery()
            MsgBox("Save Master Data.")
            ' tab1 is enabled only when the insert succeeds, because an exception skips this line.
            tab1.Enabled = True
        Catch ex As Exception
            MsgBox(" Empty Field. " + ex.ToString)

        Finally
            cn.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Starts a new chit: proposes the next number the same way as the load handler, disables tab1
    ''' until the master is saved, and blanks the fields and grid.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            st = "select max(Issue_Id) from Issue_Master"

            adp = New OleDb.OleDbDataAdapter(st, cn)
            ds = New DataSet
            r = adp.Fill(ds, "Issue_Master")
            ss = ds.Tables("Issue_Master").Rows(0).Item(0).ToString
            If ss = "" Then
                cno.Text = 1
            Else
                cno.Text = ss + 1
            End If
            tab1.Enabled = False
            ito.Text = ""
            iad.Text = ""
            txtitem.Text = ""
            txtqty.Text = ""
            txtpar1.Text = ""
            totq.Text = ""
            ' Binding an empty DataSet clears the grid.
            Dim dd
            dd = New DataSet
            dg1.DataSource = dd
        Catch ex As Exception
            MsgBox(" Empty Field. " + ex.ToString)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Refills the chit list with column 0 of every Issue_Master row. Clearing first keeps repeated
    ''' clicks from adding duplicates.
    ''' </summary>
    Private Sub cno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cno.Click
        lds = New DataSet
        st = "select * from issue_Master"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        adp.Fill(lds, "Issue_Master")
        cno.Items.Clear()
        For i = 0 To lds.Tables("issue_Master").Rows.Count - 1
            cno.Items.Add(lds.Tables("issue_Master").Rows(i).Item(0))
        Next
    End Sub

    ''' <summary>
    ''' Deletes a whole chit. Its items' quantities are first returned to Stock, then the master row
    ''' and the item rows are removed.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            cn.Open()
            If cno.Text.Trim = "" Then
                MessageBox.Show("Data was not Furnished", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            ' The default button is No, and both No and Cancel leave without changes.
            Dim result As DialogResult = MessageBox.Show("Confirm Deletion. yes/no. Data will not be recover after deletion.", "Delete", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            st = "select * from issue_Item where Issue_Id=?"
            lds = New DataSet
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", Val(cno.Text))
            r = adp.Fill(lds, "Pur")
            For i = 0 To r - 1
                ' The quantity is added to what is stored instead of being overwritten. With 12 in
                ' stock and a row of 5, stock becomes 17.
                st = "Update Stock set Quantity=Quantity+? where Item_Name=?"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("?", lds.Tables("Pur").Rows(i).Item(3))
                cmd.Parameters.AddWithValue("?", lds.Tables("Pur").Rows(i).Item(1).ToString)
                cmd.ExecuteNonQuery()
            Next
            st = "delete from  issue_master where Issue_Id=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", Val(cno.Text))
            cmd.ExecuteNonQuery()

            st = "delete from  issue_Item where Issue_Id=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", Val(cno.Text))
            cmd.ExecuteNonQuery()
            MsgBox("Deletion Completed.")
            ito.Text = ""
            iad.Text = ""
            txtitem.Text = ""
            txtqty.Text = ""

            Dim dd = New DataSet
            dg1.DataSource = dd
        Catch ex As Exception
            MsgBox("Improper Data" + ex.ToString)
            Exit Sub
        Finally
            cn.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Loads the chosen chit's master fields, then its items into the grid with the count and
    ''' total.
    ''' </summary>
    Private Sub cno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cno.SelectedIndexChanged
        Try
            st = "select * from Issue_Master where Issue_Id=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", Val(cno.Text))
            ds = New DataSet
            r = adp.Fill(ds, "Issue_Master")
            If r <> 0 Then
                txtdate.Text = ds.Tables("Issue_Master").Rows(0).Item(1).ToString
                ito.Text = ds.Tables("Issue_Master").Rows(0).Item(2).ToString
                iad.Text = ds.Tables("Issue_Master").Rows(0).Item(3).ToString
            Else
                MsgBox("Invalid Chit No.")
                Exit Sub
            End If
            ' The grid is blanked first so the previous chit's rows do not remain shown if the
            ' item query fails.
            Dim dd As New DataSet
            dg1.DataSource = dd
            st = "select * from Issue_Item where Issue_Id=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", Val(cno.Text))
            r = adp.Fill(dd, "Purchase_item")
            dg1.DataSource = dd
            dg1.DataMember = "Purchase_Item"
            icount.Text = "No. of Item=" & r
            Dim ch1, ch2 As Double
            ch2 = 0
            ch1 = 0
            If r <> 0 Then
                For i = 0 To r - 1
                    ch2 = ch2 + dd.Tables("Purchase_item").Rows(i).Item(3)
                Next
            End If

            totq.Text = "Total Quantity=" & ch2
        Catch ex As Exception
            MsgBox(" Empty Field. " + ex.ToString)
            Exit Sub
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Removes item rows from the chit. They are matched by the item in txtpar1 and the quantity in
    ''' txtq1, usually filled by double-clicking a grid row. Stock is rebuilt from txtqty, so that
    ''' box must hold the item's current stock.
    ''' </summary>
    Private Sub dele_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dele_item.Click
        Try
            Dim ch1, ch2 As Double
            cn.Open()
            If txtpar1.Text.Trim = "" Or txtq1.Text.Trim = "" Then
                MessageBox.Show("Data was not Furnished", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            Dim result As DialogResult = MessageBox.Show("Confirm Deletion. yes/no. Data will not be recover after deletion.", "Delete", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            ' A row is matched by item and quantity, since one item may be on several rows of
            ' the chit.
            st = "delete from  issue_Item where Parti=? and Issue_Id=? and Quantity=?"

            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", txtpar1.Text)
            cmd.Parameters.AddWithValue("?", Val(cno.Text))
            cmd.Parameters.AddWithValue("?", Val(txtq1.Text))
            ' If no row matches, rows is 0 and the stock written back stays as it is.
            Dim rows As Integer = cmd.ExecuteNonQuery()
            ' The removed quantity of each row deleted is added back to the shown stock and
            ' written as the new total. With 7 on hand and 5 removed, stock becomes 12.
            txtqty.Text = Val(txtqty.Text) + rows * Val(txtq1.Text)
            st = "Update Stock set Quantity=? where Item_Name=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", Val(txtqty.Text))
            cmd.Parameters.AddWithValue("?", txtpar1.Text)
            cmd.ExecuteNonQuery()
            txtpar1.Text = ""
            cmbtype1.Text = ""
            txtq1.Text = ""

            txtrem.Text = ""

            dd1 = New DataSet

            st = "select * from issue_Item where issue_Id=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", Val(cno.Text))
            ' The table is named issue_Item here, and DataMember and the total loop look it up by
            ' that name, ignoring case.
            r = adp.Fill(dd1, "issue_Item")
            dg1.DataSource = dd1
            dg1.DataMember = "issue_Item"
            icount.Text = "No. of Item=" & r
            ch2 = 0
            ch1 = 0
            If r <> 0 Then
                For i = 0 To r - 1
                    ch2 = ch2 + dd1.Tables("issue_item").Rows(i).Item(3)
                Next
            End If

            totq.Text = "Total Quantity=" & ch2
        Catch ex As Exception
            MsgBox("Improper Data" + ex.ToString)
            Exit Sub
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Copies a grid row into the edit boxes for deletion or modification.
    ''' </summary>
    Private Sub dg1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellDoubleClick
        Try
            ' Header clicks (index -1) are refused, and so is the last row, which in a grid that
            ' allows adding rows is the empty new row.
            If e.RowIndex < 0 Or e.RowIndex = dg1.RowCount - 1 Then
                MsgBox("Selection is wrong. Double click on cell")
                Exit Sub
            End If

            ' Cells 1 to 4 are item, type, quantity and remark, in Issue_Item column order.
            txtpar1.Text = dg1.Rows(e.RowIndex).Cells(1).Value
            cmbtype1.Text = dg1.Rows(e.RowIndex).Cells(2).Value
            txtq1.Text = dg1.Rows(e.RowIndex).Cells(3).Value
            txtrem.Text = dg1.Rows(e.RowIndex).Cells(4).Value
            qtyModify = txtq1.Text
        Catch ex As Exception
            MsgBox(" Database error")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Changes the quantity and remark of one chit row and moves stock by the difference between
    ''' the new and old quantities.
    ''' </summary>
    Private Sub modify_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modify_item.Click
        Try
            cn.Open()
            ' As in save, a change that would take stock below zero is refused.
            If Val(txtqty.Text) - Val(txtq1.Text) + Val(qtyModify) < 0 Then
                MsgBox(" Out of Stock. ")
                Exit Sub
            End If
            ' The row is matched by item and its old quantity, since one item may be on several
            ' rows of the chit.
            st = "update issue_Item set Quantity=?,iRemark=? where issue_Id=? and Parti=? and Quantity=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", Val(txtq1.Text))
            cmd.Parameters.AddWithValue("?", txtrem.Text)
            cmd.Parameters.AddWithValue("?", Val(cno.Text))
            cmd.Parameters.AddWithValue("?", txtpar1.Text)
            cmd.Parameters.AddWithValue("?", Val(qtyModify))
            ' If no row has the old quantity, rows is 0 and stock is written back unchanged.
            Dim rows As Integer = cmd.ExecuteNonQuery()
            ' Stock is on hand minus new plus old for each row changed. With 40 on hand, 10
            ' originally and 15 now, stock becomes 35. The new quantity is then the row's old one.
            txtqty.Text = Val(txtqty.Text) - rows * (Val(txtq1.Text) - Val(qtyModify))
            qtyModify = txtq1.Text
            st = "Update Stock set Quantity=? where Item_Name=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", Val(txtqty.Text))
            cmd.Parameters.AddWithValue("?", txtpar1.Text)
            cmd.ExecuteNonQuery()

            Dim dd = New DataSet
            ' This local r hides the field, so this refresh does not change the shared row count.
            Dim r As Integer

            st = "select * from issue_Item where issue_Id=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", Val(cno.Text))
            r = adp.Fill(dd, "Purchase_Item")
            dg1.DataSource = dd
            dg1.DataMember = "Purchase_Item"
            icount.Text = "No. of Item=" & r
            Dim ch1, ch2 As Double
            ch2 = 0
            ch1 = 0
            If r <> 0 Then
                For i = 0 To r - 1
                    ch2 = ch2 + dd.Tables("Purchase_item").Rows(i).Item(3)
                Next
            End If
            totq.Text = "Total Quantity=" & ch2
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
End Class
