<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankDeposit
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
        Me.vdat = New System.Windows.Forms.DateTimePicker()
        Me.rd11 = New System.Windows.Forms.RadioButton()
        Me.rd22 = New System.Windows.Forms.RadioButton()
        Me.PanelBankFrom = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.party = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.toBank = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.amt = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.remk = New System.Windows.Forms.TextBox()
        Me.save = New System.Windows.Forms.Button()
        Me.cl = New System.Windows.Forms.Button()
        Me.PanelBankFrom.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Date"
        '
        'vdat
        '
        Me.vdat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.vdat.Location = New System.Drawing.Point(150, 17)
        Me.vdat.Name = "vdat"
        Me.vdat.Size = New System.Drawing.Size(100, 20)
        Me.vdat.TabIndex = 1
        '
        'rd11
        '
        Me.rd11.AutoSize = True
        Me.rd11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd11.Checked = True
        Me.rd11.TabStop = True
        Me.rd11.Location = New System.Drawing.Point(20, 50)
        Me.rd11.Name = "rd11"
        Me.rd11.TabIndex = 2
        Me.rd11.Text = "Cash Deposit To Bank"
        Me.rd11.UseVisualStyleBackColor = True
        '
        'rd22
        '
        Me.rd22.AutoSize = True
        Me.rd22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rd22.Location = New System.Drawing.Point(200, 50)
        Me.rd22.Name = "rd22"
        Me.rd22.TabIndex = 3
        Me.rd22.Text = "RTGS/ NEFT/ Cheque Received"
        Me.rd22.UseVisualStyleBackColor = True
        '
        'PanelBankFrom
        '
        Me.PanelBankFrom.Controls.Add(Me.Label2)
        Me.PanelBankFrom.Controls.Add(Me.party)
        Me.PanelBankFrom.Location = New System.Drawing.Point(10, 75)
        Me.PanelBankFrom.Name = "PanelBankFrom"
        Me.PanelBankFrom.Size = New System.Drawing.Size(390, 30)
        Me.PanelBankFrom.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "From Party"
        '
        'party
        '
        Me.party.FormattingEnabled = True
        Me.party.Location = New System.Drawing.Point(140, 5)
        Me.party.Name = "party"
        Me.party.Size = New System.Drawing.Size(240, 21)
        Me.party.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "To Bank"
        '
        'toBank
        '
        Me.toBank.FormattingEnabled = True
        Me.toBank.Location = New System.Drawing.Point(150, 110)
        Me.toBank.Name = "toBank"
        Me.toBank.Size = New System.Drawing.Size(240, 21)
        Me.toBank.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Amount"
        '
        'amt
        '
        Me.amt.Location = New System.Drawing.Point(150, 140)
        Me.amt.Name = "amt"
        Me.amt.Size = New System.Drawing.Size(120, 20)
        Me.amt.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 173)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Remark"
        '
        'remk
        '
        Me.remk.Location = New System.Drawing.Point(150, 170)
        Me.remk.Name = "remk"
        Me.remk.Size = New System.Drawing.Size(240, 20)
        Me.remk.TabIndex = 12
        '
        'save
        '
        Me.save.BackColor = System.Drawing.Color.Lime
        Me.save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.save.Location = New System.Drawing.Point(150, 205)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(80, 30)
        Me.save.TabIndex = 13
        Me.save.Text = "Save"
        Me.save.UseVisualStyleBackColor = False
        '
        'cl
        '
        Me.cl.BackColor = System.Drawing.Color.Yellow
        Me.cl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cl.Location = New System.Drawing.Point(240, 205)
        Me.cl.Name = "cl"
        Me.cl.Size = New System.Drawing.Size(80, 30)
        Me.cl.TabIndex = 14
        Me.cl.Text = "Close"
        Me.cl.UseVisualStyleBackColor = False
        '
        'BankDeposit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(420, 300)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.vdat)
        Me.Controls.Add(Me.rd11)
        Me.Controls.Add(Me.rd22)
        Me.Controls.Add(Me.PanelBankFrom)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.toBank)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.amt)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.remk)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.cl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "BankDeposit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bank Deposit / Receive"
        Me.PanelBankFrom.ResumeLayout(False)
        Me.PanelBankFrom.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vdat As System.Windows.Forms.DateTimePicker
    Friend WithEvents rd11 As System.Windows.Forms.RadioButton
    Friend WithEvents rd22 As System.Windows.Forms.RadioButton
    Friend WithEvents PanelBankFrom As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents party As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents toBank As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents amt As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents remk As System.Windows.Forms.TextBox
    Friend WithEvents save As System.Windows.Forms.Button
    Friend WithEvents cl As System.Windows.Forms.Button
End Class
