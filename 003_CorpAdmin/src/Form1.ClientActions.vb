' Builds the right-click menu for the client list and sends each menu choice to a remote command,
' a detail window, or a background ignore call. Every action is keyed on the first selected row,
' whose Tag holds the client's MAC, SubItems(1) its IP and Text its assigned name. The row's
' ImageIndex also serves as its status: StatusText sets it from ClientCol status codes on each
' SyncAdmin tick, and AllClients_MouseUp reads it back to decide which entries to offer.
' SyncAdmin_Tick either rebuilds the list or removes rows that left the shown group and updates
' changed cells in place, while LicStatus sets a warning banner from license dates and the number
' of unlicensed clients.
Imports System.ComponentModel
Imports System.Threading
Imports System.Net.Sockets
Imports System.Threading.ThreadPool
Imports System.IO


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every handler wired up here reads SelectedIndices(0) again when it is clicked, so the menu
    ''' always acts on whichever row is selected at that moment. With no selection,
    ''' SelectedIndices(0) throws and the empty Catch ends the handler, so no menu appears.
    ''' </summary>
    Private Sub AllClients_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AllClients.MouseUp
        Try
            If e.Button = MouseButtons.Right Then


                ' MNU is a form-level field that is replaced on every right-click, so entries from
                ' the previous menu never carry over.
                MNU = New ContextMenu()
                ' This entry only reserves index 0; its text is replaced with the client's name
                ' just before the menu is shown, so it acts as a title.
                MNU.MenuItems.Add("Nothing")
                MNU.MenuItems.Add("-")
                MNU.MenuItems.Add("Edit Client Name", New System.EventHandler(AddressOf ClientPC_Clicked))

                If Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).ImageIndex = 8 Then
                    MNU.MenuItems.Add("Take PC off Ignore List", New System.EventHandler(AddressOf UnIgnorePC))
                Else
                    MNU.MenuItems.Add("Ignore This PC", New System.EventHandler(AddressOf IgnorePC))
                End If


                MNU.MenuItems.Add("Delete Client", New System.EventHandler(AddressOf ClientPC_Deleted))
                MNU.MenuItems.Add("-")

                ' Fixed entries are 0 title, 1 separator, 2 edit, 3 ignore or unignore, 4 delete,
                ' 5 separator and 6 this one, which is why MenuItems(6) is the move submenu.
                ' Adding an entry above this point shifts that index and every index below it.
                MNU.MenuItems.Add("Move Item")

                MNU.MenuItems(6).MenuItems.Add("Default Group", New System.EventHandler(AddressOf GroupMove_Clicked))

                Dim X As Integer
                ' GroupCol is indexed from 1, so the loop runs from 1 to Count. Every group entry
                ' shares GroupMove_Clicked, which must tell groups apart by the clicked item.
                For X = 1 To GroupCol.Count
                    MNU.MenuItems(6).MenuItems.Add(GroupCol.Item(X).GroupName, New System.EventHandler(AddressOf GroupMove_Clicked))
                Next

                ' Icon 3 is set by StatusText for a PC that is online with its client offline, so
                ' only those rows are offered a client install.
                If Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).ImageIndex = 3 Then
                    MNU.MenuItems.Add("-")
                    MNU.MenuItems.Add("Install Security Console(Client)", New System.EventHandler(AddressOf InstallClient))
                End If
                If Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).ImageIndex = 12 Then
                    MNU.MenuItems.Add("-")
                    MNU.MenuItems.Add("Unlicensed Client")
                End If

                ' Icon 4 marks a client that is online. Icons 3 and 12 cannot also match, so
                ' nothing was added after index 6 and "Misc Functions" lands at index 7. Then come
                ' the separator at 8 and "Deploy Software" at 9, which is the index used below.
                If Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).ImageIndex = 4 Then
                    MNU.MenuItems.Add("Misc Functions")
                    MNU.MenuItems(7).MenuItems.Add("ShutDown", New System.EventHandler(AddressOf PCFun1))
                    MNU.MenuItems(7).MenuItems.Add("Restart", New System.EventHandler(AddressOf PCFun2))
                    MNU.MenuItems(7).MenuItems.Add("Open URL:", New System.EventHandler(AddressOf PCFun3))
                    ' The deploy submenu appears only when MSICol has entries. If it is empty,
                    ' index 9 is never used and the later entries move up two places.
                    If MSICol.Count > 0 Then
                        MNU.MenuItems.Add("-")
                        MNU.MenuItems.Add("Deploy Software")
                        For X = 1 To MSICol.Count
                            MNU.MenuItems(9).MenuItems.Add(MSICol.Item(X).MSIName, New System.EventHandler(AddressOf Deploy_Clicked))
                        Next


                    End If

                    MNU.MenuItems.Add("-")
                    MNU.MenuItems.Add("AntiSpyware Manager", New System.EventHandler(AddressOf ManageSpyware))
                    MNU.MenuItems.Add("View System Details", New System.EventHandler(AddressOf GetPCDetails))
                    MNU.MenuItems.Add("File Transfer", New System.EventHandler(AddressOf StartFTP))
                    MNU.MenuItems.Add("Take Control (remote desktop)", New System.EventHandler(AddressOf GetControl))
                    MNU.MenuItems.Add("-")
                    MNU.MenuItems.Add("Start a Chat", New System.EventHandler(AddressOf StartChat))
                End If

                ' Icon 5 is the offline state, and also the state UnIgnorePC gives a row it keeps,
                ' so Wake on LAN is offered only then.
                If Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).ImageIndex = 5 Then
                    MNU.MenuItems.Add("Wake Up PC(Wake on LAN)", New System.EventHandler(AddressOf WakeOnLAN))
                End If


                If Not IsNothing(AllClients.SelectedIndices) Then
                    ' The click point is in list coordinates. It is converted to screen
                    ' coordinates and then to the active form's, because Show places the menu
                    ' relative to that form.
                    Dim Pt As Point = Form.ActiveForm.PointToClient(AllClients.PointToScreen(New Point(e.X, e.Y)))

                    MNU.MenuItems(0).Text = AllClients.Items(AllClients.SelectedIndices(0)).Text
                    MNU.Show(Form.ActiveForm, Pt)

                End If


            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' ShutDown, Restart and Open URL all go through Manager.PCFun with the session Token and the
    ''' row's MAC, and differ only in the action string.
    ''' </summary>
    Private Sub PCFun1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Action As String = "SHUTDOWN"
        Manager.PCFun(Token, AllClients.Items(AllClients.SelectedIndices(0)).Tag, Action)
    End Sub
    Private Sub PCFun2(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Action As String = "REBOOT"
        Manager.PCFun(Token, AllClients.Items(AllClients.SelectedIndices(0)).Tag, Action)
    End Sub
    Private Sub PCFun3(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim MyURL As String = InputBox("Please enter the URL you wish to open on the Client's Computer" & Chr(13) & "Example: http://www.company.example", "Open URL", "http://")
        If MyURL = "" Then
            MsgBox("No url was sent to be opened, please enter a valid URL")
        Else
            ' The address is sent with a "URL:" prefix in the same action argument that otherwise
            ' carries SHUTDOWN or REBOOT.
            Manager.PCFun(Token, AllClients.Items(AllClients.SelectedIndices(0)).Tag, "URL:" & MyURL)
        End If
    End Sub
    Private Sub InstallClient(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.AllClients.SelectedIndices.Count = 0 Then Exit Sub
        ' Only the IP column is passed, because at this point no client is running on the PC to be
        ' addressed by MAC.
        Dim RFM As New rdeploy(Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).SubItems(1).Text)
        RFM.Show()
    End Sub
   
    Private Sub ManageSpyware(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.AllClients.SelectedIndices.Count = 0 Then Exit Sub
        Dim AL As New AnitSpyware(Me, Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).Tag, Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).SubItems(1).Text, Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).Text)
        AL.Show()
    End Sub
    Private Sub GetPCDetails(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.AllClients.SelectedIndices.Count = 0 Then MsgBox("Please choose a Client PC to view details on.", MsgBoxStyle.Exclamation, "SpyBouncer Corporate") : Exit Sub
        Dim SI As New PCInfo(Me, Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).Tag)
        SI.Show()
    End Sub
    Private Sub GetControl(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.AllClients.SelectedIndices.Count = 0 Then MsgBox("Please choose a Client PC to take control of.", MsgBoxStyle.Exclamation, "SpyBouncer Corporate") : Exit Sub
        Dim RMS As New rmwait(Me, Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).Tag, Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).SubItems(1).Text)
        RMS.Show()
    End Sub
    Private Sub StartFTP(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.AllClients.SelectedIndices.Count = 0 Then MsgBox("Please choose a Client PC to Start a File Transfer on.", MsgBoxStyle.Exclamation, "SpyBouncer Corporate") : Exit Sub
        ' The manager is told about the transfer first, with the upper-cased token passed as both
        ' first and third arguments. The transfer window is opened after that call returns.
        Manager.RFTP(Token.ToUpper, Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).Tag, Token.ToUpper)

        Dim FT As New Rftp(Me.Token, Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).Tag, Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).SubItems(1).Text)
        FT.Show()
    End Sub
    Private Sub StartChat(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.AllClients.SelectedIndices.Count = 0 Then MsgBox("Please choose a Client Start a chat.", MsgBoxStyle.Exclamation, "SpyBouncer Corporate") : Exit Sub

        ' Chat needs all four identifiers. SubItems(4) is the column SyncAdmin_Tick fills from the
        ' client's User field, here passed as PCName.
        Dim MAC As String = Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).Tag
        Dim IP As String = Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).SubItems(1).Text
        Dim PCName As String = Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).SubItems(4).Text
        Dim CLName As String = Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).Text

        Dim F As New Chat(MAC, IP, PCName, CLName, Me, "")
        ' Keeping the form in ChatSessions keeps it reachable after this handler returns.
        ChatSessions.Add(F)
        F.Show()
    End Sub

    Private Sub IgnorePC(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.AllClients.SelectedIndices.Count = 0 Then MsgBox("Please choose a Client to Ignore.", MsgBoxStyle.Information, "SpyBouncer Corporate") : Exit Sub
        ' The server call runs on a thread-pool worker so the UI thread does not wait for it. The
        ' list below changes at once, whatever the call later returns.
        Dim MG As New ManagerCalls(Me, Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).Tag, 0)
        Dim Threadnext As New System.Threading.WaitCallback(AddressOf MG.IgnorePC)
        System.Threading.ThreadPool.QueueUserWorkItem(Threadnext)
        ' With F4 unchecked the row is removed. Otherwise it stays with icon 8, which
        ' AllClients_MouseUp reads as ignored and then offers "Take PC off Ignore List".
        If F4.Checked = False Then
            Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).Remove()
        Else
            Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).ImageIndex = 8
        End If

    End Sub

    Private Sub UnIgnorePC(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.AllClients.SelectedIndices.Count = 0 Then MsgBox("Please choose a Client to take off of Ignore list.", MsgBoxStyle.Information, "SpyBouncer Corporate") : Exit Sub

        ' Works the same way as IgnorePC, except F3 decides whether the row is removed or kept
        ' with icon 5, the offline icon.
        Dim MG As New ManagerCalls(Me, Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).Tag, 0)
        Dim Threadnext As New System.Threading.WaitCallback(AddressOf MG.UnIgnorePC)
        System.Threading.ThreadPool.QueueUserWorkItem(Threadnext)
        If F3.Checked = False Then
            Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).Remove()
        Else
            Me.AllClients.Items(Me.AllClients.SelectedIndices(0)).ImageIndex = 5
        End If

    End Sub

    Private Sub AllClients_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Nothing is shown or hidden unless PK.DE parses as a date. PK.DS is checked against server
    ''' time first, then PK.DE, and only then are the remaining days counted.
    ''' </summary>
    Private Sub LicStatus()
        Dim LicStat As Int16 = 0
        If IsDate(PK.DE) = True Then
            ' A server time earlier than PK.DS means the clock cannot be trusted, so that message
            ' takes precedence over the expiry check.
            If DateDiff("D", PK.DS, SvrTime) < 0 Then
                LicStat = 1
                Me.warnmsg.Show()
                Me.warnmsg.Text = "License not valid, Server time incorrect."
            ElseIf DateDiff("D", PK.DE, SvrTime) > 0 Then
                LicStat = 2
                Me.warnmsg.Show()
                Me.warnmsg.Text = "License has expired. [ACTIVATE NOW]"
            Else
                ' Reaching here means SvrTime is not after PK.DE, so DaysLeft is zero or more.
                ' With PK.DE 20 days ahead, 20 is below 32 and the trial countdown shows. With 40
                ' days left, the unlicensed count is checked instead.
                Dim DaysLeft As Integer = DateDiff("D", Me.SvrTime, PK.DE)
                If DaysLeft < 32 Then
                    If DaysLeft >= 0 Then
                        Me.warnmsg.Show()
                        Me.warnmsg.Text = "Your Free Trial ends in " & DaysLeft & " Days [Get Pricing]"
                    End If
                Else
                    Dim X As Long = 1
                    Dim Unlicensed As Long
                    ' ClientCol is walked from 1 to Count, counting clients whose Status is "12",
                    ' the same code StatusText shows as unlicensed.
                    Do Until X > ClientCol.Count
                        If ClientCol.Item(X).Status = "12" Then
                            Unlicensed = Unlicensed + 1
                        End If
                        X = X + 1
                    Loop
                    If Unlicensed > 0 Then
                        If DaysLeft >= 0 Then
                            Me.warnmsg.Show()
                            Me.warnmsg.Text = Unlicensed & " security consoles are unlicensed. [UPGRADE LICENSING]"
                        End If
                    Else
                        ' The banner is hidden only on this path, when 32 or more days remain and
                        ' no client is unlicensed.
                        Me.warnmsg.Text = ""
                        Me.warnmsg.Hide()
                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Checkboxes F1, F2, F3 and F5 all trigger a rebuild with argument 0, the same call
    ''' SyncAdmin_Tick falls back to when counts disagree.
    ''' </summary>
    Private Sub F2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles F5.CheckedChanged, F3.CheckedChanged, F2.CheckedChanged, F1.CheckedChanged
        RefreshClientList(0)
    End Sub

   
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.AllClients.Sorting = SortOrder.Ascending
    End Sub

    ''' <summary>
    ''' An empty PCInfoName is treated as the default group. The group's name is matched exactly
    ''' against AllGroups rows, but client groups are compared without regard to case.
    ''' </summary>
    Private Sub SyncAdmin_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SyncAdmin.Tick
        Dim Rebuilding As Int16 = 0
        Dim RowMAC As String
        Dim CurrentGroup As String
        Dim inGroup As String
        If Me.PCInfoName.Text = "" Then
            CurrentGroup = "Default Group"
        Else
            CurrentGroup = Me.PCInfoName.Text
        End If

        Try

            ' Argument 1 here contrasts with the 0 used for a rebuild below and by the filter
            ' checkboxes.
            RefreshClientList(1)

            Dim C As Integer
            For C = 0 To Me.AllGroups.Items.Count - 1
                If CurrentGroup = Me.AllGroups.Items(C).Text Then
                    ' When GroupClientCount differs from the count in the current group's row, the
                    ' whole list is rebuilt instead of patched in place.
                    If GroupClientCount <> CLng(Me.AllGroups.Items(C).SubItems(1).Text) Then
                        RefreshClientList(0)
                        Exit Sub
                    End If
                End If
            Next


            Dim X As Integer

            ' The upper bound is fixed when the loop starts, so removals shorten the list beneath
            ' it. After a removal X is stepped back so the row that moved into the gap is checked
            ' next. With five rows and row 2 removed, X becomes 1, and Next takes it to 2, the
            ' former row 3.
            For X = 0 To Me.AllClients.Items.Count - 1
                RowMAC = Me.AllClients.Items(X).Tag
                ' ClientCol is looked up by the MAC string as its key. A missing key throws, and
                ' the outer empty Catch then ends the rest of this pass.
                If Me.AllClients.Items(X).Tag = Me.ClientCol(RowMAC).MAC Then
                    Dim LacksGroup As Int16 = 0
                    ' The default group shows clients whose group names no known group, so a row
                    ' is dropped once its group matches any GroupCol entry. The count on AllGroups
                    ' row 0 is then lowered by one.
                    If CurrentGroup = "Default Group" Then
                        Dim Y As Long
                        For Y = 1 To Me.GroupCol.Count
                            If UCase(Me.ClientCol.Item(RowMAC).Group) = UCase(Me.GroupCol.Item(Y).GroupName) Then
                                Me.AllClients.Items(X).Remove()
                                Me.AllGroups.Items(0).SubItems(1).Text = CStr(CDbl(Me.AllGroups.Items(0).SubItems(1).Text) - 1)
                                X = X - 1
                                LacksGroup = 1
                                Exit For
                            End If
                        Next
                    Else
                        inGroup = UCase(CurrentGroup)
                        ' In a named group a row is dropped when its client's group no longer
                        ' matches, and that group's count in AllGroups is lowered to keep the
                        ' mismatch check above in step.
                        If UCase(Me.ClientCol.Item(RowMAC).Group) <> inGroup Then
                            Me.AllClients.Items(X).Remove()
                            Dim Q As Integer
                            For Q = 0 To Me.AllGroups.Items.Count - 1
                                If CurrentGroup = Me.AllGroups.Items(Q).Text Then
                                    Me.AllGroups.Items(Q).SubItems(1).Text = CStr(CDbl(Me.AllGroups.Items(Q).SubItems(1).Text) - 1)
                                    Exit For
                                End If
                            Next
                            X = X - 1
                            LacksGroup = 1
                        End If
                    End If
                    ' Cells are written only when their value differs, so a tick with no changes
                    ' leaves the list untouched.
                    If LacksGroup = 0 Then
                        If Me.AllClients.Items(X).Text <> Me.ClientCol.Item(RowMAC).AssignedName Then
                            Me.AllClients.Items(X).Text = Me.ClientCol(RowMAC).AssignedName
                        End If
                        If Me.AllClients.Items(X).SubItems(1).Text <> Me.ClientCol.Item(RowMAC).IPAddress Then
                            Me.AllClients.Items(X).SubItems(1).Text = Me.ClientCol.Item(RowMAC).IPAddress
                        End If
                        If Me.AllClients.Items(X).SubItems(4).Text <> Me.ClientCol.Item(RowMAC).User Then
                            Me.AllClients.Items(X).SubItems(4).Text = Me.ClientCol.Item(RowMAC).User
                        End If
                        If Me.AllClients.Items(X).SubItems(2).Text <> Me.ClientCol.Item(RowMAC).Infections Then
                            Me.AllClients.Items(X).SubItems(2).Text = Me.ClientCol.Item(RowMAC).Infections
                        End If

                        Me.StatusText(Me.ClientCol.Item(RowMAC).Status, X, Me.ClientCol.Item(RowMAC).LastHeartBeat, Me.ClientCol.Item(RowMAC).Version)
                        Rebuilding = 1
                    End If


                End If

            Next

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Maps a ClientCol status code to the row's icon and its status text in SubItems(3).
    ''' AllClients_MouseUp later reads the icon to choose menu entries, so the icon numbers here
    ''' must match the ones it tests.
    ''' </summary>
    Private Sub StatusText(ByVal Status As String, ByVal Row As Integer, Optional ByVal HeartBeat As String = "", Optional ByVal Version As String = "")

        If Status = "1" Then
            Me.AllClients.Items(Row).ImageIndex = 4
            ' An empty Version leaves off the " v" suffix, and the text is written only when it
            ' differs from the new value.
            If Version = "" Then
                If Me.AllClients.Items(Row).SubItems(3).Text <> "Client Online" Then
                    Me.AllClients.Items(Row).SubItems(3).Text = "Client Online"
                End If
            Else
                If Me.AllClients.Items(Row).SubItems(3).Text <> "Client Online v" & Version Then
                    Me.AllClients.Items(Row).SubItems(3).Text = "Client Online v" & Version
                End If
            End If
        ElseIf Status = "0" AndAlso DateDiff("n", HeartBeat, Me.SvrTime) > 10 Then
            Me.AllClients.Items(Row).ImageIndex = 5
            If Me.AllClients.Items(Row).SubItems(3).Text <> "PC Offline" Then
                Me.AllClients.Items(Row).SubItems(3).Text = "PC Offline"
            End If
        ElseIf Status = "10" Then
            Me.AllClients.Items(Row).ImageIndex = 8
            If Me.AllClients.Items(Row).SubItems(3).Text <> "PC on Ignore List" Then
                Me.AllClients.Items(Row).SubItems(3).Text = "PC on Ignore List"
            End If
        ElseIf Status = "12" Then
            Me.AllClients.Items(Row).ImageIndex = 12
            If Me.AllClients.Items(Row).SubItems(3).Text <> "Client Installed: Unlicensed" Then
                Me.AllClients.Items(Row).SubItems(3).Text = "Client Installed: Unlicensed"
            End If
        Else
            ' Any status not matched above lands here, including "0" with a recent heartbeat. A
            ' heartbeat 5 minutes before SvrTime fails the over-10-minute test, so the row shows
            ' icon 3 and "PC Online/Client Offline" rather than offline.
            Me.AllClients.Items(Row).ImageIndex = 3
            If Me.AllClients.Items(Row).SubItems(3).Text <> "PC Online/Client Offline" Then
                Me.AllClients.Items(Row).SubItems(3).Text = "PC Online/Client Offline"
            End If

        End If
    End Sub
  
End Class
