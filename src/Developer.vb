''' <summary>
''' A window whose single handler, on OK, closes it again.
''' </summary>
Public Class Developer

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Me.Close()
    End Sub
End Class
