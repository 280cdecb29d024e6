''' <summary>
''' For one date: the items received (inwards), issued and sold that day. The date columns hold
''' the short date as text (dd-MM-yyyy), so both sides are read through cdate. It opens on today.
''' </summary>
Public Class DailySheet
    Dim dds As New DataSet

    ''' <summary>
    ''' The grids are bound once to the three tables; later dates refill the same tables.
    ''' </summary>
    Private Sub DailySheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            showSheet()
            dgIn.DataSource = dds
            dgIn.DataMember = "In"
            dgOut.DataSource = dds
            dgOut.DataMember = "Out"
            dgSale.DataSource = dds
            dgSale.DataMember = "Sale"
        Catch ex As Exception
            MsgBox("Improper Data" & ex.ToString)
        End Try
    End Sub

    Private Sub bShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bShow.Click
        showSheet()
    End Sub

    Private Sub showSheet()
        Try
            dds.Clear()
            st = "select Purchase_Item.Purchase_Id,Purchase_Master.Supplier,Purchase_Item.Item_Name,Purchase_Item.M_Type,Purchase_Item.Quantity,Purchase_Item.Unit_Rate,Purchase_Item.Amount " & _
                " from Purchase_Item,Purchase_Master where Purchase_Item.Purchase_Id=Purchase_Master.Purchase_Id and cdate(Purchase_Master.Purchase_Date)=cdate(?) order by Purchase_Item.Purchase_Id"
            icIn.Text = "No. of Item=" & display_data(st, "In")
            st = "select Issue_Item.Issue_Id,Issue_Master.Issue_to,Issue_Item.Parti,Issue_Item.M_Type,Issue_Item.Quantity,Issue_Item.iRemark " & _
                " from Issue_Item,Issue_Master where Issue_Item.Issue_Id=Issue_Master.Issue_Id and cdate(Issue_Master.Ref_date)=cdate(?) order by Issue_Item.Issue_Id"
            icOut.Text = "No. of Item=" & display_data(st, "Out")
            st = "select SaleItem.Challan,SaleMaster.Buyer,SaleItem.Commodity,SaleItem.Unit,SaleItem.Box,SaleItem.TotalQty,SaleItem.Rate,SaleItem.Amount " & _
                " from SaleItem,SaleMaster where SaleItem.Challan=SaleMaster.Challan and cdate(SaleMaster.Challan_Date)=cdate(?) order by SaleItem.Challan"
            icSale.Text = "No. of Item=" & display_data(st, "Sale")
        Catch ex As Exception
            MsgBox("Improper Data" & ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills one table for the picked date and returns its row count.
    ''' </summary>
    Private Function display_data(ByVal st As String, ByVal table As String) As Integer
        adp = New OleDb.OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("@date", dtp.Text)
        Return adp.Fill(dds, table)
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
