Imports System.ServiceProcess
Imports System.Threading
Imports System.Threading.Thread
Imports System.io
Imports System.Timers
Imports System.Management

Public Class CorpService
    Inherits System.ServiceProcess.ServiceBase
    Dim PF As Form1
    Friend WithEvents TMManager As System.Windows.Forms.Timer
    Dim myTimer As System.Timers.Timer
#Region " Component Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows.Forms Component Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
    End Sub

    'UserService overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' The main entry point for the process
    <MTAThread()> _
    Shared Sub Main()
        ' More than one user Service may run within the same process. To add
        ' another service to this process, change the following line to
        ' create a second service object.
        Dim ServicesToRun() As System.ServiceProcess.ServiceBase

        ' NOTE: The Service Control Manager (SCM) is responsible for starting the service.
        ' It passes the SCM a new service to be started. After the SCM calls Main(), it
        ' then calls the OnStart() method.
        ServicesToRun = New System.ServiceProcess.ServiceBase() {New CorpService}

        System.ServiceProcess.ServiceBase.Run(ServicesToRun)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Me.TMManager = New System.Windows.Forms.Timer(Me.components)
        '
        'TMManager
        '
        Me.TMManager.Enabled = True
        Me.TMManager.Interval = 2000
        '
        'CorpService
        '
        Me.ServiceName = "TELBELOR Corp Service"

    End Sub
#End Region

    Protected Overrides Sub OnStart(ByVal args() As String)
        myTimer = New System.Timers.Timer

        ' Hook up the Elapsed event for the timer. 
        AddHandler myTimer.Elapsed, AddressOf myTimer_Elapsed

        myTimer.Interval = 1000

        ' Start the timer. 
        myTimer.Enabled = True
    End Sub

    ' Specify what you want to happen when the Elapsed event is  
    ' raised.
    Private Sub myTimer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        myTimer.Enabled = False
        PF = New Form1
        PF.Show()
        ' The message loop ends when the form closes at stop.
        Application.Run(PF)
    End Sub

    ' OnStop: Put your termination code here
    Protected Overrides Sub OnStop()
        ' A stop before the form exists cancels its start.
        myTimer.Enabled = False
        If PF Is Nothing Then Exit Sub
        PF.ForceClose = 1
        PF.Invoke(New MethodInvoker(AddressOf PF.Close))
    End Sub

    Protected Overrides Sub OnShutdown()
        myTimer.Enabled = False
        If PF Is Nothing Then Exit Sub
        PF.ForceClose = 1
        PF.Invoke(New MethodInvoker(AddressOf PF.Close))
    End Sub
End Class
