<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PayToParty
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
        Me.ti = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.vdat = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lnagrp = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lna = New System.Windows.Forms.ComboBox()
        Me.rd11 = New System.Windows.Forms.RadioButton()
        Me.rd22 = New System.Windows.Forms.RadioButton()
        Me.rd33 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.bank = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.amt = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.remk = New System.Windows.Forms.TextBox()
        Me.save = New System.Windows.Forms.Button()
        Me.cl = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ti
        '
        Me.ti.AutoSize = True
        Me.ti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ti.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ti.ForeColor = System.Drawing.Color.Maroon
        Me.ti.Location = New System.Drawing.Point(20, 10)
        Me.ti.Name = "ti"
        Me.ti.TabIndex = 0
        Me.ti.Text = "Payment"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Date"
        '
        'vdat
        '
        Me.vdat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.vdat.Location = New System.Drawing.Point(150, 47)
        Me.vdat.Name = "vdat"
        Me.vdat.Size = New System.Drawing.Size(100, 20)
        Me.vdat.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Group"
        '
        'lnagrp
        '
        Me.lnagrp.FormattingEnabled = True
        Me.lnagrp.Items.AddRange(New Object() {"Sundry Creditors", "Direct Expenses", "Indirect Expenses"})
        Me.lnagrp.Location = New System.Drawing.Point(150, 77)
        Me.lnagrp.Name = "lnagrp"
        Me.lnagrp.Size = New System.Drawing.Size(240, 21)
        Me.lnagrp.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Ledger"
        '
        'lna
        '
        Me.lna.FormattingEnabled = True
        Me.lna.Location = New System.Drawing.Point(150, 107)
        Me.lna.Name = "lna"
        Me.lna.Size = New System.Drawing.Size(240, 21)
        Me.lna.TabIndex = 6
        '
        'rd11
        '
        Me.rd11.AutoSize = True
        Me.rd11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd11.Checked = True
        Me.rd11.TabStop = True
        Me.rd11.Location = New System.Drawing.Point(20, 140)
        Me.rd11.Name = "rd11"
        Me.rd11.TabIndex = 7
        Me.rd11.Text = "Paid in Cash"
        Me.rd11.UseVisualStyleBackColor = True
        '
        'rd22
        '
        Me.rd22.AutoSize = True
        Me.rd22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd22.Location = New System.Drawing.Point(140, 140)
        Me.rd22.Name = "rd22"
        Me.rd22.TabIndex = 8
        Me.rd22.Text = "Paid by Bank"
        Me.rd22.UseVisualStyleBackColor = True
        '
        'rd33
        '
        Me.rd33.AutoSize = True
        Me.rd33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd33.Location = New System.Drawing.Point(260, 140)
        Me.rd33.Name = "rd33"
        Me.rd33.TabIndex = 9
        Me.rd33.Text = "Received in Cash"
        Me.rd33.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 173)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Bank"
        '
        'bank
        '
        Me.bank.FormattingEnabled = True
        Me.bank.Location = New System.Drawing.Point(150, 170)
        Me.bank.Name = "bank"
        Me.bank.Size = New System.Drawing.Size(240, 21)
        Me.bank.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 203)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Amount"
        '
        'amt
        '
        Me.amt.Location = New System.Drawing.Point(150, 200)
        Me.amt.Name = "amt"
        Me.amt.Size = New System.Drawing.Size(120, 20)
        Me.amt.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 233)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Remark"
        '
        'remk
        '
        Me.remk.Location = New System.Drawing.Point(150, 230)
        Me.remk.Name = "remk"
        Me.remk.Size = New System.Drawing.Size(240, 20)
        Me.remk.TabIndex = 15
        '
        'save
        '
        Me.save.BackColor = System.Drawing.Color.Lime
        Me.save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.save.Location = New System.Drawing.Point(150, 265)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(80, 30)
        Me.save.TabIndex = 16
        Me.save.Text = "Save"
        Me.save.UseVisualStyleBackColor = False
        '
        'cl
        '
        Me.cl.BackColor = System.Drawing.Color.Yellow
        Me.cl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cl.Location = New System.Drawing.Point(240, 265)
        Me.cl.Name = "cl"
        Me.cl.Size = New System.Drawing.Size(80, 30)
        Me.cl.TabIndex = 17
        Me.cl.Text = "Close"
        Me.cl.UseVisualStyleBackColor = False
        '
        'PayToParty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(440, 320)
        Me.Controls.Add(Me.ti)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.vdat)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lnagrp)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lna)
        Me.Controls.Add(Me.rd11)
        Me.Controls.Add(Me.rd22)
        Me.Controls.Add(Me.rd33)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.bank)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.amt)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.remk)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.cl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "PayToParty"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payment"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ti As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vdat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lnagrp As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lna As System.Windows.Forms.ComboBox
    Friend WithEvents rd11 As System.Windows.Forms.RadioButton
    Friend WithEvents rd22 As System.Windows.Forms.RadioButton
    Friend WithEvents rd33 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bank As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents amt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents remk As System.Windows.Forms.TextBox
    Friend WithEvents save As System.Windows.Forms.Button
    Friend WithEvents cl As System.Windows.Forms.Button
End Class
