' Handles events for several pages of the main form: sorting the client list by column, opening
' per-PC management, searching and showing help text with simple bold markup, the network context
' menu with probe and removal, MSI package add, update and removal, report column toggles, and
' starting a software search. Network probes, network removal and software search are wrapped in
' ManagerCalls objects and queued on the thread pool, while option saving and MSI removal call
' Manager directly with Token. The state these handlers share is m_SortingColumn, whose header
' text carries a "> " or "< " prefix marking the current sort direction. NetworkCol and MSICol are
' searched by comparing the selected list item's text, and ClientCol is looked up by the selected
' item's Tag.
Option Strict Off
Option Explicit On
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The sort direction is stored only in the header text prefix. Clicking the column that is
    ''' already sorted flips "&gt; " (ascending) to descending, and any other case sorts ascending.
    ''' Example: clicking Name shows "&gt; Name"; clicking it again shows "&lt; Name"; clicking IP
    ''' then restores "Name" and shows "&gt; IP".
    ''' </summary>
    Private Sub AllClients_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles AllClients.ColumnClick
        Dim new_sorting_column As ColumnHeader = AllClients.Columns(e.Column)
        Dim sort_order As System.Windows.Forms.SortOrder
        If m_SortingColumn Is Nothing Then
            sort_order = System.Windows.Forms.SortOrder.Ascending
        Else
            If new_sorting_column.Equals(m_SortingColumn) Then
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sort_order = System.Windows.Forms.SortOrder.Descending
                Else
                    sort_order = System.Windows.Forms.SortOrder.Ascending
                End If
            Else
                sort_order = System.Windows.Forms.SortOrder.Ascending
            End If
            ' Strips the two-character prefix from the previous header before a new one is added.
            ' Every header held in m_SortingColumn carries a prefix, because the lines below
            ' always add one. Without this step the prefixes would pile up on the header text.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If
        m_SortingColumn = new_sorting_column

        If sort_order = System.Windows.Forms.SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If
        ' The comparer receives the column index and order, and Sort reorders the items at once.
        AllClients.ListViewItemSorter = New ListViewComparer(e.Column, sort_order)
        AllClients.Sort()
    End Sub
    ''' <summary>
    ''' Acts only on the first selected item in IPC. An item with image index 12 is refused with the
    ''' unlicensed-client message instead of opening the form.
    ''' </summary>
    Private Sub ManPol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManPol.Click
        If IPC.SelectedIndices.Count = 0 Then
            MsgBox("Please select a PC to manage.", MsgBoxStyle.Exclamation, "AntiSpyware Manager")
        Else
            If IPC.Items(IPC.SelectedIndices.Item(0)).ImageIndex = 12 Then
                MsgBox("Unable to view/remove Infected items on an unlicensed client.", MsgBoxStyle.Exclamation, "AntiSpyware Manager")
            Else
                ' The item's Tag is both passed as a string and used as the key into ClientCol to
                ' fetch the IP address. The item Text supplies the displayed name.
                Dim AntiSpy As New AnitSpyware(Me, CStr(IPC.Items(IPC.SelectedIndices.Item(0)).Tag), CStr(ClientCol(IPC.Items(IPC.SelectedIndices.Item(0)).Tag).IPAddress), IPC.Items(IPC.SelectedIndices.Item(0)).Text)
                AntiSpy.Show()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds SearchView from scratch. BeginUpdate and EndUpdate hold back repainting while nodes
    ''' are added. GetAllHelpOptions fills helpOptions before the loop reads it. For each option,
    ''' SearchForKeyWord runs with the trimmed query, and the option becomes a top-level node only
    ''' when NumOfKeySearch is positive.
    ''' </summary>
    Private Sub btn_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_search.Click
        SearchView.BeginUpdate()
        SearchView.Nodes.Clear()
        Dim counter, options, options2 As Integer
        HelpFile.GetAllHelpOptions()
        For counter = 0 To HelpFile.helpOptions.Length - 1
            Dim optionID As String = HelpFile.GetOptionID(HelpFile.helpOptions(counter))
            HelpFile.SearchForKeyWord(tb_search_help.Text.Trim, optionID)
            If HelpFile.NumOfKeySearch > 0 Then
                SearchView.Nodes.Add(New TreeNode(HelpFile.helpOptions(counter)))
                ' Child nodes come from help_search as the last SearchForKeyWord call left it.
                ' options2 counts top-level nodes added so far, so it indexes the node just added
                ' even when options are skipped. Example: option A with no hits and option B with
                ' hits puts B at node 0, and options2 then becomes 1.
                For options = 0 To HelpFile.help_search.Length - 1
                    SearchView.Nodes(options2).Nodes.Add(New TreeNode(HelpFile.help_search(options).Trim))
                    SearchView.Nodes(options2).Nodes(options).SelectedImageIndex = 2
                    SearchView.Nodes(options2).Nodes(options).ImageIndex = 2
                Next
                options2 += 1
            End If
        Next
        SearchView.EndUpdate()
    End Sub
    ''' <summary>
    ''' Clears the query box, the result text and the result tree, which returns the search page to
    ''' its empty state.
    ''' </summary>
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        tb_search_help.Text = ""
        tb_search_result.Text = ""
        SearchView.Nodes.Clear()
    End Sub
    ''' <summary>
    ''' Only a node with no descendants loads help text, looked up by the node's text. Selecting a
    ''' parent node just leaves the view cleared. The box is hidden while MakeBold rewrites it and
    ''' shown again afterwards. Any exception, such as a missing selection, is swallowed and leaves
    ''' the view empty.
    ''' </summary>
    Private Sub HelpView_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles HelpView.AfterSelect
        Try
            ViewHelp.Clear()
            HelpTopic.Text = ""
            Dim HelpOption As String
            If HelpView.SelectedNode.GetNodeCount(True) = 0 Then
                HelpOption = HelpView.SelectedNode.Text
                HelpTopic.Text = HelpView.SelectedNode.Text
                ViewHelp.Hide()
                ViewHelp.Text = HelpFile.GetHelpOption(HelpOption)
                MakeBold(ViewHelp)
                ViewHelp.Show()
            End If
            Refresh()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each call removes the first "&lt;b&gt;" and the next "&lt;/b&gt;", then recurses to handle
    ''' the remaining pairs, and only after that bolds the span between the removed tags. All Text
    ''' assignments therefore finish before any SelectionFont is set. Positions before ed do not
    ''' change in deeper calls, so begin and ed stay valid. Example: "a&lt;b&gt;bc&lt;/b&gt;d" gives
    ''' begin=1, then "abc&lt;/b&gt;d" gives ed=3, and the text ends as "abcd" with "bc" bold. The
    ''' method expects each "&lt;b&gt;" to have a later "&lt;/b&gt;".
    ''' </summary>
    Public Sub MakeBold(ByRef cur_rtb As RichTextBox)
        Dim current As String = cur_rtb.Text
        If current.IndexOf("<b>") > -1 Then
            Dim begin, ed As Integer
            begin = cur_rtb.Text.IndexOf("<b>")
            cur_rtb.Text = cur_rtb.Text.Substring(0, begin) & cur_rtb.Text.Substring(begin + 3)
            ed = cur_rtb.Text.IndexOf("</b>")
            current = cur_rtb.Text.Substring(ed + 4)
            cur_rtb.Text = cur_rtb.Text.Substring(0, ed) & current
            MakeBold(cur_rtb)
            cur_rtb.SelectionStart = begin
            cur_rtb.SelectionLength = ed - begin
            cur_rtb.SelectionFont = New Font(cur_rtb.Font.Name, cur_rtb.Font.Size, FontStyle.Bold)
        End If
    End Sub
    ''' <summary>
    ''' Works like the HelpView handler, but the title shows the parent node's text. The inner Try
    ''' lets a top-level leaf, which has no Parent, keep an empty title without skipping the
    ''' Refresh.
    ''' </summary>
    Private Sub SearchView_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles SearchView.AfterSelect
        Try
            tb_search_result.Text = ""
            lbl_search_title.Text = ""
            Dim HelpOption As String
            If SearchView.SelectedNode.GetNodeCount(True) = 0 Then
                HelpOption = SearchView.SelectedNode.Text
                tb_search_result.Hide()
                tb_search_result.Text = HelpFile.GetHelpOption(HelpOption)
                MakeBold(tb_search_result)
                tb_search_result.Show()
                Try
                    lbl_search_title.Text = SearchView.SelectedNode.Parent.Text
                Catch ex As Exception
                End Try
            End If
            Refresh()
        Catch ex2 As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Right-click builds a new menu each time. With a selection, the first entry starts as
    ''' "Nothing" and is then renamed to the selected network's name, and subitems 2 and 3 give the
    ''' managed range. With no selection, the menu offers only adding a network.
    ''' </summary>
    Private Sub AllNetworks_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AllNetworks.MouseUp
        Try
            Dim pnt As Point
            If e.Button = MouseButtons.Right Then
                If AllNetworks.SelectedIndices.Count > 0 Then
                    MNU = New ContextMenu

                    MNU.MenuItems.Add(New MenuItem("Nothing"))
                    MNU.MenuItems.Add(New MenuItem("-"))
                    MNU.MenuItems.Add(New MenuItem("Update Network", New EventHandler(AddressOf UpdateNetwork_Click)))
                    MNU.MenuItems.Add(New MenuItem("Probe Network", New EventHandler(AddressOf ForceProbe_Click)))
                    MNU.MenuItems.Add(New MenuItem("-"))
                    MNU.MenuItems.Add(New MenuItem("Manages Network the range from:"))
                    MNU.MenuItems.Add(New MenuItem(AllNetworks.Items(AllNetworks.SelectedIndices(0)).SubItems(2).Text & " through " & AllNetworks.Items(AllNetworks.SelectedIndices(0)).SubItems(3).Text))
                    MNU.MenuItems.Add(New MenuItem("-"))
                    MNU.MenuItems.Add(New MenuItem("Remove Network", New EventHandler(AddressOf DelNetwork_Click)))

                    ' Converts the click from list coordinates to screen coordinates and then to
                    ' the active form's client coordinates, because the menu is shown relative to
                    ' Form.ActiveForm.
                    pnt = Form.ActiveForm.PointToClient(AllNetworks.PointToScreen(New Point(e.X, e.Y)))
                    MNU.MenuItems.Item(0).Text = AllNetworks.Items(AllNetworks.SelectedIndices(0)).Text
                Else
                    MNU = New ContextMenu
                    MNU.MenuItems.Add(New MenuItem("Add a New Network to Manage", New EventHandler(AddressOf AddRange_Click)))
                    pnt = Form.ActiveForm.PointToClient(AllNetworks.PointToScreen(New Point(e.X, e.Y)))
                End If
                MNU.Show(Form.ActiveForm, pnt)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The probe must be at least 2 as a Double, so 1.5 is rejected. The snapshot interval must not
    ''' be below the probe, and equal values pass. The second check uses CInt, which rounds:
    ''' NetProbe 2.4 compares as 2. Example: probe 5 with snapshot 3 is rejected, while 5 with 5
    ''' saves both values.
    ''' </summary>
    Private Sub SaveNetOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveNetOptions.Click
        If CDbl(NetProbe.Text) < 2 Then
            MsgBox("Your Network Probe must be Greater than 1 minute", MsgBoxStyle.Exclamation, "Saving Options")
        Else
            If CInt(SnapProbe.Text) < CInt(NetProbe.Text) Then
                MsgBox("Your Network Probe must be less than your Snap Shot Interval", MsgBoxStyle.Exclamation, "Saving Options")
            Else
                Manager.saveOptions("NetProbe", NetProbe.Text, Token)
                Manager.saveOptions("SnapProbe", SnapProbe.Text, Token)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Refuses to remove the last remaining network. After confirmation, the matching NetworkCol
    ''' entry is packed as name, start IP, end IP and network IP joined by "-,-".
    ''' </summary>
    Private Sub DelNetwork_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DelNetwork.Click
        Try
            If AllNetworks.Items.Count = 1 Then
                MsgBox("You must have at least one network.", MsgBoxStyle.Exclamation, "Remove a Network")
            Else
                If AllNetworks.SelectedIndices.Count > 0 Then
                    If MsgBox("Are you sure you wish to delete this network?" & vbCrLf & AllNetworks.Items(AllNetworks.SelectedIndices(0)).Text & "(" & AllNetworks.Items(AllNetworks.SelectedIndices(0)).SubItems(1).Text & ")", MsgBoxStyle.YesNo, "Network Removal") = MsgBoxResult.Yes Then
                        Dim i As Long
                        Dim addr As String
                        ' Indexes from 1 to Count. The loop has no Exit For, so when several names
                        ' match case-insensitively, the last match supplies addr.
                        For i = 1 To NetworkCol.Count()
                            If UCase(NetworkCol(i).NetworkName) = UCase(AllNetworks.Items(AllNetworks.SelectedIndices(0)).Text) Then
                                addr = (NetworkCol(i).NetworkName & "-,-" & NetworkCol(i).StartIp & "-,-" & NetworkCol(i).EndIp & "-,-" & NetworkCol(i).NetworkIp)
                            End If
                        Next

                        ' Action code 1 is passed with the packed record, and Network_Action runs
                        ' on a thread-pool thread. The list view itself is not changed here.
                        Dim netevent As New ManagerCalls(Me, addr, 1)
                        ThreadPool.QueueUserWorkItem(AddressOf netevent.Network_Action)
                    End If
                Else
                    MsgBox("Please choose a network to remove.", MsgBoxStyle.Exclamation, "Remove a Network")
                End If
            End If
        Catch ex As Exception
            MsgBox("Please highlight a network you wish to update.", MsgBoxStyle.Exclamation, "Network Update")
        End Try
    End Sub
    ''' <summary>
    ''' Opens the MSI form with a new empty MSIobj and mode 0. UpdateMSI_Click opens the same form
    ''' with an existing object and mode 1.
    ''' </summary>
    Private Sub AddMSI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddMSI.Click
        Dim msiobj As New MSIobj
        Dim frmMSI As New MSI(Me, msiobj, 0)
        frmMSI.Show()
    End Sub
    ''' <summary>
    ''' Only the first case-insensitive name match is used, and the loop exits after it whether or
    ''' not the user confirms. The record lists name, URL, auth flag, user and password, each
    ''' followed by "-,-". It is sent synchronously through Manager.MSIAction with action 1 and
    ''' Token.
    ''' </summary>
    Private Sub RMMSI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RMMSI.Click
        Try
            If AllMSI.SelectedIndices.Count = 0 Then
                MsgBox("Please select an MSI Package to remove.", MsgBoxStyle.Exclamation, "MSI Removal")
            Else
                Dim i As Long
                Dim addr As String
                For i = 1 To MSICol.Count()
                    If UCase(MSICol(i).MSIName) = UCase(AllMSI.Items(AllMSI.SelectedIndices(0)).Text) Then
                        If MsgBox("Are you sure you wish to delete this MSI Reference?" & vbCrLf & AllMSI.Items(AllMSI.SelectedIndices(0)).Text, MsgBoxStyle.YesNo, "Remove MSI") = MsgBoxResult.Yes Then
                            addr = (MSICol(i).MSIName & "-,-")
                            addr = (addr & MSICol(i).MSIurl & "-,-")
                            addr = (addr & MSICol(i).MSI_RequireAuth & "-,-")
                            addr = (addr & MSICol(i).MSIUser & "-,-")
                            addr = (addr & MSICol(i).MSIPass & "-,-")
                            Call Manager.MSIAction(addr, 1, Token, "")
                        End If
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Passes the existing MSICol entry, cast to MSIobj, to the MSI form in mode 1. The first name
    ''' match wins.
    ''' </summary>
    Private Sub UpdateMSI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateMSI.Click
        Try
            If AllMSI.SelectedIndices.Count = 0 Then
                MsgBox("Please select an MSI Package to update.", MsgBoxStyle.Exclamation, "MSI Update")
            Else
                Dim i As Long
                Dim msiobj As MSIobj
                For i = 1 To MSICol.Count()
                    If UCase(MSICol(i).MSIName) = UCase(AllMSI.Items(AllMSI.SelectedIndices(0)).Text) Then
                        msiobj = CType(MSICol(i), MSIobj)
                        Dim frmMSI As New MSI(Me, msiobj, 1)
                        frmMSI.Show()
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Queues the probe by the selected network's name. The success box appears right after
    ''' queuing, before the worker has run, so it confirms only that the request was queued.
    ''' </summary>
    Private Sub ForceProbe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ForceProbe.Click
        Try
            If AllNetworks.SelectedIndices.Count > 0 Then
                Dim probe As New ManagerCalls(Me, AllNetworks.Items(AllNetworks.SelectedIndices(0)).Text, 0)
                ThreadPool.QueueUserWorkItem(AddressOf probe.ForceProbe)
                MsgBox("Success" & vbCrLf & "A Network Probe request has been sent to the server for the following Netowrk" & vbCrLf & AllNetworks.Items(AllNetworks.SelectedIndices(0)).Text, MsgBoxStyle.Information, "Network Probe Success")
            Else
                MsgBox("Please choose a network to probe.", MsgBoxStyle.Exclamation, "Network Probe Error")
            End If
        Catch ex As Exception
            MsgBox("Please highlight a network you wish to probe.", MsgBoxStyle.Exclamation, "Network Probe Error")
        End Try
    End Sub
    Private Sub AllNetworks_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllNetworks.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' When checked, the box appends a column, so report columns appear in the order the boxes were
    ''' checked. When unchecked, it removes the first column with the same header. RefreshReport
    ''' runs in both cases. C2 to C8 follow the same pattern with their own headers.
    ''' </summary>
    Private Sub C1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles C1.CheckedChanged
        If C1.Checked = True Then
            AllReports.Columns.Add("Computer Name", 120, System.Windows.Forms.HorizontalAlignment.Left)
        Else
            Dim i As Short
            For i = 0 To AllReports.Columns.Count()
                If AllReports.Columns(i).Text = "Computer Name" Then
                    AllReports.Columns.Remove(AllReports.Columns(i))
                    Exit For
                End If
            Next
        End If
        RefreshReport()
    End Sub
    Private Sub C2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles C2.CheckedChanged
        If C2.Checked = True Then
            AllReports.Columns.Add("IP Address", 120, System.Windows.Forms.HorizontalAlignment.Left)
        Else
            Dim i As Short
            For i = 0 To AllReports.Columns.Count()
                If AllReports.Columns(i).Text = "IP Address" Then
                    AllReports.Columns.Remove(AllReports.Columns(i))
                    Exit For
                End If
            Next
        End If
        RefreshReport()
    End Sub
    Private Sub C3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles C3.CheckedChanged
        If C3.Checked = True Then
            AllReports.Columns.Add("MAC Address", 120, System.Windows.Forms.HorizontalAlignment.Left)
        Else
            Dim i As Short
            For i = 0 To AllReports.Columns.Count()
                If AllReports.Columns(i).Text = "MAC Address" Then
                    AllReports.Columns.Remove(AllReports.Columns(i))
                    Exit For
                End If
            Next
        End If
        RefreshReport()
    End Sub
    Private Sub C4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles C4.CheckedChanged
        If C4.Checked = True Then
            AllReports.Columns.Add("Operating System", 120, System.Windows.Forms.HorizontalAlignment.Left)
        Else
            Dim i As Short
            For i = 0 To AllReports.Columns.Count()
                If AllReports.Columns(i).Text = "Operating System" Then
                    AllReports.Columns.Remove(AllReports.Columns(i))
                    Exit For
                End If
            Next
        End If
        RefreshReport()
    End Sub
    Private Sub C5_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles C5.CheckedChanged
        If C5.Checked = True Then
            AllReports.Columns.Add("Date Discovered", 120, System.Windows.Forms.HorizontalAlignment.Left)
        Else
            Dim i As Short
            For i = 0 To AllReports.Columns.Count()
                If AllReports.Columns(i).Text = "Date Discovered" Then
                    AllReports.Columns.Remove(AllReports.Columns(i))
                    Exit For
                End If
            Next
        End If
        RefreshReport()
    End Sub
    Private Sub C6_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles C6.CheckedChanged
        If C6.Checked = True Then
            AllReports.Columns.Add("Last Date on Network", 120, System.Windows.Forms.HorizontalAlignment.Left)
        Else
            Dim i As Short
            For i = 0 To AllReports.Columns.Count()
                If AllReports.Columns(i).Text = "Last Date on Network" Then
                    AllReports.Columns.Remove(AllReports.Columns(i))
                    Exit For
                End If
            Next
        End If
        RefreshReport()
    End Sub
    Private Sub C7_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles C7.CheckedChanged
        If C7.Checked = True Then
            AllReports.Columns.Add("Hard Drive Space", 120, System.Windows.Forms.HorizontalAlignment.Left)
        Else
            Dim i As Short
            For i = 0 To AllReports.Columns.Count()
                If AllReports.Columns(i).Text = "Hard Drive Space" Then
                    AllReports.Columns.Remove(AllReports.Columns(i))
                    Exit For
                End If
            Next
        End If
        RefreshReport()
    End Sub
    Private Sub C8_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles C8.CheckedChanged
        If C8.Checked = True Then
            AllReports.Columns.Add("RAM", 120, System.Windows.Forms.HorizontalAlignment.Left)
        Else
            Dim i As Short
            For i = 0 To AllReports.Columns.Count()
                If AllReports.Columns(i).Text = "RAM" Then
                    AllReports.Columns.Remove(AllReports.Columns(i))
                    Exit For
                End If
            Next
        End If
        RefreshReport()
    End Sub
    ''' <summary>
    ''' The timer counter is set to 1 and the timer started before the search is queued on the
    ''' thread pool. The button is disabled so it cannot start another search until something
    ''' re-enables it.
    ''' </summary>
    Private Sub StartSoftSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StartSoftSearch.Click
        Dim SearchSoft As New ManagerCalls(Me, SearchQuery.Text, 0)
        SearchTimer = 1
        SoftwareSearchTimer.Enabled = True
        StartSoftSearch.Enabled = False
        ThreadPool.QueueUserWorkItem(AddressOf SearchSoft.SearchSoftware)
    End Sub
End Class
