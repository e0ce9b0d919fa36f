Imports CorpServer

''' <summary>The server and a stand-in agent on 127.0.0.x.</summary>
Public Class AgentTests
    Private Const MAC As String = "00-11-22-33-44-02"

    Private Shared Function Client(ByVal F As Form1) As CL
        ' Looping over an array copy keeps the listener thread's additions from changing the list
        ' mid-loop.
        For Each C As CL In F.ClientList.ToArray()
            If C.MAC = MAC Then Return C
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub ProbedAgentIsDiscoveredAndItsSnapshotKept()
        Dim F = NewServer()
        Using A As New AgentProcess("127.0.0.2", MAC, "PC-TWO")
            Try
                F.ForceProbe("Loopback")
                WaitFor(Function() Client(F) IsNot Nothing AndAlso Client(F).Status = "1")
                Assert.Equal("PC-TWO", Client(F).PCName)
                ' The snapshot reaches ClientListD separately from discovery, so it is awaited on
                ' its own.
                WaitFor(Function() F.ClientListD.Count = 1)
                Dim D As CLD = F.ClientListD(0)
                Assert.Contains("?", D.RAM)
                Assert.NotEqual("", D.OSINFO)
                Assert.True(IsDate(D.DATASAMPLE))
                Assert.Equal("1.0", Client(F).Version)
            Finally
                Close(F)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub HeartbeatKeepsAClientOnline()
        Dim F = NewServer()
        StartListener(F)
        Using A As New AgentProcess("127.0.0.2", MAC, "PC-TWO")
            Try
                ' A ClientTalk under 30 seconds old shows a heartbeat reached the listener.
                WaitFor(Function() Client(F) IsNot Nothing AndAlso DateDiff("s", Client(F).ClientTalk, Now) < 30)
                ' Forcing the status to "0" and running DataMan once shows that a recent
                ' ClientTalk sets it back to "1".
                Client(F).Status = "0"
                F.DataMan(Nothing)
                Assert.Equal("1", Client(F).Status)
            Finally
                Close(F)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AddressWithNoAgentIsMarkedOffline()
        Dim F = NewServer()
        Try
            F.ManageClientListCollection(New CL With {.MAC = MAC, .IPAddress = "127.0.0.9", .Status = "1"}, 0)
            Assert.Equal("UNABLE_TO_CONNECT", F.GetInfections(MAC, "127.0.0.9", 2))
            Dim Q As New PC_Query(0, "", "", "", "127.0.0.9", MAC, F, 0)
            Q.StartQuery(Nothing)
            Assert.Equal("0", Client(F).Status)
        Finally
            Close(F)
        End Try
    End Sub

    <Fact>
    Public Sub ChatReplyReachesTheAdminsQueue()
        Dim F = NewServer()
        ' The chat answer comes back to the listener as a CHAT message, so the listener must be
        ' running.
        StartListener(F)
        Using A As New AgentProcess("127.0.0.2", MAC, "PC-TWO")
            Try
                WaitFor(Function() Client(F) IsNot Nothing)
                F.SendChat(MAC, "token1", "ABCDE", "hello")
                Dim Chat As String = ""
                ' The queue is read repeatedly and appended, since a reply may arrive after
                ' several empty reads.
                WaitFor(Function()
                            Chat &= F.GetChat("token1")
                            Return Chat <> ""
                        End Function)
                ' The session id leads the entry, followed by the PC name and text, then the
                ' "--,--" separator.
                Assert.Equal("ABCDEPC-TWO read: hello--,--", Chat)
                Assert.Contains("CHAT hello", A.LogText())
            Finally
                Close(F)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ScanFindsAPlantedInfectionWhichIsThenRemoved()
        Dim F = NewServer()
        ' The name/content pairs give one signature line and two watched files, only one of which
        ' matches its pattern.
        Using A As New AgentProcess("127.0.0.2", MAC, "PC-TWO", {"signatures.txt", "*.evil--,--Evil Corp--,--5", Path.Combine("watch", "trojan.evil"), "x", Path.Combine("watch", "notes.txt"), "y"})
            Try
                Assert.Equal("KEYACCEPTED", F.GetInfections(MAC, "127.0.0.2", 4))
                Dim Status As String() = {}
                WaitFor(Function()
                            Status = Split(F.GetInfections(MAC, "127.0.0.2", 9), "--,--")
                            Return Status(0) = "SCNSTS:none"
                        End Function)
                ' Fields 1–5 of the finished scan status hold the scan's counts.
                Assert.Equal({"2", "1", "0", "0", "1"}, Status.Skip(1).Take(5).ToArray())
                Assert.Equal("INFITM:1--,--Evil Corp[][]5--,--1--,--trojan.evil", F.GetInfections(MAC, "127.0.0.2", 2))
                ' The listed names, one per CRLF line, are removed; the checks show notes.txt
                ' stays.
                F.GetInfections(MAC, "127.0.0.2", 10, "", "trojan.evil" & vbCrLf)
                Assert.False(File.Exists(Path.Combine(A.Home, "watch", "trojan.evil")))
                Assert.True(File.Exists(Path.Combine(A.Home, "watch", "notes.txt")))
            Finally
                Close(F)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub RestartedAgentComesBackOnline()
        Dim F = NewServer()
        StartListener(F)
        Using A As New AgentProcess("127.0.0.2", MAC, "PC-TWO")
            Try
                WaitFor(Function() Client(F) IsNot Nothing)
                F.GetInfections(MAC, "127.0.0.2", 12, "REBOOT")
                ' Sent is taken after the command returns, so only a hello from the restarted
                ' process passes the next wait.
                Dim Sent As Date = Now
                ' Only the new process says hello now, once it listens on the agent port.
                WaitFor(Function() Client(F).ClientTalk > Sent)
                Assert.Equal(MAC & "?PC-TWO", PC_Query.Exchange("127.0.0.2", "WHO"))
            Finally
                ' The agent is shut down in Finally, and the wait until WHO stops answering keeps
                ' the address free for the next test.
                F.GetInfections(MAC, "127.0.0.2", 12, "SHUTDOWN")
                WaitFor(Function() PC_Query.Exchange("127.0.0.2", "WHO") = "UNABLE_TO_CONNECT")
                Close(F)
            End Try
        End Using
    End Sub
End Class
