<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSI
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

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Password As System.Windows.Forms.TextBox
    Friend WithEvents Username As System.Windows.Forms.TextBox
    Friend WithEvents MSILoc As System.Windows.Forms.TextBox
    Friend WithEvents MSIName As System.Windows.Forms.TextBox
    Friend WithEvents MSI_Auth As System.Windows.Forms.CheckBox
    Friend WithEvents ButAction As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MSI))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Password = New System.Windows.Forms.TextBox
        Me.Username = New System.Windows.Forms.TextBox
        Me.MSILoc = New System.Windows.Forms.TextBox
        Me.MSIName = New System.Windows.Forms.TextBox
        Me.ButAction = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.MSI_Auth = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 56)
        Me.PictureBox1.TabIndex = 30
        Me.PictureBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label5.Location = New System.Drawing.Point(80, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 16)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Password"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label4.Location = New System.Drawing.Point(80, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 16)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "UserName"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2.Location = New System.Drawing.Point(78, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 16)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "MSI Name"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(80, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "MSI Network Path"
        '
        'Password
        '
        Me.Password.Location = New System.Drawing.Point(80, 192)
        Me.Password.MaxLength = 50
        Me.Password.Name = "Password"
        Me.Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Password.Size = New System.Drawing.Size(192, 20)
        Me.Password.TabIndex = 19
        Me.Password.Text = ""
        '
        'Username
        '
        Me.Username.Location = New System.Drawing.Point(80, 152)
        Me.Username.MaxLength = 50
        Me.Username.Name = "Username"
        Me.Username.Size = New System.Drawing.Size(192, 20)
        Me.Username.TabIndex = 18
        Me.Username.Text = ""
        '
        'MSILoc
        '
        Me.MSILoc.Location = New System.Drawing.Point(78, 64)
        Me.MSILoc.MaxLength = 500
        Me.MSILoc.Name = "MSILoc"
        Me.MSILoc.Size = New System.Drawing.Size(314, 20)
        Me.MSILoc.TabIndex = 17
        Me.MSILoc.Text = ""
        '
        'MSIName
        '
        Me.MSIName.Location = New System.Drawing.Point(78, 24)
        Me.MSIName.MaxLength = 20
        Me.MSIName.Name = "MSIName"
        Me.MSIName.Size = New System.Drawing.Size(194, 20)
        Me.MSIName.TabIndex = 16
        Me.MSIName.Text = ""
        '
        'ButAction
        '
        Me.ButAction.Location = New System.Drawing.Point(80, 224)
        Me.ButAction.Name = "ButAction"
        Me.ButAction.Size = New System.Drawing.Size(136, 24)
        Me.ButAction.TabIndex = 22
        Me.ButAction.Text = "Add MSI"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PictureBox2.Location = New System.Drawing.Point(-2, -16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(72, 340)
        Me.PictureBox2.TabIndex = 31
        Me.PictureBox2.TabStop = False
        '
        'MSI_Auth
        '
        Me.MSI_Auth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSI_Auth.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.MSI_Auth.Location = New System.Drawing.Point(80, 112)
        Me.MSI_Auth.Name = "MSI_Auth"
        Me.MSI_Auth.Size = New System.Drawing.Size(184, 16)
        Me.MSI_Auth.TabIndex = 32
        Me.MSI_Auth.Text = "Require Authentication"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(80, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(280, 16)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Example: \\Server\MSI\MSIPackage.msi "
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Location = New System.Drawing.Point(72, 264)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(328, 48)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "MSI is a Microsoft Installer package.  It is used to install programs in various " & _
            "environments including traditional and network/administrative installs"
        '
        'MSI
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScale = False
        Me.ClientSize = New System.Drawing.Size(408, 309)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MSI_Auth)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Password)
        Me.Controls.Add(Me.Username)
        Me.Controls.Add(Me.MSILoc)
        Me.Controls.Add(Me.MSIName)
        Me.Controls.Add(Me.ButAction)
        Me.Controls.Add(Me.PictureBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(416, 336)
        Me.Name = "MSI"
        Me.Text = "MSI"
        Me.ResumeLayout(False)

    End Sub

End Class
