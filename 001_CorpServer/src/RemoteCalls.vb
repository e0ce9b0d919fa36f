''' <summary>
''' The calls the admin console makes on TCP 8088 (RemotingIni publishes one instance). Each
''' works on SvrForm's lists through the methods Form1 already has. A call with a token that
''' names no logged-in session changes nothing, and a String reply is then "-LOGOUT-".
''' </summary>
Public Class RemoteCalls
    Inherits Global.Base.Base
    Public SvrForm As Form1
    Private Crypto As New Crypto
    Private Const LOGGED_OUT As String = "-LOGOUT-"
    Private Const HIDDEN As String = "**********"

    Public Sub New()
    End Sub

    ''' <summary>The token's session, its heartbeat refreshed; Nothing for an unknown token.</summary>
    Private Function Session(ByVal Token As String) As UserSession
        If Token Is Nothing Then Return Nothing
        For Each S As UserSession In SvrForm.LoggedUsers.ToArray()
            ' The console passes the token upper-cased for file transfer.
            If S.Token.ToUpper = Token.ToUpper Then
                S.LastHeartBeat = Now
                Return S
            End If
        Next
        Return Nothing
    End Function

    Private Function ClientOf(ByVal MAC As String) As CL
        For Each C As CL In SvrForm.ClientList.ToArray()
            If C.MAC.ToUpper = MAC.ToUpper Then Return C
        Next
        Return Nothing
    End Function

    Private Function IPOf(ByVal MAC As String) As String
        Dim C As CL = ClientOf(MAC)
        Return If(C Is Nothing, "", C.IPAddress)
    End Function

    Private Sub EndSession(ByVal SessionToken As String, ByVal Why As String)
        For Each S As UserSession In SvrForm.LoggedUsers.ToArray()
            If S.Token = SessionToken Then
                SvrForm.LoggedUsers.Remove(S)
                SvrForm.Sync.LoggedUsers = Crypto.genKey(5)
                SvrForm.LogCol.Add(Why & ": " & S.Username & " (" & S.IP & ")")
            End If
        Next
    End Sub

#Region "Session and sync"
    Public Overrides Function Login(ByVal Username As String, ByVal Password As String, ByVal IP As String) As String
        For Each U As Network.User In SvrForm.Users
            If U.Username.ToUpper = Username.ToUpper AndAlso Crypto.DecryptText(U.Password) = Password Then
                Dim S As New UserSession
                S.Username = U.Username
                S.IP = IP
                S.Token = Crypto.genKey(16)
                S.LogonTime = Now
                S.LastHeartBeat = Now
                SvrForm.LoggedUsers.Add(S)
                SvrForm.Sync.LoggedUsers = Crypto.genKey(5)
                SvrForm.LogCol.Add("LOGIN: " & U.Username & " (" & IP & ")")
                Return S.Token
            End If
        Next
        SvrForm.LogCol.Add("FAILED LOGIN: " & Username & " (" & IP & ")")
        Return "-BADLOGIN-"
    End Function

    Public Overrides Sub Logout(ByVal Token As String)
        Dim S As UserSession = Session(Token)
        If S IsNot Nothing Then EndSession(S.Token, "LOGOUT")
    End Sub

    Public Overrides Sub KickUser(ByVal Token As String, ByVal SessionToken As String)
        If Session(Token) Is Nothing Then Exit Sub
        EndSession(SessionToken, "KICKED")
    End Sub

    ''' <summary>
    ''' The ten change stamps in the order of DataSync, the server time, then the licence's User,
    ''' DS, DE and C (empty when unlicensed), joined by "-,-".
    ''' </summary>
    Public Overrides Function SyncData(ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        Dim K As KObj = SvrForm.PK
        Dim Lic As String() = {"", "", "", ""}
        If K.User <> "" Then Lic = {K.User, CStr(K.DS), CStr(K.DE), CStr(K.C)}
        With SvrForm.Sync
            Return Join({ .Clients, .Groups, .Networks, .Users, .Options, .LoggedUsers, .MSI, .CHAT, .Schedule, .LiveFiles, CStr(Now), Lic(0), Lic(1), Lic(2), Lic(3)}, "-,-")
        End With
    End Function

    ''' <summary>Joins each record's fields with Sep and ends every record with vbCrLf.</summary>
    Private Shared Function Record(ByVal Sep As String, ByVal ParamArray Fields() As String) As String
        Return Join(Fields, Sep) & vbCrLf
    End Function

    Public Overrides Function SyncPCList(ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        Dim R As New Text.StringBuilder
        For Each C As CL In SvrForm.ClientList.ToArray()
            ' An online client without a licence seat shows as "Client Installed: Unlicensed".
            Dim Status As String = C.Status
            If Status = "1" And C.Lic = 0 Then Status = "12"
            R.Append(Record("-,-", C.MAC, C.PCName, C.AssignedName, C.IPAddress, C.LastHeartBeat, C.Group, Status, C.User, C.Infections, C.Version))
        Next
        Return R.ToString
    End Function

    Public Overrides Function SyncGroupList(ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        Dim R As New Text.StringBuilder
        R.Append(Record("--,--", "Default Group", SvrForm.Opt.GetOption("Mode"), SvrForm.Opt.GetOption("M")))
        For Each G As String In SvrForm.GroupList
            Dim P As String() = Split(Replace(SvrForm.getPolicy_internal(G), ";Default Group;", ""), ",")
            R.Append(Record("--,--", G, P(0), P(1)))
        Next
        Return R.ToString
    End Function

    Public Overrides Function SyncNetworkList(ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        Dim R As New Text.StringBuilder
        For Each N As Network.NetworkOBJ In SvrForm.NetworkList
            R.Append(Record("-,-", N.NetworkName, N.StartIp, N.EndIp, N.NetworkIp))
        Next
        Return R.ToString
    End Function

    Public Overrides Function SyncUsersList(ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        Dim R As New Text.StringBuilder
        For Each U As Network.User In SvrForm.Users
            R.Append(Record("-,-", U.Username, HIDDEN, U.FirstName, U.LastName, U.Account, U.LastLog))
        Next
        Return R.ToString
    End Function

    Public Overrides Function SyncLoggedUsers(ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        Dim R As New Text.StringBuilder
        For Each S As UserSession In SvrForm.LoggedUsers.ToArray()
            R.Append(Record(",", S.Username, S.IP, S.LogonTime, S.Token))
        Next
        Return R.ToString
    End Function

    Public Overrides Function SyncMSI(ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        Dim R As New Text.StringBuilder
        For Each M As MSIobj In SvrForm.MSIList.ToArray()
            R.Append(Record(",", M.MSIName, M.MSIurl, M.MSI_RequireAuth, M.MSIUser, M.MSIPass))
        Next
        Return R.ToString
    End Function

    ''' <summary>Version, date and MD5 of the live-update files, one line each.</summary>
    Public Overrides Function SyncUPD(ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        With SvrForm.ClientFiles
            Return Record(",", .ClientVer, .ClientDate, .ClientMD5) & Record(",", .DBSize, .DBDate, .DBMD5) &
                Record(",", .DelVer, .DelDate, .DelMD5) & Record(",", .DQVer, .DQDate, .DQMD5) &
                Record(",", .ManVer, .ManDate, .ManMD5) & Record(",", .RMVer, .RMDate, .RMMD5) &
                Record(",", .HKVer, .HKDate, .HKMD5)
        End With
    End Function

    Public Overrides Function SyncSchedule(ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        Dim R As New Text.StringBuilder
        For Each S As Schedule In SvrForm.ScheduleList.ToArray()
            R.Append(Record("-,-", S.Name, S.WindowsUpdate, S.S_Day, S.S_Hour, S.WakeOnLAN, S.ScheduledScan, S.Schedule_Del, S.Group))
        Next
        Return R.ToString
    End Function

    Public Overrides Function GiveOptions(ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        Return Join({SvrForm.Opt.GetOption("NetProbe"), SvrForm.Opt.GetOption("SnapProbe"), SvrForm.Opt.GetOption("AutoUpdate")}, "-,-")
    End Function

    Public Overrides Function SyncCHAT(ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        Return SvrForm.GetChat(Token)
    End Function
#End Region

#Region "Lists and settings"
    ''' <summary>Data: MAC-,-PCName-,-AssignedName-,-IP-,-LastHeartBeat-,-Group-,-Status.</summary>
    Public Overrides Sub ClientAction(ByVal Data As String, ByVal Action As Short, ByVal Token As String)
        If Session(Token) Is Nothing Then Exit Sub
        Dim F As String() = Split(Data, "-,-")
        Dim C As New CL
        C.MAC = F(0)
        C.PCName = F(1)
        C.AssignedName = F(2)
        C.IPAddress = F(3)
        C.LastHeartBeat = F(4)
        C.Group = F(5)
        ' "12" is only how SyncPCList shows an unlicensed online client.
        C.Status = IIf(F(6) = "12", "1", F(6))
        C.Infections = ""
        C.User = ""
        C.ClientTalk = "GETCUR"
        Dim Old As CL = ClientOf(C.MAC)
        If Old IsNot Nothing Then C.Version = Old.Version
        SvrForm.ManageClientListCollection(C, Action)
    End Sub

    Public Overrides Sub IgnoreClient(ByVal MAC As String, ByVal Token As String)
        If Session(Token) Is Nothing Then Exit Sub
        SvrForm.IgnoreClient(MAC)
    End Sub

    Public Overrides Sub UnIgnoreClient(ByVal MAC As String, ByVal Token As String)
        If Session(Token) Is Nothing Then Exit Sub
        SvrForm.UnIgnoreClient(MAC)
    End Sub

    ''' <summary>Action 0 adds the group, 2 removes it.</summary>
    Public Overrides Sub GroupAction(ByVal GroupName As String, ByVal Action As Short, ByVal Token As String, ByVal Extra As String)
        If Session(Token) Is Nothing Then Exit Sub
        Dim Found As Integer = 0
        For I As Integer = 1 To SvrForm.GroupList.Count
            If SvrForm.GroupList(I).ToUpper = GroupName.ToUpper Then Found = I
        Next
        If Action = 0 And Found = 0 Then SvrForm.GroupList.Add(GroupName)
        If Action = 2 And Found > 0 Then SvrForm.GroupList.Remove(Found)
        SvrForm.Sync.Groups = Crypto.genKey(5)
    End Sub

    ''' <summary>
    ''' Data: Name-,-StartIP-,-EndIP-,-NetworkIP. Action 0 adds, 1 removes by name, 2 replaces
    ''' the network at the 1-based Index.
    ''' </summary>
    Public Overrides Sub NetworkAction(ByVal Data As String, ByVal Action As Short, ByVal Token As String, ByVal Index As Long)
        If Session(Token) Is Nothing Then Exit Sub
        Dim F As String() = Split(Data, "-,-")
        Dim N As New Network.NetworkOBJ
        N.NetworkName = F(0)
        N.StartIp = F(1)
        N.EndIp = F(2)
        N.NetworkIp = F(3)
        Dim List As Collection = SvrForm.NetworkList
        Select Case Action
            Case 0
                List.Add(N)
            Case 1
                For I As Integer = List.Count To 1 Step -1
                    If List(I).NetworkName.ToUpper = N.NetworkName.ToUpper Then List.Remove(I)
                Next
            Case 2
                If Index >= 1 And Index <= List.Count Then
                    List.Add(N, , Before:=CInt(Index))
                    List.Remove(CInt(Index) + 1)
                End If
        End Select
        SvrForm.Sync.Networks = Crypto.genKey(5)
    End Sub

    Public Overrides Sub CallProbeNetwork(ByVal NetworkName As String, ByVal Token As String)
        If Session(Token) Is Nothing Then Exit Sub
        SvrForm.ForceProbe(NetworkName)
    End Sub

    Public Overrides Sub saveOptions(ByVal Key As String, ByVal Value As String, ByVal Token As String)
        If Session(Token) Is Nothing Then Exit Sub
        SvrForm.Opt.SetOption(Key, Value)
        SvrForm.LoadOptions()
        SvrForm.Sync.Options = Crypto.genKey(5)
        ' Mode and M are the Default Group's policy, which SyncGroupList carries.
        SvrForm.Sync.Groups = Crypto.genKey(5)
    End Sub

    Public Overrides Function GetPolicy(ByVal Group As String, ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        Return SvrForm.getPolicy_internal(Group)
    End Function

    ''' <summary>Policy: Group,Mode,M,M1,M2,M3,M4,BP (a trailing comma may follow).</summary>
    Public Overrides Sub savePolicy(ByVal Policy As String, ByVal Token As String)
        If Session(Token) Is Nothing Then Exit Sub
        Dim F As String() = Split(Policy, ",")
        Dim P As New GROUP_P
        P.GROUP = F(0)
        P.Mode = F(1)
        P.Monitor = F(2)
        P.Monitor1 = F(3)
        P.Monitor2 = F(4)
        P.Monitor3 = F(5)
        P.Monitor4 = F(6)
        P.BrowserProtrect = F(7)
        For Each Old As GROUP_P In SvrForm.PolicyList.ToArray()
            If Old.GROUP.ToUpper = P.GROUP.ToUpper Then SvrForm.PolicyList.Remove(Old)
        Next
        SvrForm.PolicyList.Add(P)
        SvrForm.Sync.Groups = Crypto.genKey(5)
    End Sub

    ''' <summary>Data: Name-,-URL-,-Auth-,-User-,-Pass; OldName names the entry an update replaces.</summary>
    Public Overrides Sub MSIAction(ByVal Data As String, ByVal Action As Short, ByVal Token As String, ByVal OldName As String)
        If Session(Token) Is Nothing Then Exit Sub
        Dim F As String() = Split(Data, "-,-")
        Dim M As New MSIobj
        M.MSIName = F(0)
        M.MSIurl = F(1)
        M.MSI_RequireAuth = F(2)
        M.MSIUser = F(3)
        M.MSIPass = F(4)
        SvrForm.ManageMSICollection(M, Action, OldName)
    End Sub

    ''' <summary>Data: Name,WindowsUpdate,Day,Hour,WakeOnLAN,Scan,AutoRemove,Group.</summary>
    Public Overrides Sub ScheduleAction(ByVal Data As String, ByVal Action As Short, ByVal Token As String, ByVal OldName As String)
        If Session(Token) Is Nothing Then Exit Sub
        Dim F As String() = Split(Data, ",")
        Dim S As New Schedule
        S.Name = F(0)
        If Action <> 1 Then
            S.WindowsUpdate = F(1)
            S.S_Day = F(2)
            S.S_Hour = F(3)
            S.WakeOnLAN = F(4)
            S.ScheduledScan = F(5)
            S.Schedule_Del = F(6)
            S.Group = F(7)
            S.NextEvent = SvrForm.ManNetwork.GetNextDate(S.S_Day, S.S_Hour)
            If S.WakeOnLAN = "1" Then S.WakeExec = 1
        End If
        SvrForm.ManageScheduleCollection(S, Action, OldName)
    End Sub

    ''' <summary>
    ''' Data: Username-,-Password-,-First-,-Last-,-Account-,-LastLog. Action 0 adds, 1 removes
    ''' and 2 updates the user of that name; a password of "**********" keeps the stored one.
    ''' </summary>
    Public Overrides Sub UserAction(ByVal Data As String, ByVal Action As Short, ByVal Token As String, ByVal Index As Long)
        If Session(Token) Is Nothing Then Exit Sub
        Dim F As String() = Split(Data, "-,-")
        Dim U As New Network.User
        U.Username = F(0)
        U.FirstName = F(2)
        U.LastName = F(3)
        U.Account = F(4)
        U.LastLog = F(5)
        Dim Found As Integer = 0
        For I As Integer = 1 To SvrForm.Users.Count
            If SvrForm.Users(I).Username.ToUpper = U.Username.ToUpper Then Found = I
        Next
        If F(1) = HIDDEN And Found > 0 Then
            U.Password = SvrForm.Users(Found).Password
        Else
            U.Password = Crypto.encryptText(F(1))
        End If
        If Found > 0 And Action <> 0 Then
            SvrForm.Users.Remove(Found)
        End If
        If Action = 0 And Found = 0 Or Action = 2 Then SvrForm.Users.Add(U)
        SvrForm.Sync.Users = Crypto.genKey(5)
        SvrForm.LogCol.Add("USER " & Choose(Action + 1, "ADDED", "REMOVED", "UPDATED") & ": " & U.Username)
    End Sub

    Public Overrides Function SearchSoftware(ByVal Query As String, ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        Return New SearchReport(SvrForm.ClientList, SvrForm.ClientListD).SearchSoftware(Query)
    End Function

    ''' <summary>
    ''' Criteria: lines CODE:value. Free and total disk in GB over all drives, total RAM in MB,
    ''' OS text, discovered before/after a date, last heard of before a date. Each client that
    ''' meets all of them gives Name--,--LastHeartBeat--,--Discovered--,--IP--,--MAC--,--Drives
    ''' --,--RAM--,--OS.
    ''' </summary>
    Public Overrides Function GetReport(ByVal Criteria As String, ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        Dim R As New Text.StringBuilder
        For Each C As CL In SvrForm.ClientList.ToArray()
            Dim D As New CLD
            For Each Det As CLD In SvrForm.ClientListD.ToArray()
                If Det.MAC.ToUpper = C.MAC.ToUpper Then D = Det
            Next
            Dim Free As Double = 0, Total As Double = 0, Ram As Double = 0
            If D.DRIVE <> "" Then
                For Each Drive As String In Split(D.DRIVE, ",")
                    Dim P As String() = Split(Drive, "?")
                    Free += Val(P(2)) / 1000000000
                    Total += Val(P(3)) / 1000000000
                Next
            End If
            If D.RAM <> "" Then Ram = Val(Split(D.RAM, "?")(0))
            Dim Keep As Boolean = True
            For Each Line As String In Split(Criteria, vbCrLf)
                If Len(Line) < 7 Then Continue For
                Dim V As String = Mid(Line, 8)
                Select Case Left(Line, 6)
                    Case "FRHDLT" : Keep = Keep And Free < Val(V)
                    Case "FRHDGT" : Keep = Keep And Free > Val(V)
                    Case "TTHDLT" : Keep = Keep And Total < Val(V)
                    Case "TTHDGT" : Keep = Keep And Total > Val(V)
                    Case "TTRMLT" : Keep = Keep And Ram < Val(V)
                    Case "TTRMGT" : Keep = Keep And Ram > Val(V)
                    Case "OSINFO" : Keep = Keep And InStr(D.OSINFO, V, CompareMethod.Text) > 0
                    Case "DISCBF" : Keep = Keep And CDate(C.Discovered) < CDate(V)
                    Case "DISCAF" : Keep = Keep And CDate(C.Discovered) > CDate(V)
                    Case "NETOFF" : Keep = Keep And CDate(C.LastHeartBeat) < CDate(V)
                End Select
            Next
            If Keep Then
                R.Append(Record("--,--", C.AssignedName, C.LastHeartBeat, C.Discovered, C.IPAddress, C.MAC, IIf(D.DRIVE = "", "No Data", D.DRIVE), IIf(D.RAM = "", "No Data", D.RAM), D.OSINFO))
            End If
        Next
        Return R.ToString
    End Function

    Public Overrides Function GetPCInfo(ByVal MAC As String, ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        For Each D As CLD In SvrForm.ClientListD.ToArray()
            If D.MAC.ToUpper = MAC.ToUpper Then Return PC_Query.Tagged(D)
        Next
        Return ""
    End Function
#End Region

#Region "Agent commands"
    Public Overrides Sub SendMsg(ByVal MAC As String, ByVal Token As String, ByVal Session As String, ByVal Text As String)
        If Me.Session(Token) Is Nothing Then Exit Sub
        SvrForm.SendChat(MAC, Token, Session, Text)
    End Sub

    Public Overrides Sub CallMSI(ByVal MAC As String, ByVal IP As String, ByVal MSIName As String, ByVal Token As String)
        If Session(Token) Is Nothing Then Exit Sub
        SvrForm.GetInfections(MAC, IP, 3, MSIName)
    End Sub

    ''' <summary>Action: "SHUTDOWN", "REBOOT" or "URL:" and an address.</summary>
    Public Overrides Sub PCFun(ByVal Token As String, ByVal MAC As String, ByVal Action As String)
        If Session(Token) Is Nothing Then Exit Sub
        SvrForm.GetInfections(MAC, IPOf(MAC), 12, Action)
    End Sub

    Public Overrides Sub WakeOnLan(ByVal MAC As String, ByVal Token As String)
        If Session(Token) Is Nothing Then Exit Sub
        SvrForm.WakeOnLAN(MAC)
    End Sub

    Public Overrides Sub RFTP(ByVal Token As String, ByVal MAC As String, ByVal Password As String)
        If Session(Token) Is Nothing Then Exit Sub
        SvrForm.GetInfections(MAC, IPOf(MAC), 13, Password)
    End Sub

    Public Overrides Function RDesk(ByVal Token As String, ByVal MAC As String, ByVal Password As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        Return SvrForm.GetInfections(MAC, IPOf(MAC), 11, Password)
    End Function

    Public Overrides Function ShowInfections(ByVal MAC As String, ByVal IP As String, ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        Return SvrForm.GetInfections(MAC, IP, 2)
    End Function

    ''' <summary>Action 4 starts a scan, 5 stops it.</summary>
    Public Overrides Sub CallScan(ByVal MAC As String, ByVal IP As String, ByVal Action As Short, ByVal Token As String)
        If Session(Token) Is Nothing Then Exit Sub
        SvrForm.GetInfections(MAC, IP, Action)
    End Sub

    Public Overrides Function ScanStatus(ByVal MAC As String, ByVal IP As String, ByVal Token As String) As String
        If Session(Token) Is Nothing Then Return LOGGED_OUT
        Return SvrForm.GetInfections(MAC, IP, 9)
    End Function

    Public Overrides Sub DoRemove(ByVal Token As String, ByVal MAC As String)
        If Session(Token) Is Nothing Then Exit Sub
        SvrForm.GetInfections(MAC, IPOf(MAC), 6)
    End Sub

    Public Overrides Sub CustRemove(ByVal Token As String, ByVal MAC As String, ByVal Items As String)
        If Session(Token) Is Nothing Then Exit Sub
        SvrForm.GetInfections(MAC, IPOf(MAC), 10, "", Items)
    End Sub
#End Region
End Class
