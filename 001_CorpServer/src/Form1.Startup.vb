Imports System.Threading
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds a "time | text" row to DataPool. Callers on pool and remoting threads are handed to
    ''' the UI thread through Deleg.
    ''' </summary>
    Public Sub DispData(ByVal Value As String)
        If InvokeRequired Then
            BeginInvoke(Deleg, Value)
            Exit Sub
        End If
        If DataPool.Items.Count > 500 Then DataPool.Items(DataPool.Items.Count - 1).Remove()
        DataPool.Items.Insert(0, CStr(Now)).SubItems.Add(Value)
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadOptions()
        NewSyncStamps()
        LoadLicence()
        RM = New RemotingIni(Me)
        StartServer_Click()
        MNU.MenuItems.Add("About", AddressOf AboutServer_Click)
        MNU.MenuItems.Add("Stop Server", AddressOf StopServer_Click)
        NF.ContextMenu = MNU
        ab1.Text = "Monday to Friday " + vbCrLf + "9 AM to 5PM EST"
        ab2.Text = "Sample Software Co." + vbCrLf + "100 Sample Street." + vbCrLf + "Springfield, Oh 00000 "
        ab3.Text = "Sample Software Co." + vbCrLf + "Validated Privacy Statement " + vbCrLf + "For www.samplesoftware.example" + vbCrLf + "License Agreement Version 9.0"
    End Sub

    ''' <summary>A first change stamp for every list, so that a console's first sync pulls them all.</summary>
    Public Sub NewSyncStamps()
        Sync.Clients = Crypto.genKey(5)
        Sync.Groups = Crypto.genKey(5)
        Sync.Networks = Crypto.genKey(5)
        Sync.Users = Crypto.genKey(5)
        Sync.Options = Crypto.genKey(5)
        Sync.LoggedUsers = Crypto.genKey(5)
        Sync.MSI = Crypto.genKey(5)
        Sync.CHAT = Crypto.genKey(5)
        Sync.Schedule = Crypto.genKey(5)
        Sync.LiveFiles = Crypto.genKey(5)
    End Sub

    ''' <summary>Copies the probe and update options into AllOptions.</summary>
    Public Sub LoadOptions()
        AllOptions.NetProbe = CInt(Opt.GetOption("NetProbe"))
        AllOptions.SnapProbe = CInt(Opt.GetOption("SnapProbe"))
        AllOptions.AutoUpdate = CShort(Opt.GetOption("AutoUpdate"))
    End Sub

    ''' <summary>
    ''' Reads the licence the configuration wizard stored: the encrypted user in the registry
    ''' value Lic and the key in the option Lic1. Without a valid one PK stays empty and
    ''' ManageLic grants no seat.
    ''' </summary>
    Private Sub LoadLicence()
        Try
            Dim User As String = Crypto.DecryptText(Registry.LocalMachine.OpenSubKey("Software\TELBELOR").GetValue("Lic"))
            Dim T() As String = New Genn().GetKey(User, Opt.GetOption("Lic1"))
            Dim US As New Globalization.CultureInfo("en-US")
            Dim Lic As New KObj
            Lic.DE = Date.Parse(T(0), US)
            Lic.C = CInt(T(1))
            Lic.DS = Date.Parse(T(2), US)
            Lic.User = T(3)
            PK = Lic
        Catch ex As Exception
            ErrReport.AddError("No valid licence found")
        End Try
    End Sub

    Private Sub ErrTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ErrTimer.Tick
        ErrReport.ClearErrCol()
    End Sub

    Private Sub Logs_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Logs.Tick
        Dim Col As Collection = LogCol
        LogCol = New Collection
        For Each Ev As String In Col
            If UserEvents.Items.Count > 500 Then UserEvents.Items(UserEvents.Items.Count - 1).Remove()
            UserEvents.Items.Insert(0, CStr(Now)).SubItems.Add(Ev)
        Next
    End Sub

    ''' <summary>
    ''' Runs each schedule whose NextEvent has come, once, and moves its NextEvent past now.
    ''' </summary>
    Private Sub Scheduler_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Scheduler.Tick
        Try
            For Each S As Schedule In ScheduleList
                If Now >= S.NextEvent And S.LastEvent < S.NextEvent Then
                    Dim P As New ProcessSchedule(S, Me)
                    ThreadPool.QueueUserWorkItem(AddressOf P.StartSchedule)
                    S.LastEvent = Now
                    S.NextEvent = ManNetwork.GetNextDate(S.S_Day, S.S_Hour)
                    ' GetNextDate gives this very hour while it lasts.
                    While S.NextEvent <= Now
                        S.NextEvent = S.NextEvent.AddDays(IIf(S.S_Day = "0", 1, 7))
                    End While
                    Sync.Schedule = Crypto.genKey(5)
                End If
            Next
        Catch ex As Exception
            ErrReport.AddError("Scheduler:" & ex.Message)
        End Try
    End Sub

    Private Sub MBG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MBG.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        AboutServer_Click(sender, e)
    End Sub
End Class
