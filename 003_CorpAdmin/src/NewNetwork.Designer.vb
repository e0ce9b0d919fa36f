Partial Class NewNetwork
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

    Friend WithEvents NetworkName As System.Windows.Forms.TextBox
    Friend WithEvents Range1 As Corp_Admin.ipTextBox
    Friend WithEvents Range2 As Corp_Admin.ipTextBox
    Friend WithEvents CheckAll As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NewNetwork))
        Me.NetworkName = New System.Windows.Forms.TextBox
        Me.CheckAll = New System.Windows.Forms.Button
        Me.Range1 = New Corp_Admin.ipTextBox
        Me.Range2 = New Corp_Admin.ipTextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'NetworkName
        '
        Me.NetworkName.Location = New System.Drawing.Point(88, 24)
        Me.NetworkName.Name = "NetworkName"
        Me.NetworkName.Size = New System.Drawing.Size(232, 20)
        Me.NetworkName.TabIndex = 0
        Me.NetworkName.Text = ""
        '
        'CheckAll
        '
        Me.CheckAll.Location = New System.Drawing.Point(88, 176)
        Me.CheckAll.Name = "CheckAll"
        Me.CheckAll.Size = New System.Drawing.Size(128, 24)
        Me.CheckAll.TabIndex = 6
        Me.CheckAll.Text = "Add This Network"
        '
        'Range1
        '
        Me.Range1.BackColor = System.Drawing.SystemColors.Window
        Me.Range1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Range1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Range1.IPaddress = "0.0.0.0"
        Me.Range1.Location = New System.Drawing.Point(88, 72)
        Me.Range1.Name = "Range1"
        Me.Range1.rangeAEnabled = True
        Me.Range1.rangeAMaximun = 255
        Me.Range1.rangeAMininum = 0
        Me.Range1.RangeAValue = 0
        Me.Range1.rangeBEnabled = True
        Me.Range1.rangeBMaximun = 255
        Me.Range1.rangeBMininum = 0
        Me.Range1.RangeBValue = 0
        Me.Range1.rangeCEnabled = True
        Me.Range1.rangeCMaximun = 255
        Me.Range1.rangeCMininum = 0
        Me.Range1.RangeCValue = 0
        Me.Range1.rangeDEnabled = True
        Me.Range1.rangeDMaximun = 255
        Me.Range1.rangeDMininum = 0
        Me.Range1.RangeDValue = 0
        Me.Range1.Size = New System.Drawing.Size(232, 24)
        Me.Range1.TabIndex = 2
        '
        'Range2
        '
        Me.Range2.BackColor = System.Drawing.SystemColors.Window
        Me.Range2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Range2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Range2.IPaddress = "0.0.0.0"
        Me.Range2.Location = New System.Drawing.Point(88, 128)
        Me.Range2.Name = "Range2"
        Me.Range2.rangeAEnabled = True
        Me.Range2.rangeAMaximun = 255
        Me.Range2.rangeAMininum = 0
        Me.Range2.RangeAValue = 0
        Me.Range2.rangeBEnabled = True
        Me.Range2.rangeBMaximun = 255
        Me.Range2.rangeBMininum = 0
        Me.Range2.RangeBValue = 0
        Me.Range2.rangeCEnabled = True
        Me.Range2.rangeCMaximun = 255
        Me.Range2.rangeCMininum = 0
        Me.Range2.RangeCValue = 0
        Me.Range2.rangeDEnabled = True
        Me.Range2.rangeDMaximun = 255
        Me.Range2.rangeDMininum = 0
        Me.Range2.RangeDValue = 0
        Me.Range2.Size = New System.Drawing.Size(232, 24)
        Me.Range2.TabIndex = 3
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.SlateGray
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(88, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 16)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Network Name:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2.Location = New System.Drawing.Point(88, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 16)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Managed Range Starting IP"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label3.Location = New System.Drawing.Point(88, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(168, 16)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Managed Range Ending IP"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.SlateGray
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(80, 288)
        Me.PictureBox2.TabIndex = 16
        Me.PictureBox2.TabStop = False
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Location = New System.Drawing.Point(88, 224)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(280, 72)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "This allows you to manage more than one class ""C"" ip subset, or partial ip ranges" & _
            ".  Simply enter your starting and ending ranges.  The Network Name is simply for" & _
            " reference, and example would be ""Store #1"""
        '
        'NewNetwork
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScale = False
        Me.ClientSize = New System.Drawing.Size(386, 287)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Range2)
        Me.Controls.Add(Me.Range1)
        Me.Controls.Add(Me.CheckAll)
        Me.Controls.Add(Me.NetworkName)
        Me.Controls.Add(Me.PictureBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(392, 312)
        Me.Name = "NewNetwork"
        Me.Text = "Manage Networks"
        Me.ResumeLayout(False)

    End Sub

End Class
