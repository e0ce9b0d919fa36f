''' <summary>
''' Asks the agent at one address who it is ("WHO"; the agent answers "MAC?PCName") and hands a
''' found PC to the network's pcResponse.
''' </summary>
Public Class CallPC
    Private IP As String
    Private Net As Network

    Public Sub New(ByVal IP As String, ByVal Net As Network)
        Me.IP = IP
        Me.Net = Net
    End Sub

    Public Sub GetMAC(ByVal StateInfo As Object)
        Dim Reply As String() = Split(PC_Query.Exchange(IP, "WHO"), "?")
        If UBound(Reply) >= 1 Then Net.pcResponse({IP, Reply(0), Reply(1), Reply(1)})
    End Sub
End Class
