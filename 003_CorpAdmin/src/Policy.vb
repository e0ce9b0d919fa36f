''' <summary>
''' Edits the protection policy of the one group held in Group, and uses the parent Form1's Manager
''' and Token for every server call. On load, GetPolicy returns a comma-separated string whose first
''' seven fields set the mode radios, the real-time switch, the cpu level radios and four rtp
''' checkboxes. The switch has no separate flag: the caption "Turn OFF" on RTP_on means it is
''' currently on, and RTP_Enabled and RTP_Disabled keep that caption, its image and the dependent
''' controls in step. Saving reads the same controls back, either as one saveOptions call per key
''' for "Default Group" or as a single comma string passed to savePolicy.
''' </summary>
Public Class Policy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parent form that supplies Manager and Token. Only the constructor sets it, so the form must
    ''' be built through New(P, G) before Load runs.
    ''' </summary>
    Dim PForm As Form1
    Dim Group As String

    Public Sub New(ByVal P As Form1, ByVal G As String)
        MyBase.New()

        InitializeComponent()

        PForm = P
        Group = G
    End Sub


    ''' <summary>
    ''' Shows the switch as off. The "Turn ON" caption is also the state that the click handler and
    ''' both save paths read. The cpu and rtp options are greyed out but keep their checked values.
    ''' </summary>
    Sub RTP_Disabled()
        RTP_on.Text = "Turn ON"
        RTP_on.ImageIndex = 0
        cpu0.Enabled = False : cpu2.Enabled = False
        cpu3.Enabled = False : cpu4.Enabled = False
        rtp_1.Enabled = False : rtp_2.Enabled = False
        rtp_3.Enabled = False : rtp_4.Enabled = False
    End Sub

    Sub RTP_Enabled()
        RTP_on.Text = "Turn OFF"
        RTP_on.ImageIndex = 1
        cpu0.Enabled = True : cpu2.Enabled = True
        cpu3.Enabled = True : cpu4.Enabled = True
        rtp_1.Enabled = True : rtp_2.Enabled = True
        rtp_3.Enabled = True : rtp_4.Enabled = True
    End Sub

    ''' <summary>
    ''' Toggles by caption: "Turn OFF" means the switch is currently on, so it turns off and
    ''' returns. Any other caption turns it on.
    ''' </summary>
    Private Sub RTP_on_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTP_on.Click
        If RTP_on.Text = "Turn OFF" Then
            RTP_Disabled()
            Exit Sub
        End If

        RTP_Enabled()

    End Sub

    Private Sub Policy_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'we need to retrieve the current policy
        Dim Value As String = PForm.Manager.GetPolicy(Group, PForm.Token)
        ' NO_GROUP comes back from the server in place of a policy. The form stays open with its
        ' designer defaults.
        If Value = "NO_GROUP" Then
            Label1.Text = "Unable to retrieve Group Policy(data sync error, please try again soon)"
            Exit Sub
        End If

        Dim Parts() As String = Split(Value, ",")
        ' UBound is the last index, so fewer than seven fields (indexes 0 to 6) would make the
        ' reads below fail. For example, "1,1,2,1,0,1" has UBound 5 and is rejected.
        If UBound(Parts) < 6 Then
            Label1.Text = "Unable to load policy, please try again"
            Exit Sub
        End If

        ' The first field may carry the group name wrapped as ";Default Group;" before the mode
        ' digit, so ";Default Group;1" becomes "1". Any other prefix stays in place and is read as
        ' mode 0.
        Dim tmp As String = Replace$(Parts(0), ";Default Group;", "")
        If tmp = "1" Then
            Mode1.Checked = True
        Else
            Mode0.Checked = True
        End If

        If Parts(1) = "1" Then
            RTP_Enabled()
        Else
            RTP_Disabled()
        End If

        ' Level digits 0 to 3 map to cpu0, cpu2, cpu3 and cpu4. Any other value leaves the
        ' designer's selection.
        If Parts(2) = "3" Then
            cpu4.Checked = True
        ElseIf Parts(2) = "2" Then
            cpu3.Checked = True
        ElseIf Parts(2) = "1" Then
            cpu2.Checked = True
        ElseIf Parts(2) = "0" Then
            cpu0.Checked = True
        End If

        If Parts(3) = "1" Then
            rtp_1.Checked = True
        Else
            rtp_1.Checked = False
        End If

        If Parts(4) = "1" Then
            rtp_2.Checked = True
        Else
            rtp_2.Checked = False
        End If

        If Parts(5) = "1" Then
            rtp_3.Checked = True
        Else
            rtp_3.Checked = False
        End If

        If Parts(6) = "1" Then
            rtp_4.Checked = True
        Else
            rtp_4.Checked = False
        End If

    End Sub

#Region "Specified Properties"
    ''' <summary>
    ''' Writes each setting under its own key: Mode, M for the switch, M1 for the cpu level, and M2
    ''' to M4 and BP for the four checkboxes. All use the same digit encoding that Load reads.
    ''' </summary>
    Private Sub SaveDefault()
        If Mode1.Checked = True Then
            PForm.Manager.saveOptions("Mode", "1", PForm.Token)
        Else
            PForm.Manager.saveOptions("Mode", "0", PForm.Token)
        End If

        If RTP_on.Text = "Turn OFF" Then
            PForm.Manager.saveOptions("M", "1", PForm.Token)
        Else
            PForm.Manager.saveOptions("M", "0", PForm.Token)
        End If

        ' Only the checked radio sends M1, with the same 0 to 3 mapping Load uses.
        If cpu0.Checked = True Then
            PForm.Manager.saveOptions("M1", "0", PForm.Token)
        End If

        If cpu2.Checked = True Then
            PForm.Manager.saveOptions("M1", "1", PForm.Token)
        End If

        If cpu3.Checked = True Then
            PForm.Manager.saveOptions("M1", "2", PForm.Token)
        End If

        If cpu4.Checked = True Then
            PForm.Manager.saveOptions("M1", "3", PForm.Token)
        End If

        If rtp_1.Checked = True Then
            PForm.Manager.saveOptions("M2", "1", PForm.Token)
        Else
            PForm.Manager.saveOptions("M2", "0", PForm.Token)
        End If

        If rtp_2.Checked = True Then
            PForm.Manager.saveOptions("M3", "1", PForm.Token)
        Else
            PForm.Manager.saveOptions("M3", "0", PForm.Token)
        End If

        If rtp_3.Checked = True Then
            PForm.Manager.saveOptions("M4", "1", PForm.Token)
        Else
            PForm.Manager.saveOptions("M4", "0", PForm.Token)
        End If

        If rtp_4.Checked = True Then
            PForm.Manager.saveOptions("BP", "1", PForm.Token)
        Else
            PForm.Manager.saveOptions("BP", "0", PForm.Token)
        End If
    End Sub

#End Region

    Private Sub SavePolicy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavePolicy.Click
        ' The default group is stored as separate options rather than as a policy string, and the
        ' form closes right after.
        If Group = "Default Group" Then
            SaveDefault()
            MsgBox("Successfully Saved Policy" & vbNewLine & "New Policy will be distributed to all computers in this group." & vbNewLine & "This may take a couple of minutes for every PC to acquire this policy.", 64, "New Policy Updated!")
            Me.Close() : Exit Sub
        End If

        ' Builds "Group,mode,switch,level,r1,r2,r3,r4," with a trailing comma. For example, group
        ' "Sales", mode 1, switch on, cpu3 and only rtp_1 checked gives "Sales,1,1,2,1,0,0,0,".
        Dim Policy As String = Group & ","
        If Mode1.Checked = True Then
            Policy = Policy & "1,"
        Else
            Policy = Policy & "0,"
        End If

        If RTP_on.Text = "Turn OFF" Then
            Policy = Policy & "1,"
        Else
            Policy = Policy & "0,"
        End If

        If cpu0.Checked = True Then
            Policy = Policy & "0,"
        End If

        If cpu2.Checked = True Then
            Policy = Policy & "1,"
        End If

        If cpu3.Checked = True Then
            Policy = Policy & "2,"
        End If

        If cpu4.Checked = True Then
            Policy = Policy & "3,"
        End If

        If rtp_1.Checked = True Then
            Policy = Policy & "1,"
        Else
            Policy = Policy & "0,"
        End If

        If rtp_2.Checked = True Then
            Policy = Policy & "1,"
        Else
            Policy = Policy & "0,"
        End If

        If rtp_3.Checked = True Then
            Policy = Policy & "1,"
        Else
            Policy = Policy & "0,"
        End If

        If rtp_4.Checked = True Then
            Policy = Policy & "1,"
        Else
            Policy = Policy & "0,"
        End If

        ' The whole policy goes in one call, and the confirmation and close follow it directly.
        PForm.Manager.savePolicy(Policy, PForm.Token)
        MsgBox("Successfully Saved Policy" & vbNewLine & "New Policy will be distributed to all computers in this group." & vbNewLine & "This may take a couple of minutes for every PC to acquire this policy.", 64, "New Policy Updated!")
        Me.Close()
    End Sub

End Class
