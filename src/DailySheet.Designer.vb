<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DailySheet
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtp = New System.Windows.Forms.DateTimePicker
        Me.bShow = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.dgIn = New System.Windows.Forms.DataGridView
        Me.icIn = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.dgOut = New System.Windows.Forms.DataGridView
        Me.icOut = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dgSale = New System.Windows.Forms.DataGridView
        Me.icSale = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        CType(Me.dgIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgSale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Size = New System.Drawing.Size(900, 52)
        Me.Panel1.TabIndex = 50
        Me.Panel1.Name = "Panel1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(373, 8)
        Me.Label5.Size = New System.Drawing.Size(154, 31)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Daily Sheet"
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(20, 68)
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Date"
        Me.Label6.Name = "Label6"
        '
        'dtp
        '
        Me.dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp.Location = New System.Drawing.Point(70, 66)
        Me.dtp.Size = New System.Drawing.Size(110, 20)
        Me.dtp.TabIndex = 0
        Me.dtp.Name = "dtp"
        '
        'bShow
        '
        Me.bShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bShow.ForeColor = System.Drawing.Color.Black
        Me.bShow.Location = New System.Drawing.Point(200, 64)
        Me.bShow.Size = New System.Drawing.Size(80, 24)
        Me.bShow.TabIndex = 1
        Me.bShow.Text = "Show"
        Me.bShow.UseVisualStyleBackColor = False
        Me.bShow.Name = "bShow"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(20, 100)
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Received"
        Me.Label1.Name = "Label1"
        '
        'dgIn
        '
        Me.dgIn.AllowUserToAddRows = False
        Me.dgIn.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgIn.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgIn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgIn.Location = New System.Drawing.Point(20, 120)
        Me.dgIn.ReadOnly = True
        Me.dgIn.Size = New System.Drawing.Size(860, 150)
        Me.dgIn.TabIndex = 2
        Me.dgIn.Name = "dgIn"
        '
        'icIn
        '
        Me.icIn.AutoSize = True
        Me.icIn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.icIn.ForeColor = System.Drawing.Color.Black
        Me.icIn.Location = New System.Drawing.Point(20, 275)
        Me.icIn.Size = New System.Drawing.Size(80, 14)
        Me.icIn.TabIndex = 7
        Me.icIn.Text = "No. of Item="
        Me.icIn.Name = "icIn"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(20, 295)
        Me.Label2.Size = New System.Drawing.Size(90, 16)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Issued"
        Me.Label2.Name = "Label2"
        '
        'dgOut
        '
        Me.dgOut.AllowUserToAddRows = False
        Me.dgOut.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgOut.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgOut.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOut.Location = New System.Drawing.Point(20, 315)
        Me.dgOut.ReadOnly = True
        Me.dgOut.Size = New System.Drawing.Size(860, 150)
        Me.dgOut.TabIndex = 3
        Me.dgOut.Name = "dgOut"
        '
        'icOut
        '
        Me.icOut.AutoSize = True
        Me.icOut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.icOut.ForeColor = System.Drawing.Color.Black
        Me.icOut.Location = New System.Drawing.Point(20, 470)
        Me.icOut.Size = New System.Drawing.Size(80, 14)
        Me.icOut.TabIndex = 8
        Me.icOut.Text = "No. of Item="
        Me.icOut.Name = "icOut"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(20, 490)
        Me.Label3.Size = New System.Drawing.Size(90, 16)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Sold"
        Me.Label3.Name = "Label3"
        '
        'dgSale
        '
        Me.dgSale.AllowUserToAddRows = False
        Me.dgSale.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgSale.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgSale.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSale.Location = New System.Drawing.Point(20, 510)
        Me.dgSale.ReadOnly = True
        Me.dgSale.Size = New System.Drawing.Size(860, 150)
        Me.dgSale.TabIndex = 4
        Me.dgSale.Name = "dgSale"
        '
        'icSale
        '
        Me.icSale.AutoSize = True
        Me.icSale.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.icSale.ForeColor = System.Drawing.Color.Black
        Me.icSale.Location = New System.Drawing.Point(20, 665)
        Me.icSale.Size = New System.Drawing.Size(80, 14)
        Me.icSale.TabIndex = 9
        Me.icSale.Text = "No. of Item="
        Me.icSale.Name = "icSale"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Red
        Me.Button2.Location = New System.Drawing.Point(800, 688)
        Me.Button2.Size = New System.Drawing.Size(80, 24)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Close"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Name = "Button2"
        '
        'DailySheet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 725)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.icSale)
        Me.Controls.Add(Me.dgSale)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.icOut)
        Me.Controls.Add(Me.dgOut)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.icIn)
        Me.Controls.Add(Me.dgIn)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bShow)
        Me.Controls.Add(Me.dtp)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "DailySheet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Daily Sheet"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgSale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents bShow As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgIn As System.Windows.Forms.DataGridView
    Friend WithEvents icIn As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgOut As System.Windows.Forms.DataGridView
    Friend WithEvents icOut As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dgSale As System.Windows.Forms.DataGridView
    Friend WithEvents icSale As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
