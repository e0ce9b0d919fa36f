<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents P1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents P2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents P3 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents P4 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents P5 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents P6 As System.Windows.Forms.Panel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form2))
        Me.P1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.P2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.P3 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.P4 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.P5 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.P6 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.P1.SuspendLayout()
        Me.P2.SuspendLayout()
        Me.P3.SuspendLayout()
        Me.P4.SuspendLayout()
        Me.P5.SuspendLayout()
        Me.P6.SuspendLayout()
        Me.SuspendLayout()
        '
        'P1
        '
        Me.P1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.P1.Controls.Add(Me.Label3)
        Me.P1.Controls.Add(Me.Label2)
        Me.P1.Controls.Add(Me.PictureBox1)
        Me.P1.Controls.Add(Me.Label1)
        Me.P1.Location = New System.Drawing.Point(424, 8)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(456, 216)
        Me.P1.TabIndex = 0
        Me.P1.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(16, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 104)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "  Note:  If the service is not running, then the shield icon will not be in your" & _
            " system tray.  If this happens you will need to start the service."
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2.Location = New System.Drawing.Point(16, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(432, 80)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "  To access your server, simple find the Shield icon in your system tray.  Once y" & _
            "ou locate the icon, right click on it to bring up the menu as show in the figure" & _
            " below.  Once you see the menu, click on the menu option ""Show Server Console"" an" & _
            "d the server console will be displayed for you to view logs, etc."
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(176, 128)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(264, 120)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(312, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "How to Access my Server Console"
        '
        'P2
        '
        Me.P2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.P2.Controls.Add(Me.Label4)
        Me.P2.Controls.Add(Me.Label5)
        Me.P2.Controls.Add(Me.Label6)
        Me.P2.Location = New System.Drawing.Point(400, 40)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(456, 216)
        Me.P2.TabIndex = 1
        Me.P2.Visible = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4.Location = New System.Drawing.Point(16, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(432, 72)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "  Note:  Once you start the Admin Console it will require 3 items, username/passw" & _
            "ord and server IP address.  The default username and password is ""Admin"" and ""Adm" & _
            "in"".  Your server IP address is the IP address the actual service is running on" & _
            ". "
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5.Location = New System.Drawing.Point(16, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(432, 80)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "To access the administrative console, simply start the administrative console whi" & _
            "ch can be found in your start menu.  The Admin Console can be found in the sub f" & _
            "older of ""TELBELOR Corporate"" folder in your Start Menu, under All Programs."
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(312, 24)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "How to Connect with Admin Console"
        '
        'P3
        '
        Me.P3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.P3.Controls.Add(Me.PictureBox2)
        Me.P3.Controls.Add(Me.Label8)
        Me.P3.Controls.Add(Me.Label9)
        Me.P3.Location = New System.Drawing.Point(360, 104)
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(568, 216)
        Me.P3.TabIndex = 2
        Me.P3.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(16, 136)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(536, 40)
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label8.Location = New System.Drawing.Point(8, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(544, 88)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "  TELBELOR Corporate Server is designed to run as a windows service. To start this ser" & _
            "vice you can access the services window by going to your control panel-->Administ" & _
            "rative Tools--> Services.  Once the services window is up, locate the service all" & _
            " ""TELBELOR Corporate Server"" and click the Triangle icon to start the service, or the " & _
            "square icon to stop the service."
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label9.Location = New System.Drawing.Point(8, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(312, 24)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "How to Start my Service Manually"
        '
        'P4
        '
        Me.P4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.P4.Controls.Add(Me.Label7)
        Me.P4.Controls.Add(Me.Label10)
        Me.P4.Location = New System.Drawing.Point(344, 128)
        Me.P4.Name = "P4"
        Me.P4.Size = New System.Drawing.Size(472, 168)
        Me.P4.TabIndex = 3
        Me.P4.Visible = False
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label7.Location = New System.Drawing.Point(8, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(448, 104)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "TELBELOR Corporate server needs to know where the computers you wish to manage are loc" & _
            "ated.  If you do not know your networks, our software will make its best guess o" & _
            "n where your computers are located.  We also allow for you to add partial IP add" & _
            "ress ranges to cut down on network chatter to have a more efficient running serv" & _
            "er."
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label10.Location = New System.Drawing.Point(8, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(312, 24)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Why do I have to enter networks"
        '
        'P5
        '
        Me.P5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.P5.Controls.Add(Me.Label11)
        Me.P5.Controls.Add(Me.Label12)
        Me.P5.Location = New System.Drawing.Point(272, 160)
        Me.P5.Name = "P5"
        Me.P5.Size = New System.Drawing.Size(472, 186)
        Me.P5.TabIndex = 4
        Me.P5.Visible = False
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label11.Location = New System.Drawing.Point(8, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(448, 144)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "If you do not know what your networks are, you have 2 options.  The first option," & _
            " you can click the button to allow our software to setup your networks.  The seco" & _
            "nd would to figure out which IP address subset your computers are using.  An exa" & _
            "mple of an IP subset would be ""192.168.1.X"".  You can find this information by si" & _
            "mply Clicking the ""Start"" button, then clicking ""Run"". At the Run prompt, type """ & _
            "CMD"" and click ""OK"".  You will then see a Dos Prompt window.  In this window typ" & _
            "e ""Ipconfig"" and then hit the enter button.  The information returned from that " & _
            "command will show you your IP address.  For example, one result you will see wil" & _
            "l say ""IP Address: 192.168.1.105.  So your IP subset would be 192.168.1.X"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label12.Location = New System.Drawing.Point(8, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(312, 24)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "I do not know what my networks are"
        '
        'P6
        '
        Me.P6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.P6.Controls.Add(Me.Label13)
        Me.P6.Controls.Add(Me.Label14)
        Me.P6.Location = New System.Drawing.Point(224, 224)
        Me.P6.Name = "P6"
        Me.P6.Size = New System.Drawing.Size(472, 186)
        Me.P6.TabIndex = 5
        Me.P6.Visible = False
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label13.Location = New System.Drawing.Point(8, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(448, 144)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "The starting and ending IP ranges are simply the range of IP addresses you want t" & _
            "he server to monitor.  For example, if you’re starting IP range was 192.168.1.10 " & _
            "and the ending IP range was 192.168.1.15 then the server would only monitor 5 IP" & _
            " addresses, being 192.168.10-.15 This is often helpful to reduce network chatter" & _
            " and to have a more efficient running server."
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(352, 24)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "What are starting and ending IP Ranges"
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScale = False
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(488, 277)
        Me.Controls.Add(Me.P6)
        Me.Controls.Add(Me.P4)
        Me.Controls.Add(Me.P3)
        Me.Controls.Add(Me.P2)
        Me.Controls.Add(Me.P1)
        Me.Controls.Add(Me.P5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(496, 304)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELBELOR Corporate: Tips/HowTo"
        Me.P1.ResumeLayout(False)
        Me.P2.ResumeLayout(False)
        Me.P3.ResumeLayout(False)
        Me.P4.ResumeLayout(False)
        Me.P5.ResumeLayout(False)
        Me.P6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
