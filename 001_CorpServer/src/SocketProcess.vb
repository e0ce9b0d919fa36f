Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Hears the client agents on TCP 1200. Each message is one connection, read to the end:
''' "HELLO?MAC?IP?PCName?Version?User" (heartbeat), "STATUS?MAC" followed by snapshot lines, or
''' "CHAT?token--,--session--,--text" (a user's chat answer). The agent gets "OK" back.
''' </summary>
Public Class SocketProcess
    ''' <summary>
    ''' The owning form, which receives every parsed agent message and error report.
    ''' </summary>
    Private PForm As Form1
    Private Listener As TcpListener

    Public Sub New(ByVal F As Form1)
        PForm = F
    End Sub

    Public Sub StartServer()
        ' A second StartServer call while a listener exists does nothing, so only one accept loop
        ' runs at a time.
        If Listener IsNot Nothing Then Exit Sub
        Listener = New TcpListener(IPAddress.Any, Communication.pcPort)
        Listener.Start()
        Dim T As New Threading.Thread(AddressOf Listen)
        T.IsBackground = True
        ' The listener is handed to the thread as its argument, so the loop keeps its own
        ' reference after StopServer clears the field; stopping it makes AcceptTcpClient throw,
        ' which ends the loop.
        T.Start(Listener)
    End Sub

    Public Sub StopServer()
        If Listener Is Nothing Then Exit Sub
        Listener.Stop()
        ' Clearing the field lets a later StartServer build a fresh listener.
        Listener = Nothing
    End Sub

    Private Sub Listen(ByVal L As Object)
        Try
            Do
                Dim Client As TcpClient = CType(L, TcpListener).AcceptTcpClient()
                ' Each connection is handled on a pool thread, so one slow agent does not hold up
                ' accepting the next.
                Threading.ThreadPool.QueueUserWorkItem(AddressOf Handle, Client)
            Loop
        Catch ex As SocketException
            ' The listener was stopped.
        End Try
    End Sub

    Private Sub Handle(ByVal C As Object)
        Using Client As TcpClient = C
            Try
                ' ReadToEnd returns only when the agent closes its sending side; the 10-second
                ' timeout bounds a stalled read, which then throws and is reported.
                Client.ReceiveTimeout = 10000
                Dim Stream As NetworkStream = Client.GetStream()
                Dim Message As String = New IO.StreamReader(Stream, Text.Encoding.UTF8).ReadToEnd()
                Dispatch(Message)
                Dim Ok() As Byte = Text.Encoding.UTF8.GetBytes("OK")
                ' "OK" goes back only after Dispatch returns without an exception; a failed
                ' message gets no reply.
                Stream.Write(Ok, 0, Ok.Length)
            Catch ex As Exception
                PForm.ErrReport.AddError("Agent message:" & ex.Message)
            End Try
        End Using
    End Sub

    Private Sub Dispatch(ByVal Message As String)
        ' Only the first CRLF line is the header; for STATUS the lines after it are the snapshot.
        Dim Head As String = Split(Message, vbCrLf)(0)
        Dim F As String() = Split(Head, "?")
        ' An unknown header matches no case, yet the agent still gets "OK".
        Select Case F(0)
            Case "HELLO"
                Dim PC As New CL
                ' A HELLO with fewer than six fields throws here, which Handle catches and
                ' reports.
                PC.MAC = F(1)
                PC.IPAddress = F(2)
                PC.PCName = F(3)
                PC.AssignedName = F(3)
                PC.Version = F(4)
                PC.User = F(5)
                PC.LastHeartBeat = Now
                PC.Group = ""
                PForm.AddClient(PC)
                PForm.UpdateClientTalk(PC.MAC)
            Case "STATUS"
                ' Mid is 1-based, so Len(Head)+3 skips the header and its two-character CRLF: for
                ' "STATUS?AA" (9 chars) the body starts at position 12.
                PForm.UpdateStatus(PC_Query.Parse(F(1), Mid(Message, Len(Head) + 3)))
                PForm.UpdateClientTalk(F(1))
            Case "CHAT"
                ' Dropping the first five characters removes "CHAT?" and passes the token, session
                ' and text on unsplit.
                PForm.AddChat(Mid(Message, 6))
        End Select
    End Sub
End Class
