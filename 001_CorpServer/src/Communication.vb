''' <summary>
''' Wraps one SocketProcess built from the form given to the constructor, and lets callers start and
''' stop its server through two methods.
''' </summary>
Public Class Communication
    Dim PForm As Form1
    Dim MyListener As SocketProcess
    Friend Const pcPort As Integer = 1200
    Public Shared T As Short
    Private Shared CatchD As SocketProcess

    Public Sub Start_Listener()
        MyListener.StartServer()
    End Sub

    Public Sub Stop_Listener()
        MyListener.StopServer()
    End Sub

    Sub New(ByRef PF As Form1)
        PForm = PF
        MyListener = New SocketProcess(PForm)
    End Sub
End Class
