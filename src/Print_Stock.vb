''' <summary>
''' Binds the Stock table of the shared stock_ds dataset to a stock_print report shown in crv1 on
''' load.
''' </summary>
Public Class Print_Stock

    Private Sub Print_Stock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        crv1.Refresh()
        'Print Stock 
        Dim cr As New stock_print
        cr.Refresh()
        cr.SetDataSource(stock_ds.Tables("Stock"))
        Me.crv1.ReportSource = cr
        cn.Close()

    End Sub
End Class
