<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Opera_type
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
    Friend WithEvents u1 As System.Windows.Forms.TextBox
    Friend WithEvents pas As System.Windows.Forms.TextBox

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
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.tabControl1.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabControl1
        '
        Me.tabControl1.Controls.Add(Me.tabPage1)
        Me.tabControl1.Location = New System.Drawing.Point(24, 100)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        Me.tabControl1.Size = New System.Drawing.Size(355, 148)
        Me.tabControl1.TabIndex = 0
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
        Me.tabPage1.Size = New System.Drawing.Size(347, 122)
        Me.tabPage1.TabIndex = 0
        Me.tabPage1.Text = "Enter User name and Password"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(269, 99)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabIndex = 4
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "New User..."
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(11, 53)
        Me.label2.Name = "label2"
        Me.label2.Text = "Password"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(11, 23)
        Me.label1.Name = "label1"
        Me.label1.Text = "User Name"
        '
        'u1
        '
        Me.u1.Location = New System.Drawing.Point(77, 20)
        Me.u1.Name = "u1"
        Me.u1.Size = New System.Drawing.Size(205, 20)
        Me.u1.TabIndex = 0
        '
        'pas
        '
        Me.pas.Location = New System.Drawing.Point(77, 50)
        Me.pas.Name = "pas"
        Me.pas.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pas.Size = New System.Drawing.Size(205, 20)
        Me.pas.TabIndex = 1
        '
        'button2
        '
        Me.button2.Location = New System.Drawing.Point(177, 89)
        Me.button2.Name = "button2"
        Me.button2.Size = New System.Drawing.Size(80, 26)
        Me.button2.TabIndex = 3
        Me.button2.Text = "Cancel"
        '
        'btn_Login
        '
        Me.btn_Login.Location = New System.Drawing.Point(94, 89)
        Me.btn_Login.Name = "btn_Login"
        Me.btn_Login.Size = New System.Drawing.Size(77, 26)
        Me.btn_Login.TabIndex = 2
        Me.btn_Login.Text = "Login"
        '
        'pictureBox1
        '
        Me.pictureBox1.Image = My.Resources.Resources.loginfinal
        Me.pictureBox1.Location = New System.Drawing.Point(24, 12)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(92, 63)
        Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.logo
        Me.PictureBox2.Location = New System.Drawing.Point(122, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(257, 63)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabStop = False
        '
        'Opera_type
        '
        Me.ClientSize = New System.Drawing.Size(404, 267)
        Me.Controls.Add(Me.tabControl1)
        Me.Controls.Add(Me.pictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Name = "Opera_type"
        Me.Text = "User Login"
        Me.tabControl1.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.tabPage1.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Private WithEvents button2 As System.Windows.Forms.Button
    Private WithEvents tabControl1 As System.Windows.Forms.TabControl
    Private WithEvents tabPage1 As System.Windows.Forms.TabPage
    Private WithEvents btn_Login As System.Windows.Forms.Button
    Private WithEvents pictureBox1 As System.Windows.Forms.PictureBox
End Class
