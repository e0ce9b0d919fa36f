Partial Class network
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NetName As System.Windows.Forms.TextBox
    Friend WithEvents NetIP1 As ipTextBox
    Friend WithEvents AddNet As System.Windows.Forms.Button
    Friend WithEvents NetIP2 As ipTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(network))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.NetName = New System.Windows.Forms.TextBox
        Me.NetIP1 = New BelreTo.ipTextBox
        Me.AddNet = New System.Windows.Forms.Button
        Me.NetIP2 = New BelreTo.ipTextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(137, Byte), CType(168, Byte), CType(180, Byte))
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.NetName)
        Me.Panel1.Controls.Add(Me.NetIP1)
        Me.Panel1.Controls.Add(Me.AddNet)
        Me.Panel1.Controls.Add(Me.NetIP2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(296, 272)
        Me.Panel1.TabIndex = 31
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(64, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(208, 16)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "IP Address starting and Ending Ranges"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(64, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 16)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Name of this Network"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Location = New System.Drawing.Point(8, 208)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(280, 64)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "This allows you to manage more than one class ""C"" ip subset, or partial ip range" & _
            "s.  Simply enter your starting and ending ranges.  The Network Name is simply fo" & _
            "r reference, and example would be ""Store #1"""
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(72, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(208, 24)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Manually Add a Network"
        '
        'NetName
        '
        Me.NetName.Location = New System.Drawing.Point(64, 56)
        Me.NetName.Name = "NetName"
        Me.NetName.Size = New System.Drawing.Size(176, 20)
        Me.NetName.TabIndex = 28
        Me.NetName.Text = ""
        '
        'NetIP1
        '
        Me.NetIP1.BackColor = System.Drawing.SystemColors.Window
        Me.NetIP1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NetIP1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NetIP1.IPaddress = "0.0.0.0"
        Me.NetIP1.Location = New System.Drawing.Point(64, 104)
        Me.NetIP1.Name = "NetIP1"
        Me.NetIP1.rangeAEnabled = True
        Me.NetIP1.rangeAMaximun = 255
        Me.NetIP1.rangeAMininum = 0
        Me.NetIP1.RangeAValue = 0
        Me.NetIP1.rangeBEnabled = True
        Me.NetIP1.rangeBMaximun = 255
        Me.NetIP1.rangeBMininum = 0
        Me.NetIP1.RangeBValue = 0
        Me.NetIP1.rangeCEnabled = True
        Me.NetIP1.rangeCMaximun = 255
        Me.NetIP1.rangeCMininum = 0
        Me.NetIP1.RangeCValue = 0
        Me.NetIP1.rangeDEnabled = True
        Me.NetIP1.rangeDMaximun = 255
        Me.NetIP1.rangeDMininum = 0
        Me.NetIP1.RangeDValue = 0
        Me.NetIP1.Size = New System.Drawing.Size(176, 24)
        Me.NetIP1.TabIndex = 24
        '
        'AddNet
        '
        Me.AddNet.BackColor = System.Drawing.Color.Gray
        Me.AddNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddNet.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(64, Byte), CType(0, Byte))
        Me.AddNet.Image = CType(resources.GetObject("AddNet.Image"), System.Drawing.Image)
        Me.AddNet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AddNet.Location = New System.Drawing.Point(64, 168)
        Me.AddNet.Name = "AddNet"
        Me.AddNet.Size = New System.Drawing.Size(176, 32)
        Me.AddNet.TabIndex = 27
        Me.AddNet.Text = "Add Network >>"
        Me.AddNet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NetIP2
        '
        Me.NetIP2.BackColor = System.Drawing.SystemColors.Window
        Me.NetIP2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NetIP2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NetIP2.IPaddress = "0.0.0.0"
        Me.NetIP2.Location = New System.Drawing.Point(64, 136)
        Me.NetIP2.Name = "NetIP2"
        Me.NetIP2.rangeAEnabled = False
        Me.NetIP2.rangeAMaximun = 255
        Me.NetIP2.rangeAMininum = 0
        Me.NetIP2.RangeAValue = 0
        Me.NetIP2.rangeBEnabled = False
        Me.NetIP2.rangeBMaximun = 255
        Me.NetIP2.rangeBMininum = 0
        Me.NetIP2.RangeBValue = 0
        Me.NetIP2.rangeCEnabled = False
        Me.NetIP2.rangeCMaximun = 255
        Me.NetIP2.rangeCMininum = 0
        Me.NetIP2.RangeCValue = 0
        Me.NetIP2.rangeDEnabled = True
        Me.NetIP2.rangeDMaximun = 255
        Me.NetIP2.rangeDMininum = 0
        Me.NetIP2.RangeDValue = 0
        Me.NetIP2.Size = New System.Drawing.Size(176, 24)
        Me.NetIP2.TabIndex = 30
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 48)
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(208, 16)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Start"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(32, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(208, 16)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "End"
        '
        'network
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScale = False
        Me.ClientSize = New System.Drawing.Size(296, 269)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(304, 296)
        Me.Name = "network"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELBELOR Corporate: New Network"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
