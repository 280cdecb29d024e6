Imports System.Data.OleDb
''' <summary>
''' Checks a typed user id and password against the ruser table through OleDb and counts failed
''' tries in c, ending the process on the third failure. On a match it stores both values in uid and
''' pass, hides this form and shows mm.
''' </summary>
Public Class login
  ''' <summary>
  ''' Starts at 1, so the first failure sees 1, the second 2, and the third exits at 3 with no
  ''' message.
  ''' </summary>
  Dim c As Integer = 1
  Dim r As Integer
  Private Sub button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button2.Click
    Environment.Exit(1)
  End Sub

  Private Sub btn_Login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Login.Click
    Try
      ds = New DataSet
      st = "select * from ruser where userid=? and passwd=?"
      adp = New OleDbDataAdapter(st, cn)
      ' OleDb binds ? placeholders by position, not by name, so userid must be added before
      ' passwd.
      adp.SelectCommand.Parameters.AddWithValue("@userid", u1.Text.Trim)
      adp.SelectCommand.Parameters.AddWithValue("@passwd", pas.Text)
      ' Fill returns the number of rows added, so zero means no matching user.
      r = adp.Fill(ds, "com")
      If r = 0 Then
        If c = 3 Then
          Environment.Exit(0)
        End If
        MsgBox(" Wrong Authentication.")
        c = c + 1
      Else
        uid = u1.Text
        pass = pas.Text
        Me.Hide()
        mm.Show()
      End If

    Catch err As Exception
      MsgBox(err.ToString)
    Finally
    End Try
  End Sub

  Private Sub login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    u1.Text = ""
    pas.Text = ""
  End Sub

  Private Sub pictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pictureBox1.Click
    u1.Text = "dratetec"
    pas.Text = ""
  End Sub

  Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
    LoginCreate.Show()

  End Sub

  Private Sub u1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles u1.DoubleClick
    u1.Text = "dratetec"
    pas.Text = ""
  End Sub

  Private Sub u1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles u1.TextChanged

  End Sub
End Class
