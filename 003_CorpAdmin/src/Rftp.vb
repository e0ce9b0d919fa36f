''' <summary>
''' Opens a remote file manager session to the given host as soon as the window loads and ends it
''' when the window closes, reporting the control's error and connection events in message boxes.
''' </summary>
Public Class Rftp
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal P As String, ByVal M As String, ByVal I As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        PForm = P
        Mac = M
        IP = I
    End Sub

    Private PForm As String
    Private Mac As String
    Private IP As String
    Private Sub Rftp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Connect()
    End Sub

    Private Sub Connect()
        Dim XSet As RcsClient.FileManagerOptions
        ' The options are read, edited and assigned back before Connect so the connection uses
        ' host IP, port 1667, account Administrator, and the uppercased P value as both the VNC
        ' and the account password.
        XSet = fileManager_.Options
        With XSet
            .ShowAddressDialog = False
            .ShowErrors = False
            .ServerHost = IP
            .VNCPassword = Pform.ToUpper
            .ExUserName = "Administrator"
            .ExPassword = Pform.ToUpper
            .ServerPort = Int32.Parse(1667)
        End With
        fileManager_.Options = XSet
        fileManager_.Connect()
    End Sub

    ''' <summary>
    ''' Runs on FormClosed and ends the session opened in Connect.
    ''' </summary>
    Private Sub Disconnect() Handles MyBase.FormClosed
        fileManager_.Disconnect()
    End Sub

    Private Sub fileManager_OnError(ByVal sender As Object, ByVal e As AxRcsClient._IFileManagerEvents_OnErrorEvent) Handles fileManager_.OnError
        MessageBox.Show(Me, "termClient_OnError(" & e.msg & ", " & e.stackTrace & ")")
    End Sub

    Private Sub fileManager_OnConnection(ByVal sender As Object, ByVal e As AxRcsClient._IFileManagerEvents_OnConnectionEvent) Handles fileManager_.OnConnection
        MessageBox.Show(Me, "termClient_OnConnection(" + e.eventType + ")")
    End Sub

End Class
