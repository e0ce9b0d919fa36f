Imports System.Threading.Thread
Imports Base.Routines
Imports Microsoft.Win32
Imports System.io
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Management

Public Class _Error
    Dim svrForm As Form1
    Public ErrCol As New Collection

    Public Sub AddError(ByVal ErrDesc As String)
        Dim err As system.Exception
        Try
            ErrCol.Add(ErrDesc)
        Catch err
        End Try
    End Sub

    ''' <summary>
    ''' Moves every queued message into ErrorDisplay newest-first, each row a timestamp followed by
    ''' the message, then empties the queue; on any error the remaining messages are discarded.
    ''' </summary>
    Public Sub ClearErrCol()
        Dim i As Long
        Dim err As System.Exception
        Try
            For i = 1 To ErrCol.Count
                ' Once the list holds over 500 rows, the last (oldest) row is removed before each
                ' insert to bound its size.
                If svrForm.ErrorDisplay.Items.Count > 500 Then svrForm.ErrorDisplay.Items(svrForm.ErrorDisplay.Items.Count - 1).Remove()
                If System.Threading.Thread.CurrentThread.CurrentCulture.DateTimeFormat.ShortDatePattern = "dd/MM/yy" Then
                    svrForm.ErrorDisplay.Items.Insert(0, Now)
                    svrForm.ErrorDisplay.Items(0).SubItems.Add(ErrCol(i))
                Else
                    ' Other cultures get a timestamp built by hand, so the date still reads
                    ' day/month/year as under dd/MM/yy.
                    Dim s As String() = New String() {System.DateTime.Now.Day, "/", System.DateTime.Now.Month, "/", System.DateTime.Now.Year, " ", System.DateTime.Now.ToShortTimeString}
                    svrForm.ErrorDisplay.Items.Insert(0, String.Concat(s))
                    svrForm.ErrorDisplay.Items(0).SubItems.Add(ErrCol(i))
                End If
            Next
            ErrCol = New Collection
        Catch err
            ErrCol = New Collection
        End Try
    End Sub

    Public Sub New(ByVal p As Form1)
        svrForm = p
    End Sub
End Class
