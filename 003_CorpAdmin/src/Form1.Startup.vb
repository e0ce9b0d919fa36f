Imports System
Imports System.Windows.Forms
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Threading
Imports System.Net.Dns
Imports Corp_Admin.NET_Client_test


Partial Public Class Form1
	Inherits System.Windows.Forms.Form


	<STAThread()>
	Public Shared Sub Main()
		' STAThread on Main is needed because Windows Forms and the COM interop calls expect a
		' single-threaded apartment; Application.Run then keeps this thread in the message loop
		' until the form closes.
		Application.Run(New Form1())
	End Sub

#Region " Windows Form Designer generated code "
#End Region


	Public Sub New()
		'Required by the Windows Form Designer
		InitializeComponent()

		' ErrControl is created right after InitializeComponent, so the form's controls already
		' exist when it receives Me.
		ErrControl = New CError(Me)

		' Only the first local address is kept. This line is outside the Try below, so any failure
		' here stops the form from being built.
		LocalIP = GetLocalHostIpadresses()(0).ToString
		Updates = New Update(Me)

		Try
			' Any exception from the licence setup is caught and dropped, so the console still
			' opens without it. It runs last, after the other constructor steps have already
			' finished.
			Corp_Admin.NET_Client_test.LicHelper.InitTotalRCClientLicence()
		Catch e As Exception

		End Try
	End Sub

	'Required by the Windows Form Designer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' Managed components are released only on an explicit Dispose, not when called from
		' finalization.
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	''' <summary>
	''' These VB Collections index from 1, while the ArrayLists below index from 0.
	''' </summary>
	Public ClientCol As New Collection
	Public GroupCol As New Collection
	Public NetworkCol As New Collection
	Public Users As New Collection
	Public LoggedUsers As New Collection
	Public MSICol As New Collection
	Public ChatSessions As New ArrayList
	Public ScheduleList As New ArrayList
	Public ChatMsgs As New ArrayList

	Public ReportReturn As Integer = 0

	Public DataSyncTime As Integer = 0

	Public ClientFiles As New LiveFiles

	Public SearchTimer As Integer = 0
	Public Opt As New SB_saveOptions
	''' <summary>
	''' -1 matches no column, since ListView columns are numbered from 0.
	''' </summary>
	Public sortColumn As Integer = -1

	''' <summary>
	''' The server's licence, as its SyncData reply carries it.
	''' </summary>
	Private PK As KObj

	Private WithEvents MNU As System.Windows.Forms.ContextMenu = New System.Windows.Forms.ContextMenu()
End Class
