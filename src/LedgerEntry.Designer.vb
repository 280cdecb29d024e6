<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerEntry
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.leg = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grp = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.addr = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ph = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.sdat = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ob = New System.Windows.Forms.TextBox()
        Me.rAs = New System.Windows.Forms.RadioButton()
        Me.rLi = New System.Windows.Forms.RadioButton()
        Me.save = New System.Windows.Forms.Button()
        Me.updat = New System.Windows.Forms.Button()
        Me.remov = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dp1 = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dp2 = New System.Windows.Forms.DateTimePicker()
        Me.showB = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.obal = New System.Windows.Forms.TextBox()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbal = New System.Windows.Forms.TextBox()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ledger Name"
        '
        'leg
        '
        Me.leg.FormattingEnabled = True
        Me.leg.Location = New System.Drawing.Point(130, 17)
        Me.leg.Name = "leg"
        Me.leg.Size = New System.Drawing.Size(250, 21)
        Me.leg.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Group"
        '
        'grp
        '
        Me.grp.FormattingEnabled = True
        Me.grp.Items.AddRange(New Object() {"Sundry Debtors", "Sundry Creditors", "Cash & Bank Balances", "Direct Expenses", "Indirect Expenses", "Direct Incomes", "Indirect Incomes", "Sales Accounts", "Purchase Accounts", "Capital Account", "Loans (Liability)", "Current Assets", "Current Liabilities", "Fixed Assets", "Duties & Taxes"})
        Me.grp.Location = New System.Drawing.Point(130, 47)
        Me.grp.Name = "grp"
        Me.grp.Size = New System.Drawing.Size(250, 21)
        Me.grp.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Address"
        '
        'addr
        '
        Me.addr.Location = New System.Drawing.Point(130, 77)
        Me.addr.Name = "addr"
        Me.addr.Size = New System.Drawing.Size(250, 20)
        Me.addr.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Phone"
        '
        'ph
        '
        Me.ph.Location = New System.Drawing.Point(130, 107)
        Me.ph.Name = "ph"
        Me.ph.Size = New System.Drawing.Size(250, 20)
        Me.ph.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Start Date"
        '
        'sdat
        '
        Me.sdat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.sdat.Location = New System.Drawing.Point(130, 137)
        Me.sdat.Name = "sdat"
        Me.sdat.Size = New System.Drawing.Size(100, 20)
        Me.sdat.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Opening Bal."
        '
        'ob
        '
        Me.ob.Location = New System.Drawing.Point(130, 167)
        Me.ob.Name = "ob"
        Me.ob.Size = New System.Drawing.Size(100, 20)
        Me.ob.TabIndex = 11
        Me.ob.Text = "0"
        '
        'rAs
        '
        Me.rAs.AutoSize = True
        Me.rAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rAs.Checked = True
        Me.rAs.TabStop = True
        Me.rAs.Location = New System.Drawing.Point(240, 168)
        Me.rAs.Name = "rAs"
        Me.rAs.TabIndex = 12
        Me.rAs.Text = "Asset (Dr)"
        Me.rAs.UseVisualStyleBackColor = True
        '
        'rLi
        '
        Me.rLi.AutoSize = True
        Me.rLi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rLi.Location = New System.Drawing.Point(340, 168)
        Me.rLi.Name = "rLi"
        Me.rLi.TabIndex = 13
        Me.rLi.Text = "Liability (Cr)"
        Me.rLi.UseVisualStyleBackColor = True
        '
        'save
        '
        Me.save.BackColor = System.Drawing.Color.Lime
        Me.save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.save.Location = New System.Drawing.Point(130, 198)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(80, 30)
        Me.save.TabIndex = 14
        Me.save.Text = "Save"
        Me.save.UseVisualStyleBackColor = False
        '
        'updat
        '
        Me.updat.BackColor = System.Drawing.Color.Yellow
        Me.updat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updat.Location = New System.Drawing.Point(215, 198)
        Me.updat.Name = "updat"
        Me.updat.Size = New System.Drawing.Size(80, 30)
        Me.updat.TabIndex = 15
        Me.updat.Text = "Update"
        Me.updat.UseVisualStyleBackColor = False
        '
        'remov
        '
        Me.remov.BackColor = System.Drawing.Color.Yellow
        Me.remov.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.remov.Location = New System.Drawing.Point(300, 198)
        Me.remov.Name = "remov"
        Me.remov.Size = New System.Drawing.Size(80, 30)
        Me.remov.TabIndex = 16
        Me.remov.Text = "Remove"
        Me.remov.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(20, 250)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "From"
        '
        'dp1
        '
        Me.dp1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp1.Location = New System.Drawing.Point(60, 247)
        Me.dp1.Name = "dp1"
        Me.dp1.Size = New System.Drawing.Size(100, 20)
        Me.dp1.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(170, 250)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "To"
        '
        'dp2
        '
        Me.dp2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dp2.Location = New System.Drawing.Point(200, 247)
        Me.dp2.Name = "dp2"
        Me.dp2.Size = New System.Drawing.Size(100, 20)
        Me.dp2.TabIndex = 20
        '
        'showB
        '
        Me.showB.BackColor = System.Drawing.Color.Yellow
        Me.showB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.showB.Location = New System.Drawing.Point(310, 243)
        Me.showB.Name = "showB"
        Me.showB.Size = New System.Drawing.Size(80, 28)
        Me.showB.TabIndex = 21
        Me.showB.Text = "Show"
        Me.showB.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(20, 280)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Opening Balance"
        '
        'obal
        '
        Me.obal.ReadOnly = True
        Me.obal.Location = New System.Drawing.Point(130, 277)
        Me.obal.Name = "obal"
        Me.obal.Size = New System.Drawing.Size(150, 20)
        Me.obal.TabIndex = 23
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg.ReadOnly = True
        Me.dg.Location = New System.Drawing.Point(20, 305)
        Me.dg.Name = "dg"
        Me.dg.Size = New System.Drawing.Size(560, 200)
        Me.dg.TabIndex = 24
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(20, 515)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Closing Balance"
        '
        'cbal
        '
        Me.cbal.ReadOnly = True
        Me.cbal.Location = New System.Drawing.Point(130, 512)
        Me.cbal.Name = "cbal"
        Me.cbal.Size = New System.Drawing.Size(150, 20)
        Me.cbal.TabIndex = 26
        '
        'LedgerEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(600, 545)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.leg)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.grp)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.addr)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ph)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.sdat)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ob)
        Me.Controls.Add(Me.rAs)
        Me.Controls.Add(Me.rLi)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.updat)
        Me.Controls.Add(Me.remov)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dp1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.dp2)
        Me.Controls.Add(Me.showB)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.obal)
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cbal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "LedgerEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ledger"
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents leg As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grp As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents addr As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ph As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents sdat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ob As System.Windows.Forms.TextBox
    Friend WithEvents rAs As System.Windows.Forms.RadioButton
    Friend WithEvents rLi As System.Windows.Forms.RadioButton
    Friend WithEvents save As System.Windows.Forms.Button
    Friend WithEvents updat As System.Windows.Forms.Button
    Friend WithEvents remov As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dp1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dp2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents showB As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents obal As System.Windows.Forms.TextBox
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbal As System.Windows.Forms.TextBox
End Class
