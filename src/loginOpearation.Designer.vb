<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class loginOpearation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.button2 = New System.Windows.Forms.Button()
        Me.btn_Login = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.vRD = New System.Windows.Forms.RadioButton()
        Me.pRD = New System.Windows.Forms.RadioButton()
        Me.eRD = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'button2
        '
        Me.button2.BackColor = System.Drawing.Color.Teal
        Me.button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.button2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.button2.Location = New System.Drawing.Point(261, 226)
        Me.button2.Name = "button2"
        Me.button2.Size = New System.Drawing.Size(119, 29)
        Me.button2.TabIndex = 3
        Me.button2.Text = "Cancel"
        Me.button2.UseVisualStyleBackColor = False
        '
        'btn_Login
        '
        Me.btn_Login.BackColor = System.Drawing.Color.Teal
        Me.btn_Login.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Login.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Login.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn_Login.Location = New System.Drawing.Point(46, 226)
        Me.btn_Login.Name = "btn_Login"
        Me.btn_Login.Size = New System.Drawing.Size(116, 29)
        Me.btn_Login.TabIndex = 2
        Me.btn_Login.Text = "Proceed"
        Me.btn_Login.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(116, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 25)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Login Mode"
        '
        'vRD
        '
        Me.vRD.AutoSize = True
        Me.vRD.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vRD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.vRD.Location = New System.Drawing.Point(116, 84)
        Me.vRD.Name = "vRD"
        Me.vRD.Size = New System.Drawing.Size(133, 28)
        Me.vRD.TabIndex = 5
        Me.vRD.TabStop = True
        Me.vRD.Text = "View Mode"
        Me.vRD.UseVisualStyleBackColor = True
        '
        'pRD
        '
        Me.pRD.AutoSize = True
        Me.pRD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pRD.Location = New System.Drawing.Point(277, 110)
        Me.pRD.Name = "pRD"
        Me.pRD.Size = New System.Drawing.Size(103, 24)
        Me.pRD.TabIndex = 6
        Me.pRD.TabStop = True
        Me.pRD.Text = "Print Mode"
        Me.pRD.UseVisualStyleBackColor = True
        Me.pRD.Visible = False
        '
        'eRD
        '
        Me.eRD.AutoSize = True
        Me.eRD.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eRD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.eRD.Location = New System.Drawing.Point(116, 137)
        Me.eRD.Name = "eRD"
        Me.eRD.Size = New System.Drawing.Size(135, 28)
        Me.eRD.TabIndex = 7
        Me.eRD.TabStop = True
        Me.eRD.Text = "Entry Mode"
        Me.eRD.UseVisualStyleBackColor = True
        '
        'loginOpearation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(413, 288)
        Me.Controls.Add(Me.eRD)
        Me.Controls.Add(Me.pRD)
        Me.Controls.Add(Me.vRD)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.button2)
        Me.Controls.Add(Me.btn_Login)
        Me.Name = "loginOpearation"
        Me.Text = "Login Mode"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents button2 As System.Windows.Forms.Button
    Private WithEvents btn_Login As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vRD As System.Windows.Forms.RadioButton
    Friend WithEvents pRD As System.Windows.Forms.RadioButton
    Friend WithEvents eRD As System.Windows.Forms.RadioButton
End Class
