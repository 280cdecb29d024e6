Imports System.Data.OleDb

Public Class Opera_type
    Dim r As Integer

    ''' <summary>
    ''' Opens the account-creation form from this login screen.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        LoginCreate.Show()
    End Sub

    Private Sub button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button2.Click
        Me.Close()
    End Sub
    
    ''' <summary>
    ''' Looks up the entered id and password pair in user_prinerel. On a match, this form is hidden
    ''' rather than closed, and the credentials are stored in uid and pass before mm is shown.
    ''' </summary>
    Private Sub btn_Login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Login.Click
        If u1.Text = "" Or pas.Text = "" Then
            MsgBox("Wrong User Id./Pasword.")
        Else
            Try
                Dim dse As New DataSet
                ' Placeholders are positional, so the user id parameter must be added before the
                ' password.
                st = "select * from user_prinerel where userid=? and passwd=?"
                ' cn is not opened here because Fill opens a closed connection itself and closes
                ' it again.
                adp = New OleDbDataAdapter(st, cn)
                adp.SelectCommand.Parameters.AddWithValue("@userid", u1.Text)
                adp.SelectCommand.Parameters.AddWithValue("@passwd", pas.Text)
                ' r counts the matching rows, and zero means no user has this id and password.
                r = adp.Fill(dse, "Item")
                If (r = 0) Then
                    MsgBox(" User Id - Invalid.")
                    Exit Sub
                Else
                    Me.Hide()
                    uid = u1.Text
                    pass = pas.Text

                    mm.Show()

                End If

            Catch ex As Exception
                MsgBox(ex.ToString)

            Finally
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fills the id box with "admin" and clears the password box.
    ''' </summary>
    Private Sub pictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pictureBox1.Click
        u1.Text = "admin"
        pas.Text = ""
    End Sub
End Class
