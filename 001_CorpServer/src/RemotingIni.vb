Imports System.Reflection, System.Runtime.Remoting, System.Runtime.Remoting.Channels, System.Runtime.Remoting.Channels.Tcp

''' <summary>
''' Holds the remoted object so that calls reaching the server can update the form through
''' PluginToLoad.SvrForm.
''' </summary>
Public Class RemotingIni
    Public Svr As CorpServer.Form1
    Private Tmp As New RemoteCalls
    Public PluginToLoad As RemoteCalls
    Private PAssembly As Reflection.Assembly


    Sub New(ByRef Server As CorpServer.Form1)
        MyBase.New()
        ' The assembly is found through a throwaway instance's type, so the object created by name
        ' below comes from that same assembly.
        PAssembly = System.Reflection.Assembly.GetAssembly(Tmp.GetType)

        Svr = Server
        PluginToLoad = PAssembly.CreateInstance("CorpServer.RemoteCalls", True)
        PluginToLoad.SvrForm = Server 'Give Assigned Client Access to form
        PluginToLoad.InitializeLifetimeService()
        ' Every client then shares the one marshaled instance at URI "CorpServer.RemoteCalls" over
        ' TCP port 8088.
        Dim myServerChannel As New TcpServerChannel(8088)
        ChannelServices.RegisterChannel(myServerChannel)

        RemotingServices.Marshal(PluginToLoad, "CorpServer.RemoteCalls")
    End Sub

    Public Sub DispData(ByVal Value As String)
        Svr.DispData(Value)
    End Sub
End Class
