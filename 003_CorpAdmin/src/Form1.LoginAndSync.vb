Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>A managed PC as SyncPCList reports it.</summary>
    Public Structure ClientPC
        Dim MAC As String
        Dim PCName As String
        Dim AssignedName As String
        Dim IPAddress As String
        Dim LastHeartBeat As String
        Dim Group As String
        Dim Status As String
        Dim User As String
        Dim Infections As String
        Dim Version As String
    End Structure

    Private Shared ClientChannel As Runtime.Remoting.Channels.Tcp.TcpClientChannel

#Region " Login and sync"
    ''' <summary>
    ''' Logs in to the server's remote calls at ServerIp:8088, then shows the console's tabs and
    ''' starts the sync timers.
    ''' </summary>
    Private Sub CheckLogin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckLogin.Click
        ' The button stays disabled while the login call runs, so a second click cannot start
        ' another attempt; every failure path turns it back on.
        CheckLogin.Enabled = False
        LoginErr.Text = ""
        Dim Reply As String
        Try
            ' The channel is kept in a Shared field, so a later login reuses the channel already
            ' registered instead of registering another.
            If ClientChannel Is Nothing Then
                ClientChannel = New Runtime.Remoting.Channels.Tcp.TcpClientChannel()
                Runtime.Remoting.Channels.ChannelServices.RegisterChannel(ClientChannel, False)
            End If
            ' Activator.GetObject only builds a proxy for the URL; nothing goes over the network
            ' until the Login call below.
            Manager = CType(Activator.GetObject(GetType(Base.Base), "tcp://" & ServerIp.IPaddress & ":8088/CorpServer.RemoteCalls"), Base.Base)
            Reply = Manager.Login(UserName.Text, Password.Text, LocalIP)
        Catch ex As Exception
            ' A thrown exception becomes a reply starting with "-", so connection errors and
            ' refused logins share one failure path.
            Reply = "-" & ex.Message
        End Try
        If Strings.Left(Reply, 1) = "-" Then
            Manager = Nothing
            ' Mid(Reply, 2) drops the leading "-" from the error text, e.g. "-Connection refused"
            ' shows as "Unable to reach the server: Connection refused".
            LoginErr.Text = IIf(Reply = "-BADLOGIN-", "The username or password is incorrect.", "Unable to reach the server: " & Mid(Reply, 2))
            CheckLogin.Enabled = True
            Exit Sub
        End If
        ' The reply to a successful login is the session token that every later Manager call
        ' passes.
        Token = Reply
        SessionStart = Now
        ' The address is saved only after a successful login, so LoadLogin fills the address boxes
        ' with it next time.
        Opt.SetOption("ServerIP", ServerIp.IPaddress)
        LoginPanel.Hide()
        ' The Contains check keeps a repeated login from adding a page twice. After Form1_Load
        ' leaves only t1, the tab order becomes t1, t6, t2, t3, t4, t5, t7, t8.
        For Each Page As TabPage In {t6, t2, t3, t4, t5, t7, t8}
            If Not TabControl1.Controls.Contains(Page) Then TabControl1.Controls.Add(Page)
        Next
        tb1.Show()
        ' Clearing the reply and the busy flag means the first SyncData tick finds no stamps to
        ' read and just sends a request. The fresh DataSync is what the first real reply's stamps
        ' are compared against.
        Sync = New DataSync
        DataSyncString = Nothing
        DataSyncTime = 0
        Updates.PopulateOptions()
        SyncData.Enabled = True
        SyncAdmin.Enabled = True
        ChatTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' The toolbar over the tab strip: tb1..tb8 open the pages in their order, tb9 logs out.
    ''' </summary>
    Private Sub Toolbar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tb1.Click, tb2.Click, tb3.Click, tb4.Click, tb5.Click, tb6.Click, tb7.Click, tb8.Click, tb9.Click
        If Manager Is Nothing Then Exit Sub
        ' The button number comes from the name after "tb". For example, tb3 gives page index 2
        ' and tb9 gives 8, which logs out instead of selecting a tab.
        Dim Page As Integer = CInt(Mid(sender.Name, 3)) - 1
        If Page = 8 Then
            LogOut_Now()
        ElseIf Page < TabControl1.TabCount Then
            TabControl1.SelectedIndex = Page
        End If
    End Sub

    Private Sub Password_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Password.TextChanged
        LoginErr.Text = ""
    End Sub

    ''' <summary>
    ''' Reads the last SyncData reply: the ten change stamps, the server time and the licence. Each
    ''' list whose stamp changed is pulled again; then the next reply is asked for.
    ''' DataSyncTime is 1 while a request is out.
    ''' </summary>
    Private Sub SyncData_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles SyncData.Tick
        ' While a request is out, ticks are skipped, so at most one request runs at a time.
        If Manager Is Nothing Or DataSyncTime = 1 Then Exit Sub
        Dim Reply As String = DataSyncString
        ' The reply is taken and cleared at once, so the same reply is never processed twice.
        DataSyncString = Nothing
        If Reply = "-LOGOUT-" Then
            LogOut_Now()
            LoginErr.Text = "Your session has ended, please log in again."
            Exit Sub
        End If
        Dim F() As String = Split(Reply, "-,-")
        ' Fields 0 to 14 must all be present. A reply with fewer fields, such as the Nothing
        ' before the first request, skips the stamp handling and only asks again.
        If UBound(F) >= 14 Then
            Dim Stamps As DataSync
            Stamps.Clients = F(0)
            Stamps.Groups = F(1)
            Stamps.Networks = F(2)
            Stamps.Users = F(3)
            Stamps.Options = F(4)
            Stamps.LoggedUsers = F(5)
            Stamps.MSI = F(6)
            Stamps.CHAT = F(7)
            Stamps.Schedule = F(8)
            Stamps.LiveFiles = F(9)
            SvrTime = F(10)
            Dim Licence As New KObj
            Licence.User = F(11)
            ' A start or end field that is not a date leaves that licence date unset. Val gives 0
            ' for a count that is not numeric.
            If IsDate(F(12)) Then Licence.DS = CDate(F(12))
            If IsDate(F(13)) Then Licence.DE = CDate(F(13))
            Licence.C = CInt(Val(F(14)))
            PK = Licence
            D_Username.Text = PK.User
            D_LCnt.Text = F(14)
            D_DateS.Text = F(12)
            D_DateE.Text = F(13)
            ' Groups are pulled before clients, and a change to either triggers one full rebuild
            ' of the group and client lists.
            If Stamps.Groups <> Sync.Groups Then Updates.Update_Groups(Nothing)
            If Stamps.Clients <> Sync.Clients Then Updates.Update_ClientPC(Nothing)
            If Stamps.Clients <> Sync.Clients Or Stamps.Groups <> Sync.Groups Then RefreshClientList(0)
            If Stamps.Networks <> Sync.Networks Then Updates.Update_Networks(Nothing)
            If Stamps.Users <> Sync.Users Then Updates.Update_Users(Nothing)
            If Stamps.Options <> Sync.Options Then Updates.PopulateOptions()
            If Stamps.LoggedUsers <> Sync.LoggedUsers Then Updates.UpdateLogged_Users(Nothing)
            If Stamps.MSI <> Sync.MSI Then Updates.UpdateMSI(Nothing)
            If Stamps.Schedule <> Sync.Schedule Then Updates.UpdateSchedule(Nothing)
            If Stamps.LiveFiles <> Sync.LiveFiles Then Updates.UpdateLiveFiles(Nothing)
            ' The new stamps are stored only after every update call, so each list is compared
            ' against the previous reply.
            Sync = Stamps
            LicStatus()
        End If
        ' The flag is set before the work item is queued, so no tick between here and the worker's
        ' finish can send a second request.
        DataSyncTime = 1
        Dim Processor As New ManagerCalls(Me, Token, 0)
        ThreadPool.QueueUserWorkItem(Sub(S)
                                         Processor.UpdateDataSync(S)
                                         DataSyncTime = 0
                                     End Sub)
    End Sub
#End Region

#Region " Local lists"
    ''' <summary>The record ClientAction takes: MAC-,-PCName-,-AssignedName-,-IP-,-LastHeartBeat-,-Group-,-Status.</summary>
    Private Shared Function ClientRecord(ByVal PC As ClientPC) As String
        ' The fields are in the order ClientPC_Deleted also uses. User, Infections and Version are
        ' not part of the record.
        Return PC.MAC & "-,-" & PC.PCName & "-,-" & PC.AssignedName & "-,-" & PC.IPAddress & "-,-" & PC.LastHeartBeat & "-,-" & PC.Group & "-,-" & PC.Status
    End Function

    ''' <summary>
    ''' Shows the clients of one group in AllClients ("Default Group": those in no known group)
    ''' through the F1..F5 filters, files the infected ones in IPC, and counts the group in
    ''' GroupClientCount.
    ''' </summary>
    Private Sub RefreshAllClients(ByVal GroupName As String)
        ' The keys are ImageIndex values that StatusText gives a row, and each maps to the filter
        ' check box that decides whether rows with that icon stay.
        Dim Filters As New Hashtable From {{4, F1}, {3, F2}, {5, F3}, {8, F4}, {12, F5}}
        GroupClientCount = 0
        AllClients.Items.Clear()
        For Each PC As ClientPC In ClientCol
            Dim Group As String = "Default Group"
            For Each G As Groups In GroupCol
                ' A client whose Group names no existing group, including an empty Group, falls
                ' into Default Group. The stored group's own spelling is used.
                If UCase(G.GroupName) = UCase(PC.Group) Then Group = G.GroupName
            Next
            ' Infected clients go to IPC before the group test, so IPC covers every group, not
            ' just the one shown.
            If PC.Infections <> "0" And PC.Infections <> "" Then UpdateIPC(PC, Group)
            If UCase(Group) <> UCase(GroupName) Then Continue For
            GroupClientCount += 1
            Dim Row As ListViewItem = AllClients.Items.Add(PC.AssignedName)
            Row.SubItems.Add(PC.IPAddress)
            Row.SubItems.Add(PC.Infections)
            Row.SubItems.Add("")
            Row.SubItems.Add(PC.User)
            ' The MAC in Tag is the key that SelectedClient and the other client actions use to
            ' find the ClientCol entry.
            Row.Tag = PC.MAC
            StatusText(PC.Status, Row.Index, PC.LastHeartBeat, PC.Version)
            ' Rows whose filter box is unchecked are removed after StatusText has set their icon,
            ' but they still count in GroupClientCount.
            If Not CType(Filters(Row.ImageIndex), CheckBox).Checked Then Row.Remove()
        Next
    End Sub

    ''' <summary>ClientCol is keyed by MAC: 0 adds, 1 removes, 2 replaces.</summary>
    Public Sub ManageClientListCollection(ByVal PC As ClientPC, ByVal Action As Short, ByVal Extra As String)
        ' Removing first makes action 0 on a known MAC a replace as well. Collection.Add throws on
        ' a duplicate key, so without this step both adding and replacing would fail.
        If ClientCol.Contains(PC.MAC) Then ClientCol.Remove(PC.MAC)
        If Action <> 1 Then ClientCol.Add(PC, PC.MAC)
    End Sub

    ''' <summary>0 adds a group, 1 removes it by name, ignoring case.</summary>
    Public Sub ManageGroupListCollection(ByVal Name As String, ByVal Action As Short, ByVal Extra As String)
        ' The loop runs backward because removing from the 1-based Collection shifts the later
        ' items down, and a forward loop would skip one after each removal.
        For I As Integer = GroupCol.Count To 1 Step -1
            If UCase(GroupCol(I).GroupName) = UCase(Name) Then GroupCol.Remove(I)
        Next
        ' Adding an existing name replaces it. The new entry takes the Default Group's Mode and
        ' Mon, not those of the group it replaced.
        If Action = 0 Then
            Dim G As Groups
            G.GroupName = Name
            G.Mode = DefaultGroup.Mode
            G.Mon = DefaultGroup.Mon
            GroupCol.Add(G)
        End If
    End Sub

    ''' <summary>0 adds a user, 2 replaces the user of that name.</summary>
    Public Sub ManageUserListCollection(ByVal U As User, ByVal Action As Short, ByVal Extra As String)
        ' Any entry of the same name is removed before U is appended, so actions 0 and 2 both end
        ' with one entry, placed last.
        For I As Integer = Users.Count To 1 Step -1
            If UCase(Users(I).Username) = UCase(U.Username) Then Users.Remove(I)
        Next
        Users.Add(U)
        RefreshUserList()
    End Sub

    ''' <summary>Replaces the network at the 1-based Index.</summary>
    Public Sub UpdateNetCol(ByVal N As NetworkOBJ, ByVal Index As Short)
        ' Add with the before argument inserts N ahead of the old item, which then sits at Index +
        ' 1. For Index 2 in a list of 3, N becomes item 2 and the old item 2 moves to 3 and is
        ' removed.
        NetworkCol.Add(N, , Index)
        NetworkCol.Remove(Index + 1)
        RefreshNetworkList()
    End Sub

    Public Sub RefreshNetworkList()
        AllNetworks.Items.Clear()
        For Each N As NetworkOBJ In NetworkCol
            Dim Row As ListViewItem = AllNetworks.Items.Add(N.NetworkName)
            Row.SubItems.Add(N.NetworkIp)
            Row.SubItems.Add(N.StartIp)
            Row.SubItems.Add(N.EndIp)
        Next
    End Sub

    Public Sub RefreshUserList()
        AllUsers.Items.Clear()
        For Each U As User In Users
            Dim Row As ListViewItem = AllUsers.Items.Add(U.Username)
            Row.SubItems.Add(U.FirstName & " " & U.LastName)
            Row.SubItems.Add(U.Account)
        Next
    End Sub

    Public Sub PopulateLoggedUsers()
        AllLoggedUsers.Items.Clear()
        For Each L As LogUser In LoggedUsers
            Dim Row As ListViewItem = AllLoggedUsers.Items.Add(L.Username)
            Row.SubItems.Add(L.IP)
            Row.SubItems.Add(L.LogTime)
            ' The row's Tag holds that user's session token, not the username.
            Row.Tag = L.Token
        Next
    End Sub

    ''' <summary>Adds or updates the infected PC's row in IPC; unlicensed clients show icon 12.</summary>
    Public Sub UpdateIPC(ByVal PC As ClientPC, ByVal Group As String)
        Dim Row As ListViewItem = Nothing
        For Each R As ListViewItem In IPC.Items
            ' The loop does not stop at a match, so if several rows share the MAC, the last one is
            ' updated.
            If R.Tag = PC.MAC Then Row = R
        Next
        If Row Is Nothing Then
            Row = IPC.Items.Add(PC.AssignedName)
            ' Two empty sub-items are added so indexes 1 and 2 exist for the writes below.
            Row.SubItems.Add("")
            Row.SubItems.Add("")
            Row.Tag = PC.MAC
        End If
        Row.Text = PC.AssignedName
        Row.SubItems(1).Text = PC.Infections
        Row.SubItems(2).Text = Group
        ' Status "12" gives icon 12, which ManPol_Click checks to refuse unlicensed clients.
        Row.ImageIndex = IIf(PC.Status = "12", 12, 4)
    End Sub

    Public Sub RMIPC(ByVal MAC As String)
        For Each R As ListViewItem In IPC.Items
            If R.Tag = MAC Then R.Remove()
        Next
    End Sub
#End Region

#Region " Clients, groups, networks and users"
    Private Function SelectedClient() As ClientPC
        ' The caller must make sure something is selected. ClientPC is a Structure, so this
        ' returns a copy, and edits reach ClientCol only through ManageClientListCollection.
        Return ClientCol(CStr(AllClients.Items(AllClients.SelectedIndices(0)).Tag))
    End Function

    Public Sub ClientPC_Clicked(ByVal sender As Object, ByVal e As EventArgs)
        If AllClients.SelectedIndices.Count = 0 Then Exit Sub
        Dim PC As ClientPC = SelectedClient()
        Dim Name As String = InputBox("Please enter a new name for this computer", "Edit Client Name", PC.AssignedName)
        ' InputBox gives an empty string on Cancel as well, so both leave the name unchanged.
        If Name = "" Then Exit Sub
        PC.AssignedName = Name
        ' The server is sent the full record with action 2, then the local entry is replaced and
        ' the lists are rebuilt.
        Manager.ClientAction(ClientRecord(PC), 2, Token)
        ManageClientListCollection(PC, 2, "")
        RefreshClientList(0)
    End Sub

    Public Sub GroupMove_Clicked(ByVal sender As Object, ByVal e As EventArgs)
        If AllClients.SelectedIndices.Count = 0 Then Exit Sub
        Dim PC As ClientPC = SelectedClient()
        ' Moving to Default Group stores an empty group name, which RefreshAllClients maps back to
        ' Default Group.
        PC.Group = IIf(sender.Text = "Default Group", "", sender.Text)
        Manager.ClientAction(ClientRecord(PC), 2, Token)
        ManageClientListCollection(PC, 2, "")
        RefreshClientList(0)
    End Sub

    Private Sub AllGroups_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AllGroups.SelectedIndexChanged
        If AllGroups.SelectedItems.Count = 0 Then Exit Sub
        ' PCInfoName is what RefreshClientList reads to show this group's clients again after a
        ' rebuild.
        PCInfoName.Text = AllGroups.SelectedItems(0).Text
        RefreshAllClients(PCInfoName.Text)
    End Sub

    Private Sub AllGroups_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles AllGroups.MouseUp
        If e.Button <> MouseButtons.Right Or AllGroups.SelectedItems.Count = 0 Then Exit Sub
        Dim Row As ListViewItem = AllGroups.SelectedItems(0)
        MNU = New ContextMenu
        ' The group name is added as the first item, followed by a separator.
        MNU.MenuItems.Add(Row.Text)
        MNU.MenuItems.Add("-")
        MNU.MenuItems.Add("New Group", Sub(S, A) AddGroup())
        MNU.MenuItems.Add("Group Policy", Sub(S, A) Call New Policy(Me, Row.Text).Show())
        ' Only the Default Group row is tagged "TParent", so it never offers Delete Group.
        If CStr(Row.Tag) <> "TParent" Then MNU.MenuItems.Add("Delete Group", AddressOf GroupRemove_Clicked)
        MNU.Show(AllGroups, e.Location)
    End Sub

    Private Sub AddRange_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddRange.Click
        ' Index 0 opens the window for a new network. UpdateNetwork_Click passes the 1-based
        ' position of an existing network.
        Call New NewNetwork(Me, 0).Show()
    End Sub

    Private Sub UpdateNetwork_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UpdateNetwork.Click
        If AllNetworks.SelectedIndices.Count = 0 Then
            MsgBox("Please highlight a network you wish to update.", MsgBoxStyle.Exclamation, "Network Update")
            Exit Sub
        End If
        For I As Short = 1 To NetworkCol.Count
            ' The first name that matches without regard to case is the one opened.
            If UCase(NetworkCol(I).NetworkName) = UCase(AllNetworks.SelectedItems(0).Text) Then
                Call New NewNetwork(Me, I).Show()
                Exit Sub
            End If
        Next
    End Sub

    Private Sub ProbeText_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles NetProbe.KeyPress, SnapProbe.KeyPress
        ' Only digits and Backspace get through. Pasted text is not typed, so
        ' ProbeText_TextChanged handles it.
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back)
    End Sub

    ''' <summary>Drops whatever is not a digit, such as pasted text.</summary>
    Private Sub ProbeText_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NetProbe.TextChanged, SnapProbe.TextChanged
        Dim Box As TextBox = sender
        Dim Digits As String = New String(Box.Text.Where(Function(C) Char.IsDigit(C)).ToArray())
        ' Text is assigned only when something was dropped. The assignment raises TextChanged
        ' again, finds only digits and stops there.
        If Digits <> Box.Text Then Box.Text = Digits
    End Sub

    Private Sub AddUser_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddUser.Click
        ' Mode 0 opens an empty user window. UpdateUser_Click passes 2 and the username, the same
        ' codes ManageUserListCollection takes.
        Call New User_Win(Me, 0).Show()
    End Sub

    Private Sub UpdateUser_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UpdateUser.Click
        If AllUsers.SelectedItems.Count = 0 Then
            MsgBox("Please choose a user to update.")
            Exit Sub
        End If
        Call New User_Win(Me, 2, AllUsers.SelectedItems(0).Text).Show()
    End Sub

    Private Sub RMUser_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RMUser.Click
        If AllUsers.SelectedItems.Count = 0 Then
            MsgBox("Please choose a user to remove.")
            Exit Sub
        End If
        For Each U As User In Users
            ' This compare is case-sensitive, unlike the other name lookups, and the loop does not
            ' stop, so each exact match queues its own removal.
            If U.Username = AllUsers.SelectedItems(0).Text Then
                ' The record joins username, password, first name, last name, account and last log
                ' with "-,-", and action 1 runs on a thread-pool thread.
                Dim Processor As New ManagerCalls(Me, U.Username & "-,-" & U.Password & "-,-" & U.FirstName & "-,-" & U.LastName & "-,-" & U.Account & "-,-" & U.LastLog, 1)
                ThreadPool.QueueUserWorkItem(AddressOf Processor.RMUser_Action)
            End If
        Next
    End Sub
#End Region
End Class
