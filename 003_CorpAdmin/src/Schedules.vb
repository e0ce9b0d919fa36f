''' <summary>
''' A Windows form that creates or edits one scheduled event for the parent Form1, which supplies
''' the event list, the group collection, the manager and the token. The constructor stores the
''' parent, a mode flag and the current event name, then calls LoadS. In edit mode LoadS fills the
''' controls from the matching ScheduleList entry; in either mode it then fills the group list.
''' Save_Click checks the inputs, joins them into one comma-separated line and hands that line to
''' Pform.Manager.ScheduleAction. The two CheckedChanged handlers keep the action checkboxes
''' consistent: E3 excludes the other actions, and E2DD is usable only when E2 is checked.
''' </summary>
Public Class Schedules
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Mode flag: 0 means a new event. LoadS fills the controls only when it is 1, while Save_Click
    ''' treats any nonzero value as an edit of CurrS.
    ''' </summary>
    Private Action As Short = 0
    Private CurrS As String
    Private Pform As Form1

    Public Sub New(ByVal P As Form1, ByVal A As Short, Optional ByVal N As String = "")

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Pform = P
        Action = A
        CurrS = N
        ' LoadS must run after InitializeComponent because it writes into the designer-created
        ' controls.
        LoadS()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Schedules_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LoadS()
        Dim A As Long
        If Action = 1 Then
            ' ScheduleList is walked from index 0, while GroupCol below is walked from 1. Names
            ' match case-insensitively, and the first match ends the search.
            For A = 0 To Pform.ScheduleList.Count - 1
                If UCase(Pform.ScheduleList.Item(A).Name) = UCase(CurrS) Then
                    EventName.Text = CurrS
                    ' The name is locked because Save_Click builds an edit from CurrS, not from
                    ' this text box.
                    EventName.Enabled = False
                    Groups.Text = Pform.ScheduleList.Item(A).Group
                    If Pform.ScheduleList.Item(A).WakeonLan = "1" Then
                        WOL.Checked = True
                    Else
                        WOL.Checked = False
                    End If
                    If Pform.ScheduleList.Item(A).WindowsUpdate = "1" Then
                        E1.Checked = True
                    Else
                        E1.Checked = False
                    End If
                    ' A ScheduledScan of "2" selects E3, then clears and disables the other
                    ' actions, as E3_CheckedChanged does.
                    If Pform.ScheduleList.Item(A).ScheduledScan = "1" Then
                        E2.Checked = True
                    ElseIf Pform.ScheduleList.Item(A).ScheduledScan = "2" Then
                        E3.Checked = True
                        E1.Checked = False
                        E2.Checked = False
                        E2DD.Checked = False
                        E1.Enabled = False
                        E2.Enabled = False
                        E2DD.Enabled = False
                    Else
                        E2.Checked = False
                    End If
                    If Pform.ScheduleList.Item(A).Schedule_del = "1" Then
                        E2DD.Checked = True
                    Else
                        E2DD.Checked = False
                    End If
                    E1T.Text = Pform.ScheduleList.Item(A).S_Hour
                    ' S_Day digits become labels, so "3" shows "Every Wensday". These labels must
                    ' stay identical to the ones Save_Click maps back to digits. Any other value
                    ' leaves E1D unchanged.
                    Select Case Pform.ScheduleList.Item(A).S_Day
                        Case "0"
                            E1D.Text = "Every Day"
                        Case "1"
                            E1D.Text = "Every Monday"
                        Case "2"
                            E1D.Text = "Every Tuesday"
                        Case "3"
                            E1D.Text = "Every Wensday"
                        Case "4"
                            E1D.Text = "Every Thursday"
                        Case "5"
                            E1D.Text = "Every Friday"
                        Case "6"
                            E1D.Text = "Every Saturday"
                        Case "7"
                            E1D.Text = "Every Sunday"
                    End Select
                    Exit For
                End If
            Next
        End If
        ' The two fixed entries come first, then each GroupCol name. Setting Groups.Text earlier
        ' in edit mode keeps the saved group shown.
        Groups.Items.Add("All Groups & Network Computers")
        Groups.Items.Add("Default Group")
        For A = 1 To Pform.GroupCol.Count
            Groups.Items.Add(Pform.GroupCol.Item(A).GroupName)
        Next
    End Sub

    Private Sub E2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E2.CheckedChanged
        If E2.Checked Then
            E2DD.Enabled = True
        Else
            E2DD.Enabled = False
        End If
    End Sub

    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click
        ' At least one action among E1, E2 and E3 must be chosen.
        If E1.Checked = False And E2.Checked = False And E3.Checked = False Then
            MsgBox("Please choose an action to perform in this event.  For example, choose to run a windows update.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Scheduled Events")
            Exit Sub
        End If
        ' The placeholder texts are compared literally, so a placeholder left in place counts as
        ' no choice.
        If E1T.Text = "Choose a Time" Then
            MsgBox("Please choose a time for this event to run.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Scheduled Events")
            Exit Sub
        End If
        If E1D.Text = "Choose a Day" Then
            MsgBox("Please choose a Day for this event to run..", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Scheduled Events")
            Exit Sub
        End If

        ' Fields are joined in this order: name, E1 flag, day digit, time text, WOL flag, scan
        ' code, E2DD flag, group. For example, a new "Nightly" event with E1 and E2 checked,
        ' "Every Monday", time "02:00" and "Default Group" gives "Nightly,1,1,02:00,0,1,0,Default
        ' Group".
        Dim A, H As Long
        Dim Event_l As String
        Dim tSt As String
        Dim tg As String
        If Action = 0 Then
            ' The fields are joined with commas, so a name needs text and no comma of its own.
            If Trim(EventName.Text) = "" Or InStr(EventName.Text, ",") > 0 Then
                MsgBox("Please enter a name for this Scheduled Event, without commas.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Scheduled Events")
                Exit Sub
            End If
            ' The case-insensitive duplicate check runs only for new events, since edits keep
            ' their name.
            For A = 0 To Pform.ScheduleList.Count - 1
                If UCase(EventName.Text) = UCase(Pform.ScheduleList.Item(A).Name) Then
                    MsgBox("Please choose a different name for this Scheduled Event, the name you have chosen is already taken.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Scheduled Events")
                    Exit Sub
                End If
            Next
            Event_l = EventName.Text & ","
        Else
            Event_l = CurrS & ","
        End If

        If E1.Checked = True Then
            Event_l = Event_l & "1,"
        Else
            Event_l = Event_l & "0,"
        End If

        tSt = E1D.Text

        If tSt = "Every Day" Then
            Event_l = Event_l & "0,"
        ElseIf tSt = "Every Monday" Then
            Event_l = Event_l & "1,"
        ElseIf tSt = "Every Tuesday" Then
            Event_l = Event_l & "2,"
        ElseIf tSt = "Every Wensday" Then
            Event_l = Event_l & "3,"
        ElseIf tSt = "Every Thursday" Then
            Event_l = Event_l & "4,"
        ElseIf tSt = "Every Friday" Then
            Event_l = Event_l & "5,"
        ElseIf tSt = "Every Saturday" Then
            Event_l = Event_l & "6,"
        ElseIf tSt = "Every Sunday" Then
            Event_l = Event_l & "7,"
        Else
            Event_l = Event_l & "7,"
        End If
        Event_l = Event_l & E1T.Text & ","

        If WOL.Checked = True Then
            Event_l = Event_l & "1,"
        Else
            Event_l = Event_l & "0,"
        End If

        ' The scan code is 1 for E2 and 2 for E3. E2 is tested first, but E3_CheckedChanged clears
        ' E2, so both are not normally checked.
        If E2.Checked = True Then
            Event_l = Event_l & "1,"
        ElseIf E3.Checked = True Then
            Event_l = Event_l & "2,"
        Else
            Event_l = Event_l & "0,"
        End If

        If E2DD.Checked = True Then
            Event_l = Event_l & "1,"
        Else
            Event_l = Event_l & "0,"
        End If


        ' A group name found in GroupCol is kept as typed.
        For H = 1 To Pform.GroupCol.Count
            If UCase(Pform.GroupCol.Item(H).GroupName) = UCase(Groups.Text) Then
                tg = Groups.Text
                Exit For
            End If
        Next
        ' An unassigned String compares equal to "" in VB, so this branch runs when no group
        ' matched. The special entry is kept, and anything else, including empty or unknown text,
        ' becomes "Default Group".
        If tg = "" Then
            If Groups.Text = "All Groups & Network Computers" Then
                tg = "All Groups & Network Computers"
            Else
                tg = "Default Group"
            End If
        End If

        Event_l = Event_l & tg
        ' Code 0 adds a new event. Code 2 edits one and also passes CurrS as the name being
        ' replaced.
        If Action = 0 Then
            Pform.Manager.ScheduleAction(Event_l, 0, Pform.Token, "")
        Else
            Pform.Manager.ScheduleAction(Event_l, 2, Pform.Token, CurrS)
        End If
        Me.Close()

    End Sub

    Private Sub E1D_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E1D.SelectedIndexChanged

    End Sub

    Private Sub E3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles E3.CheckedChanged
        ' Checking E3 clears and locks the other actions. Unchecking it re-enables all three,
        ' including E2DD, whatever the state of E2.
        If E3.Checked Then
            E1.Checked = False
            E2.Checked = False
            E2DD.Checked = False
            E1.Enabled = False
            E2.Enabled = False
            E2DD.Enabled = False
        Else
            E1.Enabled = True
            E2.Enabled = True
            E2DD.Enabled = True
        End If
    End Sub
End Class
