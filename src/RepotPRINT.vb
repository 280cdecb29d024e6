Public Class RepotPRINT

    Private Sub RepotPRINT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caller sets stPrint (the report's query) and Type (which report) before it shows this form.
        Try
            Dim ds As New DataSet
            adp = New OleDb.OleDbDataAdapter(stPrint, cn)
            adp.Fill(ds, Type)
            Dim cr As New CrystalDecisions.CrystalReports.Engine.ReportClass
            cr.SetDataSource(ds.Tables(Type))
            Me.crv.ReportSource = cr
            Me.Text = Type
        Catch ex As Exception
            MsgBox(" Database error:" & ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
End Class
