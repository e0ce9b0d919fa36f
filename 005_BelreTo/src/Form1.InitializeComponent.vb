Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tp_step1 = New System.Windows.Forms.TabPage()
        Me.SvrS = New System.Windows.Forms.Label()
        Me.SS = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btn_start = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btn_stop = New System.Windows.Forms.Button()
        Me.btn_next1 = New System.Windows.Forms.Button()
        Me.SvrDesc = New System.Windows.Forms.Label()
        Me.Svr = New System.Windows.Forms.Label()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.pb1 = New System.Windows.Forms.PictureBox()
        Me.tp_step4 = New System.Windows.Forms.TabPage()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.tp_step6 = New System.Windows.Forms.TabPage()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PB5 = New System.Windows.Forms.PictureBox()
        Me.tp_step5 = New System.Windows.Forms.TabPage()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PB4 = New System.Windows.Forms.PictureBox()
        Me.tp_step3 = New System.Windows.Forms.TabPage()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Users = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PB3 = New System.Windows.Forms.PictureBox()
        Me.tp_step2 = New System.Windows.Forms.TabPage()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.RemoveNetwork = New System.Windows.Forms.Button()
        Me.AddNetwork = New System.Windows.Forms.Button()
        Me.SetupNetwork = New System.Windows.Forms.Button()
        Me.AllNetworks = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.btn_back2 = New System.Windows.Forms.Button()
        Me.btn_next2 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PB2 = New System.Windows.Forms.PictureBox()
        Me.tp_reg = New System.Windows.Forms.TabPage()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.FUsername = New System.Windows.Forms.Button()
        Me.FProdKey = New System.Windows.Forms.Button()
        Me.reg3 = New System.Windows.Forms.Label()
        Me.reg2 = New System.Windows.Forms.Label()
        Me.ATUsername = New System.Windows.Forms.TextBox()
        Me.reg4 = New System.Windows.Forms.Label()
        Me.ATProdKey = New System.Windows.Forms.TextBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.reg1 = New System.Windows.Forms.Label()
        Me.PB14 = New System.Windows.Forms.PictureBox()
        Me.lbl_step = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SvrStatus = New System.Windows.Forms.Timer(Me.components)
        Me.IL = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.tp_step1.SuspendLayout()
        Me.tp_step4.SuspendLayout()
        Me.tp_step6.SuspendLayout()
        Me.tp_step5.SuspendLayout()
        Me.tp_step3.SuspendLayout()
        Me.tp_step2.SuspendLayout()
        Me.tp_reg.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(790, 56)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = (CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.TabControl1.Controls.Add(Me.tp_step1)
        Me.TabControl1.Controls.Add(Me.tp_step4)
        Me.TabControl1.Controls.Add(Me.tp_step6)
        Me.TabControl1.Controls.Add(Me.tp_step5)
        Me.TabControl1.Controls.Add(Me.tp_step3)
        Me.TabControl1.Controls.Add(Me.tp_step2)
        Me.TabControl1.Controls.Add(Me.tp_reg)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(1, 1)
        Me.TabControl1.Location = New System.Drawing.Point(-8, 56)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(1, 1)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(804, 538)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 3
        Me.TabControl1.TabStop = False
        '
        'tp_step1
        '
        Me.tp_step1.BackColor = System.Drawing.SystemColors.Desktop
        Me.tp_step1.Controls.Add(Me.SvrS)
        Me.tp_step1.Controls.Add(Me.SS)
        Me.tp_step1.Controls.Add(Me.Label3)
        Me.tp_step1.Controls.Add(Me.Label1)
        Me.tp_step1.Controls.Add(Me.LinkLabel3)
        Me.tp_step1.Controls.Add(Me.LinkLabel2)
        Me.tp_step1.Controls.Add(Me.LinkLabel1)
        Me.tp_step1.Controls.Add(Me.Label11)
        Me.tp_step1.Controls.Add(Me.Label10)
        Me.tp_step1.Controls.Add(Me.btn_start)
        Me.tp_step1.Controls.Add(Me.PictureBox2)
        Me.tp_step1.Controls.Add(Me.btn_stop)
        Me.tp_step1.Controls.Add(Me.btn_next1)
        Me.tp_step1.Controls.Add(Me.SvrDesc)
        Me.tp_step1.Controls.Add(Me.Svr)
        Me.tp_step1.Controls.Add(Me.PictureBox15)
        Me.tp_step1.Controls.Add(Me.pb1)
        Me.tp_step1.Location = New System.Drawing.Point(4, 5)
        Me.tp_step1.Name = "tp_step1"
        Me.tp_step1.Size = New System.Drawing.Size(796, 529)
        Me.tp_step1.TabIndex = 0
        Me.tp_step1.Text = "Step 1"
        '
        'SvrS
        '
        Me.SvrS.BackColor = System.Drawing.Color.SteelBlue
        Me.SvrS.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SvrS.ForeColor = System.Drawing.Color.Yellow
        Me.SvrS.Location = New System.Drawing.Point(64, 288)
        Me.SvrS.Name = "SvrS"
        Me.SvrS.Size = New System.Drawing.Size(120, 18)
        Me.SvrS.TabIndex = 26
        Me.SvrS.Text = "Server Status:"
        '
        'SS
        '
        Me.SS.Enabled = False
        Me.SS.Image = CType(resources.GetObject("SS.Image"), System.Drawing.Image)
        Me.SS.Location = New System.Drawing.Point(8, 272)
        Me.SS.Name = "SS"
        Me.SS.Size = New System.Drawing.Size(48, 48)
        Me.SS.TabIndex = 24
        Me.SS.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.LightCyan
        Me.Label3.Location = New System.Drawing.Point(128, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(472, 48)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "This tool will help you properly trouble shoot and setup TELBELOR Corporate Server.  Be" & _
            "low you can see that status of your server.  The tools and tips below are here to" & _
            " help you get started."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(128, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(392, 32)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Configuration Wizard: Getting Started!"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.ForeColor = System.Drawing.SystemColors.Control
        Me.LinkLabel3.Image = CType(resources.GetObject("LinkLabel3.Image"), System.Drawing.Image)
        Me.LinkLabel3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel3.LinkColor = System.Drawing.SystemColors.Control
        Me.LinkLabel3.Location = New System.Drawing.Point(424, 184)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(264, 16)
        Me.LinkLabel3.TabIndex = 20
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "How to Stop and Start server manually"
        Me.LinkLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkLabel2
        '
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.ForeColor = System.Drawing.SystemColors.Control
        Me.LinkLabel2.Image = CType(resources.GetObject("LinkLabel2.Image"), System.Drawing.Image)
        Me.LinkLabel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel2.LinkColor = System.Drawing.SystemColors.Control
        Me.LinkLabel2.Location = New System.Drawing.Point(424, 160)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(248, 16)
        Me.LinkLabel2.TabIndex = 19
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "How to connect with Admin Console"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkLabel1
        '
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.SystemColors.Control
        Me.LinkLabel1.Image = CType(resources.GetObject("LinkLabel1.Image"), System.Drawing.Image)
        Me.LinkLabel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel1.LinkColor = System.Drawing.SystemColors.Control
        Me.LinkLabel1.Location = New System.Drawing.Point(424, 136)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(208, 16)
        Me.LinkLabel1.TabIndex = 18
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "How to access Server Console"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Silver
        Me.Label11.Location = New System.Drawing.Point(56, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(360, 56)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "  What will this tool do?  Basically, this tool was built to help get your server" & _
            " up and running without the technical headaches of most complex programs."
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Silver
        Me.Label10.Location = New System.Drawing.Point(56, 128)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(360, 32)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "  Before you are able to move onto any further steps, the server has to be instal" & _
            "led but must be stopped to move on."
        '
        'btn_start
        '
        Me.btn_start.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.btn_start.BackColor = System.Drawing.SystemColors.GrayText
        Me.btn_start.Enabled = False
        Me.btn_start.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn_start.Image = CType(resources.GetObject("btn_start.Image"), System.Drawing.Image)
        Me.btn_start.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_start.Location = New System.Drawing.Point(384, 317)
        Me.btn_start.Name = "btn_start"
        Me.btn_start.Size = New System.Drawing.Size(128, 40)
        Me.btn_start.TabIndex = 8
        Me.btn_start.Text = "Start Server"
        Me.btn_start.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(128, 104)
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'btn_stop
        '
        Me.btn_stop.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.btn_stop.BackColor = System.Drawing.SystemColors.GrayText
        Me.btn_stop.Enabled = False
        Me.btn_stop.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn_stop.Image = CType(resources.GetObject("btn_stop.Image"), System.Drawing.Image)
        Me.btn_stop.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_stop.Location = New System.Drawing.Point(520, 317)
        Me.btn_stop.Name = "btn_stop"
        Me.btn_stop.Size = New System.Drawing.Size(128, 40)
        Me.btn_stop.TabIndex = 1
        Me.btn_stop.Text = "Stop Server"
        Me.btn_stop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_next1
        '
        Me.btn_next1.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.btn_next1.BackColor = System.Drawing.SystemColors.GrayText
        Me.btn_next1.Enabled = False
        Me.btn_next1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn_next1.Image = CType(resources.GetObject("btn_next1.Image"), System.Drawing.Image)
        Me.btn_next1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_next1.Location = New System.Drawing.Point(656, 317)
        Me.btn_next1.Name = "btn_next1"
        Me.btn_next1.Size = New System.Drawing.Size(80, 40)
        Me.btn_next1.TabIndex = 0
        Me.btn_next1.Text = "Next"
        Me.btn_next1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SvrDesc
        '
        Me.SvrDesc.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.SvrDesc.BackColor = System.Drawing.Color.SteelBlue
        Me.SvrDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SvrDesc.ForeColor = System.Drawing.Color.White
        Me.SvrDesc.Location = New System.Drawing.Point(8, 360)
        Me.SvrDesc.Name = "SvrDesc"
        Me.SvrDesc.Size = New System.Drawing.Size(704, 24)
        Me.SvrDesc.TabIndex = 6
        Me.SvrDesc.Text = "Please wait while we check the status of TELBELOR Corporate Server on this PC"
        '
        'Svr
        '
        Me.Svr.BackColor = System.Drawing.Color.SteelBlue
        Me.Svr.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Svr.ForeColor = System.Drawing.Color.Yellow
        Me.Svr.Location = New System.Drawing.Point(184, 288)
        Me.Svr.Name = "Svr"
        Me.Svr.Size = New System.Drawing.Size(488, 18)
        Me.Svr.TabIndex = 5
        Me.Svr.Text = "Checking Status..."
        '
        'PictureBox15
        '
        Me.PictureBox15.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.PictureBox15.BackColor = System.Drawing.Color.SteelBlue
        Me.PictureBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox15.Location = New System.Drawing.Point(8, 280)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(734, 32)
        Me.PictureBox15.TabIndex = 25
        Me.PictureBox15.TabStop = False
        '
        'pb1
        '
        Me.pb1.BackgroundImage = CType(resources.GetObject("pb1.BackgroundImage"), System.Drawing.Image)
        Me.pb1.Image = CType(resources.GetObject("pb1.Image"), System.Drawing.Image)
        Me.pb1.Location = New System.Drawing.Point(0, 0)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(744, 416)
        Me.pb1.TabIndex = 27
        Me.pb1.TabStop = False
        '
        'tp_step4
        '
        Me.tp_step4.BackColor = System.Drawing.SystemColors.Desktop
        Me.tp_step4.Controls.Add(Me.Label23)
        Me.tp_step4.Controls.Add(Me.Button9)
        Me.tp_step4.Controls.Add(Me.Button10)
        Me.tp_step4.Controls.Add(Me.PictureBox6)
        Me.tp_step4.Controls.Add(Me.PictureBox5)
        Me.tp_step4.Location = New System.Drawing.Point(4, 14)
        Me.tp_step4.Name = "tp_step4"
        Me.tp_step4.Size = New System.Drawing.Size(796, 520)
        Me.tp_step4.TabIndex = 3
        Me.tp_step4.Text = "Step 4"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(136, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(440, 40)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "Running TELBELOR Corporate on my Network"
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.SystemColors.GrayText
        Me.Button9.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(16, 317)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(88, 40)
        Me.Button9.TabIndex = 26
        Me.Button9.Text = "Back"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button10
        '
        Me.Button10.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.Button10.BackColor = System.Drawing.SystemColors.GrayText
        Me.Button10.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.Location = New System.Drawing.Point(656, 317)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(80, 40)
        Me.Button10.TabIndex = 25
        Me.Button10.Text = "Next"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(96, 72)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(656, 248)
        Me.PictureBox6.TabIndex = 31
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(136, 112)
        Me.PictureBox5.TabIndex = 29
        Me.PictureBox5.TabStop = False
        '
        'tp_step6
        '
        Me.tp_step6.BackColor = System.Drawing.SystemColors.Desktop
        Me.tp_step6.Controls.Add(Me.Label39)
        Me.tp_step6.Controls.Add(Me.PictureBox12)
        Me.tp_step6.Controls.Add(Me.PictureBox13)
        Me.tp_step6.Controls.Add(Me.Label38)
        Me.tp_step6.Controls.Add(Me.Label37)
        Me.tp_step6.Controls.Add(Me.PictureBox11)
        Me.tp_step6.Controls.Add(Me.Button1)
        Me.tp_step6.Controls.Add(Me.Button2)
        Me.tp_step6.Controls.Add(Me.PB5)
        Me.tp_step6.Location = New System.Drawing.Point(4, 14)
        Me.tp_step6.Name = "tp_step6"
        Me.tp_step6.Size = New System.Drawing.Size(796, 520)
        Me.tp_step6.TabIndex = 5
        Me.tp_step6.Text = "Step 6"
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label39.Location = New System.Drawing.Point(200, 216)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(520, 72)
        Me.Label39.TabIndex = 42
        Me.Label39.Text = "After you have started the TELBELOR Corporate Administration Console, simply use the u" & _
            "sername and passwords to log into the server as set in previous steps.  If you c" & _
            "hose not to update the default admin password then you can use Admin and Admin f" & _
            "or the username and password."
        '
        'PictureBox12
        '
        Me.PictureBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(24, 160)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(168, 96)
        Me.PictureBox12.TabIndex = 40
        Me.PictureBox12.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(56, 96)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(672, 112)
        Me.PictureBox13.TabIndex = 41
        Me.PictureBox13.TabStop = False
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label38.Location = New System.Drawing.Point(72, 48)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(656, 56)
        Me.Label38.TabIndex = 39
        Me.Label38.Text = "You are now ready to start managing your network with TELBELOR Corporate.  The first t" & _
            "hing you must do is to start your administration console and connect to your ser" & _
            "ver.  Below are visual directions on how to start administration."
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(64, 8)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(320, 40)
        Me.Label37.TabIndex = 38
        Me.Label37.Text = "Final Step: Getting Started!"
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(56, 56)
        Me.PictureBox11.TabIndex = 37
        Me.PictureBox11.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.GrayText
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(16, 317)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 40)
        Me.Button1.TabIndex = 34
        Me.Button1.Text = "Back"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button2
        '
        Me.Button2.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.Button2.BackColor = System.Drawing.SystemColors.GrayText
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.Location = New System.Drawing.Point(440, 317)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(296, 40)
        Me.Button2.TabIndex = 33
        Me.Button2.Text = "Finish and Start TELBELOR Corporate Server"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PB5
        '
        Me.PB5.BackgroundImage = CType(resources.GetObject("PB5.BackgroundImage"), System.Drawing.Image)
        Me.PB5.Image = CType(resources.GetObject("PB5.Image"), System.Drawing.Image)
        Me.PB5.Location = New System.Drawing.Point(8, 0)
        Me.PB5.Name = "PB5"
        Me.PB5.Size = New System.Drawing.Size(744, 416)
        Me.PB5.TabIndex = 43
        Me.PB5.TabStop = False
        '
        'tp_step5
        '
        Me.tp_step5.BackColor = System.Drawing.SystemColors.Desktop
        Me.tp_step5.Controls.Add(Me.PictureBox14)
        Me.tp_step5.Controls.Add(Me.Label4)
        Me.tp_step5.Controls.Add(Me.Label8)
        Me.tp_step5.Controls.Add(Me.LinkLabel10)
        Me.tp_step5.Controls.Add(Me.Button3)
        Me.tp_step5.Controls.Add(Me.TextBox1)
        Me.tp_step5.Controls.Add(Me.Label36)
        Me.tp_step5.Controls.Add(Me.Label35)
        Me.tp_step5.Controls.Add(Me.Label34)
        Me.tp_step5.Controls.Add(Me.PictureBox10)
        Me.tp_step5.Controls.Add(Me.PictureBox9)
        Me.tp_step5.Controls.Add(Me.PictureBox8)
        Me.tp_step5.Controls.Add(Me.Label26)
        Me.tp_step5.Controls.Add(Me.Button11)
        Me.tp_step5.Controls.Add(Me.Button12)
        Me.tp_step5.Controls.Add(Me.Label31)
        Me.tp_step5.Controls.Add(Me.Label32)
        Me.tp_step5.Controls.Add(Me.Label33)
        Me.tp_step5.Controls.Add(Me.PictureBox7)
        Me.tp_step5.Controls.Add(Me.PB4)
        Me.tp_step5.Location = New System.Drawing.Point(4, 14)
        Me.tp_step5.Name = "tp_step5"
        Me.tp_step5.Size = New System.Drawing.Size(796, 520)
        Me.tp_step5.TabIndex = 4
        Me.tp_step5.Text = "Step 5"
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(120, 48)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox14.TabIndex = 66
        Me.PictureBox14.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4.Location = New System.Drawing.Point(176, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(544, 40)
        Me.Label4.TabIndex = 68
        Me.Label4.Text = "If your network is using Active Directory, then you can easily deploy the client " & _
            "accross your network.  From the Admin Console, right click on a ""Blue"" machine an" & _
            "d you will see the menu option to install."
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label8.Location = New System.Drawing.Point(176, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(320, 24)
        Me.Label8.TabIndex = 67
        Me.Label8.Text = "1. Deploy Client over the Network"
        '
        'LinkLabel10
        '
        Me.LinkLabel10.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel10.LinkColor = System.Drawing.SystemColors.ControlText
        Me.LinkLabel10.Location = New System.Drawing.Point(176, 224)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(464, 16)
        Me.LinkLabel10.TabIndex = 44
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Use group policies to assign or publish software to users or computers in a domain"
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(400, 296)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(144, 24)
        Me.Button3.TabIndex = 47
        Me.Button3.Text = "Copy Link to ClipBoard"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(176, 296)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(224, 23)
        Me.TextBox1.TabIndex = 46
        Me.TextBox1.Text = "http://www.vendor.example/install/"
        '
        'Label36
        '
        Me.Label36.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label36.Location = New System.Drawing.Point(176, 264)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(552, 32)
        Me.Label36.TabIndex = 45
        Me.Label36.Text = "To install the TELBELOR Corporate Client on machines, simply use the link provided bel" & _
            "ow to start the installation.  At one point you will be prompted to allow active" & _
            "X to run.  You must click ""Yes"" to continue."
        '
        'Label35
        '
        Me.Label35.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label35.Location = New System.Drawing.Point(176, 200)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(552, 32)
        Me.Label35.TabIndex = 43
        Me.Label35.Text = "This MSI package can be located on the CD.  Simply add this MSI package to your a" & _
            "ctive directory policy.  For more information on apply this to your network with" & _
            " active directory, please click the link below."
        '
        'Label34
        '
        Me.Label34.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label34.Location = New System.Drawing.Point(176, 128)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(552, 40)
        Me.Label34.TabIndex = 42
        Me.Label34.Text = "To use the CD installation wizard, simply insert the CD into the target machine a" & _
            "nd choose to install the TELBELOR Corporate Client.  Once installed, if the server is " & _
            "running and managing that network, the server will crawl your network and discov" & _
            "er the client and start managing the pc."
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.SystemColors.Desktop
        Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(120, 256)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(56, 56)
        Me.PictureBox10.TabIndex = 38
        Me.PictureBox10.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.SystemColors.Desktop
        Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(120, 184)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(56, 56)
        Me.PictureBox9.TabIndex = 37
        Me.PictureBox9.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.SystemColors.Desktop
        Me.PictureBox8.BackgroundImage = CType(resources.GetObject("PictureBox8.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(120, 112)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox8.TabIndex = 36
        Me.PictureBox8.TabStop = False
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(136, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(504, 26)
        Me.Label26.TabIndex = 34
        Me.Label26.Text = "Deploying TELBELOR Client on your Network Computers"
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.SystemColors.GrayText
        Me.Button11.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(16, 317)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(88, 40)
        Me.Button11.TabIndex = 30
        Me.Button11.Text = "Back"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button12
        '
        Me.Button12.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.Button12.BackColor = System.Drawing.SystemColors.GrayText
        Me.Button12.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button12.Location = New System.Drawing.Point(656, 317)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(80, 40)
        Me.Button12.TabIndex = 29
        Me.Button12.Text = "Next"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label31.Location = New System.Drawing.Point(176, 112)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(320, 24)
        Me.Label31.TabIndex = 39
        Me.Label31.Text = "2. Setup Wizard Installer from the CD"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label32.Location = New System.Drawing.Point(176, 184)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(320, 24)
        Me.Label32.TabIndex = 40
        Me.Label32.Text = "3. Silent MSI Package"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label33.Location = New System.Drawing.Point(176, 248)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(320, 24)
        Me.Label33.TabIndex = 41
        Me.Label33.Text = "4.ActiveX Web Installation"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(136, 104)
        Me.PictureBox7.TabIndex = 33
        Me.PictureBox7.TabStop = False
        '
        'PB4
        '
        Me.PB4.BackgroundImage = CType(resources.GetObject("PB4.BackgroundImage"), System.Drawing.Image)
        Me.PB4.Image = CType(resources.GetObject("PB4.Image"), System.Drawing.Image)
        Me.PB4.Location = New System.Drawing.Point(8, 0)
        Me.PB4.Name = "PB4"
        Me.PB4.Size = New System.Drawing.Size(744, 416)
        Me.PB4.TabIndex = 48
        Me.PB4.TabStop = False
        '
        'tp_step3
        '
        Me.tp_step3.BackColor = System.Drawing.SystemColors.Desktop
        Me.tp_step3.Controls.Add(Me.Label27)
        Me.tp_step3.Controls.Add(Me.Button8)
        Me.tp_step3.Controls.Add(Me.Button6)
        Me.tp_step3.Controls.Add(Me.Button7)
        Me.tp_step3.Controls.Add(Me.Users)
        Me.tp_step3.Controls.Add(Me.Label19)
        Me.tp_step3.Controls.Add(Me.PictureBox4)
        Me.tp_step3.Controls.Add(Me.Button4)
        Me.tp_step3.Controls.Add(Me.Button5)
        Me.tp_step3.Controls.Add(Me.Label20)
        Me.tp_step3.Controls.Add(Me.PB3)
        Me.tp_step3.Location = New System.Drawing.Point(4, 14)
        Me.tp_step3.Name = "tp_step3"
        Me.tp_step3.Size = New System.Drawing.Size(796, 520)
        Me.tp_step3.TabIndex = 2
        Me.tp_step3.Text = "Step 3"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Silver
        Me.Label27.Location = New System.Drawing.Point(136, 40)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(512, 72)
        Me.Label27.TabIndex = 39
        Me.Label27.Text = "TELBELOR Corporate has users account so that you can allow others to use the administr" & _
            "ation console to help manage your network.  This allows you to give access to ot" & _
            "hers without giving out your password or the password of others.  "
        '
        'Button8
        '
        Me.Button8.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.Button8.BackColor = System.Drawing.Color.Gray
        Me.Button8.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(16, 176)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(224, 40)
        Me.Button8.TabIndex = 37
        Me.Button8.Text = " Default Admin Password"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button6
        '
        Me.Button6.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.Button6.BackColor = System.Drawing.Color.Gray
        Me.Button6.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(16, 256)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(224, 40)
        Me.Button6.TabIndex = 36
        Me.Button6.Text = "Remove a User"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button7
        '
        Me.Button7.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.Button7.BackColor = System.Drawing.Color.Gray
        Me.Button7.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(16, 216)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(224, 40)
        Me.Button7.TabIndex = 35
        Me.Button7.Text = "Add a New user"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Users
        '
        Me.Users.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.Users.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Users.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.Users.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Users.FullRowSelect = True
        Me.Users.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.Users.Location = New System.Drawing.Point(248, 176)
        Me.Users.Name = "Users"
        Me.Users.Size = New System.Drawing.Size(480, 120)
        Me.Users.TabIndex = 27
        Me.Users.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Username"
        Me.ColumnHeader4.Width = 210
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "First Name"
        Me.ColumnHeader5.Width = 123
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Last Name"
        Me.ColumnHeader6.Width = 141
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(136, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(160, 24)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "User Accounts"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(136, 112)
        Me.PictureBox4.TabIndex = 25
        Me.PictureBox4.TabStop = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.GrayText
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(16, 317)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(88, 40)
        Me.Button4.TabIndex = 22
        Me.Button4.Text = "Back"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button5
        '
        Me.Button5.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.Button5.BackColor = System.Drawing.SystemColors.GrayText
        Me.Button5.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.Location = New System.Drawing.Point(656, 317)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(80, 40)
        Me.Button5.TabIndex = 21
        Me.Button5.Text = "Next"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(248, 152)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(160, 40)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Users"
        '
        'PB3
        '
        Me.PB3.BackgroundImage = CType(resources.GetObject("PB3.BackgroundImage"), System.Drawing.Image)
        Me.PB3.Image = CType(resources.GetObject("PB3.Image"), System.Drawing.Image)
        Me.PB3.Location = New System.Drawing.Point(8, 0)
        Me.PB3.Name = "PB3"
        Me.PB3.Size = New System.Drawing.Size(744, 416)
        Me.PB3.TabIndex = 40
        Me.PB3.TabStop = False
        '
        'tp_step2
        '
        Me.tp_step2.BackColor = System.Drawing.SystemColors.Desktop
        Me.tp_step2.Controls.Add(Me.Label16)
        Me.tp_step2.Controls.Add(Me.Label15)
        Me.tp_step2.Controls.Add(Me.LinkLabel4)
        Me.tp_step2.Controls.Add(Me.LinkLabel5)
        Me.tp_step2.Controls.Add(Me.LinkLabel6)
        Me.tp_step2.Controls.Add(Me.RemoveNetwork)
        Me.tp_step2.Controls.Add(Me.AddNetwork)
        Me.tp_step2.Controls.Add(Me.SetupNetwork)
        Me.tp_step2.Controls.Add(Me.AllNetworks)
        Me.tp_step2.Controls.Add(Me.Label12)
        Me.tp_step2.Controls.Add(Me.PictureBox3)
        Me.tp_step2.Controls.Add(Me.btn_back2)
        Me.tp_step2.Controls.Add(Me.btn_next2)
        Me.tp_step2.Controls.Add(Me.Label14)
        Me.tp_step2.Controls.Add(Me.PB2)
        Me.tp_step2.Location = New System.Drawing.Point(4, 14)
        Me.tp_step2.Name = "tp_step2"
        Me.tp_step2.Size = New System.Drawing.Size(796, 520)
        Me.tp_step2.TabIndex = 1
        Me.tp_step2.Text = "Step2"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Silver
        Me.Label16.Location = New System.Drawing.Point(136, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(288, 88)
        Me.Label16.TabIndex = 38
        Me.Label16.Text = " In order to manage the computers on your network, you must tell the server where " & _
            "they exist.  The only information required here is at least one IP Address range." & _
            "  If you do not know what your IP Address is, then choose the ""Setup My Network f" & _
            "or Me"" button and we will setup your network for you!"
        '
        'Label15
        '
        Me.Label15.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.Control
        Me.Label15.Location = New System.Drawing.Point(456, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(264, 16)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "Network Tips/How To's"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.LinkLabel4.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.ForeColor = System.Drawing.SystemColors.Control
        Me.LinkLabel4.Image = CType(resources.GetObject("LinkLabel4.Image"), System.Drawing.Image)
        Me.LinkLabel4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel4.LinkColor = System.Drawing.SystemColors.Control
        Me.LinkLabel4.Location = New System.Drawing.Point(464, 112)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(272, 16)
        Me.LinkLabel4.TabIndex = 36
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "What are starting and ending IP Ranges"
        Me.LinkLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkLabel5
        '
        Me.LinkLabel5.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.LinkLabel5.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel5.ForeColor = System.Drawing.SystemColors.Control
        Me.LinkLabel5.Image = CType(resources.GetObject("LinkLabel5.Image"), System.Drawing.Image)
        Me.LinkLabel5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel5.LinkColor = System.Drawing.SystemColors.Control
        Me.LinkLabel5.Location = New System.Drawing.Point(464, 80)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(256, 16)
        Me.LinkLabel5.TabIndex = 35
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "I do not know what my networks are"
        Me.LinkLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkLabel6
        '
        Me.LinkLabel6.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.LinkLabel6.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel6.ForeColor = System.Drawing.SystemColors.Control
        Me.LinkLabel6.Image = CType(resources.GetObject("LinkLabel6.Image"), System.Drawing.Image)
        Me.LinkLabel6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel6.LinkColor = System.Drawing.SystemColors.Control
        Me.LinkLabel6.Location = New System.Drawing.Point(464, 48)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(232, 16)
        Me.LinkLabel6.TabIndex = 34
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "Why do I have to enter networks"
        Me.LinkLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RemoveNetwork
        '
        Me.RemoveNetwork.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.RemoveNetwork.BackColor = System.Drawing.Color.Gray
        Me.RemoveNetwork.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.RemoveNetwork.Image = CType(resources.GetObject("RemoveNetwork.Image"), System.Drawing.Image)
        Me.RemoveNetwork.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RemoveNetwork.Location = New System.Drawing.Point(512, 256)
        Me.RemoveNetwork.Name = "RemoveNetwork"
        Me.RemoveNetwork.Size = New System.Drawing.Size(216, 40)
        Me.RemoveNetwork.TabIndex = 33
        Me.RemoveNetwork.Text = "Remove a Network"
        Me.RemoveNetwork.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AddNetwork
        '
        Me.AddNetwork.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.AddNetwork.BackColor = System.Drawing.Color.Gray
        Me.AddNetwork.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.AddNetwork.Image = CType(resources.GetObject("AddNetwork.Image"), System.Drawing.Image)
        Me.AddNetwork.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddNetwork.Location = New System.Drawing.Point(512, 216)
        Me.AddNetwork.Name = "AddNetwork"
        Me.AddNetwork.Size = New System.Drawing.Size(216, 40)
        Me.AddNetwork.TabIndex = 32
        Me.AddNetwork.Text = "Add a Network Manually"
        Me.AddNetwork.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SetupNetwork
        '
        Me.SetupNetwork.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.SetupNetwork.BackColor = System.Drawing.Color.Gray
        Me.SetupNetwork.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.SetupNetwork.Image = CType(resources.GetObject("SetupNetwork.Image"), System.Drawing.Image)
        Me.SetupNetwork.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SetupNetwork.Location = New System.Drawing.Point(512, 176)
        Me.SetupNetwork.Name = "SetupNetwork"
        Me.SetupNetwork.Size = New System.Drawing.Size(216, 40)
        Me.SetupNetwork.TabIndex = 29
        Me.SetupNetwork.Text = "Setup My Network For Me"
        Me.SetupNetwork.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AllNetworks
        '
        Me.AllNetworks.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.AllNetworks.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.AllNetworks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.AllNetworks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllNetworks.FullRowSelect = True
        Me.AllNetworks.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.AllNetworks.Location = New System.Drawing.Point(16, 176)
        Me.AllNetworks.Name = "AllNetworks"
        Me.AllNetworks.Size = New System.Drawing.Size(488, 120)
        Me.AllNetworks.TabIndex = 25
        Me.AllNetworks.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Network Name"
        Me.ColumnHeader1.Width = 215
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "IP Start Range"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "IP End Range"
        Me.ColumnHeader3.Width = 149
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(136, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 32)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Network Setup"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(144, 104)
        Me.PictureBox3.TabIndex = 21
        Me.PictureBox3.TabStop = False
        '
        'btn_back2
        '
        Me.btn_back2.BackColor = System.Drawing.SystemColors.GrayText
        Me.btn_back2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn_back2.Image = CType(resources.GetObject("btn_back2.Image"), System.Drawing.Image)
        Me.btn_back2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_back2.Location = New System.Drawing.Point(16, 317)
        Me.btn_back2.Name = "btn_back2"
        Me.btn_back2.Size = New System.Drawing.Size(88, 40)
        Me.btn_back2.TabIndex = 15
        Me.btn_back2.Text = "Back"
        Me.btn_back2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_next2
        '
        Me.btn_next2.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.btn_next2.BackColor = System.Drawing.SystemColors.GrayText
        Me.btn_next2.Enabled = False
        Me.btn_next2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn_next2.Image = CType(resources.GetObject("btn_next2.Image"), System.Drawing.Image)
        Me.btn_next2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_next2.Location = New System.Drawing.Point(656, 317)
        Me.btn_next2.Name = "btn_next2"
        Me.btn_next2.Size = New System.Drawing.Size(80, 40)
        Me.btn_next2.TabIndex = 14
        Me.btn_next2.Text = "Next"
        Me.btn_next2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(24, 152)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(160, 40)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "My Networks"
        '
        'PB2
        '
        Me.PB2.BackgroundImage = CType(resources.GetObject("PB2.BackgroundImage"), System.Drawing.Image)
        Me.PB2.Image = CType(resources.GetObject("PB2.Image"), System.Drawing.Image)
        Me.PB2.Location = New System.Drawing.Point(8, 0)
        Me.PB2.Name = "PB2"
        Me.PB2.Size = New System.Drawing.Size(744, 416)
        Me.PB2.TabIndex = 39
        Me.PB2.TabStop = False
        '
        'tp_reg
        '
        Me.tp_reg.Controls.Add(Me.Button16)
        Me.tp_reg.Controls.Add(Me.FUsername)
        Me.tp_reg.Controls.Add(Me.FProdKey)
        Me.tp_reg.Controls.Add(Me.reg3)
        Me.tp_reg.Controls.Add(Me.reg2)
        Me.tp_reg.Controls.Add(Me.ATUsername)
        Me.tp_reg.Controls.Add(Me.reg4)
        Me.tp_reg.Controls.Add(Me.ATProdKey)
        Me.tp_reg.Controls.Add(Me.Button13)
        Me.tp_reg.Controls.Add(Me.Button14)
        Me.tp_reg.Controls.Add(Me.reg1)
        Me.tp_reg.Controls.Add(Me.PB14)
        Me.tp_reg.Location = New System.Drawing.Point(4, 14)
        Me.tp_reg.Name = "tp_reg"
        Me.tp_reg.Size = New System.Drawing.Size(796, 520)
        Me.tp_reg.TabIndex = 6
        Me.tp_reg.Text = "reg"
        '
        'Button16
        '
        Me.Button16.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.Button16.BackColor = System.Drawing.SystemColors.GrayText
        Me.Button16.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button16.Image = CType(resources.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button16.Location = New System.Drawing.Point(560, 317)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(88, 40)
        Me.Button16.TabIndex = 95
        Me.Button16.Text = "Skip"
        Me.Button16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FUsername
        '
        Me.FUsername.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.FUsername.Image = CType(resources.GetObject("FUsername.Image"), System.Drawing.Image)
        Me.FUsername.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FUsername.Location = New System.Drawing.Point(16, 272)
        Me.FUsername.Name = "FUsername"
        Me.FUsername.Size = New System.Drawing.Size(208, 32)
        Me.FUsername.TabIndex = 93
        Me.FUsername.Text = "Lost your Username?"
        '
        'FProdKey
        '
        Me.FProdKey.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.FProdKey.Image = CType(resources.GetObject("FProdKey.Image"), System.Drawing.Image)
        Me.FProdKey.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FProdKey.Location = New System.Drawing.Point(16, 200)
        Me.FProdKey.Name = "FProdKey"
        Me.FProdKey.Size = New System.Drawing.Size(208, 32)
        Me.FProdKey.TabIndex = 92
        Me.FProdKey.Text = "Get my Product Key!"
        '
        'reg3
        '
        Me.reg3.BackColor = System.Drawing.Color.Transparent
        Me.reg3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg3.ForeColor = System.Drawing.Color.Black
        Me.reg3.Location = New System.Drawing.Point(16, 88)
        Me.reg3.Name = "reg3"
        Me.reg3.Size = New System.Drawing.Size(416, 16)
        Me.reg3.TabIndex = 91
        Me.reg3.Text = "This username is the one you use to log into www.vendor.example"
        '
        'reg2
        '
        Me.reg2.BackColor = System.Drawing.Color.Transparent
        Me.reg2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.reg2.Location = New System.Drawing.Point(16, 48)
        Me.reg2.Name = "reg2"
        Me.reg2.Size = New System.Drawing.Size(280, 16)
        Me.reg2.TabIndex = 90
        Me.reg2.Text = "Enter your TELBELOR Corporate Username"
        '
        'ATUsername
        '
        Me.ATUsername.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ATUsername.Location = New System.Drawing.Point(16, 64)
        Me.ATUsername.Name = "ATUsername"
        Me.ATUsername.Size = New System.Drawing.Size(304, 23)
        Me.ATUsername.TabIndex = 89
        Me.ATUsername.Text = ""
        '
        'reg4
        '
        Me.reg4.BackColor = System.Drawing.Color.Transparent
        Me.reg4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg4.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.reg4.Location = New System.Drawing.Point(16, 128)
        Me.reg4.Name = "reg4"
        Me.reg4.Size = New System.Drawing.Size(336, 16)
        Me.reg4.TabIndex = 88
        Me.reg4.Text = "Enter your Product Code Below!"
        '
        'ATProdKey
        '
        Me.ATProdKey.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ATProdKey.Location = New System.Drawing.Point(16, 144)
        Me.ATProdKey.Name = "ATProdKey"
        Me.ATProdKey.Size = New System.Drawing.Size(432, 23)
        Me.ATProdKey.TabIndex = 87
        Me.ATProdKey.Text = ""
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.SystemColors.GrayText
        Me.Button13.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button13.Location = New System.Drawing.Point(16, 317)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(88, 40)
        Me.Button13.TabIndex = 31
        Me.Button13.Text = "Back"
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button14
        '
        Me.Button14.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.Button14.BackColor = System.Drawing.SystemColors.GrayText
        Me.Button14.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button14.Location = New System.Drawing.Point(656, 317)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(80, 40)
        Me.Button14.TabIndex = 30
        Me.Button14.Text = "Next"
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'reg1
        '
        Me.reg1.BackColor = System.Drawing.Color.Transparent
        Me.reg1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg1.ForeColor = System.Drawing.Color.White
        Me.reg1.Location = New System.Drawing.Point(16, 8)
        Me.reg1.Name = "reg1"
        Me.reg1.Size = New System.Drawing.Size(472, 32)
        Me.reg1.TabIndex = 29
        Me.reg1.Text = "Enter your Activation Username and Key"
        '
        'PB14
        '
        Me.PB14.BackgroundImage = CType(resources.GetObject("PB14.BackgroundImage"), System.Drawing.Image)
        Me.PB14.Image = CType(resources.GetObject("PB14.Image"), System.Drawing.Image)
        Me.PB14.Location = New System.Drawing.Point(0, 0)
        Me.PB14.Name = "PB14"
        Me.PB14.Size = New System.Drawing.Size(744, 416)
        Me.PB14.TabIndex = 28
        Me.PB14.TabStop = False
        '
        'lbl_step
        '
        Me.lbl_step.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.lbl_step.BackColor = System.Drawing.Color.Transparent
        Me.lbl_step.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_step.Location = New System.Drawing.Point(616, 0)
        Me.lbl_step.Name = "lbl_step"
        Me.lbl_step.Size = New System.Drawing.Size(128, 40)
        Me.lbl_step.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(288, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(448, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SvrStatus
        '
        Me.SvrStatus.Enabled = True
        Me.SvrStatus.Interval = 2000
        '
        'IL
        '
        Me.IL.ImageSize = New System.Drawing.Size(48, 48)
        Me.IL.ImageStream = CType(resources.GetObject("IL.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IL.TransparentColor = System.Drawing.Color.Transparent
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScale = False
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(742, 421)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_step)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(750, 448)
        Me.MinimumSize = New System.Drawing.Size(750, 448)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELBELOR Corporate Configuration Wizard"
        Me.TabControl1.ResumeLayout(False)
        Me.tp_step1.ResumeLayout(False)
        Me.tp_step4.ResumeLayout(False)
        Me.tp_step6.ResumeLayout(False)
        Me.tp_step5.ResumeLayout(False)
        Me.tp_step3.ResumeLayout(False)
        Me.tp_step2.ResumeLayout(False)
        Me.tp_reg.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
