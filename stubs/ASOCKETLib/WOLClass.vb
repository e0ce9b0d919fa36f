' Stand-in for the third-party COM socket library ASOCKETLib, which cannot be had here.
' Only WOLClass, the one type the server uses, with the members it calls. It sends the real
' wake-on-LAN magic packet by UDP to the address and port of the settings WOLAddress and
' WOLPort (appSettings of the calling program's .config); both default to this machine.
Imports System.Configuration
Imports System.Net.Sockets

Namespace ASOCKETLib
    Public Class WOLClass
        Public Sub New()
        End Sub

        ''' <summary>Mac is six hex bytes split by dashes, as "00-11-22-33-44-55".</summary>
        Public Sub WakeUp(ByVal Mac As String)
            Dim MacBytes() As Byte = Array.ConvertAll(Split(Mac, "-"), Function(B) Convert.ToByte(B, 16))
            Dim Packet(6 + 16 * 6 - 1) As Byte
            For I As Integer = 0 To 5
                Packet(I) = &HFF
            Next
            For I As Integer = 0 To 15
                Buffer.BlockCopy(MacBytes, 0, Packet, 6 + I * 6, 6)
            Next
            Dim Address As String = If(ConfigurationManager.AppSettings("WOLAddress"), "127.0.0.1")
            Dim Port As Integer = CInt(If(ConfigurationManager.AppSettings("WOLPort"), "9"))
            Using Sender As New UdpClient()
                Sender.Send(Packet, Packet.Length, Address, Port)
            End Using
        End Sub
    End Class
End Namespace
