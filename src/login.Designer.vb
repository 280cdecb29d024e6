<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class login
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
    Me.tabControl1 = New System.Windows.Forms.TabControl
    Me.tabPage1 = New System.Windows.Forms.TabPage
    Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
    Me.label2 = New System.Windows.Forms.Label
    Me.label1 = New System.Windows.Forms.Label
    Me.u1 = New System.Windows.Forms.TextBox
    Me.pas = New System.Windows.Forms.TextBox
    Me.button2 = New System.Windows.Forms.Button
    Me.btn_Login = New System.Windows.Forms.Button
    Me.pictureBox1 = New System.Windows.Forms.PictureBox
    Me.tabControl1.SuspendLayout()
    Me.tabPage1.SuspendLayout()
    CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'tabControl1
    '
    Me.tabControl1.Controls.Add(Me.tabPage1)
    Me.tabControl1.Location = New System.Drawing.Point(12, 71)
    Me.tabControl1.Name = "tabControl1"
    Me.tabControl1.SelectedIndex = 0
    Me.tabControl1.Size = New System.Drawing.Size(355, 148)
    Me.tabControl1.TabIndex = 4
    '
    'tabPage1
    '
    Me.tabPage1.Controls.Add(Me.LinkLabel1)
    Me.tabPage1.Controls.Add(Me.label2)
    Me.tabPage1.Controls.Add(Me.label1)
    Me.tabPage1.Controls.Add(Me.u1)
    Me.tabPage1.Controls.Add(Me.pas)
    Me.tabPage1.Controls.Add(Me.button2)
    Me.tabPage1.Controls.Add(Me.btn_Login)
    Me.tabPage1.Location = New System.Drawing.Point(4, 22)
    Me.tabPage1.Name = "tabPage1"
    Me.tabPage1.Padding = New System.Windows.Forms.Padding(3)
    Me.tabPage1.Size = New System.Drawing.Size(347, 122)
    Me.tabPage1.TabIndex = 0
    Me.tabPage1.Text = "Enter User name and Password"
    Me.tabPage1.UseVisualStyleBackColor = True
    '
    'LinkLabel1
    '
    Me.LinkLabel1.AutoSize = True
    Me.LinkLabel1.Location = New System.Drawing.Point(269, 99)
    Me.LinkLabel1.Name = "LinkLabel1"
    Me.LinkLabel1.Size = New System.Drawing.Size(63, 13)
    Me.LinkLabel1.TabIndex = 7
    Me.LinkLabel1.TabStop = True
    Me.LinkLabel1.Text = "New User..."
    Me.LinkLabel1.Visible = False
    '
    'label2
    '
    Me.label2.AutoSize = True
    Me.label2.Location = New System.Drawing.Point(11, 53)
    Me.label2.Name = "label2"
    Me.label2.Size = New System.Drawing.Size(53, 13)
    Me.label2.TabIndex = 5
    Me.label2.Text = "Password"
    '
    'label1
    '
    Me.label1.AutoSize = True
    Me.label1.Location = New System.Drawing.Point(11, 23)
    Me.label1.Name = "label1"
    Me.label1.Size = New System.Drawing.Size(60, 13)
    Me.label1.TabIndex = 4
    Me.label1.Text = "User Name"
    '
    'u1
    '
    Me.u1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.u1.Location = New System.Drawing.Point(77, 20)
    Me.u1.Name = "u1"
    Me.u1.Size = New System.Drawing.Size(205, 24)
    Me.u1.TabIndex = 3
    Me.u1.Text = "dratetec"
    '
    'pas
    '
    Me.pas.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.pas.Location = New System.Drawing.Point(77, 50)
    Me.pas.Name = "pas"
    Me.pas.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.pas.Size = New System.Drawing.Size(205, 24)
    Me.pas.TabIndex = 3
    '
    'button2
    '
    Me.button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(104, Byte), Integer))
    Me.button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.button2.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.button2.Location = New System.Drawing.Point(177, 89)
    Me.button2.Name = "button2"
    Me.button2.Size = New System.Drawing.Size(80, 26)
    Me.button2.TabIndex = 1
    Me.button2.Text = "Cancel"
    Me.button2.UseVisualStyleBackColor = False
    '
    'btn_Login
    '
    Me.btn_Login.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(104, Byte), Integer))
    Me.btn_Login.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btn_Login.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btn_Login.ForeColor = System.Drawing.SystemColors.ControlLightLight
    Me.btn_Login.Location = New System.Drawing.Point(94, 89)
    Me.btn_Login.Name = "btn_Login"
    Me.btn_Login.Size = New System.Drawing.Size(77, 26)
    Me.btn_Login.TabIndex = 0
    Me.btn_Login.Text = "Login"
    Me.btn_Login.UseVisualStyleBackColor = False
    '
    'pictureBox1
    '
    Me.pictureBox1.ErrorImage = Nothing
    Me.pictureBox1.Image = My.Resources.Resources.loginfinal
    Me.pictureBox1.InitialImage = Nothing
    Me.pictureBox1.Location = New System.Drawing.Point(12, 3)
    Me.pictureBox1.Name = "pictureBox1"
    Me.pictureBox1.Size = New System.Drawing.Size(92, 63)
    Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.pictureBox1.TabIndex = 5
    Me.pictureBox1.TabStop = False
    '
    'login
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Cyan
    Me.ClientSize = New System.Drawing.Size(367, 220)
    Me.ControlBox = False
    Me.Controls.Add(Me.tabControl1)
    Me.Controls.Add(Me.pictureBox1)
    Me.Location = New System.Drawing.Point(-50, -50)
    Me.Name = "login"
    Me.Text = "DRATETEC DISTRIBUTORS PRIVATE LTD."
    Me.tabControl1.ResumeLayout(False)
    Me.tabPage1.ResumeLayout(False)
    Me.tabPage1.PerformLayout()
    CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Private WithEvents tabControl1 As System.Windows.Forms.TabControl
  Private WithEvents tabPage1 As System.Windows.Forms.TabPage
  Private WithEvents label2 As System.Windows.Forms.Label
  Private WithEvents label1 As System.Windows.Forms.Label
  Private WithEvents u1 As System.Windows.Forms.TextBox
  Private WithEvents pas As System.Windows.Forms.TextBox
  Private WithEvents button2 As System.Windows.Forms.Button
  Private WithEvents btn_Login As System.Windows.Forms.Button
  Private WithEvents pictureBox1 As System.Windows.Forms.PictureBox
  Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
