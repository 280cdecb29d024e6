Imports System.Data.OleDb

Public Class LoginCreate
    Dim r As Integer

    ''' <summary>
    ''' Checks the form before touching the database. A password that does not match its
    ''' confirmation is rejected first, then an empty user id, and only after both checks pass is
    ''' the connection opened.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If pNew.Text <> pCon.Text Then
            MsgBox("Wrong Confirm Password.")
        Else
            If u1.Text = "" Then
                MsgBox("Wrong User Id.")
            Else
                Try
                    ' The connection is opened here and closed in Finally, which also runs after
                    ' the duplicate-id Exit Sub and after any exception, so cn is always left
                    ' closed.
                    cn.Open()
                    Dim dse As New DataSet
                    st = "select * from user_prinerel where userid=?"
                    adp = New OleDbDataAdapter(st, cn)
                    adp.SelectCommand.Parameters.AddWithValue("@userid", u1.Text)
                    ' Fill returns the number of rows it added, so any non-zero count means the
                    ' user id is already taken.
                    r = adp.Fill(dse, "Item")
                    If (r <> 0) Then
                        MsgBox(" User Id - Already Present.")
                        Exit Sub
                    End If

                    ' OleDb binds ? placeholders by position, so parameters must be added in
                    ' column order: id, password, name, phone, mail; the last four columns get
                    ' empty strings.
                    st = "insert into user_prinerel values (?,?,?,?,?,'','','','')"
                    cmd = New OleDbCommand(st, cn)
                    cmd.Parameters.AddWithValue("@userid", u1.Text)
                    cmd.Parameters.AddWithValue("@passwd", pNew.Text)
                    cmd.Parameters.AddWithValue("@name", uNam.Text)
                    cmd.Parameters.AddWithValue("@phone", uPho.Text)
                    cmd.Parameters.AddWithValue("@mail", uMail.Text)
                    ' ExecuteNonQuery returns the number of rows affected, and zero leads to the
                    ' error message.
                    r = cmd.ExecuteNonQuery
                    If (r <> 0) Then
                        MsgBox(" Successfully Created.")

                    Else
                        MsgBox(" Have Error.")

                    End If

                Catch ex As Exception
                    MsgBox(ex.ToString)

                Finally
                    cn.Close()
                End Try
        End If
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Empties every input field so a fresh account can be typed in.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        u1.Text = ""
        pNew.Text = ""
        pCon.Text = ""
        uNam.Text = ""
        uPho.Text = ""
        uMail.Text = ""

    End Sub
End Class
