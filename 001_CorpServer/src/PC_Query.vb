Imports System.Configuration
Imports System.Net.Sockets

''' <summary>
''' One query from the server to the client agent of a PC. The agent listens on TCP port
''' AgentPort (appSettings; 1201 unless set). The request is "Action?AutoUpdate", the policy and
''' the live-file MD5s, one line each, then the data; the server closes its side and reads the
''' agent's reply to the end.
''' </summary>
Public Class PC_Query
    Public MAC As String
    Public IP As String
    Public PForm As Form1
    Private Action As Short
    Private Policy As String
    Private Data As String
    Private Files As String
    Private AutoUpdate As Short

    ''' <summary>The tags of a snapshot line ("TAG:value") and the CLD field each one fills.</summary>
    Public Shared ReadOnly Tags() As String = {"LGUSER", "RAMUSE", "HRDUSE", "INFECT", "IEBHOS", "TOOLBR", "RUNAPP", "RUNSRT", "INSTAL", "CPUINF", "GETURL", "OSINFO", "DATATM", "CLTVER"}
    Private Shared ReadOnly Fields() As String = {"LoggedUser", "RAM", "DRIVE", "INFECTIONS", "BHO", "TOOLBAR", "RUNNINGAPPS", "RUNONSTART", "INSTALLEDAPPS", "CPUINFO", "IEHISTORY", "OSINFO", "DATASAMPLE", "Version"}

    Public Sub New(ByVal Action As Short, ByVal Policy As String, ByVal Data As String, ByVal Files As String, ByVal IP As String, ByVal MAC As String, ByVal PForm As Form1, ByVal AutoUpdate As Short)
        Me.Action = Action
        Me.Policy = Policy
        Me.Data = Data
        Me.Files = Files
        Me.IP = IP
        Me.MAC = MAC
        Me.PForm = PForm
        Me.AutoUpdate = AutoUpdate
    End Sub

    ''' <summary>For the thread pool. Actions 0 and 1 report the agent's answer to UpdateStatus.</summary>
    Public Sub StartQuery(ByVal StateInfo As Object)
        Dim Reply As String = Query_Response()
        If Action > 1 Then Exit Sub
        If Reply = "UNABLE_TO_CONNECT" Then
            ' An old sample date asks for a full snapshot once the agent answers again.
            PForm.UpdateStatus(Parse(MAC, "DATATM:" & CStr(Date.MinValue)), 1, Action)
        Else
            PForm.UpdateStatus(Parse(MAC, Reply), 0, Action)
        End If
    End Sub

    Public Function Query_Response() As String
        Return Exchange(IP, Action & "?" & AutoUpdate & vbCrLf & Policy & vbCrLf & Files & vbCrLf & Data)
    End Function

    ''' <summary>Sends Request to the agent at IP; its reply, or "UNABLE_TO_CONNECT".</summary>
    Public Shared Function Exchange(ByVal IP As String, ByVal Request As String) As String
        Try
            Using Client As New TcpClient()
                If Not Client.ConnectAsync(IP, CInt(If(ConfigurationManager.AppSettings("AgentPort"), "1201"))).Wait(3000) Then Return "UNABLE_TO_CONNECT"
                Client.ReceiveTimeout = 30000
                Dim Stream As NetworkStream = Client.GetStream()
                Dim Bytes() As Byte = Text.Encoding.UTF8.GetBytes(Request)
                Stream.Write(Bytes, 0, Bytes.Length)
                Client.Client.Shutdown(SocketShutdown.Send)
                Return New IO.StreamReader(Stream, Text.Encoding.UTF8).ReadToEnd()
            End Using
        Catch ex As Exception
            Return "UNABLE_TO_CONNECT"
        End Try
    End Function

    ''' <summary>A CLD for Mac from snapshot lines; fields without a line stay empty.</summary>
    Public Shared Function Parse(ByVal Mac As String, ByVal Snapshot As String) As CLD
        Dim D As New CLD
        D.MAC = Mac
        For Each Line As String In Split(Snapshot, vbCrLf)
            Dim I As Integer = Array.IndexOf(Tags, Left(Line, 6))
            If I >= 0 And Mid(Line, 7, 1) = ":" Then GetType(CLD).GetField(Fields(I)).SetValue(D, Mid(Line, 8))
        Next
        Return D
    End Function

    ''' <summary>The snapshot lines of a CLD, each ending with vbCrLf.</summary>
    Public Shared Function Tagged(ByVal D As CLD) As String
        Dim R As New Text.StringBuilder
        For I As Integer = 0 To Tags.Length - 1
            R.Append(Tags(I) & ":" & GetType(CLD).GetField(Fields(I)).GetValue(D) & vbCrLf)
        Next
        Return R.ToString
    End Function
End Class
