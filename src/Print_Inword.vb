' Refills the purchase_print table with the rows for the purchase id in pur_id and shows them
' through an Inword_Print report in crvinword when the form loads. The steps run in order on the
' shared connection cn: clear the table, copy the joined master and item rows into it, then read
' it back and bind it. Any error is shown in a message box, and cn is closed either way.
Imports System.Data.OleDb

Public Class Print_Inword

    Private Sub Print_Inword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ************************* For Print ***********************
        Try
            cn.Open()
            crvinword.Refresh()
            ' *********  Deleting from Purchase_Print  ****************
            st = "delete from purchase_print"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            ' **************** Inserting into  Purchase_Print ********************
            Dim ds As New DataSet
            st = "insert into purchase_print select purchase_master.*,item_name,m_type,quantity,unit_rate,amount,Item_Rema from purchase_master,purchase_item where purchase_master.Purchase_Id=? AND Purchase_item.Purchase_Id=Purchase_master.Purchase_Id"
            cmd = New OleDbCommand(st, cn)
            ' OLE DB binds ? placeholders by position, so only the order of parameters matters,
            ' not their names.
            cmd.Parameters.AddWithValue("@Purchase_Id", pur_id)
            cmd.ExecuteNonQuery()
            ' ******************** Passing Purchase_Print into DataSet ********************
            st = "select * from purchase_print"
            adp = New OleDbDataAdapter(st, cn)
            adp.Fill(ds, "Purchase_Item")
            ' *****************************  Binding DataSet with Report Designer ************
            Dim cr As New Inword_Print
            cr.SetDataSource(ds.Tables("Purchase_Item"))
            Me.crvinword.ReportSource = cr
        Catch ex As Exception
            MsgBox(" Database error:" & ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub
End Class
