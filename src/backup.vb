''' <summary>
''' Copies the data file to a folder the user names. The copy is named with the day's date, so
''' one copy is kept a day and a second backup on the same day replaces it.
''' </summary>
Public Class backup

    Private Sub browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles browse.Click
        If fbd.ShowDialog() = DialogResult.OK Then
            fol.Text = fbd.SelectedPath
        End If
    End Sub

    Private Sub bak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bak.Click
        Try
            If fol.Text.Trim = "" Or Not IO.Directory.Exists(fol.Text.Trim) Then
                MsgBox(" Folder does not exist.")
                Exit Sub
            End If
            ' The data file is the Data Source of Module1's connection string, beside the
            ' program, written with \ between folders.
            Dim src As String = (Application.StartupPath & "\prinerel_system.mdb").Replace("\", IO.Path.DirectorySeparatorChar)
            ' The file is copied with the connection closed, so nothing is half written.
            cn.Close()
            Dim dest As String = IO.Path.Combine(fol.Text.Trim, "prinerel_system_" & Format(Now, "dd-MM-yyyy") & ".mdb")
            IO.File.Copy(src, dest, True)
            MsgBox(" Backup Saved as " & dest)
        Catch ex As Exception
            MsgBox(" Backup Failed. " + ex.ToString)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
