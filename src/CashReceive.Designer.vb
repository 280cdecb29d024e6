<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CashReceive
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.party = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.amt = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.remk = New System.Windows.Forms.TextBox()
        Me.save = New System.Windows.Forms.Button()
        Me.cl = New System.Windows.Forms.Button()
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "From Party"
        '
        'party
        '
        Me.party.FormattingEnabled = True
        Me.party.Location = New System.Drawing.Point(150, 50)
        Me.party.Name = "party"
        Me.party.Size = New System.Drawing.Size(240, 21)
        Me.party.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Amount"
        '
        'amt
        '
        Me.amt.Location = New System.Drawing.Point(150, 83)
        Me.amt.Name = "amt"
        Me.amt.Size = New System.Drawing.Size(120, 20)
        Me.amt.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Remark"
        '
        'remk
        '
        Me.remk.Location = New System.Drawing.Point(150, 113)
        Me.remk.Name = "remk"
        Me.remk.Size = New System.Drawing.Size(240, 20)
        Me.remk.TabIndex = 7
        '
        'save
        '
        Me.save.BackColor = System.Drawing.Color.Lime
        Me.save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.save.Location = New System.Drawing.Point(150, 148)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(80, 30)
        Me.save.TabIndex = 8
        Me.save.Text = "Save"
        Me.save.UseVisualStyleBackColor = False
        '
        'cl
        '
        Me.cl.BackColor = System.Drawing.Color.Yellow
        Me.cl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cl.Location = New System.Drawing.Point(240, 148)
        Me.cl.Name = "cl"
        Me.cl.Size = New System.Drawing.Size(80, 30)
        Me.cl.TabIndex = 9
        Me.cl.Text = "Close"
        Me.cl.UseVisualStyleBackColor = False
        '
        'CashReceive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(420, 193)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.vdat)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.party)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.amt)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.remk)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.cl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "CashReceive"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Receive Cash From Party"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vdat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents party As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents amt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents remk As System.Windows.Forms.TextBox
    Friend WithEvents save As System.Windows.Forms.Button
    Friend WithEvents cl As System.Windows.Forms.Button
End Class
