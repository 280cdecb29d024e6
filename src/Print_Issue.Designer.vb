<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Print_Issue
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
        Me.crvissue = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SuspendLayout()
        '
        'crvissue
        '
        Me.crvissue.ActiveViewIndex = -1
        Me.crvissue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.crvissue.DisplayGroupTree = False
        Me.crvissue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.crvissue.Location = New System.Drawing.Point(0, 0)
        Me.crvissue.Name = "crvissue"
        Me.crvissue.SelectionFormula = ""
        Me.crvissue.Size = New System.Drawing.Size(670, 503)
        Me.crvissue.TabIndex = 0
        Me.crvissue.ViewTimeSelectionFormula = ""
        '
        'Print_Issue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(670, 503)
        Me.Controls.Add(Me.crvissue)
        Me.Name = "Print_Issue"
        Me.Text = "Print"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents crvissue As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
