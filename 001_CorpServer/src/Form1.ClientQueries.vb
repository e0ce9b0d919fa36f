' Keeps a shared list of network clients keyed by MAC address and sends PC_Query requests to them.
' AddClient refreshes or registers the reporting client, then calls GetPCdetails, which decides
' whether a fresh snapshot is due, builds the group policy through getPolicy_internal and queues
' the query on the thread pool. SendChat, ExecScheduledEvent and GetInfections choose an action
' code and payload, then set MAC, IP and PForm before starting the query. ClientList, ClientListD,
' GroupList and PolicyList are form-level state that these methods read and change.
Imports System.Threading
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports System.ServiceProcess
Imports System.Runtime.Remoting
Imports CorpServer.Base


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub AddClient(ByVal ClientPC As CL)
        Dim Reg As Integer = 0
        Dim ClientListItem As New CL
        Dim X As Long, Cnt As Long
        If ClientList.Count = 0 Then
            Cnt = 10
        Else : Cnt = (10 * ClientList.Count)
        End If
        ' The Nothing check comes before any MAC comparison, so a missing client causes no lookup,
        ' no registration and no query.
        If ClientPC Is Nothing Then
            Exit Sub
        End If

        Try
            X = 0
            For X = 0 To ClientList.Count - 1
                If Not ClientList(X) Is Nothing Then
                    ' MACs are compared case-insensitively here, so "aa-bb" and "AA-BB" count as
                    ' the same client.
                    If ClientList(X).MAC.ToUpper = ClientPC.MAC.ToUpper Then
                        ' A matching client whose Status is "10" leaves at once: nothing is
                        ' refreshed, nothing is registered and GetPCdetails is not called.
                        If ClientList(X).Status = "10" Then

                            Exit Sub
                        End If
                        ' Both branches copy the stored record into a new CL and set LastHeartBeat
                        ' to Now. The first branch takes the IP the client just reported, and the
                        ' second keeps the stored IP. Either way the list slot is replaced and
                        ' Sync.Clients gets a new value from Crypto.genKey(5).
                        If Not ClientList(X).IpAddress = ClientPC.IPAddress Then
                            ClientListItem.AssignedName = ClientList(X).AssignedName
                            ClientListItem.IPAddress = ClientPC.IPAddress
                            ClientListItem.MAC = ClientList(X).MAC
                            ClientListItem.Group = ClientList(X).Group
                            ClientListItem.PCName = ClientList(X).PCName
                            ClientListItem.Status = ClientList(X).Status
                            ClientListItem.LastHeartBeat = Now
                            ClientListItem.Discovered = ClientList(X).Discovered
                            ClientListItem.ClientTalk = ClientList(X).ClientTalk
                            ClientListItem.Infections = ClientList(X).Infections
                            ClientListItem.Lic = ClientList(X).Lic
                            ClientListItem.LastCHB = ClientList(X).LastCHB
                            ClientListItem.User = ClientList(X).User
                            ClientListItem.Version = ClientList(X).Version
                            ClientList(X) = ClientListItem
                            Sync.Clients = Crypto.genKey(5)
                        Else
                            ClientListItem.IPAddress = ClientList(X).IPAddress
                            ClientListItem.AssignedName = ClientList(X).AssignedName
                            ClientListItem.MAC = ClientList(X).MAC
                            ClientListItem.Group = ClientList(X).Group
                            ClientListItem.PCName = ClientList(X).PCName
                            ClientListItem.Status = ClientList(X).Status
                            ClientListItem.LastHeartBeat = Now
                            ClientListItem.Discovered = ClientList(X).Discovered
                            ClientListItem.ClientTalk = ClientList(X).ClientTalk
                            ClientListItem.Infections = ClientList(X).Infections
                            ClientListItem.Lic = ClientList(X).Lic
                            ClientListItem.LastCHB = ClientList(X).LastCHB
                            ClientListItem.User = ClientList(X).User
                            ClientListItem.Version = ClientList(X).Version
                            ClientList(X) = ClientListItem
                            Sync.Clients = Crypto.genKey(5)
                        End If
                        ' Reg = 1 marks the client as known, which stops the discovery path below.
                        Reg = 1
                        Exit For
                    End If
                Else
                    ' Nothing entries are pruned as they are met. Decrementing X makes the loop
                    ' check the item that shifted into this index.
                    ClientList.Remove(ClientList(X))
                    X = X - 1
                End If
            Next
        Catch ex As Exception

        End Try
        ' Reg is still 0 when no MAC matched or when the loop threw before a match. In that case
        ' the client is handed to ManageClientListCollection and logged as discovered.
        If Reg = 0 Then
            ManageClientListCollection(ClientPC, 0, "")
            DispData("  DISCOVERED: " & ClientPC.PCName & "  IP:" & ClientPC.IPAddress & " MAC:" & ClientPC.MAC)

        End If

        ' For a newly discovered client ClientListItem was never filled in. Group and Lic
        ' therefore come from a freshly constructed CL, not from a stored record.
        GetPCdetails(ClientPC.MAC, ClientPC.IPAddress, ClientListItem.Group, ClientListItem.Lic)

    End Sub
    ''' <summary>
    ''' NewClient becomes the query's action code. It is 1 for a full snapshot and 0 when a recent
    ''' sample already exists.
    ''' </summary>
    Private Sub GetPCdetails(ByVal Mac As String, ByVal IP As String, ByVal GroupName As String, ByVal Lic As Short)
        Dim Policy As String
        Dim NewClient As Short = 1
        Try
            Dim Pc As Integer
            For Pc = 0 To ClientListD.Count - 1
                ' This MAC comparison is case-sensitive, unlike the one in AddClient.
                If ClientListD(Pc).MAC = Mac Then
                    ' DateDiff with "n" counts whole minutes. With SnapProbe = 60, a sample 20
                    ' minutes old gives 0 and one 90 minutes old gives 1. A MAC missing from
                    ' ClientListD keeps the initial 1.
                    If DateDiff("n", CDate(ClientListD(Pc).DataSample), Now) < AllOptions.SnapProbe Then
                        NewClient = 0
                        Exit For
                    Else
                        NewClient = 1
                        Exit For
                    End If

                End If
            Next

            Policy = getPolicy_internal(GroupName) & "," & Lic
            ' A 15-character ";Default Group;" prefix means the group was unknown. For example,
            ' ";Default Group;1,0,0,0,0,0,1,2" becomes "1,0,0,0,0,0,1,2" and the group name
            ' changes to "Default Group".
            If Mid(Policy, 1, 15) = ";Default Group;" Then
                Policy = Replace(Policy, ";Default Group;", "")
                GroupName = "Default Group"
            End If
            ' The seven client file hashes are joined with commas in a fixed order, so the
            ' receiving side must split them in the same order.
            Dim sendingString As String = ClientFiles.ClientMD5 & "," & ClientFiles.DBMD5 & "," & ClientFiles.DelMD5 & "," & ClientFiles.DQMD5 & "," & ClientFiles.ManMD5 & "," & ClientFiles.RMMD5 & "," & ClientFiles.HKMD5
            Dim PQ As New PC_Query(NewClient, GroupName & "," & Policy, "", sendingString, IP, Mac, Me, AllOptions.AutoUpdate)
            ' Queuing StartQuery on the thread pool lets AddClient return without waiting for the
            ' client to answer.
            ThreadPool.QueueUserWorkItem(New Threading.WaitCallback(AddressOf PQ.StartQuery))

        Catch w As Exception
            ErrReport.AddError("PC Query:" & w.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Returns seven comma-separated fields: Mode, M, M1 to M4, then BP. Global option values are
    ''' loaded first and serve as the fallback.
    ''' </summary>
    Public Function getPolicy_internal(ByVal Group As String) As String
        Dim GroupInfo As New GROUP_P
        Dim X As Long, Y As Long
        GroupInfo.Mode = Opt.GetOption("Mode")
        GroupInfo.Monitor = Opt.GetOption("M")
        GroupInfo.Monitor1 = Opt.GetOption("M1")
        GroupInfo.Monitor2 = Opt.GetOption("M2")
        GroupInfo.Monitor3 = Opt.GetOption("M3")
        GroupInfo.Monitor4 = Opt.GetOption("M4")
        GroupInfo.BrowserProtrect = Opt.GetOption("BP")
        Try
            ' GroupList is read from index 1 to Count, i.e. as a one-based collection. Group names
            ' match case-insensitively.
            For X = 1 To GroupList.Count
                If Group.ToUpper = GroupList.Item(X).ToUpper Then
                    For Y = 0 To PolicyList.Count - 1
                        If PolicyList(Y).Group.ToUpper = Group.ToUpper Then
                            getPolicy_internal = PolicyList(Y).Mode & "," & PolicyList(Y).Monitor & "," & PolicyList(Y).Monitor1 & "," & PolicyList(Y).Monitor2 & "," & PolicyList(Y).Monitor3 & "," & PolicyList(Y).Monitor4 & "," & PolicyList(Y).BrowserProtrect
                            Exit Function
                        End If
                    Next
                    ' A group that is known but has no stored policy gets the global defaults
                    ' added to PolicyList, so later calls find it in the inner loop.
                    GroupInfo.GROUP = Group
                    PolicyList.Add(GroupInfo)
                    getPolicy_internal = GroupInfo.Mode & "," & GroupInfo.Monitor & "," & GroupInfo.Monitor1 & "," & GroupInfo.Monitor2 & "," & GroupInfo.Monitor3 & "," & GroupInfo.Monitor4 & "," & GroupInfo.BrowserProtrect
                    Exit Function
                End If
            Next
            ' A group missing from GroupList gets the ";Default Group;" marker that GetPCdetails
            ' strips.
            getPolicy_internal = ";Default Group;" & GroupInfo.Mode & "," & GroupInfo.Monitor & "," & GroupInfo.Monitor1 & "," & GroupInfo.Monitor2 & "," & GroupInfo.Monitor3 & "," & GroupInfo.Monitor4 & "," & GroupInfo.BrowserProtrect

        Catch ex As Exception
            ' Any exception, such as a Nothing Group while GroupList has items, yields the same
            ' marker-prefixed defaults.
            getPolicy_internal = ";Default Group;" & GroupInfo.Mode & "," & GroupInfo.Monitor & "," & GroupInfo.Monitor1 & "," & GroupInfo.Monitor2 & "," & GroupInfo.Monitor3 & "," & GroupInfo.Monitor4 & "," & GroupInfo.BrowserProtrect
        End Try

    End Function

    Public Sub SendChat(ByVal Mac As String, ByVal Token As String, ByVal session As String, ByVal Message As String)
        Dim X As Long
        Dim IP As String
        ' Action 7 carries token, session and message joined by "--,--" as the payload.
        Dim Events As New PC_Query(7, "", Token & "--,--" & session & "--,--" & Message, "", "", "", Nothing, 0)
        ' The first entry with an exact MAC match supplies the IP. If none matches, IP stays
        ' Nothing.
        For X = 0 To ClientList.Count - 1
            If ClientList(X) IsNot Nothing AndAlso ClientList(X).MAC = Mac Then
                IP = ClientList(X).IPAddress
                Exit For
            End If
        Next
        Events.MAC = Mac
        Events.IP = IP
        Events.PForm = Me
        ' Runs synchronously on the caller's thread, and the response is discarded.
        Events.Query_Response()
    End Sub

    Public Sub ExecScheduledEvent(ByVal Mac As String, ByVal IP As String, ByVal SendingString As String, ByVal Action As String)
        ' CDbl parses Action. "0" selects action 8 and any other number selects action 4. Text
        ' that is not numeric throws to the caller, because there is no Try here.
        If CDbl(Action) = 0 Then
            Dim O As New PC_Query(8, "", SendingString, "", "", "", Nothing, 0)
            O.MAC = Mac
            O.IP = IP
            O.PForm = Me
            ThreadPool.QueueUserWorkItem(New Threading.WaitCallback(AddressOf O.StartQuery))
        Else

            Dim O As New PC_Query(4, "", SendingString, "", "", "", Nothing, 0)
            O.MAC = Mac
            O.IP = IP
            O.PForm = Me
            ThreadPool.QueueUserWorkItem(New Threading.WaitCallback(AddressOf O.StartQuery))
        End If

    End Sub

    Function GetInfections(ByVal Mac As String, ByVal IP As String, ByVal Action As Short, Optional ByVal MSIName As String = "", Optional ByVal SendingString As String = "") As String
        Dim EventO As PC_Query
        Dim URL As String = ""
        Dim Y As Long
        Try
            If MSIName <> "" Then
                ' There is no Exit For, so when several MSI names match, the last one sets URL. An
                ' entry that requires auth appends user and password with "--,--" separators.
                For Y = 0 To MSIList.Count - 1
                    If MSIName.ToUpper = MSIList(Y).MSIName.ToUpper Then
                        If MSIList(Y).MSI_RequireAuth = "1" Then
                            URL = MSIList(Y).MSIurl & "--,--" & MSIList(Y).MSIUser & "--,--" & MSIList(Y).MSIPass
                        Else
                            URL = MSIList(Y).MSIurl
                        End If

                    End If
                Next
            End If
            ' Action 0 puts SendingString in the second constructor slot. Actions 11 to 13 send
            ' the MSI name. Any other action sends SendingString if it is non-empty, or the built
            ' URL if it is empty.
            If Action = 0 Then
                EventO = New PC_Query(Action, SendingString, "", "", "", "", Nothing, 0)
            Else
                If Action = 11 Or Action = 12 Or Action = 13 Then
                    EventO = New PC_Query(Action, "", MSIName, "", "", "", Nothing, 0)
                Else
                    If Not SendingString = "" Then
                        EventO = New PC_Query(Action, "", SendingString, "", "", "", Nothing, 0)
                    Else
                        EventO = New PC_Query(Action, "", URL, "", "", "", Nothing, 0)
                    End If
                End If
            End If
            EventO.MAC = Mac
            EventO.IP = IP
            EventO.PForm = Me
            ' The query runs synchronously and its response is the return value. If an exception
            ' occurs, the error is logged with "101:" and the function returns Nothing.
            GetInfections = EventO.Query_Response()
        Catch ex As Exception
            ErrReport.AddError("101:" & ex.Message)
        End Try

    End Function
    Public Sub UpdateClientTalk(ByVal Mac As String, Optional ByVal F As Short = 0, Optional ByVal Desc As String = "")
        Dim A As Long

        For A = 0 To ClientList.Count - 1
            ' Re-checking Count guards against the list shrinking while the loop runs.
            If A >= ClientList.Count Then Exit Sub
            If Not ClientList(A) Is Nothing Then
                ' The loop does not stop at a match, so every entry with this MAC gets its
                ' ClientTalk set, and only when F is 0.
                If Mac.ToUpper = ClientList(A).MAC.ToUpper Then
                    If F = 0 Then
                        ClientList(A).ClientTalk = Now
                    End If
                End If
            End If
        Next
    End Sub
End Class
