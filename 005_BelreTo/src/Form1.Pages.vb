' Runs a step-by-step setup wizard for a server that runs as a Windows service. A timer polls the
' service and shows its state on the first page. ShowCorrectPage swaps one tab page at a time into
' TabControl1 for each step, and step 1 may stop the service before going on to the steps or to
' the activation page, depending on LoadLic. Later steps fill the network and user list views; the
' save button writes them to NetworkList.xml and DB.xml beside the executable and closes the form.
' On closing, ShowStart decides whether the service is restarted silently and the admin console
' launched, or the user is asked first.
Imports Microsoft.Win32
Imports System.ServiceProcess
Imports System.IO
Imports System.Net
Imports System.Windows.Forms.ListBox
Imports System.Xml
Imports system.text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region " Page Handling Code "
    ''' <summary>
    ''' SetBG runs first so the labels are re-parented onto their page pictures before any page is
    ''' shown. After the removals only tp_step1 remains, which is the single-tab state that
    ''' ShowCorrectPage depends on.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetBG()
        lbl_step.Parent = PictureBox1
        Label2.Parent = PictureBox1
        TabControl1.Controls.Remove(tp_step2)
        TabControl1.Controls.Remove(tp_step3)
        TabControl1.Controls.Remove(tp_step4)
        TabControl1.Controls.Remove(tp_step5)
        TabControl1.Controls.Remove(tp_step6)
        TabControl1.Controls.Remove(tp_reg)
        lbl_step.Text = "Step 1"
        ShowCorrectPage(0)
    End Sub

    ''' <summary>
    ''' Removes only the selected tab, so it relies on exactly one tab being present at a time, then
    ''' adds the page for page_index and sets the caption. Indices 0 to 5 are the wizard steps in
    ''' order and 6 is the activation page. An index outside 0 to 6 removes the current tab and adds
    ''' nothing, which leaves the control empty. Every index except 0 sets ShowStart to 1, and
    ''' Form1_Closing reads that flag.
    ''' </summary>
    Private Sub ShowCorrectPage(ByVal page_index As Integer)

        'First, remove all other tabs and clear their contents
        'No need to have extra invisible tabs doing who
        'knows what in the background!

        TabControl1.Controls.Remove(TabControl1.SelectedTab)

        ' Now, display the correct one

        Select Case page_index
            Case 0
                TabControl1.Controls.Add(tp_step1)
                lbl_step.Text = "Step 1"
            Case 1
                ShowStart = 1
                TabControl1.Controls.Add(tp_step2)
                lbl_step.Text = "Step 2"
            Case 2
                ShowStart = 1
                TabControl1.Controls.Add(tp_step3)
                lbl_step.Text = "Step 3"
            Case 3
                ShowStart = 1
                TabControl1.Controls.Add(tp_step4)
                lbl_step.Text = "Step 4"
            Case 4
                ShowStart = 1
                TabControl1.Controls.Add(tp_step5)
                lbl_step.Text = "Step 5"
            ' Select Case matches by value, so listing 6 before 5 does not change which page is
            ' shown.
            Case 6
                ShowStart = 1
                TabControl1.Controls.Add(tp_reg)
                lbl_step.Text = "Activate"
            Case 5
                ShowStart = 1
                TabControl1.Controls.Add(tp_step6)
                lbl_step.Text = "Finished"
        End Select

    End Sub
#End Region

#Region "Page Installation Code"
    ''' <summary>
    ''' The branch is chosen by comparing Svr.Text with the exact strings that SvrStatus_Tick
    ''' writes, so changing the wording in either place breaks this test. If LoadLic returns 1 the
    ''' wizard goes to step 2; any other value opens the activation page at index 6.
    ''' </summary>
    Private Sub btn_next1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next1.Click
        'Step 1 Install

        If Svr.Text = "TELBELOR Corporate Server is Installed but is not running" Then
            If LoadLic() = 1 Then
                ShowCorrectPage(1)
            Else
                ShowCorrectPage(6)
            End If
        ElseIf Svr.Text = "TELBELOR Corporate Server is Installed and running" Then
            ' Answering No does nothing further, and the wizard stays on step 1.
            If MsgBox("You must stop the TELBELOR Corporate Server Engine on this PC to us this tool" & vbNewLine & _
            "Click ""Yes"" to stop the Server Engine and Continue", MsgBoxStyle.YesNo, "TELBELOR Corporate Configuration Tool") = MsgBoxResult.Yes Then
                ' The stop is requested without waiting for the service to finish stopping, and
                ' the licence check runs straight afterwards.
                StopCorpServer()
                If LoadLic() = 1 Then
                    ShowCorrectPage(1)
                Else
                    ShowCorrectPage(6)
                End If
            End If

        Else
            MsgBox("You must install the TELBELOR Corporate Server Engine on this PC to run this tool", MsgBoxStyle.Information, "TELBELOR Corporate Configuration Tool")
        End If
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause. btn_next2_Click_1 further down is bound to btn_next2 and
    ''' performs the same navigation.
    ''' </summary>
    Private Sub btn_next2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowCorrectPage(2)
    End Sub

    Private Sub btn_back2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowCorrectPage(0)
    End Sub

    Private Sub btn_next3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowCorrectPage(3)
    End Sub

    Private Sub btn_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowCorrectPage(1)
    End Sub

    Private Sub btn_next4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowCorrectPage(4)
    End Sub

    Private Sub btn_back4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowCorrectPage(2)
    End Sub

    Private Sub btn_next5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowCorrectPage(5)
    End Sub

    Private Sub btn_back5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowCorrectPage(3)
    End Sub

    Private Sub btn_back6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowCorrectPage(4)
    End Sub

    ''' <summary>
    ''' Environment.Exit ends the process directly instead of closing the form, so the restart logic
    ''' in Form1_Closing is not reached through this path.
    ''' </summary>
    Private Sub btn_finish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Environment.Exit(0)
    End Sub
#End Region

#Region "Check Service"
    ''' <summary>
    ''' Scans every installed service for one whose trimmed display name matches the server name. It
    ''' returns 2 for any state other than Stopped, including pending states, 1 when the service is
    ''' stopped, and 0 when no service matches. As a side effect it sets btn_next1, btn_stop and
    ''' btn_start to suit the state, and on 0 it writes the install prompt to Label2.
    ''' </summary>
    Private Function CheckForService() As Short

        Dim Service As ServiceController

        Dim Services As ServiceController() = ServiceController.GetServices

        Dim return_value As Short = 0

        For Each Service In Services

            If (Service.DisplayName.Trim.Equals("TELBELOR Corporate Server")) Then

                ' Start-pending and stop-pending states both count as running here, so a service
                ' that is part-way through stopping still returns 2.
                If Service.Status <> ServiceControllerStatus.Stopped Then
                    btn_next1.Enabled = False
                    btn_stop.Enabled = True
                    Return 2
                Else
                    btn_stop.Enabled = False
                    btn_start.Enabled = True
                    Return 1
                End If

            End If

        Next

        Label2.Text = "Please install TELBELOR Corporate Server Before Running the configuration tool."
        Return return_value
    End Function
#End Region

#Region "Start Stop Corp Server"
    ''' <summary>
    ''' Starts the service only when its status is Stopped and leaves any other state as it is. An
    ''' exception, such as one for a missing service, is caught and discarded, so the caller
    ''' receives no result either way.
    ''' </summary>
    Private Sub StartCorpServer()
        Try

            Dim Server As New ServiceController("TELBELOR Corporate Server")

            If Server.Status <> ServiceControllerStatus.Stopped Then
            Else
                Server.Start()
            End If

            Server = Nothing

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Works like StartCorpServer in reverse: it issues Stop unless the service is already Stopped,
    ''' then re-enables btn_next1. ServiceController.Stop returns once the request is sent, so the
    ''' service may still be stopping when this method returns.
    ''' </summary>
    Private Sub StopCorpServer()
        Try

            Dim Server As New ServiceController("TELBELOR Corporate Server")


            If Server.Status = ServiceControllerStatus.Stopped Then
            Else
                Server.Stop()
                btn_next1.Enabled = True
            End If

            Server = Nothing

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' The buttons are flipped whether or not the stop succeeded; the next timer tick sets them
    ''' again from the real status through CheckForService.
    ''' </summary>
    Private Sub btn_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_stop.Click
        StopCorpServer()
        btn_stop.Enabled = False
        btn_start.Enabled = True
    End Sub
#End Region

    Private Sub lbl_step_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_step.Click

    End Sub

    ''' <summary>
    ''' Makes each label, link and picture a child of the picture box behind it, so the controls are
    ''' positioned and drawn on top of that image instead of the tab page. reg1 to reg4 go onto
    ''' PB14, and the rest go onto pb1 and PB2 to PB5.
    ''' </summary>
    Private Sub SetBG()
        Label1.Parent = pb1
        Label10.Parent = pb1
        Label11.Parent = pb1
        Label3.Parent = pb1
        LinkLabel1.Parent = pb1
        LinkLabel3.Parent = pb1
        LinkLabel2.Parent = pb1

        Label15.Parent = PB2
        Label12.Parent = PB2
        Label14.Parent = PB2
        Label16.Parent = PB2
        LinkLabel4.Parent = PB2
        LinkLabel5.Parent = PB2
        LinkLabel6.Parent = PB2

        Label27.Parent = PB3
        Label20.Parent = PB3
        Label19.Parent = PB3


        Label34.Parent = PB4
        Label31.Parent = PB4
        Label32.Parent = PB4

        Label33.Parent = PB4
        Label4.Parent = PB4
        Label8.Parent = PB4
        PictureBox14.Parent = PB4
        Label26.Parent = PB4
        Label35.Parent = PB4

        Label38.Parent = PB5
        Label39.Parent = PB5
        Label37.Parent = PB5

        Label36.Parent = PB4

        reg1.Parent = PB14
        reg2.Parent = PB14
        reg3.Parent = PB14
        reg4.Parent = PB14
        LinkLabel10.Parent = PB4
        PictureBox9.Parent = PB4
        PictureBox10.Parent = PB4

    End Sub

    ''' <summary>
    ''' On every timer tick, maps CheckForService's 0, 1 or 2 to the status texts, colours and an
    ''' image from IL. The Svr.Text strings set here are the ones btn_next1_Click compares against.
    ''' </summary>
    Private Sub SvrStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SvrStatus.Tick

        Select Case CheckForService()
            Case Is = 0
                Svr.Text = "TELBELOR Corporate Server is Not Installed..."
                Svr.ForeColor = Color.DarkRed
                SvrS.ForeColor = Color.DarkRed
                SvrDesc.Text = "TELBELOR Corporate Server must be installed as a windows service to use this tool."
                SS.Image = IL.Images(2)
            Case Is = 1
                Svr.ForeColor = Color.MidnightBlue
                SvrS.ForeColor = Color.MidnightBlue
                Svr.Text = "TELBELOR Corporate Server is Installed but is not running"
                SvrDesc.Text = "TELBELOR Corporate Server is installed properly but is not running."
                SS.Image = IL.Images(1)
            Case Is = 2
                Svr.ForeColor = Color.GreenYellow
                SvrS.ForeColor = Color.GreenYellow
                Svr.Text = "TELBELOR Corporate Server is Installed and running"
                SvrDesc.Text = "TELBELOR Corporate Server is installed and running, in order to continue with this tool, you must stop the service."
                SS.Image = IL.Images(0)
        End Select
        ' This runs after every poll and overrides the disable that CheckForService applies to a
        ' running service. btn_next1_Click then handles the running case itself by offering to
        ' stop the service.
        btn_next1.Enabled = True

    End Sub

    ''' <summary>
    ''' As with the stop button, these states are set optimistically and corrected on the next tick.
    ''' </summary>
    Private Sub btn_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_start.Click
        StartCorpServer()
        btn_start.Enabled = False
        btn_stop.Enabled = True
    End Sub

    ''' <summary>
    ''' Each click opens a new modeless Form2 with topic 1, so repeated clicks open repeated
    ''' windows.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim Tip As New Form2(1)
        Tip.Show()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim Tip As New Form2(2)
        Tip.Show()
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Dim Tip As New Form2(3)
        Tip.Show()
    End Sub
#Region "Network Handling Code"
    Private Sub btn_next2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next2.Click
        ShowCorrectPage(2)
    End Sub

    Private Sub btn_back2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back2.Click
        ShowCorrectPage(0)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ShowCorrectPage(3)
    End Sub

    ''' <summary>
    ''' Passes Me so the dialog can reach this form, and shows it modelessly so the wizard stays
    ''' usable while it is open.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNetwork.Click
        Dim NetInfo As New network(Me)
        NetInfo.Show()
    End Sub

    ''' <summary>
    ''' Only the first selected row is removed. btn_next2 is disabled whenever the list becomes
    ''' empty, so step 2 cannot be left without at least one network.
    ''' </summary>
    Private Sub RemoveNetwork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveNetwork.Click
        If AllNetworks.SelectedIndices.Count = 0 Then
            MsgBox("Please select a network to remove", MsgBoxStyle.Information, "Network Manager")
            Exit Sub
        End If
        AllNetworks.Items.Remove(AllNetworks.Items(AllNetworks.SelectedIndices(0)))
        If AllNetworks.Items.Count = 0 Then
            btn_next2.Enabled = False
        Else
            btn_next2.Enabled = True
        End If
    End Sub

    Private Sub SetupNetwork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupNetwork.Click
        Dim i As Integer
        Dim iIPHost As IPHostEntry
        Dim s As String()
        Dim sNAP As IPAddress()

        AllNetworks.Items.Clear()
        ' Resolves the local machine name into every address registered for it; each address
        ' produces one row.
        iIPHost = Dns.GetHostByName(Environment.MachineName)
        sNAP = iIPHost.AddressList

        For i = 0 To UBound(sNAP)
            s = Split(sNAP(i).ToString, ".", , CompareMethod.Binary)
            AllNetworks.Items.Add("Network #" & i + 1)
            ' Items.Count - 1 is the row just added, so SubItems(1) holds the start address and
            ' SubItems(2) the end address, which is the order DumpList reads them back in.
            AllNetworks.Items(AllNetworks.Items.Count - 1).SubItems _
                .Add(s(0) & "." & s(1) & "." & s(2) & ".1")
            AllNetworks.Items(AllNetworks.Items.Count - 1).SubItems _
                .Add(s(0) & "." & s(1) & "." & s(2) & ".255")
        Next i
        ' Same rule as RemoveNetwork: Next on step 2 is enabled only when at least one network is
        ' listed.
        If AllNetworks.Items.Count = 0 Then
            btn_next2.Enabled = False
        Else
            btn_next2.Enabled = True
        End If

    End Sub
#End Region

#Region "Option Help"
    Private Sub LinkLabel6_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        ' Topics 4, 6 and 5 are passed here; each opens a separate modeless Form2.
        Dim Tip As New Form2(4)
        Tip.Show()
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Dim Tip As New Form2(6)
        Tip.Show()
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Dim Tip As New Form2(5)
        Tip.Show()
    End Sub
#End Region

#Region "User Handling Code"
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Same pattern as the network dialog: the users dialog receives this form and is shown
        ' modelessly.
        Dim UserInfo As New users(Me)
        UserInfo.Show()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Removal from UsersCol uses the row's text as the key, so that collection must hold each
        ' user under the text shown in the list. The collection entry is removed before the row,
        ' while the selected index still refers to that row.
        If Users.SelectedIndices.Count = 0 Then
            MsgBox("Please select a user to remove", MsgBoxStyle.Information, "User Manager")
            Exit Sub
        End If
        UsersCol.Remove(Users.Items(Users.SelectedIndices(0)).Text)
        Users.Items.Remove(Users.Items(Users.SelectedIndices(0)))
    End Sub

    ''' <summary>
    ''' Spaces are stripped before both checks, so only non-space characters count toward the
    ''' limits. For example, " ab c d " counts 4 and is rejected, while an accepted password is
    ''' stored with its spaces. Cancelling the InputBox returns an empty string and triggers the
    ''' first message.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim NewPassword As String
        NewPassword = InputBox("Please enter a new Default Administrator password, by default the password is Admin" _
        & vbNewLine & "We recommend you change this password for security reasons", "Default Administrator Password")

        If Replace(NewPassword, " ", "") = "" Then
            MsgBox("Your new password must contain between 5 and 30 letters and/or charactors", MsgBoxStyle.Information, "Default Administrator Password")
            Exit Sub
        End If
        If Len(Replace(NewPassword, " ", "")) < 5 Or Len(Replace(NewPassword, " ", "")) > 30 Then
            MsgBox("Your new password must contain between 5 and 30 letters and/or charactors", MsgBoxStyle.Information, "Default Administrator Password")
            Exit Sub
        End If

        ' DumpList later writes NetOrClient 3 output with this value, encrypted, as the Admin
        ' user's password.
        NewAdminPass = NewPassword
        MsgBox("SUCCESS: Your Default Administrator password has been updated!", MsgBoxStyle.Information, "Default Administrator Password")
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ShowCorrectPage(4)
    End Sub
#End Region

    Private Sub tp_step5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tp_step5.Click

    End Sub

    Private Sub LinkLabel10_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel10.LinkClicked
        ' OpenAddress chooses how the link is opened, depending on the runtime.
        OpenAddress("http://support.microsoft.com/default.aspx?scid=kb;en-us;302430")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Puts the text box contents on the clipboard as a data object.
        Clipboard.SetDataObject(TextBox1.Text)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' These buttons are alternative navigation to fixed steps; Button1 and Button12 lead to
        ' steps 5 and 6.
        ShowCorrectPage(1)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ShowCorrectPage(2)
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ShowCorrectPage(3)
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ShowCorrectPage(4)
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ShowCorrectPage(5)
    End Sub

    ''' <summary>
    ''' Acts only when the service is installed and stopped, that is, when CheckForService returns
    ''' 1. If the user went past step 1 (ShowStart = 1), the service is started and the admin
    ''' console is launched; otherwise the user is asked whether to start it. The Closing event is
    ''' not cancelled in any branch.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If CheckForService() = 1 Then
            If ShowStart = 1 Then
                StartCorpServer()
                Dim iInfo As New ProcessStartInfo
                ' The console folder is derived from this executable's folder by swapping the
                ' server folder name for the console folder name. If the path does not contain
                ' that name, Replace leaves it unchanged, and corp_admin.exe is looked for beside
                ' this program.
                iInfo.WorkingDirectory = Replace(IO.Path.GetDirectoryName(GetType(Form1).Assembly.Location), "TELBELOR Corporate Server", "TELBELOR Admin Console") & IO.Path.DirectorySeparatorChar
                iInfo.FileName = IO.Path.Combine(iInfo.WorkingDirectory, "corp_admin.exe")
                Process.Start(iInfo)
            Else
                If MsgBox("Would you like to start the TELBELOR Corporate Server?", MsgBoxStyle.YesNo, "Start Corporate Server") = MsgBoxResult.Yes Then
                    StartCorpServer()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the network list (code 1) and then the user database (code 3) before closing, which
    ''' also triggers the restart logic in Form1_Closing.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        DumpList(1)
        DumpList(3)
        Me.Close()
    End Sub

#Region "Dump XML"
    ''' <summary>
    ''' NetOrClient selects the output file: 1 writes NetworkList.xml and 3 writes DB.xml, both in
    ''' the executable's folder and replaced on every call. Any other value returns before a writer
    ''' is created. No XML declaration is written, so each file holds a single root element with one
    ''' child per list entry.
    ''' </summary>
    Sub DumpList(ByVal NetOrClient As Short)
        'Objective is to span through the listview values (for the network and user lists) 
        'and put them in a file that can later be deserialied into an object
        'The object can be iterated through to return the values or add new ones to the list
        Dim i As Integer = 0
        Dim D As String() 'I never liked the D array
        Dim X As XmlTextWriter
        ' RootFolder is a field set here on every call, so other code that reads it sees the
        ' executable's folder once DumpList has run.
        RootFolder = IO.Path.GetDirectoryName(GetType(Form1).Assembly.Location)
        If NetOrClient = 1 Then
            X = New XmlTextWriter(RootFolder + "\" + "NetworkList.xml", System.Text.Encoding.UTF8)
        ElseIf NetOrClient = 3 Then
            X = New XmlTextWriter(RootFolder + "\" + "DB.xml", System.Text.Encoding.UTF8)
        Else
            Exit Sub
        End If

        If NetOrClient = 1 Then
            X.WriteStartElement("NetworkList")

            For i = 0 To AllNetworks.Items.Count - 1

                X.WriteStartElement("N")

                X.WriteElementString("NetworkName", AllNetworks.Items(i).Text)

                D = Split(AllNetworks.Items(i).SubItems(1).Text, ".", , CompareMethod.Binary)

                X.WriteElementString("NetowrkIp", D(0) + "." + D(1) + "." + D(2) + ".0")
                X.WriteElementString("StartIp", AllNetworks.Items(i).SubItems(1).Text)

                X.WriteElementString("EndIp", AllNetworks.Items(i).SubItems(2).Text)

                X.WriteEndElement()
            Next i
            X.WriteEndElement()

        ElseIf NetOrClient = 3 Then
            X.WriteStartElement("Users")
            ' The Admin record is always written first, from NewAdminPass, so DB.xml has at least
            ' one U element even when UsersCol is empty.
            Dim tmpuser As User
            'manually add the default Admin user
            tmpuser.Username = "Admin"
            tmpuser.Password = Crypto.encryptText(NewAdminPass)
            tmpuser.FirstName = "Default"
            tmpuser.LastName = "Administrator"
            tmpuser.Account = "Admin"
            tmpuser.LastLog = "Never"

            X.WriteStartElement("U")
            X.WriteElementString("Username", tmpuser.Username)
            X.WriteElementString("Password", tmpuser.Password)
            X.WriteElementString("FirstName", tmpuser.FirstName)
            X.WriteElementString("LastName", tmpuser.LastName)
            X.WriteElementString("Account", tmpuser.Account)
            X.WriteElementString("LastLog", tmpuser.LastLog)
            X.WriteEndElement()

            ' The loop runs from 1 to Count, so UsersCol is read with 1-based indices. Passwords
            ' are held in plain form in the collection and are encrypted only as they are written.
            For i = 1 To UsersCol.Count

                X.WriteStartElement("U")

                X.WriteElementString("Username", UsersCol.Item(i).Username)
                X.WriteElementString("Password", Crypto.encryptText(UsersCol.Item(i).Password))
                X.WriteElementString("FirstName", UsersCol.Item(i).FirstName)
                X.WriteElementString("LastName", UsersCol.Item(i).LastName)
                X.WriteElementString("Account", UsersCol.Item(i).Account)
                X.WriteElementString("LastLog", UsersCol.Item(i).LastLog)
                X.WriteEndElement()


            Next i

            X.WriteEndElement()
        End If

        ' Close finishes the file; without it the last buffered elements may not reach disk.
        X.Flush()
        X.Close()

        X = Nothing
    End Sub
#End Region

    Private Sub tp_step4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tp_step4.Click

    End Sub

    Private Sub tp_step3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tp_step3.Click

    End Sub

    Private Sub tp_step6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tp_step6.Click

    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ShowCorrectPage(0)
    End Sub
    
    ''' <summary>
    ''' Opens a web address in the browser. Mono's Process.Start does not hand an address to the
    ''' desktop, so there the desktop's opener xdg-open gets it.
    ''' </summary>
    Private Sub OpenAddress(ByVal Address As String)
        If Type.GetType("Mono.Runtime") Is Nothing Then Process.Start(Address) Else Process.Start("xdg-open", Address)
    End Sub

    Private Sub FProdKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FProdKey.Click
        OpenAddress("http://www.vendor.example/support/login.asp?destination_pg=index.asp&dir=lic")
    End Sub

    Private Sub FUsername_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FUsername.Click
        OpenAddress("http://www.vendor.example/lostusername.asp")
    End Sub

    ''' <summary>
    ''' A is the action code. A = 0 matches a case with no body, and any value other than 1 matches
    ''' nothing, so the function returns Nothing in those cases. With A = 1, key L for user U is
    ''' checked, and the result is either "BADKEY" or "goodkey".
    ''' </summary>
    Function PKObj(ByVal A As Short, Optional ByVal L As String = "", Optional ByVal U As String = "") As String
        'VERIFYS THE PRODUCT KEY IS VALID
        'IF KEY IS VALID, SAVE IT IN THE REGISTRY
        'A = ACTION, 0 = VERIFY, 1 = SAVE
        Select Case A
            Case Is = 0
            Case Is = 1
                Dim Y As New Genn
                'CHECK IF WE RECVED KEY
                If L = "" Then
                    Return "BADKEY"
                End If
                'we use 2 key formats here
                'OLD "Product Key" Created by Geny.DLL
                'NEW Reg Key Created by the web server
                'CALL FUNCTION IN GENERATOR TO VERIFY
                If L.Length = 20 Or L.Length = 21 Or L.Length = 22 Or L.Length = 23 Then
                    Dim nKeyRet() As String
                    nKeyRet = Y.ValidateKey(U, L)
                    ' Success is decided by the first element only, and that element, not L, is
                    ' what gets logged as option Lic1.
                    If nKeyRet(0) = "FAILED" Then
                        Return "BADKEY"
                    Else
                        Dim regKey As RegistryKey
                        regKey = Registry.LocalMachine.OpenSubKey( _
                            "Software\TELBELOR", True)
                        ' OpenSubKey with write access returns Nothing when the key does not
                        ' exist, so CreateSubKey makes it. Registry names are case-insensitive, so
                        ' both spellings refer to the same key under HKEY_LOCAL_MACHINE.
                        If regKey Is Nothing Then
                            ' can not open the key, try to create it using the CreateSubKey method  
                            regKey = Registry.LocalMachine.CreateSubKey( _
                                "SOFTWARE\TELBELOR")
                        End If
                        ' The registry value holds the encrypted user name U; the key itself goes
                        ' to the options store instead.
                        regKey.SetValue("Lic", Crypto.encryptText(U))
                        regKey.Close()
                        'LOG OPTION
                        Opt.SetOption("Lic1", nKeyRet(0))
                        ' SaveCurrentDataSet persists the option set, so Lic1 survives after this
                        ' tool exits.
                        Opt.SaveCurrentDataSet()
                        Return "goodkey"
                    End If
                End If
                
                'THIS IS JUST THE OLD WAY OF DOING IT
                'WORKS FINE BUT IS NOT THE NEW WAY
                Dim vKeyRet() As String
                ' Only keys that are not 20 to 23 characters long reach this call.
                vKeyRet = Y.GetKey(U, L)
                ' The old format needs at least four fields, with the first parsing as a date,
                ' before the key is accepted; GetKey returns Nothing for a key it cannot read.
                If vKeyRet Is Nothing OrElse UBound(vKeyRet) < 3 Then
                    Return "BADKEY"
                Else
                    'PAST FIRST CHECK
                    'CHECK EXPIRE DATE STORED IN vKeyRet(0)
                    'vKeyRet(0) MUST BE A DATE TO BE A USABLE DATE
                    If IsDate(vKeyRet(0)) = False Then
                        Return "BADKEY"
                    Else
                        'Yes, the key pass

                        Dim regKey As RegistryKey
                        regKey = Registry.LocalMachine.OpenSubKey( _
                            "Software\TELBELOR", True)
                        If regKey Is Nothing Then
                            ' can not open the key, try to create it using the CreateSubKey method  
                            regKey = Registry.LocalMachine.CreateSubKey( _
                                "SOFTWARE\TELBELOR")
                        End If
                        regKey.SetValue("Lic", Crypto.encryptText(U))
                        regKey.Close()
                        'LOG OPTION
                        Opt.SetOption("Lic1", L)
                        ' On this older path the raw key L is saved as Lic1, unlike the new path,
                        ' which saves ValidateKey's first element.
                        Opt.SaveCurrentDataSet()

                        Return "goodkey"
                    End If
                End If

        End Select
    End Function

End Class
