<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class users
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents AddNet As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Pass2 As System.Windows.Forms.TextBox
    Friend WithEvents LastName As System.Windows.Forms.TextBox
    Friend WithEvents FirstName As System.Windows.Forms.TextBox
    Friend WithEvents Pass1 As System.Windows.Forms.TextBox
    Friend WithEvents Username As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(users))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.AddNet = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Pass2 = New System.Windows.Forms.TextBox
        Me.LastName = New System.Windows.Forms.TextBox
        Me.FirstName = New System.Windows.Forms.TextBox
        Me.Pass1 = New System.Windows.Forms.TextBox
        Me.Username = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 40)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'AddNet
        '
        Me.AddNet.BackColor = System.Drawing.Color.Gray
        Me.AddNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddNet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AddNet.Image = CType(resources.GetObject("AddNet.Image"), System.Drawing.Image)
        Me.AddNet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddNet.Location = New System.Drawing.Point(64, 224)
        Me.AddNet.Name = "AddNet"
        Me.AddNet.Size = New System.Drawing.Size(192, 32)
        Me.AddNet.TabIndex = 28
        Me.AddNet.Text = "Add User >>"
        Me.AddNet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label5.Location = New System.Drawing.Point(64, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 16)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Last Name"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label4.Location = New System.Drawing.Point(64, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 16)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "First Name"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label3.Location = New System.Drawing.Point(64, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 16)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Verify Password"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2.Location = New System.Drawing.Point(64, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 16)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Password"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(64, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "UserName"
        '
        'Pass2
        '
        Me.Pass2.Location = New System.Drawing.Point(64, 112)
        Me.Pass2.MaxLength = 50
        Me.Pass2.Name = "Pass2"
        Me.Pass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Pass2.Size = New System.Drawing.Size(192, 20)
        Me.Pass2.TabIndex = 31
        Me.Pass2.Text = ""
        '
        'LastName
        '
        Me.LastName.Location = New System.Drawing.Point(64, 192)
        Me.LastName.MaxLength = 50
        Me.LastName.Name = "LastName"
        Me.LastName.Size = New System.Drawing.Size(192, 20)
        Me.LastName.TabIndex = 33
        Me.LastName.Text = ""
        '
        'FirstName
        '
        Me.FirstName.Location = New System.Drawing.Point(64, 152)
        Me.FirstName.MaxLength = 50
        Me.FirstName.Name = "FirstName"
        Me.FirstName.Size = New System.Drawing.Size(192, 20)
        Me.FirstName.TabIndex = 32
        Me.FirstName.Text = ""
        '
        'Pass1
        '
        Me.Pass1.Location = New System.Drawing.Point(64, 72)
        Me.Pass1.MaxLength = 50
        Me.Pass1.Name = "Pass1"
        Me.Pass1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Pass1.Size = New System.Drawing.Size(192, 20)
        Me.Pass1.TabIndex = 30
        Me.Pass1.Text = ""
        '
        'Username
        '
        Me.Username.Location = New System.Drawing.Point(64, 24)
        Me.Username.MaxLength = 20
        Me.Username.Name = "Username"
        Me.Username.Size = New System.Drawing.Size(216, 20)
        Me.Username.TabIndex = 29
        Me.Username.Text = ""
        '
        'users
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScale = False
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(137, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(288, 269)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Pass2)
        Me.Controls.Add(Me.LastName)
        Me.Controls.Add(Me.FirstName)
        Me.Controls.Add(Me.Pass1)
        Me.Controls.Add(Me.Username)
        Me.Controls.Add(Me.AddNet)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(296, 296)
        Me.Name = "users"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELBELOR Corporate: Adding Users"
        Me.ResumeLayout(False)

    End Sub

End Class
