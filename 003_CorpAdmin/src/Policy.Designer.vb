Partial Class Policy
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
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SavePolicy As System.Windows.Forms.Button
    Friend WithEvents RTP_on As System.Windows.Forms.Button
    Friend WithEvents cpu0 As System.Windows.Forms.RadioButton
    Friend WithEvents cpu2 As System.Windows.Forms.RadioButton
    Friend WithEvents cpu3 As System.Windows.Forms.RadioButton
    Friend WithEvents cpu4 As System.Windows.Forms.RadioButton
    Friend WithEvents rtp_2 As System.Windows.Forms.CheckBox
    Friend WithEvents rtp_1 As System.Windows.Forms.CheckBox
    Friend WithEvents rtp_3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents rtp_4 As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonLib As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Mode0 As System.Windows.Forms.RadioButton
    Friend WithEvents Mode1 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Policy))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SavePolicy = New System.Windows.Forms.Button
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.RTP_on = New System.Windows.Forms.Button
        Me.ButtonLib = New System.Windows.Forms.ImageList(Me.components)
        Me.cpu0 = New System.Windows.Forms.RadioButton
        Me.cpu2 = New System.Windows.Forms.RadioButton
        Me.cpu3 = New System.Windows.Forms.RadioButton
        Me.cpu4 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.rtp_4 = New System.Windows.Forms.CheckBox
        Me.rtp_3 = New System.Windows.Forms.CheckBox
        Me.rtp_1 = New System.Windows.Forms.CheckBox
        Me.rtp_2 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Mode0 = New System.Windows.Forms.RadioButton
        Me.Mode1 = New System.Windows.Forms.RadioButton
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.DarkGray
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.DarkGray
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(64, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(552, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Manage Group Policy"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.Location = New System.Drawing.Point(0, 408)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(400, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "All computers in this group will inhert these settings automatically.  "
        '
        'SavePolicy
        '
        Me.SavePolicy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SavePolicy.BackColor = System.Drawing.Color.Gainsboro
        Me.SavePolicy.Location = New System.Drawing.Point(440, 400)
        Me.SavePolicy.Name = "SavePolicy"
        Me.SavePolicy.Size = New System.Drawing.Size(176, 24)
        Me.SavePolicy.TabIndex = 6
        Me.SavePolicy.Text = "Apply This Group Policy"
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.BackColor = System.Drawing.Color.DarkGray
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(624, 56)
        Me.PictureBox4.TabIndex = 9
        Me.PictureBox4.TabStop = False
        '
        'RTP_on
        '
        Me.RTP_on.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RTP_on.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RTP_on.ImageIndex = 0
        Me.RTP_on.ImageList = Me.ButtonLib
        Me.RTP_on.Location = New System.Drawing.Point(8, 48)
        Me.RTP_on.Name = "RTP_on"
        Me.RTP_on.Size = New System.Drawing.Size(104, 40)
        Me.RTP_on.TabIndex = 15
        Me.RTP_on.Text = "ON"
        Me.RTP_on.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonLib
        '
        Me.ButtonLib.ImageSize = New System.Drawing.Size(24, 24)
        Me.ButtonLib.ImageStream = CType(resources.GetObject("ButtonLib.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ButtonLib.TransparentColor = System.Drawing.Color.Transparent
        '
        'cpu0
        '
        Me.cpu0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cpu0.Location = New System.Drawing.Point(120, 24)
        Me.cpu0.Name = "cpu0"
        Me.cpu0.Size = New System.Drawing.Size(88, 24)
        Me.cpu0.TabIndex = 17
        Me.cpu0.Text = "High"
        '
        'cpu2
        '
        Me.cpu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cpu2.Location = New System.Drawing.Point(176, 24)
        Me.cpu2.Name = "cpu2"
        Me.cpu2.Size = New System.Drawing.Size(72, 24)
        Me.cpu2.TabIndex = 18
        Me.cpu2.Text = "Medium"
        '
        'cpu3
        '
        Me.cpu3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cpu3.Location = New System.Drawing.Point(248, 24)
        Me.cpu3.Name = "cpu3"
        Me.cpu3.Size = New System.Drawing.Size(88, 24)
        Me.cpu3.TabIndex = 19
        Me.cpu3.Text = "Low"
        '
        'cpu4
        '
        Me.cpu4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cpu4.Location = New System.Drawing.Point(304, 24)
        Me.cpu4.Name = "cpu4"
        Me.cpu4.Size = New System.Drawing.Size(208, 24)
        Me.cpu4.TabIndex = 20
        Me.cpu4.Text = "Very Low  (Recommended)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.rtp_4)
        Me.GroupBox1.Controls.Add(Me.rtp_3)
        Me.GroupBox1.Controls.Add(Me.rtp_1)
        Me.GroupBox1.Controls.Add(Me.rtp_2)
        Me.GroupBox1.Controls.Add(Me.cpu4)
        Me.GroupBox1.Controls.Add(Me.RTP_on)
        Me.GroupBox1.Controls.Add(Me.cpu2)
        Me.GroupBox1.Controls.Add(Me.cpu0)
        Me.GroupBox1.Controls.Add(Me.cpu3)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox1.Location = New System.Drawing.Point(0, 184)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(624, 208)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "RealTime Protection"
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(600, 48)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Enabling realtime protection is the most ideal thing to do for networks.  The client application will slowly and invisibly using minimal resources.  For example, a complete scan will take 1-2 hours, and will fully scan a system 4-5 times in an 8 hour workday.  "
        '
        'rtp_4
        '
        Me.rtp_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtp_4.Location = New System.Drawing.Point(120, 120)
        Me.rtp_4.Name = "rtp_4"
        Me.rtp_4.Size = New System.Drawing.Size(328, 24)
        Me.rtp_4.TabIndex = 26
        Me.rtp_4.Text = "Enable browser protection from activeX objects"
        '
        'rtp_3
        '
        Me.rtp_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtp_3.Location = New System.Drawing.Point(120, 96)
        Me.rtp_3.Name = "rtp_3"
        Me.rtp_3.Size = New System.Drawing.Size(328, 24)
        Me.rtp_3.TabIndex = 24
        Me.rtp_3.Text = "Auto delete infections at scan checkpoints"
        '
        'rtp_1
        '
        Me.rtp_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtp_1.Location = New System.Drawing.Point(120, 48)
        Me.rtp_1.Name = "rtp_1"
        Me.rtp_1.Size = New System.Drawing.Size(328, 24)
        Me.rtp_1.TabIndex = 23
        Me.rtp_1.Text = "Automatically Delete tracking cookies"
        '
        'rtp_2
        '
        Me.rtp_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtp_2.Location = New System.Drawing.Point(120, 72)
        Me.rtp_2.Name = "rtp_2"
        Me.rtp_2.Size = New System.Drawing.Size(328, 24)
        Me.rtp_2.TabIndex = 22
        Me.rtp_2.Text = "Terminate running spyware and adware"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 24)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Processor Usage:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Mode0)
        Me.GroupBox3.Controls.Add(Me.Mode1)
        Me.GroupBox3.Controls.Add(Me.PictureBox5)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox3.Location = New System.Drawing.Point(0, 64)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(624, 120)
        Me.GroupBox3.TabIndex = 23
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "User Mode"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(464, 16)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(152, 96)
        Me.PictureBox3.TabIndex = 4
        Me.PictureBox3.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(328, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 72)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Allows users to use the security consoles options and features.  Users are able to close this console."
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(144, 16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(152, 96)
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 72)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Deny's users access to security console.  When in this mode user cannot close this console"
        '
        'Mode0
        '
        Me.Mode0.Location = New System.Drawing.Point(8, 24)
        Me.Mode0.Name = "Mode0"
        Me.Mode0.Size = New System.Drawing.Size(136, 16)
        Me.Mode0.TabIndex = 5
        Me.Mode0.Text = "InActive Mode"
        '
        'Mode1
        '
        Me.Mode1.BackColor = System.Drawing.Color.Silver
        Me.Mode1.Location = New System.Drawing.Point(328, 24)
        Me.Mode1.Name = "Mode1"
        Me.Mode1.Size = New System.Drawing.Size(144, 16)
        Me.Mode1.TabIndex = 6
        Me.Mode1.Text = "Active Mode"
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox5.BackColor = System.Drawing.Color.Silver
        Me.PictureBox5.Location = New System.Drawing.Point(320, 8)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(301, 110)
        Me.PictureBox5.TabIndex = 7
        Me.PictureBox5.TabStop = False
        '
        'Policy
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScale = False
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(624, 429)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.SavePolicy)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(632, 456)
        Me.Name = "Policy"
        Me.Text = "TELBELOR Corporate: Group Policy Manager"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
