' Defines the record shapes that the admin form works with, plus a ManagerCalls helper that sends
' one remote Manager request for Form1. A caller builds ManagerCalls with the form, a string
' argument and an action code, then runs one of its methods. Each method takes a single unused
' Object, so it can be passed where a one-Object delegate such as a thread-pool callback is
' expected. Each method calls the form's Manager, writes any result back onto form fields, and
' passes exceptions to CError with a label instead of rethrowing them.
Imports System.Windows.Forms.Form

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Structure User
        Dim Username As String
        Dim Password As String
        Dim FirstName As String
        Dim LastName As String
        Dim Account As String
        Dim LastLog As String
    End Structure
    ''' <summary>
    ''' Every member is a String, so any structure inside a category has to be encoded in its text.
    ''' </summary>
    Structure DataSync
        Dim Clients As String
        Dim Groups As String
        Dim Networks As String
        Dim Users As String
        Dim Options As String
        Dim LoggedUsers As String
        Dim MSI As String
        Dim CHAT As String
        Dim Schedule As String
        Dim LiveFiles As String
    End Structure

    Structure Groups
        Dim GroupName As String
        Dim Mode As String
        Dim Mon As String
    End Structure
    Structure NetworkOBJ
        Dim NetworkName As String
        Dim NetworkIp As String
        Dim StartIp As String
        Dim EndIp As String
    End Structure

    Structure GroupData
        Dim GroupName As String
        Dim Clients As String
    End Structure

    Structure KObj
        Dim User As String
        Dim DS As Date
        Dim DE As Date
        Dim C As Integer
    End Structure
    Structure LogUser
        Dim Username As String
        Dim IP As String
        Dim LogTime As String
        Dim Token As String
    End Structure
End Class
''' <summary>
''' All five members are plain strings, including the authentication flag, so callers compare text
''' rather than a Boolean.
''' </summary>
Public Class MSIobj
    Public MSIName As String
    Public MSIurl As String
    Public MSI_RequireAuth As String
    Public MSIUser As String
    Public MSIPass As String
End Class
Public Class ManagerCalls
    ''' <summary>
    ''' Set once in the constructor; every method reads Manager from it, and most also read Token.
    ''' </summary>
    Private PForm As Form1
    ''' <summary>
    ''' Inputs shared by all methods; SendingAction keeps the action code as text.
    ''' </summary>
    Public SendingString As String, SendingAction As String
    Public Sub ClientAction(ByVal Stateinfo As Object)
        Try
            ' The Short passed to the constructor comes back from its text form: A = 3 is stored
            ' as "3", and CShort turns it back into 3.
            PForm.Manager.ClientAction(SendingString, CShort(SendingAction), PForm.Token)
        Catch ex As Exception
            Dim C As New CError(PForm)
            C.HandleError(ex.Message, "ClientAction")
        End Try
    End Sub
    Public Sub New(ByVal P As Form1, ByVal S As String, ByVal A As Short)
        SendingString = S
        ' Assigning a Short to a String relies on implicit conversion, which is why ClientAction
        ' and Network_Action convert it back with CShort.
        SendingAction = A
        PForm = P
    End Sub
    Public Sub ForceProbe(ByVal stateinfo As Object)
        Try
            PForm.Manager.CallProbeNetwork(SendingString, PForm.Token)
        Catch ex As Exception
            Dim C As New CError(PForm)
            C.HandleError(ex.Message, "ForceProbe")
        End Try
    End Sub
    Public Sub SearchSoftware(ByVal Stateinfo As Object)
        Try
            ' The counter is reset only when the search returns, so on an exception both
            ' SearchSoftwareResults and SearchTimer keep their previous values.
            PForm.SearchSoftwareResults = PForm.Manager.SearchSoftware(SendingString, PForm.Token)
            PForm.SearchTimer = 0
        Catch ex As Exception
            Dim C As New CError(PForm)
            C.HandleError(ex.Message, "SearchSoftware")
        End Try
    End Sub
    Public Sub IgnorePC(ByVal Stateinfo As Object)
        Try
            PForm.Manager.IgnoreClient(SendingString, PForm.Token)
        Catch ex As Exception
            Dim C As New CError(PForm)
            C.HandleError(ex.Message, "SubRoutine")
        End Try
    End Sub
    Public Sub UnIgnorePC(ByVal Stateinfo As Object)
        Try
            PForm.Manager.UnIgnoreClient(SendingString, PForm.Token)
        Catch ex As Exception
            Dim C As New CError(PForm)
            C.HandleError(ex.Message, "SubRoutine")
        End Try
    End Sub
    Public Sub LogOff(ByVal stateinfo As Object)
        Try
            ' Logout receives SendingString rather than the form's Token. Manager is cleared only
            ' if Logout returns without throwing.
            PForm.Manager.Logout(SendingString)
            PForm.Manager = Nothing
        Catch ex As Exception
            Dim C As New CError(PForm)
            C.HandleError(ex.Message, "SubRoutine")

        End Try
    End Sub
    Public Sub UpdateDataSync(ByVal stateinfo As Object)
        Try
            ' SyncData receives SendingString rather than Token, and it replaces DataSyncString
            ' only on success.
            PForm.DataSyncString = PForm.Manager.SyncData(SendingString)
        Catch ex As Exception
            Dim C As New CError(PForm)
            C.HandleError(ex.Message, "UpdateDataSync")
        End Try
    End Sub
    Public Sub RemoveSchedule(ByVal stateinfo As Object)
        Try
            ' Uses the fixed code 1 and an empty last argument, so the constructor's action code
            ' has no effect here.
            PForm.Manager.ScheduleAction(SendingString, 1, PForm.Token, "")
        Catch ex As Exception
            Dim C As New CError(PForm)
            C.HandleError(ex.Message, "UpdateDataSync")
        End Try
    End Sub
    Public Sub Network_Action(ByVal stateinfo As Object)
        Try
            PForm.Manager.NetworkAction(SendingString, CShort(SendingAction), PForm.Token, 0L)
        Catch ex As Exception
            Dim C As New CError(PForm)
            C.HandleError(ex.Message, "Network_Action")
        End Try
    End Sub
    Public Sub RMUser_Action(ByVal stateinfo As Object)
        Try
            ' Also uses the fixed code 1 instead of SendingAction.
            PForm.Manager.UserAction(SendingString, 1, PForm.Token, 0L)
        Catch ex As Exception
            Dim C As New CError(PForm)
            C.HandleError(ex.Message, "Remove_User")
        End Try
    End Sub
    Public Sub ProcessReport(ByVal Stateinfo As Object)
        Try
            ' On success, ReportData is replaced and then ReportReturn is set to 0.
            PForm.ReportData = PForm.Manager.GetReport(SendingString, PForm.Token)
            PForm.ReportReturn = 0
        Catch ex As Exception
            ' ReportReturn is also reset on failure, so anything reading it sees 0 either way,
            ' while ReportData keeps its old value.
            PForm.ReportReturn = 0
            Dim C As New CError(PForm)
            C.HandleError(ex.Message, "ProcessReport")
        End Try
    End Sub

End Class
Public Class ChatMsg
    Public Session As String
    Public MSG As String
End Class
Public Class Schedule
    Public Name As String
    ''' <summary>
    ''' A new Schedule starts with these string defaults ("0" flags, day "7", hour "6PM") until they
    ''' are overwritten. Name and Group start as Nothing.
    ''' </summary>
    Public WindowsUpdate As String = "0"
    Public S_Day As String = "7"
    Public S_Hour As String = "6PM"
    Public WakeOnLAN As String = "0"
    Public ScheduledScan As String = "0"
    Public Schedule_Del As String = "0"
    Public Group As String
End Class
Public Class LiveFiles
    Public ClientVer As String
    Public ClientDate As String
    Public ClientMD5 As String
    Public DBSize As String
    Public DBDate As String
    Public DBMD5 As String
    Public DelVer As String
    Public DelDate As String
    Public DelMD5 As String
    Public DQVer As String
    Public DQDate As String
    Public DQMD5 As String
    Public ManVer As String
    Public ManDate As String
    Public ManMD5 As String
    Public RMVer As String
    Public RMDate As String
    Public RMMD5 As String
    ''' <summary>
    ''' This is the only member of LiveFiles that is not a string.
    ''' </summary>
    Public Updating As Short
End Class
