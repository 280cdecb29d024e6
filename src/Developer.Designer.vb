<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Developer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mes = New System.Windows.Forms.Label
        Me.OK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'mes
        '
        Me.mes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.mes.ForeColor = System.Drawing.Color.Maroon
        Me.mes.Location = New System.Drawing.Point(12, 12)
        Me.mes.Name = "mes"
        Me.mes.Size = New System.Drawing.Size(360, 60)
        Me.mes.TabIndex = 0
        Me.mes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(152, 80)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(80, 26)
        Me.OK.TabIndex = 1
        Me.OK.Text = "OK"
        '
        'Developer
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 118)
        Me.Controls.Add(Me.mes)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Developer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Developer"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mes As System.Windows.Forms.Label
    Friend WithEvents OK As System.Windows.Forms.Button
End Class
