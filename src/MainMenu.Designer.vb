<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainMenu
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
        Me.tabControl1 = New System.Windows.Forms.TabControl()
        Me.Forms = New System.Windows.Forms.TabPage()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Expen = New System.Windows.Forms.Button()
        Me.rece_site = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.lvShortcuts = New System.Windows.Forms.ListView()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.l1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.use = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ChequeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DebitCreditEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LedgerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OwnBankToBankTransferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CashWithdrawlFromBankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CashDepositToBankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceiveCashFromPartyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceiveRTGSNEFTChequeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LedgerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BankBookToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CashBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DayBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tabControl1.SuspendLayout
        Me.Forms.SuspendLayout
        Me.panel2.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.MenuStrip1.SuspendLayout
        CType(Me.pictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'tabControl1
        '
        Me.tabControl1.Controls.Add(Me.Forms)
        Me.tabControl1.Location = New System.Drawing.Point(214, 140)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        Me.tabControl1.Size = New System.Drawing.Size(421, 412)
        Me.tabControl1.TabIndex = 9
        '
        'Forms
        '
        Me.Forms.Controls.Add(Me.Button4)
        Me.Forms.Controls.Add(Me.Expen)
        Me.Forms.Controls.Add(Me.rece_site)
        Me.Forms.Controls.Add(Me.Button10)
        Me.Forms.Controls.Add(Me.Button8)
        Me.Forms.Controls.Add(Me.Button9)
        Me.Forms.Controls.Add(Me.Button12)
        Me.Forms.Controls.Add(Me.Button6)
        Me.Forms.Controls.Add(Me.Button11)
        Me.Forms.Controls.Add(Me.Button7)
        Me.Forms.Controls.Add(Me.Button5)
        Me.Forms.Controls.Add(Me.Button3)
        Me.Forms.Controls.Add(Me.Button2)
        Me.Forms.Controls.Add(Me.Button1)
        Me.Forms.Controls.Add(Me.panel2)
        Me.Forms.Controls.Add(Me.lvShortcuts)
        Me.Forms.Location = New System.Drawing.Point(4, 22)
        Me.Forms.Name = "Forms"
        Me.Forms.Padding = New System.Windows.Forms.Padding(3)
        Me.Forms.Size = New System.Drawing.Size(413, 386)
        Me.Forms.TabIndex = 0
        Me.Forms.Text = " Data Entry / Report"
        Me.Forms.UseVisualStyleBackColor = true
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(40, 138)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(160, 26)
        Me.Button4.TabIndex = 16
        Me.Button4.Text = "Daily Sheet"
        Me.Button4.UseVisualStyleBackColor = true
        '
        'Expen
        '
        Me.Expen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Expen.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Expen.ForeColor = System.Drawing.Color.Black
        Me.Expen.Location = New System.Drawing.Point(212, 101)
        Me.Expen.Name = "Expen"
        Me.Expen.Size = New System.Drawing.Size(160, 26)
        Me.Expen.TabIndex = 15
        Me.Expen.Text = "Expenses"
        Me.Expen.UseVisualStyleBackColor = true
        '
        'rece_site
        '
        Me.rece_site.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rece_site.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rece_site.ForeColor = System.Drawing.Color.Black
        Me.rece_site.Location = New System.Drawing.Point(40, 101)
        Me.rece_site.Name = "rece_site"
        Me.rece_site.Size = New System.Drawing.Size(160, 26)
        Me.rece_site.TabIndex = 14
        Me.rece_site.Text = "Egg Sale"
        Me.rece_site.UseVisualStyleBackColor = true
        '
        'Button10
        '
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button10.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(212, 237)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(160, 26)
        Me.Button10.TabIndex = 8
        Me.Button10.Text = "Set Reorder Level"
        Me.Button10.UseVisualStyleBackColor = true
        Me.Button10.Visible = false
        '
        'Button8
        '
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button8.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(40, 237)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(160, 26)
        Me.Button8.TabIndex = 7
        Me.Button8.Text = "Item Price Edit"
        Me.Button8.UseVisualStyleBackColor = true
        Me.Button8.Visible = false
        '
        'Button9
        '
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button9.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Location = New System.Drawing.Point(40, 300)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(160, 26)
        Me.Button9.TabIndex = 1
        Me.Button9.Text = "New Item"
        Me.Button9.UseVisualStyleBackColor = true
        '
        'Button12
        '
        Me.Button12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button12.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Location = New System.Drawing.Point(212, 300)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(160, 26)
        Me.Button12.TabIndex = 11
        Me.Button12.Text = "Backup"
        Me.Button12.UseVisualStyleBackColor = true
        '
        'Button6
        '
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(212, 175)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(160, 26)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "Receive Report"
        Me.Button6.UseVisualStyleBackColor = true
        Me.Button6.Visible = false
        '
        'Button11
        '
        Me.Button11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button11.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(212, 268)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(160, 26)
        Me.Button11.TabIndex = 10
        Me.Button11.Text = "Opening Balance"
        Me.Button11.UseVisualStyleBackColor = true
        Me.Button11.Visible = false
        '
        'Button7
        '
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button7.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(40, 268)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(160, 26)
        Me.Button7.TabIndex = 9
        Me.Button7.Text = "Combine Report"
        Me.Button7.UseVisualStyleBackColor = true
        Me.Button7.Visible = false
        '
        'Button5
        '
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(212, 207)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(160, 26)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "Issue Report"
        Me.Button5.UseVisualStyleBackColor = true
        Me.Button5.Visible = false
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(212, 138)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(160, 26)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Stock"
        Me.Button3.UseVisualStyleBackColor = true
        Me.Button3.Visible = false
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(40, 175)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(160, 26)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Receive Item"
        Me.Button2.UseVisualStyleBackColor = true
        Me.Button2.Visible = false
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(40, 207)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(160, 26)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Issue  Store  Item"
        Me.Button1.UseVisualStyleBackColor = true
        Me.Button1.Visible = false
        '
        'panel2
        '
        Me.panel2.BackgroundImage = My.Resources.Resources.new_title1
        Me.panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.panel2.Controls.Add(Me.label3)
        Me.panel2.Controls.Add(Me.label2)
        Me.panel2.Location = New System.Drawing.Point(3, 3)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(403, 47)
        Me.panel2.TabIndex = 3
        '
        'label3
        '
        Me.label3.AutoSize = true
        Me.label3.Font = New System.Drawing.Font("Arial Black", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.label3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.label3.Location = New System.Drawing.Point(36, 5)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(0, 23)
        Me.label3.TabIndex = 4
        '
        'label2
        '
        Me.label2.AutoSize = true
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.label2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.label2.Location = New System.Drawing.Point(133, 25)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(0, 13)
        Me.label2.TabIndex = 3
        '
        'lvShortcuts
        '
        Me.lvShortcuts.BackgroundImage = My.Resources.Resources.new_title
        Me.lvShortcuts.BackgroundImageTiled = true
        Me.lvShortcuts.Location = New System.Drawing.Point(4, 58)
        Me.lvShortcuts.Name = "lvShortcuts"
        Me.lvShortcuts.Size = New System.Drawing.Size(423, 322)
        Me.lvShortcuts.TabIndex = 2
        Me.lvShortcuts.UseCompatibleStateImageBehavior = false
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = true
        Me.LinkLabel1.Location = New System.Drawing.Point(581, 570)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(102, 13)
        Me.LinkLabel1.TabIndex = 13
        Me.LinkLabel1.TabStop = true
        Me.LinkLabel1.Text = "Password Change..."
        Me.LinkLabel1.Visible = false
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label4.Location = New System.Drawing.Point(188, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(322, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Current Date: ( Always maintain Original Date)"
        '
        'l1
        '
        Me.l1.AutoSize = true
        Me.l1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.l1.ForeColor = System.Drawing.Color.Red
        Me.l1.Location = New System.Drawing.Point(518, 93)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(72, 24)
        Me.l1.TabIndex = 12
        Me.l1.Text = "Label5"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 21.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(185, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(537, 32)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "SUNRISE TRADING COMPANY"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1185, 63)
        Me.Panel1.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 48!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label5.Location = New System.Drawing.Point(791, -4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(386, 73)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "2025 - 2026"
        '
        'use
        '
        Me.use.AutoSize = true
        Me.use.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.use.ForeColor = System.Drawing.Color.Red
        Me.use.Location = New System.Drawing.Point(665, 95)
        Me.use.Name = "use"
        Me.use.Size = New System.Drawing.Size(120, 18)
        Me.use.TabIndex = 36
        Me.use.Text = "Current User : "
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChequeToolStripMenuItem, Me.LedgerToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1185, 28)
        Me.MenuStrip1.TabIndex = 37
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ChequeToolStripMenuItem
        '
        Me.ChequeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.DebitCreditEntryToolStripMenuItem})
        Me.ChequeToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ChequeToolStripMenuItem.Name = "ChequeToolStripMenuItem"
        Me.ChequeToolStripMenuItem.Size = New System.Drawing.Size(59, 24)
        Me.ChequeToolStripMenuItem.Text = "Entry"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(283, 24)
        Me.ToolStripMenuItem2.Text = "Self Bank to Bank Transfer"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(283, 24)
        Me.ToolStripMenuItem3.Text = "Cash Withdrawl From Bank"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(283, 24)
        Me.ToolStripMenuItem4.Text = "Cash Deposit To Bank"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(283, 24)
        Me.ToolStripMenuItem5.Text = "Receive  Cash From Party"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(283, 24)
        Me.ToolStripMenuItem6.Text = "Receive RTGS/ NEFT/ Cheque"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(283, 24)
        Me.ToolStripMenuItem7.Text = "Payment"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(283, 24)
        Me.ToolStripMenuItem8.Text = "Bank A/c Handle"
        '
        'DebitCreditEntryToolStripMenuItem
        '
        Me.DebitCreditEntryToolStripMenuItem.Name = "DebitCreditEntryToolStripMenuItem"
        Me.DebitCreditEntryToolStripMenuItem.Size = New System.Drawing.Size(283, 24)
        Me.DebitCreditEntryToolStripMenuItem.Text = "Debit-Credit Entry"
        '
        'LedgerToolStripMenuItem
        '
        Me.LedgerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12})
        Me.LedgerToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LedgerToolStripMenuItem.Name = "LedgerToolStripMenuItem"
        Me.LedgerToolStripMenuItem.Size = New System.Drawing.Size(69, 24)
        Me.LedgerToolStripMenuItem.Text = "Report"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(153, 24)
        Me.ToolStripMenuItem9.Text = "Ledger"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(153, 24)
        Me.ToolStripMenuItem10.Text = "Bank Book"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(153, 24)
        Me.ToolStripMenuItem11.Text = "Cash Book"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(153, 24)
        Me.ToolStripMenuItem12.Text = "Day Book"
        Me.ToolStripMenuItem12.Visible = false
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(47, 24)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'OwnBankToBankTransferToolStripMenuItem
        '
        Me.OwnBankToBankTransferToolStripMenuItem.Name = "OwnBankToBankTransferToolStripMenuItem"
        Me.OwnBankToBankTransferToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.OwnBankToBankTransferToolStripMenuItem.Text = "Self Bank to Bank Transfer"
        '
        'CashWithdrawlFromBankToolStripMenuItem
        '
        Me.CashWithdrawlFromBankToolStripMenuItem.Name = "CashWithdrawlFromBankToolStripMenuItem"
        Me.CashWithdrawlFromBankToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.CashWithdrawlFromBankToolStripMenuItem.Text = "Cash Withdrawl From Bank"
        '
        'CashDepositToBankToolStripMenuItem
        '
        Me.CashDepositToBankToolStripMenuItem.Name = "CashDepositToBankToolStripMenuItem"
        Me.CashDepositToBankToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.CashDepositToBankToolStripMenuItem.Text = "Cash Deposit To Bank"
        '
        'ReceiveCashFromPartyToolStripMenuItem
        '
        Me.ReceiveCashFromPartyToolStripMenuItem.Name = "ReceiveCashFromPartyToolStripMenuItem"
        Me.ReceiveCashFromPartyToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ReceiveCashFromPartyToolStripMenuItem.Text = "Receive  Cash From Party"
        Me.ReceiveCashFromPartyToolStripMenuItem.Visible = false
        '
        'ReceiveRTGSNEFTChequeToolStripMenuItem
        '
        Me.ReceiveRTGSNEFTChequeToolStripMenuItem.Name = "ReceiveRTGSNEFTChequeToolStripMenuItem"
        Me.ReceiveRTGSNEFTChequeToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ReceiveRTGSNEFTChequeToolStripMenuItem.Text = "Receive RTGS/ NEFT/ Cheque"
        '
        'PaymentToolStripMenuItem
        '
        Me.PaymentToolStripMenuItem.Name = "PaymentToolStripMenuItem"
        Me.PaymentToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.PaymentToolStripMenuItem.Text = "Payment"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(230, 22)
        Me.ToolStripMenuItem1.Text = "Bank A/c Handle"
        '
        'LedgerToolStripMenuItem1
        '
        Me.LedgerToolStripMenuItem1.Name = "LedgerToolStripMenuItem1"
        Me.LedgerToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.LedgerToolStripMenuItem1.Text = "Ledger"
        '
        'BankBookToolStripMenuItem1
        '
        Me.BankBookToolStripMenuItem1.Name = "BankBookToolStripMenuItem1"
        Me.BankBookToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.BankBookToolStripMenuItem1.Text = "Bank Book"
        '
        'CashBookToolStripMenuItem
        '
        Me.CashBookToolStripMenuItem.Name = "CashBookToolStripMenuItem"
        Me.CashBookToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.CashBookToolStripMenuItem.Text = "Cash Book"
        '
        'DayBookToolStripMenuItem
        '
        Me.DayBookToolStripMenuItem.Name = "DayBookToolStripMenuItem"
        Me.DayBookToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.DayBookToolStripMenuItem.Text = "Day Book"
        '
        'pictureBox1
        '
        Me.pictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pictureBox1.Location = New System.Drawing.Point(191, 131)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(492, 424)
        Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox1.TabIndex = 8
        Me.pictureBox1.TabStop = false
        '
        'MainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1185, 630)
        Me.Controls.Add(Me.use)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.l1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tabControl1)
        Me.Controls.Add(Me.pictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "MainMenu"
        Me.Text = "SUNRISE TRADING COMPANY"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tabControl1.ResumeLayout(false)
        Me.Forms.ResumeLayout(false)
        Me.panel2.ResumeLayout(false)
        Me.panel2.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.MenuStrip1.ResumeLayout(false)
        Me.MenuStrip1.PerformLayout
        CType(Me.pictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Private WithEvents tabControl1 As System.Windows.Forms.TabControl
    Private WithEvents Forms As System.Windows.Forms.TabPage
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents l1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents rece_site As System.Windows.Forms.Button
    Friend WithEvents use As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ChequeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LedgerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OwnBankToBankTransferToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CashWithdrawlFromBankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CashDepositToBankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceiveCashFromPartyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceiveRTGSNEFTChequeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaymentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LedgerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BankBookToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CashBookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DayBookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Expen As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Private WithEvents panel2 As System.Windows.Forms.Panel
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents lvShortcuts As System.Windows.Forms.ListView
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DebitCreditEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents pictureBox1 As System.Windows.Forms.PictureBox
End Class
