Imports System.Windows.Forms
Imports CorpServer.Tests

''' <summary>"Take Control" and "File Transfer" from the client menu, against a stand-in agent.</summary>
Public Class RemoteControlTests
    Private Const MAC As String = "00-11-22-33-44-02"

    ''' <summary>Waits up to ten seconds for Condition while the window handles its events.</summary>
    Private Shared Sub Pump(ByVal Condition As Func(Of Boolean))
        ' The condition reads state that changes only when the window's events are handled, so
        ' events are pumped on every poll.
        WaitFor(Function()
                    Application.DoEvents()
                    Return Condition()
                End Function)
    End Sub

    <Fact>
    Public Sub TakeControlAndFileTransferReachTheAgent()
        Dim Server = NewServer()
        StartListener(Server)
        Using P As New Published(Server, 8088), D As New Dialogs, A As New AgentProcess("127.0.0.2", MAC, "PC-TWO")
            Server.ForceProbe("Loopback")
            ' The probe has found the agent once the server lists one client.
            WaitFor(Function() Server.ClientList.Count = 1)
            Dim C = ConsoleActionTests.LogIn()
            Try
                ' The row is selected directly, since the client list is already on the shown
                ' page.
                C.AllClients.Items(0).Selected = True
                Choose(C, "GetControl")
                Dim Remote = Opened(Of Corp_Admin.rmwait)()
                Pump(Function() Remote.b1_1.Visible)
                Dim Desktop = Screen.PrimaryScreen.Bounds.Size
                ' The remote window's largest size is the desktop plus 8 in width and 92 in
                ' height; on a 1920×1080 screen that is 1928×1172.
                Assert.Equal(New Drawing.Size(Desktop.Width + 8, Desktop.Height + 92), Remote.MaximumSize)
                Click(Remote.b2)
                ' b2 sends Ctrl+Alt+Delete, and the agent logs it in this form.
                Pump(Function() A.LogText().Contains("KEY VK_CONTROL+VK_MENU+VK_DELETE"))

                ' Another session's request gives the agent another password: this one is refused.
                Dim Other As String = P.Manager.Login("Admin", "Admin", "127.0.0.1")
                ' The second request gives the agent a password for the other session, so this
                ' window's reconnect is refused and b1_2 appears.
                P.Manager.RDesk(Other, MAC, Other)
                Remote.TermClient.Connect()
                Pump(Function() Remote.b1_2.Visible)
                Click(Remote.b1_2)
                Pump(Function() Remote.b1_1.Visible)
                Click(Remote.b1_1)
                ' Clicking b1_1 tries again with the same refused password, so b1_2 is shown
                ' again.
                Assert.True(Remote.b1_2.Visible)

                Choose(C, "StartFTP")
                Pump(Function() A.LogText().Contains("CONNECTED 1667"))
                ' The file transfer counts as working once the agent logs its connection and the
                ' window shows its connected message.
                Pump(Function() D.Shown.Contains("termClient_OnConnection(connected)"))
            Finally
                C.Dispose()
            End Try
        End Using
    End Sub
End Class
