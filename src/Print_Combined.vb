''' <summary>
''' Builds two Combined_Print reports from the shared datasets ds11 and ds12 and shows them in the
''' crvcombined viewer when the form loads.
''' </summary>
Public Class Print_Combined

    Private Sub Print_Combined_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        crvcombined.Refresh()
        crvcombined.RefreshReport()
        ' Purchase Report
        Dim cr As New Combined_Print
        cr.Refresh()
        cr.SetDataSource(ds11.Tables("Purchase_Item"))
        Me.crvcombined.ReportSource = cr
        cn.Close()
        'Issue Report
        Dim cr1 As New Combined_Print
        cr1.Refresh()
        cr1.SetDataSource(ds12.Tables("Issue_Item"))
        ' This replaces the purchase report set above, so the viewer ends up showing the issue
        ' rows.
        Me.crvcombined.ReportSource = cr1
        cn.Close()
    End Sub
End Class
