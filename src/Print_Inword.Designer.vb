<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Print_Inword
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Me.crvinword = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SuspendLayout()
        '
        'crvinword
        '
        Me.crvinword.ActiveViewIndex = -1
        Me.crvinword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.crvinword.DisplayGroupTree = False
        Me.crvinword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.crvinword.Location = New System.Drawing.Point(0, 0)
        Me.crvinword.Name = "crvinword"
        Me.crvinword.SelectionFormula = ""
        Me.crvinword.Size = New System.Drawing.Size(688, 537)
        Me.crvinword.TabIndex = 0
        Me.crvinword.ViewTimeSelectionFormula = ""
        '
        'Print_Inword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 537)
        Me.Controls.Add(Me.crvinword)
        Me.Name = "Print_Inword"
        Me.Text = "Print"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents crvinword As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
