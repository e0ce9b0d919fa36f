Imports System
Imports Microsoft.Win32
Imports System.Management
Imports System.Net.Sockets
Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Math
Imports System.Object
Imports System.Drawing.Image

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.Label40.Size = New System.Drawing.Size(336, 16)
        Me.Label40.TabIndex = 42
        Me.Label40.Text = "About Updating Snapshots Option"
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label38.Location = New System.Drawing.Point(429, 352)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(448, 72)
        Me.Label38.TabIndex = 41
        Me.Label38.Text = "  This option will allow you to choose how often the server will scan your network" & _
        "s, looking for new computers and reporting back when a computer goes offline."
        Me.Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(429, 336)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(336, 16)
        Me.Label37.TabIndex = 40
        Me.Label37.Text = "About Managing Probing Networks Setting"
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Location = New System.Drawing.Point(72, 256)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(336, 136)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "  This tab will allow you to add, remove and update all networks you are mana" & _
        "ging with TELBELOR Corporate.  To add a new network range, simply click the ""Add Netwo" & _
        "rk Range"" and enter in the range of IP's you want to manage.  Our software wil" & _
        "l probe your networks looking for any computers running the TELBELOR Client Software" & _
        ".  If you install a copy of TELBELOR Client and it does not exist in your network r" & _
        "anges, your server will not communicate with it properly."
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(72, 232)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(336, 16)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "About Managing Networks"
        Me.ForceProbe.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ForceProbe.Image = CType(resources.GetObject("ForceProbe.Image"), System.Drawing.Image)
        Me.ForceProbe.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ForceProbe.Location = New System.Drawing.Point(424, 184)
        Me.ForceProbe.Name = "ForceProbe"
        Me.ForceProbe.Size = New System.Drawing.Size(168, 32)
        Me.ForceProbe.TabIndex = 37
        Me.ForceProbe.Text = "Probe Network Now"
        Me.ForceProbe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.DelNetwork.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DelNetwork.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.DelNetwork.Image = CType(resources.GetObject("DelNetwork.Image"), System.Drawing.Image)
        Me.DelNetwork.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DelNetwork.Location = New System.Drawing.Point(701, 184)
        Me.DelNetwork.Name = "DelNetwork"
        Me.DelNetwork.Size = New System.Drawing.Size(184, 32)
        Me.DelNetwork.TabIndex = 35
        Me.DelNetwork.Text = "Delete Network Range"
        Me.DelNetwork.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label25.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(669, 296)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 16)
        Me.Label25.TabIndex = 34
        Me.Label25.Text = "Minutes"
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label24.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(669, 258)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 16)
        Me.Label24.TabIndex = 33
        Me.Label24.Text = "Minutes"
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label18.Location = New System.Drawing.Point(429, 232)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(304, 16)
        Me.Label18.TabIndex = 32
        Me.Label18.Text = "Network Settings"
        Me.SnapProbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SnapProbe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SnapProbe.Location = New System.Drawing.Point(605, 296)
        Me.SnapProbe.MaxLength = 2
        Me.SnapProbe.Name = "SnapProbe"
        Me.SnapProbe.Size = New System.Drawing.Size(56, 21)
        Me.SnapProbe.TabIndex = 30
        Me.SnapProbe.Text = "20"
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(437, 298)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 16)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Update Snapshots every:"
        Me.SaveNetOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveNetOptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.SaveNetOptions.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveNetOptions.Image = CType(resources.GetObject("SaveNetOptions.Image"), System.Drawing.Image)
        Me.SaveNetOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveNetOptions.Location = New System.Drawing.Point(749, 288)
        Me.SaveNetOptions.Name = "SaveNetOptions"
        Me.SaveNetOptions.Size = New System.Drawing.Size(128, 32)
        Me.SaveNetOptions.TabIndex = 28
        Me.SaveNetOptions.Text = "Update Settings"
        Me.SaveNetOptions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.NetProbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NetProbe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NetProbe.Location = New System.Drawing.Point(605, 256)
        Me.NetProbe.MaxLength = 2
        Me.NetProbe.Name = "NetProbe"
        Me.NetProbe.Size = New System.Drawing.Size(56, 21)
        Me.NetProbe.TabIndex = 26
        Me.NetProbe.Text = "2"
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(453, 258)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(168, 16)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "Probe Networks Every:"
        Me.PictureBox11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.PictureBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox11.Location = New System.Drawing.Point(421, 224)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(464, 104)
        Me.PictureBox11.TabIndex = 24
        Me.PictureBox11.TabStop = False
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label10.Location = New System.Drawing.Point(80, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(304, 16)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Managed Networks"
        Me.PictureBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(16, 16)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox10.TabIndex = 19
        Me.PictureBox10.TabStop = False
        Me.AllNetworks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AllNetworks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader4, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.AllNetworks.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllNetworks.FullRowSelect = True
        Me.AllNetworks.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.AllNetworks.Location = New System.Drawing.Point(72, 24)
        Me.AllNetworks.MultiSelect = False
        Me.AllNetworks.Name = "AllNetworks"
        Me.AllNetworks.Size = New System.Drawing.Size(813, 160)
        Me.AllNetworks.SmallImageList = Me.IconsLib2
        Me.AllNetworks.TabIndex = 11
        Me.AllNetworks.View = System.Windows.Forms.View.Details
        Me.ColumnHeader1.Text = "Network Name"
        Me.ColumnHeader1.Width = 159
        Me.ColumnHeader4.Text = "Network IP Set"
        Me.ColumnHeader4.Width = 175
        Me.ColumnHeader2.Text = "Starting Range"
        Me.ColumnHeader2.Width = 168
        Me.ColumnHeader3.Text = "Ending Range"
        Me.ColumnHeader3.Width = 221
        Me.UpdateNetwork.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.UpdateNetwork.Image = CType(resources.GetObject("UpdateNetwork.Image"), System.Drawing.Image)
        Me.UpdateNetwork.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.UpdateNetwork.Location = New System.Drawing.Point(240, 184)
        Me.UpdateNetwork.Name = "UpdateNetwork"
        Me.UpdateNetwork.Size = New System.Drawing.Size(184, 32)
        Me.UpdateNetwork.TabIndex = 3
        Me.UpdateNetwork.Text = "Update Network Range"
        Me.UpdateNetwork.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AddRange.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.AddRange.Image = CType(resources.GetObject("AddRange.Image"), System.Drawing.Image)
        Me.AddRange.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddRange.Location = New System.Drawing.Point(72, 184)
        Me.AddRange.Name = "AddRange"
        Me.AddRange.Size = New System.Drawing.Size(168, 32)
        Me.AddRange.TabIndex = 2
        Me.AddRange.Text = "Add Network Range"
        Me.AddRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PictureBox23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox23.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.PictureBox23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox23.Location = New System.Drawing.Point(72, 184)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(813, 32)
        Me.PictureBox23.TabIndex = 36
        Me.PictureBox23.TabStop = False
        Me.PictureBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(893, 534)
        Me.PictureBox4.TabIndex = 17
        Me.PictureBox4.TabStop = False
        Me.t3.Controls.Add(Me.Label14)
        Me.t3.Controls.Add(Me.H4)
        Me.t3.Controls.Add(Me.fild6)
        Me.t3.Controls.Add(Me.fil6)
        Me.t3.Controls.Add(Me.Label13)
        Me.t3.Controls.Add(Me.fild5)
        Me.t3.Controls.Add(Me.fil5)
        Me.t3.Controls.Add(Me.Label71)
        Me.t3.Controls.Add(Me.fild4)
        Me.t3.Controls.Add(Me.fil4)
        Me.t3.Controls.Add(Me.Label68)
        Me.t3.Controls.Add(Me.fild3)
        Me.t3.Controls.Add(Me.fil3)
        Me.t3.Controls.Add(Me.Label65)
        Me.t3.Controls.Add(Me.AutoUpdate)
        Me.t3.Controls.Add(Me.Label61)
        Me.t3.Controls.Add(Me.Label62)
        Me.t3.Controls.Add(Me.fild1)
        Me.t3.Controls.Add(Me.fil1)
        Me.t3.Controls.Add(Me.fild2)
        Me.t3.Controls.Add(Me.fil2)
        Me.t3.Controls.Add(Me.Label56)
        Me.t3.Controls.Add(Me.Label55)
        Me.t3.Controls.Add(Me.CheckWeb)
        Me.t3.Controls.Add(Me.PictureBox18)
        Me.t3.Controls.Add(Me.ManPol)
        Me.t3.Controls.Add(Me.PictureBox13)
        Me.t3.Controls.Add(Me.Label19)
        Me.t3.Controls.Add(Me.IPC)
        Me.t3.Controls.Add(Me.PictureBox27)
        Me.t3.Controls.Add(Me.PictureBox12)
        Me.t3.Controls.Add(Me.Label27)
        Me.t3.Controls.Add(Me.Label32)
        Me.t3.Controls.Add(Me.Label33)
        Me.t3.Controls.Add(Me.Label34)
        Me.t3.Controls.Add(Me.Label35)
        Me.t3.Controls.Add(Me.Label36)
        Me.t3.Controls.Add(Me.Label41)
        Me.t3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t3.ImageIndex = 6
        Me.t3.Location = New System.Drawing.Point(4, 24)
        Me.t3.Name = "t3"
        Me.t3.Size = New System.Drawing.Size(893, 540)
        Me.t3.TabIndex = 6
        Me.t3.Text = "AntiSpyware  "
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(80, 192)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(456, 16)
        Me.Label14.TabIndex = 64
        Me.Label14.Text = "The box above only contains infected computers on your network."
        Me.H4.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.H4.Cursor = System.Windows.Forms.Cursors.Help
        Me.H4.Image = CType(resources.GetObject("H4.Image"), System.Drawing.Image)
        Me.H4.Location = New System.Drawing.Point(24, 72)
        Me.H4.Name = "H4"
        Me.H4.Size = New System.Drawing.Size(32, 32)
        Me.H4.TabIndex = 63
        Me.H4.TabStop = False
        Me.fild6.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fild6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fild6.Location = New System.Drawing.Point(720, 336)
        Me.fild6.Name = "fild6"
        Me.fild6.Size = New System.Drawing.Size(128, 16)
        Me.fild6.TabIndex = 60
        Me.fild6.Text = "nodata"
        Me.fil6.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fil6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fil6.Location = New System.Drawing.Point(616, 336)
        Me.fil6.Name = "fil6"
        Me.fil6.Size = New System.Drawing.Size(120, 16)
        Me.fil6.TabIndex = 59
        Me.fil6.Text = "nodata"
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(488, 336)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 16)
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "Remote Module:"
        Me.fild5.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fild5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fild5.Location = New System.Drawing.Point(720, 360)
        Me.fild5.Name = "fild5"
        Me.fild5.Size = New System.Drawing.Size(136, 16)
        Me.fild5.TabIndex = 57
        Me.fild5.Text = "nodata"
        Me.fil5.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fil5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fil5.Location = New System.Drawing.Point(616, 360)
        Me.fil5.Name = "fil5"
        Me.fil5.Size = New System.Drawing.Size(120, 16)
        Me.fil5.TabIndex = 56
        Me.fil5.Text = "nodata"
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label71.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(488, 360)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(128, 16)
        Me.Label71.TabIndex = 55
        Me.Label71.Text = "TELBELOR Client Manager:"
        Me.fild4.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fild4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fild4.Location = New System.Drawing.Point(720, 312)
        Me.fild4.Name = "fild4"
        Me.fild4.Size = New System.Drawing.Size(128, 16)
        Me.fild4.TabIndex = 54
        Me.fild4.Text = "nodata"
        Me.fil4.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fil4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fil4.Location = New System.Drawing.Point(616, 312)
        Me.fil4.Name = "fil4"
        Me.fil4.Size = New System.Drawing.Size(120, 16)
        Me.fil4.TabIndex = 53
        Me.fil4.Text = "nodata"
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label68.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(488, 312)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(128, 16)
        Me.Label68.TabIndex = 52
        Me.Label68.Text = "TELBELOR Module2:"
        Me.fild3.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fild3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fild3.Location = New System.Drawing.Point(720, 288)
        Me.fild3.Name = "fild3"
        Me.fild3.Size = New System.Drawing.Size(128, 16)
        Me.fild3.TabIndex = 51
        Me.fild3.Text = "nodata"
        Me.fil3.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fil3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fil3.Location = New System.Drawing.Point(616, 288)
        Me.fil3.Name = "fil3"
        Me.fil3.Size = New System.Drawing.Size(120, 16)
        Me.fil3.TabIndex = 50
        Me.fil3.Text = "nodata"
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label65.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(488, 288)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(120, 16)
        Me.Label65.TabIndex = 49
        Me.Label65.Text = "TELBELOR Module1:"
        Me.AutoUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.AutoUpdate.Location = New System.Drawing.Point(80, 400)
        Me.AutoUpdate.Name = "AutoUpdate"
        Me.AutoUpdate.Size = New System.Drawing.Size(552, 16)
        Me.AutoUpdate.TabIndex = 48
        Me.AutoUpdate.Text = "Do not have the server manage client files, I will manage them manually."
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label61.Location = New System.Drawing.Point(88, 256)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(392, 80)
        Me.Label61.TabIndex = 47
        Me.Label61.Text = "  The information above shows you the versions of the files that are sycronized" & _
        " automatically by the server.  If you update these files, the server software w" & _
        "ill deploy all files the your network clients automatically."
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(88, 240)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(336, 16)
        Me.Label62.TabIndex = 46
        Me.Label62.Text = "About Spyware Database and TELBELOR Client:"
        Me.fild1.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fild1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fild1.Location = New System.Drawing.Point(720, 264)
        Me.fild1.Name = "fild1"
        Me.fild1.Size = New System.Drawing.Size(128, 16)
        Me.fild1.TabIndex = 45
        Me.fild1.Text = "nodata"
        Me.fil1.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fil1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fil1.Location = New System.Drawing.Point(616, 264)
        Me.fil1.Name = "fil1"
        Me.fil1.Size = New System.Drawing.Size(120, 16)
        Me.fil1.TabIndex = 44
        Me.fil1.Text = "nodata"
        Me.fild2.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fild2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fild2.Location = New System.Drawing.Point(720, 240)
        Me.fild2.Name = "fild2"
        Me.fild2.Size = New System.Drawing.Size(128, 16)
        Me.fild2.TabIndex = 43
        Me.fild2.Text = "nodata"
        Me.fil2.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.fil2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fil2.Location = New System.Drawing.Point(616, 240)
        Me.fil2.Name = "fil2"
        Me.fil2.Size = New System.Drawing.Size(120, 16)
        Me.fil2.TabIndex = 42
        Me.fil2.Text = "nodata"
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label56.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(488, 264)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(120, 16)
        Me.Label56.TabIndex = 41
        Me.Label56.Text = "TELBELOR Client:"
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label55.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(488, 240)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(120, 16)
        Me.Label55.TabIndex = 40
        Me.Label55.Text = "Spyware Database:"
        Me.CheckWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckWeb.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.CheckWeb.Image = CType(resources.GetObject("CheckWeb.Image"), System.Drawing.Image)
        Me.CheckWeb.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckWeb.Location = New System.Drawing.Point(725, 392)
        Me.CheckWeb.Name = "CheckWeb"
        Me.CheckWeb.Size = New System.Drawing.Size(152, 32)
        Me.CheckWeb.TabIndex = 39
        Me.CheckWeb.Text = "Check for Updates"
        Me.CheckWeb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PictureBox18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox18.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.PictureBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox18.Location = New System.Drawing.Point(64, 232)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(813, 198)
        Me.PictureBox18.TabIndex = 25
        Me.PictureBox18.TabStop = False
        Me.ManPol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ManPol.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ManPol.Image = CType(resources.GetObject("ManPol.Image"), System.Drawing.Image)
        Me.ManPol.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ManPol.Location = New System.Drawing.Point(685, 184)
        Me.ManPol.Name = "ManPol"
        Me.ManPol.Size = New System.Drawing.Size(200, 32)
        Me.ManPol.TabIndex = 24
        Me.ManPol.Text = "View/Remove Infections"
        Me.ManPol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PictureBox13.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(16, 16)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox13.TabIndex = 23
        Me.PictureBox13.TabStop = False
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label19.Location = New System.Drawing.Point(80, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(456, 16)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "Manage Computers that are Infected by Spyware/Adware"
        Me.IPC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IPC.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader25, Me.ColumnHeader8, Me.ColumnHeader7})
        Me.IPC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IPC.FullRowSelect = True
        Me.IPC.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.IPC.LargeImageList = Me.IconsLib2
        Me.IPC.Location = New System.Drawing.Point(72, 24)
        Me.IPC.MultiSelect = False
        Me.IPC.Name = "IPC"
        Me.IPC.Size = New System.Drawing.Size(813, 160)
        Me.IPC.SmallImageList = Me.IconsLib2
        Me.IPC.TabIndex = 13
        Me.IPC.View = System.Windows.Forms.View.Details
        Me.ColumnHeader25.Text = "Computer Name"
        Me.ColumnHeader25.Width = 212
        Me.ColumnHeader8.Text = "Number of Infections"
        Me.ColumnHeader8.Width = 182
        Me.ColumnHeader7.Text = "Parent Group"
        Me.ColumnHeader7.Width = 212
        Me.PictureBox27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox27.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.PictureBox27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox27.Location = New System.Drawing.Point(72, 184)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(813, 32)
        Me.PictureBox27.TabIndex = 38
        Me.PictureBox27.TabStop = False
        Me.PictureBox12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox12.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(893, 534)
        Me.PictureBox12.TabIndex = 17
        Me.PictureBox12.TabStop = False
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(488, 264)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(120, 16)
        Me.Label27.TabIndex = 41
        Me.Label27.Text = "TELBELOR Client:"
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(488, 288)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(120, 16)
        Me.Label32.TabIndex = 49
        Me.Label32.Text = "TELBELOR Module1:"
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(488, 240)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(120, 16)
        Me.Label33.TabIndex = 40
        Me.Label33.Text = "Spyware Database:"
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label34.Location = New System.Drawing.Point(88, 256)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(392, 80)
        Me.Label34.TabIndex = 47
        Me.Label34.Text = "  The information above shows you the versions of the files that are sycronized" & _
        " automatically by the server.  If you update these files, the server software w" & _
        "ill deploy all files the your network clients automatically."
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(88, 240)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(336, 16)
        Me.Label35.TabIndex = 46
        Me.Label35.Text = "About Spyware Database and TELBELOR Client:"
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(616, 264)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(120, 16)
        Me.Label36.TabIndex = 44
        Me.Label36.Text = "nodata"
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(616, 240)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(120, 16)
        Me.Label41.TabIndex = 42
        Me.Label41.Text = "nodata"
        Me.t5.Controls.Add(Me.H7)
        Me.t5.Controls.Add(Me.H6)
        Me.t5.Controls.Add(Me.Label45)
        Me.t5.Controls.Add(Me.Label46)
        Me.t5.Controls.Add(Me.Label43)
        Me.t5.Controls.Add(Me.Label44)
        Me.t5.Controls.Add(Me.RMUser)
        Me.t5.Controls.Add(Me.PictureBox17)
        Me.t5.Controls.Add(Me.KickUser)
        Me.t5.Controls.Add(Me.Label2)
        Me.t5.Controls.Add(Me.AllLoggedUsers)
        Me.t5.Controls.Add(Me.Label9)
        Me.t5.Controls.Add(Me.PictureBox9)
        Me.t5.Controls.Add(Me.AllUsers)
        Me.t5.Controls.Add(Me.UpdateUser)
        Me.t5.Controls.Add(Me.AddUser)
        Me.t5.Controls.Add(Me.PictureBox24)
        Me.t5.Controls.Add(Me.PictureBox25)
        Me.t5.Controls.Add(Me.PictureBox5)
        Me.t5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t5.ImageIndex = 0
        Me.t5.Location = New System.Drawing.Point(4, 24)
        Me.t5.Name = "t5"
        Me.t5.Size = New System.Drawing.Size(893, 540)
        Me.t5.TabIndex = 3
        Me.t5.Text = "Users  "
        Me.H7.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.H7.Cursor = System.Windows.Forms.Cursors.Help
        Me.H7.Image = CType(resources.GetObject("H7.Image"), System.Drawing.Image)
        Me.H7.Location = New System.Drawing.Point(24, 288)
        Me.H7.Name = "H7"
        Me.H7.Size = New System.Drawing.Size(32, 32)
        Me.H7.TabIndex = 66
        Me.H7.TabStop = False
        Me.H6.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.H6.Cursor = System.Windows.Forms.Cursors.Help
        Me.H6.Image = CType(resources.GetObject("H6.Image"), System.Drawing.Image)
        Me.H6.Location = New System.Drawing.Point(24, 56)
        Me.H6.Name = "H6"
        Me.H6.Size = New System.Drawing.Size(32, 32)
        Me.H6.TabIndex = 65
        Me.H6.TabStop = False
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label45.Location = New System.Drawing.Point(424, 424)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(336, 56)
        Me.Label45.TabIndex = 43
        Me.Label45.Text = "  This allows you to kick off users logged onto this administration console.  S" & _
        "imply click onto the user session and click ""Kick User"" to disconnect them from " & _
        "the server and any administering they may be doing."
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(424, 408)
        Me.Label46.Name = "Label46"

    End Sub


#End Region

End Class
