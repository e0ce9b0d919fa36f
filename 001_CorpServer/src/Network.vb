' Loads and saves the server's lists (networks, groups, users, group policies, MSI packages,
' client details, schedules and clients) as XML files beside the server assembly, and starts
' probes of single IPv4 addresses or whole ranges. One numeric code picks the list in both
' LoadList and DumpList: 1 networks, 2 groups, 3 users, 4 policies, 5 MSI packages, 6 details, 7
' schedules, and any other value the client list. The lists live on the Form1 instance passed to
' the constructor, and construction loads all of them into it at once. Loading reads each record's
' fields by child position, so a file written by DumpList reloads correctly only while both
' methods keep the same element order. Probes run on thread pool threads through CallPC, and
' pcResponse turns a four-field string array into a new client that it passes to the form's
' AddClient.
Imports System.Xml
Imports System.Collections
Imports System.Net
Imports CorpServer.Base.modGeneral
Public Class Network
    ''' <summary>
    ''' Set once in the constructor; every XML path in LoadList and DumpList is built from it.
    ''' </summary>
    Private RootFolder As String
    ''' <summary>
    ''' Holds every list: LoadList replaces them and DumpList reads them back out.
    ''' </summary>
    Private Svr As Form1
    ''' <summary>
    ''' Used only to produce the fallback Admin password in LoadList.
    ''' </summary>
    Private Crypto As New Crypto
    Private ThrdPool As Threading.ThreadPool
    Public Structure ClientPC
        Dim MAC As String
        Dim PCName As String
        Dim AssignedName As String
        Dim IPAddress As String
        Dim LastHeartBeat As String
        Dim Group As String
        Dim Status As String
    End Structure
    ''' <summary>
    ''' All four fields hold dotted IPv4 text; ProbeNetwork reads StartIp and EndIp, and LoadList's
    ''' fallback fills them from this machine's own addresses.
    ''' </summary>
    Public Structure NetworkOBJ
        Dim NetworkName As String
        Dim NetworkIp As String
        Dim StartIp As String
        Dim EndIp As String
    End Structure
    ''' <summary>
    ''' Filled field by field from each U node of DB.xml, and written back by DumpList in the same
    ''' order; Password holds the stored text as it is.
    ''' </summary>
    Public Structure User
        Dim Username As String
        Dim Password As String
        Dim FirstName As String
        Dim LastName As String
        Dim Account As String
        Dim LastLog As String
    End Structure
    ''' <summary>
    ''' Loads all eight lists, the client list first through code 0 and then codes 1 to 7. Each call
    ''' replaces its list on Svr and also resets Svr.LoggedUsers, so the logged-in list is empty
    ''' once this finishes.
    ''' </summary>
    Private Sub LoadCollections()


        LoadList(0)
        LoadList(1)
        LoadList(2)
        LoadList(3)
        LoadList(4)
        LoadList(5)
        LoadList(6)
        LoadList(7)

        End Sub
    ''' <summary>
    ''' Returns at once: a CallPC built from the address and this instance has its GetMAC queued on
    ''' the thread pool, so many probes run concurrently and finish in no set order.
    ''' </summary>
    Public Sub ProbePC(ByVal IP As String)
    Dim c As New CallPC(IP, Me)
    Threading.ThreadPool.QueueUserWorkItem(AddressOf c.GetMAC)
    End Sub
    ''' <summary>
    ''' Same steps as ProbePC: one queued GetMAC for each call.
    ''' </summary>
    Public Sub ProbeSingle(ByVal IP As String)
        Dim c As New CallPC(IP, Me)
        Threading.ThreadPool.QueueUserWorkItem(AddressOf c.GetMAC)
    End Sub
    ''' <summary>
    ''' Probes every address from StartIp to EndIp, both included.
    ''' </summary>
    Public Sub ProbeNetwork(ByVal PNet As NetworkOBJ)
        Try
            ' Both addresses must have four dot-separated decimal parts; fewer parts or
            ' non-numeric text throws, and the Catch reports it as error 2002.
            Dim S As String() = Split(PNet.StartIp, ".")
            Dim E As String() = Split(PNet.EndIp, ".")
            Dim First As Long = ((CLng(S(0)) * 256 + CLng(S(1))) * 256 + CLng(S(2))) * 256 + CLng(S(3))
            Dim Last As Long = ((CLng(E(0)) * 256 + CLng(E(1))) * 256 + CLng(E(2))) * 256 + CLng(E(3))
            ' A start above the end makes the loop run zero times with no error. Each number is
            ' split back into four parts by shifting and masking with 255 and queued through
            ' ProbePC.
            For N As Long = First To Last
                ProbePC((N >> 24) & "." & ((N >> 16) And 255) & "." & ((N >> 8) And 255) & "." & (N And 255))
            Next
        Catch ex As Exception
            Svr.ErrReport.AddError("2002:" & ex.Message)
        End Try
    End Sub
    Public Sub CheckStatus(ByVal PNet As NetworkOBJ)
        Dim S As String()
        S = Split(PNet.StartIp, ".")
        Dim E As String() = Split(PNet.EndIp, ".")
        Dim Ct As Integer
        Try
        Catch ex As Exception
            Svr.ErrReport.AddError("2002:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' PC must hold at least four entries, in the order IP address, MAC, PC name, assigned name;
    ''' any further entries are ignored. The heartbeat is stamped with the current time and the
    ''' group is left empty.
    ''' </summary>
    Public Sub pcResponse(ByVal PC() As String)
        Dim NewClient As New CL
        With NewClient
            .IPAddress = PC(0)
            .MAC = PC(1)
            .PCName = PC(2)
            .AssignedName = PC(3)
            .LastHeartBeat = Now()
            .Group = ""
        End With
        Svr.AddClient(NewClient)


    End Sub
    Public Sub New(ByRef s As Form1)
        ' Keeps the folder of the server's own assembly (not the service host's) without a
        ' trailing separator. Every file path adds "\name.xml" to it.
        RootFolder = IO.Path.GetDirectoryName(GetType(Network).Assembly.Location)
        Svr = s

        ' Must come after Svr is set, because every LoadList branch writes to Svr, and after
        ' RootFolder, from which every file path is built.
        LoadCollections()
    End Sub

    ''' <summary>
    ''' Codes 1 to 7 each pick one list; any other value, including 0, loads the client list. Each
    ''' branch first replaces its target with a new empty list, then loads the file and reads fields
    ''' by child index, so a node with too few children throws and ends that list's load in its
    ''' Catch, keeping the records read so far.
    ''' </summary>
    Private Sub LoadList(ByVal NetOrClient As Int16)
        Dim Doc As New XmlDocument
        ' With no resolver, Load does not fetch external DTDs or entities that a file might
        ' reference.
        Doc.XmlResolver = Nothing
        Dim Node As XmlNode
        Dim NL As XmlNodeList
        ' Runs on every call, so loading any single list also empties the logged-in users list.
        Svr.LoggedUsers = New ArrayList
        '1 is network list
        If NetOrClient = 1 Then
            Try
                ' N is a structure, so each Add boxes a copy; reusing one variable across
                ' iterations does not make entries share values.
                Dim N As New NetworkOBJ
                ' Created before Load so the Catch can add fallback networks to it. A file that
                ' loads but has no N nodes leaves the list empty, and no fallback is added.
                Svr.NetworkList = New Collection
                Doc.Load(RootFolder & "\NetworkList.xml")
                NL = Doc.SelectNodes("/NetworkList/N")
                For Each Node In NL
                    N.NetworkName = Node.ChildNodes(0).InnerText
                    N.NetworkIp = Node.ChildNodes(1).InnerText
                    N.StartIp = Node.ChildNodes(2).InnerText
                    N.EndIp = Node.ChildNodes(3).InnerText

                    Svr.NetworkList.Add(N)
                Next
            Catch ex As Exception
                Dim N As New NetworkOBJ
                Dim o As Net.IPHostEntry = Net.Dns.GetHostByName(Environment.MachineName)
                Dim att As System.Net.IPAddress() = o.AddressList
                Dim i As Integer, j As String()
                For i = 0 To UBound(att)  'For IPv6 Check for AddressFamily.InterNetworkv6
                    j = Split(att(i).ToString, ".")
                    N.NetworkName = j(0) & "." & j(1) & "." & j(2) & ".0"
                    N.StartIp = j(0) & "." & j(1) & "." & j(2) & ".1"
                    N.EndIp = j(0) & "." & j(1) & "." & j(2) & ".255"
                    N.NetworkIp = j(0) & "." & j(1) & "." & j(2) & ".0"
                    Svr.NetworkList.Add(N)
                Next

                Svr.ErrReport.AddError("Unable to load Network List...Loading defualt Network")
            End Try
        ElseIf NetOrClient = 2 Then
            Try

                Svr.GroupList = New Collection
                Doc.Load(RootFolder & "\GroupList.xml")
                NL = Doc.SelectNodes("/GroupList/G")
                For Each Node In NL

                    ' Only the first child's text is kept, so this list holds plain group name
                    ' strings.
                    Svr.GroupList.Add(Node.ChildNodes(0).InnerText)
                Next
            Catch ex As Exception
                Svr.ErrReport.AddError("Unable to load Group List")
            End Try
        ElseIf NetOrClient = 3 Then
            Try
                Dim U As New User
                ' Created before Load, so the fallback Admin is added after any users read before
                ' a failure; a valid file with no U nodes gives no users and no Admin.
                Svr.Users = New Collection
                Doc.Load(RootFolder & "\DB.xml")
                NL = Doc.SelectNodes("/Users/U")
                For Each Node In NL
                    U.Username = Node.ChildNodes(0).InnerText
                    U.Password = Node.ChildNodes(1).InnerText
                    U.FirstName = Node.ChildNodes(2).InnerText
                    U.LastName = Node.ChildNodes(3).InnerText
                    U.Account = Node.ChildNodes(4).InnerText
                    U.LastLog = Node.ChildNodes(5).InnerText

                    Svr.Users.Add(U)
                Next
            Catch ex As Exception
                Dim U As New User
                Svr.ErrReport.AddError("Unable to load Users Database...Loading defualt Admin User")
                U.Username = "Admin"
                ' Stored in its Crypto.encryptText form, and DumpList writes that same text to
                ' DB.xml.
                U.Password = Crypto.encryptText("Admin")
                U.FirstName = "Default"
                U.LastName = "Administrator"
                U.Account = "Admin"
                U.LastLog = "Never"
                Svr.Users.Add(U)
            End Try
            'Group Policies
        ElseIf NetOrClient = 4 Then
            Try
                ' Each G node needs eight children in DumpList's order: group, mode, five monitor
                ' values, then browser protection. On failure the list keeps only the policies
                ' read so far.
                Svr.PolicyList = New ArrayList
                Doc.Load(RootFolder & "\GroupPolicy.xml")
                NL = Doc.SelectNodes("/GroupPolicy/G")
                For Each Node In NL
                    Dim GP As New GROUP_P
                    GP.GROUP = Node.ChildNodes(0).InnerText
                    GP.Mode = Node.ChildNodes(1).InnerText
                    GP.Monitor = Node.ChildNodes(2).InnerText
                    GP.Monitor1 = Node.ChildNodes(3).InnerText
                    GP.Monitor2 = Node.ChildNodes(4).InnerText
                    GP.Monitor3 = Node.ChildNodes(5).InnerText
                    GP.Monitor4 = Node.ChildNodes(6).InnerText
                    GP.BrowserProtrect = Node.ChildNodes(7).InnerText

                    Svr.PolicyList.Add(GP)
                Next
            Catch ex As Exception
                Svr.ErrReport.AddError("Unable to load Policy Lists..Loading defualt policies")
            End Try
            'MSI LIst
        ElseIf NetOrClient = 5 Then
            Try
                ' Each M node needs five children in the order DumpList writes them: name, URL,
                ' auth flag, user, password.
                Svr.MSIList = New ArrayList
                Doc.Load(RootFolder & "\MSIList.xml")
                NL = Doc.SelectNodes("/MSIPackages/M")
                For Each Node In NL
                    Dim M1 As New MSIobj
                    M1.MSIName = Node.ChildNodes(0).InnerText
                    M1.MSIurl = Node.ChildNodes(1).InnerText
                    M1.MSI_RequireAuth = Node.ChildNodes(2).InnerText
                    M1.MSIUser = Node.ChildNodes(3).InnerText
                    M1.MSIPass = Node.ChildNodes(4).InnerText

                    Svr.MSIList.Add(M1)
                Next
            Catch ex As Exception
                Svr.ErrReport.AddError("Unable to load MSI Packages..")
            End Try
        ElseIf NetOrClient = 6 Then
            Try
                ' Each D node needs eleven children, MAC first, in the order DumpList writes them.
                Svr.ClientListD = New ArrayList
                Doc.Load(RootFolder & "\Details.xml")
                NL = Doc.SelectNodes("/Details/D")
                For Each Node In NL
                    Dim _CLD As New CLD
                    _CLD.MAC = Node.ChildNodes(0).InnerText
                    _CLD.OSINFO = Node.ChildNodes(1).InnerText
                    _CLD.RAM = Node.ChildNodes(2).InnerText
                    _CLD.DRIVE = Node.ChildNodes(3).InnerText
                    _CLD.CPUINFO = Node.ChildNodes(4).InnerText
                    _CLD.BHO = Node.ChildNodes(5).InnerText
                    _CLD.TOOLBAR = Node.ChildNodes(6).InnerText
                    _CLD.RUNONSTART = Node.ChildNodes(7).InnerText
                    _CLD.INSTALLEDAPPS = Node.ChildNodes(8).InnerText
                    _CLD.IEHISTORY = Node.ChildNodes(9).InnerText
                    _CLD.DATASAMPLE = Node.ChildNodes(10).InnerText

                    Svr.ClientListD.Add(_CLD)
                Next
            Catch ex As Exception
                Svr.ErrReport.AddError("Unable to load Client Details..")
            End Try
        ElseIf NetOrClient = 7 Then
            Try
                Svr.ScheduleList = New ArrayList
                Doc.Load(RootFolder & "\Schedules.xml")
                NL = Doc.SelectNodes("/Schedules/S")
                For Each Node In NL
                    Dim _Sched As New Schedule
                    _Sched.Name = Node.ChildNodes(0).InnerText

                    _Sched.WindowsUpdate = Node.ChildNodes(1).InnerText
                    _Sched.S_Day = Node.ChildNodes(2).InnerText
                    _Sched.S_Hour = Node.ChildNodes(3).InnerText
                    _Sched.WakeOnLAN = Node.ChildNodes(4).InnerText
                    _Sched.ScheduledScan = Node.ChildNodes(5).InnerText
                    _Sched.Schedule_Del = Node.ChildNodes(6).InnerText
                    _Sched.Group = Node.ChildNodes(7).InnerText
                    ' NextEvent is not stored in the file; it is recomputed from the day and hour
                    ' text on each load, so text that CInt cannot parse ends the load of the
                    ' remaining schedules.
                    _Sched.NextEvent = GetNextDate(_Sched.S_Day, _Sched.S_Hour)

                    ' WakeExec is set only for the exact text "1"; any other value leaves it as
                    ' created.
                    If _Sched.WakeOnLAN = "1" Then _Sched.WakeExec = 1
                    ' Child 8 must exist even when empty; an empty value leaves LastEvent unset,
                    ' while text that CDate cannot parse throws and ends the load.
                    If Node.ChildNodes(8).InnerText <> "" Then _Sched.LastEvent = CDate(Node.ChildNodes(8).InnerText)
                    Svr.ScheduleList.Add(_Sched)
                Next
            Catch ex As Exception
                Svr.ErrReport.AddError("Unable to load schedules...")
            End Try
        Else
            Try
                Svr.ClientList = New ArrayList
                Doc.Load(RootFolder & "\ClientList.xml")
                NL = Doc.SelectNodes("/ClientList/C")
                For Each Node In NL

                    Dim t As New CL
                    t.MAC = Node.ChildNodes(0).InnerText
                    t.PCName = Node.ChildNodes(1).InnerText
                    t.AssignedName = Node.ChildNodes(2).InnerText
                    t.IPAddress = Node.ChildNodes(3).InnerText
                    t.LastHeartBeat = Node.ChildNodes(4).InnerText
                    t.Group = Node.ChildNodes(5).InnerText
                    t.Status = Node.ChildNodes(6).InnerText
                    ' ClientTalk is not stored; every loaded client starts with it one day before
                    ' the load time.
                    t.ClientTalk = DateAdd("D", -1, Now)
                    ' A missing or unparsable discovery date is replaced with the load time, which
                    ' then stays fixed once DumpList writes it back.
                    If IsDate(Node.ChildNodes(7).InnerText) = False Then
                        t.Discovered = Now
                    Else
                        t.Discovered = Node.ChildNodes(7).InnerText
                    End If
                    ' Clients pass through the form's ManageClientListCollection with 0 and an
                    ' empty string instead of being added to ClientList directly.
                    Svr.ManageClientListCollection(t, 0, "")
                Next

            Catch ex As Exception
                Svr.ErrReport.AddError("Unable to load Client List..")
            End Try


        End If


    End Sub
    ''' <summary>
    ''' Dy is day number text and Hour is text such as "9AM" or "3PM"; text with neither suffix is
    ''' taken as a 24-hour value. Example, Now Wednesday 14:30, Dy "5", Hour "9AM": h is 9, the hour
    ''' loop stops at Thursday 09:30, the day loop moves on to Friday 09:30, and the result is
    ''' Friday 09:00.
    ''' </summary>
    Public Function GetNextDate(ByVal Dy As String, ByVal Hour As String) As DateTime
        Dim d As Int16 = CInt(Dy), h As Int16
        Dim s As String = Hour
        ' "12PM" adds up to 24 and is folded back to 12; "12AM" is midnight, hour 0. Dy "7" is
        ' Sunday, which DayOfWeek numbers 0.
        If d = 7 Then d = 0
        If InStr(s, "PM") > 0 Then
            h = CInt(Replace(s, "PM", "")) + 12
            If h = 24 Then h = 12
        Else
            h = CInt(Replace(s, "AM", ""))
            If h = 12 Then h = 0
        End If
        Dim dDate As DateTime = Now
        ' Starts from Now, so if the current hour already equals h nothing moves and the result is
        ' today at h:00, earlier than Now by the minutes already passed.
        While dDate.Hour <> h
            dDate = DateAdd(DateInterval.Hour, 1, dDate)
        End While
        ' Dy "0" skips the weekday search, so the next occurrence of the hour on any day is used.
        ' Other values are compared with DayOfWeek, where 1 to 6 are Monday to Saturday and 0 is
        ' Sunday.
        If Dy <> "0" Then
            While dDate.DayOfWeek <> d
                dDate = DateAdd(DateInterval.Day, 1, dDate)
            End While
        End If
        ' Dropping the time and then adding h gives the exact hour, with zero minutes and seconds.
        dDate = dDate.Date
        dDate = DateAdd(DateInterval.Hour, CDbl(h), dDate)
        Return dDate
    End Function
    ''' <summary>
    ''' Uses the same codes as LoadList and overwrites the chosen file with the list now in memory.
    ''' LoadList reads children by position, not by name, so only the order of these
    ''' WriteElementString calls matters for reloading.
    ''' </summary>
    Public Sub DumpList(ByVal NetOrClient As Int16)
        Dim ct As Long = 0
        Dim ct1 As ClientPC
        Dim xm As XmlTextWriter
        If NetOrClient = 1 Then
            xm = New XmlTextWriter(RootFolder & "\NetworkList.xml", System.Text.Encoding.UTF8)
        ElseIf NetOrClient = 2 Then
            xm = New XmlTextWriter(RootFolder & "\GroupList.xml", System.Text.Encoding.UTF8)
        ElseIf NetOrClient = 3 Then
            xm = New XmlTextWriter(RootFolder & "\DB.xml", System.Text.Encoding.UTF8)
        ElseIf NetOrClient = 4 Then
            xm = New XmlTextWriter(RootFolder & "\GroupPolicy.xml", System.Text.Encoding.UTF8)
        ElseIf NetOrClient = 5 Then
            xm = New XmlTextWriter(RootFolder & "\MSIList.xml", System.Text.Encoding.UTF8)
        ElseIf NetOrClient = 6 Then
            xm = New XmlTextWriter(RootFolder & "\Details.xml", System.Text.Encoding.UTF8)
        ElseIf NetOrClient = 7 Then
            xm = New XmlTextWriter(RootFolder & "\Schedules.xml", System.Text.Encoding.UTF8)
        Else
            xm = New XmlTextWriter(RootFolder & "\ClientList.xml", System.Text.Encoding.UTF8)
        End If

        If NetOrClient = 1 Then
            xm.WriteStartElement("NetworkList") 'Qualify
            ' NetworkList, GroupList and Users are VB Collections, which index from 1, so their
            ' loops run 1 To Count; the other lists are ArrayLists indexed from 0.
            For ct = 1 To Svr.NetworkList.Count
                xm.WriteStartElement("N")
                ' Members are reached by late binding on Object items, so a name that matches no
                ' member fails only at run time.
                xm.WriteElementString("NetworkName", Svr.NetworkList(ct).NetworkName)
                xm.WriteElementString("NetowrkIp", Svr.NetworkList(ct).NetworkIP)
                xm.WriteElementString("StartIp", Svr.NetworkList(ct).StartIp)
                xm.WriteElementString("EndIp", Svr.NetworkList(ct).EndIp)
                xm.WriteEndElement()
            Next
            xm.WriteEndElement()
        ElseIf NetOrClient = 2 Then
            xm.WriteStartElement("GroupList") 'Qualify
            For ct = 1 To Svr.GroupList.Count
                xm.WriteStartElement("G")
                xm.WriteElementString("GroupName", Svr.GroupList(ct))
                xm.WriteEndElement()
            Next
            xm.WriteEndElement()
        ElseIf NetOrClient = 3 Then
            xm.WriteStartElement("Users") 'Qualify
            For ct = 1 To Svr.Users.Count
                xm.WriteStartElement("U")
                xm.WriteElementString("Username", Svr.Users(ct).Username)
                xm.WriteElementString("Password", Svr.Users(ct).Password)
                xm.WriteElementString("FirstName", Svr.Users(ct).FirstName)
                xm.WriteElementString("LastName", Svr.Users(ct).LastName)
                xm.WriteElementString("Account", Svr.Users(ct).Account)
                xm.WriteElementString("LastLog", Svr.Users(ct).LastLog)
                xm.WriteEndElement()
            Next
            xm.WriteEndElement()
            'Group Policies
        ElseIf NetOrClient = 4 Then
            xm.WriteStartElement("GroupPolicy") 'Qualify
            For ct = 0 To Svr.PolicyList.Count - 1
                xm.WriteStartElement("G")
                xm.WriteElementString("Group", Svr.PolicyList(ct).Group)
                xm.WriteElementString("Mode", Svr.PolicyList(ct).Mode)
                xm.WriteElementString("MonOpt", Svr.PolicyList(ct).Monitor)
                xm.WriteElementString("MonOpt1", Svr.PolicyList(ct).Monitor1)
                xm.WriteElementString("MonOpt2", Svr.PolicyList(ct).Monitor2)
                xm.WriteElementString("MonOpt3", Svr.PolicyList(ct).Monitor3)
                xm.WriteElementString("MonOpt4", Svr.PolicyList(ct).Monitor4)
                xm.WriteElementString("BrowProtect", Svr.PolicyList(ct).BrowserProtrect)
                xm.WriteEndElement()
            Next
            xm.WriteEndElement()
        ElseIf NetOrClient = 5 Then
            xm.WriteStartElement("MSIPackages") 'Qualify
            For ct = 0 To Svr.MSIList.Count - 1
                xm.WriteStartElement("M")

                xm.WriteElementString("MSIName", Svr.MSIList(ct).MSIName)
                xm.WriteElementString("MSIUrl", Svr.MSIList(ct).MSIurl)
                xm.WriteElementString("MSIAuth", Svr.MSIList(ct).MSI_RequireAuth)
                xm.WriteElementString("MSIUser", Svr.MSIList(ct).MSIUser)
                xm.WriteElementString("MSIPass", Svr.MSIList(ct).MSIPass)
                xm.WriteEndElement()
            Next
            xm.WriteEndElement()

        ElseIf NetOrClient = 6 Then
            xm.WriteStartElement("Details") 'Qualify
            For ct = 0 To Svr.ClientListD.Count - 1
                xm.WriteStartElement("D")
                xm.WriteElementString("MAC", Svr.ClientListD(ct).MAC)
                xm.WriteElementString("OSINFO", Svr.ClientListD(ct).OSINFO)
                xm.WriteElementString("RAM", Svr.ClientListD(ct).RAM)
                xm.WriteElementString("DRIVE", Svr.ClientListD(ct).DRIVE)
                xm.WriteElementString("CPUINFO", Svr.ClientListD(ct).CPUINFO)
                xm.WriteElementString("BHO", Svr.ClientListD(ct).BHO)
                xm.WriteElementString("TOOLBAR", Svr.ClientListD(ct).TOOLBAR)
                xm.WriteElementString("RUNONSTART", Svr.ClientListD(ct).RUNONSTART)
                xm.WriteElementString("INSTALLEDAPPS", Svr.ClientListD(ct).INSTALLEDAPPS)
                xm.WriteElementString("IEHISTORY", Svr.ClientListD(ct).IEHISTORY)
                xm.WriteElementString("DATASAMPLE", Svr.ClientListD(ct).DATASAMPLE)
                xm.WriteEndElement()
            Next
            xm.WriteEndElement()
        ElseIf NetOrClient = 7 Then
            xm.WriteStartElement("Schedules") 'Qualify
            For ct = 0 To Svr.ScheduleList.Count - 1
                xm.WriteStartElement("S")
                xm.WriteElementString("Name", Svr.ScheduleList(ct).Name)
                xm.WriteElementString("WindowsUpdate", Svr.ScheduleList(ct).WindowsUpdate)
                xm.WriteElementString("Day", Svr.ScheduleList(ct).S_Day)
                xm.WriteElementString("Hour", Svr.ScheduleList(ct).S_Hour)
                xm.WriteElementString("WakeOnLAN", Svr.ScheduleList(ct).WakeOnLan)
                xm.WriteElementString("ScheduledScan", Svr.ScheduleList(ct).ScheduledScan)
                xm.WriteElementString("AutoRemove", Svr.ScheduleList(ct).Schedule_Del)
                xm.WriteElementString("ParentGroup", Svr.ScheduleList(ct).Group)
                ' Written last as child 8, the index LoadList checks for an empty value before
                ' calling CDate.
                xm.WriteElementString("LastEvent", Svr.ScheduleList(ct).LastEvent)
                xm.WriteEndElement()
            Next
            xm.WriteEndElement()
        Else
            xm.WriteStartElement("ClientList") 'Qualify
            For ct = 0 To Svr.ClientList.Count - 1
                xm.WriteStartElement("C")
                xm.WriteElementString("Mac_Address", Svr.ClientList(ct).MAC)
                xm.WriteElementString("PCName", Svr.ClientList(ct).PCName)
                xm.WriteElementString("AssignedName", Svr.ClientList(ct).AssignedName)
                xm.WriteElementString("IPAddress", Svr.ClientList(ct).IPAddress)
                xm.WriteElementString("LastHeartBeat", Svr.ClientList(ct).LastHeartBeat)
                xm.WriteElementString("Group", Svr.ClientList(ct).Group)
                xm.WriteElementString("Status", Svr.ClientList(ct).Status)
                ' Child 7, which LoadList tests with IsDate before using it.
                xm.WriteElementString("DateDiscovered", Svr.ClientList(ct).Discovered)
                xm.WriteEndElement()
            Next
            xm.WriteEndElement()
        End If
        ' Flush and then Close write out the buffered XML and release the file. No XML declaration
        ' is written, because WriteStartDocument is never called.
        xm.Flush()
        xm.Close()
        xm = Nothing
    End Sub
End Class
