' Declares the server's main window as a partial form class. The constructor runs the designer
' setup, then builds the error reporter, network manager, saved options and socket listener,
' passing the form itself to most of them, and finally shows a tray icon. The fields after the
' designer region are public lists, collections and helper objects held on the form. Because
' helpers receive Me, they can reach this shared state through that reference. Timers and list
' views are declared WithEvents, so methods of this partial class can handle their events.
Option Strict Off
Imports Base
Imports System
Imports System.data
Imports System.io
Imports Microsoft.VisualBasic
Imports System.Net.Sockets
Imports System.text
Imports System.xml
Imports System.security
Imports System.Security.Cryptography
Imports System.Threading


Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    Public Sub New()
        ' The base Form must be constructed before InitializeComponent creates and adds controls
        ' to it.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        ErrReport = New _Error(Me)

        ' ErrReport is assigned just before this, so it is already set when the network manager
        ' and the socket listener are constructed with a reference to this form.
        ManNetwork = New Network(Me)

        Opt = New SB_saveOptions
        ' The listener is built last, after Opt exists, so it is created with the options object
        ' already assigned on the form.
        CommListener = New SocketProcess(Me)

        ' NF is created by its field initializer, which runs before this constructor body, so it
        ' can be configured here. It reuses the form's icon and becomes visible, which puts the
        ' server in the notification area.
        NF.Icon = Me.Icon
        NF.Text = "TELBELOR Corporate Server"
        NF.Visible = True

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call and not during finalization, so
        ' managed components are released only in that case. components stays Nothing when the
        ' designer added no components, hence the check.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call always runs, so the form's own resources are released whichever branch was
        ' taken above.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls declared Friend WithEvents can bind their event handlers through Handles clauses in
    ''' this class.
    ''' </summary>
    Friend WithEvents StopServer As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents NetworkComputers As System.Windows.Forms.Label
    Friend WithEvents MonitoredNetworks As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' NetworkProbe, DataManager, QueManager, Scheduler, ErrTimer and Logs are Windows Forms
    ''' timers, whose Tick events run on the UI thread.
    ''' </summary>
    Friend WithEvents NetworkProbe As System.Windows.Forms.Timer
    Friend WithEvents ImageLib1 As System.Windows.Forms.ImageList
    Friend WithEvents DataManager As System.Windows.Forms.Timer
    Friend WithEvents QueManager As System.Windows.Forms.Timer
    Friend WithEvents ErrorDisplay As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents UserEvents As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Scheduler As System.Windows.Forms.Timer
    Friend WithEvents MBG As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataPool As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ErrTimer As System.Windows.Forms.Timer
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Logs As System.Windows.Forms.Timer
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ab1 As System.Windows.Forms.Label
    Friend WithEvents ab2 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents l3 As System.Windows.Forms.LinkLabel
    Friend WithEvents l2 As System.Windows.Forms.LinkLabel
    Friend WithEvents l1 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ab3 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
#End Region

    Public ManNetwork As Network
    Public Sync As DataSync = Nothing
    Public MiscFunctions As New MiRoutines

    Public ErrReport As _Error
    Public LogCol As New Collection

    ''' <summary>
    ''' These lists and collections are declared without New, so they stay Nothing until assigned.
    ''' Code that reads them should check for Nothing first. ChatDelivery, IPQue and LogCol differ
    ''' because they are created along with the form.
    ''' </summary>
    Public ClientList As ArrayList
    Public ClientListD As ArrayList
    Public PolicyList As ArrayList
    Public MSIList As ArrayList
    Public LoggedUsers As ArrayList
    Public ChatDelivery As New ArrayList
    Public GroupList As Collection
    Public NetworkList As Collection
    Public ScheduleList As ArrayList

    Public Users As Collection

    Public IPQue As New ArrayList()

    Public ClientFiles As New LiveFiles
    ''' <summary>
    ''' RunUpdate starts at 0 when the form is created.
    ''' </summary>
    Public RunUpdate As Short = 0

    Public Opt As SB_saveOptions

    '==================Status Objects  ========================================
    Public MasterPol As New GROUP_P()

#Region "Forward Delegates"
    'Rarely used object declarations
    Public AllOptions As New OptValue
    ''' <summary>
    ''' Deleg is built once, with the form, as a DoDispDataTHRD delegate bound to DispData, so the
    ''' same instance can be reused wherever that delegate type is expected.
    ''' </summary>
    Public Deleg As New DoDispDataTHRD(AddressOf DispData)
#End Region
    ''' <summary>
    ''' A class-level Dim is Private, so only this form holds the listener reference.
    ''' </summary>
    Dim CommListener As SocketProcess

    '''''''''''''''''''''''''''''Global Variables

    '-------------------ThreadPool Object for Data Processing only
    Private ThreadPool As System.Threading.ThreadPool

    '---------------------------

    Public SmallProbe As String

    '=================Global Variables for system

    Public ForceClose As Short = 0

    '===================== Handles threading safetly
    Private CheckDupe As Short = 0

    '====================== Threadpool general pool ancestor
    Private TT1 As ThreadPool
    ''' <summary>
    ''' ThrCT is a Long that starts at 0.
    ''' </summary>
    Private ThrCT As Long = 0

    '===================System Crypto Object
    Private Crypto As New Crypto

    Private RM As RemotingIni
    ''' <summary>
    ''' ProbeTicks and SaveTicks are Long fields that start at 0 until assigned.
    ''' </summary>
    Private ProbeTicks As Long
    Private SaveTicks As Long

    Public PK As New KObj
    Public WithEvents NF As New System.Windows.Forms.NotifyIcon

    ''' <summary>
    ''' MNU is created with the form and declared WithEvents, so its menu events can be handled in
    ''' this class.
    ''' </summary>
    Private WithEvents MNU As New System.Windows.Forms.ContextMenu

End Class
