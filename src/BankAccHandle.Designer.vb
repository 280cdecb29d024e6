<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankAccHandle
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
        Me.bname = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.branch = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ifsc = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.acno = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.actype = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.sdat = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ob = New System.Windows.Forms.TextBox()
        Me.save = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lst = New System.Windows.Forms.ComboBox()
        Me.remov = New System.Windows.Forms.Button()
        Me.dg = New System.Windows.Forms.DataGridView()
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
        Me.Label1.Text = "Bank Name"
        '
        'bname
        '
        Me.bname.Location = New System.Drawing.Point(120, 17)
        Me.bname.Name = "bname"
        Me.bname.Size = New System.Drawing.Size(200, 20)
        Me.bname.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Branch"
        '
        'branch
        '
        Me.branch.Location = New System.Drawing.Point(120, 47)
        Me.branch.Name = "branch"
        Me.branch.Size = New System.Drawing.Size(200, 20)
        Me.branch.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "IFSC"
        '
        'ifsc
        '
        Me.ifsc.Location = New System.Drawing.Point(120, 77)
        Me.ifsc.Name = "ifsc"
        Me.ifsc.Size = New System.Drawing.Size(200, 20)
        Me.ifsc.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "A/c No."
        '
        'acno
        '
        Me.acno.Location = New System.Drawing.Point(120, 107)
        Me.acno.Name = "acno"
        Me.acno.Size = New System.Drawing.Size(200, 20)
        Me.acno.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "A/c Type"
        '
        'actype
        '
        Me.actype.FormattingEnabled = True
        Me.actype.Items.AddRange(New Object() {"Savings", "Current", "Cash Credit", "Over Draft"})
        Me.actype.Location = New System.Drawing.Point(120, 137)
        Me.actype.Name = "actype"
        Me.actype.Size = New System.Drawing.Size(200, 21)
        Me.actype.TabIndex = 9
        Me.actype.Text = "Current"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Start Date"
        '
        'sdat
        '
        Me.sdat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.sdat.Location = New System.Drawing.Point(120, 167)
        Me.sdat.Name = "sdat"
        Me.sdat.Size = New System.Drawing.Size(100, 20)
        Me.sdat.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(20, 200)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Opening Bal."
        '
        'ob
        '
        Me.ob.Location = New System.Drawing.Point(120, 197)
        Me.ob.Name = "ob"
        Me.ob.Size = New System.Drawing.Size(100, 20)
        Me.ob.TabIndex = 13
        Me.ob.Text = "0"
        '
        'save
        '
        Me.save.BackColor = System.Drawing.Color.Lime
        Me.save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.save.Location = New System.Drawing.Point(240, 193)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(80, 28)
        Me.save.TabIndex = 14
        Me.save.Text = "Add"
        Me.save.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(340, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Bank A/c"
        '
        'lst
        '
        Me.lst.FormattingEnabled = True
        Me.lst.Location = New System.Drawing.Point(340, 40)
        Me.lst.Name = "lst"
        Me.lst.Size = New System.Drawing.Size(240, 21)
        Me.lst.TabIndex = 16
        '
        'remov
        '
        Me.remov.BackColor = System.Drawing.Color.Yellow
        Me.remov.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.remov.Location = New System.Drawing.Point(500, 67)
        Me.remov.Name = "remov"
        Me.remov.Size = New System.Drawing.Size(80, 28)
        Me.remov.TabIndex = 17
        Me.remov.Text = "Remove"
        Me.remov.UseVisualStyleBackColor = False
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg.ReadOnly = True
        Me.dg.Location = New System.Drawing.Point(20, 235)
        Me.dg.Name = "dg"
        Me.dg.Size = New System.Drawing.Size(560, 190)
        Me.dg.TabIndex = 18
        '
        'BankAccHandle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(600, 440)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bname)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.branch)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ifsc)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.acno)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.actype)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.sdat)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ob)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lst)
        Me.Controls.Add(Me.remov)
        Me.Controls.Add(Me.dg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "BankAccHandle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bank A/c Handle"
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bname As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents branch As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ifsc As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents acno As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents actype As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents sdat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ob As System.Windows.Forms.TextBox
    Friend WithEvents save As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lst As System.Windows.Forms.ComboBox
    Friend WithEvents remov As System.Windows.Forms.Button
    Friend WithEvents dg As System.Windows.Forms.DataGridView
End Class
