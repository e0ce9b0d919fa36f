' Stand-in for the TELBELOR client agent, the program that runs on every managed PC and is not
' part of this repository. It plays one PC on a loopback address, written from the server's
' callers: it says hello to the server (TCP 1200) and answers the server's queries on TCP
' AgentPort (appSettings; 1201 unless set) with what it finds out itself. It works only inside
' its own folder, agent-<IP> beside this program:
'   watch\           the folder its scans look through
'   signatures.txt   one signature a line: file-name pattern--,--vendor--,--type (5 to 9)
'   agent.log        what it was asked to do (chat, keys, addresses, packages, schedules)
'   installed.txt    packages it installed; urls.txt, the addresses it was sent
' Start: mono TelbelorAgent.exe IP MAC PCName [ServerIP] [HeartbeatSeconds]
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Module Program
    Private IP As String, MAC As String, PCName As String, Server As String = "127.0.0.1"
    Private Home As String
    Private Const Version As String = "1.0"
    Private Scanning As Boolean, ScanStop As Boolean, ScanRan As Boolean
    Private FilesScanned As Integer, FoldersScanned As Integer
    Private Found As New List(Of String())   ' type, vendor id, relative path
    Private Vendors As New List(Of String)
    Private Password As String
    Private ServiceListeners As New Dictionary(Of Integer, TcpListener)

    Public Sub Main(ByVal Args() As String)
        IP = Args(0) : MAC = Args(1) : PCName = Args(2)
        If Args.Length > 3 Then Server = Args(3)
        Dim Beat As Integer = If(Args.Length > 4, CInt(Args(4)), 120)
        Home = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "agent-" & IP)
        Directory.CreateDirectory(Path.Combine(Home, "watch"))
        Dim Port As Integer = CInt(If(Global.System.Configuration.ConfigurationManager.AppSettings("AgentPort"), "1201"))
        Dim Listener As New TcpListener(IPAddress.Parse(IP), Port)
        ' A restart starts this program while the old process still holds the port for a moment.
        For Tries As Integer = 1 To 50
            Try
                Listener.Start()
                Exit For
            Catch ex As SocketException When Tries < 50
                Thread.Sleep(200)
            End Try
        Next
        Console.WriteLine("Agent " & PCName & " (" & MAC & ") listening on " & IP & ":" & Port)
        Dim T As New Thread(Sub()
                                Do
                                    Tell("HELLO?" & MAC & "?" & IP & "?" & PCName & "?" & Version & "?" & Environment.UserName)
                                    Thread.Sleep(Beat * 1000)
                                Loop
                            End Sub)
        T.IsBackground = True
        T.Start()
        Do
            Dim Client As TcpClient = Listener.AcceptTcpClient()
            ThreadPool.QueueUserWorkItem(AddressOf Serve, Client)
        Loop
    End Sub

    ''' <summary>Sends one message to the server's agent port and waits for its answer.</summary>
    Private Sub Tell(ByVal Message As String)
        Try
            Using C As New TcpClient(Server, 1200)
                Dim B() As Byte = Encoding.UTF8.GetBytes(Message)
                C.GetStream().Write(B, 0, B.Length)
                C.Client.Shutdown(SocketShutdown.Send)
                Dim R As String = New StreamReader(C.GetStream()).ReadToEnd()
            End Using
        Catch ex As Exception
            Console.WriteLine("Server not reached: " & ex.Message)
        End Try
    End Sub

    Private Sub Log(ByVal Line As String)
        Console.WriteLine(Line)
        SyncLock Home
            File.AppendAllText(Path.Combine(Home, "agent.log"), Line & vbLf)
        End SyncLock
    End Sub

    Private Function ReadList(ByVal Name As String) As String()
        Dim F As String = Path.Combine(Home, Name)
        If Not File.Exists(F) Then Return New String() {}
        Return File.ReadAllLines(F).Where(Function(L) L <> "").ToArray()
    End Function

    Private Sub Serve(ByVal State As Object)
        Using Client As TcpClient = State
            Try
                Dim Stream As NetworkStream = Client.GetStream()
                Dim Request As String = New StreamReader(Stream, Encoding.UTF8).ReadToEnd()
                Dim Reply() As Byte = Encoding.UTF8.GetBytes(Answer(Request))
                Stream.Write(Reply, 0, Reply.Length)
            Catch ex As Exception
                Console.WriteLine("Query failed: " & ex.Message)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' "WHO", or "Action?AutoUpdate", policy, files and data (the data may hold line breaks).
    ''' </summary>
    Private Function Answer(ByVal Request As String) As String
        If Request = "WHO" Then Return MAC & "?" & PCName
        Dim Parts() As String = Split(Request, vbCrLf, 4)
        Dim Action As Integer = CInt(Split(Parts(0), "?")(0))
        Dim Data As String = If(Parts.Length > 3, Parts(3), "")
        Select Case Action
            Case 0
                Return "LGUSER:" & Environment.UserName & vbCrLf & "INFECT:" & Found.Count & vbCrLf & "CLTVER:" & Version & vbCrLf
            Case 1
                Return Snapshot()
            Case 2
                If Not ScanRan Then Scan()
                SyncLock Found
                    Return "INFITM:" & String.Join(";", Vendors.Select(Function(V, I) (I + 1) & "--,--" & V)) & "[][]" &
                        String.Join(vbCrLf, Found.Select(Function(F) String.Join("--,--", F)))
                End SyncLock
            Case 3
                Return Install(Split(Data, "--,--")(0))
            Case 4
                If Not Scanning Then
                    Scanning = True
                    ThreadPool.QueueUserWorkItem(Sub(S) Scan())
                End If
                Return "KEYACCEPTED"
            Case 5
                ScanStop = True
                Return "KEYACCEPTED"
            Case 6, 10
                Return Remove(If(Action = 6, Nothing, Split(Data, vbCrLf)))
            Case 7
                Dim Chat() As String = Split(Data, "--,--")
                Log("CHAT " & Chat(2))
                If Chat(2) <> "?ENDSESSION?" Then
                    ThreadPool.QueueUserWorkItem(Sub(S) Tell("CHAT?" & Chat(0) & "--,--" & Chat(1) & "--,--" & PCName & " read: " & Chat(2)))
                End If
                Return "OK"
            Case 8
                Log("SCHEDULE " & Data)
                Return "OK"
            Case 9
                Dim Counts As String = FilesScanned & "--,--" & FoldersScanned & "--,--0--,--0--,--" & Found.Count & "--,--0--,--0"
                Return "SCNSTS:" & If(Scanning, "0", "none") & "--,--" & Counts
            Case 11
                Return Open(1666, Data)
            Case 12
                Return PCFunction(Data)
            Case 13
                Return Open(1667, Data)
        End Select
        Return "UNKNOWN"
    End Function

    ''' <summary>What this machine is and runs, in the server's snapshot lines.</summary>
    Private Function Snapshot() As String
        Dim Mem = File.ReadAllLines("/proc/meminfo").ToDictionary(Function(L) Split(L, ":")(0), Function(L) Val(Split(L, ":")(1)) \ 1024)
        Dim Cpu = File.ReadAllLines("/proc/cpuinfo").Where(Function(L) L.Contains(":")).GroupBy(Function(L) Split(L, ":")(0).Trim()).ToDictionary(Function(G) G.Key, Function(G) Split(G.First(), ":", 2)(1).Trim())
        Dim CpuOf = Function(K As String) If(Cpu.ContainsKey(K), Cpu(K), "")
        Dim Os As String = File.ReadAllLines("/etc/os-release").Where(Function(L) L.StartsWith("PRETTY_NAME=")).Select(Function(L) Mid(L, 13).Trim(""""c)).FirstOrDefault()
        Dim Drives = DriveInfo.GetDrives().Where(Function(D) D.IsReady AndAlso D.DriveType = DriveType.Fixed AndAlso D.TotalSize > 0)
        Dim Packages = File.ReadAllLines("/var/lib/dpkg/status").Where(Function(L) L.StartsWith("Package: ")).Select(Function(L) Mid(L, 10)).Concat(ReadList("installed.txt"))
        Dim S As New StringBuilder
        S.Append("LGUSER:" & Environment.UserName & vbCrLf)
        S.Append("RAMUSE:" & Mem("MemTotal") & "?" & (Mem("MemTotal") - Mem("MemAvailable")) & vbCrLf)
        S.Append("HRDUSE:" & String.Join(",", Drives.Select(Function(D) D.Name & "?" & D.DriveFormat & "?" & D.AvailableFreeSpace & "?" & D.TotalSize)) & vbCrLf)
        S.Append("INFECT:" & Found.Count & vbCrLf)
        S.Append("IEBHOS:" & vbCrLf & "TOOLBR:" & vbCrLf)
        S.Append("RUNAPP:" & String.Join(",", Diagnostics.Process.GetProcesses().Select(Function(P) P.ProcessName).Distinct()) & vbCrLf)
        S.Append("RUNSRT:" & vbCrLf)
        S.Append("INSTAL:" & String.Join(",?", Packages) & vbCrLf)
        S.Append("CPUINF:" & CpuOf("vendor_id") & ",?" & CpuOf("model name") & ",?" & CpuOf("cpu MHz") & vbCrLf)
        S.Append("GETURL:" & String.Join(",?", ReadList("urls.txt")) & vbCrLf)
        S.Append("OSINFO:" & If(Os, Environment.OSVersion.ToString()) & vbCrLf)
        S.Append("DATATM:" & CStr(Now) & vbCrLf)
        S.Append("CLTVER:" & Version & vbCrLf)
        Return S.ToString()
    End Function

    ''' <summary>Looks through watch\ for files whose names match a signature.</summary>
    Private Sub Scan()
        Scanning = True : ScanStop = False
        FilesScanned = 0 : FoldersScanned = 0
        Dim Signatures = ReadList("signatures.txt").Select(Function(L) Split(L, "--,--")).ToList()
        Dim Hits As New List(Of String())
        Dim Names As New List(Of String)
        Dim Watch As String = Path.Combine(Home, "watch")
        For Each Folder In Directory.GetDirectories(Watch, "*", SearchOption.AllDirectories).Concat({Watch})
            FoldersScanned += 1
            For Each F In Directory.GetFiles(Folder)
                If ScanStop Then Exit For
                FilesScanned += 1
                For Each Sig In Signatures
                    If Path.GetFileName(F) Like Sig(0) Then
                        If Not Names.Contains(Sig(1)) Then Names.Add(Sig(1))
                        Hits.Add({Sig(2), CStr(Names.IndexOf(Sig(1)) + 1), F.Substring(Watch.Length + 1)})
                        Exit For
                    End If
                Next
            Next
        Next
        SyncLock Found
            Found.Clear() : Found.AddRange(Hits)
            Vendors.Clear() : Vendors.AddRange(Names)
        End SyncLock
        ScanRan = True
        Scanning = False
    End Sub

    ''' <summary>Deletes every infection found, or those named in Items.</summary>
    Private Function Remove(ByVal Items() As String) As String
        SyncLock Found
            For Each F In Found.ToArray()
                If Items Is Nothing OrElse Items.Contains(F(2)) Then
                    File.Delete(Path.Combine(Home, "watch", F(2)))
                    Found.Remove(F)
                    Log("REMOVED " & F(2))
                End If
            Next
        End SyncLock
        Return "OK"
    End Function

    ''' <summary>Fetches a package, but only from this machine (a file or a loopback address).</summary>
    Private Function Install(ByVal Url As String) As String
        Dim U As New Uri(Url)
        If Not (U.IsFile OrElse U.IsLoopback) Then
            Log("PACKAGE REFUSED " & Url)
            Return "REFUSED"
        End If
        Dim Name As String = Path.GetFileName(U.LocalPath)
        Directory.CreateDirectory(Path.Combine(Home, "packages"))
        Using W As New WebClient()
            W.DownloadFile(U, Path.Combine(Home, "packages", Name))
        End Using
        File.AppendAllText(Path.Combine(Home, "installed.txt"), Name & vbLf)
        Log("PACKAGE " & Name)
        Return "OK"
    End Function

    Private Function PCFunction(ByVal Data As String) As String
        Log("FUNCTION " & Data)
        If Data.StartsWith("URL:") Then
            File.AppendAllText(Path.Combine(Home, "urls.txt"), Mid(Data, 5) & vbLf)
        ElseIf Data = "SHUTDOWN" Or Data = "REBOOT" Then
            ThreadPool.QueueUserWorkItem(Sub(S)
                                             Thread.Sleep(500)
                                             If Data = "REBOOT" Then Diagnostics.Process.Start("mono", String.Join(" ", {Reflection.Assembly.GetExecutingAssembly().Location, IP, MAC, PCName, Server}.Select(Function(A) """" & A & """")))
                                             Environment.Exit(0)
                                         End Sub)
        End If
        Return "OK"
    End Function

    ''' <summary>
    ''' Opens the remote-desktop (1666) or file (1667) service, whose password is the given
    ''' token, compared without case. Its lines: "AUTH?user?password", answered
    ''' "OK?width?height" (the desktop's size) or "DENIED"; then "KEY?keys" and "LIST" (the
    ''' files of watch\), until "BYE".
    ''' </summary>
    Private Function Open(ByVal Port As Integer, ByVal Token As String) As String
        Password = Token
        SyncLock ServiceListeners
            If Not ServiceListeners.ContainsKey(Port) Then
                Dim L As New TcpListener(IPAddress.Parse(IP), Port)
                L.Start()
                ServiceListeners(Port) = L
                Dim T As New Thread(Sub()
                                        Do
                                            Dim C As TcpClient = L.AcceptTcpClient()
                                            ThreadPool.QueueUserWorkItem(AddressOf Session, C)
                                        Loop
                                    End Sub)
                T.IsBackground = True
                T.Start()
            End If
        End SyncLock
        Log("SERVICE " & Port)
        Return "42"
    End Function

    Private Sub Session(ByVal State As Object)
        Using C As TcpClient = State
            Dim R As New StreamReader(C.GetStream())
            Dim W As New StreamWriter(C.GetStream())
            W.AutoFlush = True
            Dim Auth() As String = Split(R.ReadLine(), "?")
            If Auth(Auth.Length - 1).ToUpper <> Password.ToUpper Then
                W.WriteLine("DENIED")
                Exit Sub
            End If
            Dim Size As Drawing.Rectangle = Windows.Forms.Screen.PrimaryScreen.Bounds
            W.WriteLine("OK?" & Size.Width & "?" & Size.Height)
            Log("CONNECTED " & CType(C.Client.LocalEndPoint, IPEndPoint).Port)
            Do
                Dim Line As String = R.ReadLine()
                If Line Is Nothing OrElse Line = "BYE" Then Exit Do
                If Line.StartsWith("KEY?") Then Log("KEY " & Mid(Line, 5))
                If Line = "LIST" Then W.WriteLine(String.Join("?", Directory.GetFiles(Path.Combine(Home, "watch")).Select(Function(F) Path.GetFileName(F))))
            Loop
        End Using
    End Sub
End Module
