<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Purchase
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
        Me.tab1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.rat = New System.Windows.Forms.TextBox()
        Me.uni = New System.Windows.Forms.TextBox()
        Me.qnt = New System.Windows.Forms.TextBox()
        Me.mat = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.amt = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.iModify = New System.Windows.Forms.Button()
        Me.dele_item = New System.Windows.Forms.Button()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.iRem = New System.Windows.Forms.TextBox()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.note = New System.Windows.Forms.TextBox()
        Me.drig1 = New System.Windows.Forms.GroupBox()
        Me.dg1 = New System.Windows.Forms.DataGridView()
        Me.tota = New System.Windows.Forms.Label()
        Me.totq = New System.Windows.Forms.Label()
        Me.icount = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.appStat = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.rRej = New System.Windows.Forms.RadioButton()
        Me.rAppr = New System.Windows.Forms.RadioButton()
        Me.rWait = New System.Windows.Forms.RadioButton()
        Me.r1 = New System.Windows.Forms.RadioButton()
        Me.ida = New System.Windows.Forms.DateTimePicker()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ino = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnadd = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.sqnt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.smat = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.sadd = New System.Windows.Forms.ComboBox()
        Me.sna = New System.Windows.Forms.ComboBox()
        Me.supply = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.suppModi = New System.Windows.Forms.Button()
        Me.cda = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cno = New System.Windows.Forms.TextBox()
        Me.pno = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.pda = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.dele_inward = New System.Windows.Forms.Button()
        Me.refre = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.panApp = New System.Windows.Forms.Panel()
        Me.appUpdate = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.approve = New System.Windows.Forms.Button()
        Me.appRea = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.appDat = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.appTim = New System.Windows.Forms.TextBox()
        Me.appBy = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.p1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.u1 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.tab1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.drig1.SuspendLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.supply.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.panApp.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab1
        '
        Me.tab1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tab1.ColumnCount = 8
        Me.tab1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.324324!))
        Me.tab1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.67567!))
        Me.tab1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 61.0!))
        Me.tab1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tab1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 68.0!))
        Me.tab1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.tab1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 184.0!))
        Me.tab1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 132.0!))
        Me.tab1.Controls.Add(Me.Label26, 6, 0)
        Me.tab1.Controls.Add(Me.Label6, 4, 0)
        Me.tab1.Controls.Add(Me.Label19, 3, 0)
        Me.tab1.Controls.Add(Me.Label16, 0, 0)
        Me.tab1.Controls.Add(Me.Label17, 1, 0)
        Me.tab1.Controls.Add(Me.Label27, 2, 0)
        Me.tab1.Controls.Add(Me.rat, 4, 1)
        Me.tab1.Controls.Add(Me.uni, 2, 1)
        Me.tab1.Controls.Add(Me.qnt, 3, 1)
        Me.tab1.Controls.Add(Me.mat, 1, 1)
        Me.tab1.Controls.Add(Me.Label10, 5, 0)
        Me.tab1.Controls.Add(Me.amt, 5, 1)
        Me.tab1.Controls.Add(Me.Panel2, 7, 1)
        Me.tab1.Controls.Add(Me.iRem, 6, 1)
        Me.tab1.Enabled = False
        Me.tab1.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tab1.Location = New System.Drawing.Point(12, 231)
        Me.tab1.Name = "tab1"
        Me.tab1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tab1.RowCount = 2
        Me.tab1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 32.29814!))
        Me.tab1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.tab1.Size = New System.Drawing.Size(822, 91)
        Me.tab1.TabIndex = 131
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(506, 1)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 15)
        Me.Label26.TabIndex = 253
        Me.Label26.Text = "Remark"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(355, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 15)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Unit Rate"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(284, 1)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 15)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "Quantity"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(4, 1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(3, 24)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "Sl No."
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(14, 1)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 15)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Particulars"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(222, 1)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 15)
        Me.Label27.TabIndex = 11
        Me.Label27.Text = "Unit"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rat
        '
        Me.rat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rat.Location = New System.Drawing.Point(355, 29)
        Me.rat.Name = "rat"
        Me.rat.Size = New System.Drawing.Size(62, 20)
        Me.rat.TabIndex = 49
        Me.rat.Text = "0"
        '
        'uni
        '
        Me.uni.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uni.Location = New System.Drawing.Point(222, 29)
        Me.uni.Name = "uni"
        Me.uni.Size = New System.Drawing.Size(55, 20)
        Me.uni.TabIndex = 45
        '
        'qnt
        '
        Me.qnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qnt.Location = New System.Drawing.Point(284, 29)
        Me.qnt.Name = "qnt"
        Me.qnt.Size = New System.Drawing.Size(64, 20)
        Me.qnt.TabIndex = 47
        '
        'mat
        '
        Me.mat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mat.FormattingEnabled = True
        Me.mat.Location = New System.Drawing.Point(14, 29)
        Me.mat.Name = "mat"
        Me.mat.Size = New System.Drawing.Size(201, 22)
        Me.mat.TabIndex = 43
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(424, 1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 15)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Amount"
        '
        'amt
        '
        Me.amt.Enabled = False
        Me.amt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.amt.Location = New System.Drawing.Point(424, 29)
        Me.amt.Name = "amt"
        Me.amt.Size = New System.Drawing.Size(75, 20)
        Me.amt.TabIndex = 135
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.iModify)
        Me.Panel2.Controls.Add(Me.dele_item)
        Me.Panel2.Controls.Add(Me.btnsave)
        Me.Panel2.Location = New System.Drawing.Point(691, 29)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(118, 53)
        Me.Panel2.TabIndex = 136
        '
        'iModify
        '
        Me.iModify.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iModify.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iModify.ForeColor = System.Drawing.Color.Red
        Me.iModify.Location = New System.Drawing.Point(61, 15)
        Me.iModify.Name = "iModify"
        Me.iModify.Size = New System.Drawing.Size(55, 23)
        Me.iModify.TabIndex = 133
        Me.iModify.Text = "Modify"
        Me.iModify.UseVisualStyleBackColor = False
        '
        'dele_item
        '
        Me.dele_item.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dele_item.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dele_item.ForeColor = System.Drawing.Color.Red
        Me.dele_item.Location = New System.Drawing.Point(2, 27)
        Me.dele_item.Name = "dele_item"
        Me.dele_item.Size = New System.Drawing.Size(56, 23)
        Me.dele_item.TabIndex = 132
        Me.dele_item.Text = "Delete"
        Me.dele_item.UseVisualStyleBackColor = False
        '
        'btnsave
        '
        Me.btnsave.BackColor = System.Drawing.Color.Lime
        Me.btnsave.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsave.ForeColor = System.Drawing.Color.Red
        Me.btnsave.Location = New System.Drawing.Point(3, 2)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(55, 23)
        Me.btnsave.TabIndex = 51
        Me.btnsave.Text = "Save"
        Me.btnsave.UseVisualStyleBackColor = False
        '
        'iRem
        '
        Me.iRem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iRem.Location = New System.Drawing.Point(506, 29)
        Me.iRem.Multiline = True
        Me.iRem.Name = "iRem"
        Me.iRem.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.iRem.Size = New System.Drawing.Size(178, 53)
        Me.iRem.TabIndex = 252
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.ForeColor = System.Drawing.Color.Red
        Me.lbl1.Location = New System.Drawing.Point(14, 122)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(14, 15)
        Me.lbl1.TabIndex = 10
        Me.lbl1.Text = "1"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lbl1.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(231, 187)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(36, 15)
        Me.Label21.TabIndex = 15
        Me.Label21.Text = "Note:"
        '
        'note
        '
        Me.note.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.note.Location = New System.Drawing.Point(6, 146)
        Me.note.Multiline = True
        Me.note.Name = "note"
        Me.note.Size = New System.Drawing.Size(128, 38)
        Me.note.TabIndex = 251
        '
        'drig1
        '
        Me.drig1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.drig1.Controls.Add(Me.dg1)
        Me.drig1.Controls.Add(Me.tota)
        Me.drig1.Controls.Add(Me.totq)
        Me.drig1.Controls.Add(Me.icount)
        Me.drig1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drig1.Location = New System.Drawing.Point(7, 326)
        Me.drig1.Name = "drig1"
        Me.drig1.Size = New System.Drawing.Size(690, 336)
        Me.drig1.TabIndex = 142
        Me.drig1.TabStop = False
        Me.drig1.Text = "( To delete Double Click on the cell of the record to be deleted.)"
        '
        'dg1
        '
        Me.dg1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.dg1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dg1.BackgroundColor = System.Drawing.Color.White
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg1.Location = New System.Drawing.Point(9, 21)
        Me.dg1.Name = "dg1"
        Me.dg1.ReadOnly = True
        Me.dg1.Size = New System.Drawing.Size(675, 269)
        Me.dg1.TabIndex = 141
        '
        'tota
        '
        Me.tota.AutoSize = True
        Me.tota.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tota.ForeColor = System.Drawing.Color.Black
        Me.tota.Location = New System.Drawing.Point(441, 306)
        Me.tota.Name = "tota"
        Me.tota.Size = New System.Drawing.Size(25, 14)
        Me.tota.TabIndex = 155
        Me.tota.Text = "tota"
        '
        'totq
        '
        Me.totq.AutoSize = True
        Me.totq.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totq.ForeColor = System.Drawing.Color.Black
        Me.totq.Location = New System.Drawing.Point(225, 307)
        Me.totq.Name = "totq"
        Me.totq.Size = New System.Drawing.Size(25, 14)
        Me.totq.TabIndex = 155
        Me.totq.Text = "totq"
        '
        'icount
        '
        Me.icount.AutoSize = True
        Me.icount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.icount.ForeColor = System.Drawing.Color.Black
        Me.icount.Location = New System.Drawing.Point(14, 306)
        Me.icount.Name = "icount"
        Me.icount.Size = New System.Drawing.Size(37, 14)
        Me.icount.TabIndex = 155
        Me.icount.Text = "iCount"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(645, 673)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(46, 20)
        Me.LinkLabel1.TabIndex = 143
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Print"
        '
        'appStat
        '
        Me.appStat.AutoSize = True
        Me.appStat.BackColor = System.Drawing.Color.Transparent
        Me.appStat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appStat.ForeColor = System.Drawing.Color.Red
        Me.appStat.Location = New System.Drawing.Point(26, 200)
        Me.appStat.Name = "appStat"
        Me.appStat.Size = New System.Drawing.Size(39, 15)
        Me.appStat.TabIndex = 11
        Me.appStat.Text = "Staus"
        Me.appStat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Red
        Me.Button2.Location = New System.Drawing.Point(801, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(70, 23)
        Me.Button2.TabIndex = 142
        Me.Button2.Text = "Close"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.rRej)
        Me.GroupBox10.Controls.Add(Me.rAppr)
        Me.GroupBox10.Controls.Add(Me.rWait)
        Me.GroupBox10.Controls.Add(Me.r1)
        Me.GroupBox10.Controls.Add(Me.lbl1)
        Me.GroupBox10.Controls.Add(Me.ida)
        Me.GroupBox10.Controls.Add(Me.Label28)
        Me.GroupBox10.Controls.Add(Me.ino)
        Me.GroupBox10.Controls.Add(Me.Label13)
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox10.Location = New System.Drawing.Point(9, 42)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(251, 147)
        Me.GroupBox10.TabIndex = 146
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Inward Data"
        '
        'rRej
        '
        Me.rRej.AutoSize = True
        Me.rRej.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rRej.ForeColor = System.Drawing.Color.Black
        Me.rRej.Location = New System.Drawing.Point(161, 27)
        Me.rRej.Name = "rRej"
        Me.rRej.Size = New System.Drawing.Size(66, 20)
        Me.rRej.TabIndex = 157
        Me.rRej.TabStop = True
        Me.rRej.Text = "Reject"
        Me.rRej.UseVisualStyleBackColor = True
        '
        'rAppr
        '
        Me.rAppr.AutoSize = True
        Me.rAppr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rAppr.ForeColor = System.Drawing.Color.Black
        Me.rAppr.Location = New System.Drawing.Point(14, 51)
        Me.rAppr.Name = "rAppr"
        Me.rAppr.Size = New System.Drawing.Size(87, 20)
        Me.rAppr.TabIndex = 156
        Me.rAppr.TabStop = True
        Me.rAppr.Text = "Approved"
        Me.rAppr.UseVisualStyleBackColor = True
        '
        'rWait
        '
        Me.rWait.AutoSize = True
        Me.rWait.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rWait.ForeColor = System.Drawing.Color.Black
        Me.rWait.Location = New System.Drawing.Point(14, 27)
        Me.rWait.Name = "rWait"
        Me.rWait.Size = New System.Drawing.Size(137, 20)
        Me.rWait.TabIndex = 155
        Me.rWait.TabStop = True
        Me.rWait.Text = "Wait for Approval"
        Me.rWait.UseVisualStyleBackColor = True
        '
        'r1
        '
        Me.r1.AutoSize = True
        Me.r1.Checked = True
        Me.r1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r1.ForeColor = System.Drawing.Color.Black
        Me.r1.Location = New System.Drawing.Point(160, 51)
        Me.r1.Name = "r1"
        Me.r1.Size = New System.Drawing.Size(43, 20)
        Me.r1.TabIndex = 155
        Me.r1.TabStop = True
        Me.r1.Text = "All"
        Me.r1.UseVisualStyleBackColor = True
        '
        'ida
        '
        Me.ida.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ida.Location = New System.Drawing.Point(138, 113)
        Me.ida.Name = "ida"
        Me.ida.Size = New System.Drawing.Size(89, 20)
        Me.ida.TabIndex = 105
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(102, 116)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 14)
        Me.Label28.TabIndex = 104
        Me.Label28.Text = "Dated"
        '
        'ino
        '
        Me.ino.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ino.FormattingEnabled = True
        Me.ino.Location = New System.Drawing.Point(138, 86)
        Me.ino.Name = "ino"
        Me.ino.Size = New System.Drawing.Size(89, 22)
        Me.ino.TabIndex = 154
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(25, 90)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(112, 14)
        Me.Label13.TabIndex = 101
        Me.Label13.Text = "Inward/Requisition No"
        '
        'btnadd
        '
        Me.btnadd.BackColor = System.Drawing.Color.Lime
        Me.btnadd.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnadd.ForeColor = System.Drawing.Color.Red
        Me.btnadd.Location = New System.Drawing.Point(6, 6)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Size = New System.Drawing.Size(87, 23)
        Me.btnadd.TabIndex = 147
        Me.btnadd.Text = "Add New Item"
        Me.btnadd.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.sqnt)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.smat)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(640, 41)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(311, 81)
        Me.GroupBox1.TabIndex = 152
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Quantity On Hand"
        '
        'sqnt
        '
        Me.sqnt.BackColor = System.Drawing.Color.White
        Me.sqnt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sqnt.Location = New System.Drawing.Point(52, 48)
        Me.sqnt.Name = "sqnt"
        Me.sqnt.Size = New System.Drawing.Size(112, 20)
        Me.sqnt.TabIndex = 105
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(4, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 14)
        Me.Label2.TabIndex = 104
        Me.Label2.Text = "Quantity"
        '
        'smat
        '
        Me.smat.BackColor = System.Drawing.Color.White
        Me.smat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.smat.Location = New System.Drawing.Point(34, 21)
        Me.smat.Name = "smat"
        Me.smat.Size = New System.Drawing.Size(271, 20)
        Me.smat.TabIndex = 103
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 14)
        Me.Label3.TabIndex = 101
        Me.Label3.Text = "Item"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(28, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 14)
        Me.Label5.TabIndex = 155
        Me.Label5.Text = "Address"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(1, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 14)
        Me.Label4.TabIndex = 156
        Me.Label4.Text = "Supplier Name"
        '
        'sadd
        '
        Me.sadd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sadd.FormattingEnabled = True
        Me.sadd.Location = New System.Drawing.Point(79, 94)
        Me.sadd.Name = "sadd"
        Me.sadd.Size = New System.Drawing.Size(278, 22)
        Me.sadd.TabIndex = 2
        '
        'sna
        '
        Me.sna.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sna.FormattingEnabled = True
        Me.sna.Location = New System.Drawing.Point(79, 68)
        Me.sna.Name = "sna"
        Me.sna.Size = New System.Drawing.Size(278, 22)
        Me.sna.TabIndex = 1
        '
        'supply
        '
        Me.supply.Controls.Add(Me.RadioButton2)
        Me.supply.Controls.Add(Me.RadioButton1)
        Me.supply.Controls.Add(Me.suppModi)
        Me.supply.Controls.Add(Me.cda)
        Me.supply.Controls.Add(Me.Label15)
        Me.supply.Controls.Add(Me.Label14)
        Me.supply.Controls.Add(Me.cno)
        Me.supply.Controls.Add(Me.Label5)
        Me.supply.Controls.Add(Me.Label4)
        Me.supply.Controls.Add(Me.sna)
        Me.supply.Controls.Add(Me.sadd)
        Me.supply.Controls.Add(Me.note)
        Me.supply.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.supply.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.supply.Location = New System.Drawing.Point(266, 41)
        Me.supply.Name = "supply"
        Me.supply.Size = New System.Drawing.Size(368, 184)
        Me.supply.TabIndex = 153
        Me.supply.TabStop = False
        Me.supply.Text = "Supplier Data"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(178, 28)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(120, 20)
        Me.RadioButton2.TabIndex = 160
        Me.RadioButton2.Text = "Cash Purchase"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(38, 28)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(127, 20)
        Me.RadioButton1.TabIndex = 160
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Credit Purchase"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'suppModi
        '
        Me.suppModi.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.suppModi.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suppModi.ForeColor = System.Drawing.Color.Red
        Me.suppModi.Location = New System.Drawing.Point(225, 151)
        Me.suppModi.Name = "suppModi"
        Me.suppModi.Size = New System.Drawing.Size(132, 23)
        Me.suppModi.TabIndex = 159
        Me.suppModi.Text = "Update"
        Me.suppModi.UseVisualStyleBackColor = False
        '
        'cda
        '
        Me.cda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cda.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.cda.Location = New System.Drawing.Point(262, 121)
        Me.cda.Name = "cda"
        Me.cda.Size = New System.Drawing.Size(95, 20)
        Me.cda.TabIndex = 158
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(237, 123)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 14)
        Me.Label15.TabIndex = 157
        Me.Label15.Text = "Dt.:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(14, 123)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 14)
        Me.Label14.TabIndex = 155
        Me.Label14.Text = "Challan/Bill No:"
        '
        'cno
        '
        Me.cno.BackColor = System.Drawing.Color.White
        Me.cno.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cno.Location = New System.Drawing.Point(116, 120)
        Me.cno.Name = "cno"
        Me.cno.Size = New System.Drawing.Size(111, 20)
        Me.cno.TabIndex = 3
        '
        'pno
        '
        Me.pno.BackColor = System.Drawing.Color.White
        Me.pno.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pno.Location = New System.Drawing.Point(39, 24)
        Me.pno.Name = "pno"
        Me.pno.Size = New System.Drawing.Size(93, 20)
        Me.pno.TabIndex = 103
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnadd)
        Me.GroupBox7.Location = New System.Drawing.Point(35, 284)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(97, 32)
        Me.GroupBox7.TabIndex = 144
        Me.GroupBox7.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(963, 30)
        Me.Panel1.TabIndex = 154
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(311, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(198, 22)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Purchase/Store Item"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 8
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.89883!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 82.10117!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 94.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 84.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 269.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 4, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(-323, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 15)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Unit Rate"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(319, 1)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 15)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Quantity"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.pda)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.pno)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(643, 128)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(308, 52)
        Me.GroupBox3.TabIndex = 152
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Purchase Order"
        Me.GroupBox3.Visible = False
        '
        'pda
        '
        Me.pda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pda.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.pda.Location = New System.Drawing.Point(159, 25)
        Me.pda.Name = "pda"
        Me.pda.Size = New System.Drawing.Size(95, 20)
        Me.pda.TabIndex = 158
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(133, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 14)
        Me.Label12.TabIndex = 101
        Me.Label12.Text = "Dt.:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(10, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 14)
        Me.Label11.TabIndex = 101
        Me.Label11.Text = "No.:"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Lime
        Me.Button1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Navy
        Me.Button1.Location = New System.Drawing.Point(647, 192)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(109, 23)
        Me.Button1.TabIndex = 155
        Me.Button1.Text = "Save New Inward"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'dele_inward
        '
        Me.dele_inward.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dele_inward.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dele_inward.ForeColor = System.Drawing.Color.Navy
        Me.dele_inward.Location = New System.Drawing.Point(781, 192)
        Me.dele_inward.Name = "dele_inward"
        Me.dele_inward.Size = New System.Drawing.Size(109, 23)
        Me.dele_inward.TabIndex = 158
        Me.dele_inward.Text = "Delete"
        Me.dele_inward.UseVisualStyleBackColor = False
        '
        'refre
        '
        Me.refre.BackColor = System.Drawing.Color.Yellow
        Me.refre.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refre.ForeColor = System.Drawing.Color.Navy
        Me.refre.Location = New System.Drawing.Point(122, 36)
        Me.refre.Name = "refre"
        Me.refre.Size = New System.Drawing.Size(109, 23)
        Me.refre.TabIndex = 159
        Me.refre.Text = "New Receive"
        Me.refre.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.panApp)
        Me.GroupBox4.Controls.Add(Me.p1)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.u1)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Button4)
        Me.GroupBox4.Location = New System.Drawing.Point(703, 330)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(248, 341)
        Me.GroupBox4.TabIndex = 252
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Approval"
        '
        'panApp
        '
        Me.panApp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panApp.Controls.Add(Me.appUpdate)
        Me.panApp.Controls.Add(Me.Button7)
        Me.panApp.Controls.Add(Me.approve)
        Me.panApp.Controls.Add(Me.appRea)
        Me.panApp.Controls.Add(Me.Label25)
        Me.panApp.Controls.Add(Me.Label24)
        Me.panApp.Controls.Add(Me.appDat)
        Me.panApp.Controls.Add(Me.Label23)
        Me.panApp.Controls.Add(Me.appTim)
        Me.panApp.Controls.Add(Me.appBy)
        Me.panApp.Controls.Add(Me.Label22)
        Me.panApp.Enabled = False
        Me.panApp.Location = New System.Drawing.Point(3, 131)
        Me.panApp.Name = "panApp"
        Me.panApp.Size = New System.Drawing.Size(232, 204)
        Me.panApp.TabIndex = 110
        '
        'appUpdate
        '
        Me.appUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.appUpdate.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appUpdate.ForeColor = System.Drawing.Color.Red
        Me.appUpdate.Location = New System.Drawing.Point(95, 166)
        Me.appUpdate.Name = "appUpdate"
        Me.appUpdate.Size = New System.Drawing.Size(130, 23)
        Me.appUpdate.TabIndex = 165
        Me.appUpdate.Text = "Approval for Update"
        Me.appUpdate.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button7.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Red
        Me.Button7.Location = New System.Drawing.Point(3, 178)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(70, 23)
        Me.Button7.TabIndex = 164
        Me.Button7.Text = "Reject"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'approve
        '
        Me.approve.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.approve.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.approve.ForeColor = System.Drawing.Color.Red
        Me.approve.Location = New System.Drawing.Point(3, 151)
        Me.approve.Name = "approve"
        Me.approve.Size = New System.Drawing.Size(70, 23)
        Me.approve.TabIndex = 164
        Me.approve.Text = "Approve"
        Me.approve.UseVisualStyleBackColor = False
        '
        'appRea
        '
        Me.appRea.BackColor = System.Drawing.Color.White
        Me.appRea.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appRea.Location = New System.Drawing.Point(95, 86)
        Me.appRea.Multiline = True
        Me.appRea.Name = "appRea"
        Me.appRea.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.appRea.Size = New System.Drawing.Size(130, 69)
        Me.appRea.TabIndex = 163
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(7, 108)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(88, 28)
        Me.Label25.TabIndex = 162
        Me.Label25.Text = "Reason for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reject/Approve :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(31, 36)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(79, 14)
        Me.Label24.TabIndex = 161
        Me.Label24.Text = "Approval Time:"
        '
        'appDat
        '
        Me.appDat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appDat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.appDat.Location = New System.Drawing.Point(117, 12)
        Me.appDat.Name = "appDat"
        Me.appDat.Size = New System.Drawing.Size(112, 20)
        Me.appDat.TabIndex = 160
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(31, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(79, 14)
        Me.Label23.TabIndex = 159
        Me.Label23.Text = "Approval Date:"
        '
        'appTim
        '
        Me.appTim.BackColor = System.Drawing.Color.White
        Me.appTim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appTim.Location = New System.Drawing.Point(117, 34)
        Me.appTim.Name = "appTim"
        Me.appTim.Size = New System.Drawing.Size(112, 20)
        Me.appTim.TabIndex = 113
        '
        'appBy
        '
        Me.appBy.BackColor = System.Drawing.Color.White
        Me.appBy.Enabled = False
        Me.appBy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appBy.Location = New System.Drawing.Point(34, 60)
        Me.appBy.Name = "appBy"
        Me.appBy.Size = New System.Drawing.Size(195, 20)
        Me.appBy.TabIndex = 111
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(8, 63)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 14)
        Me.Label22.TabIndex = 110
        Me.Label22.Text = "By"
        '
        'p1
        '
        Me.p1.BackColor = System.Drawing.Color.White
        Me.p1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p1.Location = New System.Drawing.Point(75, 60)
        Me.p1.Name = "p1"
        Me.p1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.p1.Size = New System.Drawing.Size(112, 20)
        Me.p1.TabIndex = 109
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(17, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 14)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "Password"
        '
        'u1
        '
        Me.u1.BackColor = System.Drawing.Color.White
        Me.u1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.u1.Location = New System.Drawing.Point(75, 33)
        Me.u1.Name = "u1"
        Me.u1.Size = New System.Drawing.Size(112, 20)
        Me.u1.TabIndex = 107
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(30, 36)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 14)
        Me.Label18.TabIndex = 106
        Me.Label18.Text = "User Id"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(85, 95)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "Login"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Purchase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(963, 703)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.refre)
        Me.Controls.Add(Me.appStat)
        Me.Controls.Add(Me.dele_inward)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.supply)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.drig1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.tab1)
        Me.Name = "Purchase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Purchase/Receive/Store Item"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tab1.ResumeLayout(False)
        Me.tab1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.drig1.ResumeLayout(False)
        Me.drig1.PerformLayout()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.supply.ResumeLayout(False)
        Me.supply.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.panApp.ResumeLayout(False)
        Me.panApp.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tab1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents note As System.Windows.Forms.TextBox
    Friend WithEvents qnt As System.Windows.Forms.TextBox
    Friend WithEvents mat As System.Windows.Forms.ComboBox
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents drig1 As System.Windows.Forms.GroupBox
    Friend WithEvents dg1 As System.Windows.Forms.DataGridView
    Friend WithEvents uni As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents ida As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnadd As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents sqnt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents smat As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents sadd As System.Windows.Forms.ComboBox
    Friend WithEvents sna As System.Windows.Forms.ComboBox
    Friend WithEvents supply As System.Windows.Forms.GroupBox
    Friend WithEvents rat As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents amt As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ino As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents pno As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents dele_inward As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dele_item As System.Windows.Forms.Button
    Friend WithEvents refre As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cno As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents p1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents u1 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents panApp As System.Windows.Forms.Panel
    Friend WithEvents cda As System.Windows.Forms.DateTimePicker
    Friend WithEvents pda As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents appDat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents appTim As System.Windows.Forms.TextBox
    Friend WithEvents appBy As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents approve As System.Windows.Forms.Button
    Friend WithEvents appRea As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents icount As System.Windows.Forms.Label
    Friend WithEvents appStat As System.Windows.Forms.Label
    Friend WithEvents tota As System.Windows.Forms.Label
    Friend WithEvents totq As System.Windows.Forms.Label
    Friend WithEvents iModify As System.Windows.Forms.Button
    Friend WithEvents suppModi As System.Windows.Forms.Button
    Friend WithEvents rWait As System.Windows.Forms.RadioButton
    Friend WithEvents r1 As System.Windows.Forms.RadioButton
    Friend WithEvents rAppr As System.Windows.Forms.RadioButton
    Friend WithEvents rRej As System.Windows.Forms.RadioButton
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents iRem As System.Windows.Forms.TextBox
    Friend WithEvents appUpdate As System.Windows.Forms.Button
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
End Class
