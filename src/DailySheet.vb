''' <summary>
''' For one date: the items received (inwards), issued and sold that day. The date columns hold
''' the short date as text (dd-MM-yyyy), so both sides are read through cdate.
''' </summary>
Public Class DailySheet

    Private Sub bShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bShow.Click
        Try
            st = "select Purchase_Item.Purchase_Id,Purchase_Master.Supplier,Purchase_Item.Item_Name,Purchase_Item.M_Type,Purchase_Item.Quantity,Purchase_Item.Unit_Rate,Purchase_Item.Amount " & _
                " from Purchase_Item,Purchase_Master where Purchase_Item.Purchase_Id=Purchase_Master.Purchase_Id and cdate(Purchase_Master.Purchase_Date)=cdate(?) order by Purchase_Item.Purchase_Id"
            icIn.Text = "No. of Item=" & display_data(st, dgIn)
            st = "select Issue_Item.Issue_Id,Issue_Master.Issue_to,Issue_Item.Parti,Issue_Item.M_Type,Issue_Item.Quantity,Issue_Item.iRemark " & _
                " from Issue_Item,Issue_Master where Issue_Item.Issue_Id=Issue_Master.Issue_Id and cdate(Issue_Master.Ref_date)=cdate(?) order by Issue_Item.Issue_Id"
            icOut.Text = "No. of Item=" & display_data(st, dgOut)
            st = "select SaleItem.Challan,SaleMaster.Buyer,SaleItem.Commodity,SaleItem.Unit,SaleItem.Box,SaleItem.TotalQty,SaleItem.Rate,SaleItem.Amount " & _
                " from SaleItem,SaleMaster where SaleItem.Challan=SaleMaster.Challan and cdate(SaleMaster.Challan_Date)=cdate(?) order by SaleItem.Challan"
            icSale.Text = "No. of Item=" & display_data(st, dgSale)
        Catch ex As Exception
            MsgBox("Improper Data" & ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills one grid for the picked date and returns its row count.
    ''' </summary>
    Private Function display_data(ByVal st As String, ByVal g As DataGridView) As Integer
        Dim lds As New DataSet
        adp = New OleDb.OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("@date", dtp.Text)
        Dim r As Integer = adp.Fill(lds, "Day")
        g.DataSource = lds
        g.DataMember = "Day"
        Return r
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
