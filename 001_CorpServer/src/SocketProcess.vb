Public Class SocketProcess
    Private PForm As Form1
    Public Sub New(ByVal F As Form1)
        PForm = F
    End Sub
    Public Sub StartServer()
    End Sub
    Public Sub StopServer()
    End Sub
End Class
