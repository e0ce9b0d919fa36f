''' <summary>
''' Pulls lists from the server through PForm.Manager, passing PForm.Token on each call. It parses
''' the delimited text replies into Form1's collections and refreshes the matching form controls.
''' Most sync methods follow one pattern: split the reply into rows on CRLF (chat uses "--,--"),
''' split each row on a per-list field separator, build one object per row, then call a form refresh
''' method. Failures inside a Try go to the CError handler built in the constructor, together with
''' the raw reply, and are not rethrown.
''' </summary>
<Serializable()> _
Public Class Update
    Inherits System.MarshalByRefObject



    Private ErrHandler As CError


    Private PForm As Form1

    ''' <summary>
    ''' Keeps the form for every later call and gives the same form to the error handler.
    ''' </summary>
    Public Sub New(ByVal PF As Form1)
        PForm = PF
        ErrHandler = New CError(PF)
    End Sub


    Public Sub Update_GetChat(ByVal stateinfo As Object)
        Dim ret As String
        Try

            ' Records are joined by "--,--". Each record starts with a five-character session
            ' field, followed by the message text.
            ret = PForm.Manager.SyncCHAT(PForm.Token)
            Dim ChatArr() As String = Split(ret, "--,--")

            Dim Loc As Long
            ' The piece after the last separator is never read: "A--,--B--,--" splits into three
            ' pieces, and only A and B become messages. Messages are appended and never cleared,
            ' so ChatMsgs grows across calls.
            For Loc = 0 To UBound(ChatArr) - 1
                Dim chat As New ChatMsg
                chat.Session = Left(ChatArr(Loc), 5)
                ' Takes everything after the first five characters, e.g. "00012hello" gives
                ' session "00012" and text "hello". A record shorter than five characters makes
                ' the length negative, so Right throws and the handler receives the whole reply.
                chat.MSG = Right(ChatArr(Loc), Len(ChatArr(Loc)) - 5)
                PForm.ChatMsgs.Add(chat)
            Next Loc

        Catch EX As Exception
            ErrHandler.HandleError(EX.Message, ret)
        End Try

    End Sub


    Public Sub Update_ClientPC(ByVal stateinfo As Object)

        Dim ret As String
        Try
            ' Built locally and assigned to ClientCol only after every row has parsed, so a
            ' failure part-way leaves the previous client list in place.
            Dim PCCol As New Microsoft.VisualBasic.Collection
            ret = PForm.Manager.SyncPCList(PForm.Token)
            Dim PCArr() As String = Split(ret, vbCrLf)
            Dim Loc As Long
            For Loc = 0 To UBound(PCArr) - 1
                Dim PC As New Form1.ClientPC
                ' Fields in order: MAC, PC name, assigned name, IP, last heartbeat, group, status,
                ' user, infection count, and an optional tenth field for the version.
                Dim PCSplit() As String = Split(PCArr(Loc), "-,-")
                PC.MAC = PCSplit(0)
                PC.PCName = PCSplit(1)
                PC.AssignedName = PCSplit(2)
                PC.IPAddress = PCSplit(3)
                ' A heartbeat that the current culture cannot read as a date is parsed as
                ' US-formatted and rebuilt as date plus long-time text. If that parse also fails,
                ' Parse throws.
                If IsDate(PCSplit(4)) Then
                    PC.LastHeartBeat = PCSplit(4)
                Else
                    Dim MyCultureInfo As New System.Globalization.CultureInfo("en-US")
                    Dim LastHeartBeat As DateTime = DateTime.Parse(PCSplit(4), MyCultureInfo)
                    PC.LastHeartBeat = LastHeartBeat.Date + " " + DateTime.Parse(PCSplit(4), MyCultureInfo).ToLongTimeString

                End If
                PC.Group = PCSplit(5)
                PC.Status = PCSplit(6)
                PC.User = PCSplit(7)
                PC.Infections = PCSplit(8)
                ' Only rows with ten or more fields set Version; nine-field rows leave it at its
                ' default.
                If UBound(PCSplit) > 8 Then PC.Version = PCSplit(9)
                ' Compared as text. Any count other than exactly "0" (even "00") keeps the PC in
                ' the infected list under its group, or under "Default Group" when the group is
                ' blank. A count of "0" removes the PC by MAC.
                If PC.Infections <> "0" Then
                    'check for group
                    If PC.Group = "" Then
                        PForm.UpdateIPC(PC, "Default Group")
                    Else
                        PForm.UpdateIPC(PC, PC.Group)
                    End If
                Else
                    PForm.RMIPC(PC.MAC)
                End If
                ' Keyed by MAC. A repeated MAC makes Add throw, which ends the sync before
                ' ClientCol is replaced.
                PCCol.Add(PC, PC.MAC)
            Next Loc

            PForm.ClientCol = PCCol
        Catch EX As Exception
            ErrHandler.HandleError(EX.Message, ret)
        End Try


    End Sub

    Public Sub Update_Groups(ByVal stateinfo As Object)

        Dim ret As String
        Dim Groupini() As String
        Try
            ret = PForm.Manager.SyncGroupList(PForm.Token)
            ' Replaced before parsing, so a failure part-way leaves it holding only the groups
            ' read so far.
            PForm.GroupCol = New Microsoft.VisualBasic.Collection
            Dim splitter() As String = Split(ret, vbCrLf)
            Dim Loc As Long

            For Loc = 0 To UBound(splitter) - 1

                Dim grp As New Form1.Groups
                Groupini = Split(splitter(Loc), "--,--")

                ' A row with fewer than three fields ends the method at once, keeping the groups
                ' already added, and reports nothing.
                If UBound(Groupini) < 2 Then : Return : End If
                grp.GroupName = Groupini(0)
                grp.Mode = Groupini(1)
                grp.Mon = Groupini(2)


                ' The default group is stored apart in DefaultGroup and is never added to
                ' GroupCol.
                If grp.GroupName = "Default Group" Then
                    PForm.DefaultGroup = grp
                Else
                    PForm.GroupCol.Add(grp)
                End If

            Next Loc
        Catch EX As Exception
            ErrHandler.HandleError(EX.Message, ret)
        End Try


    End Sub


    Public Sub Update_Networks(ByVal stateinfo As Object)
        Dim ret As String
        Try
            ret = PForm.Manager.SyncNetworkList(PForm.Token)
            Dim NetworkArr() As String = Split(ret, vbCrLf)
            PForm.NetworkCol = New Microsoft.VisualBasic.Collection
            Dim Loc As Long

            For Loc = 0 To UBound(NetworkArr) - 1
                Dim network As New Form1.NetworkOBJ
                ' Field order is name, start IP, end IP, then network IP, which is why index 3
                ' goes to NetworkIp.
                Dim spliter() As String = Split(NetworkArr(Loc), "-,-")

                network.NetworkName = spliter(0)
                network.NetworkIp = spliter(3)
                network.StartIp = spliter(1)
                network.EndIp = spliter(2)
                PForm.NetworkCol.Add(network)
            Next Loc
            ' Runs only after the whole reply has parsed; any exception skips it.
            PForm.RefreshNetworkList()
        Catch Ex As Exception
            ErrHandler.HandleError(Ex.Message, ret)
        End Try
    End Sub

    Public Sub Update_Users(ByVal stateinfo As Object)
        Dim ret As String
        Try
            ret = PForm.Manager.SyncUsersList(PForm.Token)
            Dim SU() As String = Split(ret, vbCrLf)
            PForm.Users = New Microsoft.VisualBasic.Collection
            Dim Loc As Long
            For Loc = 0 To UBound(SU) - 1

                Dim u As New Form1.User
                ' Fields in order: username, password, first name, last name, account, last login.
                Dim spliter() As String = Split(SU(Loc), "-,-")
                u.Username = spliter(0)
                u.Password = spliter(1)
                u.FirstName = spliter(2)
                u.LastName = spliter(3)
                u.Account = spliter(4)
                u.LastLog = spliter(5)
                PForm.Users.Add(u)
            Next Loc

            PForm.RefreshUserList()

        Catch Ex As Exception
            ErrHandler.HandleError(Ex.Message, ret)
        End Try

    End Sub

    Public Sub UpdateLogged_Users(ByVal stateinfo As Object)
        Dim ret As String

        Try

            ret = PForm.Manager.SyncLoggedUsers(PForm.Token)

            Dim splitter() As String = Split(ret, vbCrLf)
            PForm.LoggedUsers = New Microsoft.VisualBasic.Collection
            Dim Loc As Long

            For Loc = 0 To UBound(splitter) - 1

                Dim u As New Form1.LogUser
                ' Logged-in user rows use a plain comma, unlike the "-,-" of the other lists.
                ' Fields are username, IP, login time and token.
                Dim spliter() As String = Split(splitter(Loc), ",")
                ' A row with a single field ends the method without calling PopulateLoggedUsers.
                If UBound(spliter) < 1 Then : Return : End If
                u.Username = spliter(0)
                u.IP = spliter(1)
                u.LogTime = spliter(2)
                u.Token = spliter(3)
                PForm.LoggedUsers.Add(u)
            Next Loc

            PForm.PopulateLoggedUsers()

        Catch Ex As Exception
            ErrHandler.HandleError(Ex.Message, ret)
        End Try


    End Sub

    Public Sub UpdateMSI(ByVal stateinfo As Object)
        Dim ret As String
        Try

            'fetch the MSI packages from the server
            ret = PForm.Manager.SyncMSI(PForm.Token)

            PForm.MSICol = New Microsoft.VisualBasic.Collection
            Dim splitter() As String = Split(ret, vbCrLf)
            Dim Loc As Integer

            For Loc = 0 To UBound(splitter) - 1

                Dim u As New MSIobj
                Dim spliter() As String = Split(splitter(Loc), ",")
                ' A single-field row ends the method before the list view is refilled.
                If UBound(spliter) < 1 Then : Return : End If
                u.MSIName = spliter(0)
                u.MSIurl = spliter(1)
                u.MSI_RequireAuth = spliter(2)
                u.MSIUser = spliter(3)
                u.MSIPass = spliter(4)
                PForm.MSICol.Add(u)
            Next Loc

            PForm.AllMSI.Items.Clear()
            ' MSICol is a one-based Visual Basic Collection, while list view items are zero-based,
            ' so entry Loc sits at Items(Loc - 1).
            For Loc = 1 To PForm.MSICol.Count
                PForm.AllMSI.Items.Add(PForm.MSICol.Item(Loc).MSIName)

                PForm.AllMSI.Items(Loc - 1).SubItems.Add(PForm.MSICol.Item(Loc).MSIurl)
                ' Only the text "1" shows YES; any other value shows NO.
                If PForm.MSICol.Item(Loc).MSI_RequireAuth = "1" Then
                    PForm.AllMSI.Items(Loc - 1).SubItems.Add("YES")
                Else
                    PForm.AllMSI.Items(Loc - 1).SubItems.Add("NO")
                End If
                PForm.AllMSI.Items(Loc - 1).ImageIndex = 11
            Next Loc

        Catch Ex As Exception
            ErrHandler.HandleError(Ex.Message, ret)
        End Try


    End Sub


    Public Sub UpdateLiveFiles(ByVal stateinfo As Object)
        Dim ret As String
        Dim Fils As String
        ' Has no Try block, so any failure here goes to the caller. Examples are a reply with
        ' fewer than six lines, or a line with fewer than three fields.
        ret = PForm.Manager.SyncUPD(PForm.Token)
        ' Expects six lines in a fixed order, each "value,date,MD5": the client version, the
        ' database size in KB, then four more versioned components. Each line is shown on its own
        ' pair of labels.
        Dim fil() As String = Split(ret, vbCrLf)
        Fils = fil(0)
        Dim vals() As String = Split(Fils, ",")
        PForm.ClientFiles.ClientVer = vals(0)
        PForm.ClientFiles.ClientDate = vals(1)
        PForm.ClientFiles.ClientMD5 = vals(2)
        PForm.fil1.Text = "Ver: " & vals(0)
        PForm.fild1.Text = vals(1)
        Fils = fil(1)
        vals = Split(Fils, ",")
        PForm.ClientFiles.DBSize = vals(0)
        PForm.ClientFiles.DBDate = vals(1)
        PForm.ClientFiles.DBMD5 = vals(2)
        PForm.fil2.Text = vals(0) & " KB"
        PForm.fild2.Text = vals(1)
        Fils = fil(2)
        vals = Split(Fils, ",")
        PForm.ClientFiles.DelVer = vals(0)
        PForm.ClientFiles.DelDate = vals(1)
        PForm.ClientFiles.DelMD5 = vals(2)
        PForm.fil3.Text = "Ver: " & vals(0)
        PForm.fild3.Text = vals(1)
        Fils = fil(3)
        vals = Split(Fils, ",")
        PForm.ClientFiles.DQVer = vals(0)
        PForm.ClientFiles.DQDate = vals(1)
        PForm.ClientFiles.DQMD5 = vals(2)
        PForm.fil4.Text = "Ver: " & vals(0)
        PForm.fild4.Text = vals(1)
        Fils = fil(4)
        vals = Split(Fils, ",")
        PForm.ClientFiles.ManVer = vals(0)
        PForm.ClientFiles.ManDate = vals(1)
        PForm.ClientFiles.ManMD5 = vals(2)
        PForm.fil5.Text = "Ver: " & vals(0)
        PForm.fild5.Text = vals(1)
        Fils = fil(5)
        vals = Split(Fils, ",")
        PForm.ClientFiles.RMVer = vals(0)
        PForm.ClientFiles.RMDate = vals(1)
        PForm.ClientFiles.RMMD5 = vals(2)
        PForm.fil6.Text = "Ver: " & vals(0)
        PForm.fild6.Text = vals(1)

    End Sub

    Public Sub UpdateSchedule(ByVal stateinfo As Object)
        Dim ret As String
        Try

            ret = PForm.Manager.SyncSchedule(PForm.Token)

            ' Replaced before parsing, so a failure part-way leaves only the schedules read so
            ' far.
            PForm.ScheduleList = New System.Collections.ArrayList
            Dim splitter() As String = Split(ret, vbCrLf)
            Dim Loc As Integer

            For Loc = 0 To UBound(splitter) - 1

                Dim u As New Schedule
                Dim spliter() As String = Split(splitter(Loc), "-,-")
                ' A single-field row ends the method and leaves AllSchedules unchanged.
                If UBound(spliter) < 1 Then : Return : End If
                u.Name = spliter(0)
                u.WindowsUpdate = spliter(1)
                u.S_Day = spliter(2)
                u.S_Hour = spliter(3)
                u.WakeOnLAN = spliter(4)
                u.ScheduledScan = spliter(5)
                u.Schedule_Del = spliter(6)
                u.Group = spliter(7)
                PForm.ScheduleList.Add(u)

            Next Loc

            'add entries to listview
            PForm.AllSchedules.Items.Clear()
            ' The ArrayList and the list view are both zero-based, so one index serves both.
            For Loc = 0 To PForm.ScheduleList.Count - 1
                PForm.AllSchedules.Items.Add(PForm.ScheduleList.Item(Loc).Name)
                ' Day codes: "0" is every day, and "1" through "7" run from Monday to Sunday.
                Dim myDayInt = PForm.ScheduleList.Item(Loc).S_Day
                Dim myDay As String
                If myDayInt = "0" Then
                    myDay = "Every Day"
                ElseIf myDayInt = "1" Then
                    myDay = "Every Monday"
                ElseIf myDayInt = "2" Then
                    myDay = "Every Tuesday"
                ElseIf myDayInt = "3" Then
                    myDay = "Every Wensday"
                ElseIf myDayInt = "4" Then
                    myDay = "Every Thursday"
                ElseIf myDayInt = "5" Then
                    myDay = "Every Friday"
                ElseIf myDayInt = "6" Then
                    myDay = "Every Saturday"
                ElseIf myDayInt = "7" Then
                    myDay = "Every Sunday"
                End If
                PForm.AllSchedules.Items(Loc).SubItems.Add(myDay & " at " & PForm.ScheduleList.Item(Loc).S_Hour)
                PForm.AllSchedules.Items(Loc).SubItems.Add(PForm.ScheduleList.Item(Loc).Group)
                ' WindowsUpdate "1" with ScheduledScan "1" means both tasks. Otherwise
                ' ScheduledScan "1" is a scan only and "2" is a multi-computer shutdown. Other
                ' combinations add no task column.
                If PForm.ScheduleList.Item(Loc).WindowsUpdate = "1" Then
                    If PForm.ScheduleList.Item(Loc).ScheduledScan = "1" Then
                        PForm.AllSchedules.Items(Loc).SubItems.Add("Adware/Spyware Scan & Windows Update")
                    Else
                        PForm.AllSchedules.Items(Loc).SubItems.Add("Windows Update Only")
                    End If
                Else
                    If PForm.ScheduleList.Item(Loc).ScheduledScan = "1" Then
                        PForm.AllSchedules.Items(Loc).SubItems.Add("Adware/Spyware Scan Only")
                    ElseIf PForm.ScheduleList.Item(Loc).ScheduledScan = "2" Then
                        PForm.AllSchedules.Items(Loc).SubItems.Add("ShutDown Multiple Computers")
                    End If
                End If

                PForm.AllSchedules.Items(Loc).ImageIndex = 9
            Next Loc

        Catch Ex As Exception
            ErrHandler.HandleError(Ex.Message, ret)
        End Try


    End Sub

    ''' <summary>
    ''' Sends the policy text under the current token. Errors are reported with the label
    ''' "Subroutine" in place of a reply.
    ''' </summary>
    Public Sub savePolicy(ByVal Policy As String)
        Try
            PForm.Manager.savePolicy(Policy, PForm.Token)
        Catch Ex As Exception
            ErrHandler.HandleError(Ex.Message, "Subroutine")
        End Try

    End Sub

    Public Function getPolicy(ByVal Group As String) As String
        Dim data As String
        Try

            data = PForm.Manager.GetPolicy(Group, PForm.Token)

        Catch Ex As Exception
            ErrHandler.HandleError(Ex.Message, "getPolicy")
        End Try
        ' If the server call fails, the handler runs and data is still Nothing, so the caller gets
        ' Nothing back.
        Return data
    End Function

    Public Sub PopulateOptions()
        Dim ret As String
        Try
            ret = PForm.Manager.GiveOptions(PForm.Token)
            ' The reply is three "-,-" fields: network probe text, snapshot probe text and an
            ' auto-update flag.
            Dim spliter() As String = Split(ret, "-,-")
            PForm.NetProbe.Text = spliter(0)
            PForm.SnapProbe.Text = spliter(1)

            ' A flag of "0" checks AutoUpdate and any other value clears it, e.g. "5-,-10-,-1"
            ' leaves it unchecked.
            If spliter(2) = "0" Then
                PForm.AutoUpdate.Checked = True
            Else
                PForm.AutoUpdate.Checked = False
            End If

        Catch EX As Exception
            ErrHandler.HandleError(EX.Message, ret)
        End Try

    End Sub

End Class
