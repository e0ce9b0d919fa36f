Imports System.Management

''' <summary>
''' Installs the TELBELOR client on the PC at an address: through WMI it starts, on that PC, the
''' installation from the address the configuration wizard gives for installing clients. WMI is
''' Windows' own; elsewhere the attempt fails and says so.
''' </summary>
Public Class rdeploy
    Inherits System.Windows.Forms.Form
    Public Const InstallAddress As String = "http://www.vendor.example/install/"
    Private IP As String
    Friend WithEvents Info As New Label
    Friend WithEvents Install As New Button
    Friend WithEvents Result As New Label

    Public Sub New(ByVal IP As String)
        Me.IP = IP
        Text = "Install Security Console(Client)"
        ClientSize = New Size(420, 150)
        Info.SetBounds(12, 12, 396, 48)
        Info.Text = "Install the TELBELOR Corporate Client on " & IP & " from " & InstallAddress
        Install.SetBounds(12, 68, 120, 26)
        Install.Text = "Install"
        Result.SetBounds(12, 104, 396, 40)
        Controls.AddRange({Info, Install, Result})
    End Sub

    Private Sub Install_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Install.Click
        Try
            Dim Scope As New ManagementScope("\\" & IP & "\root\cimv2")
            Scope.Connect()
            Dim Process As New ManagementClass(Scope, New ManagementPath("Win32_Process"), Nothing)
            Dim Reply As Object = Process.InvokeMethod("Create", New Object() {"cmd /c start " & InstallAddress})
            Result.Text = IIf(CInt(Reply) = 0, "The installation has started on " & IP & ".", "The PC refused to start the installation (" & Reply & ").")
        Catch ex As Exception
            Result.Text = "Unable to start the installation: " & ex.Message
        End Try
    End Sub
End Class
