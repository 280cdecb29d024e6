''' <summary>
''' Sets mode to "view", "print" or "entry" from whichever radio button is checked, then shows mm
''' and closes this form; the other button ends the process.
''' </summary>
Public Class loginOpearation

    Private Sub button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button2.Click
        ' Exits the whole process with code 0, not just this form.
        Environment.Exit(0)
    End Sub

    Private Sub btn_Login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Login.Click
        If vRD.Checked = True Then
            mode = "view"
        ElseIf pRD.Checked = True Then
            mode = "print"
        ElseIf eRD.Checked = True Then
            mode = "entry"
        Else
            ' With no radio button checked, mode is left unchanged and the form stays open.
            MsgBox("No Option Selected.")
            Exit Sub
        End If
        mm.Show()

        Me.Close()
    End Sub

    Private Sub loginOpearation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
