<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankBook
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ti = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.bnk = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.dp1 = New System.Windows.Forms.DateTimePicker
        Me.Label14 = New System.Windows.Forms.Label
        Me.dp2 = New System.Windows.Forms.DateTimePicker
        Me.view = New System.Windows.Forms.Button
        Me.dg1 = New System.Windows.Forms.DataGridView
        Me.Label2 = New System.Windows.Forms.Label
        Me.ob = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tdr = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tcr = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cb = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ti)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 38)
        Me.Panel1.TabIndex = 1759
        '
        'ti
        '
        Me.ti.AutoSize = True
        Me.ti.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ti.ForeColor = System.Drawing.Color.Red
        Me.ti.Location = New System.Drawing.Point(12, 8)
        Me.ti.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ti.Name = "ti"
        Me.ti.Size = New System.Drawing.Size(91, 20)
        Me.ti.TabIndex = 0
        Me.ti.Text = "Bank Book"
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(680, 3)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(90, 29)
        Me.Button9.TabIndex = 324
        Me.Button9.Text = "Close"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gray
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.bnk)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.dp1)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.dp2)
        Me.Panel3.Controls.Add(Me.view)
        Me.Panel3.Location = New System.Drawing.Point(12, 48)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(760, 65)
        Me.Panel3.TabIndex = 1760
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(6, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 77
        Me.Label1.Text = "Bank:"
        '
        'bnk
        '
        Me.bnk.FormattingEnabled = True
        Me.bnk.Location = New System.Drawing.Point(51, 9)
        Me.bnk.Name = "bnk"
        Me.bnk.Size = New System.Drawing.Size(260, 21)
        Me.bnk.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(330, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 13)
        Me.Label9.TabIndex = 77
        Me.Label9.Text = "Start Date:"
        '
        'dp1
        '
        Me.dp1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp1.Location = New System.Drawing.Point(404, 9)
        Me.dp1.Name = "dp1"
        Me.dp1.Size = New System.Drawing.Size(95, 20)
        Me.dp1.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(335, 39)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 13)
        Me.Label14.TabIndex = 77
        Me.Label14.Text = "End Date:"
        '
        'dp2
        '
        Me.dp2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp2.Location = New System.Drawing.Point(404, 37)
        Me.dp2.Name = "dp2"
        Me.dp2.Size = New System.Drawing.Size(95, 20)
        Me.dp2.TabIndex = 10
        '
        'view
        '
        Me.view.BackColor = System.Drawing.Color.Yellow
        Me.view.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.view.Location = New System.Drawing.Point(520, 9)
        Me.view.Name = "view"
        Me.view.Size = New System.Drawing.Size(99, 48)
        Me.view.TabIndex = 11
        Me.view.Text = "Show Bank Book"
        Me.view.UseVisualStyleBackColor = False
        '
        'dg1
        '
        Me.dg1.AllowUserToAddRows = False
        Me.dg1.AllowUserToDeleteRows = False
        Me.dg1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg1.Location = New System.Drawing.Point(12, 122)
        Me.dg1.Name = "dg1"
        Me.dg1.ReadOnly = True
        Me.dg1.Size = New System.Drawing.Size(760, 330)
        Me.dg1.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 466)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 13)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "Opening Balance:"
        '
        'ob
        '
        Me.ob.BackColor = System.Drawing.Color.Yellow
        Me.ob.Location = New System.Drawing.Point(118, 463)
        Me.ob.Name = "ob"
        Me.ob.ReadOnly = True
        Me.ob.Size = New System.Drawing.Size(80, 20)
        Me.ob.TabIndex = 13
        Me.ob.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(210, 466)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "Total Debit:"
        '
        'tdr
        '
        Me.tdr.Location = New System.Drawing.Point(288, 463)
        Me.tdr.Name = "tdr"
        Me.tdr.ReadOnly = True
        Me.tdr.Size = New System.Drawing.Size(80, 20)
        Me.tdr.TabIndex = 14
        Me.tdr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(380, 466)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "Total Credit:"
        '
        'tcr
        '
        Me.tcr.Location = New System.Drawing.Point(461, 463)
        Me.tcr.Name = "tcr"
        Me.tcr.ReadOnly = True
        Me.tcr.Size = New System.Drawing.Size(80, 20)
        Me.tcr.TabIndex = 15
        Me.tcr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(556, 466)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 13)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = "Closing Balance:"
        '
        'cb
        '
        Me.cb.BackColor = System.Drawing.Color.Yellow
        Me.cb.Location = New System.Drawing.Point(662, 463)
        Me.cb.Name = "cb"
        Me.cb.ReadOnly = True
        Me.cb.Size = New System.Drawing.Size(110, 20)
        Me.cb.TabIndex = 16
        Me.cb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BankBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 497)
        Me.Controls.Add(Me.cb)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tcr)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tdr)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ob)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dg1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "BankBook"
        Me.Text = "BankBook"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents ti As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bnk As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dp1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dp2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents view As System.Windows.Forms.Button
    Friend WithEvents dg1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ob As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tdr As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tcr As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cb As System.Windows.Forms.TextBox
End Class
