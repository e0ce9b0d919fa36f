' Drives the admin form's background features: software search results, chat delivery, filtered
' computer reports, ending user sessions, schedule dialogs and removal, and saving reports to text
' or CSV. Server work is handed to ManagerCalls objects queued on the thread pool, so the UI stays
' responsive while it runs. Timers then poll shared fields such as SearchTimer and ReportReturn
' until they read zero, and only then parse SearchSoftwareResults or ReportData. Every server
' reply is split into lines on vbCrLf and into fields on "--,--". The parsed fields fill list
' views by row index, which works because each list is cleared first.
Imports VB = Microsoft.VisualBasic
Imports System.runtime.InteropServices
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'This form manages all of the server data

#Region " Common Vars"
#End Region

#Region " Timers"
    ''' <summary>
    ''' Polls until SearchTimer reads zero, then shows the search results. Each result line needs at
    ''' least three "--,--" fields: name and two detail columns. Each becomes a row with image 7,
    ''' and the row index is the loop counter.
    ''' </summary>
    Private Sub SoftwareSearchTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SoftwareSearchTimer.Tick
        'wait for results
        If SearchTimer = 0 Then
            'done
            Dim Results() As String
            Dim Parts() As String

            ' Each vbCrLf-separated line of the shared result string is one match.
            Results = Split(SearchSoftwareResults, vbCrLf)

            ' The timer is stopped before the list is filled, so the results are loaded only once
            ' and the search button can be used again.
            SoftwareSearchTimer.Enabled = False
            StartSoftSearch.Enabled = True
            'show results
            SoftwareResults.Items.Clear()

            ' A first line of "NORESULTS" is the marker for an empty search.
            If Results(0) = "NORESULTS" Then
                SoftwareResults.Items.Add("No Matches Found")
            Else
                Dim Counter As Int32
                For Counter = 0 To UBound(Results)
                    Parts = Split(Results(Counter), "--,--")
                    ' A line with fewer than three fields, such as the empty piece after a
                    ' trailing vbCrLf, ends the loop. Counter is then the number of rows added.
                    ' For "a--,--b--,--c" & vbCrLf the second piece is empty, the loop exits with
                    ' Counter 1, and the label reads "1 Results found".
                    If UBound(Parts) < 2 Then
                        Exit For
                    End If
                    SoftwareResults.Items.Add(Parts(0))
                    ' Items(Counter) addresses the row just added; this holds only because the
                    ' list was cleared above.
                    SoftwareResults.Items(Counter).SubItems.Add(Parts(1))
                    SoftwareResults.Items(Counter).SubItems.Add(Parts(2))
                    SoftwareResults.Items(Counter).ImageIndex = 7
                Next
                SoftwareLabel.Text = Counter & " Results found"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Skips the server call when no chat windows are open. Otherwise it fetches pending chat for
    ''' this Token and routes each "--,--" chunk to the window whose session id matches.
    ''' </summary>
    Private Sub ChatTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChatTimer.Tick
        'chat
        If ChatSessions.Count = 0 Then Exit Sub
        Dim ChatParts() As String
        Dim MySess As String
        Dim Counter As Int64
        Dim Counter2 As Int64
        Dim Exists As Int16 = 0

        ChatParts = Split(Manager.SyncCHAT(Token), "--,--")
        'see if any are ours
        For Counter2 = 0 To UBound(ChatParts)
            ' Each chunk is a five-character session id followed by the text. For example,
            ' "AB12Chello" yields session "AB12C" and message "hello" via Mid from position 6.
            MySess = VB.Mid$(ChatParts(Counter2), 1, 5)
            ' An empty chunk, from an empty reply or a trailing delimiter, stops processing for
            ' the rest of this tick.
            If MySess = "" Then
                Exit Sub
            End If
            'see if its one of ours and if so send it
            Exists = 0
            For Counter = 0 To ChatSessions.Count - 1
                ' Session ids are compared case-insensitively.
                If UCase(ChatSessions(Counter).session) = UCase(MySess) Then

                    Try
                        ChatSessions(Counter).AddTextReceivedMessage(VB.Mid$(ChatParts(Counter2), 6))
                        ChatSessions(Counter).Show()
                    Catch ex As Exception
                        ' If delivering to or showing the window throws, that session is dropped
                        ' from ChatSessions. The Exit For below then prevents the loop from using
                        ' the shifted index.
                        ChatSessions.Remove(ChatSessions(Counter))
                    End Try
                    Exists = 1
                    Exit For
                End If
            Next
            ' Exists is still 0 only when no open session had this id.
            If Exists = 0 Then
                'bad response - remove and inform user that the session was invalid
                MsgBox("Session Closed")
            End If
        Next
    End Sub
#End Region

#Region " Login Screen"
    Private Sub F4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles F4.CheckedChanged
        ' Any change to the F4 option reloads the client list.
        RefreshClientList(0)
    End Sub

    ''' <summary>
    ''' Stops the three polling timers first, so none of them fires against a token that is being
    ''' logged off. Then it hides Activate, queues the server log-off, and returns to the login
    ''' screen without waiting for the log-off to finish.
    ''' </summary>
    Public Sub LogOut_Now()
        LoginErr.Text = ""
        SyncAdmin.Enabled = False
        ChatTimer.Enabled = False
        SyncData.Enabled = False
        Activate.Hide()

        Dim Processor As New ManagerCalls(Me, Token, 0)
        ' The processor gets a copy of the current Token at construction; LoadLogin runs
        ' immediately after the work is queued.
        ThreadPool.QueueUserWorkItem(AddressOf Processor.LogOff)
        LoadLogin()
    End Sub
#End Region

#Region " Reporting"
    ''' <summary>
    ''' Shared by R1 to R3. Each checkbox enables or disables its own comparison selector and value
    ''' box and colours its labels green or gray. GenReport_Click includes only checked rows in the
    ''' criteria.
    ''' </summary>
    Private Sub R1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles R3.CheckedChanged, R2.CheckedChanged, R1.CheckedChanged
        'check that at least one parsing class is selected
        'used to disable line if not selected
        Dim BackC As Object = New Drawing.Color
        If R1.Checked Then
            R11.Enabled = True
            R_1.Enabled = True
            R1.ForeColor = Drawing.Color.DarkGreen
            R1d.ForeColor = Drawing.Color.DarkGreen
        Else
            R11.Enabled = False
            R_1.Enabled = False
            R1.ForeColor = Drawing.Color.DimGray
            R1d.ForeColor = Drawing.Color.DimGray
        End If
        If R2.Checked Then
            R22.Enabled = True
            R_2.Enabled = True
            R2.ForeColor = Drawing.Color.DarkGreen
            r2D.ForeColor = Drawing.Color.DarkGreen
        Else
            R22.Enabled = False
            R_2.Enabled = False
            R2.ForeColor = Drawing.Color.DimGray
            r2D.ForeColor = Drawing.Color.DimGray
        End If
        If R3.Checked Then
            R33.Enabled = True
            R_3.Enabled = True
            R3.ForeColor = Drawing.Color.DarkGreen
            r3d.ForeColor = Drawing.Color.DarkGreen
        Else
            R33.Enabled = False
            R_3.Enabled = False
            R3.ForeColor = Drawing.Color.DimGray
            r3d.ForeColor = Drawing.Color.DimGray
        End If
    End Sub

    ''' <summary>
    ''' D1 means no date filter, so the date picker is disabled only when D1 is checked. Whichever
    ''' of D1 to D4 is checked is coloured green and the other three gray.
    ''' </summary>
    Private Sub D1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles D4.CheckedChanged, D1.CheckedChanged, D3.CheckedChanged, D2.CheckedChanged
        'disable the date option if its not selected
        If D1.Checked Then
            DateTime.Enabled = False
        Else
            DateTime.Enabled = True
        End If
        If D1.Checked Then
            D1.ForeColor = Drawing.Color.DarkGreen
            D2.ForeColor = Drawing.Color.DimGray
            D3.ForeColor = Drawing.Color.DimGray
            D4.ForeColor = Drawing.Color.DimGray
        End If
        If D2.Checked Then
            D2.ForeColor = Drawing.Color.DarkGreen
            D1.ForeColor = Drawing.Color.DimGray
            D3.ForeColor = Drawing.Color.DimGray
            D4.ForeColor = Drawing.Color.DimGray
        End If
        If D3.Checked Then
            D3.ForeColor = Drawing.Color.DarkGreen
            D2.ForeColor = Drawing.Color.DimGray
            D1.ForeColor = Drawing.Color.DimGray
            D4.ForeColor = Drawing.Color.DimGray

        End If
        If D4.Checked Then
            D4.ForeColor = Drawing.Color.DarkGreen
            D2.ForeColor = Drawing.Color.DimGray
            D3.ForeColor = Drawing.Color.DimGray
            D1.ForeColor = Drawing.Color.DimGray
        End If
    End Sub

    ''' <summary>
    ''' Builds the report request as one "CODE:value" line per active filter, each ended with
    ''' vbCrLf. For example, with only R1 checked, "Less Than" and 10, all operating systems and D1,
    ''' the result is "FRHDLT:10" &amp; vbCrLf.
    ''' </summary>
    Private Sub GenReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GenReport.Click
        'Based on the selection while a worker thread processes the request
        'Disable the report building button and processes the report
        GenReport.Enabled = False


        Dim Criteria As String
        'generate the string message
        If R1.Checked = True Then
            ' Only the exact text "Less Than" gives an LT code; any other selection gives GT.
            If R11.Text = "Less Than" Then
                Criteria = "FRHDLT:" & R_1.Text & vbCrLf
            Else
                Criteria = "FRHDGT:" & R_1.Text & vbCrLf
            End If
        End If
        If R2.Checked = True Then
            If R22.Text = "Less Than" Then
                Criteria = Criteria & "TTHDLT:" & R_2.Text & vbCrLf
            Else
                Criteria = Criteria & "TTHDGT:" & R_2.Text & vbCrLf
            End If
        End If
        If R3.Checked = True Then
            If R33.Text = "Less Than" Then
                Criteria = Criteria & "TTRMLT:" & R_3.Text & vbCrLf
            Else
                Criteria = Criteria & "TTRMGT:" & R_3.Text & vbCrLf
            End If
        End If

        ' The OS filter is sent only when a specific system is chosen, not the "All Operating
        ' Systems" entry.
        If OS.Text <> "All Operating Systems" Then
            Criteria = Criteria & "OSINFO:" & OS.Text & vbCrLf
        End If

        ' The date codes are DISCBF for D2, DISCAF for D3 and NETOFF for D4. Each carries the
        ' picker's text exactly as shown.
        If D1.Checked = False Then
            If D2.Checked = True Then
                Criteria = Criteria & "DISCBF:" & DateTime.Text & vbCrLf
            ElseIf D3.Checked = True Then
                Criteria = Criteria & "DISCAF:" & DateTime.Text & vbCrLf
            ElseIf D4.Checked = True Then
                Criteria = Criteria & "NETOFF:" & DateTime.Text & vbCrLf
            End If
        End If

        ' The flag is set before the poll timer starts, so the timer's first tick cannot take a
        ' previous run's zero as completion and redraw old ReportData.
        ReportReturn = 1
        ReportCnt.Enabled = True

        ' The worker receives the criteria string; ReportCnt_Tick waits for its result.
        Dim Processor As New ManagerCalls(Me, Criteria, 0)
        ThreadPool.QueueUserWorkItem(AddressOf Processor.ProcessReport)

        ResultCount.Text = "0 Results Found"
    End Sub

    ''' <summary>
    ''' Waits for ReportReturn to read zero, then stops itself, re-enables the report button and
    ''' draws the results.
    ''' </summary>
    Private Sub ReportCnt_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportCnt.Tick
        'check if its done
        If ReportReturn = 0 Then
            ReportCnt.Enabled = False
            GenReport.Enabled = True
            RefreshReport()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the report list from ReportData. Columns are found by their header text, so they
    ''' can be in any order or absent; an index of -1 means that field is not shown. Each line must
    ''' carry at least eight fields: name, last date, discovery date, IP, MAC, drives, RAM and OS.
    ''' </summary>
    Private Sub RefreshReport()
        'compile the report and add the resulting items
        Dim Counter As Int32
        Dim a_counter As Int32 = 0
        Dim Counter2 As Int64

        Dim ColHD As Int16 = -1       'hard drive space
        Dim ColLD As Int16 = -1       'last date
        Dim Coldi As Int16 = -1       'date discovered
        Dim ColIp As Int16 = -1       'Ip Address
        Dim ColMac As Int16 = -1      'MAC address
        Dim ColNm As Int16 = -1       'Computer Name
        Dim ColRM As Int16 = -1       'Ram given at 0
        Dim ColOs As Int16 = -1       'OS

        Dim ColName As String
        Dim Items() As String

        Dim SubItems() As String

        'if there is no data to add

        AllReports.Items.Clear()

        ' Nothing is drawn when there is no data or no columns are configured; the list stays
        ' cleared.
        If ReportData = "" Then
            Exit Sub
        End If

        'if the columns havent been configured then dont try to parse
        If AllReports.Columns.Count = 0 Then
            Exit Sub
        End If

        'determine column positions
        For Counter = 0 To AllReports.Columns.Count - 1
            ColName = AllReports.Columns(Counter).Text
            If ColName = "Computer Name" Then
                ColNm = Counter
            ElseIf ColName = "MAC Address" Then
                ColMac = Counter
            ElseIf ColName = "Last Date on Network" Then
                ColLD = Counter
            ElseIf ColName = "Date Discovered" Then
                Coldi = Counter
            ElseIf ColName = "IP Address" Then
                ColIp = Counter
            ElseIf ColName = "Hard Drive Space" Then
                ColHD = Counter
            ElseIf ColName = "RAM" Then
                ColRM = Counter
            ElseIf ColName = "Operating System" Then
                ColOs = Counter
            End If
        Next

        ' The first line with fewer than eight fields, such as a trailing empty line, ends
        ' parsing, and Counter is reported as the count of rows shown.
        Items = Split(ReportData, vbCrLf)
        For Counter = 0 To UBound(Items)
            'parse out each item and insert it into the header list
            SubItems = Split(Items(Counter), "--,--")
            If UBound(SubItems) < 7 Then
                ResultCount.Text = Counter & " Results Found"
                Exit Sub
            Else

                ' Each row starts with a "_" placeholder and image 8. It is padded with "_"
                ' subitems so that any mapped column index can be set by position.
                AllReports.Items.Add("_").ImageIndex = 8
                'add the correct number of subitems to match the columns
                For a_counter = 0 To AllReports.Columns.Count
                    AllReports.Items(Counter).SubItems.Add("_")
                Next

                'determine where each entry needs to added
                If ColNm > -1 Then
                    AllReports.Items(Counter).SubItems(ColNm).Text = SubItems(0)
                End If

                ' Text that parses as a date is shown as short date plus short time; anything else
                ' shows "nodata". The same rule applies to the discovery date below.
                If IsDate(SubItems(1)) = True Then
                    If ColLD > -1 Then
                        AllReports.Items(Counter).SubItems(ColLD).Text = FormatDateTime(SubItems(1), DateFormat.ShortDate) & " " & FormatDateTime(SubItems(1), DateFormat.ShortTime)
                    End If
                Else
                    If ColLD > -1 Then
                        AllReports.Items(Counter).SubItems(ColLD).Text = "nodata"
                    End If
                End If

                If IsDate(SubItems(2)) = True Then
                    If Coldi > -1 Then
                        AllReports.Items(Counter).SubItems(Coldi).Text = FormatDateTime(SubItems(2), DateFormat.ShortDate) & " " & FormatDateTime(SubItems(2), DateFormat.ShortTime)
                    End If
                Else
                    If Coldi > -1 Then
                        AllReports.Items(Counter).SubItems(Coldi).Text = "nodata"
                    End If
                End If

                If ColIp > -1 Then
                    AllReports.Items(Counter).SubItems(ColIp).Text = SubItems(3)
                End If

                If ColMac > -1 Then
                    AllReports.Items(Counter).SubItems(ColMac).Text = SubItems(4)
                End If

                If ColHD > -1 Then
                    ' "No Data" is copied unchanged. Otherwise the field is a comma list of
                    ' drives, each split on "?". Piece 0 is the label, and pieces 2 and 3 are byte
                    ' counts divided by 1e9 and shown as whole GB. For example,
                    ' "C?x?500000000000?250000000000" becomes "C: 500/250 GB".
                    If SubItems(5) = "No Data" Then
                        AllReports.Items(Counter).SubItems(ColHD).Text = SubItems(5)
                    Else
                        Dim SubItems2() As String
                        Dim SubItems3() As String
                        SubItems3 = Split(SubItems(5), ",")
                        Dim Result As String = ""

                        For Counter2 = 0 To UBound(SubItems3)
                            SubItems2 = Split(SubItems3(Counter2), "?")
                            ' A drive entry with no "?", such as the empty piece after a trailing
                            ' comma, ends the drive list.
                            If UBound(SubItems2) < 1 Then
                                Exit For
                            Else
                                ' Drives after the first are joined with ", ".
                                If Result <> "" Then
                                    Result = Result & ", "
                                End If
                                Result = Result & SubItems2(0) & ": " & VB.FormatNumber(CLng(SubItems2(2)) / 1000000000, 0) & "/" & VB.FormatNumber(CLng(SubItems2(3)) / 1000000000, 0) & " GB"
                            End If
                        Next
                        AllReports.Items(Counter).SubItems(ColHD).Text = Result
                    End If
                End If

                If ColRM > -1 Then
                    ' RAM is "a?b" and is shown reversed as "b/a MB", so "2048?512" becomes
                    ' "512/2048 MB". "No Data" or an empty value is copied as it is.
                    If SubItems(6) = "No Data" Or SubItems(6) = "" Then
                        AllReports.Items(Counter).SubItems(ColRM).Text = SubItems(6)
                    Else
                        Dim SubItems2() As String
                        SubItems2 = Split(SubItems(6), "?")
                        AllReports.Items(Counter).SubItems(ColRM).Text = SubItems2(1) & "/" & SubItems2(0) & " MB"
                    End If
                End If

                If ColOs > -1 Then
                    AllReports.Items(Counter).SubItems(ColOs).Text = SubItems(7)
                End If
            End If
        Next
        If Counter = 0 Then
            MsgBox("No items found matching the report criteria", MsgBoxStyle.Information, "TELBELOR Corporate Report Result")
        End If
        ' When the loop runs to the end, Counter equals the number of lines, all of which were
        ' parsed.
        ResultCount.Text = Counter & " Results Found"
    End Sub


#End Region

#Region " Live users"
    ''' <summary>
    ''' Requires a selection and uses only the first selected row. That row's Tag is sent with Token
    ''' as the session to end. The call is synchronous, so the confirmation appears only after the
    ''' call returns.
    ''' </summary>
    Private Sub KickUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KickUser.Click
        'only one user can be selected
        If AllLoggedUsers.SelectedIndices.Count = 0 Then
            MsgBox("Please choose a user session to terminate.")
            Exit Sub
        End If
        Manager.KickUser(Token, AllLoggedUsers.Items(AllLoggedUsers.SelectedIndices.Item(0)).Tag)
        MsgBox("Server has accepted the request to terminate this user session")
    End Sub

#End Region

#Region " Scheduled Events"
    Private Sub NewEvent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewEvent.Click
        ' Mode 0 with an empty name opens the schedule dialog for a new event.
        Dim NewEvent As New Corp_Admin.Schedules(Me, 0, "")
        NewEvent.Show()

    End Sub

    ''' <summary>
    ''' Opens the same dialog in mode 1, passing the selected row's text as the schedule name to
    ''' edit.
    ''' </summary>
    Private Sub UpateSchedule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpateSchedule.Click
        If AllSchedules.SelectedIndices.Count = 0 Then
            MsgBox("Please choose a scheduled event to update", MsgBoxStyle.Exclamation, "TELBELOR Corporate")
            Exit Sub
        End If
        'show the popup and see if they need to add users
        Dim NewEvent As New Corp_Admin.Schedules(Me, 1, AllSchedules.Items(AllSchedules.SelectedIndices.Item(0)).Text)
        NewEvent.Show()

    End Sub

    ''' <summary>
    ''' Finds the first ScheduleList entry whose Name equals the selected row's text and queues its
    ''' removal; a selection that matches no entry does nothing.
    ''' </summary>
    Private Sub RMSchedule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RMSchedule.Click
        If AllSchedules.SelectedIndices.Count = 0 Then
            MsgBox("Please choose a scheduled event to delete", MsgBoxStyle.Exclamation, "TELBELOR Corporate")
            Exit Sub
        End If

        For Counter As Int64 = 0 To ScheduleList.Count - 1
            If ScheduleList.Item(Counter).Name = AllSchedules.Items(AllSchedules.SelectedIndices.Item(0)).Text Then
                'unset the value

                Dim Data As String
                ' Fields are joined with plain commas, unquoted, in this fixed order: Name,
                ' WindowsUpdate, S_Day, S_Hour, WakeOnLan, ScheduledScan, Schedule_del, Group.
                Data = ScheduleList.Item(Counter).Name & "," & ScheduleList.Item(Counter).WindowsUpdate & "," & _
                ScheduleList.Item(Counter).S_Day & "," & ScheduleList.Item(Counter).S_Hour & "," & _
                ScheduleList.Item(Counter).WakeOnLan & "," & ScheduleList.Item(Counter).ScheduledScan & "," & _
                ScheduleList.Item(Counter).Schedule_del & "," & _
                ScheduleList.Item(Counter).Group

                ' The Data string and mode 1 are passed to the worker, which runs RemoveSchedule
                ' on a pool thread.
                Dim Processor As New ManagerCalls(Me, Data, 1)
                ThreadPool.QueueUserWorkItem(AddressOf Processor.RemoveSchedule)

                Exit For

            End If
        Next
    End Sub
#End Region

#Region " Software Upgrades"


#End Region

#Region " Admin Config"

    Private Sub CheckWeb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckWeb.Click
        ' Opens the update checker as a separate, non-modal window.
        Dim CheckUpdate As New UpdateChecker(Me)
        CheckUpdate.Show()
    End Sub
#End Region

#Region " Cleanup"
    Private Sub IPC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IPC.SelectedIndexChanged

    End Sub


#End Region

#Region " Password"
    ''' <summary>
    ''' Pressing Enter in the password box runs the same code as clicking the login button. Marking
    ''' the key handled stops further processing of it.
    ''' </summary>
    Private Sub Password_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Password.KeyDown
        If e.KeyCode = Keys.Enter Then
            CheckLogin_Click(sender, e)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes every report row as one "Column: value" line per column, with a blank line between
    ''' rows. For example, a row with columns Computer Name and RAM gives "Computer Name: PC1",
    ''' "RAM: 512/2048 MB", then an empty line.
    ''' </summary>
    Private Sub Save_Text_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Save_Text.Click
        If AllReports.Items.Count = 0 Then
            MsgBox("No items to save to a file", MsgBoxStyle.Information, "Reporting Tool")
            Exit Sub
        End If

        Dim Data As String = ""

        Dim SaveFile As New System.Windows.Forms.SaveFileDialog

        Dim Counter As Int32
        Dim Counter2 As Int32
        Dim Counter3 As Int32

        SaveFile.Title = "Save Report to File"
        SaveFile.Filter = "Plain Text Files (*.txt)|*.TXT|All files (*.*)|*.*"
        SaveFile.FilterIndex = 0
        SaveFile.DefaultExt = "txt"
        If SaveFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Counter = 0 To AllReports.Items.Count - 1
                'all columns
                For Counter2 = 0 To AllReports.Columns.Count - 1
                    ' Subitem N is read for column N; this relies on RefreshReport having padded
                    ' each row to at least the column count.
                    Data = Data & AllReports.Columns(Counter2).Text & ": " & AllReports.Items(Counter).SubItems.Item(Counter2).Text & vbCrLf
                Next
                Data = Data & vbCrLf
            Next
            'write to a file
            Dim File As New System.IO.StreamWriter(SaveFile.FileName, False)
            File.Write(Data)
            File.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes a header line of column titles joined by commas, then one line per row with every
    ''' value quoted.
    ''' </summary>
    Private Sub Save_CVS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Save_CVS.Click
        If AllReports.Items.Count = 0 Then
            MsgBox("No items to save to a file", MsgBoxStyle.Information, "Reporting Tool")
            Exit Sub
        End If
        Dim Data As String = ""

        Dim SaveFile As New System.Windows.Forms.SaveFileDialog

        Dim Counter As Int32
        Dim Counter2 As Int32
        Dim Counter3 As Int32

        SaveFile.Title = "Save Report to File"
        SaveFile.Filter = "Comma Seperated Files (*.csv)|*.CSV|All files (*.*)|*.*"
        SaveFile.FilterIndex = 0
        SaveFile.DefaultExt = "txt"
        If SaveFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            'header
            For Counter3 = 0 To AllReports.Columns.Count - 1
                If Counter3 = AllReports.Columns.Count - 1 Then
                    Data = Data & AllReports.Columns(Counter3).Text & vbCrLf
                Else
                    Data = Data & AllReports.Columns(Counter3).Text & ","
                End If
            Next
            ' Counter3 is reused as the last column's index, which marks where each row ends with
            ' vbCrLf instead of a comma.
            Counter3 = AllReports.Columns.Count - 1

            For Counter = 0 To AllReports.Items.Count - 1
                'all columns
                For Counter2 = 0 To AllReports.Columns.Count - 1
                    ' Each value is quoted, its quotes doubled, so the commas that join a row's
                    ' drives stay inside their column.
                    Dim Value As String = """" & Replace(AllReports.Items(Counter).SubItems.Item(Counter2).Text, """", """""") & """"
                    If Counter2 = Counter3 Then
                        Data = Data & Value & vbCrLf
                    Else
                        Data = Data & Value & ","
                    End If
                Next
            Next
            'write to a file
            Dim File As New System.IO.StreamWriter(SaveFile.FileName, False)
            File.Write(Data)
            File.Close()
        End If
    End Sub

#End Region

    End Class
