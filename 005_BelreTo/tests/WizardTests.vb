Imports System.Windows.Forms
Imports CorpServer.Tests
Imports Wizard = BelreTo.Form1

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The configuration wizard as Main builds it, beside a built server.</summary>
Public Class WizardTests
    ''' <summary>
    ''' Writes NetworkList.xml before the wizard is built, so whatever the wizard reads from it on
    ''' construction or load is already in place; Show followed by Application.DoEvents runs pending
    ''' window messages, so the form comes back already displayed.
    ''' </summary>
    Private Shared Function NewWizard() As Wizard
        WriteList("NetworkList.xml", LoopbackNetworks)
        Dim W As New Wizard
        W.Show()
        Application.DoEvents()
        Return W
    End Function

    ''' <summary>What Step 1 says of the service after its timer's check.</summary>
    Private Shared Function Shown(ByVal W As Wizard) As String
        ' Ticking the SvrStatus timer first makes each call report a fresh check, which is what
        ' lets WaitFor poll this function until the label changes.
        Tick(W.SvrStatus)
        Return W.Svr.Text
    End Function

    <Fact>
    Public Sub ServiceStartsAndStopsThroughTheStandIn()
        Dim W = NewWizard()
        Const Running As String = "TELBELOR Corporate Server is Installed and running"
        Const Stopped As String = "TELBELOR Corporate Server is Installed but is not running"
        Try
            ' And, unlike AndAlso, evaluates both Inside checks, so both buttons are tested before
            ' anything is clicked.
            Assert.True(Inside(W, W.btn_next1) And Inside(W, W.btn_stop))
            ' The Finally clicks stop again so a failure after the start does not leave the
            ' service running into later tests, which the assembly attribute above runs one at a
            ' time.
            Assert.Equal(Stopped, Shown(W))
            Click(W.btn_start)
            WaitFor(Function() Shown(W) = Running)
            ' The service hears its stop signal once it has started, when it listens for consoles.
            WaitFor(Function() Listening(8088))
            Click(W.btn_stop)
            WaitFor(Function() Shown(W) = Stopped)
        Finally
            Click(W.btn_stop)
            W.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub UnlicensedServerAsksForAKeyAndRefusesAnEmptyOrWrongOne()
        Dim W = NewWizard()
        Using D As New Dialogs
            Try
                Tick(W.SvrStatus)
                Click(W.btn_next1)
                Assert.True(W.TabControl1.TabPages.Contains(W.tp_reg))
                W.ATUsername.Text = "someone"
                ' The keys are empty, 21 characters and 10 characters long; each click of Button14
                ' is expected to give the same refusal, hence Enumerable.Repeat with a count of
                ' three.
                For Each Key In {"", "ABCDEFGHIJKLMNOPQRSTU", "Z9Y8X7W6V5"}
                    W.ATProdKey.Text = Key
                    Click(W.Button14)
                Next
                Assert.Equal(Enumerable.Repeat("We are sorry, but the username and key are incorrect.", 3), D.Shown)
                Assert.True(W.TabControl1.TabPages.Contains(W.tp_reg))
            Finally
                W.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ProductKeyLinkHandsItsAddressToTheDesktopOpener()
        ' The script writes its first argument to the file "opened"; chmod +x is needed because
        ' File.WriteAllText sets no execute bit, and putting Bin first on PATH makes this script
        ' found before any system xdg-open.
        Dim Bin As String = Path.Combine(Folder, "opener")
        Directory.CreateDirectory(Bin)
        File.WriteAllText(Path.Combine(Bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & Path.Combine(Bin, "opened") & """" & vbLf)
        Diagnostics.Process.Start("chmod", "+x """ & Path.Combine(Bin, "xdg-open") & """").WaitForExit()
        Dim OldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Bin & ":" & OldPath)
        Dim W = NewWizard()
        Try
            Click(W.FProdKey)
            ' The opener runs as a separate process, so its file appears later and must be polled
            ' for; Trim drops the newline that echo adds.
            WaitFor(Function() File.Exists(Path.Combine(Bin, "opened")))
            Assert.Equal("http://www.vendor.example/support/login.asp?destination_pg=index.asp&dir=lic", File.ReadAllText(Path.Combine(Bin, "opened")).Trim())
        Finally
            ' PATH is restored before Bin is deleted so later process launches in this run do not
            ' search a removed folder.
            Environment.SetEnvironmentVariable("PATH", OldPath)
            W.Dispose()
            Directory.Delete(Bin, True)
        End Try
    End Sub

    <Fact>
    Public Sub NetworkDialogChecksItsEntries()
        Dim W = NewWizard()
        Using D As New Dialogs
            Try
                For Each Entry In {"/127.0.0.2/4", "Lab/127.0.0.9/5", "Lab/127.0.0.2/4", "lab/127.0.0.5/6", "Other/127.0.0.2/4"}
                    Dim F() As String = Split(Entry, "/")
                    Dim N As New BelreTo.network(W)
                    N.Show()
                    N.NetName.Text = F(0)
                    N.NetIP1.IPaddress = F(1)
                    N.NetIP2.RangeDValue = CInt(F(2))
                    Click(N.AddNet)
                    N.Dispose()
                Next
                Assert.Equal({"Please enter a Name for this network", "Your starting range cannot be greater than your ending range.", "The Network name you have chosen already exists", "The Network range you have chosen already exists"}, D.Shown)
                Assert.Equal(1, W.AllNetworks.Items.Count)
                Assert.Equal("127.0.0.4", W.AllNetworks.Items(0).SubItems(2).Text)
            Finally
                W.Dispose()
            End Try
        End Using
    End Sub

    Private Shared Sub AddUser(ByVal W As Wizard, ByVal Entry As String)
        Dim F() As String = Split(Entry, "/")
        Dim U As New BelreTo.users(W)
        U.Show()
        U.Username.Text = F(0)
        U.Pass1.Text = F(1)
        U.Pass2.Text = F(2)
        U.FirstName.Text = F(3)
        U.LastName.Text = F(4)
        Click(U.AddNet)
        U.Dispose()
    End Sub

    <Fact>
    Public Sub UsersDialogChecksItsEntries()
        Dim W = NewWizard()
        Using D As New Dialogs
            Try
                ' Only the fifth entry is expected to pass: the others have a two-letter username,
                ' ADMIN, differing passwords or a one-letter first name, or repeat jdoe.
                For Each Entry In {"ab/pass1/pass1/John/Doe", "ADMIN/pass1/pass1/John/Doe", "jdoe/pass1/pass2/John/Doe", "jdoe/pass1/pass1/J/Doe", "jdoe/pass1/pass1/John/Doe", "jdoe/pass1/pass1/John/Doe"}
                    AddUser(W, Entry)
                Next
                Assert.Equal(5, D.Shown.Count)
                Assert.Equal(1, W.UsersCol.Count)
                Assert.Equal("jdoe", W.Users.Items(0).Text)
            Finally
                W.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub FinishWritesListsTheServerLoadsAndLogsInWith()
        Dim W = NewWizard()
        Using D As New Dialogs
            ' The row goes straight into the list view as name, start and end; NewAdminPass is set
            ' before Button2 so the finish step has it.
            Dim Row = W.AllNetworks.Items.Add("Lab")
            Row.SubItems.Add("127.0.0.5")
            Row.SubItems.Add("127.0.0.6")
            AddUser(W, "jdoe/pass1/pass1/John/Doe")
            W.NewAdminPass = "secret1"
            Click(W.Button2)
            Assert.Equal({"Would you like to start the TELBELOR Corporate Server?"}, D.Shown)
        End Using
        ' A fresh server form reads what finishing wrote; successful logins are expected to return
        ' 16 characters, and Admin/Admin to fail once the new admin password is set.
        Using P As New Published(New CorpServer.Form1)
            Assert.Equal("127.0.0.5", P.Server.NetworkList(1).StartIp)
            Assert.Equal("127.0.0.0", P.Server.NetworkList(1).NetworkIp)
            Assert.Equal(16, P.Manager.Login("Admin", "secret1", "127.0.0.1").Length)
            Assert.Equal(16, P.Manager.Login("jdoe", "pass1", "127.0.0.1").Length)
            Assert.Equal("-BADLOGIN-", P.Manager.Login("Admin", "Admin", "127.0.0.1"))
        End Using
    End Sub
End Class
