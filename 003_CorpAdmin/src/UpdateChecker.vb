''' <summary>
''' Shows the live-update files the server hands to its clients, as its last sync reported them:
''' version (or size), date and MD5 of each.
''' </summary>
Public Class UpdateChecker
    Inherits System.Windows.Forms.Form
    Friend WithEvents Files As New ListView
    Friend WithEvents CloseWin As New Button

    ''' <summary>
    ''' PForm.ClientFiles is read only here, so the rows keep the values they had when the window
    ''' was built and later changes to ClientFiles don't reach them.
    ''' </summary>
    Public Sub New(ByVal PForm As Form1)
        Text = "Client Files on the Server"
        ClientSize = New Size(520, 240)
        Files.SetBounds(8, 8, 504, 190)
        Files.View = View.Details
        Files.FullRowSelect = True
        Files.Columns.Add("File", 130)
        Files.Columns.Add("Version", 80)
        Files.Columns.Add("Date", 120)
        Files.Columns.Add("MD5", 170)
        CloseWin.SetBounds(432, 206, 80, 26)
        CloseWin.Text = "Close"
        Controls.AddRange({Files, CloseWin})
        With PForm.ClientFiles
            ' Each row is a label, then a version (the size, for the database), a date and an MD5,
            ' matching the four columns added above.
            For Each F() As String In {New String() {"Client", .ClientVer, .ClientDate, .ClientMD5}, New String() {"Spyware Database", .DBSize, .DBDate, .DBMD5},
                                        New String() {"Module 1", .DelVer, .DelDate, .DelMD5}, New String() {"Module 2", .DQVer, .DQDate, .DQMD5},
                                        New String() {"Client Manager", .ManVer, .ManDate, .ManMD5}, New String() {"Remote Module", .RMVer, .RMDate, .RMMD5}}
                ' Any field that is Nothing is turned into an empty string before the row is
                ' built.
                Files.Items.Add(New ListViewItem(Array.ConvertAll(F, Function(V) If(V, ""))))
            Next
        End With
    End Sub

    Private Sub CloseWin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseWin.Click
        Close()
    End Sub
End Class
