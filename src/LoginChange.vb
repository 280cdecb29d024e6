''' <summary>
''' Changes the password of the user held in uid. The new password must match its confirmation and
''' the old one must match that user's ruser row; only then is passwd updated and pass set to the
''' new value.
''' </summary>
Public Class LoginChange

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If pNew.Text <> pCon.Text Then
            MsgBox("Wrong Confirm Password.")
            Exit Sub
        End If
        Try
            cn.Open()
            Dim dse As New DataSet
            st = "select * from ruser where userid=? and passwd=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("@userid", uid)
            adp.SelectCommand.Parameters.AddWithValue("@passwd", pOld.Text)
            ' No ruser row for this user with this password means the old password is wrong, and
            ' nothing is changed.
            If adp.Fill(dse, "ruser") = 0 Then
                MsgBox(" Wrong Old Password.")
                Exit Sub
            End If
            st = "update ruser set passwd=? where userid=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("@passwd", pNew.Text)
            cmd.Parameters.AddWithValue("@userid", uid)
            cmd.ExecuteNonQuery()
            pass = pNew.Text
            MsgBox(" Password Changed.")
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
End Class
