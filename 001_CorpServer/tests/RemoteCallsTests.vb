Imports CorpServer

''' <summary>The remote contract, reached over TCP as the admin console reaches it.</summary>
Public Class RemoteCallsTests
    <Fact>
    Public Sub LoginWithTheDefaultAdminAndAWrongPassword()
        ' Published serves the fresh server on a free loopback port and hands back a remoting
        ' proxy.
        Using P As New Published(NewServer())
            Dim Token As String = P.Manager.Login("Admin", "Admin", "127.0.0.1")
            ' A successful login returns a 16-character token and adds one session.
            Assert.Equal(16, Token.Length)
            Assert.Equal(1, P.Server.LoggedUsers.Count)
            ' Each session line holds user, IP, logon time and token, ended by CRLF.
            Assert.Equal("Admin,127.0.0.1," & P.Server.LoggedUsers(0).LogonTime & "," & Token & vbCrLf, P.Manager.SyncLoggedUsers(Token))
            ' The password check is case-sensitive: "admin" fails and adds no session.
            Assert.Equal("-BADLOGIN-", P.Manager.Login("Admin", "admin", "127.0.0.1"))
            Assert.Equal(1, P.Server.LoggedUsers.Count)
        End Using
    End Sub

    <Fact>
    Public Sub UnknownTokenChangesNothingAndEndedSessionsAreLoggedOut()
        Using P As New Published(NewServer())
            Dim M = P.Manager
            ' An unknown token gets "-LOGOUT-" from each sync call, and GroupAction with it adds
            ' nothing.
            Assert.Equal("-LOGOUT-", M.SyncData("nobody"))
            Assert.Equal("-LOGOUT-", M.SyncPCList("nobody"))
            M.GroupAction("Sales", 0, "nobody", "")
            Assert.Equal(0, P.Server.GroupList.Count)
            Dim First As String = M.Login("Admin", "Admin", "127.0.0.1")
            Dim Second As String = M.Login("Admin", "Admin", "127.0.0.2")
            ' The first session ends the second one, whose token then reads "-LOGOUT-".
            M.KickUser(First, Second)
            Assert.Equal("-LOGOUT-", M.SyncData(Second))
            M.Logout(First)
            Assert.Equal("-LOGOUT-", M.SyncData(First))
            Assert.Equal(0, P.Server.LoggedUsers.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SyncDataStampsChangeWithTheirLists()
        Using P As New Published(NewServer())
            P.Server.Sync.Groups = "start"
            Dim M = P.Manager
            Dim T As String = M.Login("Admin", "Admin", "127.0.0.1")
            Dim Before As String() = Split(M.SyncData(T), "-,-")
            ' SyncData has 15 "-,-" fields, and field 11 is empty on a fresh server.
            Assert.Equal(15, Before.Length)
            Assert.Equal("", Before(11))
            M.GroupAction("Sales", 0, T, "")
            M.NetworkAction("Lab-,-127.0.0.5-,-127.0.0.6-,-127.0.0.0", 0, T, 0)
            Dim After As String() = Split(M.SyncData(T), "-,-")
            ' Adding a group and a network changes fields 1 and 2, while field 3, tied to neither
            ' list, stays the same.
            Assert.NotEqual(Before(1), After(1))
            Assert.NotEqual(Before(2), After(2))
            Assert.Equal(Before(3), After(3))
        End Using
    End Sub

    <Fact>
    Public Sub ListRepliesCarryTheRecordsTheConsoleParses()
        Using P As New Published(NewServer())
            Dim M = P.Manager
            Dim T As String = M.Login("Admin", "Admin", "127.0.0.1")
            M.NetworkAction("Lab-,-127.0.0.5-,-127.0.0.6-,-127.0.0.0", 0, T, 0)
            ' Action 2 puts Lab2 in Lab's place, as the reply's two lines show.
            M.NetworkAction("Lab2-,-127.0.0.7-,-127.0.0.8-,-127.0.0.0", 2, T, 2)
            Assert.Equal("Loopback-,-127.0.0.2-,-127.0.0.4-,-127.0.0.0" & vbCrLf & "Lab2-,-127.0.0.7-,-127.0.0.8-,-127.0.0.0" & vbCrLf, M.SyncNetworkList(T))
            M.UserAction("jdoe-,-pw1-,-John-,-Doe-,-Admin-,-", 0, T, 0)
            ' A masked password in an edit keeps the stored one, so "pw1" still logs in below.
            M.UserAction("jdoe-,-**********-,-Johnny-,-Doe-,-Admin-,-", 2, T, 0)
            Assert.Equal("Admin-,-**********-,-Default-,-Administrator-,-Admin-,-Never" & vbCrLf & "jdoe-,-**********-,-Johnny-,-Doe-,-Admin-,-" & vbCrLf, M.SyncUsersList(T))
            Assert.Equal(16, M.Login("jdoe", "pw1", "127.0.0.1").Length)
            ' After action 1 the old password no longer logs in.
            M.UserAction("jdoe-,-x-,-Johnny-,-Doe-,-Admin-,-", 1, T, 0)
            Assert.Equal("-BADLOGIN-", M.Login("jdoe", "pw1", "127.0.0.1"))
            M.MSIAction("Tool-,-file:///tmp/tool.msi-,-0-,--,-", 0, T, "")
            ' Action 2 with the old name "Tool" replaces that entry, leaving only Tool2.
            M.MSIAction("Tool2-,-file:///tmp/tool2.msi-,-0-,--,-", 2, T, "Tool")
            Assert.Equal("Tool2,file:///tmp/tool2.msi,0,," & vbCrLf, M.SyncMSI(T))
            M.ScheduleAction("Nightly,1,0,10 PM,0,1,0,Default Group", 0, T, "")
            Assert.Equal("Nightly-,-1-,-0-,-10 PM-,-0-,-1-,-0-,-Default Group" & vbCrLf, M.SyncSchedule(T))
            ' "10 PM" in the schedule gives a next event at hour 22.
            Assert.Equal(22, P.Server.ScheduleList(0).NextEvent.Hour)
            M.GroupAction("Sales", 0, T, "")
            M.savePolicy("Sales,1,1,3,1,1,0,1,", T)
            Assert.Equal("Default Group--,--0--,--1" & vbCrLf & "Sales--,--1--,--1" & vbCrLf, M.SyncGroupList(T))
            ' The policy is saved with a trailing comma and returned as the seven values without
            ' it.
            Assert.Equal("1,1,3,1,1,0,1", M.GetPolicy("Sales", T))
            M.saveOptions("NetProbe", "7", T)
            ' The options reply has three "-,-" fields, and the NetProbe value set above comes
            ' first.
            Assert.Equal("7-,-20-,-1", M.GiveOptions(T))
            Assert.Equal(7, P.Server.AllOptions.NetProbe)
            P.Server.ManageClientListCollection(New CL With {.MAC = "AA", .PCName = "pc", .AssignedName = "pc", .IPAddress = "127.0.0.2", .Status = "1", .Group = ""}, 0)
            Dim Row As String() = Split(M.SyncPCList(T), "-,-")
            ' Field 6 of the PC row is "12", which the edit below sends back unchanged.
            Assert.Equal("12", Row(6))
            ' Action 2 edits the client by MAC: the assigned name changes and the online status
            ' stays "1".
            M.ClientAction("AA-,-pc-,-Reception-,-127.0.0.2-,-" & Now & "-,-Sales-,-12", 2, T)
            Assert.Equal("Reception", P.Server.ClientList(0).AssignedName)
            Assert.Equal("1", P.Server.ClientList(0).Status)
            P.Server.ClientListD.Add(New CLD With {.MAC = "AA", .OSINFO = "Debian", .RAM = "2048?1024", .DRIVE = "/?ext4?5000000000?20000000000", .INSTALLEDAPPS = "bash,?curl", .DATASAMPLE = "1/1/2026"})
            Assert.Contains("OSINFO:Debian" & vbCrLf, M.GetPCInfo("AA", T))
            ' The search ignores case, matching "curl" in the installed list, and reports assigned
            ' name, IP and the match in upper case.
            Assert.Equal("Reception--,--127.0.0.2--,--CURL" & vbCrLf, M.SearchSoftware("curl", T))
            Assert.Equal("NORESULTS", M.SearchSoftware("zsh", T))
            ' A two-criterion report gives eight "--,--" fields; the TTRMGT query below returns
            ' nothing for this client.
            Assert.Equal(8, Split(M.GetReport("FRHDLT:10" & vbCrLf & "OSINFO:debian" & vbCrLf, T), "--,--").Length)
            Assert.Equal("", M.GetReport("TTRMGT:4096" & vbCrLf, T))
        End Using
    End Sub
End Class
