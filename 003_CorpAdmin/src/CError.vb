''' <summary>
''' Logs the errors of the console's work on the UI thread. Where names the place, or holds the
''' server's raw reply: a "-LOGOUT-" reply or a server that can no longer be reached ends the
''' session and shows why on the login panel.
''' </summary>
Public Class CError
    Private PForm As Form1

    Public Sub New(ByVal F As Form1)
        PForm = F
    End Sub

    Public Sub HandleError(ByVal Message As String, ByVal Where As String)
        Try
            If PForm.InvokeRequired Then
                PForm.BeginInvoke(New Action(Of String, String)(AddressOf HandleError), Message, Where)
                Exit Sub
            End If
            Console.Error.WriteLine(Now & " " & Where & ": " & Message)
            Dim Lost As Boolean = Message Like "*onnection*"
            If (Where = "-LOGOUT-" Or Message = "-LOGOUT-" Or Lost) And PForm.SyncData.Enabled Then
                PForm.LogOut_Now()
                PForm.LoginErr.Text = IIf(Lost, "The server can no longer be reached.", "Your session has ended, please log in again.")
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class

Namespace NET_Client_test
    ''' <summary>
    ''' Registers the remote-control component's run-time licence. The stand-in control of this
    ''' build has no licence to register.
    ''' </summary>
    Public Class LicHelper
        Public Shared Sub InitTotalRCClientLicence()
        End Sub
    End Class
End Namespace
