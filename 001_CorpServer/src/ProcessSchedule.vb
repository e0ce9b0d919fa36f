''' <summary>
''' Runs one schedule against the form's client list, filtering clients through IsGroup using the
''' schedule's group setting. StartSchedule first sends wake-on-LAN to each matching client if
''' enabled, then makes a second pass that sends each matching client either an infection request
''' with a shutdown action or scheduled update/scan events.
''' </summary>
Public Class ProcessSchedule
    Private Sch As Schedule
    Private Pform As Form1
    Public Sub New(ByVal S As Schedule, ByVal P As Form1)
        Sch = S
        Pform = P
    End Sub
    Public Sub StartSchedule(ByVal StateInfo As Object)
        Dim I As Long
        'wakeonlan
        If Sch.WakeOnLAN = "1" Then
            For I = 0 To Pform.ClientList.Count - 1
                If IsGroup(Pform.ClientList.Item(I).Group) Then
                    Pform.WakeOnLAN(Pform.ClientList.Item(I).MAC)
                End If
            Next
        End If

        For I = 0 To Pform.ClientList.Count - 1
            If IsGroup(Pform.ClientList.Item(I).Group) Then

                ' ScheduledScan "2" takes precedence, so WindowsUpdate is ignored for that
                ' schedule.
                If Sch.ScheduledScan = "2" Then
                    Pform.GetInfections(Pform.ClientList.Item(I).MAC, Pform.ClientList.Item(I).IPAddress, 12, "SHUTDOWN", "")
                Else
                    ' With both flags set, a client gets two calls with the same payload,
                    ' differing only in the final 0 or 1.
                    If Sch.WindowsUpdate = "1" Then
                        Pform.ExecScheduledEvent(Pform.ClientList.Item(I).MAC, Pform.ClientList.Item(I).IPAddress, "SETUPD:" & Sch.NextEvent, 0)
                    End If
                    If Sch.ScheduledScan = "1" Then
                        Pform.ExecScheduledEvent(Pform.ClientList.Item(I).MAC, Pform.ClientList.Item(I).IPAddress, "SETUPD:" & Sch.NextEvent, 1)
                    End If
                End If
            End If
        Next

    End Sub

    Private Function IsGroup(ByVal Group As String) As Boolean
        Dim I As Long
        IsGroup = False
        If Sch.Group = "All Groups & Network Computers" Then
            IsGroup = True
        Else
            ' The default group matches only clients whose group is absent from GroupList,
            ' compared case-insensitively, e.g. group "sales" against listed "Sales" gives False.
            If Sch.Group = "Default Group" Then
                IsGroup = True
                For I = 1 To Pform.GroupList.Count
                    If Group.ToUpper = Pform.GroupList.Item(I).ToUpper Then
                        IsGroup = False
                        Exit For
                    End If
                Next
            Else
                ' Any other group name needs a case-insensitive exact match.
                If Group.ToUpper = Sch.Group.ToUpper Then IsGroup = True
            End If
        End If
    End Function
End Class
