' Sets up the main administration form and keeps its group list in step with the GroupCol and
' ClientCol collections. On load, the form trims its tabs, shows the login panel with a server
' address filled in, and builds the help tree. RefreshClientList either rebuilds the AllGroups
' rows or updates them in place. AllGroups row 0 is always the default group, and row n matches
' GroupCol(n), so the 1-based collection indexes line up with the list rows. Adding, removing and
' deleting change the local collections and send a matching request through Manager with the
' shared Token.
Imports System.Net

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form Loading Routines"
    Public Sub LoadLogin()
        Dim ipstring As String
        Dim iparray() As String
        ' Falls back to this machine's first resolved address when the ServerIP option is missing
        ' or empty.
        If Opt.GetOption("ServerIP") = "NO_OPTION_FOUND" Or Opt.GetOption("ServerIP") = "" Then
            ipstring = GetLocalHostIpadresses(0).ToString
        Else
            ipstring = Opt.GetOption("ServerIP")
        End If
        iparray = Split(ipstring, ".")

        ServerIp.txtRA.Text = iparray(0)
        ServerIp.txtRB.Text = iparray(1)
        ServerIp.txtRC.Text = iparray(2)
        ServerIp.txtRD.Text = iparray(3)
        LoginPanel.Height = Me.Height
        LoginPanel.Width = Me.Width + 200
        LoginPanel.Left = 0
        LoginPanel.Top = 0
        LoginPanel.Show()
        CheckLogin.Enabled = True
    End Sub
    ''' <summary>
    ''' Re-parenting AT1 to AT6 makes their positions relative to PBActivate and draws them over it.
    ''' The Activate panel is then stretched over the whole form.
    ''' </summary>
    Public Sub LoadActivation()
        AT1.Parent = PBActivate
        AT2.Parent = PBActivate
        AT3.Parent = PBActivate
        AT4.Parent = PBActivate
        AT5.Parent = PBActivate
        AT6.Parent = PBActivate
        Activate.Width = Me.Width
        Activate.Height = Me.Height
        Activate.Left = 0
        Activate.Top = 0
        Activate.Show()
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        warnmsg.Parent = PictureBox1
        ' All eight tabs are removed and only t1 is added back. The removed pages stay in memory
        ' and can be added to TabControl1 again later.
        TabControl1.Controls.Remove(t1)
        TabControl1.Controls.Remove(t2)
        TabControl1.Controls.Remove(t3)
        TabControl1.Controls.Remove(t4)
        TabControl1.Controls.Remove(t5)
        TabControl1.Controls.Remove(t6)
        TabControl1.Controls.Remove(t7)
        TabControl1.Controls.Remove(t8)
        tb1.Hide()
        TabControl1.Controls.Add(t1)
        LoadLogin()
        ' HelpFile must exist before PopulateHelpList runs, because that method reads it.
        HelpFile = New SB_Help
        PopulateHelpList()
        ab1.Text = "Monday to Friday " + vbCrLf + "9 AM to 5PM EST"
        ab2.Text = "Sample Software Co." + vbCrLf + "100 Sample Street." + vbCrLf + "Springfield, Oh 00000 "
        ab3.Text = "Sample Software Co." + vbCrLf + "Validated Privacy Statement " + vbCrLf + "For www.samplesoftware.example" + vbCrLf + "License Agreement Version 9.0"

    End Sub
    ''' <summary>
    ''' Builds a two-level tree: one root node per entry in HelpFile.helpOptions, with that option's
    ''' categories as children. BeginUpdate and EndUpdate suppress redrawing while the nodes are
    ''' added.
    ''' </summary>
    Private Sub PopulateHelpList()
        HelpView.BeginUpdate()
        Dim iCounter As Integer
        Dim iCounter2 As Integer

        HelpView.Nodes.Clear()
        ' Only the return value of GetAllHelpOptions decides whether helpOptions is read at all.
        If HelpFile.GetAllHelpOptions.Trim <> "NO_OPTIONS_FOUND" Then
            For iCounter = 0 To HelpFile.helpOptions.Length - 1
                HelpView.Nodes.Add(New TreeNode(HelpFile.helpOptions(iCounter)))
                Dim HelpCats() As String
                HelpCats = HelpFile.GetHelpCats(HelpFile.GetOptionID(HelpFile.helpOptions(iCounter)))
                If HelpFile.ChildNodesExist Then

                    For iCounter2 = 0 To HelpCats.Length - 1
                        ' Because the tree was cleared first, Nodes(iCounter) is the root node
                        ' just added for helpOptions(iCounter).
                        HelpView.Nodes(iCounter).Nodes.Add(New TreeNode(HelpCats(iCounter2)))
                        HelpView.Nodes(iCounter).Nodes(iCounter2).ImageIndex = 2
                        HelpView.Nodes(iCounter).Nodes(iCounter2).SelectedImageIndex = 2
                    Next
                End If
            Next
        End If
        HelpView.EndUpdate()
    End Sub
#End Region
#Region "Main Form Refresh Routines"
    ''' <summary>
    ''' Returns every address the resolver lists for this host name, in the resolver's order.
    ''' LoadLogin uses only element 0.
    ''' </summary>
    Public Function GetLocalHostIpadresses() As IPAddress()
        Dim HostInfo As IPHostEntry
        Dim iArray() As IPAddress
        HostInfo = Dns.GetHostByName(Dns.GetHostName)
        iArray = HostInfo.AddressList

        Return iArray

    End Function
    ''' <summary>
    ''' With MinRefresh = 0, the rows are cleared and rebuilt, and the client list is reloaded. Any
    ''' other value rewrites the text of the existing rows in place. Any exception ends the refresh
    ''' quietly, leaving the rows as far as they had got.
    ''' </summary>
    Private Sub RefreshClientList(Optional ByVal MinRefresh As Short = 0)
        Dim cMon As String
        Dim NoG As Short = 0
        Dim RefreshAgain As String = "Default Group"
        Dim gCount As Integer, Counter, NumMembers, NumMembersinGroup As Long
        Dim eWhat As System.Exception
        Try
            ' The group to show again after a full rebuild is the text of PCInfoName, or "Default
            ' Group" when that is empty.
            If PCInfoName.Text <> "" Then RefreshAgain = PCInfoName.Text
            ' An in-place update needs exactly one row per group plus the default row. For
            ' example, 3 groups need 4 rows; any other count forces a full rebuild.
            If (AllGroups.Items.Count - 1) <> GroupCol.Count Then MinRefresh = 0
            If MinRefresh = 0 Then
                AllGroups.Items.Clear()
                AllGroups.Items.Add("Default Group").Tag = "TParent"
                AllGroups.Items(0).SubItems.Add("0")
                If DefaultGroup.Mon = "1" Then
                    cMon = "Silent Scanning/Realtime Protection Running"
                Else
                    cMon = "Scanning/Realtime Protection is Idle"
                End If
                If DefaultGroup.Mode = "1" Then
                    cMon = cMon & ", Client in InterActive Mode"
                Else
                    cMon = cMon & ", Client InterActive Mode Disabled"
                End If

                AllGroups.Items(0).SubItems.Add(cMon)
                AllGroups.Items(0).ImageIndex = 2
                IPC.Items.Clear()
            Else
                If DefaultGroup.Mon = "1" Then
                    cMon = "Silent Scanning/Realtime Protection Running"
                Else
                    cMon = "Scanning/Realtime Protection is Idle"
                End If
                If DefaultGroup.Mode = "1" Then
                    cMon = cMon & ", Client in InterActive Mode"
                Else
                    cMon = cMon & ", Client InterActive Mode Disabled"
                End If
                AllGroups.Items(0).SubItems(2).Text = cMon
            End If

            ' Each group's member count is found by scanning every client and comparing group
            ' names without regard to case.
            For gCount = 1 To GroupCol.Count
                If MinRefresh = 0 Then
                    AllGroups.Items.Add(GroupCol(gCount).groupname).Tag = "Parent"
                Else
                    AllGroups.Items(gCount).Text = GroupCol(gCount).GroupName
                End If
                NumMembersinGroup = 0
                For Counter = 1 To ClientCol.Count
                    If UCase(ClientCol(Counter).Group) = UCase(GroupCol(gCount).GroupName) Then
                        NumMembersinGroup = NumMembersinGroup + 1
                        ' NumMembers totals the clients that belong to any named group. Row 0
                        ' later shows the clients that are left over.
                        NumMembers = NumMembers + 1
                    End If
                Next
                If GroupCol(gCount).Mon = "1" Then
                    cMon = "Silent Scanning/Realtime Protection Running"
                Else
                    cMon = "Scanning/Realtime Protection is Idle"
                End If
                If GroupCol(gCount).Mode = "1" Then
                    cMon = cMon & ", Client in InterActive Mode"
                Else
                    cMon = cMon & ", Client InterActive Mode Disabled"
                End If
                If MinRefresh = 0 Then
                    AllGroups.Items(gCount).ImageIndex = 2
                    AllGroups.Items(gCount).SubItems.Add(NumMembersinGroup & "")
                    AllGroups.Items(gCount).SubItems.Add(cMon)
                Else
                    AllGroups.Items(gCount).ImageIndex = 2
                    AllGroups.Items(gCount).Text = GroupCol(gCount).GroupName

                    AllGroups.Items(gCount).SubItems(1).Text = NumMembersinGroup & ""
                    AllGroups.Items(gCount).SubItems(2).Text = cMon
                End If
            Next
            ' The default group's count is the clients matching no group name. For example, 10
            ' clients with 7 in named groups gives 3.
            AllGroups.Items(0).SubItems(1).Text = (ClientCol.Count - NumMembers)
            If MinRefresh = 0 Then
                ' Only a full rebuild reloads the client list for the remembered group.
                RefreshAllClients(RefreshAgain)
            End If
        Catch eWhat
        End Try

    End Sub

#End Region
#Region "Group Managment Routines"
    Private Sub newgroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newgroup.Click
        AddGroup()
    End Sub
    ''' <summary>
    ''' Cancelling the InputBox returns an empty string, so it exits the same way as an empty name.
    ''' </summary>
    Private Sub AddGroup()
        Dim NewGroupName As String = InputBox("Please enter a new Group name", "New Group")
        Dim gcount As Long
        Dim g1 As Groups
        If NewGroupName = "" Then
            Exit Sub
        End If
        For gcount = 1 To GroupCol.Count
            ' Duplicate names are rejected without regard to case, so "Sales" blocks "SALES".
            If UCase(GroupCol(gcount).GroupName) = UCase(NewGroupName) Then
                MsgBox(NewGroupName & " already exists!")
                Exit Sub
            End If
        Next
        g1.GroupName = NewGroupName
        ' A new group starts with the default group's Mode and Mon settings.
        g1.Mode = DefaultGroup.Mode
        g1.Mon = DefaultGroup.Mon
        GroupCol.Add(g1)
        ' The group is added to GroupCol before the request is sent with action code 0. A full
        ' refresh then redraws all rows.
        Manager.GroupAction(NewGroupName, 0, Token, "")
        RefreshClientList()

    End Sub
#End Region
#Region "Client Managment Routines Including Pre-activation"
    ''' <summary>
    ''' Finds the first client whose MAC matches, ignoring case, the Tag of the first selected
    ''' AllClients row. That client's fields are copied into NewClient.
    ''' </summary>
    Public Sub ClientPC_Deleted(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim NewClient As ClientPC
        Dim c As Long
        Dim cAction As String
        If AllClients.SelectedIndices.Count = 0 Then
            Exit Sub
        End If
        For c = 1 To ClientCol.Count
            If UCase(ClientCol(c).MAC) = UCase(AllClients.Items(AllClients.SelectedIndices(0)).Tag) Then

                NewClient.MAC = ClientCol(c).MAC & ""
                NewClient.IPAddress = ClientCol(c).IPAddress
                NewClient.PCName = ClientCol(c).PCName
                NewClient.Status = ClientCol(c).Status
                NewClient.AssignedName = ClientCol(c).AssignedName
                NewClient.LastHeartBeat = ClientCol(c).LastHeartBeat
                NewClient.Group = ClientCol(c).Group

                cAction = NewClient.MAC & "-,-" & NewClient.PCName & "-,-" & NewClient.AssignedName & "-,-" & NewClient.IPAddress & "-,-" & _
                NewClient.LastHeartBeat & "-,-" & NewClient.Group & "-,-" & NewClient.Status
                ' The request goes to Manager with action code 1, and the same record is then
                ' passed to ManageClientListCollection with code 1. This method does not refresh
                ' the list itself.
                Manager.ClientAction(cAction, 1, Token)
                ManageClientListCollection(NewClient, 1, "")
                Exit For
            End If

        Next
    End Sub
    Public Sub GroupRemove_Clicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles rmGroup.Click
        If AllGroups.SelectedIndices.Count = 0 Then
            Exit Sub
        End If
        ' The upper-cased name of the selected row is removed locally with code 1, then sent to
        ' Manager with code 2. A full refresh follows.
        ManageGroupListCollection(UCase(AllGroups.Items(AllGroups.SelectedIndices(0)).Text), 1, "")
        Manager.GroupAction(UCase(AllGroups.Items(AllGroups.SelectedIndices(0)).Text), 2, Token, "")
        RefreshClientList()
    End Sub
    Public Sub Deploy_Clicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cGroup As Long
        If AllClients.SelectedIndices.Count = 0 Then
            Exit Sub
        End If
        For cGroup = 1 To ClientCol.Count
            If UCase(ClientCol(cGroup).MAC) = UCase(AllClients.Items(AllClients.SelectedIndices(0)).Tag) Then
                ' The package name is read late-bound from the Text of the control that raised the
                ' event.
                Manager.CallMSI(ClientCol(cGroup).Mac, ClientCol(cGroup).IPAddress, sender.text, Token)
                Exit For
            End If
        Next
        ' This confirmation is shown after the loop whether or not a MAC matched.
        MsgBox("Software Deployment request has been sent to server." & vbCrLf & "Software Package: " & sender.text & vbCrLf & "Destination Computer: " & AllClients.Items(AllClients.SelectedIndices(0)).Text(), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Software Deployment")
    End Sub
    Public Sub WakeOnLAN(ByVal sender As Object, ByVal e As System.EventArgs)
        If AllClients.SelectedIndices.Count = 0 Then
            Exit Sub
        End If
        ' The selected row's Tag is the value the other handlers compare with ClientCol MACs.
        Manager.WakeOnLan(AllClients.Items(AllClients.SelectedIndices(0)).Tag, Token)

    End Sub

#End Region

End Class
