' Refills the issue_print table with the master and item rows for the issue id in iss_id, reads it
' back into a DataSet and shows it through an Issue_Print report in crvissue when the form loads.
' It uses the shared cn, st, cmd and adp, shows any error in a message box and closes cn either
' way.
Imports System.Data.OleDb

Public Class Print_Issue

    Private Sub Print_Issue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            cn.Open()
            crvissue.Refresh()
            ' **********************  Deleting from issue_Print *********************
            st = "delete from issue_print"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            ' ********************* Inserting into Issue_Print ****************
            Dim ds As New DataSet
            st = "insert into issue_print select issue_master.*,parti,m_type,quantity,iRemark from issue_master,issue_item where issue_master.issue_Id=? AND issue_item.issue_Id=issue_master.issue_Id"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@issue_Id", iss_id)
            cmd.ExecuteNonQuery()
            ' ************* Passing Issue_Print*********************
            st = "select * from issue_print"
            adp = New OleDbDataAdapter(st, cn)
            ' The report binding below looks the table up by this same name, so both must change
            ' together.
            adp.Fill(ds, "Purchase_Item")

            ' ********** Binding DataSet with Report Designer  *****************
            Dim cr As New Issue_Print
            cr.SetDataSource(ds.Tables("Purchase_Item"))
            Me.crvissue.ReportSource = cr
        Catch ex As Exception
            MsgBox(" Database error:" & ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub
End Class
