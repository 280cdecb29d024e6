''' <summary>
''' Sets Stock.Reorder of an item. Only items with a Stock row are offered, since the level lives
''' in that row.
''' </summary>
Public Class Set_Reorder_Level
    Dim gds As New DataSet
    Dim i As Integer

    Private Sub Set_Reorder_Level_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim lds As New DataSet
            st = "select Item_Name from Stock order by Item_Name"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.Fill(lds, "Stock")
            mat.Items.Clear()
            For i = 0 To lds.Tables("Stock").Rows.Count - 1
                mat.Items.Add(lds.Tables("Stock").Rows(i).Item(0))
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

    Private Sub mat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mat.SelectedIndexChanged
        Try
            Dim lds As New DataSet
            st = "select * from Stock where Item_Name=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Item_Name", mat.Text)
            If adp.Fill(lds, "Stock") <> 0 Then
                ' Column 2 of Stock is Quantity and column 3 the re-order level.
                sqnt.Text = lds.Tables("Stock").Rows(0).Item(2).ToString
                cre.Text = lds.Tables("Stock").Rows(0).Item(3).ToString
            Else
                sqnt.Text = ""
                cre.Text = ""
            End If
            reo.Focus()
        Catch ex As Exception
            MsgBox("Improper Data" + ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Try
            cn.Open()
            If mat.Text.Trim = "" Or reo.Text.Trim = "" Then
                MessageBox.Show("Data was not Furnished", "Warning", MessageBoxButtons.OK, _
                           MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            st = "update Stock set Reorder=? where Item_Name=?"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Reorder", CDbl(reo.Text))
            cmd.Parameters.AddWithValue("@Item_Name", mat.Text.Trim)
            ' No row changed means the item has no Stock row.
            If cmd.ExecuteNonQuery() = 0 Then
                MsgBox(" Item is not available in Stock.")
                Exit Sub
            End If
            MsgBox(" Successfully Saved.")
            ' The selection is dropped as well, or the list keeps the saved item picked.
            mat.SelectedIndex = -1
            mat.Text = ""
            sqnt.Text = ""
            cre.Text = ""
            reo.Text = ""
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
        If e.KeyCode = Keys.Enter Then reo.Focus()
    End Sub

    Private Sub reo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles reo.KeyDown
        If e.KeyCode = Keys.Enter Then btnsave.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
