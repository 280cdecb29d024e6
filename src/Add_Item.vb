''' <summary>
''' New commodity with its unit and rate into Item. Purchase, Issue and SaleOthers re-read Item
''' for their item lists, so a saved item shows there without restarting.
''' </summary>
Public Class Add_Item
    Dim gds As New DataSet

    Private Sub Add_Item_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadItems()
        dg1.DataSource = gds
        dg1.DataMember = "Item"
    End Sub

    ''' <summary>
    ''' Saves one item. An empty name, or a name Item already holds, is refused and nothing is
    ''' written.
    ''' </summary>
    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Try
            cn.Open()
            If comm.Text.Trim = "" Then
                MsgBox(" Enter the Commodity Name.")
                Exit Sub
            End If
            Dim lds As New DataSet
            st = "select * from Item where Commodity=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@Commodity", comm.Text.Trim)
            If adp.Fill(lds, "Item") <> 0 Then
                MsgBox(" Item Already Exists.")
                Exit Sub
            End If
            If rat.Text.Trim = "" Then
                rat.Text = 0
            End If
            ' Columns are commodity, unit and rate, in the table's order.
            st = "insert into Item values(?,?,?)"
            cmd = New OleDb.OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@Commodity", comm.Text.Trim)
            cmd.Parameters.AddWithValue("@M_Type", uni.Text.Trim)
            cmd.Parameters.AddWithValue("@Rate", CDbl(rat.Text))
            cmd.ExecuteNonQuery()
            MsgBox(" Successfully Saved.")
            comm.Text = ""
            uni.Text = ""
            rat.Text = "0"
            loadItems()
            comm.Focus()
        Catch ex As Exception
            MsgBox("Improper Data" + ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Refills the Item table the grid was bound to on Load, so the grid keeps its columns.
    ''' </summary>
    Private Sub loadItems()
        gds.Clear()
        st = "select * from Item order by Commodity"
        adp = New OleDb.OleDbDataAdapter(st, cn)
        adp.Fill(gds, "Item")
    End Sub

    Private Sub comm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles comm.KeyDown
        If e.KeyCode = Keys.Enter Then uni.Focus()
    End Sub

    Private Sub uni_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uni.KeyDown
        If e.KeyCode = Keys.Enter Then rat.Focus()
    End Sub

    Private Sub rat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rat.KeyDown
        If e.KeyCode = Keys.Enter Then btnsave.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
