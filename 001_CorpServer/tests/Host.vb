Imports System.Reflection
Imports System.Windows.Forms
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
        Return New Form1
    End Function

    ''' <summary>Raises a timer's Tick as the message loop does.</summary>
    Public Sub Tick(ByVal T As Timer)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(T, {EventArgs.Empty})
    End Sub

    Public Sub Close(ByVal F As Form1)
        F.NF.Visible = False
        F.Dispose()
    End Sub
End Module
