''' <summary>
''' Lists the Stock table. Rows whose quantity is at or below their re-order level are shown in
''' red.
''' </summary>
Public Class Stock
    Dim r, i As Integer
    Dim lds As DataSet

    Private Sub Stock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lds = New DataSet
            st = "select * from Stock order by Item_Name"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            r = adp.Fill(lds, "Stock")
            dg1.DataSource = lds
            dg1.DataMember = "Stock"
            icount.Text = "No. of Item=" & r
        Catch ex As Exception
            MsgBox("Improper Data" + ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Marks the rows once the grid has made them: column 2 is Quantity, column 3 Reorder.
    ''' </summary>
    Private Sub dg1_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles dg1.DataBindingComplete
        Dim n As Integer = 0
        For i = 0 To dg1.Rows.Count - 1
            If Val(dg1.Rows(i).Cells(2).Value.ToString) <= Val(dg1.Rows(i).Cells(3).Value.ToString) Then
                dg1.Rows(i).DefaultCellStyle.BackColor = Color.Red
                n = n + 1
            End If
        Next
        lre.Text = "Re-Order Items=" & n
    End Sub

    ''' <summary>
    ''' The print reads stock_ds table "Stock", so it is filled before Print_Stock is made.
    ''' </summary>
    Private Sub print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print.Click
        Try
            stock_ds = New DataSet
            st = "select * from Stock order by Item_Name"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.Fill(stock_ds, "Stock")
            Dim f As New Print_Stock
            f.Show()
        Catch ex As Exception
            MsgBox("Improper Data" + ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
