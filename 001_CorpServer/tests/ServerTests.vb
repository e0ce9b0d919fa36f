Imports System.Net
Imports System.Net.Sockets
Imports CorpServer

Public Class ServerTests
    <Fact>
    Public Sub ListsLoadAndSaveBesideTheServer()
        Dim F = NewServer("Schedules.xml", "<Schedules><S><Name>Sunday</Name><WindowsUpdate>1</WindowsUpdate><Day>7</Day><Hour>12AM</Hour><WakeOnLAN>0</WakeOnLAN><ScheduledScan>0</ScheduledScan><AutoRemove>0</AutoRemove><ParentGroup>Default Group</ParentGroup><LastEvent></LastEvent></S></Schedules>")
        Try
            Assert.Equal("127.0.0.2", F.NetworkList(1).StartIp)
            Assert.Equal("Admin", F.Users(1).Username)
            Dim S As Schedule = F.ScheduleList(0)
            Assert.Equal(DayOfWeek.Sunday, S.NextEvent.DayOfWeek)
            Assert.Equal(0, S.NextEvent.Hour)
            F.GroupList.Add("Sales")
            ' The two DumpList calls write lists to disk before the form closes. The new Form1
            ' below reads them back, which is why it sees "Sales" and the schedule.
            F.ManNetwork.DumpList(2)
            F.ManNetwork.DumpList(7)
        Finally
            Close(F)
        End Try
        Dim G As New Form1
        Try
            Assert.Equal("Sales", G.GroupList(1))
            Assert.Equal("Sunday", G.ScheduleList(0).Name)
        Finally
            Close(G)
        End Try
    End Sub

    <Fact>
    Public Sub OptionsAreSavedAndReadBack()
        Dim F = NewServer()
        Try
            ' NetProbe is set to "9", saved and reloaded. SnapProbe was never set, so it keeps its
            ' value of 20.
            F.Opt.SetOption("NetProbe", "9")
            F.Opt.SaveCurrentDataSet()
            F.LoadOptions()
            Assert.Equal(9, F.AllOptions.NetProbe)
            Assert.Equal(20, F.AllOptions.SnapProbe)
            Assert.Equal("9", New SB_saveOptions().GetOption("NetProbe"))
            ' A file that cannot be read gives the defaults again.
            WriteList("Options.xml", "<myDataSet><options>")
            ' The default for NetProbe is "5", which differs from the "9" saved above.
            Assert.Equal("5", New SB_saveOptions().GetOption("NetProbe"))
        Finally
            Close(F)
        End Try
    End Sub

    <Fact>
    Public Sub DueScheduleRunsOnceForItsGroupAndMovesOn()
        Dim F = NewServer("GroupList.xml", "<GroupList><G><GroupName>A</GroupName></G><G><GroupName>B</GroupName></G></GroupList>")
        ' The listener is bound to loopback port 47009 before the scheduler ticks, so it catches
        ' the wake-on-LAN packet the due schedule sends and nothing is lost before Receive is
        ' called.
        Using Listener As New UdpClient(New IPEndPoint(IPAddress.Loopback, 47009))
            Try
                ' Two clients are added, one in group A and one in B, with MACs ending in 0A and
                ' 0B, so the packet's contents show which group was woken.
                For Each Pc In {"00-00-00-00-00-0A/A", "00-00-00-00-00-0B/B"}
                    F.ManageClientListCollection(New CL With {.MAC = Split(Pc, "/")(0), .Group = Split(Pc, "/")(1), .IPAddress = "127.0.0.9", .Status = "0"}, 0)
                Next
                ' A NextEvent one minute in the past makes the schedule due on the first tick.
                Dim S As New Schedule With {.Name = "Wake A", .WakeOnLAN = "1", .Group = "A", .NextEvent = Now.AddMinutes(-1)}
                F.ScheduleList.Add(S)
                Dim Stamp = F.Sync.Schedule
                Tick(F.Scheduler)
                Assert.True(S.NextEvent > Now)
                Assert.NotEqual(Stamp, F.Sync.Schedule)
                Dim Ran = S.LastEvent
                ' A second tick must not run the schedule again, since the first moved NextEvent
                ' into the future and LastEvent stays as it was.
                Tick(F.Scheduler)
                Assert.Equal(Ran, S.LastEvent)
                Dim From As New IPEndPoint(IPAddress.Any, 0)
                Listener.Client.ReceiveTimeout = 5000
                Dim Packet = Listener.Receive(From)
                ' In a wake-on-LAN packet, six bytes of preamble come before the first copy of the
                ' MAC. Byte 11 is the last byte of that copy, so &HA shows client A was the
                ' target.
                Assert.Equal(&HA, Packet(11))
                Listener.Client.ReceiveTimeout = 1000
                ' No second packet arrives within one second, so client B in group B got nothing
                ' and the schedule ran only once.
                Assert.Throws(Of SocketException)(Function() Listener.Receive(From))
            Finally
                Close(F)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ErrorsAndLogsReachTheirLists()
        Dim F = NewServer()
        Try
            F.ErrReport.AddError("disk full")
            F.LogCol.Add("Admin logged in")
            ' Errors and log lines reach their list views only when these timers tick. Column 1
            ' holds the text.
            Tick(F.ErrTimer)
            Tick(F.Logs)
            Assert.Equal("disk full", F.ErrorDisplay.Items(0).SubItems(1).Text)
            Assert.Equal("Admin logged in", F.UserEvents.Items(0).SubItems(1).Text)
            ' DispData writes to DataPool directly, without waiting for a timer.
            F.DispData("probe")
            Assert.Equal("probe", F.DataPool.Items(0).SubItems(1).Text)
        Finally
            Close(F)
        End Try
    End Sub

    <Fact>
    Public Sub NoLicenceGrantsNoSeatAndEachClientKeepsItsOwnDetails()
        Dim F = NewServer()
        Try
            ' Two clients start with status "0" and are marked as just heard from. BB is also
            ' given a licence seat.
            F.ManageClientListCollection(New CL With {.MAC = "AA", .Status = "0", .IPAddress = "127.0.0.2"}, 0)
            F.ManageClientListCollection(New CL With {.MAC = "BB", .Status = "0", .IPAddress = "127.0.0.3"}, 0)
            F.ClientList(0).ClientTalk = Now
            F.ClientList(1).ClientTalk = Now
            F.ClientList(1).Lic = 1
            ' Heard from five and a half minutes ago: still online, and its count stays.
            F.ManageClientListCollection(New CL With {.MAC = "CC", .Status = "1", .IPAddress = "127.0.0.4", .Infections = "2"}, 0)
            F.ClientList(2).ClientTalk = Now.AddSeconds(-330)
            F.ClientListD.Add(New CLD With {.MAC = "AA", .LoggedUser = "alice", .INFECTIONS = "3", .DATASAMPLE = Now})
            ' DataMan applies each detail record only to the client with the same MAC. AA takes
            ' user alice and status "1", while BB keeps its own user and infections "0". With no
            ' licence present, both clients end with Lic 0, so BB loses its seat.
            F.DataMan(Nothing)
            Assert.Equal("2", F.ClientList(2).Infections)
            Assert.Equal("1", F.ClientList(0).Status)
            Assert.Equal("alice", F.ClientList(0).User)
            Assert.NotEqual("alice", F.ClientList(1).User)
            Assert.Equal("0", F.ClientList(1).Infections)
            Assert.Equal(0, F.ClientList(0).Lic)
            Assert.Equal(0, F.ClientList(1).Lic)
        Finally
            Close(F)
        End Try
    End Sub

    <Fact>
    Public Sub StopServerEndsTheServiceWhichSavesItsLists()
        Dim F = NewServer()
        ' The service is stopped in the Finally block so that it does not keep running when an
        ' assert fails.
        Dim Service As New System.ServiceProcess.ServiceController("TELBELOR Corporate Server")
        Try
            Service.Start()
            ' The service hears its stop signal once it has started, when it listens for consoles.
            WaitFor(Function() Listening(8088))
            ' The TCP client channel lets Activator.GetObject return a proxy to the remote object
            ' the service serves on port 8088.
            Runtime.Remoting.Channels.ChannelServices.RegisterChannel(New Runtime.Remoting.Channels.Tcp.TcpClientChannel(), False)
            Dim M = CType(Activator.GetObject(GetType(Global.Base.Base), "tcp://127.0.0.1:8088/CorpServer.RemoteCalls"), Global.Base.Base)
            ' Login returns the token that GroupAction needs. GroupAction with action 0 puts
            ' "Sales" in the service's group list, which the last assert finds in the saved file.
            M.GroupAction("Sales", 0, M.Login("Admin", "Admin", "127.0.0.1"), "")
            ' Clicking StopServer must stop the service, and GroupList.xml has to be saved beside
            ' the server by the time it reports Stopped.
            Click(F.StopServer)
            WaitFor(Function() Service.Status = System.ServiceProcess.ServiceControllerStatus.Stopped)
            Assert.Contains("<GroupName>Sales</GroupName>", File.ReadAllText(Path.Combine(Folder, "GroupList.xml")))
        Finally
            Service.Stop()
            Close(F)
        End Try
    End Sub
End Class
