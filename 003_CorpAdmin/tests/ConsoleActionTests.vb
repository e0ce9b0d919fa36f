Imports System.Windows.Forms
Imports CorpServer.Tests
Imports Console = Corp_Admin.Form1

''' <summary>
''' The console's buttons, menus and dialogs, each job from its click to the real server on
''' 127.0.0.1:8088 (and through it to a stand-in agent) and back into the window.
''' </summary>
Public Class ConsoleActionTests
    Private Const MAC As String = "00-11-22-33-44-02"

    ''' <summary>
    ''' Returns a console that is logged in and already synced once, so callers can select rows
    ''' straight away; RemoteControlTests uses it as well.
    ''' </summary>
    Public Shared Function LogIn() As Console
        Dim C = ConsoleTests.NewConsole()
        ' PerformClick runs the login handler at once, so the login is finished before the timers
        ' below are turned off.
        C.CheckLogin.PerformClick()
        ' The tests tick the sync timers themselves, so that no refresh moves a selection.
        C.SyncData.Enabled = False
        C.SyncAdmin.Enabled = False
        C.ChatTimer.Enabled = False
        ' With the timers off, only this Sync fills the lists; a test that changes the server
        ' afterwards must call Sync again before it looks for the new row.
        ConsoleTests.Sync(C)
        Return C
    End Function

    ''' <summary>
    ''' Writes one client straight into the server's list, with no agent behind it; its assigned
    ''' name "Reception" is the text the tests look for in AllClients, and the MAC "AA" is the key
    ''' that ClientListD rows are matched against.
    ''' </summary>
    Private Shared Sub AddClient(ByVal P As Published)
        P.Server.ManageClientListCollection(New CorpServer.CL With {.MAC = "AA", .PCName = "pc", .AssignedName = "Reception", .IPAddress = "127.0.0.9", .Status = "0", .Group = "", .LastHeartBeat = CStr(Now)}, 0)
    End Sub

    ''' <summary>Selects the row of that text, on its page as a user sees it.</summary>
    Private Shared Sub SelectRow(ByVal List As ListView, ByVal Text As String)
        ' Climbs from the list to the TabPage that holds it, so the list must sit inside a
        ' TabPage; otherwise the climb runs past the form and fails on Nothing.
        Dim Page As Control = List.Parent
        While Not TypeOf Page Is TabPage
            Page = Page.Parent
        End While
        CType(Page.Parent, TabControl).SelectedTab = Page
        ' Lets the tab change take effect before rows are touched, as it would between a user's
        ' clicks.
        Application.DoEvents()
        For Each Row As ListViewItem In List.Items
            ' Every row is set, so rows that do not match are deselected; if no row has that text,
            ' nothing is left selected.
            Row.Selected = (Row.Text = Text)
        Next
    End Sub

    <Fact>
    Public Sub ClientIsRenamedMovedIgnoredAndDeleted()
        Using P As New Published(NewServer(), 8088), D As New Dialogs
            AddClient(P)
            ' Added before LogIn, so the first sync already lists Sales for the move below.
            P.Server.GroupList.Add("Sales")
            Dim C = LogIn()
            Try
                SelectRow(C.AllClients, "Reception")
                ' The rename handler's prompt takes this queued text instead of waiting for a
                ' person to type.
                D.Typed.Enqueue("Front Desk")
                Choose(C, "ClientPC_Clicked")
                ' Checked without waiting, so the rename reaches the server before Choose returns.
                Assert.Equal("Front Desk", P.Server.ClientList(0).AssignedName)
                SelectRow(C.AllClients, "Front Desk")
                Choose(C, "GroupMove_Clicked", "Sales")
                Assert.Equal("Sales", P.Server.ClientList(0).Group)
                ' The client now belongs to Sales, so that group is selected first and the client
                ' row is then looked up again.
                SelectRow(C.AllGroups, "Sales")
                SelectRow(C.AllClients, "Front Desk")
                Choose(C, "IgnorePC")
                ' The ignore reaches the server later, so the test polls until the status becomes
                ' "10" instead of asserting at once.
                WaitFor(Function() P.Server.ClientList(0).Status = "10")
                C.F4.Checked = True
                SelectRow(C.AllClients, "Front Desk")
                Choose(C, "ClientPC_Deleted")
                ' The delete, confirmed by Dialogs, is already done on the server when Choose
                ' returns.
                Assert.Equal(0, P.Server.ClientList.Count)
            Finally
                C.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub NetworksAreAddedEditedRemovedAndProbed()
        ' Dialogs is built with Yes, so the confirmation before the network delete is accepted.
        Using P As New Published(NewServer(), 8088), D As New Dialogs(DialogResult.Yes)
            Dim C = LogIn()
            Try
                Click(C.AddRange)
                Dim N = Opened(Of Corp_Admin.NewNetwork)()
                N.NetworkName.Text = "Lab"
                N.Range1.IPaddress = "127.0.0.5"
                N.Range2.txtRD.Text = "6"
                Click(N.CheckAll)
                ' Loopback plus Lab make two networks, and the delete below leaves one, so index 2
                ' here is the second entry, counted from 1.
                Assert.Equal("127.0.0.6", P.Server.NetworkList(2).EndIp)
                ' The console's lists are only refreshed by Sync, so the new network is missing
                ' from AllNetworks until this call.
                ConsoleTests.Sync(C)
                SelectRow(C.AllNetworks, "Lab")
                Click(C.UpdateNetwork)
                ' UpdateNetwork opens the same dialog, filled with the selected network, and
                ' saving it changes that entry rather than adding a new one.
                N = Opened(Of Corp_Admin.NewNetwork)()
                N.NetworkName.Text = "Lab2"
                Click(N.CheckAll)
                Assert.Equal("Lab2", P.Server.NetworkList(2).NetworkName)
                ConsoleTests.Sync(C)
                SelectRow(C.AllNetworks, "Loopback")
                Click(C.ForceProbe)
                ' The forced probe only shows up as a row in the server's DataPool, with that text
                ' in the second column, so the test polls for it.
                WaitFor(Function() P.Server.DataPool.Items.Cast(Of ListViewItem).Any(Function(I) I.SubItems(1).Text = "Forced Network Probe:Loopback"))
                SelectRow(C.AllNetworks, "Lab2")
                Click(C.DelNetwork)
                WaitFor(Function() P.Server.NetworkList.Count = 1)
                C.NetProbe.Text = "3"
                C.SnapProbe.Text = "30"
                Click(C.SaveNetOptions)
                ' The two text boxes reach the server as numbers: "3" is stored as 3 and "30" as
                ' 30.
                Assert.Equal(3, P.Server.AllOptions.NetProbe)
                Assert.Equal(30, P.Server.AllOptions.SnapProbe)
            Finally
                C.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub UsersPackagesAndSchedulesAreAddedEditedAndRemoved()
        Using P As New Published(NewServer(), 8088), D As New Dialogs(DialogResult.Yes)
            Dim C = LogIn()
            Try
                Click(C.AddUser)
                Dim U = Opened(Of Corp_Admin.User_Win)()
                U.Username.Text = "jdoe"
                U.Pass1.Text = "pass1"
                U.Pass2.Text = "pass1"
                U.FirstName.Text = "John"
                U.LastName.Text = "Doe"
                Click(U.UserAction)
                ConsoleTests.Sync(C)
                SelectRow(C.AllUsers, "jdoe")
                Click(C.UpdateUser)
                U = Opened(Of Corp_Admin.User_Win)()
                U.FirstName.Text = "Johnny"
                Click(U.UserAction)
                ' Admin plus jdoe make two users, and removing jdoe leaves one, so Users(2) is
                ' jdoe, counted from 1.
                Assert.Equal("Johnny", P.Server.Users(2).FirstName)
                ' Editing only the first name keeps the password, so jdoe can still log in with
                ' pass1 and gets a 16-character session string back.
                Assert.Equal(16, P.Manager.Login("jdoe", "pass1", "127.0.0.1").Length)
                ConsoleTests.Sync(C)
                SelectRow(C.AllUsers, "jdoe")
                Click(C.RMUser)
                WaitFor(Function() P.Server.Users.Count = 1)

                Click(C.AddMSI)
                Dim M = Opened(Of Corp_Admin.MSI)()
                M.MSIName.Text = "Tool"
                M.MSILoc.Text = "file:///tmp/tool.msi"
                Click(M.ButAction)
                ConsoleTests.Sync(C)
                SelectRow(C.AllMSI, "Tool")
                Click(C.UpdateMSI)
                M = Opened(Of Corp_Admin.MSI)()
                M.MSIName.Text = "Tool2"
                Click(M.ButAction)
                ' MSIList is counted from 0: Tool2 is at 0, and Other, added next, is at 1.
                Assert.Equal("Tool2", P.Server.MSIList(0).MSIName)
                ' A rename onto another package's name is refused.
                Click(C.AddMSI)
                M = Opened(Of Corp_Admin.MSI)()
                M.MSIName.Text = "Other"
                M.MSILoc.Text = "file:///tmp/other.msi"
                Click(M.ButAction)
                ConsoleTests.Sync(C)
                SelectRow(C.AllMSI, "Other")
                Click(C.UpdateMSI)
                M = Opened(Of Corp_Admin.MSI)()
                ' "TOOL2" differs from "Tool2" only in case and is still refused, so the name
                ' check ignores case.
                M.MSIName.Text = "TOOL2"
                Click(M.ButAction)
                Assert.Contains("MSI Name already exists.", D.Shown)
                Assert.Equal("Other", P.Server.MSIList(1).MSIName)
                ' After the refusal the dialog stays open, and it is closed here before the next
                ' click.
                M.Close()
                SelectRow(C.AllMSI, "Other")
                Click(C.RMMSI)
                WaitFor(Function() P.Server.MSIList.Count = 1)
                ' The console list is synced again after the removal, so the Tool2 row can be
                ' found before the last package is removed.
                ConsoleTests.Sync(C)
                SelectRow(C.AllMSI, "Tool2")
                Click(C.RMMSI)
                WaitFor(Function() P.Server.MSIList.Count = 0)

                Click(C.NewEvent)
                Dim S = Opened(Of Corp_Admin.Schedules)()
                ' The comma makes Save refuse the name with the message checked below, and nothing
                ' is stored.
                S.EventName.Text = "Night,ly"
                S.E1.Checked = True
                ' The entry after 11 PM is midnight.
                S.E1T.SelectedIndex = 6
                S.E1D.SelectedIndex = 0
                Click(S.Save)
                Assert.Contains("Please enter a name for this Scheduled Event, without commas.", D.Shown)
                S.EventName.Text = "Nightly"
                Click(S.Save)
                Assert.Equal("Nightly", P.Server.ScheduleList(0).Name)
                ' Index 6 of E1T gives hour 0 for the next run, as the earlier comment says.
                Assert.Equal(0, P.Server.ScheduleList(0).NextEvent.Hour)
                ConsoleTests.Sync(C)
                SelectRow(C.AllSchedules, "Nightly")
                ' A row the console's list no longer holds is left alone.
                Dim Kept = C.ScheduleList(0)
                C.ScheduleList.Clear()
                Click(C.RMSchedule)
                C.ScheduleList.Add(Kept)
                Click(C.RMSchedule)
                ' Only the second click, made once the row is back in the console's list, removes
                ' the event on the server.
                WaitFor(Function() P.Server.ScheduleList.Count = 0)
            Finally
                C.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub GroupPolicyIsSaved()
        Using P As New Published(NewServer(), 8088), D As New Dialogs
            P.Server.GroupList.Add("Sales")
            Dim C = LogIn()
            Try
                ' The policy window is built straight from the console and the group name, not
                ' through a menu.
                Dim Pol As New Corp_Admin.Policy(C, "Sales")
                Pol.Show()
                Application.DoEvents()
                ' Flips the box, so the saved policy differs from the one the window loaded.
                Pol.rtp_1.Checked = Not Pol.rtp_1.Checked
                Click(Pol.SavePolicy)
                ' Single fails the test if Sales has no policy entry or more than one.
                Dim Saved = P.Server.PolicyList.Cast(Of CorpServer.GROUP_P).Single(Function(G) G.GROUP = "Sales")
                ' The server's policy string for a group is those seven fields joined with commas,
                ' in this order.
                Assert.Equal(P.Server.getPolicy_internal("Sales"), Join({Saved.Mode, Saved.Monitor, Saved.Monitor1, Saved.Monitor2, Saved.Monitor3, Saved.Monitor4, Saved.BrowserProtrect}, ","))
            Finally
                C.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SoftwareSearchAndReportShowTheServersClients()
        Using P As New Published(NewServer(), 8088), D As New Dialogs
            AddClient(P)
            ' Each drive is mount?type?first?second in bytes, and drives are separated by commas:
            ' "/" has 5000000000 of 20000000000, which the CSV below shows as "/: 5/20 GB".
            P.Server.ClientListD.Add(New CorpServer.CLD With {.MAC = "AA", .OSINFO = "Debian", .RAM = "2048?1024", .DRIVE = "/?ext4?5000000000?20000000000,/home?ext4?1000000000?2000000000", .INSTALLEDAPPS = "bash,?curl", .DATASAMPLE = CStr(Now)})
            Dim C = LogIn()
            Try
                ' Searching "curl" and then "zsh" shows that the second search replaces the first
                ' one's results: zsh is not installed, so only "No Matches Found" remains.
                For Each Query In {"curl", "zsh"}
                    C.SearchQuery.Text = Query
                    Click(C.StartSoftSearch)
                    ' The search is started by the click, and its results are only put into the
                    ' list on a SoftwareSearchTimer tick once SearchTimer has come back to 0.
                    WaitFor(Function() C.SearchTimer = 0)
                    Tick(C.SoftwareSearchTimer)
                Next
                Assert.Equal("No Matches Found", C.SoftwareResults.Items(0).Text)
                C.SearchQuery.Text = "curl"
                Click(C.StartSoftSearch)
                WaitFor(Function() C.SearchTimer = 0)
                Tick(C.SoftwareSearchTimer)
                Assert.Equal("Reception", C.SoftwareResults.Items(0).Text)
                C.C7.Checked = True
                Click(C.GenReport)
                ' The report works the same way: wait for ReportReturn to reach 0, then tick
                ' ReportCnt to fill the list.
                WaitFor(Function() C.ReportReturn = 0)
                Tick(C.ReportCnt)
                Assert.Equal("1 Results Found", C.ResultCount.Text)
                Assert.Contains("Reception", C.AllReports.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(S) S.Text))
                ' Saved as CSV, the row's drive list stays one field.
                Dim Csv As String = Path.Combine(Path.GetTempPath(), "report.csv")
                ' Removes any earlier file, so the reader below sees only this run's output.
                File.Delete(Csv)
                ' The save handler's file prompt takes this queued path.
                D.Typed.Enqueue(Csv)
                Click(C.Save_CVS)
                Using Reader As New FileIO.TextFieldParser(Csv) With {.Delimiters = {","}, .HasFieldsEnclosedInQuotes = True}
                    Dim Header = Reader.ReadFields()
                    Dim Row = Reader.ReadFields()
                    ' The drive text contains a comma; the header and the row have the same number
                    ' of fields only if that value is quoted in the file.
                    Assert.Equal(Header.Length, Row.Length)
                    Assert.Equal("/: 5/20 GB, /home: 1/2 GB", Row(Array.IndexOf(Header, "Hard Drive Space")))
                End Using
            Finally
                C.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AgentJobsRunFromTheClientMenu()
        Dim Server = NewServer()
        ' The listener is started before the agent, so the agent's reports can reach the server.
        StartListener(Server)
        Using P As New Published(Server, 8088), D As New Dialogs,
              A As New AgentProcess("127.0.0.2", MAC, "PC-TWO", {"signatures.txt", "*.evil--,--Evil Corp--,--5", Path.Combine("watch", "trojan.evil"), "x"})
            Server.ForceProbe("Loopback")
            WaitFor(Function() Server.ClientListD.Count = 1 AndAlso Server.ClientList(0).Status = "1")
            Dim C = LogIn()
            Try
                C.F5.Checked = True
                SelectRow(C.AllClients, "PC-TWO")
                Choose(C, "GetPCDetails")
                Dim Info = Opened(Of Corp_Admin.PCInfo)()
                ' The details window shows the OS text from the server's detail row for this
                ' client.
                Assert.Equal(Server.ClientListD(0).OSINFO, Info.OSINFO.Text)

                Choose(C, "ManageSpyware")
                Dim Anti = Opened(Of Corp_Admin.AnitSpyware)()
                ' The scan result is read on a DataStatus tick once Processing reaches 2; "[1
                ' items found]" counts the single trojan.evil.
                WaitFor(Function() Anti.Processing = 2)
                Tick(Anti.DataStatus)
                Assert.Equal("Evil Corp [1 items found]", Anti.InfectedItems.Nodes(0).Text)
                Anti.InfectedItems.Nodes(0).Nodes(0).Checked = True
                Click(Anti.RemoveItems)
                ' Checking the file's node and removing it deletes the file from the agent's home
                ' folder.
                WaitFor(Function() Not File.Exists(Path.Combine(A.Home, "watch", "trojan.evil")))

                Choose(C, "StartChat")
                Dim Talk = Opened(Of Corp_Admin.Chat)()
                Talk.Msg.Text = "hello"
                Click(Talk.SendMsg)
                ' The box is emptied at once, so a second click sends nothing again.
                Click(Talk.SendMsg)
                Assert.Contains("Please enter data to send.", D.Shown)
                WaitFor(Function() A.LogText().Contains("CHAT hello"))
                ' ChatTimer was turned off in LogIn, so each poll ticks it by hand until the
                ' agent's reply reaches the history box.
                WaitFor(Function()
                            Tick(C.ChatTimer)
                            Return Talk.MsgHistory.Text.Contains("PC-TWO read: hello")
                        End Function)

                ' The prompt for PCFun3 takes this URL, and the agent logs it after a FUNCTION
                ' URL: prefix.
                D.Typed.Enqueue("http://127.0.0.1/notes")
                Choose(C, "PCFun3")
                WaitFor(Function() A.LogText().Contains("FUNCTION URL:http://127.0.0.1/notes"))
            Finally
                C.Dispose()
            End Try
        End Using
    End Sub
End Class
