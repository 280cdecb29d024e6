<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Print_Combined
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
        Me.crvcombined = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SuspendLayout()
        '
        'crvcombined
        '
        Me.crvcombined.ActiveViewIndex = -1
        Me.crvcombined.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.crvcombined.DisplayGroupTree = False
        Me.crvcombined.Dock = System.Windows.Forms.DockStyle.Fill
        Me.crvcombined.Location = New System.Drawing.Point(0, 0)
        Me.crvcombined.Name = "crvcombined"
        Me.crvcombined.SelectionFormula = ""
        Me.crvcombined.Size = New System.Drawing.Size(949, 688)
        Me.crvcombined.TabIndex = 1
        Me.crvcombined.ViewTimeSelectionFormula = ""
        '
        'Print_Combined
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(949, 688)
        Me.Controls.Add(Me.crvcombined)
        Me.Name = "Print_Combined"
        Me.Text = "Print_Combined"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents crvcombined As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
