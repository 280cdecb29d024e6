''' <summary>
''' An item's opening stock. The Stock row is made when the item has none, otherwise its Quantity
''' and Open_Bal are set.
''' </summary>
Public Class Open_bal
    Dim gds As New DataSet
    Dim i As Integer

    Private Sub Open_bal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim lds As New DataSet
            st = "select DISTINCT Commodity from Item order by Commodity"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.Fill(lds, "Item")
            mat.Items.Clear()
            For i = 0 To lds.Tables("Item").Rows.Count - 1
                mat.Items.Add(lds.Tables("Item").Rows(i).Item(0))
            Next
            loadStock()
            dg1.DataSource = gds
            dg1.DataMember = "Stock"
        Catch ex As Exception
            MsgBox(" Initial Entry. ")
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Shows the unit from Item and the quantity on hand from Stock ("NA" when the item has no
    ''' Stock row yet).
    ''' </summary>
    Private Sub mat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mat.SelectedIndexChanged
        Try
            Dim lds As New DataSet
            st = "select * from Item where Commodity=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Commodity", mat.Text)
            If adp.Fill(lds, "Item") <> 0 Then
                uni.Text = lds.Tables("Item").Rows(0).Item(1).ToString
            End If
            st = "select * from Stock where Item_Name=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Item_Name", mat.Text)
            If adp.Fill(lds, "Stock") <> 0 Then
                sqnt.Text = lds.Tables("Stock").Rows(0).Item(2).ToString
                qnt.Text = lds.Tables("Stock").Rows(0).Item(4).ToString
            Else
                sqnt.Text = "NA"
                qnt.Text = ""
            End If
            qnt.Focus()
        Catch ex As Exception
            MsgBox("Improper Data" + ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Try
            cn.Open()
            If mat.Text.Trim = "" Or qnt.Text.Trim = "" Then
                MessageBox.Show("Data was not Furnished", "Warning", MessageBoxButtons.OK, _
                           MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            ' The unit comes from Item, so only an item made through Add_Item can get stock.
            Dim lds As New DataSet
            st = "select * from Item where Commodity=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Commodity", mat.Text.Trim)
            If adp.Fill(lds, "Item") = 0 Then
                MsgBox(" Invalid Item. Create New Item.")
                Exit Sub
            End If
            uni.Text = lds.Tables("Item").Rows(0).Item(1).ToString
            st = "select * from Stock where Item_Name=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Item_Name", mat.Text.Trim)
            If adp.Fill(lds, "Stock") = 0 Then
                ' Columns are item, unit, quantity, reorder level and opening balance; a new row
                ' holds just the opening stock.
                st = "insert into Stock values(?,?,?,0,?)"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@Item_Name", mat.Text.Trim)
                cmd.Parameters.AddWithValue("@M_Type", uni.Text)
                cmd.Parameters.AddWithValue("@Quantity", CDbl(qnt.Text))
                cmd.Parameters.AddWithValue("@Open_Bal", CDbl(qnt.Text))
                cmd.ExecuteNonQuery()
            Else
                ' The old opening balance is taken out of the quantity and the new one put in, so
                ' what was received and issued since stays counted: 10 opening plus 5 received,
                ' with the opening set to 12, gives 17.
                st = "update Stock set Quantity=Quantity-Open_Bal+?,Open_Bal=? where Item_Name=?"
                cmd = New OleDb.OleDbCommand(st, cn)
                cmd.Parameters.AddWithValue("@Quantity", CDbl(qnt.Text))
                cmd.Parameters.AddWithValue("@Open_Bal", CDbl(qnt.Text))
                cmd.Parameters.AddWithValue("@Item_Name", mat.Text.Trim)
                cmd.ExecuteNonQuery()
            End If
            MsgBox(" Successfully Saved.")
            ' The selection is dropped as well, or the list keeps the saved item picked.
            mat.SelectedIndex = -1
            mat.Text = ""
            uni.Text = ""
            sqnt.Text = ""
            qnt.Text = ""
            loadStock()
            mat.Focus()
        Catch ex As Exception
            MsgBox("Improper Data" + ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Refills the Stock table the grid was bound to on Load, so the grid keeps its columns.
    ''' </summary>
    Private Sub loadStock()
        gds.Clear()
        st = "select * from Stock order by Item_Name"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        adp.Fill(gds, "Stock")
    End Sub

    Private Sub mat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mat.KeyDown
        If e.KeyCode = Keys.Enter Then qnt.Focus()
    End Sub

    Private Sub qnt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles qnt.KeyDown
        If e.KeyCode = Keys.Enter Then btnsave.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
