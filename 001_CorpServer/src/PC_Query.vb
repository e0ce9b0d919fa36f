Public Class PC_Query
    Public MAC As String
    Public IP As String
    Public PForm As Form1
    Public Sub New(ByVal Action As Short, ByVal Policy As String, ByVal Data As String, ByVal Files As String, ByVal IP As String, ByVal MAC As String, ByVal PForm As Form1, ByVal AutoUpdate As Short)
    End Sub
    Public Sub StartQuery(ByVal StateInfo As Object)
    End Sub
    Public Function Query_Response() As String
        Return "UNABLE_TO_CONNECT"
    End Function
End Class
