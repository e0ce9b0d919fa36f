Public Class CallPC
    Public Sub New(ByVal IP As String, ByVal Net As Network)
    End Sub
    Public Sub GetMAC(ByVal StateInfo As Object)
    End Sub
End Class
