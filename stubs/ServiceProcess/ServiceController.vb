' Stand-in for Windows' service control manager, which Mono does not implement: the members of
' System.ServiceProcess.ServiceController that the configuration wizard and the server's Stop
' Server call (the server compiles this file in). It knows the services named in Services.xml
' beside it (display name, and the service program's path, relative to that folder). A service
' runs under Debian's mono-service with the lock file <program>.lock beside the program: it is
' Running while that file names a live process and Stopped otherwise. Start runs mono-service;
' Stop sends SIGTERM, on which mono-service runs the service's OnStop.
Imports System.Diagnostics
Imports System.IO
Imports System.Xml

Namespace Global.System.ServiceProcess
    Public Enum ServiceControllerStatus
        Stopped = 1
        StartPending = 2
        StopPending = 3
        Running = 4
    End Enum

    Public Class ServiceController
        Private Shared ReadOnly Folder As String = Path.GetDirectoryName(GetType(ServiceController).Assembly.Location)
        Private ReadOnly Program As String
        Private ReadOnly Name As String

        ''' <summary>Name is the service's display name.</summary>
        Public Sub New(ByVal Name As String)
            Me.Name = Name
            For Each S As XmlNode In Settings()
                If S("DisplayName").InnerText = Name Then Program = Path.Combine(Folder, S("Path").InnerText)
            Next
            If Program Is Nothing Then Throw New InvalidOperationException("Service " & Name & " was not found on this computer.")
        End Sub

        Private Sub New(ByVal Service As XmlNode)
            Name = Service("DisplayName").InnerText
            Program = Path.Combine(Folder, Service("Path").InnerText)
        End Sub

        Private Shared Function Settings() As XmlNodeList
            Dim Doc As New XmlDocument
            If File.Exists(Path.Combine(Folder, "Services.xml")) Then Doc.Load(Path.Combine(Folder, "Services.xml")) Else Doc.LoadXml("<Services/>")
            Return Doc.SelectNodes("/Services/Service")
        End Function

        Public Shared Function GetServices() As ServiceController()
            Dim List As New Collections.Generic.List(Of ServiceController)
            For Each S As XmlNode In Settings()
                List.Add(New ServiceController(S))
            Next
            Return List.ToArray()
        End Function

        Public ReadOnly Property DisplayName() As String
            Get
                Return Name
            End Get
        End Property

        Private ReadOnly Property LockFile() As String
            Get
                Return Program & ".lock"
            End Get
        End Property

        ''' <summary>The process the lock file names, or Nothing.</summary>
        Private Function Host() As Process
            Try
                Return Process.GetProcessById(CInt(File.ReadAllText(LockFile).Trim()))
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Public ReadOnly Property Status() As ServiceControllerStatus
            Get
                Return IIf(Host() Is Nothing, ServiceControllerStatus.Stopped, ServiceControllerStatus.Running)
            End Get
        End Property

        Public Sub Start()
            ' mono-service will not start beside a lock file, even one a dead process left.
            If Host() Is Nothing Then File.Delete(LockFile)
            ' mono-service splits its arguments at spaces, so they are given relative to the folder.
            Dim Info As New ProcessStartInfo("mono-service", "-l:" & Path.GetFileName(LockFile) & " -d:. " & Path.GetFileName(Program))
            Info.WorkingDirectory = Path.GetDirectoryName(Program)
            Info.UseShellExecute = False
            Process.Start(Info).WaitForExit()
        End Sub

        Public Sub [Stop]()
            Dim P As Process = Host()
            If P IsNot Nothing Then Process.Start("kill", "-TERM " & P.Id).WaitForExit()
        End Sub
    End Class
End Namespace
