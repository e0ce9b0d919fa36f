Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>Sets a control's place, size and text, and puts it on its page.</summary>
    Private Shared Sub Place(ByVal Page As Control, ByVal C As Control, ByVal X As Integer, ByVal Y As Integer, ByVal W As Integer, ByVal H As Integer, Optional ByVal Text As String = Nothing)
        C.Location = New System.Drawing.Point(X, Y)
        C.Size = New System.Drawing.Size(W, H)
        If Text IsNot Nothing Then C.Text = Text
        Page.Controls.Add(C)
    End Sub

    ''' <summary>
    ''' Sizes the columns from List.Width, so the list has to be given its size by Place before this
    ''' call, as each caller in this file does.
    ''' </summary>
    Private Shared Sub Columns(ByVal List As ListView, ByVal ParamArray Headers() As ColumnHeader)
        List.View = View.Details
        List.FullRowSelect = True
        List.Font = New System.Drawing.Font("Verdana", 8.25!)
        List.Columns.AddRange(Headers)
        For Each H As ColumnHeader In Headers
            ' The width, less 24 pixels, is split evenly using integer division: a 600-wide list
            ' with three headers gives each column (600 - 24) \ 3 = 192.
            H.Width = (List.Width - 24) \ Headers.Length
        Next
    End Sub

    ''' <summary>Lays out the users (t5), software (t6) and reports (t7) pages.</summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Dim PageColor As System.Drawing.Color = System.Drawing.Color.FromArgb(211, 213, 239)

        ' t5: console users and live sessions
        Label46.Size = New System.Drawing.Size(336, 16)
        Label46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Label46.Text = "Kick a User"
        Place(t5, Label9, 64, 32, 400, 16, "Administration Console Users")
        Place(t5, AllUsers, 64, 56, 600, 200)
        UserCol.Text = "Username"
        NameCol.Text = "Name"
        AccountCol.Text = "Account"
        Columns(AllUsers, UserCol, NameCol, AccountCol)
        Place(t5, AddUser, 680, 56, 120, 24, "Add User")
        Place(t5, UpdateUser, 680, 88, 120, 24, "Update User")
        Place(t5, RMUser, 680, 120, 120, 24, "Remove User")
        Place(t5, Label43, 680, 160, 200, 96, "Users log on to this console with these names. Passwords are kept encrypted on the server.")
        Place(t5, Label2, 64, 264, 400, 16, "Users Logged In")
        Place(t5, AllLoggedUsers, 64, 288, 340, 200)
        ColumnHeader14.Text = "Username"
        ColumnHeader15.Text = "IP Address"
        ColumnHeader16.Text = "Logged In"
        Columns(AllLoggedUsers, ColumnHeader14, ColumnHeader15, ColumnHeader16)
        Place(t5, KickUser, 424, 488, 120, 24, "Kick User")
        Place(t5, Label44, 424, 288, 336, 96, "Each session stays open while its console talks to the server; an idle session ends after two minutes.")
        Place(t5, PictureBox9, 24, 16, 32, 32)
        Place(t5, PictureBox17, 424, 256, 32, 32)
        Place(t5, PictureBox5, 8, 8, 877, 2)
        Place(t5, PictureBox24, 8, 256, 877, 2)
        Place(t5, PictureBox25, 8, 520, 877, 2)
        For Each P As PictureBox In {PictureBox9, PictureBox17, PictureBox5, PictureBox24, PictureBox25}
            P.BackColor = PageColor
        Next

        ' t6: software packages and the installed-software search
        t6.BackColor = PageColor
        t6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        t6.ImageIndex = 3
        t6.Location = New System.Drawing.Point(4, 24)
        t6.Name = "t6"
        t6.Size = New System.Drawing.Size(893, 540)
        t6.Text = "Software  "
        Place(t6, H8, 24, 56, 32, 32)
        Place(t6, H9, 24, 288, 32, 32)
        H8.Image = CType(resources.GetObject("H8.Image"), System.Drawing.Image)
        H9.Image = CType(resources.GetObject("H9.Image"), System.Drawing.Image)
        H8.Cursor = Cursors.Help
        H9.Cursor = Cursors.Help
        Place(t6, Label15, 64, 32, 400, 16, "Software Packages")
        Place(t6, AllMSI, 64, 56, 600, 200)
        ColumnHeader17.Text = "Package"
        ColumnHeader18.Text = "Address"
        ColumnHeader19.Text = "Needs Login"
        Columns(AllMSI, ColumnHeader17, ColumnHeader18, ColumnHeader19)
        Place(t6, AddMSI, 680, 56, 120, 24, "Add Package")
        Place(t6, UpdateMSI, 680, 88, 120, 24, "Update Package")
        Place(t6, RMMSI, 680, 120, 120, 24, "Remove Package")
        Place(t6, SoftwareLabel, 64, 264, 400, 16, "Search Installed Software")
        Place(t6, SearchQuery, 64, 288, 480, 20)
        Place(t6, StartSoftSearch, 552, 286, 112, 24, "Search")
        Place(t6, SoftwareResults, 64, 320, 600, 192)
        ColumnHeader20.Text = "Computer"
        ColumnHeader21.Text = "IP Address"
        ColumnHeader22.Text = "Software"
        Columns(SoftwareResults, ColumnHeader20, ColumnHeader21, ColumnHeader22)
        Place(t6, PictureBox34, 680, 288, 48, 48)
        Place(t6, PictureBox14, 24, 16, 32, 32)
        Place(t6, PictureBox15, 8, 256, 877, 2)
        Place(t6, PictureBox16, 8, 520, 877, 2)
        Place(t6, PictureBox26, 8, 8, 877, 2)
        For Each P As PictureBox In {PictureBox34, PictureBox14, PictureBox15, PictureBox16, PictureBox26}
            P.BackColor = PageColor
        Next

        ' t7: reports; PictureBox32 and PictureBox31 are the backgrounds, so they go on last
        t7.BackColor = PageColor
        t7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        t7.ImageIndex = 8
        t7.Location = New System.Drawing.Point(4, 24)
        t7.Name = "t7"
        t7.Size = New System.Drawing.Size(893, 540)
        t7.Text = "Reports  "
        Place(t7, H10, 848, 16, 32, 32)
        H10.Image = CType(resources.GetObject("H10.Image"), System.Drawing.Image)
        H10.Cursor = Cursors.Help
        Place(t7, Label20, 72, 16, 240, 16)
        Dim Row As Integer = 40
        For Each R() As Control In {New Control() {R1, R11, R_1, R1d}, New Control() {R2, R22, R_2, r2D}, New Control() {R3, R33, R_3, r3d}}
            Place(t7, R(0), 72, Row, 152, 20)
            Place(t7, R(1), 228, Row, 100, 21)
            Place(t7, R(2), 332, Row, 64, 20)
            Place(t7, R(3), 400, Row + 2, 40, 16)
            CType(R(1), ComboBox).Items.AddRange(New Object() {"Less Than", "Greater Than"})
            R(1).Text = "Less Than"
            CType(R(2), NumericUpDown).Maximum = 100000
            Row += 24
        Next
        R1.Text = "Free Disk Space"
        R2.Text = "Total Disk Space"
        R3.Text = "Total RAM"
        R1d.Text = "GB"
        r2D.Text = "GB"
        r3d.Text = "MB"
        Place(t7, D1, 480, 8, 232, 24, "Any Time")
        D1.Checked = True
        Place(t7, D4, 480, 80, 232, 24, "Last on my Network Before:")
        Place(t7, DateTime, 712, 44, 150, 20)
        Place(t7, OS, 480, 104, 220, 21)
        OS.Items.AddRange(New Object() {"All Operating Systems", "Windows", "Linux", "Debian"})
        OS.Text = "All Operating Systems"
        Place(t7, GenReport, 712, 100, 150, 24, "Generate Report")
        Place(t7, C4, 384, 160, 136, 16, "Operating System")
        Place(t7, C7, 528, 160, 168, 16, "Hard Drive Space")
        Place(t7, C8, 696, 136, 120, 16, "RAM")
        Place(t7, ResultCount, 16, 508, 240, 16, "0 Results Found")
        Place(t7, Save_Text, 560, 504, 96, 22, "Save Text")
        Place(t7, Save_CVS, 664, 504, 96, 22, "Save CSV")
        Place(t7, Save_XML, 768, 504, 96, 22, "Save XML")
        Place(t7, PictureBox35, 16, 16, 48, 48)
        PictureBox35.BackColor = PageColor
        For Each C As Control In {D2, D3, C1, C2, C3, C5, C6, Label31, AllReports, PictureBox33, PictureBox32, PictureBox31}
            t7.Controls.Add(C)
        Next
    End Sub
End Class
