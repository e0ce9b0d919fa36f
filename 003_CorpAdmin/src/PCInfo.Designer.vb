Partial Class PCInfo

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PCName As System.Windows.Forms.Label
    Friend WithEvents HostName As System.Windows.Forms.Label
    Friend WithEvents IPAddress As System.Windows.Forms.Label
    Friend WithEvents MCaddress As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OSINFO As System.Windows.Forms.Label
    Friend WithEvents LGUSER As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents IM1 As System.Windows.Forms.ImageList
    Friend WithEvents IECOM As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents RUNSRT As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents snap As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents SaveSnapshot As System.Windows.Forms.Button
    Friend WithEvents NoDataPanel As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents HRDUSE As System.Windows.Forms.ListView
    Friend WithEvents Drive_Letter As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RAMUSE As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents INSTALLEDAPP As System.Windows.Forms.ListView
    Friend WithEvents RUNAPP As System.Windows.Forms.ListView
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents IEHistory As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents p1 As System.Windows.Forms.Label
    Friend WithEvents p2 As System.Windows.Forms.Label
    Friend WithEvents p3 As System.Windows.Forms.Label
    Friend WithEvents PB As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PCInfo))
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PCName = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.HostName = New System.Windows.Forms.Label
        Me.IPAddress = New System.Windows.Forms.Label
        Me.MCaddress = New System.Windows.Forms.Label
        Me.IM1 = New System.Windows.Forms.ImageList(Me.components)
        Me.RUNSRT = New System.Windows.Forms.ListView
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.IECOM = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.LGUSER = New System.Windows.Forms.Label
        Me.OSINFO = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.snap = New System.Windows.Forms.Label
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.SaveSnapshot = New System.Windows.Forms.Button
        Me.NoDataPanel = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.p3 = New System.Windows.Forms.Label
        Me.p2 = New System.Windows.Forms.Label
        Me.p1 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.HRDUSE = New System.Windows.Forms.ListView
        Me.Drive_Letter = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.RAMUSE = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.INSTALLEDAPP = New System.Windows.Forms.ListView
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.RUNAPP = New System.Windows.Forms.ListView
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.IEHistory = New System.Windows.Forms.ListView
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.PB = New System.Windows.Forms.PictureBox
        Me.NoDataPanel.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(8, 0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox6.TabIndex = 20
        Me.PictureBox6.TabStop = False
        '
        'PCName
        '
        Me.PCName.BackColor = System.Drawing.Color.Transparent
        Me.PCName.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PCName.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.PCName.Location = New System.Drawing.Point(64, 8)
        Me.PCName.Name = "PCName"
        Me.PCName.Size = New System.Drawing.Size(288, 32)
        Me.PCName.TabIndex = 21
        Me.PCName.Text = "DemoStation"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Computer Name:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(344, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "IP Address:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.Location = New System.Drawing.Point(344, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "MAC Address:"
        '
        'HostName
        '
        Me.HostName.BackColor = System.Drawing.Color.Transparent
        Me.HostName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HostName.ForeColor = System.Drawing.Color.Navy
        Me.HostName.Location = New System.Drawing.Point(128, 64)
        Me.HostName.Name = "HostName"
        Me.HostName.Size = New System.Drawing.Size(184, 16)
        Me.HostName.TabIndex = 25
        Me.HostName.Text = "Demostation"
        '
        'IPAddress
        '
        Me.IPAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IPAddress.BackColor = System.Drawing.Color.Transparent
        Me.IPAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IPAddress.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.IPAddress.Location = New System.Drawing.Point(432, 64)
        Me.IPAddress.Name = "IPAddress"
        Me.IPAddress.Size = New System.Drawing.Size(264, 16)
        Me.IPAddress.TabIndex = 26
        Me.IPAddress.Text = "192.168.1.30"
        '
        'MCaddress
        '
        Me.MCaddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MCaddress.BackColor = System.Drawing.Color.Transparent
        Me.MCaddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MCaddress.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.MCaddress.Location = New System.Drawing.Point(432, 80)
        Me.MCaddress.Name = "MCaddress"
        Me.MCaddress.Size = New System.Drawing.Size(104, 16)
        Me.MCaddress.TabIndex = 27
        Me.MCaddress.Text = "12:23:12:21:24"
        '
        'IM1
        '
        Me.IM1.ImageSize = New System.Drawing.Size(16, 16)
        Me.IM1.ImageStream = CType(resources.GetObject("IM1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IM1.TransparentColor = System.Drawing.Color.Transparent
        '
        'RUNSRT
        '
        Me.RUNSRT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RUNSRT.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.RUNSRT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RUNSRT.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9})
        Me.RUNSRT.FullRowSelect = True
        Me.RUNSRT.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.RUNSRT.LabelEdit = True
        Me.RUNSRT.Location = New System.Drawing.Point(8, 72)
        Me.RUNSRT.MultiSelect = False
        Me.RUNSRT.Name = "RUNSRT"
        Me.RUNSRT.Size = New System.Drawing.Size(672, 203)
        Me.RUNSRT.SmallImageList = Me.IM1
        Me.RUNSRT.TabIndex = 62
        Me.RUNSRT.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "File"
        Me.ColumnHeader8.Width = 200
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Execution Location"
        Me.ColumnHeader9.Width = 218
        '
        'IECOM
        '
        Me.IECOM.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IECOM.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.IECOM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IECOM.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.IECOM.FullRowSelect = True
        Me.IECOM.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.IECOM.LabelEdit = True
        Me.IECOM.Location = New System.Drawing.Point(8, 72)
        Me.IECOM.MultiSelect = False
        Me.IECOM.Name = "IECOM"
        Me.IECOM.Size = New System.Drawing.Size(672, 203)
        Me.IECOM.SmallImageList = Me.IM1
        Me.IECOM.TabIndex = 61
        Me.IECOM.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Type"
        Me.ColumnHeader4.Width = 103
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ClassID"
        Me.ColumnHeader5.Width = 165
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "File"
        Me.ColumnHeader6.Width = 150
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Registry Location"
        Me.ColumnHeader7.Width = 236
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(8, 32)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(32, 40)
        Me.PictureBox5.TabIndex = 59
        Me.PictureBox5.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(8, 32)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.TabIndex = 57
        Me.PictureBox3.TabStop = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label9.Location = New System.Drawing.Point(8, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(220, 16)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "Internet Explorer Objects:"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label10.Location = New System.Drawing.Point(8, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(212, 24)
        Me.Label10.TabIndex = 49
        Me.Label10.Text = "Application to run on Boot:"
        '
        'LGUSER
        '
        Me.LGUSER.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LGUSER.BackColor = System.Drawing.Color.Transparent
        Me.LGUSER.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LGUSER.ForeColor = System.Drawing.Color.Navy
        Me.LGUSER.Location = New System.Drawing.Point(128, 96)
        Me.LGUSER.Name = "LGUSER"
        Me.LGUSER.Size = New System.Drawing.Size(264, 16)
        Me.LGUSER.TabIndex = 54
        Me.LGUSER.Text = "No Data"
        '
        'OSINFO
        '
        Me.OSINFO.BackColor = System.Drawing.Color.Transparent
        Me.OSINFO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OSINFO.ForeColor = System.Drawing.Color.Navy
        Me.OSINFO.Location = New System.Drawing.Point(128, 80)
        Me.OSINFO.Name = "OSINFO"
        Me.OSINFO.Size = New System.Drawing.Size(184, 16)
        Me.OSINFO.TabIndex = 53
        Me.OSINFO.Text = "No Data"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "Current User:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Operating System:"
        '
        'PictureBox7
        '
        Me.PictureBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(496, 8)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox7.TabIndex = 43
        Me.PictureBox7.TabStop = False
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label12.Location = New System.Drawing.Point(528, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 16)
        Me.Label12.TabIndex = 44
        Me.Label12.Text = "Time of Snap Shot "
        '
        'snap
        '
        Me.snap.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.snap.BackColor = System.Drawing.Color.Transparent
        Me.snap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.snap.ForeColor = System.Drawing.Color.PowderBlue
        Me.snap.Location = New System.Drawing.Point(528, 24)
        Me.snap.Name = "snap"
        Me.snap.Size = New System.Drawing.Size(160, 16)
        Me.snap.TabIndex = 45
        Me.snap.Text = "no snap shot taken"
        '
        'PictureBox8
        '
        Me.PictureBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox8.BackColor = System.Drawing.Color.Silver
        Me.PictureBox8.Location = New System.Drawing.Point(0, 424)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(696, 24)
        Me.PictureBox8.TabIndex = 46
        Me.PictureBox8.TabStop = False
        '
        'SaveSnapshot
        '
        Me.SaveSnapshot.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveSnapshot.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SaveSnapshot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SaveSnapshot.Image = CType(resources.GetObject("SaveSnapshot.Image"), System.Drawing.Image)
        Me.SaveSnapshot.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveSnapshot.Location = New System.Drawing.Point(536, 425)
        Me.SaveSnapshot.Name = "SaveSnapshot"
        Me.SaveSnapshot.Size = New System.Drawing.Size(160, 20)
        Me.SaveSnapshot.TabIndex = 56
        Me.SaveSnapshot.Text = "Save SnapShot to Text File"
        Me.SaveSnapshot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NoDataPanel
        '
        Me.NoDataPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NoDataPanel.Controls.Add(Me.Label20)
        Me.NoDataPanel.Controls.Add(Me.Label19)
        Me.NoDataPanel.Controls.Add(Me.Label18)
        Me.NoDataPanel.Controls.Add(Me.Label17)
        Me.NoDataPanel.Controls.Add(Me.Label16)
        Me.NoDataPanel.Controls.Add(Me.Label15)
        Me.NoDataPanel.Controls.Add(Me.Label14)
        Me.NoDataPanel.Controls.Add(Me.PictureBox1)
        Me.NoDataPanel.Controls.Add(Me.Label13)
        Me.NoDataPanel.Location = New System.Drawing.Point(0, 120)
        Me.NoDataPanel.Name = "NoDataPanel"
        Me.NoDataPanel.Size = New System.Drawing.Size(696, 304)
        Me.NoDataPanel.TabIndex = 57
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(64, 184)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(216, 16)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "Allow incoming TCP traffic on port 8010"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(48, 168)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 16)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "Firewall Tips:"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(16, 144)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(488, 16)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "4: A Firewall may be active on this machine preventing propper communication over" & _
            " the network."
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 120)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(544, 16)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "3: SpyBouncer Server may not have probed this PC yet if it was recently discovere" & _
            "d on the network."
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(488, 16)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "2: Machine could be in the middle of a reboot or lockup."
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(16, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(488, 16)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "1: SpyBouncer Corporate Client Software may not be installed or running on target" & _
            " machine."
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 56)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(192, 16)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Possible Reasons:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(56, 48)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(64, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(296, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "No Data is available for this Network Computer."
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.ImageList = Me.IM1
        Me.TabControl1.Location = New System.Drawing.Point(0, 120)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(696, 304)
        Me.TabControl1.TabIndex = 58
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.p3)
        Me.TabPage1.Controls.Add(Me.p2)
        Me.TabPage1.Controls.Add(Me.p1)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.PictureBox4)
        Me.TabPage1.Controls.Add(Me.HRDUSE)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.RAMUSE)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(688, 277)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Hardware Stats"
        '
        'p3
        '
        Me.p3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.p3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.p3.Location = New System.Drawing.Point(448, 80)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(232, 18)
        Me.p3.TabIndex = 71
        Me.p3.Text = "No Data"
        '
        'p2
        '
        Me.p2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.p2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.p2.Location = New System.Drawing.Point(448, 56)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(232, 18)
        Me.p2.TabIndex = 70
        Me.p2.Text = "No Data"
        '
        'p1
        '
        Me.p1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.p1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.p1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.p1.Location = New System.Drawing.Point(448, 32)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(232, 18)
        Me.p1.TabIndex = 69
        Me.p1.Text = "No Data"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label25.Location = New System.Drawing.Point(312, 80)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(128, 18)
        Me.Label25.TabIndex = 68
        Me.Label25.Text = "Processor Speed:"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label24.Location = New System.Drawing.Point(328, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(104, 18)
        Me.Label24.TabIndex = 67
        Me.Label24.Text = "Processor Info:"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label23.Location = New System.Drawing.Point(304, 32)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(128, 18)
        Me.Label23.TabIndex = 66
        Me.Label23.Text = "Processor Vendor:"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(8, 32)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox4.TabIndex = 64
        Me.PictureBox4.TabStop = False
        '
        'HRDUSE
        '
        Me.HRDUSE.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HRDUSE.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.HRDUSE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HRDUSE.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Drive_Letter, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.HRDUSE.FullRowSelect = True
        Me.HRDUSE.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.HRDUSE.Location = New System.Drawing.Point(8, 112)
        Me.HRDUSE.MultiSelect = False
        Me.HRDUSE.Name = "HRDUSE"
        Me.HRDUSE.Size = New System.Drawing.Size(672, 144)
        Me.HRDUSE.SmallImageList = Me.IM1
        Me.HRDUSE.TabIndex = 65
        Me.HRDUSE.View = System.Windows.Forms.View.Details
        '
        'Drive_Letter
        '
        Me.Drive_Letter.Text = "Drive Letter"
        Me.Drive_Letter.Width = 93
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "File System"
        Me.ColumnHeader1.Width = 93
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Free Space"
        Me.ColumnHeader2.Width = 115
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Total Space"
        Me.ColumnHeader3.Width = 102
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(220, 18)
        Me.Label8.TabIndex = 62
        Me.Label8.Text = "Hard Drive Status"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Location = New System.Drawing.Point(272, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(176, 18)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "System Memory Status:"
        '
        'RAMUSE
        '
        Me.RAMUSE.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.RAMUSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RAMUSE.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.RAMUSE.Location = New System.Drawing.Point(448, 8)
        Me.RAMUSE.Name = "RAMUSE"
        Me.RAMUSE.Size = New System.Drawing.Size(232, 18)
        Me.RAMUSE.TabIndex = 63
        Me.RAMUSE.Text = "No Data"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.PictureBox3)
        Me.TabPage2.Controls.Add(Me.IECOM)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(688, 277)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "IE Objects"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.RUNSRT)
        Me.TabPage3.Controls.Add(Me.PictureBox5)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(688, 277)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Applications Run on Boot"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.INSTALLEDAPP)
        Me.TabPage4.Controls.Add(Me.PictureBox9)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.ImageIndex = 4
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(688, 277)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Installed Applications"
        '
        'INSTALLEDAPP
        '
        Me.INSTALLEDAPP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.INSTALLEDAPP.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.INSTALLEDAPP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.INSTALLEDAPP.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11})
        Me.INSTALLEDAPP.FullRowSelect = True
        Me.INSTALLEDAPP.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.INSTALLEDAPP.LabelEdit = True
        Me.INSTALLEDAPP.Location = New System.Drawing.Point(8, 72)
        Me.INSTALLEDAPP.MultiSelect = False
        Me.INSTALLEDAPP.Name = "INSTALLEDAPP"
        Me.INSTALLEDAPP.Size = New System.Drawing.Size(672, 195)
        Me.INSTALLEDAPP.SmallImageList = Me.IM1
        Me.INSTALLEDAPP.TabIndex = 69
        Me.INSTALLEDAPP.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Application Name"
        Me.ColumnHeader11.Width = 413
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(8, 32)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(32, 40)
        Me.PictureBox9.TabIndex = 68
        Me.PictureBox9.TabStop = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label21.Location = New System.Drawing.Point(8, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(204, 24)
        Me.Label21.TabIndex = 67
        Me.Label21.Text = "Installed Applications:"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.RUNAPP)
        Me.TabPage5.Controls.Add(Me.PictureBox10)
        Me.TabPage5.Controls.Add(Me.Label22)
        Me.TabPage5.ImageIndex = 3
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(688, 277)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Running Applications"
        '
        'RUNAPP
        '
        Me.RUNAPP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RUNAPP.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.RUNAPP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RUNAPP.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10})
        Me.RUNAPP.FullRowSelect = True
        Me.RUNAPP.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.RUNAPP.LabelEdit = True
        Me.RUNAPP.Location = New System.Drawing.Point(8, 64)
        Me.RUNAPP.MultiSelect = False
        Me.RUNAPP.Name = "RUNAPP"
        Me.RUNAPP.Size = New System.Drawing.Size(672, 203)
        Me.RUNAPP.SmallImageList = Me.IM1
        Me.RUNAPP.TabIndex = 66
        Me.RUNAPP.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "File"
        Me.ColumnHeader10.Width = 413
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(8, 32)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(32, 40)
        Me.PictureBox10.TabIndex = 65
        Me.PictureBox10.TabStop = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label22.Location = New System.Drawing.Point(8, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(204, 24)
        Me.Label22.TabIndex = 64
        Me.Label22.Text = "Running Applications:"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.IEHistory)
        Me.TabPage6.Controls.Add(Me.PictureBox11)
        Me.TabPage6.Controls.Add(Me.Label5)
        Me.TabPage6.ImageIndex = 5
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(688, 277)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "IE History"
        '
        'IEHistory
        '
        Me.IEHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IEHistory.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.IEHistory.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IEHistory.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12})
        Me.IEHistory.FullRowSelect = True
        Me.IEHistory.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.IEHistory.LabelEdit = True
        Me.IEHistory.Location = New System.Drawing.Point(8, 72)
        Me.IEHistory.MultiSelect = False
        Me.IEHistory.Name = "IEHistory"
        Me.IEHistory.Size = New System.Drawing.Size(672, 200)
        Me.IEHistory.SmallImageList = Me.IM1
        Me.IEHistory.TabIndex = 67
        Me.IEHistory.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "URL"
        Me.ColumnHeader12.Width = 413
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(8, 32)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox11.TabIndex = 49
        Me.PictureBox11.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Location = New System.Drawing.Point(8, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(220, 16)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "Internet Explorer History"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(8, 464)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 40)
        Me.PictureBox2.TabIndex = 56
        Me.PictureBox2.TabStop = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label11.Location = New System.Drawing.Point(8, 440)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(204, 24)
        Me.Label11.TabIndex = 51
        Me.Label11.Text = "Running Applications:"
        '
        'PB
        '
        Me.PB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB.BackgroundImage = CType(resources.GetObject("PB.BackgroundImage"), System.Drawing.Image)
        Me.PB.Image = CType(resources.GetObject("PB.Image"), System.Drawing.Image)
        Me.PB.Location = New System.Drawing.Point(0, 0)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(696, 116)
        Me.PB.TabIndex = 59
        Me.PB.TabStop = False
        '
        'PCInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScale = False
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(696, 445)
        Me.Controls.Add(Me.NoDataPanel)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.SaveSnapshot)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.snap)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.MCaddress)
        Me.Controls.Add(Me.IPAddress)
        Me.Controls.Add(Me.HostName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PCName)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LGUSER)
        Me.Controls.Add(Me.OSINFO)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PB)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(704, 472)
        Me.Name = "PCInfo"
        Me.Text = "TELBELOR Corporate: PC Details"
        Me.NoDataPanel.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
