Partial Class AnitSpyware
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

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents InfectedItems As System.Windows.Forms.TreeView
    Friend WithEvents SPYLib As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PuterName As System.Windows.Forms.Label
    Friend WithEvents ipaddress As System.Windows.Forms.Label
    Friend WithEvents sstime As System.Windows.Forms.Label
    Friend WithEvents Check As System.Windows.Forms.Button
    Friend WithEvents SPYLib1 As System.Windows.Forms.ImageList
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents noscan1 As System.Windows.Forms.PictureBox
    Friend WithEvents noscan2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cs As System.Windows.Forms.Label
    Friend WithEvents rs As System.Windows.Forms.Label
    Friend WithEvents fs As System.Windows.Forms.Label
    Friend WithEvents fls As System.Windows.Forms.Label
    Friend WithEvents cf As System.Windows.Forms.Label
    Friend WithEvents rf As System.Windows.Forms.Label
    Friend WithEvents ff As System.Windows.Forms.Label
    Friend WithEvents flf As System.Windows.Forms.Label
    Friend WithEvents IILabel As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ScanStatus As System.Windows.Forms.Timer
    Friend WithEvents Refreshstatus As System.Windows.Forms.Button
    Friend WithEvents StartScan As System.Windows.Forms.Button
    Friend WithEvents StopScan As System.Windows.Forms.Button
    Friend WithEvents RemoveItems As System.Windows.Forms.Button
    Friend WithEvents StatusLib As System.Windows.Forms.ImageList
    Friend WithEvents DataStatus As System.Windows.Forms.Timer
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents ScanImage As System.Windows.Forms.Timer
    Friend WithEvents q1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PB As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AnitSpyware))
        Me.InfectedItems = New System.Windows.Forms.TreeView
        Me.SPYLib = New System.Windows.Forms.ImageList(Me.components)
        Me.SPYLib1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Refreshstatus = New System.Windows.Forms.Button
        Me.StartScan = New System.Windows.Forms.Button
        Me.StopScan = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.IILabel = New System.Windows.Forms.Label
        Me.RemoveItems = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.PuterName = New System.Windows.Forms.Label
        Me.ipaddress = New System.Windows.Forms.Label
        Me.sstime = New System.Windows.Forms.Label
        Me.Check = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cs = New System.Windows.Forms.Label
        Me.rs = New System.Windows.Forms.Label
        Me.fs = New System.Windows.Forms.Label
        Me.fls = New System.Windows.Forms.Label
        Me.cf = New System.Windows.Forms.Label
        Me.rf = New System.Windows.Forms.Label
        Me.ff = New System.Windows.Forms.Label
        Me.flf = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ScanStatus = New System.Windows.Forms.Timer(Me.components)
        Me.StatusLib = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.DataStatus = New System.Windows.Forms.Timer(Me.components)
        Me.ScanImage = New System.Windows.Forms.Timer(Me.components)
        Me.q1 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.noscan1 = New System.Windows.Forms.PictureBox
        Me.noscan2 = New System.Windows.Forms.Label
        Me.PB = New System.Windows.Forms.PictureBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'InfectedItems
        '
        Me.InfectedItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.InfectedItems.CheckBoxes = True
        Me.InfectedItems.ImageList = Me.SPYLib
        Me.InfectedItems.Location = New System.Drawing.Point(8, 328)
        Me.InfectedItems.Name = "InfectedItems"
        Me.InfectedItems.Size = New System.Drawing.Size(600, 184)
        Me.InfectedItems.TabIndex = 0
        '
        'SPYLib
        '
        Me.SPYLib.ImageSize = New System.Drawing.Size(16, 16)
        Me.SPYLib.ImageStream = CType(resources.GetObject("SPYLib.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.SPYLib.TransparentColor = System.Drawing.Color.Transparent
        '
        'SPYLib1
        '
        Me.SPYLib1.ImageSize = New System.Drawing.Size(65, 36)
        Me.SPYLib1.ImageStream = CType(resources.GetObject("SPYLib1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.SPYLib1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Refreshstatus
        '
        Me.Refreshstatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Refreshstatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Refreshstatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Refreshstatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Refreshstatus.Image = CType(resources.GetObject("Refreshstatus.Image"), System.Drawing.Image)
        Me.Refreshstatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Refreshstatus.Location = New System.Drawing.Point(416, 8)
        Me.Refreshstatus.Name = "Refreshstatus"
        Me.Refreshstatus.Size = New System.Drawing.Size(136, 40)
        Me.Refreshstatus.TabIndex = 1
        Me.Refreshstatus.Text = "Refresh Status"
        Me.Refreshstatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StartScan
        '
        Me.StartScan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StartScan.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.StartScan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StartScan.Image = CType(resources.GetObject("StartScan.Image"), System.Drawing.Image)
        Me.StartScan.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StartScan.Location = New System.Drawing.Point(512, 136)
        Me.StartScan.Name = "StartScan"
        Me.StartScan.Size = New System.Drawing.Size(96, 40)
        Me.StartScan.TabIndex = 2
        Me.StartScan.Text = "Start a Scan"
        Me.StartScan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StopScan
        '
        Me.StopScan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StopScan.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.StopScan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StopScan.Image = CType(resources.GetObject("StopScan.Image"), System.Drawing.Image)
        Me.StopScan.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StopScan.Location = New System.Drawing.Point(512, 248)
        Me.StopScan.Name = "StopScan"
        Me.StopScan.Size = New System.Drawing.Size(96, 40)
        Me.StopScan.TabIndex = 3
        Me.StopScan.Text = "Stop a Scan"
        Me.StopScan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Location = New System.Drawing.Point(0, 116)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(616, 448)
        Me.PictureBox7.TabIndex = 17
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.Location = New System.Drawing.Point(8, 304)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(600, 240)
        Me.PictureBox8.TabIndex = 18
        Me.PictureBox8.TabStop = False
        '
        'IILabel
        '
        Me.IILabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.IILabel.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IILabel.ForeColor = System.Drawing.SystemColors.Desktop
        Me.IILabel.Location = New System.Drawing.Point(24, 312)
        Me.IILabel.Name = "IILabel"
        Me.IILabel.Size = New System.Drawing.Size(304, 16)
        Me.IILabel.TabIndex = 22
        Me.IILabel.Text = "Infected Items"
        '
        'RemoveItems
        '
        Me.RemoveItems.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemoveItems.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.RemoveItems.Image = CType(resources.GetObject("RemoveItems.Image"), System.Drawing.Image)
        Me.RemoveItems.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RemoveItems.Location = New System.Drawing.Point(456, 512)
        Me.RemoveItems.Name = "RemoveItems"
        Me.RemoveItems.Size = New System.Drawing.Size(152, 32)
        Me.RemoveItems.TabIndex = 23
        Me.RemoveItems.Text = "Remove Infected Items   "
        Me.RemoveItems.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1.Location = New System.Drawing.Point(72, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(304, 32)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "AntiSpyware Manager"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(8, 136)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(600, 152)
        Me.PictureBox2.TabIndex = 25
        Me.PictureBox2.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Computer Name:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "IP Address:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(328, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "SnapShot Time:"
        '
        'PuterName
        '
        Me.PuterName.BackColor = System.Drawing.Color.Transparent
        Me.PuterName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PuterName.ForeColor = System.Drawing.Color.Navy
        Me.PuterName.Location = New System.Drawing.Point(120, 64)
        Me.PuterName.Name = "PuterName"
        Me.PuterName.Size = New System.Drawing.Size(184, 16)
        Me.PuterName.TabIndex = 29
        Me.PuterName.Text = "no data"
        '
        'ipaddress
        '
        Me.ipaddress.BackColor = System.Drawing.Color.Transparent
        Me.ipaddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ipaddress.ForeColor = System.Drawing.Color.Navy
        Me.ipaddress.Location = New System.Drawing.Point(120, 88)
        Me.ipaddress.Name = "ipaddress"
        Me.ipaddress.Size = New System.Drawing.Size(200, 16)
        Me.ipaddress.TabIndex = 30
        Me.ipaddress.Text = "no data"
        '
        'sstime
        '
        Me.sstime.BackColor = System.Drawing.Color.Transparent
        Me.sstime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sstime.ForeColor = System.Drawing.Color.Navy
        Me.sstime.Location = New System.Drawing.Point(424, 64)
        Me.sstime.Name = "sstime"
        Me.sstime.Size = New System.Drawing.Size(176, 16)
        Me.sstime.TabIndex = 31
        Me.sstime.Text = "no data"
        '
        'Check
        '
        Me.Check.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Check.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Check.Image = CType(resources.GetObject("Check.Image"), System.Drawing.Image)
        Me.Check.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Check.Location = New System.Drawing.Point(8, 512)
        Me.Check.Name = "Check"
        Me.Check.Size = New System.Drawing.Size(128, 32)
        Me.Check.TabIndex = 32
        Me.Check.Text = "Check/UnChecK All"
        Me.Check.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(32, 216)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 16)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "Registry Scanned:"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(32, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 16)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Cookies Scanned:"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(32, 240)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 16)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "Files Scanned:"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(32, 264)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 16)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Folders Scanned:"
        '
        'cs
        '
        Me.cs.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.cs.Location = New System.Drawing.Point(176, 192)
        Me.cs.Name = "cs"
        Me.cs.Size = New System.Drawing.Size(128, 16)
        Me.cs.TabIndex = 37
        Me.cs.Text = "0"
        '
        'rs
        '
        Me.rs.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.rs.Location = New System.Drawing.Point(176, 216)
        Me.rs.Name = "rs"
        Me.rs.Size = New System.Drawing.Size(128, 16)
        Me.rs.TabIndex = 38
        Me.rs.Text = "0"
        '
        'fs
        '
        Me.fs.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.fs.Location = New System.Drawing.Point(176, 240)
        Me.fs.Name = "fs"
        Me.fs.Size = New System.Drawing.Size(128, 16)
        Me.fs.TabIndex = 39
        Me.fs.Text = "0"
        '
        'fls
        '
        Me.fls.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.fls.Location = New System.Drawing.Point(176, 264)
        Me.fls.Name = "fls"
        Me.fls.Size = New System.Drawing.Size(128, 16)
        Me.fls.TabIndex = 40
        Me.fls.Text = "0"
        '
        'cf
        '
        Me.cf.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.cf.Location = New System.Drawing.Point(344, 192)
        Me.cf.Name = "cf"
        Me.cf.Size = New System.Drawing.Size(128, 16)
        Me.cf.TabIndex = 41
        Me.cf.Text = "0"
        '
        'rf
        '
        Me.rf.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.rf.Location = New System.Drawing.Point(344, 216)
        Me.rf.Name = "rf"
        Me.rf.Size = New System.Drawing.Size(128, 16)
        Me.rf.TabIndex = 42
        Me.rf.Text = "0"
        '
        'ff
        '
        Me.ff.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ff.Location = New System.Drawing.Point(344, 240)
        Me.ff.Name = "ff"
        Me.ff.Size = New System.Drawing.Size(128, 16)
        Me.ff.TabIndex = 43
        Me.ff.Text = "0"
        '
        'flf
        '
        Me.flf.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.flf.Location = New System.Drawing.Point(344, 264)
        Me.flf.Name = "flf"
        Me.flf.Size = New System.Drawing.Size(128, 16)
        Me.flf.TabIndex = 44
        Me.flf.Text = "0"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(144, 24)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Scan in Progress"
        '
        'ScanStatus
        '
        Me.ScanStatus.Interval = 5000
        '
        'StatusLib
        '
        Me.StatusLib.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.StatusLib.ImageSize = New System.Drawing.Size(46, 38)
        Me.StatusLib.ImageStream = CType(resources.GetObject("StatusLib.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.StatusLib.TransparentColor = System.Drawing.Color.Transparent
        '
        'StatusLabel
        '
        Me.StatusLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.StatusLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StatusLabel.ImageIndex = 0
        Me.StatusLabel.ImageList = Me.StatusLib
        Me.StatusLabel.Location = New System.Drawing.Point(552, 8)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(48, 40)
        Me.StatusLabel.TabIndex = 46
        '
        'DataStatus
        '
        Me.DataStatus.Enabled = True
        Me.DataStatus.Interval = 300
        '
        'ScanImage
        '
        Me.ScanImage.Enabled = True
        '
        'q1
        '
        Me.q1.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.q1.ImageIndex = 4
        Me.q1.ImageList = Me.SPYLib1
        Me.q1.Location = New System.Drawing.Point(168, 139)
        Me.q1.Name = "q1"
        Me.q1.Size = New System.Drawing.Size(72, 32)
        Me.q1.TabIndex = 48
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(8, 136)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(600, 40)
        Me.PictureBox3.TabIndex = 56
        Me.PictureBox3.TabStop = False
        '
        'noscan1
        '
        Me.noscan1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.noscan1.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.noscan1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.noscan1.Location = New System.Drawing.Point(8, 136)
        Me.noscan1.Name = "noscan1"
        Me.noscan1.Size = New System.Drawing.Size(600, 152)
        Me.noscan1.TabIndex = 57
        Me.noscan1.TabStop = False
        '
        'noscan2
        '
        Me.noscan2.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.noscan2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noscan2.Location = New System.Drawing.Point(16, 144)
        Me.noscan2.Name = "noscan2"
        Me.noscan2.Size = New System.Drawing.Size(184, 24)
        Me.noscan2.TabIndex = 58
        Me.noscan2.Text = "No Scan in Progress"
        '
        'PB
        '
        Me.PB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB.BackgroundImage = CType(resources.GetObject("PB.BackgroundImage"), System.Drawing.Image)
        Me.PB.Image = CType(resources.GetObject("PB.Image"), System.Drawing.Image)
        Me.PB.Location = New System.Drawing.Point(0, 0)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(616, 116)
        Me.PB.TabIndex = 60
        Me.PB.TabStop = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(16, 288)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(376, 16)
        Me.Label8.TabIndex = 61
        Me.Label8.Text = "Scanning status may be delayed by up to 5 seconds."
        '
        'AnitSpyware
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScale = False
        Me.ClientSize = New System.Drawing.Size(616, 565)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.StopScan)
        Me.Controls.Add(Me.StartScan)
        Me.Controls.Add(Me.noscan2)
        Me.Controls.Add(Me.noscan1)
        Me.Controls.Add(Me.q1)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.flf)
        Me.Controls.Add(Me.ff)
        Me.Controls.Add(Me.rf)
        Me.Controls.Add(Me.cf)
        Me.Controls.Add(Me.fls)
        Me.Controls.Add(Me.fs)
        Me.Controls.Add(Me.rs)
        Me.Controls.Add(Me.cs)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Check)
        Me.Controls.Add(Me.sstime)
        Me.Controls.Add(Me.ipaddress)
        Me.Controls.Add(Me.PuterName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RemoveItems)
        Me.Controls.Add(Me.IILabel)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Refreshstatus)
        Me.Controls.Add(Me.InfectedItems)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PB)
        Me.Controls.Add(Me.PictureBox7)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(624, 592)
        Me.Name = "AnitSpyware"
        Me.Text = "AnitSpyware Manager"
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
