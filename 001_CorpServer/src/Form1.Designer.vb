Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.StopServer = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NetworkComputers = New System.Windows.Forms.Label()
        Me.MonitoredNetworks = New System.Windows.Forms.Label()
        Me.MBG = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.DataPool = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.UserEvents = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ErrorDisplay = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ab1 = New System.Windows.Forms.Label()
        Me.ab2 = New System.Windows.Forms.Label()
        Me.ab3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.l1 = New System.Windows.Forms.LinkLabel()
        Me.l2 = New System.Windows.Forms.LinkLabel()
        Me.l3 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ImageLib1 = New System.Windows.Forms.ImageList(Me.components)
        Me.NetworkProbe = New System.Windows.Forms.Timer(Me.components)
        Me.DataManager = New System.Windows.Forms.Timer(Me.components)
        Me.QueManager = New System.Windows.Forms.Timer(Me.components)
        Me.Scheduler = New System.Windows.Forms.Timer(Me.components)
        Me.ErrTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Logs = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageLib1
        '
        Me.ImageLib1.ImageStream = CType(resources.GetObject("ImageLib1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageLib1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Timers: NetworkProbe counts NetProbe minutes in six ticks a minute; StartServer_Click enables it.
        '
        Me.NetworkProbe.Interval = 10000
        Me.DataManager.Enabled = True
        Me.DataManager.Interval = 20000
        Me.QueManager.Enabled = True
        Me.QueManager.Interval = 5000
        Me.Scheduler.Enabled = True
        Me.Scheduler.Interval = 30000
        Me.ErrTimer.Enabled = True
        Me.ErrTimer.Interval = 2000
        Me.Logs.Enabled = True
        Me.Logs.Interval = 2000
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageLib1
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1: status
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.NetworkComputers)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.MonitoredNetworks)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.StopServer)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Controls.Add(Me.MBG)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Status"
        Me.MBG.Image = CType(resources.GetObject("MBG.Image"), System.Drawing.Image)
        Me.MBG.Location = New System.Drawing.Point(0, 0)
        Me.MBG.Name = "MBG"
        Me.MBG.Size = New System.Drawing.Size(480, 40)
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(400, 48)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 16)
        Me.Label1.Text = "Network Computers:"
        Me.NetworkComputers.Location = New System.Drawing.Point(160, 56)
        Me.NetworkComputers.Name = "NetworkComputers"
        Me.NetworkComputers.Size = New System.Drawing.Size(80, 16)
        Me.NetworkComputers.Text = "0"
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 16)
        Me.Label2.Text = "Monitored Networks:"
        Me.MonitoredNetworks.Location = New System.Drawing.Point(160, 80)
        Me.MonitoredNetworks.Name = "MonitoredNetworks"
        Me.MonitoredNetworks.Size = New System.Drawing.Size(80, 16)
        Me.MonitoredNetworks.Text = "0"
        Me.Label3.Location = New System.Drawing.Point(16, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(448, 16)
        Me.Label3.Text = "The server runs as a service; closing this window keeps it running."
        Me.Label4.Location = New System.Drawing.Point(16, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(448, 16)
        Me.Label4.Text = "Stop the service here, from the tray menu or the configuration wizard."
        Me.StopServer.Location = New System.Drawing.Point(16, 168)
        Me.StopServer.Name = "StopServer"
        Me.StopServer.Size = New System.Drawing.Size(120, 24)
        Me.StopServer.Text = "Stop Server"
        '
        'TabPage2: server activity, TabPage3: errors and user events
        '
        Me.TabPage2.Controls.Add(Me.DataPool)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Activity"
        Me.DataPool.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.DataPool.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataPool.FullRowSelect = True
        Me.DataPool.Name = "DataPool"
        Me.DataPool.SmallImageList = Me.ImageLib1
        Me.DataPool.View = System.Windows.Forms.View.Details
        Me.ColumnHeader1.Text = "Time"
        Me.ColumnHeader1.Width = 130
        Me.ColumnHeader2.Text = "Event"
        Me.ColumnHeader2.Width = 330
        Me.TabPage3.Controls.Add(Me.UserEvents)
        Me.TabPage3.Controls.Add(Me.ErrorDisplay)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Logs"
        Me.UserEvents.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6})
        Me.UserEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserEvents.FullRowSelect = True
        Me.UserEvents.Name = "UserEvents"
        Me.UserEvents.SmallImageList = Me.ImageLib1
        Me.UserEvents.View = System.Windows.Forms.View.Details
        Me.ColumnHeader5.Text = "Time"
        Me.ColumnHeader5.Width = 130
        Me.ColumnHeader6.Text = "User Event"
        Me.ColumnHeader6.Width = 330
        Me.ErrorDisplay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ErrorDisplay.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ErrorDisplay.FullRowSelect = True
        Me.ErrorDisplay.Name = "ErrorDisplay"
        Me.ErrorDisplay.Size = New System.Drawing.Size(480, 140)
        Me.ErrorDisplay.SmallImageList = Me.ImageLib1
        Me.ErrorDisplay.View = System.Windows.Forms.View.Details
        Me.ColumnHeader3.Text = "Time"
        Me.ColumnHeader3.Width = 130
        Me.ColumnHeader4.Text = "Error"
        Me.ColumnHeader4.Width = 330
        '
        'TabPage4: About
        '
        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.Label5, Me.ab2, Me.ab1, Me.Label6, Me.Label76, Me.Label12, Me.Label77, Me.Label67, Me.Label78, Me.ab3, Me.Label69, Me.l1, Me.Label75, Me.l2, Me.l3, Me.GroupBox4})
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "About"
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.Label5.Location = New System.Drawing.Point(56, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(320, 16)
        Me.Label5.Text = "TELBELOR Corporate Server"
        Me.ab2.Location = New System.Drawing.Point(16, 56)
        Me.ab2.Name = "ab2"
        Me.ab2.Size = New System.Drawing.Size(176, 48)
        Me.ab1.Location = New System.Drawing.Point(216, 56)
        Me.ab1.Name = "ab1"
        Me.ab1.Size = New System.Drawing.Size(136, 48)
        Me.Label6.Location = New System.Drawing.Point(16, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 16)
        Me.Label6.Text = "Phone:"
        Me.Label76.Location = New System.Drawing.Point(160, 112)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(136, 16)
        Me.Label76.Text = "(555)  555-0101"
        Me.Label12.Location = New System.Drawing.Point(16, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 16)
        Me.Label12.Text = "Fax:"
        Me.Label77.Location = New System.Drawing.Point(160, 136)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(136, 16)
        Me.Label77.Text = "(555) 555-0103"
        Me.Label67.Location = New System.Drawing.Point(16, 160)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(104, 16)
        Me.Label67.Text = "Email:"
        Me.Label78.Location = New System.Drawing.Point(160, 160)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(136, 16)
        Me.Label78.Text = "sales@fabrikam.example"
        Me.ab3.Location = New System.Drawing.Point(160, 184)
        Me.ab3.Name = "ab3"
        Me.ab3.Size = New System.Drawing.Size(288, 64)
        Me.Label69.Location = New System.Drawing.Point(16, 184)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(136, 16)
        Me.Label69.Text = "Privacy:"
        Me.l1.Location = New System.Drawing.Point(16, 256)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(232, 16)
        Me.l1.Text = "http://www.fabrikam.example"
        Me.Label75.Location = New System.Drawing.Point(16, 280)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(192, 16)
        Me.Label75.Text = "Knowledge Base:"
        Me.l2.Location = New System.Drawing.Point(16, 296)
        Me.l2.Name = "l2"
        Me.l2.Size = New System.Drawing.Size(232, 16)
        Me.l2.Text = "http://www.fabrikam.example/kb/"
        Me.l3.Location = New System.Drawing.Point(16, 320)
        Me.l3.Name = "l3"
        Me.l3.Size = New System.Drawing.Size(272, 16)
        Me.l3.Text = "http://www.fabrikam.example/support/"
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 344)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(440, 64)
        Me.GroupBox4.Text = "Support"
        Me.Label13.Location = New System.Drawing.Point(8, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(420, 14)
        Me.Label13.Text = "Support hours are given above."
        Me.Label14.Location = New System.Drawing.Point(8, 30)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(420, 14)
        Me.Label14.Text = "The knowledge base answers most questions."
        Me.Label16.Location = New System.Drawing.Point(8, 44)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(420, 14)
        Me.Label16.Text = "Copyright TELBELOR."
        '
        'TabPage5: information
        '
        Me.TabPage5.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.GroupBox2, Me.GroupBox3, Me.Panel1, Me.Label15})
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "Information"
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 64)
        Me.GroupBox1.Text = "Clients"
        Me.Label8.Location = New System.Drawing.Point(8, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(420, 16)
        Me.Label8.Text = "Client agents report to this server on TCP port 1200."
        Me.Label9.Location = New System.Drawing.Point(8, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(420, 16)
        Me.Label9.Text = "Networks are probed for new clients on a schedule."
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(440, 64)
        Me.GroupBox2.Text = "Admin Console"
        Me.Label10.Location = New System.Drawing.Point(8, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(420, 16)
        Me.Label10.Text = "The admin console connects on TCP port 8088."
        Me.Label11.Location = New System.Drawing.Point(8, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(420, 16)
        Me.Label11.Text = "Admin users are managed from the console."
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 160)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(440, 48)
        Me.GroupBox3.Text = "Data"
        Me.Label7.Location = New System.Drawing.Point(8, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(420, 16)
        Me.Label7.Text = "Lists and options are kept beside the server program."
        Me.Panel1.Location = New System.Drawing.Point(16, 216)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(440, 2)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(16, 224)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(440, 16)
        Me.Label15.Text = "TELBELOR Corporate Server"
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(488, 440)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.ShowInTaskbar = False
        Me.Text = "TELBELOR Corporate Server"
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
