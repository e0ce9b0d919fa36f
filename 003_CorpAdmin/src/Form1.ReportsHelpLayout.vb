Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.Label20.Text = "Network Reporting"
        Me.PictureBox33.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.PictureBox33.Image = CType(resources.GetObject("PictureBox33.Image"), System.Drawing.Image)
        Me.PictureBox33.Location = New System.Drawing.Point(16, 16)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox33.TabIndex = 42
        Me.PictureBox33.TabStop = False
        Me.D3.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.D3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D3.ForeColor = System.Drawing.Color.DimGray
        Me.D3.Location = New System.Drawing.Point(480, 56)
        Me.D3.Name = "D3"
        Me.D3.Size = New System.Drawing.Size(216, 24)
        Me.D3.TabIndex = 41
        Me.D3.Text = "Discovered on my Network After:"
        Me.D2.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.D2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D2.ForeColor = System.Drawing.Color.DimGray
        Me.D2.Location = New System.Drawing.Point(480, 32)
        Me.D2.Name = "D2"
        Me.D2.Size = New System.Drawing.Size(232, 24)
        Me.D2.TabIndex = 40
        Me.D2.Text = "Discovered on my Network Before:"
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.Label31.Font = New System.Drawing.Font("Verdana", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label31.Location = New System.Drawing.Point(32, 136)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(304, 16)
        Me.Label31.TabIndex = 27
        Me.Label31.Text = "Choose Results to Display"
        Me.C6.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.C6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C6.Location = New System.Drawing.Point(528, 136)
        Me.C6.Name = "C6"
        Me.C6.Size = New System.Drawing.Size(168, 16)
        Me.C6.TabIndex = 25
        Me.C6.Text = "Last Time on Network"
        Me.C5.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.C5.Checked = True
        Me.C5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.C5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C5.Location = New System.Drawing.Point(384, 136)
        Me.C5.Name = "C5"
        Me.C5.Size = New System.Drawing.Size(136, 16)
        Me.C5.TabIndex = 24
        Me.C5.Text = "Date Discovered"
        Me.C3.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.C3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C3.Location = New System.Drawing.Point(240, 160)
        Me.C3.Name = "C3"
        Me.C3.Size = New System.Drawing.Size(128, 16)
        Me.C3.TabIndex = 21
        Me.C3.Text = "MAC Address"
        Me.C2.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.C2.Checked = True
        Me.C2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.C2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C2.Location = New System.Drawing.Point(144, 160)
        Me.C2.Name = "C2"
        Me.C2.Size = New System.Drawing.Size(128, 16)
        Me.C2.TabIndex = 20
        Me.C2.Text = "IP Address"
        Me.C1.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.C1.Checked = True
        Me.C1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.C1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1.Location = New System.Drawing.Point(24, 160)
        Me.C1.Name = "C1"
        Me.C1.Size = New System.Drawing.Size(128, 16)
        Me.C1.TabIndex = 19
        Me.C1.Text = "Computer Name"
        Me.AllReports.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AllReports.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllReports.FullRowSelect = True
        Me.AllReports.Location = New System.Drawing.Point(16, 184)
        Me.AllReports.Name = "AllReports"
        Me.AllReports.Size = New System.Drawing.Size(861, 318)
        Me.AllReports.SmallImageList = Me.IconsLib1
        Me.AllReports.TabIndex = 0
        Me.AllReports.View = System.Windows.Forms.View.Details
        Me.PictureBox32.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox32.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.PictureBox32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox32.Location = New System.Drawing.Point(8, 128)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(877, 398)
        Me.PictureBox32.TabIndex = 26
        Me.PictureBox32.TabStop = False
        Me.PictureBox31.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox31.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.PictureBox31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox31.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(893, 534)
        Me.PictureBox31.TabIndex = 18
        Me.PictureBox31.TabStop = False
        Me.t8.Controls.Add(Me.TabControl2)
        Me.t8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t8.ImageIndex = 7
        Me.t8.Location = New System.Drawing.Point(4, 24)
        Me.t8.Name = "t8"
        Me.t8.Size = New System.Drawing.Size(893, 540)
        Me.t8.TabIndex = 7
        Me.t8.Text = "Help  "
        Me.TabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl2.Controls.Add(Me.help_pg)
        Me.TabControl2.Controls.Add(Me.search_help_pg)
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.ImageList = Me.HelpLib
        Me.TabControl2.Location = New System.Drawing.Point(8, 8)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(885, 526)
        Me.TabControl2.TabIndex = 1
        Me.help_pg.Controls.Add(Me.ViewHelp)
        Me.help_pg.Controls.Add(Me.PictureBox22)
        Me.help_pg.Controls.Add(Me.Label23)
        Me.help_pg.Controls.Add(Me.HelpTopic)
        Me.help_pg.Controls.Add(Me.HelpView)
        Me.help_pg.Controls.Add(Me.PictureBox21)
        Me.help_pg.ImageIndex = 2
        Me.help_pg.Location = New System.Drawing.Point(4, 26)
        Me.help_pg.Name = "help_pg"
        Me.help_pg.Size = New System.Drawing.Size(877, 496)
        Me.help_pg.TabIndex = 0
        Me.help_pg.Text = "Help Index"
        Me.ViewHelp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ViewHelp.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.ViewHelp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ViewHelp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewHelp.Location = New System.Drawing.Point(336, 80)
        Me.ViewHelp.Name = "ViewHelp"
        Me.ViewHelp.Size = New System.Drawing.Size(533, 406)
        Me.ViewHelp.TabIndex = 29
        Me.ViewHelp.Text = ""
        Me.PictureBox22.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        Me.PictureBox22.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(56, 48)
        Me.PictureBox22.TabIndex = 28
        Me.PictureBox22.TabStop = False
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label23.Location = New System.Drawing.Point(72, 32)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(232, 16)
        Me.Label23.TabIndex = 27
        Me.Label23.Text = "Help Index"
        Me.HelpTopic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpTopic.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.HelpTopic.Font = New System.Drawing.Font("Verdana", 11.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpTopic.Location = New System.Drawing.Point(344, 32)
        Me.HelpTopic.Name = "HelpTopic"
        Me.HelpTopic.Size = New System.Drawing.Size(501, 23)
        Me.HelpTopic.TabIndex = 2
        Me.HelpView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HelpView.BackColor = System.Drawing.Color.White
        Me.HelpView.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpView.ImageList = Me.HelpLib
        Me.HelpView.Location = New System.Drawing.Point(8, 56)
        Me.HelpView.Name = "HelpView"
        Me.HelpView.Size = New System.Drawing.Size(312, 430)
        Me.HelpView.TabIndex = 0
        Me.HelpLib.ImageSize = New System.Drawing.Size(16, 16)
        Me.HelpLib.ImageStream = CType(resources.GetObject("HelpLib.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.HelpLib.TransparentColor = System.Drawing.Color.Transparent
        Me.PictureBox21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox21.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.PictureBox21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox21.Location = New System.Drawing.Point(0, 1)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(877, 493)
        Me.PictureBox21.TabIndex = 26
        Me.PictureBox21.TabStop = False
        Me.search_help_pg.Controls.Add(Me.tb_search_result)
        Me.search_help_pg.Controls.Add(Me.Label22)
        Me.search_help_pg.Controls.Add(Me.PictureBox19)
        Me.search_help_pg.Controls.Add(Me.lbl_search_title)
        Me.search_help_pg.Controls.Add(Me.SearchView)
        Me.search_help_pg.Controls.Add(Me.btn_reset)
        Me.search_help_pg.Controls.Add(Me.btn_search)
        Me.search_help_pg.Controls.Add(Me.tb_search_help)
        Me.search_help_pg.Controls.Add(Me.PictureBox20)
        Me.search_help_pg.ImageIndex = 3
        Me.search_help_pg.Location = New System.Drawing.Point(4, 26)
        Me.search_help_pg.Name = "search_help_pg"
        Me.search_help_pg.Size = New System.Drawing.Size(877, 496)
        Me.search_help_pg.TabIndex = 3
        Me.search_help_pg.Text = "Search Help"
        Me.search_help_pg.Visible = False
        Me.tb_search_result.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_search_result.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.tb_search_result.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_search_result.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_search_result.Location = New System.Drawing.Point(336, 88)
        Me.tb_search_result.Name = "tb_search_result"
        Me.tb_search_result.Size = New System.Drawing.Size(533, 398)
        Me.tb_search_result.TabIndex = 30
        Me.tb_search_result.Text = ""
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label22.Location = New System.Drawing.Point(72, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(304, 16)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "Search Help"
        Me.PictureBox19.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(56, 48)
        Me.PictureBox19.TabIndex = 8
        Me.PictureBox19.TabStop = False
        Me.lbl_search_title.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_search_title.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.lbl_search_title.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_search_title.Location = New System.Drawing.Point(352, 56)
        Me.lbl_search_title.Name = "lbl_search_title"
        Me.lbl_search_title.Size = New System.Drawing.Size(477, 24)
        Me.lbl_search_title.TabIndex = 7
        Me.SearchView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SearchView.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchView.ImageList = Me.HelpLib
        Me.SearchView.Location = New System.Drawing.Point(8, 56)
        Me.SearchView.Name = "SearchView"
        Me.SearchView.Size = New System.Drawing.Size(312, 430)
        Me.SearchView.TabIndex = 6
        Me.btn_reset.Location = New System.Drawing.Point(272, 24)
        Me.btn_reset.Name = "btn_reset"
        Me.btn_reset.Size = New System.Drawing.Size(48, 23)
        Me.btn_reset.TabIndex = 3
        Me.btn_reset.Text = "Reset"
        Me.btn_search.Location = New System.Drawing.Point(216, 24)
        Me.btn_search.Name = "btn_search"
        Me.btn_search.Size = New System.Drawing.Size(56, 23)
        Me.btn_search.TabIndex = 2
        Me.btn_search.Text = "Search"
        Me.tb_search_help.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_search_help.Location = New System.Drawing.Point(64, 24)
        Me.tb_search_help.Name = "tb_search_help"
        Me.tb_search_help.Size = New System.Drawing.Size(152, 21)
        Me.tb_search_help.TabIndex = 1
        Me.tb_search_help.Text = ""
        Me.PictureBox20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox20.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.PictureBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox20.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(877, 493)
        Me.PictureBox20.TabIndex = 25
        Me.PictureBox20.TabStop = False
        Me.TabPage1.Controls.Add(Me.Label58)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.AC_Username)
        Me.TabPage1.Controls.Add(Me.AC_Login)
        Me.TabPage1.Controls.Add(Me.AC_ADDLic)
        Me.TabPage1.Controls.Add(Me.AC_GetKey)
        Me.TabPage1.Controls.Add(Me.PictureBox44)
        Me.TabPage1.Controls.Add(Me.Label74)
        Me.TabPage1.Controls.Add(Me.SetLic)
        Me.TabPage1.Controls.Add(Me.Lic)
        Me.TabPage1.Controls.Add(Me.Label72)
        Me.TabPage1.Controls.Add(Me.Label73)
        Me.TabPage1.Controls.Add(Me.PictureBox43)
        Me.TabPage1.Controls.Add(Me.D_DateE)
        Me.TabPage1.Controls.Add(Me.Label70)
        Me.TabPage1.Controls.Add(Me.D_DateS)
        Me.TabPage1.Controls.Add(Me.Label59)
        Me.TabPage1.Controls.Add(Me.Label60)
        Me.TabPage1.Controls.Add(Me.Label63)
        Me.TabPage1.Controls.Add(Me.Label64)
        Me.TabPage1.Controls.Add(Me.Label66)
        Me.TabPage1.Controls.Add(Me.D_LCnt)
        Me.TabPage1.Controls.Add(Me.D_Username)
        Me.TabPage1.Controls.Add(Me.PictureBox42)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.PictureBox37)
        Me.TabPage1.Controls.Add(Me.PictureBox36)
        Me.TabPage1.ImageIndex = 4
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(877, 496)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "Manage Product License"
        Me.Label58.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.Label58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label58.Location = New System.Drawing.Point(392, 299)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(416, 16)
        Me.Label58.TabIndex = 75
        Me.Label58.Text = "This username is the one you use to log into www.fabrikam.example"
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.Label21.Location = New System.Drawing.Point(72, 280)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(280, 16)
        Me.Label21.TabIndex = 74
        Me.Label21.Text = "Enter your Fabrikam Corporate Username"
        Me.AC_Username.Location = New System.Drawing.Point(72, 296)
        Me.AC_Username.Name = "AC_Username"
        Me.AC_Username.Size = New System.Drawing.Size(304, 21)
        Me.AC_Username.TabIndex = 73
        Me.AC_Username.Text = ""
        Me.AC_Login.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.AC_Login.Image = CType(resources.GetObject("AC_Login.Image"), System.Drawing.Image)
        Me.AC_Login.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AC_Login.Location = New System.Drawing.Point(608, 400)
        Me.AC_Login.Name = "AC_Login"
        Me.AC_Login.Size = New System.Drawing.Size(208, 32)
        Me.AC_Login.TabIndex = 72
        Me.AC_Login.Text = "Lost your Username?"
        Me.AC_ADDLic.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.AC_ADDLic.Image = CType(resources.GetObject("AC_ADDLic.Image"), System.Drawing.Image)
        Me.AC_ADDLic.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AC_ADDLic.Location = New System.Drawing.Point(304, 400)
        Me.AC_ADDLic.Name = "AC_ADDLic"
        Me.AC_ADDLic.Size = New System.Drawing.Size(304, 32)
        Me.AC_ADDLic.TabIndex = 71
        Me.AC_ADDLic.Text = "Purchase Additional Client Licenses"
        Me.AC_GetKey.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.AC_GetKey.Image = CType(resources.GetObject("AC_GetKey.Image"), System.Drawing.Image)
        Me.AC_GetKey.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AC_GetKey.Location = New System.Drawing.Point(96, 400)
        Me.AC_GetKey.Name = "AC_GetKey"
        Me.AC_GetKey.Size = New System.Drawing.Size(208, 32)
        Me.AC_GetKey.TabIndex = 70
        Me.AC_GetKey.Text = "Get my Product Key!"
        Me.PictureBox44.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox44.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.PictureBox44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox44.Location = New System.Drawing.Point(64, 384)
        Me.PictureBox44.Name = "PictureBox44"
        Me.PictureBox44.Size = New System.Drawing.Size(797, 64)
        Me.PictureBox44.TabIndex = 68
        Me.PictureBox44.TabStop = False
        Me.Label74.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.Label74.Location = New System.Drawing.Point(72, 320)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(336, 16)
        Me.Label74.TabIndex = 67
        Me.Label74.Text = "Enter your Product Code Below!"
        Me.SetLic.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.SetLic.Location = New System.Drawing.Point(680, 336)
        Me.SetLic.Name = "SetLic"
        Me.SetLic.Size = New System.Drawing.Size(168, 24)
        Me.SetLic.TabIndex = 66
        Me.SetLic.Text = "Apply This License"
        Me.Lic.Location = New System.Drawing.Point(72, 336)
        Me.Lic.Name = "Lic"
        Me.Lic.Size = New System.Drawing.Size(608, 21)
        Me.Lic.TabIndex = 65
        Me.Lic.Text = ""
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.Label72.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label72.Location = New System.Drawing.Point(72, 192)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(392, 56)
        Me.Label72.TabIndex = 64
        Me.Label72.Text = "To update or add new licensing, simply copy and paste the product key provided to " & _
        "you.  If you do not know your key, simply click ""Get my Product Key"" below and " & _
        "user your username and password to log into your online account."
        Me.Label73.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.Label73.Location = New System.Drawing.Point(72, 176)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(336, 16)
        Me.Label73.TabIndex = 63
        Me.Label73.Text = "Update or Add new Licenses"
        Me.PictureBox43.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox43.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.PictureBox43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox43.Location = New System.Drawing.Point(64, 168)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(797, 200)
        Me.PictureBox43.TabIndex = 62
        Me.PictureBox43.TabStop = False
        Me.D_DateE.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.D_DateE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D_DateE.Location = New System.Drawing.Point(640, 120)
        Me.D_DateE.Name = "D_DateE"
        Me.D_DateE.Size = New System.Drawing.Size(120, 16)
        Me.D_DateE.TabIndex = 60
        Me.D_DateE.Text = "nodata"
        Me.Label70.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.Label70.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(488, 120)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(120, 16)
        Me.Label70.TabIndex = 59
        Me.Label70.Text = "Date to Expire:"
        Me.D_DateS.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.D_DateS.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D_DateS.Location = New System.Drawing.Point(640, 96)
        Me.D_DateS.Name = "D_DateS"
        Me.D_DateS.Size = New System.Drawing.Size(120, 16)
        Me.D_DateS.TabIndex = 58
        Me.D_DateS.Text = "nodata"
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.Label59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(488, 72)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(120, 16)
        Me.Label59.TabIndex = 52
        Me.Label59.Text = "Client Licensing:"
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.Label60.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(488, 96)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(120, 16)
        Me.Label60.TabIndex = 57
        Me.Label60.Text = "Date Activated:"
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.Label63.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(488, 48)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(136, 16)
        Me.Label63.TabIndex = 51
        Me.Label63.Text = "Account Username:"
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.Label64.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label64.Location = New System.Drawing.Point(88, 64)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(392, 64)
        Me.Label64.TabIndex = 56
        Me.Label64.Text = "  To the right, you will find information reguarding your current licensing.  If " & _
        "you need to purchase more client licenses, please us th" & _
        "e links below to do so.  The Client Licensing refers to how many computers you " & _
        "can install and manage with Fabrikam Corporate."
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.Label66.Location = New System.Drawing.Point(88, 48)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(336, 16)
        Me.Label66.TabIndex = 55
        Me.Label66.Text = "About Fabrikam Corporate Licensing"
        Me.D_LCnt.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.D_LCnt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D_LCnt.Location = New System.Drawing.Point(640, 72)
        Me.D_LCnt.Name = "D_LCnt"
        Me.D_LCnt.Size = New System.Drawing.Size(120, 16)
        Me.D_LCnt.TabIndex = 54
        Me.D_LCnt.Text = "nodata"
        Me.D_Username.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.D_Username.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D_Username.Location = New System.Drawing.Point(640, 48)
        Me.D_Username.Name = "D_Username"
        Me.D_Username.Size = New System.Drawing.Size(120, 16)
        Me.D_Username.TabIndex = 53
        Me.D_Username.Text = "nodata"
        Me.PictureBox42.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox42.BackColor = System.Drawing.Color.FromArgb(CType(188, Byte), CType(195, Byte), CType(231, Byte))
        Me.PictureBox42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox42.Location = New System.Drawing.Point(64, 32)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(797, 128)
        Me.PictureBox42.TabIndex = 29
        Me.PictureBox42.TabStop = False
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label17.Location = New System.Drawing.Point(72, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(304, 16)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "Manage your Product Licensing"
        Me.PictureBox37.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.PictureBox37.Image = CType(resources.GetObject("PictureBox37.Image"), System.Drawing.Image)
        Me.PictureBox37.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(56, 48)
        Me.PictureBox37.TabIndex = 27
        Me.PictureBox37.TabStop = False
        Me.PictureBox36.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox36.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.PictureBox36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox36.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(877, 493)
        Me.PictureBox36.TabIndex = 26
        Me.PictureBox36.TabStop = False
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(211, Byte), CType(213, Byte), CType(239, Byte))
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage2.Controls.Add(Me.ab1)
        Me.TabPage2.Controls.Add(Me.Label75)
        Me.TabPage2.Controls.Add(Me.l3)
        Me.TabPage2.Controls.Add(Me.l2)
        Me.TabPage2.Controls.Add(Me.l1)
        Me.TabPage2.Controls.Add(Me.ab2)
        Me.TabPage2.Controls.Add(Me.Label78)
        Me.TabPage2.Controls.Add(Me.Label77)
        Me.TabPage2.Controls.Add(Me.Label76)
        Me.TabPage2.Controls.Add(Me.ab3)
        Me.TabPage2.Controls.Add(Me.Label67)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.PictureBox47)
        Me.TabPage2.Controls.Add(Me.PictureBox48)
        Me.TabPage2.Controls.Add(Me.Label69)
        Me.TabPage2.Controls.Add(Me.Label79)
        Me.TabPage2.ImageIndex = 5
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(877, 496)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "Fabrikam Software"
        Me.ab1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ab1.Location = New System.Drawing.Point(216, 56)
        Me.ab1.Name = "ab1"
        Me.ab1.Size = New System.Drawing.Size(136, 48)
        Me.ab1.TabIndex = 7
        Me.Label75.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(48, 288)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(192, 16)
        Me.Label75.TabIndex = 16
        Me.Label75.Text = "Knowledge Base:"
        Me.l3.Location = New System.Drawing.Point(48, 344)
        Me.l3.Name = "l3"
        Me.l3.Size = New System.Drawing.Size(272, 16)
        Me.l3.TabIndex = 14
        Me.l3.TabStop = True
        Me.l3.Text = "http://www.fabrikam.example/support/"
        Me.l2.Location = New System.Drawing.Point(48, 304)
        Me.l2.Name = "l2"
        Me.l2.Size = New System.Drawing.Size(232, 16)
        Me.l2.TabIndex = 13
        Me.l2.TabStop = True
        Me.l2.Text = "http://www.fabrikam.example/kb/"
        Me.l1.Location = New System.Drawing.Point(48, 264)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(232, 16)
        Me.l1.TabIndex = 12
        Me.l1.TabStop = True
        Me.l1.Text = "http://www.fabrikam.example"
        Me.ab2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ab2.Location = New System.Drawing.Point(56, 56)
        Me.ab2.Name = "ab2"
        Me.ab2.Size = New System.Drawing.Size(176, 48)
        Me.ab2.TabIndex = 11
        Me.Label78.Location = New System.Drawing.Point(200, 160)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(136, 16)
        Me.Label78.TabIndex = 10
        Me.Label78.Text = "sales@fabrikam.example"
        Me.Label77.Location = New System.Drawing.Point(200, 136)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(136, 16)
        Me.Label77.TabIndex = 9
        Me.Label77.Text = "(555) 555-0103"
        Me.Label76.Location = New System.Drawing.Point(200, 112)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(136, 16)
        Me.Label76.TabIndex = 8
        Me.Label76.Text = "(555)  555-0101"
        Me.ab3.Location = New System.Drawing.Point(152, 192)
        Me.ab3.Name = "ab3"
        Me.ab3.Size = New System.Drawing.Size(288, 64)
        Me.ab3.TabIndex = 6
        Me.Label67.Location = New System.Drawing.Point(48, 160)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(104, 16)
        Me.Label67.TabIndex = 5
        Me.Label67.Text = "Email:"
        Me.Label12.Location = New System.Drawing.Point(48, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 16)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Fax:"
        Me.Label4.Location = New System.Drawing.Point(48, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Phone:"
        Me.PictureBox47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox47.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox47.Image = CType(resources.GetObject("PictureBox47.Image"), System.Drawing.Image)
        Me.PictureBox47.Location = New System.Drawing.Point(48, 184)
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.Size = New System.Drawing.Size(92, 72)
        Me.PictureBox47.TabIndex = 1
        Me.PictureBox47.TabStop = False
        Me.PictureBox48.BackColor = System.Drawing.Color.White
        Me.PictureBox48.Image = CType(resources.GetObject("PictureBox48.Image"), System.Drawing.Image)
        Me.PictureBox48.Location = New System.Drawing.Point(48, 6)
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.Size = New System.Drawing.Size(336, 40)
        Me.PictureBox48.TabIndex = 2
        Me.PictureBox48.TabStop = False
    End Sub

#End Region

End Class
