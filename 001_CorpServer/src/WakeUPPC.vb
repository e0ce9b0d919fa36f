Imports Base.Routines
Imports ASOCKETLib
Imports Microsoft.VisualBasic
Imports System.io
Imports Microsoft.win32
Imports System.Runtime.Serialization.formatters.binary
Public Class WakeUPPC
    Dim MAC_Address As String
    ''' <summary>
    ''' StateInfo is unused; the signature fits an Object-argument callback delegate.
    ''' </summary>
    Public Sub Wake_Up(ByVal StateInfo As Object)
        Dim WOL As New WOLClass
        ' Colons become dashes before WOLClass receives the address, and the result is stored back
        ' into the field.
        MAC_Address = Replace(MAC_Address, ":", "-")
        WOL.WakeUp(MAC_Address)
    End Sub
    Sub New(ByVal M As String)
        MAC_Address = M
    End Sub

End Class
