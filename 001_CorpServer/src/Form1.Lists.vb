' Keeps the server's in-memory lists of clients, client details, MSI entries and schedules, and
' handles starting, stopping and closing the form. UpdateStatus takes one client report, refreshes
' the matching ClientList entry through ManageClientListCollection, and merges the report into
' ClientListD. Each Manage method takes an Action code: 0 adds, 1 removes and 2 updates. A Manage,
' IgnoreClient or UnIgnoreClient call that reaches its end assigns a new Crypto.genKey(5) value to
' the matching Sync field. Closing the form only minimizes it unless ForceClose is 1; in that case
' the listener stops and the lists are written out first.
Imports System.Net.Sockets
Imports System.ComponentModel
Imports System.Net
Imports System.Threading
Imports System.text
Imports Microsoft.Win32
Imports Base

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes ClientList and ClientListD from one client report, matching both lists by MAC and
    ''' ignoring case. ClientList entries are replaced through ManageClientListCollection, while
    ''' ClientListD stores the report objects themselves. Errors are recorded with the report's
    ''' logged user in front.
    ''' </summary>
    Public Sub UpdateStatus(ByVal STobj As CLD, Optional ByVal Failed As Short = 0, Optional ByVal Action As Short = 0)

        Dim L As Long
        Dim St As String

        Dim CL As CL
        Dim Found As Short
        Try
            ' Failed 0 gives status "1", and both other branches give "0", so any nonzero Failed
            ' value ends up as "0".
            If Failed = 0 Then
                St = "1"
            Else
                If Failed = 1 Then
                    St = "0"
                Else
                    St = "0"
                End If

            End If
            For L = 0 To ClientList.Count - 1
                ' And binds tighter than Or, so this reads: same MAC and (status differs, or last
                ' heartbeat more than 5 minutes ago, or logged user differs). Example: a stored
                ' status of "1", a heartbeat at 10:00 and the same user. A Failed 0 report at
                ' 10:04 changes nothing, but the same report at 10:06 gives a DateDiff of 6 and
                ' refreshes the entry.
                If STobj.MAC.ToUpper = ClientList.Item(L).MAC.ToUpper And ClientList.Item(L).Status <> St Or STobj.MAC.ToUpper = ClientList.Item(L).MAC.ToUpper And DateDiff("n", ClientList.Item(L).LastHeartBeat, Now) > 5 Or STobj.MAC.ToUpper = ClientList.Item(L).MAC.ToUpper And STobj.LoggedUser <> ClientList.Item(L).User Then
                    ' A new object is built rather than edited in place, and action 2 then swaps
                    ' it into the list at the matching index.
                    CL = New CL
                    CL.AssignedName = ClientList.Item(L).AssignedName
                    CL.IPAddress = ClientList.Item(L).IPAddress
                    CL.MAC = ClientList.Item(L).MAC

                    CL.Group = ClientList.Item(L).Group
                    CL.PCName = ClientList.Item(L).PCName


                    CL.Status = St
                    CL.Lic = ClientList.Item(L).Lic
                    CL.User = STobj.LoggedUser
                    CL.Infections = STobj.INFECTIONS
                    CL.Version = STobj.Version
                    ' ClientTalk is set only for a report that did not fail, so a failed report
                    ' passes on whatever ClientTalk value a new object starts with. Action 2 keeps
                    ' the stored value only when that value is "GETCUR".
                    If Failed = 0 Then CL.ClientTalk = Now

                    ' LastHeartBeat is stamped on every refresh, which restarts the five-minute
                    ' window tested above.
                    CL.LastHeartBeat = Now
                    ManageClientListCollection(CL, 2)
                End If
            Next
            Found = 0
            ' Any field that is blank after trimming is filled from the stored record, and then
            ' the stored record is replaced by the report. A partial report therefore never erases
            ' details already known. Every matching entry is replaced, not only the first.
            For L = 0 To ClientListD.Count - 1
                If ClientListD.Item(L).MAC.ToUpper = STobj.MAC.ToUpper Then
                    If Trim(STobj.BHO) = "" Then STobj.BHO = ClientListD.Item(L).BHO
                    If Trim(STobj.CPUINFO) = "" Then STobj.CPUINFO = ClientListD.Item(L).CPUINFO
                    If Trim(STobj.DATASAMPLE) = "" Then STobj.DATASAMPLE = ClientListD.Item(L).DATASAMPLE
                    If Trim(STobj.DRIVE) = "" Then STobj.DRIVE = ClientListD.Item(L).DRIVE
                    If Trim(STobj.IEHISTORY) = "" Then STobj.IEHISTORY = ClientListD.Item(L).IEHISTORY
                    If Trim(STobj.INFECTIONS) = "" Then STobj.INFECTIONS = ClientListD.Item(L).INFECTIONS
                    If Trim(STobj.INSTALLEDAPPS) = "" Then STobj.INSTALLEDAPPS = ClientListD.Item(L).INSTALLEDAPPS
                    If Trim(STobj.LoggedUser) = "" Then STobj.LoggedUser = ClientListD.Item(L).LoggedUser
                    If Trim(STobj.OSINFO) = "" Then STobj.OSINFO = ClientListD.Item(L).OSINFO
                    If Trim(STobj.RAM) = "" Then STobj.RAM = ClientListD.Item(L).RAM
                    If Trim(STobj.RUNNINGAPPS) = "" Then STobj.RUNNINGAPPS = ClientListD.Item(L).RUNNINGAPPS
                    If Trim(STobj.RUNONSTART) = "" Then STobj.RUNONSTART = ClientListD.Item(L).RUNONSTART
                    If Trim(STobj.TOOLBAR) = "" Then STobj.TOOLBAR = ClientListD.Item(L).TOOLBAR
                    If Trim(STobj.Version) = "" Then STobj.Version = ClientListD.Item(L).Version
                    ClientListD.Item(L) = STobj
                    Found = 1
                End If
            Next

            ' Only a MAC not yet in ClientListD is appended.
            If Found = 0 Then ClientListD.Add(STobj)
        Catch ex As Exception
            ErrReport.AddError(STobj.LoggedUser & ": " & ex.Message)
        End Try
    End Sub
    Private Sub StartServer_Click()
        DispData("TELBELOR Corporate Service Started...")
        NetworkProbe.Enabled = True
        CommListener.StartServer()
    End Sub
    Private Sub StopServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopServer.Click
        ' ForceClose 1 makes Form1_Closing run its shutdown steps instead of cancelling the close.
        ForceClose = 1
        DispData("TELBELOR Corporate Service Stopped...")
        NetworkProbe.Enabled = False
        StopServer.Enabled = False
        CommListener.StopServer()
        StopCorpServer()
    End Sub
    ''' <summary>
    ''' Stops the Windows service by name if it is not already stopped. Any exception, such as when
    ''' the service cannot be found, is dropped by the empty Catch.
    ''' </summary>
    Private Sub StopCorpServer()
        Try
            Dim Server As New ServiceProcess.ServiceController("TELBELOR Corporate Server")
            If Server.Status <> ServiceProcess.ServiceControllerStatus.Stopped Then Server.Stop()
            Server = Nothing
        Catch ex As Exception

        End Try

    End Sub
    
    Private Sub AboutServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Show()
        ' Index 3 is the fourth tab page, and the window is restored and focused in case
        ' Form1_Closing minimized it.
        TabControl1.SelectedTab = TabControl1.TabPages.Item(3)
        WindowState = FormWindowState.Normal
        Focus()
    End Sub
    
    Protected Overrides Sub WndProc(ByRef m As Message)
        Const WM_ENDSESSION As Integer = &H16
        ' Without ForceClose, the Closing handler would cancel the close, and the lists would not
        ' be saved at session end. A zero WParam means the session goes on.
        If m.Msg = WM_ENDSESSION AndAlso m.WParam <> IntPtr.Zero Then
            ForceClose = 1
            Application.Exit()
        End If
        ' The message always reaches the base handler, so normal processing continues after
        ' ForceClose is set.
        MyBase.WndProc(m)
    End Sub
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' ForceClose is set to 1 by StopServer_Click and at session end. Network activity is
        ' stopped before DumpList runs for indexes 0 through 7 and the data set is saved.
        If ForceClose = 1 Then
            CommListener.StopServer()
            NetworkProbe.Enabled = False
            ManNetwork.DumpList(0)
            ManNetwork.DumpList(1)
            ManNetwork.DumpList(2)
            ManNetwork.DumpList(3)
            ManNetwork.DumpList(4)
            ManNetwork.DumpList(5)
            ManNetwork.DumpList(6)
            ManNetwork.DumpList(7)
            Opt.SaveCurrentDataSet()
            NF.Visible = False
        Else
            ' Any other close only minimizes the window and cancels the close, so the server keeps
            ' running.
            WindowState = FormWindowState.Minimized
            e.Cancel = True
        End If
    End Sub


    ''' <summary>
    ''' Action 0 adds, 1 removes and 2 updates. Entries are matched by MAC, ignoring case.
    ''' Exceptions go to the error list.
    ''' </summary>
    Public Sub ManageClientListCollection(ByVal Item As CL, ByVal Action As Short, Optional ByVal Item2 As String = "")
        Dim CL As New CL

        Dim icount As Long
        Dim cMAC As CL

        Try
            Select Case Action
                Case 0
                    ' Adding a MAC that is already present returns at once, leaving the list and
                    ' Sync.Clients untouched. The Count check tests the bound again on each pass.
                    For icount = 0 To ClientList.Count - 1
                        If ClientList.Count > icount Then
                            If ClientList.Item(icount) IsNot Nothing Then
                                If Item.MAC.ToUpper = ClientList.Item(icount).MAC.ToUpper Then Exit Sub
                            End If
                        Else
                            Exit For
                        End If

                    Next
                    CL.MAC = Item.MAC
                    CL.PCName = Item.PCName
                    CL.AssignedName = Item.AssignedName
                    CL.IPAddress = Item.IPAddress
                    CL.Group = Item.Group
                    CL.Status = Item.Status
                    CL.Infections = Item.Infections
                    ' New entries start with a single-space user, so a first report carrying a
                    ' real user name differs from it and makes UpdateStatus refresh the entry.
                    CL.User = " "
                    CL.LastHeartBeat = Item.LastHeartBeat
                    CL.Version = Item.Version
                    ' Discovered keeps the incoming value only when IsDate accepts it; otherwise
                    ' the time of adding is used.
                    If IsDate(Item.Discovered) = False Then
                        CL.Discovered = Now
                    Else
                        CL.Discovered = Item.Discovered
                    End If
                    ClientList.Add(CL)
                    CheckDupe = 0

                Case 1
                    ' Only the first entry with the MAC is removed, and the loop exits right after
                    ' Remove.
                    For Each cMAC In ClientList
                        If cMAC.MAC.ToUpper = Item.MAC.ToUpper Then
                            ClientList.Remove(cMAC)
                            Exit For
                        End If
                    Next
                Case 2
                    For icount = 0 To ClientList.Count - 1
                        If ClientList.Item(icount).MAC.ToUpper = Item.MAC.ToUpper Then
                            CL.MAC = Item.MAC
                            CL.PCName = Item.PCName
                            CL.AssignedName = Item.AssignedName
                            CL.IPAddress = Item.IPAddress

                            CL.Group = Item.Group
                            ' The stored group is compared with the incoming one, and a change
                            ' queues the client's IP address in IPQue.
                            If ClientList.Item(icount).Group <> Item.Group Then
                                IPQue.Add(Item.IPAddress)
                            End If
                            CL.Status = Item.Status
                            ' Lic, LastCHB and Discovered always come from the stored entry, so
                            ' this action cannot change them.
                            CL.Lic = ClientList.Item(icount).Lic

                            ' An empty Infections or User in the update keeps the stored value,
                            ' and a ClientTalk of "GETCUR" does the same for ClientTalk.
                            If Item.Infections = "" Then
                                CL.Infections = ClientList.Item(icount).Infections
                            Else
                                CL.Infections = Item.Infections
                            End If
                            CL.LastCHB = ClientList.Item(icount).LastCHB
                            If Item.User = "" Then
                                CL.User = ClientList.Item(icount).User
                            Else
                                CL.User = Item.User
                            End If
                            CL.Discovered = ClientList.Item(icount).Discovered
                            If Item.ClientTalk = "GETCUR" Then
                                CL.ClientTalk = ClientList.Item(icount).ClientTalk
                            Else
                                CL.ClientTalk = Item.ClientTalk
                            End If

                            CL.LastHeartBeat = Item.LastHeartBeat
                            CL.Version = Item.Version
                            ClientList.Item(icount) = CL
                            Exit For
                        End If
                    Next

            End Select
            ' Reached only after an action that neither returned early nor threw.
            Sync.Clients = Me.Crypto.genKey(5)
        Catch ex As Exception
            ErrReport.AddError(ex.Message)
        End Try
    End Sub
    Public Sub IgnoreClient(ByVal MAC As String)

        Dim Ilo As Long
        For Ilo = 0 To ClientList.Count - 1
            If ClientList.Item(Ilo).MAC.ToUpper = MAC.ToUpper Then
                ' Status "10" is written directly on the stored entry, and only the first matching
                ' MAC changes. UnIgnoreClient sets "0", the same value UpdateStatus uses for a
                ' failed report.
                ClientList.Item(Ilo).Status = "10"
                Exit For
            End If
        Next
        Sync.Clients = Me.Crypto.genKey(5)
    End Sub
    Public Sub UnIgnoreClient(ByVal MAC As String)

        Dim Ilo As Long
        For Ilo = 0 To ClientList.Count - 1
            If ClientList.Item(Ilo).MAC.ToUpper = MAC.ToUpper Then
                ClientList.Item(Ilo).Status = "0"
                Exit For
            End If
        Next
        Sync.Clients = Me.Crypto.genKey(5)
    End Sub
    ''' <summary>
    ''' Removal matches on Item.MSIName, while an update matches on Item2, the name of the entry to
    ''' replace, so an update can also rename the entry.
    ''' </summary>
    Public Sub ManageMSICollection(ByVal Item As MSIobj, ByVal Action As Short, Optional ByVal Item2 As String = "")
        Dim L As Long
        Select Case Action
            Case 0
                MSIList.Add(Item)
            Case 1
                For L = 0 To MSIList.Count - 1
                    If Item.MSIName.ToUpper = MSIList.Item(L).MSIName.ToUpper Then
                        MSIList.Remove(MSIList.Item(L))
                        Exit For
                    End If
                Next
            Case 2
                For L = 0 To MSIList.Count - 1
                    If MSIList.Item(L).MSIName.ToUpper = Item2.ToUpper Then
                        MSIList.Item(L) = Item
                        Exit For
                    End If
                Next


        End Select
        Sync.MSI = Me.Crypto.genKey(5)
    End Sub

    ''' <summary>
    ''' Follows the same pattern as ManageMSICollection, except that an update copies LastEvent from
    ''' the replaced entry into the new item.
    ''' </summary>
    Public Sub ManageScheduleCollection(ByVal Item As Schedule, ByVal Action As Short, Optional ByVal Item2 As String = "")
        Dim L As Long
        Select Case Action
            Case 0
                ScheduleList.Add(Item)
            Case 1
                For L = 0 To ScheduleList.Count - 1
                    If Item.Name.ToUpper = ScheduleList.Item(L).Name.ToUpper Then
                        ScheduleList.Remove(ScheduleList.Item(L))
                        Exit For
                    End If
                Next
            Case 2
                For L = 0 To ScheduleList.Count - 1
                    If ScheduleList.Item(L).Name.ToUpper = Item2.ToUpper Then
                        Item.LastEvent = ScheduleList.Item(L).LastEvent
                        ScheduleList.Item(L) = Item
                        Exit For
                    End If
                Next
        End Select
        Sync.Schedule = Me.Crypto.genKey(5)
    End Sub
    ''' <summary>
    ''' Probes the first network whose NetworkName matches, ignoring case, through
    ''' ManNetwork.ProbeNetwork and logs the probe; an unknown name does nothing.
    ''' </summary>
    Public Sub ForceProbe(ByVal NetName As String)
        Dim L As Long
        For L = 1 To NetworkList.Count
            If NetName.ToUpper = NetworkList.Item(L).NetworkName.ToUpper Then
                ManNetwork.ProbeNetwork(NetworkList.Item(L))
                DispData("Forced Network Probe:" & NetworkList.Item(L).NetworkName)
                Exit For
            End If
        Next
    End Sub
    Public Sub WakeOnLAN(ByVal MAC As String)
        Dim WSC As New WakeUPPC(MAC)
        ' The wake-up runs on a thread-pool thread, so this returns without waiting for Wake_UP.
        ThreadPool.QueueUserWorkItem(New WaitCallback(AddressOf WSC.Wake_UP))
    End Sub

  
End Class
