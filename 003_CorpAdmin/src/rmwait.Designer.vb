Partial Class rmwait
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
    Friend WithEvents TBImg As System.Windows.Forms.ImageList
    Friend WithEvents TermClient As AxRcsClient.AxTerminal
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents b1 As System.Windows.Forms.PictureBox
    Friend WithEvents b2 As System.Windows.Forms.PictureBox
    Friend WithEvents b3 As System.Windows.Forms.PictureBox
    Friend WithEvents rdtitle As System.Windows.Forms.PictureBox
    Friend WithEvents b1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents b1_2 As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rmwait))
        Me.TBImg = New System.Windows.Forms.ImageList(Me.components)
        Me.TermClient = New AxRcsClient.AxTerminal
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.b1 = New System.Windows.Forms.PictureBox
        Me.b2 = New System.Windows.Forms.PictureBox
        Me.b3 = New System.Windows.Forms.PictureBox
        Me.rdtitle = New System.Windows.Forms.PictureBox
        Me.b1_1 = New System.Windows.Forms.PictureBox
        Me.b1_2 = New System.Windows.Forms.PictureBox
        CType(Me.TermClient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TBImg
        '
        Me.TBImg.ImageSize = New System.Drawing.Size(162, 39)
        Me.TBImg.ImageStream = CType(resources.GetObject("TBImg.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TBImg.TransparentColor = System.Drawing.Color.Transparent
        '
        'TermClient
        '
        Me.TermClient.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TermClient.Location = New System.Drawing.Point(0, 64)
        Me.TermClient.Name = "TermClient"
        Me.TermClient.OcxState = CType(resources.GetObject("TermClient.OcxState"), System.Windows.Forms.AxHost.State)
        Me.TermClient.Size = New System.Drawing.Size(680, 292)
        Me.TermClient.TabIndex = 5
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(680, 60)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'b1
        '
        Me.b1.Image = CType(resources.GetObject("b1.Image"), System.Drawing.Image)
        Me.b1.Location = New System.Drawing.Point(0, 15)
        Me.b1.Name = "b1"
        Me.b1.Size = New System.Drawing.Size(80, 48)
        Me.b1.TabIndex = 7
        Me.b1.TabStop = False
        '
        'b2
        '
        Me.b2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b2.Image = CType(resources.GetObject("b2.Image"), System.Drawing.Image)
        Me.b2.Location = New System.Drawing.Point(80, 15)
        Me.b2.Name = "b2"
        Me.b2.Size = New System.Drawing.Size(80, 48)
        Me.b2.TabIndex = 8
        Me.b2.TabStop = False
        '
        'b3
        '
        Me.b3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b3.Image = CType(resources.GetObject("b3.Image"), System.Drawing.Image)
        Me.b3.Location = New System.Drawing.Point(160, 15)
        Me.b3.Name = "b3"
        Me.b3.Size = New System.Drawing.Size(80, 48)
        Me.b3.TabIndex = 9
        Me.b3.TabStop = False
        '
        'rdtitle
        '
        Me.rdtitle.Image = CType(resources.GetObject("rdtitle.Image"), System.Drawing.Image)
        Me.rdtitle.Location = New System.Drawing.Point(0, 0)
        Me.rdtitle.Name = "rdtitle"
        Me.rdtitle.Size = New System.Drawing.Size(128, 14)
        Me.rdtitle.TabIndex = 10
        Me.rdtitle.TabStop = False
        '
        'b1_1
        '
        Me.b1_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b1_1.Image = CType(resources.GetObject("b1_1.Image"), System.Drawing.Image)
        Me.b1_1.Location = New System.Drawing.Point(0, 15)
        Me.b1_1.Name = "b1_1"
        Me.b1_1.Size = New System.Drawing.Size(80, 48)
        Me.b1_1.TabIndex = 11
        Me.b1_1.TabStop = False
        '
        'b1_2
        '
        Me.b1_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b1_2.Image = CType(resources.GetObject("b1_2.Image"), System.Drawing.Image)
        Me.b1_2.Location = New System.Drawing.Point(0, 15)
        Me.b1_2.Name = "b1_2"
        Me.b1_2.Size = New System.Drawing.Size(80, 48)
        Me.b1_2.TabIndex = 12
        Me.b1_2.TabStop = False
        '
        'rmwait
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScale = False
        Me.ClientSize = New System.Drawing.Size(680, 357)
        Me.Controls.Add(Me.b1_2)
        Me.Controls.Add(Me.b1_1)
        Me.Controls.Add(Me.rdtitle)
        Me.Controls.Add(Me.b3)
        Me.Controls.Add(Me.b2)
        Me.Controls.Add(Me.b1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TermClient)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(688, 384)
        Me.Name = "rmwait"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Secure Remote Desktop"
        CType(Me.TermClient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
