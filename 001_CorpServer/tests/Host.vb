Imports System.Reflection
Imports System.Windows.Forms
Imports System.Collections.Generic
Imports CorpServer

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Builds a server the way the service does, on data files written beside CorpServer.exe.
''' Every network list it writes is on 127.0.0.x, so nothing probes beyond this machine.
''' </summary>
Public Module Host
    Public ReadOnly Folder As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)
    Public Const LoopbackNetworks As String = "<NetworkList><N><NetworkName>Loopback</NetworkName><NetowrkIp>127.0.0.0</NetowrkIp><StartIp>127.0.0.2</StartIp><EndIp>127.0.0.4</EndIp></N></NetworkList>"

    Public Sub WriteList(ByVal Name As String, ByVal Xml As String)
        File.WriteAllText(Path.Combine(Folder, Name), Xml)
    End Sub

    ''' <summary>A server on fresh lists; Lists holds extra files as name/XML pairs.</summary>
    Public Function NewServer(ByVal ParamArray Lists() As String) As Form1
        For Each Name In {"ClientList.xml", "GroupList.xml", "DB.xml", "GroupPolicy.xml", "MSIList.xml", "Details.xml", "Schedules.xml", "Options.xml"}
            File.Delete(Path.Combine(Folder, Name))
        Next
        WriteList("NetworkList.xml", LoopbackNetworks)
        For I As Integer = 0 To Lists.Length - 1 Step 2
            WriteList(Lists(I), Lists(I + 1))
        Next
        Dim F As New Form1
        F.NewSyncStamps()
        Return F
    End Function

    ''' <summary>Raises a timer's Tick as the message loop does.</summary>
    Public Sub Tick(ByVal T As Timer)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(T, {EventArgs.Empty})
    End Sub

    ''' <summary>Waits up to ten seconds for Condition.</summary>
    Public Sub WaitFor(ByVal Condition As Func(Of Boolean))
        Dim Until As Date = Now.AddSeconds(10)
        While Not Condition() And Now < Until
            Threading.Thread.Sleep(100)
        End While
        Assert.True(Condition())
    End Sub

    ''' <summary>Whether something answers on a loopback TCP port.</summary>
    Public Function Listening(ByVal Port As Integer) As Boolean
        Try
            Using C As New Net.Sockets.TcpClient("127.0.0.1", Port)
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Starts the agent listener (TCP 1200) the way the server's start does.</summary>
    Public Sub StartListener(ByVal F As Form1)
        GetType(Form1).GetMethod("StartServer_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F, Nothing)
    End Sub

    ''' <summary>Clicks a control as a user would, also one on a page not shown.</summary>
    Public Sub Click(ByVal C As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs a form's menu handler Name as its menu item does.</summary>
    Public Sub Choose(ByVal F As Form, ByVal Name As String, Optional ByVal Item As String = "")
        F.GetType().GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(F, {New MenuItem(Item), EventArgs.Empty})
    End Sub

    ''' <summary>Whether a control of a form lies inside the form's client area, as laid out.</summary>
    Public Function Inside(ByVal F As Form, ByVal C As Control) As Boolean
        Dim R As Drawing.Rectangle = C.Bounds
        Dim P As Control = C.Parent
        While P IsNot F
            R.Offset(P.Location)
            P = P.Parent
        End While
        Return F.ClientRectangle.Contains(R)
    End Function

    ''' <summary>The last open form of type T.</summary>
    Public Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).Last()
    End Function

    Public Sub Close(ByVal F As Form1)
        CType(GetType(Form1).GetField("CommListener", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F), SocketProcess).StopServer()
        F.NF.Visible = False
        F.Dispose()
    End Sub
End Module

''' <summary>A server's RemoteCalls published on a free loopback port, reached as the console does.</summary>
Public Class Published
    Implements IDisposable
    Public ReadOnly Server As Form1
    Public ReadOnly Manager As Global.Base.Base
    Private ReadOnly Calls As New RemoteCalls
    Private ReadOnly Channel As Runtime.Remoting.Channels.Tcp.TcpChannel

    ''' <summary>Port 0 takes a free one; the admin console itself always calls 8088.</summary>
    Public Sub New(ByVal F As Form1, Optional ByVal Port As Integer = 0)
        Server = F
        Calls.SvrForm = F
        If Port = 0 Then
            Dim Free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            Free.Start()
            Port = CType(Free.LocalEndpoint, Net.IPEndPoint).Port
            Free.Stop()
        End If
        Dim Props As New Hashtable From {{"port", Port}, {"bindTo", "127.0.0.1"}, {"name", "test" & Port}}
        Channel = New Runtime.Remoting.Channels.Tcp.TcpChannel(Props, Nothing, Nothing)
        Runtime.Remoting.Channels.ChannelServices.RegisterChannel(Channel, False)
        Runtime.Remoting.RemotingServices.Marshal(Calls, "CorpServer.RemoteCalls")
        Manager = CType(Activator.GetObject(GetType(Global.Base.Base), "tcp://127.0.0.1:" & Port & "/CorpServer.RemoteCalls"), Global.Base.Base)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Runtime.Remoting.RemotingServices.Disconnect(Calls)
        Runtime.Remoting.Channels.ChannelServices.UnregisterChannel(Channel)
        Close(Server)
    End Sub
End Class

''' <summary>
''' Answers every message box the program shows while it lives, as a user would, and keeps
''' their texts.
''' </summary>
Public Class Dialogs
    Implements IDisposable
    Public ReadOnly Shown As New List(Of String)
    Public ReadOnly Typed As New Queue(Of String)
    Private ReadOnly Answer As DialogResult

    ' A timer, not Application.Idle: Mono raises no Idle in a dialog's loop that runs inside
    ' DoEvents, as one shown from a control's posted event does.
    Private ReadOnly Ticker As New Timer With {.Interval = 100}

    Public Sub New(Optional ByVal Answer As DialogResult = DialogResult.OK)
        Me.Answer = Answer
        AddHandler Ticker.Tick, AddressOf AnswerOpenDialogs
        Ticker.Start()
    End Sub

    Private Sub AnswerOpenDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If F.GetType().Name = "MessageBoxForm" Then
                Shown.Add(F.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F))
                F.DialogResult = Answer
                F.Close()
            ElseIf F.GetType() Is GetType(Form) And F.Modal And Typed.Count > 0 Then
                ' An InputBox: its text box takes the next typed answer, then OK.
                F.Controls.OfType(Of TextBox).First().Text = Typed.Dequeue()
                F.Controls.OfType(Of Button).First(Function(B) B.Text = "OK").PerformClick()
            ElseIf F.GetType().Name = "DialogForm" And Typed.Count > 0 Then
                ' A save dialog: its file name box takes the next typed answer, then Save.
                F.Controls.OfType(Of ComboBox).First(Function(B) B.DropDownStyle = ComboBoxStyle.DropDown).Text = Typed.Dequeue()
                F.Controls.OfType(Of Button).First(Function(B) B.Text = "Save").PerformClick()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class

''' <summary>A stand-in agent process playing one PC on a loopback address.</summary>
Public Class AgentProcess
    Implements IDisposable
    Public ReadOnly Home As String
    Private ReadOnly P As Diagnostics.Process

    Public Sub New(ByVal IP As String, ByVal MAC As String, ByVal Name As String, Optional ByVal Files As String() = Nothing)
        Home = Path.Combine(Folder, "agent-" & IP)
        If Directory.Exists(Home) Then Directory.Delete(Home, True)
        Directory.CreateDirectory(Path.Combine(Home, "watch"))
        If Files IsNot Nothing Then
            For I As Integer = 0 To Files.Length - 1 Step 2
                File.WriteAllText(Path.Combine(Home, Files(I)), Files(I + 1))
            Next
        End If
        P = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", """" & Path.Combine(Folder, "TelbelorAgent.exe") & """ " & IP & " " & MAC & " " & Name & " 127.0.0.1 3600") With {.UseShellExecute = False})
        WaitFor(Function() PC_Query.Exchange(IP, "WHO") <> "UNABLE_TO_CONNECT")
    End Sub

    Public Function LogText() As String
        Dim F As String = Path.Combine(Home, "agent.log")
        Return If(File.Exists(F), File.ReadAllText(F), "")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not P.HasExited Then P.Kill()
        P.WaitForExit()
    End Sub
End Class
