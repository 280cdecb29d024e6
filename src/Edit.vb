''' <summary>
''' Lets the user view and correct unit rates on stored purchase lines. On load, txtpar1 is filled
''' with purchase ids and txtpar with commodities. Picking an id, or clicking tally_price for a
''' commodity, loads rows into dg1. Double-clicking a row stores its rate, purchase id and item name
''' in txtupdate, pid and ina. Button2 then writes the new rate and reloads the grid. pid and ina
''' link the double-click to the update, so a row must be double-clicked before each update.
''' </summary>
Public Class Edit
    ''' <summary>
    ''' An empty pid or ina means no row has been chosen, and Button2 then refuses to update.
    ''' </summary>
    Dim pid As String = ""
    Dim ina As String = ""
    ''' <summary>
    ''' Holds the row count returned by the last tally fill.
    ''' </summary>
    Dim r As Integer
    Private Sub Edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim i As Integer
            Dim ds1 As New DataSet
            ds1.Clear()

            ' The lists are cleared before refilling, so loading the form again does not duplicate
            ' entries.
            txtpar1.Text = ""
            txtpar1.Items.Clear()

            st = "select distinct Purchase_Id from Purchase_Master"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.Fill(ds1, "Purchase_Master")
            For i = 0 To ds1.Tables("Purchase_Master").Rows.Count - 1
                txtpar1.Items.Add(ds1.Tables("Purchase_Master").Rows(i).Item(0))
            Next

            Dim ds As New DataSet
            st = "select  Commodity from item"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.Fill(ds, "Item")

            txtpar.Items.Clear()
            Dim j As Integer
            For j = 0 To ds.Tables("Item").Rows.Count - 1
                txtpar.Items.Add(ds.Tables("Item").Rows(j).Item(0))
            Next

        Catch ex As Exception
            MsgBox("Data Error" + ex.ToString)
        Finally
            ' Load never opens cn itself, because Fill opens a closed connection and closes it
            ' again afterwards.
            cn.Close()
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Try
            ' ExecuteNonQuery needs an open connection. Fill below then reuses it and leaves it
            ' open, and the Finally block closes it.
            cn.Open()
            ' Exiting here still runs Finally, which closes cn and clears pid and ina.
            If (pid.Trim = "") Or (ina.Trim = "") Then
                MsgBox("Double Click on the desired Unit Rate.", MsgBoxStyle.OkOnly)
                Exit Sub
            End If

            ' OleDb binds ? placeholders by position, so the AddWithValue calls must stay in this
            ' order. Every Purchase_Item row with this purchase id and item name gets the new
            ' rate, and its amount follows as quantity times that rate.
            st = "Update Purchase_Item set Unit_Rate=?, Amount=Quantity*?  where Purchase_Id=? and item_name=? "
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", txtupdate.Text.Trim)
            ' The same text fills both rate placeholders. For example, typing 12.5 on a line with
            ' quantity 4 stores Unit_Rate 12.5 and Amount 50.
            cmd.Parameters.AddWithValue("?", txtupdate.Text.Trim)
            cmd.Parameters.AddWithValue("?", pid)
            cmd.Parameters.AddWithValue("?", ina)
            cmd.ExecuteNonQuery()

            Dim ds As New DataSet
            dg1.DataSource = ds
            ' The reload filters on txtpar1's id, not pid. After editing from the tally view, the
            ' grid switches to the purchase chosen in txtpar1.
            st = "select * from Purchase_Item where Purchase_Id=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", txtpar1.Text.Trim)
            adp.Fill(ds, "Purchase_Item")
            dg1.DataSource = ds
            dg1.DataMember = "Purchase_Item"
            dg1.Columns(0).HeaderText = " ID "
            dg1.Columns(1).HeaderText = " Particular "
            dg1.Columns(2).HeaderText = " Mesurement Type "
            dg1.Columns(3).HeaderText = " Quantity"
            dg1.Columns(4).HeaderText = " Unit Rate"
            ' These indexes assume Purchase_Item's column order; column 5 keeps its field name as
            ' its header.
            dg1.Columns(6).HeaderText = " Remarks "

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
            ' Clearing here, whether the update worked or failed, forces a new double-click before
            ' the next update.
            pid = ""
            ina = ""
        End Try

    End Sub

    Private Sub dg1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellDoubleClick
        Try
            ' Rejects header clicks and the grid's last row, which is the blank new-row line when
            ' adding rows is allowed.
            If e.RowIndex < 0 Or (e.RowIndex = dg1.RowCount - 1) Then
                MsgBox("Selection is wrong. Double click on Unit Rate.", MsgBoxStyle.OkOnly)
                Exit Sub
            End If

            ' Cells are read by column name, since the grid holds either Purchase_Item rows or the
            ' tally rows, whose columns are in another order. A DBNull cell throws here, and the
            ' Catch clears pid and ina, so Update asks for a fresh double-click.
            txtupdate.Text = dg1.Rows(e.RowIndex).Cells("Unit_Rate").Value
            pid = dg1.Rows(e.RowIndex).Cells("Purchase_Id").Value
            ina = dg1.Rows(e.RowIndex).Cells("Item_Name").Value

        Catch ex As Exception
            pid = ""
            ina = ""
        Finally

        End Try
    End Sub

    Private Sub txtpar1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpar1.SelectedIndexChanged
        Try
            Dim ds As New DataSet
            st = "select * from Purchase_Item where Purchase_Id=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", txtpar1.Text.Trim)
            adp.Fill(ds, "Purchase_Item")
            ' Binding a new DataSet replaces whatever view the grid showed before, including tally
            ' results.
            dg1.DataSource = ds
            dg1.DataMember = "Purchase_Item"
            dg1.Columns(0).HeaderText = " ID "
            dg1.Columns(1).HeaderText = " Particular "
            dg1.Columns(2).HeaderText = " Mesurement Type "
            dg1.Columns(3).HeaderText = " Quantity"
            dg1.Columns(4).HeaderText = " Unit Rate"
            dg1.Columns(6).HeaderText = " Remarks "

        Catch ex As Exception
            MsgBox("Value not properly inserted/File error")
        Finally


        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub tally_price_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tally_price.Click
        Try
            Dim ds As New DataSet
            ' Joins each purchase line to its master record on purchase id. This lists every
            ' purchase of the chosen commodity with its supplier, date and rate. Purchase_Id,
            ' Item_Name and Unit_Rate are included, so double-clicking and updating also work from
            ' this view.
            st = "select Supplier,Purchase_Date,Purchase_Item.Purchase_Id,item_Name,M_Type,Unit_Rate from Purchase_Master,Purchase_Item where Item_Name=? and Purchase_Item.Purchase_Id = Purchase_Master.Purchase_Id"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", txtpar.Text)
            r = adp.Fill(ds, "Purchase_Item")
            ' When nothing matches, the message is shown but the empty table is still bound, which
            ' clears the earlier rows.
            If r = 0 Then MsgBox("No Data Found.", MsgBoxStyle.OkOnly)
            dg1.DataSource = ds
            dg1.DataMember = "Purchase_Item"
            ' Column 0 here is Supplier, sized to fit its longest value.
            dg1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        Catch ex As Exception
            MsgBox("Value Error")
        Finally

        End Try
    End Sub
End Class
