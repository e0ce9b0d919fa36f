Partial Class Chat
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MsgHistory As System.Windows.Forms.RichTextBox
    Friend WithEvents Msg As System.Windows.Forms.TextBox
    Friend WithEvents SendMsg As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents User As System.Windows.Forms.Label
    Friend WithEvents ipaddress As System.Windows.Forms.Label
    Friend WithEvents ComputerName As System.Windows.Forms.Label
    Friend WithEvents Snd As System.Windows.Forms.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Chat))
        Me.MsgHistory = New System.Windows.Forms.RichTextBox
        Me.Msg = New System.Windows.Forms.TextBox
        Me.SendMsg = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.User = New System.Windows.Forms.Label
        Me.ipaddress = New System.Windows.Forms.Label
        Me.ComputerName = New System.Windows.Forms.Label
        Me.Snd = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'MsgHistory
        '
        Me.MsgHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MsgHistory.Location = New System.Drawing.Point(8, 64)
        Me.MsgHistory.Name = "MsgHistory"
        Me.MsgHistory.ReadOnly = True
        Me.MsgHistory.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.MsgHistory.Size = New System.Drawing.Size(520, 192)
        Me.MsgHistory.TabIndex = 0
        Me.MsgHistory.Text = ""
        '
        'Msg
        '
        Me.Msg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Msg.Location = New System.Drawing.Point(8, 272)
        Me.Msg.MaxLength = 500
        Me.Msg.Name = "Msg"
        Me.Msg.Size = New System.Drawing.Size(464, 20)
        Me.Msg.TabIndex = 1
        Me.Msg.Text = ""
        '
        'SendMsg
        '
        Me.SendMsg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SendMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.SendMsg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SendMsg.Image = CType(resources.GetObject("SendMsg.Image"), System.Drawing.Image)
        Me.SendMsg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SendMsg.Location = New System.Drawing.Point(472, 272)
        Me.SendMsg.Name = "SendMsg"
        Me.SendMsg.Size = New System.Drawing.Size(56, 20)
        Me.SendMsg.TabIndex = 2
        Me.SendMsg.Text = "Send        "
        Me.SendMsg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(56, 48)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(64, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Computer Name:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(64, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "IP Address:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(64, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Logged User:"
        '
        'PictureBox8
        '
        Me.PictureBox8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(536, 301)
        Me.PictureBox8.TabIndex = 18
        Me.PictureBox8.TabStop = False
        '
        'User
        '
        Me.User.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.User.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.User.ForeColor = System.Drawing.SystemColors.Highlight
        Me.User.Location = New System.Drawing.Point(168, 48)
        Me.User.Name = "User"
        Me.User.Size = New System.Drawing.Size(216, 16)
        Me.User.TabIndex = 21
        Me.User.Text = "no data"
        '
        'ipaddress
        '
        Me.ipaddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ipaddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ipaddress.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ipaddress.Location = New System.Drawing.Point(168, 28)
        Me.ipaddress.Name = "ipaddress"
        Me.ipaddress.Size = New System.Drawing.Size(216, 16)
        Me.ipaddress.TabIndex = 22
        Me.ipaddress.Text = "no data"
        '
        'ComputerName
        '
        Me.ComputerName.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ComputerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComputerName.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ComputerName.Location = New System.Drawing.Point(168, 8)
        Me.ComputerName.Name = "ComputerName"
        Me.ComputerName.Size = New System.Drawing.Size(216, 16)
        Me.ComputerName.TabIndex = 23
        Me.ComputerName.Text = "no data"
        '
        'Snd
        '
        Me.Snd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Snd.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Snd.Checked = True
        Me.Snd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Snd.Location = New System.Drawing.Point(8, 256)
        Me.Snd.Name = "Snd"
        Me.Snd.Size = New System.Drawing.Size(280, 16)
        Me.Snd.TabIndex = 24
        Me.Snd.Text = "Incoming Message Sound Notification"
        '
        'Chat
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScale = False
        Me.ClientSize = New System.Drawing.Size(536, 301)
        Me.Controls.Add(Me.Snd)
        Me.Controls.Add(Me.Msg)
        Me.Controls.Add(Me.ComputerName)
        Me.Controls.Add(Me.ipaddress)
        Me.Controls.Add(Me.User)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.SendMsg)
        Me.Controls.Add(Me.MsgHistory)
        Me.Controls.Add(Me.PictureBox8)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(448, 272)
        Me.Name = "Chat"
        Me.Text = "TELBELOR Corporate Chat Session"
        Me.ResumeLayout(False)

    End Sub

End Class
