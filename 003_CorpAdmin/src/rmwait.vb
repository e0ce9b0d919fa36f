' Shows a remote desktop session to one machine. On load a thread-pool worker asks the parent
' form's Manager for desktop access; if the reply contains "42", the terminal control is set up
' and connected on the window's thread. Only one of three buttons is visible at a time: b1 while
' connecting, b1_1 once authenticated, and b1_2 after an error or a disconnect. Clicking b1_2
' queues the same attempt again. Two other buttons send Ctrl+Alt+Delete or open an Rftp file
' window to the same machine, using the parent's Token.
Imports System.Threading
Public Class rmwait
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal P As Form1, ByVal M As String, ByVal I As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        PForm = P
        Mac = M
        IP = I
    End Sub

    Private PForm As Form1
    Private Mac As String
    Private IP As String
    Private XThrd As ThreadPool
    Private Sub DoConn(ByVal Stateinfo As [Object])
        Dim s As String
        Dim rv As String
        Dim XSet As RcsClient.TerminalOptions

        ' Runs on a pool thread, off the window's thread; Token is passed twice, with Mac between.
        rv = PForm.Manager.RDesk(PForm.Token, Mac, PForm.Token)
        ' The "_" prefix puts any "42" at index 1 or later, so the > 0 test matches it anywhere in
        ' the reply, including at the start; an empty reply becomes "_" and fails.
        rv = "_" & rv
        If (rv.IndexOf("42") > 0) Then
            s = IO.Path.Combine(Application.StartupPath, "TermClient.exe") & " ""{32183978-F560-4544-BB0C-0EC89244BBA2}"" ""-host=" + IP + ":1666"" -u=" + UCase(PForm.Token)

            ' The control is set up and connected on the window's thread, which owns it, unless the
            ' window has been closed meanwhile.
            If IsHandleCreated Then
                Me.Invoke(New MethodInvoker(Sub()
                                                XSet = TermClient.Options
                                                XSet.ShowAddressDialog = False
                                                XSet.ShowErrors = False
                                                XSet.ServerHost = IP
                                                XSet.ExUserName = "Administrator"
                                                XSet.ExPassword = PForm.Token.ToUpper
                                                XSet.VNCPassword = PForm.Token.ToUpper
                                                ' The terminal uses port 1666; Rftp connects to the
                                                ' same host on 1667.
                                                XSet.ServerPort = Int32.Parse(1666)
                                                TermClient.Options = XSet
                                                TermClient.Connect()
                                            End Sub))
            End If
        Else

            ' The buttons are left as they were on load, so b1 stays visible; clicking it switches
            ' to b1_2, which retries.
            MsgBox("We are sorry, but the target machine is unable to connect..." & vbCrLf & "Please try again later", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information, "Remote Desktop")

        End If
    End Sub
    ''' <summary>
    ''' Values other than 0, 1 or 2 change nothing.
    ''' </summary>
    Private Sub ShowButton(ByVal I As Short)
        Select Case I
            Case 0
                b1.Visible = True
                b1_1.Visible = False
                b1_2.Visible = False

            Case 1
                b1.Visible = False
                b1_1.Visible = True
                b1_2.Visible = False
            Case 2
                b1.Visible = False
                b1_1.Visible = False
                b1_2.Visible = True
        End Select

    End Sub
    Private Sub rmwait_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowButton(0)
        ' DoConn ignores the state argument, so none is passed.
        System.Threading.ThreadPool.QueueUserWorkItem(AddressOf DoConn)
        Me.Text = "Secure Remote Desktop: " & IP
    End Sub

    Private Sub TermClient_OnError(ByVal sender As Object, ByVal e As AxRcsClient._ITerminalEvents_OnErrorEvent) Handles TermClient.OnError
        ShowButton(2)
    End Sub

    Private Sub TermClient_OnAuthCompleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles TermClient.OnAuthCompleted
        Dim X, Y As Integer
        Dim Snew As System.Drawing.Size

        ShowButton(1)

        Me.Text = "Secure Remote Desktop: " & IP

        ' The window may grow no larger than the remote desktop plus 8 pixels in width and 92 in
        ' height; for example, a 1024 by 768 desktop gives a maximum of 1032 by 860.
        TermClient.GetDesktopSize(X, Y)
        Snew.Height = Y + 92
        Snew.Width = X + 8
        Me.MaximumSize = Snew
    End Sub

    Private Sub TermClient_OnConnection(ByVal sender As Object, ByVal e As AxRcsClient._ITerminalEvents_OnConnectionEvent) Handles TermClient.OnConnection

    End Sub

    Private Sub RMToolbar_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles b1.Click, b2.Click, b3.Click, b1_1.Click, b1_2.Click
        Dim Ftp As Rftp
        ' The branch is chosen by the clicked control's Name through late binding, so a renamed
        ' button matches no case.
        Select Case (sender.name)
            Case "b1"
                Me.TermClient.Disconnect()
                ShowButton(2)
            Case "b1_1"
                Me.TermClient.Disconnect()
                ShowButton(2)
            Case "b1_2"
                ShowButton(0)
                System.Threading.ThreadPool.QueueUserWorkItem(AddressOf DoConn)

            Case "b2"
                Me.TermClient.SendKeys(RcsClient.KeyMask.VK_CONTROL, RcsClient.KeyMask.VK_MENU, RcsClient.KeyMask.VK_DELETE)

            Case "b3"
                ' The parent's Manager is asked for file access to this machine before an Rftp
                ' window opens for the same IP, with the Token as its password source.
                PForm.Manager.RFTP(PForm.Token, Mac, PForm.Token)
                Ftp = New Rftp(PForm.Token, Mac, IP)
                Ftp.Show()
        End Select

    End Sub

End Class
