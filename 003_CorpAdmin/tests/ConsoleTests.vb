Imports System.Windows.Forms
Imports CorpServer.Tests
Imports Console = Corp_Admin.Form1
Imports Server = CorpServer.Form1

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The admin console as Main builds it, against the real server's calls on 127.0.0.1:8088.</summary>
Public Class ConsoleTests
    ''' <summary>A shown console with the login filled in.</summary>
    Public Shared Function NewConsole(Optional ByVal Password As String = "Admin") As Console
        ' Showing the form and pumping events before the fields are filled makes the console look
        ' as it does when Main opens it.
        Dim C As New Console
        C.Show()
        Application.DoEvents()
        C.ServerIp.IPaddress = "127.0.0.1"
        C.UserName.Text = "Admin"
        ' The default "Admin" password matches the server's own Admin account;
        ' WrongPasswordShowsInLoginErr passes "wrong".
        C.Password.Text = Password
        Return C
    End Function

    ''' <summary>Two SyncData ticks: one asks the server, the next reads its reply.</summary>
    Public Shared Sub Sync(ByVal C As Console)
        ' Each tick is made only once DataSyncTime is back at 0, so the second tick reads the
        ' reply to the first one's request.
        WaitFor(Function() C.DataSyncTime = 0)
        Tick(C.SyncData)
        WaitFor(Function() C.DataSyncTime = 0)
        Tick(C.SyncData)
    End Sub

    ''' <summary>Runs Job in another working folder, as a console started from elsewhere.</summary>
    Public Shared Sub FromElsewhere(ByVal Job As Action)
        Dim Here As String = Environment.CurrentDirectory
        ' The temp folder is chosen so that nothing the console needs can be found through the
        ' working folder.
        Environment.CurrentDirectory = Path.GetTempPath()
        Try
            Job()
        Finally
            ' Runs even if Job fails, so later tests start in the original folder.
            Environment.CurrentDirectory = Here
        End Try
    End Sub

    <Fact>
    Public Sub LoginFillsTheListsAfterASyncTick()
        Using P As New Published(NewServer(), 8088)
            P.Server.ManageClientListCollection(New CorpServer.CL With {.MAC = "AA", .PCName = "pc", .AssignedName = "Reception", .IPAddress = "127.0.0.2", .Status = "0", .Group = "", .LastHeartBeat = CStr(Now)}, 0)
            P.Server.GroupList.Add("Sales")
            Dim C = NewConsole()
            Try
                ' The options file is left with no option at all, and the console runs from
                ' another folder: the login still saves the server's address beside the console.
                File.Delete(Path.Combine(Folder, "AdminOptions.xml"))
                FromElsewhere(Sub()
                                  ' Setting and then deleting one option leaves the file in place
                                  ' but empty, which is the case the test needs.
                                  C.Opt.SetOption("Keep", "1")
                                  C.Opt.DeleteOption("Keep")
                                  C.CheckLogin.PerformClick()
                                  ' A new SB_saveOptions reads the file again while the working
                                  ' folder is still the temp one, so the address must have been
                                  ' saved beside the console.
                                  Assert.Equal("127.0.0.1", New Corp_Admin.SB_saveOptions().GetOption("ServerIP"))
                              End Sub)
                Assert.False(C.LoginPanel.Visible)
                ' A successful login registers exactly one session on the server.
                Assert.Equal(1, P.Server.LoggedUsers.Count)
                Sync(C)
                ' ClientCol is keyed by MAC, and "AA" is the client added above.
                Assert.Equal("Reception", CType(C.ClientCol("AA"), Console.ClientPC).AssignedName)
                Assert.Equal("Reception", C.AllClients.Items(0).Text)
                ' Sales is the second row, after the group row the console lists first.
                Assert.Equal("Sales", C.AllGroups.Items(1).Text)
                Assert.Equal("Loopback", C.AllNetworks.Items(0).Text)
                Assert.Equal("Admin", C.AllUsers.Items(0).Text)
                Assert.Equal("Admin", C.AllLoggedUsers.Items(0).Text)
                Assert.Equal("5", C.NetProbe.Text)
                Assert.Equal("License has expired. [ACTIVATE NOW]", C.warnmsg.Text)
            Finally
                C.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsInLoginErr()
        Using P As New Published(NewServer(), 8088)
            Dim C = NewConsole("wrong")
            Try
                ' With the wrong password the panel stays up, and the button is enabled again so
                ' the user can retry.
                C.CheckLogin.PerformClick()
                Assert.True(C.LoginPanel.Visible)
                Assert.Equal("The username or password is incorrect.", C.LoginErr.Text)
                Assert.True(C.CheckLogin.Enabled)
            Finally
                C.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub EndedSessionReturnsToTheLoginPanel()
        Using P As New Published(NewServer(), 8088)
            Dim C = NewConsole()
            Try
                C.CheckLogin.PerformClick()
                Sync(C)
                ' Clearing the server's sessions ends this console's session, and the next Sync
                ' notices it.
                P.Server.LoggedUsers.Clear()
                Sync(C)
                Assert.True(C.LoginPanel.Visible)
                ' SyncData is stopped, so the console does not keep polling with a session that
                ' has ended.
                Assert.False(C.SyncData.Enabled)
                Assert.Equal("Your session has ended, please log in again.", C.LoginErr.Text)
            Finally
                C.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub HelpSearchFindsATopic()
        ' Help search needs no server, so no Published is made here.
        Dim C As New Console
        Try
            ' Run from the temp folder, the search must still find its topics without the working
            ' folder's help.
            FromElsewhere(Sub()
                              C.Show()
                              Application.DoEvents()
                              C.tb_search_help.Text = "kick"
                              Click(C.btn_search)
                          End Sub)
            Assert.Equal("Users", C.SearchView.Nodes(0).Text)
            Assert.Equal("Kick a User", C.SearchView.Nodes(0).Nodes(0).Text)
        Finally
            C.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PageControlsLieInsideTheWindow()
        Using P As New Published(NewServer(), 8088)
            Dim C = NewConsole()
            Try
                C.CheckLogin.PerformClick()
                ' Every page is shown once, so each one is laid out before its controls are
                ' measured.
                For Each Page As TabPage In C.TabControl1.TabPages
                    C.TabControl1.SelectedTab = Page
                    Application.DoEvents()
                Next
                For Each Ctl As Control In {C.newgroup, C.rmGroup, C.AllGroups, C.AllClients, C.DelNetwork, C.SaveNetOptions, C.RMSchedule}
                    ' The control's name is the failure message, so a failing run names the
                    ' control that lies outside.
                    Assert.True(Inside(C, Ctl), Ctl.Name)
                Next
            Finally
                C.Dispose()
            End Try
        End Using
    End Sub
End Class
