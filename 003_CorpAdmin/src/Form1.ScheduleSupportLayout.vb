Imports System.Threading
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim objResources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Label69.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label69.Location = New System.Drawing.Point(48, 328)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(192, 16)
        Label69.TabIndex = 15
        Label69.Text = "Support:"
        Label79.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Label79.BackColor = System.Drawing.Color.White
        Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Label79.Location = New System.Drawing.Point(0, 0)
        Label79.Name = "Label79"
        Label79.Size = New System.Drawing.Size(877, 48)
        Label79.TabIndex = 17
        TabPage3.Controls.Add(GroupBox4)
        TabPage3.Controls.Add(GroupBox3)
        TabPage3.Controls.Add(GroupBox2)
        TabPage3.Controls.Add(GroupBox1)
        TabPage3.Controls.Add(Label80)
        TabPage3.ImageIndex = 6
        TabPage3.Location = New System.Drawing.Point(4, 26)
        TabPage3.Name = "TabPage3"
        TabPage3.Size = New System.Drawing.Size(877, 496)
        TabPage3.TabIndex = 6
        TabPage3.Text = "Customer Support"
        GroupBox4.Controls.Add(Label87)
        GroupBox4.Controls.Add(Label88)
        GroupBox4.Location = New System.Drawing.Point(8, 320)
        GroupBox4.Name = "GroupBox4"
        GroupBox4.Size = New System.Drawing.Size(848, 64)
        GroupBox4.TabIndex = 4
        GroupBox4.TabStop = False
        GroupBox4.Text = "Email Support"
        Label87.Location = New System.Drawing.Point(624, 24)
        Label87.Name = "Label87"
        Label87.Size = New System.Drawing.Size(176, 24)
        Label87.TabIndex = 1
        Label87.Text = "support@nexora.example"
        Label88.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label88.Location = New System.Drawing.Point(16, 24)
        Label88.Name = "Label88"
        Label88.Size = New System.Drawing.Size(600, 32)
        Label88.TabIndex = 0
        Label88.Text = "We also offer customer support in the form of email.  If you would rather just us" & _
            "e email support, we would be happy to help and answer any questions via email."
        GroupBox3.Controls.Add(Label85)
        GroupBox3.Controls.Add(Label86)
        GroupBox3.Location = New System.Drawing.Point(8, 224)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New System.Drawing.Size(848, 75)
        GroupBox3.TabIndex = 3
        GroupBox3.TabStop = False
        GroupBox3.Text = "Online Knowledge Base"
        Label85.Location = New System.Drawing.Point(624, 24)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(216, 24)
        Label85.TabIndex = 1
        Label85.Text = "http://www.nexora.example/KB/"
        Label86.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label86.Location = New System.Drawing.Point(16, 24)
        Label86.Name = "Label86"
        Label86.Size = New System.Drawing.Size(600, 48)
        Label86.TabIndex = 0
        Label86.Text = "We also offer an online knowledge base of our most frequently asked questions.  I" & _
            "f you have a simple question but do not want to use any of our other methods of " & _
            "support, you can try to find your answer on our KB."
        GroupBox2.Controls.Add(Label83)
        GroupBox2.Controls.Add(Label84)
        GroupBox2.Location = New System.Drawing.Point(8, 128)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(848, 80)
        GroupBox2.TabIndex = 2
        GroupBox2.TabStop = False
        GroupBox2.Text = "Online Ticketing Support"
        Label83.Location = New System.Drawing.Point(624, 24)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(176, 24)
        Label83.TabIndex = 1
        Label83.Text = "http://www.nexora.example"
        Label84.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label84.Location = New System.Drawing.Point(16, 24)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(600, 48)
        Label84.TabIndex = 0
        Label84.Text = "If you do not wish to handle an issue via phone, or are unable to reach us during" & _
            " our business hours of operation, you can submit a ticket online any time of the" & _
            " day.  Simply log into your account and click on the ""Account Support"" link."
        GroupBox1.Controls.Add(Label82)
        GroupBox1.Controls.Add(Label81)
        GroupBox1.Location = New System.Drawing.Point(8, 48)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(848, 64)
        GroupBox1.TabIndex = 1
        GroupBox1.TabStop = False
        GroupBox1.Text = "Phone Support"
        Label82.Location = New System.Drawing.Point(624, 24)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(176, 24)
        Label82.TabIndex = 1
        Label82.Text = "(555) 010-0100  x100"
        Label81.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label81.Location = New System.Drawing.Point(16, 24)
        Label81.Name = "Label81"
        Label81.Size = New System.Drawing.Size(600, 32)
        Label81.TabIndex = 0
        Label81.Text = "We offer phone support for any type of technical issues you may have with our pro" & _
            "duct.  We are happy to answer any type of questions you have about our product a" & _
            "nd integrating it into your network"
        Label80.Font = New System.Drawing.Font("Verdana", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label80.Location = New System.Drawing.Point(8, 16)
        Label80.Name = "Label80"
        Label80.Size = New System.Drawing.Size(200, 24)
        Label80.TabIndex = 0
        Label80.Text = "Customer Support"
        TabControl1.Anchor = (CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        TabControl1.Size = New System.Drawing.Size(901, 568)
        TabControl1.Controls.Add(t1)
        TabControl1.Controls.Add(t6)
        TabControl1.Controls.Add(t2)
        TabControl1.Controls.Add(t3)
        TabControl1.Controls.Add(t4)
        TabControl1.Controls.Add(t5)
        TabControl1.Controls.Add(t7)
        TabControl1.Controls.Add(t8)
        TabControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TabControl1.ImageList = IconsLib1
        TabControl1.ItemSize = New System.Drawing.Size(20, 20)
        TabControl1.Location = New System.Drawing.Point(-3, 43)
        TabControl1.Name = "TabControl1"
        TabControl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        TabControl1.SelectedIndex = 0
        TabControl1.TabIndex = 2
        t4.Controls.Add(H5)
        t4.Controls.Add(Label53)
        t4.Controls.Add(Label54)
        t4.Controls.Add(Label49)
        t4.Controls.Add(Label52)
        t4.Controls.Add(Label51)
        t4.Controls.Add(Label50)
        t4.Controls.Add(Label47)
        t4.Controls.Add(Label48)
        t4.Controls.Add(RMSchedule)
        t4.Controls.Add(UpateSchedule)
        t4.Controls.Add(NewEvent)
        t4.Controls.Add(PictureBox40)
        t4.Controls.Add(AllSchedules)
        t4.Controls.Add(Label42)
        t4.Controls.Add(PictureBox39)
        t4.Controls.Add(PictureBox38)
        t4.ImageIndex = 9
        t4.Location = New System.Drawing.Point(4, 24)
        t4.Name = "t4"
        t4.Size = New System.Drawing.Size(893, 540)
        t4.TabIndex = 8
        t4.Text = "Schedule  "
        H5.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        H5.Cursor = System.Windows.Forms.Cursors.Help
        H5.Image = CType(objResources.GetObject("H5.Image"), System.Drawing.Image)
        H5.Location = New System.Drawing.Point(24, 72)
        H5.Name = "H5"
        H5.Size = New System.Drawing.Size(32, 32)
        H5.TabIndex = 64
        H5.TabStop = False
        Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Label53.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label53.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Label53.Location = New System.Drawing.Point(208, 464)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(672, 56)
        Label53.TabIndex = 51
        Label53.Text = "  By scheduling routine system scans you can identify and/or automatically remov" & _
            "e infected items off of your network computers at any designated time.  You can " & _
            "also enable the system monitor service via group policies.  You will accomplish " & _
            "the same effect as a routine scan just over a longer period of time. This featur" & _
            "e is in place to run quick, full system scans."
        Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Label54.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label54.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Label54.Location = New System.Drawing.Point(152, 440)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(296, 16)
        Label54.TabIndex = 50
        Label54.Text = "Scheduling an AntiSpyware Scan"
        Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Label49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label49.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Label49.Location = New System.Drawing.Point(208, 392)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(672, 48)
        Label49.TabIndex = 49
        Label49.Text = "  By scheduling a routing windows update, Nexora Corp will make sure all clients wit" & _
            "h Windows 2000/XP/2003 based operating systems will automatically go to the Micr" & _
            "osoft's Windows update service to download and install all critical security upd" & _
            "ates available to that specific system."
        Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Label52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label52.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Label52.Location = New System.Drawing.Point(152, 368)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(296, 16)
        Label52.TabIndex = 48
        Label52.Text = "Scheduling a Windows Update"
        Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Label51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label51.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Label51.Location = New System.Drawing.Point(208, 312)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(672, 48)
        Label51.TabIndex = 47
        Label51.Text = "  This tool gives you the ability to run scheduled events to specific groups or e" & _
            "very computer on your network. Nexora Corp also has the ability to send ""Wake on LA" & _
            "N"" network packets to any computer that may be in a hibernation state to accept" & _
            " a command from the admin."
        Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Label50.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label50.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Label50.Location = New System.Drawing.Point(152, 288)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(296, 16)
        Label50.TabIndex = 46
        Label50.Text = "General Scheduling Options"
        Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Label47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Label47.Location = New System.Drawing.Point(72, 216)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(808, 72)
        Label47.TabIndex = 44
        Label47.Text = "  This feature was built to help manage events that typically occur when administ" & _
            "rators and users are not in the office.  By doing this, productivity of the ever" & _
            "yday workplace is not affected.  We have built in two key features that you can" & _
            " schedule with this tool.  One is updating Microsoft based operating systems wit" & _
            "h the latest updates provided by Microsoft's update service.  The other feature " & _
            "is the ability to run scans and remove spyware/adware on the network at set time" & _
            "s by the admin. Below, we get into more depth of this tool."
        Label48.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Label48.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.Location = New System.Drawing.Point(72, 192)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(808, 16)
        Label48.TabIndex = 43
        Label48.Text = "About Scheduling"
        RMSchedule.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        RMSchedule.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        RMSchedule.Image = CType(objResources.GetObject("RMSchedule.Image"), System.Drawing.Image)
        RMSchedule.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        RMSchedule.Location = New System.Drawing.Point(685, 152)
        RMSchedule.Name = "RMSchedule"
        RMSchedule.Size = New System.Drawing.Size(200, 32)
        RMSchedule.TabIndex = 42
        RMSchedule.Text = "Remove a Scheduled Event"
        RMSchedule.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        UpateSchedule.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        UpateSchedule.Image = CType(objResources.GetObject("UpateSchedule.Image"), System.Drawing.Image)
        UpateSchedule.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        UpateSchedule.Location = New System.Drawing.Point(216, 152)
        UpateSchedule.Name = "UpateSchedule"
        UpateSchedule.Size = New System.Drawing.Size(120, 32)
        UpateSchedule.TabIndex = 41
        UpateSchedule.Text = "Update Event"
        UpateSchedule.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        NewEvent.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        NewEvent.Image = CType(objResources.GetObject("NewEvent.Image"), System.Drawing.Image)
        NewEvent.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        NewEvent.Location = New System.Drawing.Point(72, 152)
        NewEvent.Name = "NewEvent"
        NewEvent.Size = New System.Drawing.Size(144, 32)
        NewEvent.TabIndex = 39
        NewEvent.Text = "Schedule an Event"
        NewEvent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        PictureBox40.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        PictureBox40.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        PictureBox40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox40.Location = New System.Drawing.Point(72, 152)
        PictureBox40.Name = "PictureBox40"
        PictureBox40.Size = New System.Drawing.Size(813, 32)
        PictureBox40.TabIndex = 38
        PictureBox40.TabStop = False
        AllSchedules.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        AllSchedules.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {ColumnHeader23, ColumnHeader24, ColumnHeader28, ColumnHeader27})
        AllSchedules.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AllSchedules.FullRowSelect = True
        AllSchedules.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        AllSchedules.LargeImageList = IconsLib2
        AllSchedules.Location = New System.Drawing.Point(72, 24)
        AllSchedules.MultiSelect = False
        AllSchedules.Name = "AllSchedules"
        AllSchedules.Size = New System.Drawing.Size(813, 128)
        AllSchedules.SmallImageList = IconsLib2
        AllSchedules.TabIndex = 24
        AllSchedules.View = System.Windows.Forms.View.Details
        ColumnHeader23.Text = "Schedule Name"
        ColumnHeader23.Width = 159
        ColumnHeader24.Text = "Schedule Time"
        ColumnHeader24.Width = 181
        ColumnHeader28.Text = "Client Group"
        ColumnHeader28.Width = 154
        ColumnHeader27.Text = "Scheduled Action"
        ColumnHeader27.Width = 310
        Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Label42.Font = New System.Drawing.Font("Verdana", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label42.ForeColor = System.Drawing.SystemColors.Desktop
        Label42.Location = New System.Drawing.Point(80, 8)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(136, 16)
        Label42.TabIndex = 23
        Label42.Text = "Scheduling"
        PictureBox39.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        PictureBox39.Image = CType(objResources.GetObject("PictureBox39.Image"), System.Drawing.Image)
        PictureBox39.Location = New System.Drawing.Point(16, 16)
        PictureBox39.Name = "PictureBox39"
        PictureBox39.Size = New System.Drawing.Size(48, 48)
        PictureBox39.TabIndex = 22
        PictureBox39.TabStop = False
        PictureBox38.Anchor = (CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        PictureBox38.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        PictureBox38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox38.Location = New System.Drawing.Point(0, 0)
        PictureBox38.Name = "PictureBox38"
        PictureBox38.Size = New System.Drawing.Size(893, 534)
        PictureBox38.TabIndex = 17
        PictureBox38.TabStop = False
        SoftwareSearchTimer.Interval = 300
        ChatTimer.Interval = 1000
        ReportCnt.Interval = 1000
        PictureBox1.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        PictureBox1.BackgroundImage = CType(objResources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        PictureBox1.Image = CType(objResources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        PictureBox1.Location = New System.Drawing.Point(0, 0)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New System.Drawing.Size(944, 69)
        PictureBox1.TabIndex = 3
        PictureBox1.TabStop = False
        HP2.BackColor = System.Drawing.Color.Transparent
        HP2.Location = New System.Drawing.Point(1080, 24)
        HP2.Name = "HP2"
        HP2.Size = New System.Drawing.Size(216, 152)
        HP2.TabIndex = 30
        HP2.Visible = False
        HP1.Image = CType(objResources.GetObject("HP1.Image"), System.Drawing.Image)
        HP1.Location = New System.Drawing.Point(1072, 24)
        HP1.Name = "HP1"
        HP1.Size = New System.Drawing.Size(255, 196)
        HP1.TabIndex = 29
        HP1.Visible = False
        HPI.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        HPI.ImageSize = New System.Drawing.Size(255, 196)
        HPI.ImageStream = CType(objResources.GetObject("HPI.ImageStream"), System.Windows.Forms.ImageListStreamer)
        HPI.TransparentColor = System.Drawing.Color.Transparent
        Activate.Anchor = (CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Activate.Controls.Add(FUsername)
        Activate.Controls.Add(FProdKey)
        Activate.Controls.Add(AT6)
        Activate.Controls.Add(AT4)
        Activate.Controls.Add(AT3)
        Activate.Controls.Add(ATUsername)
        Activate.Controls.Add(AT5)
        Activate.Controls.Add(ATSubmit)
        Activate.Controls.Add(ATProdKey)
        Activate.Controls.Add(AT2)
        Activate.Controls.Add(AT1)
        Activate.Controls.Add(PictureBox46)
        Activate.Controls.Add(WhiteBG)
        Activate.Controls.Add(PBActivate)
        Activate.Location = New System.Drawing.Point(1104, 72)
        Activate.Name = "Activate"
        Activate.Size = New System.Drawing.Size(368, 560)
        Activate.TabIndex = 31
        Activate.Visible = False
        FUsername.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(198, Byte), Integer))
        FUsername.Image = CType(objResources.GetObject("FUsername.Image"), System.Drawing.Image)
        FUsername.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        FUsername.Location = New System.Drawing.Point(200, 360)
        FUsername.Name = "FUsername"
        FUsername.Size = New System.Drawing.Size(208, 32)
        FUsername.TabIndex = 86
        FUsername.Text = "Lost your Username?"
        FProdKey.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(198, Byte), Integer))
        FProdKey.Image = CType(objResources.GetObject("FProdKey.Image"), System.Drawing.Image)
        FProdKey.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        FProdKey.Location = New System.Drawing.Point(424, 360)
        FProdKey.Name = "FProdKey"
        FProdKey.Size = New System.Drawing.Size(208, 32)
        FProdKey.TabIndex = 85
        FProdKey.Text = "Get my Product Key!"
        AT6.BackColor = System.Drawing.Color.Transparent
        AT6.Image = CType(objResources.GetObject("AT6.Image"), System.Drawing.Image)
        AT6.Location = New System.Drawing.Point(8, 16)
        AT6.Name = "AT6"
        AT6.Size = New System.Drawing.Size(48, 48)
        AT6.TabIndex = 84
        AT6.TabStop = False
        AT4.BackColor = System.Drawing.Color.Transparent
        AT4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AT4.ForeColor = System.Drawing.Color.Black
        AT4.Location = New System.Drawing.Point(192, 176)
        AT4.Name = "AT4"
        AT4.Size = New System.Drawing.Size(416, 16)
        AT4.TabIndex = 83
        AT4.Text = "This username is the one you use to log into www.nexora.example"
        AT3.BackColor = System.Drawing.Color.Transparent
        AT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AT3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        AT3.Location = New System.Drawing.Point(192, 136)
        AT3.Name = "AT3"
        AT3.Size = New System.Drawing.Size(280, 16)
        AT3.TabIndex = 82
        AT3.Text = "Enter your Nexora Corporate Username"
        ATUsername.BackColor = System.Drawing.Color.LightSteelBlue
        ATUsername.Location = New System.Drawing.Point(192, 152)
        ATUsername.Name = "ATUsername"
        ATUsername.Size = New System.Drawing.Size(304, 20)
        ATUsername.TabIndex = 81
        ATUsername.Text = ""
        AT5.BackColor = System.Drawing.Color.Transparent
        AT5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AT5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        AT5.Location = New System.Drawing.Point(192, 224)
        AT5.Name = "AT5"
        AT5.Size = New System.Drawing.Size(336, 16)
        AT5.TabIndex = 80
        AT5.Text = "Enter your Product Code Below!"
        ATSubmit.BackColor = System.Drawing.Color.LightSteelBlue
        ATSubmit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ATSubmit.Location = New System.Drawing.Point(192, 272)
        ATSubmit.Name = "ATSubmit"
        ATSubmit.Size = New System.Drawing.Size(168, 24)
        ATSubmit.TabIndex = 79
        ATSubmit.Text = "Activate My Product!"
        ATProdKey.BackColor = System.Drawing.Color.LightSteelBlue
        ATProdKey.Location = New System.Drawing.Point(192, 240)
        ATProdKey.Name = "ATProdKey"
        ATProdKey.Size = New System.Drawing.Size(304, 20)
        ATProdKey.TabIndex = 78
        ATProdKey.Text = ""
        AT2.BackColor = System.Drawing.Color.Transparent
        AT2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AT2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        AT2.Location = New System.Drawing.Point(16, 408)
        AT2.Name = "AT2"
        AT2.Size = New System.Drawing.Size(760, 64)
        AT2.TabIndex = 77
        AT2.Text = "To activate this copy of Nexora Corporate: Anti-Spyware + Network Management Tools, " & _
            "simpy enter the username you signed up with when you created your online account" & _
            " at www.nexora.example.  Then enter your product key that you recieved from purcha" & _
            "sing or activating your 30 trial.  If you no longer have your product key, you c" & _
            "an log into your account at our website to retrieve it again."
        AT1.BackColor = System.Drawing.Color.Transparent
        AT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AT1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        AT1.Location = New System.Drawing.Point(192, 96)
        AT1.Name = "AT1"
        AT1.Size = New System.Drawing.Size(480, 24)
        AT1.TabIndex = 76
        AT1.Text = "Active Your Product: Enter your product code below!"
        PictureBox46.Anchor = (CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        PictureBox46.BackgroundImage = CType(objResources.GetObject("PictureBox46.BackgroundImage"), System.Drawing.Image)
        PictureBox46.Location = New System.Drawing.Point(-32, 400)
        PictureBox46.Name = "PictureBox46"
        PictureBox46.Size = New System.Drawing.Size(576, 238)
        PictureBox46.TabIndex = 36
        PictureBox46.TabStop = False
        WhiteBG.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        WhiteBG.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        WhiteBG.Location = New System.Drawing.Point(176, 85)
        WhiteBG.Name = "WhiteBG"
        WhiteBG.Size = New System.Drawing.Size(328, 244)
        WhiteBG.TabIndex = 87
        WhiteBG.TabStop = False
        PBActivate.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        PBActivate.BackgroundImage = CType(objResources.GetObject("PBActivate.BackgroundImage"), System.Drawing.Image)
        PBActivate.Image = CType(objResources.GetObject("PBActivate.Image"), System.Drawing.Image)
        PBActivate.Location = New System.Drawing.Point(0, 0)
        PBActivate.Name = "PBActivate"
        PBActivate.Size = New System.Drawing.Size(568, 400)
        PBActivate.TabIndex = 35
        PBActivate.TabStop = False
        warnmsg.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        warnmsg.BackColor = System.Drawing.Color.Transparent
        warnmsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        warnmsg.LinkColor = System.Drawing.Color.AliceBlue
        warnmsg.Location = New System.Drawing.Point(448, 4)
        warnmsg.Name = "warnmsg"
        warnmsg.Size = New System.Drawing.Size(440, 16)
        warnmsg.TabIndex = 32
        warnmsg.TabStop = True
        warnmsg.Text = "Retrieving Licensing from server..."
        warnmsg.TextAlign = System.Drawing.ContentAlignment.TopRight
        warnmsg.VisitedLinkColor = System.Drawing.Color.Maroon
        tb1.Cursor = System.Windows.Forms.Cursors.Hand
        tb1.Image = CType(objResources.GetObject("tb1.Image"), System.Drawing.Image)
        tb1.Location = New System.Drawing.Point(0, 19)
        tb1.Name = "tb1"
        tb1.Size = New System.Drawing.Size(79, 48)
        tb1.TabIndex = 33
        tb1.TabStop = False
        tb2.Cursor = System.Windows.Forms.Cursors.Hand
        tb2.Image = CType(objResources.GetObject("tb2.Image"), System.Drawing.Image)
        tb2.Location = New System.Drawing.Point(79, 19)
        tb2.Name = "tb2"
        tb2.Size = New System.Drawing.Size(79, 48)
        tb2.TabIndex = 34
        tb2.TabStop = False
        tb3.Cursor = System.Windows.Forms.Cursors.Hand
        tb3.Image = CType(objResources.GetObject("tb3.Image"), System.Drawing.Image)
        tb3.Location = New System.Drawing.Point(158, 19)
        tb3.Name = "tb3"
        tb3.Size = New System.Drawing.Size(79, 48)
        tb3.TabIndex = 35
        tb3.TabStop = False
        tb4.Cursor = System.Windows.Forms.Cursors.Hand
        tb4.Image = CType(objResources.GetObject("tb4.Image"), System.Drawing.Image)
        tb4.Location = New System.Drawing.Point(237, 19)
        tb4.Name = "tb4"
        tb4.Size = New System.Drawing.Size(79, 48)
        tb4.TabIndex = 36
        tb4.TabStop = False
        tb5.Cursor = System.Windows.Forms.Cursors.Hand
        tb5.Image = CType(objResources.GetObject("tb5.Image"), System.Drawing.Image)
        tb5.Location = New System.Drawing.Point(316, 19)
        tb5.Name = "tb5"
        tb5.Size = New System.Drawing.Size(79, 48)
        tb5.TabIndex = 37
        tb5.TabStop = False
        tb6.Cursor = System.Windows.Forms.Cursors.Hand
        tb6.Image = CType(objResources.GetObject("tb6.Image"), System.Drawing.Image)
        tb6.Location = New System.Drawing.Point(395, 19)
        tb6.Name = "tb6"
        tb6.Size = New System.Drawing.Size(79, 48)
        tb6.TabIndex = 38
        tb6.TabStop = False
        tb7.Cursor = System.Windows.Forms.Cursors.Hand
        tb7.Image = CType(objResources.GetObject("tb7.Image"), System.Drawing.Image)
        tb7.Location = New System.Drawing.Point(474, 19)
        tb7.Name = "tb7"
        tb7.Size = New System.Drawing.Size(79, 48)
        tb7.TabIndex = 39
        tb7.TabStop = False
        tb8.Cursor = System.Windows.Forms.Cursors.Hand
        tb8.Image = CType(objResources.GetObject("tb8.Image"), System.Drawing.Image)
        tb8.Location = New System.Drawing.Point(553, 19)
        tb8.Name = "tb8"
        tb8.Size = New System.Drawing.Size(79, 48)
        tb8.TabIndex = 40
        tb8.TabStop = False
        tb9.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        tb9.Cursor = System.Windows.Forms.Cursors.Hand
        tb9.Image = CType(objResources.GetObject("tb9.Image"), System.Drawing.Image)
        tb9.Location = New System.Drawing.Point(816, 19)
        tb9.Name = "tb9"
        tb9.Size = New System.Drawing.Size(80, 48)
        tb9.TabIndex = 41
        tb9.TabStop = False
        AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        AutoScale = False
        ClientSize = New System.Drawing.Size(896, 605)
        Controls.Add(Activate)
        Controls.Add(warnmsg)
        Controls.Add(HP2)
        Controls.Add(HP1)
        Controls.Add(LoginPanel)
        Controls.Add(tb8)
        Controls.Add(tb7)
        Controls.Add(tb6)
        Controls.Add(tb5)
        Controls.Add(tb4)
        Controls.Add(tb3)
        Controls.Add(tb2)
        Controls.Add(tb1)
        Controls.Add(tb9)
        Controls.Add(PictureBox1)
        Controls.Add(TabControl1)
        Icon = CType(objResources.GetObject("$this.Icon"), System.Drawing.Icon)
        MinimumSize = New System.Drawing.Size(904, 632)
        Name = "Form1"
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Text = "Nexora Corporate Console build 1.4"
        LoginPanel.ResumeLayout(False)
        t1.ResumeLayout(False)
        t2.ResumeLayout(False)
        t3.ResumeLayout(False)
        t5.ResumeLayout(False)
        t6.ResumeLayout(False)
        t7.ResumeLayout(False)
        CType(R_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(R_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(R_1, System.ComponentModel.ISupportInitialize).EndInit()
        t8.ResumeLayout(False)
        TabControl2.ResumeLayout(False)
        help_pg.ResumeLayout(False)
        search_help_pg.ResumeLayout(False)
        TabPage1.ResumeLayout(False)
        TabPage2.ResumeLayout(False)
        TabPage3.ResumeLayout(False)
        GroupBox4.ResumeLayout(False)
        GroupBox3.ResumeLayout(False)
        GroupBox2.ResumeLayout(False)
        GroupBox1.ResumeLayout(False)
        TabControl1.ResumeLayout(False)
        t4.ResumeLayout(False)
        Activate.ResumeLayout(False)
        ResumeLayout(False)

    End Sub

#End Region

End Class
