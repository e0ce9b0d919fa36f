Imports CorpServer.Base
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stage records the last step reached, so an error is reported as "1002.&lt;step&gt;" and
    ''' shows how far the tick got.
    ''' </summary>
    Private Sub NetworkProbe_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetworkProbe.Tick
        Dim Stage As Int16 = 0
        Dim NetIndex As Int64
        Try
            Stage = 1
            NetworkComputers.Text = ClientList.Count
            MonitoredNetworks.Text = NetworkList.Count
            Stage = 2

            Stage = 3
            ' ProbeTicks counts ticks down to the next full probe. With NetProbe = 5 it is reset to 30
            ' and then at once to 29, so every network is probed once every 30 ticks.
            If ProbeTicks < 1 Then
                ' The time of the full probe is kept so DataMan can hold back single-PC probes for
                ' 6 minutes after it.
                SmallProbe = Now
                ' NetworkList is a Collection, which is 1-based, so the loop runs from 1 to Count.
                For NetIndex = 1 To NetworkList.Count
                    Stage = 411
                    ManNetwork.ProbeNetwork(NetworkList.Item(NetIndex))
                    Stage = 422
                    DispData("Probing Network:" & NetworkList.Item(NetIndex).NetworkName)
                Next NetIndex
                Stage = 4
                ProbeTicks = (AllOptions.NetProbe * 6)
            End If
            Stage = 5
            ProbeTicks = ProbeTicks - 1
            ' SaveTicks is set to 0 and then raised to 1 on the same tick, so the first save comes
            ' on tick 81 and each later one 79 ticks after the last.
            If SaveTicks = 80 Then
                Stage = 6
                ManNetwork.DumpList(0)
                ManNetwork.DumpList(1)
                ManNetwork.DumpList(2)
                Stage = 7
                ManNetwork.DumpList(3)
                ManNetwork.DumpList(4)
                ManNetwork.DumpList(5)
                Stage = 8
                ManNetwork.DumpList(6)
                ManNetwork.DumpList(7)
                Stage = 9
                Opt.SaveCurrentDataSet()
                Stage = 10
                DispData("Config Files Updated")
                SaveTicks = 0
            End If
            Stage = 11
            SaveTicks = SaveTicks + 1


        Catch ex As Exception
            ErrReport.AddError("1002." & Stage & ": " & ex.Message)
            'send to errors
        End Try

    End Sub


    Public Sub DataMan(ByVal Obj As Object)
        Dim Duplicate As Int16 = 0
        Dim Reload As Int16 = 0

        Dim LastTalk As String
        Dim LastCheck As String
        Dim J As Int64
        Dim I As Int64
        Dim SeenMACs As String
        Dim ClientStatus As String
        Dim LoggedUser As String
        Dim Infec As String

        Dim Probed As Int16 = 0

        Try
            ' Duplicate removal runs only on the first pass; CheckDupe is never cleared here.
            If CheckDupe = 0 Then

                SeenMACs = ""
                Duplicate = 0
                For J = 0 To ClientList.Count - 1
                    Duplicate = 0
                    ' The For bound is fixed when the loop starts, and removals shrink the list,
                    ' so this exit stops reads past the end.
                    If ClientList.Count <= J Then
                        Exit For
                    End If
                    If ClientList.Item(J) Is Nothing = False And SeenMACs <> "" Then
                        ' Seen MACs are joined into one upper-case string, each between ";", so
                        ' the match is by whole entry.
                        If SeenMACs.IndexOf(";" & ClientList.Item(J).MAC.ToUpper & ";") > -1 Then
                            'check if 2 Macs are identical

                            Duplicate = 1
                            ClientList.Remove(ClientList.Item(J))
                            ' The next entry has moved down to J, so it is checked next.
                            J = J - 1

                        End If
                    End If
                    If Duplicate = 0 Then
                        SeenMACs = SeenMACs & ";" & ClientList.Item(J).MAC.ToUpper & ";"
                    End If
                Next J
                CheckDupe = 1
            End If
            For I = 0 To ClientList.Count - 1

                LastCheck = ""
                LoggedUser = ""
                If ClientList.Count <= I Then
                    Exit For
                End If
                ' Without a ClientListD entry the client keeps its own infection count.
                Infec = ClientList.Item(I).Infections
                If Infec = "" Then Infec = "0"

                ' Clients with status "10" are skipped in every check below.
                If ClientList.Item(I).Status <> "10" Then
                    If ClientList.Count < I Then
                        Exit For
                    End If
                    ClientStatus = ClientList.Item(I).Status
                    LastTalk = ClientList.Item(I).ClientTalk
                    ' ClientTalk is parsed as a date. A client heard from in the last 5 minutes
                    ' counts as online; after 6 minutes it goes offline. Between 5 and 6 minutes
                    ' it is left as it is.
                    If DateDiff("n", LastTalk, Now) < 5 Then
                        If ClientListD.Count > -1 Then
                            For J = 0 To ClientListD.Count - 1
                                If ClientList.Item(I) Is Nothing = False Then
                                    If ClientList.Item(I).MAC.ToUpper = ClientListD.Item(J).MAC.ToUpper Then
                                        LastCheck = ClientListD.Item(J).DATASAMPLE
                                        LoggedUser = ClientListD.Item(J).LoggedUser
                                        Infec = ClientListD.Item(J).Infections
                                        Reload = 1
                                        If Infec = "" Then Infec = "0"
                                        Exit For
                                    End If
                                End If
                            Next J
                        End If

                        ' Status "0" to "1" brings the client online and copies its user and
                        ' infection count from the ClientListD entry with the same MAC.
                        If ClientStatus = "0" Then
                            ClientList.Item(I).Status = "1"
                            ClientList.Item(I).User = LoggedUser
                            ClientList.Item(I).Infections = Infec
                            Reload = 1
                        Else
                            ' Details are fetched again only when the heartbeat is over a minute
                            ' old and differs from the one last handled.
                            If DateDiff("n", LastTalk, Now) > 1 Then
                                If Not LastTalk = ClientList.Item(I).LastCHB Then
                                    ClientList.Item(I).LastCHB = LastTalk
                                    GetPCdetails(ClientList.Item(I).MAC, ClientList.Item(I).IPAddress, ClientList.Item(I).Group, ClientList.Item(I).Lic)



                                End If
                            End If
                        End If
                    Else
                        If DateDiff("n", LastTalk, Now) > 6 Then
                            If ClientStatus <> "0" Then

                                ClientList.Item(I).Status = "0"
                                ClientList.Item(I).Infections = "0"
                                If ClientListD.Count > -1 Then
                                    For J = 0 To ClientListD.Count - 1
                                        If ClientList.Item(I) Is Nothing = False Then
                                            If ClientList.Item(I).MAC.ToUpper = ClientListD.Item(J).MAC.ToUpper Then
                                                ClientListD.Item(J).Infections = "0"
                                                Reload = 1
                                                Exit For
                                            End If
                                        End If
                                    Next J
                                End If
                                Reload = 1
                                GetPCdetails(ClientList.Item(I).MAC, ClientList.Item(I).IPAddress, ClientList.Item(I).Group, ClientList.Item(I).Lic)
                            Else

                                ' Only one single-PC probe window opens every 6 minutes for all
                                ' offline clients. SmallProbe is stamped after the loop.
                                If DateDiff("n", SmallProbe, Now) > 6 Then
                                    Probed = 1
                                    ManNetwork.ProbeSingle(ClientList.Item(I).IPAddress)
                                End If

                            End If
                        End If
                    End If


                    If Not ClientList.Item(I).Infections = Infec And ClientList.Item(I).Status = 1 Then
                        ClientList.Item(I).Infections = Infec
                        Reload = 1
                    End If
                End If
            Next I
            If Probed = 1 Then
                SmallProbe = Now
            End If
            For I = 0 To LoggedUsers.Count - 1
                ' At most one stale user is removed per pass. Exit For also avoids reading by
                ' index after the removal.
                If DateDiff("n", LoggedUsers.Item(I).LastHeartBeat, Now) > 2 Then
                    LoggedUsers.Remove(LoggedUsers.Item(I))
                    Sync.LoggedUsers = Me.Crypto.genKey(5)
                    Exit For
                End If
            Next I
            If ManageLic() = True Then
                Reload = 1
            End If
            ' A new genKey value goes into Sync.Clients only when some client field changed in
            ' this pass.
            If Reload = 1 Then
                Sync.Clients = Me.Crypto.genKey(5)
            End If
        Catch excep As Exception


            ErrReport.AddError("1001:" & excep.Message)
        End Try
    End Sub

    Private Sub DataManager_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataManager.Tick
        ' DataMan runs on a pool thread, so the UI thread does not wait for it.
        System.Threading.ThreadPool.QueueUserWorkItem(AddressOf DataMan)

    End Sub

    Private Function ManageLic() As Boolean
        Dim Lic As Int64 = PK.C
        Dim UsedLic As Int64 = 0
        Dim H As Int16 = 0
        ' H = 1 when the current date falls outside PK.DS to PK.DE. Then every seat is taken back.
        If (DateDiff("D", PK.DS, Now) < 0) Then
            H = 1
        End If
        If (DateDiff("D", PK.DE, Now) > 0) Then
            H = 1
        End If
        Dim J As Int64
        Dim BReload As Boolean = False
        For J = 0 To ClientList.Count - 1

            If ClientList.Item(J).Lic = 1 Then
                If H = 1 Then
                    ClientList.Item(J).Lic = 0
                    BReload = True
                Else
                    If ClientList.Item(J).Status <> "1" Then
                        ClientList.Item(J).Lic = 0
                        BReload = True
                    Else
                        ' UsedLic counts every online licensed client, including those being
                        ' revoked. With C = 3 and 5 such clients, the 4th and 5th lose seats,
                        ' UsedLic ends at 5, and the grant pass below is skipped.
                        If UsedLic >= Lic Then
                            ClientList.Item(J).Lic = 0
                            BReload = True
                        End If
                        UsedLic = UsedLic + 1
                    End If

                End If

            End If
        Next J
        If UsedLic <= Lic Then
            If H <> 1 Then
                ' Free seats go to online unlicensed clients in list order. With C = 3 and 1 seat
                ' kept, the next two online clients get one.
                For J = 0 To ClientList.Count - 1
                    If ClientList.Item(J).Status = "1" And ClientList.Item(J).Lic = 0 Then
                        If UsedLic >= Lic Then
                            Exit For
                        End If
                        ClientList.Item(J).Lic = 1
                        UsedLic = UsedLic + 1
                        BReload = True
                    End If
                Next J
            End If
        End If
        Return BReload
    End Function

    Public Function GetChat(ByVal Token As String) As String
        Dim Chat As String
        Try
            Dim J As Int64
            Dim I As String
            Dim C As Collection
            C = New Collection
            For J = 0 To ChatDelivery.Count - 1
                I = ChatDelivery.Item(J).TOKEN
                If I.ToUpper = Token.ToUpper Then
                    Chat = Chat & ChatDelivery.Item(J).Session & ChatDelivery.Item(J).MSG & "--,--"
                    C.Add(J)
                End If
            Next J
            ' Matches are removed from the highest index down, so earlier indices stay valid. C is
            ' 1-based.
            For J = C.Count To 1 Step -1
                ChatDelivery.Remove(ChatDelivery.Item(C.Item(J)))
            Next
        Catch ex As Exception


        End Try
        ' Returns Nothing when no message matches the token, and whatever was gathered if an
        ' exception was thrown.
        Return Chat
    End Function

    Public Sub AddChat(ByVal Msg As String)
        Dim NewC As New CHATMSG
        Dim ArrM() As String
        ' Msg must hold token, session and text split by "--,--". Fewer than three parts throws
        ' here, and any parts after the third are dropped.
        ArrM = Split(Msg, "--,--")
        NewC.TOKEN = ArrM(0)
        NewC.Session = ArrM(1)
        NewC.MSG = ArrM(2)
        ChatDelivery.Add(NewC)
        Sync.Chat = Me.Crypto.genKey(5)
    End Sub

    Private Sub QueManager_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QueManager.Tick
        Dim I As Int64
        If IPQue.Count > 0 Then
            For I = 0 To IPQue.Count - 1
                ManNetwork.ProbePC(IPQue.Item(I))
            Next I
            For I = I - 1 To 0 Step -1
                IPQue.Remove(IPQue.Item(I))
            Next I
        End If
    End Sub

End Class
