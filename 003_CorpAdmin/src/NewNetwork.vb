''' <summary>
''' Lets the user add a network or edit one, naming it and giving an IPv4 address range, then writes
''' it back to the owning Form1. The constructor picks the mode: Action 0 starts a blank form, and a
''' positive Action loads that item of ParentForm1.NetworkCol. The Range1 octet-change handlers copy
''' the first three octets into Range2's disabled boxes, so both ends share one prefix.
''' CheckAll_Click validates the input, builds a NetworkOBJ, stores it in the collection, reports it
''' through Manager.NetworkAction and closes the form.
''' </summary>
Public Class NewNetwork

    Public Sub New(ByRef PForm As Form1, ByVal Action1 As Short)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        ParentForm1 = PForm
        Action = Action1

        If Action > 0 Then
            CheckAll.Text = "Update Network"
            NetworkName.Text = ParentForm1.NetworkCol.Item(Action).NetworkName

            TArr = Split(ParentForm1.NetworkCol.Item(Action).StartIP, ".")
            Range1.txtRA.Text = TArr(0)
            Range1.txtRB.Text = TArr(1)
            Range1.txtRC.Text = TArr(2)
            Range1.txtRD.Text = TArr(3)

            TArr = Split(ParentForm1.NetworkCol.Item(Action).EndIP, ".")
            Range2.txtRA.Text = TArr(0)
            Range2.txtRB.Text = TArr(1)
            Range2.txtRC.Text = TArr(2)
            Range2.txtRD.Text = TArr(3)
        End If


    End Sub

    Dim ParentForm1 As Form1
    Dim Action As Short

    Private TArr() As String

    Private Sub Range1_rangeAChanged() Handles Range1.rangeAChanged
        Range2.txtRA.Text = Range1.txtRA.Text
    End Sub

    Private Sub Range1_rangeBChanged1() Handles Range1.rangeBChanged
        Range2.txtRB.Text = Range1.txtRB.Text
    End Sub

    Private Sub Range1_rangeCChanged1() Handles Range1.rangeCChanged
        Range2.txtRC.Text = Range1.txtRC.Text
    End Sub

    Private Sub CheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAll.Click
        Dim Counter As Long
        Dim Network As Form1.NetworkOBJ
        Dim Log As String

        ' Only the last octets are compared, as numbers, because the first three octets are
        ' mirrored from Range1. The range must run upwards.
        If Val(Range1.txtRD.Text) >= Val(Range2.txtRD.Text) Then
            MsgBox("Please enter a different starting and ending range" & vbNewLine & "For Example: 192.168.1.0 - 192.168.1.255", MsgBoxStyle.Exclamation, "Network Range Error")
            Exit Sub
        End If

        If NetworkName.Text = "" Then
            MsgBox("Please enter a Network Name." & vbNewLine & "Example: Corporate Office Network", MsgBoxStyle.Exclamation, "Network Name Error")
            Exit Sub

        End If

        ' Counter skips the item being edited, so an update may keep its own name. The comparison
        ' ignores case: "Office" clashes with "OFFICE".
        For Counter = 1 To ParentForm1.NetworkCol.Count
            If Counter <> Action Then
                If UCase(ParentForm1.NetworkCol.Item(Counter).NetworkName) = UCase(NetworkName.Text) Then
                    MsgBox("The Network Name you entered already exists." & vbNewLine & "Please enter a new network name!", MsgBoxStyle.Exclamation, "Network Name Error")
                    Exit Sub
                End If
            End If
        Next

        Network = New Form1.NetworkOBJ
        Network.NetworkName = NetworkName.Text
        Network.NetworkIp = Range1.txtRA.Text & "." & Range1.txtRB.Text & "." & Range1.txtRC.Text & ".0"
        Network.StartIp = Range1.txtRA.Text & "." & Range1.txtRB.Text & "." & Range1.txtRC.Text & "." & Range1.txtRD.Text
        Network.EndIp = Range1.txtRA.Text & "." & Range1.txtRB.Text & "." & Range1.txtRC.Text & "." & Range2.txtRD.Text
        Log = Log & Network.NetworkName & "-,-" & Network.StartIp & "-,-" & Network.EndIp & "-,-" & Network.NetworkIp
        If Action > 0 Then
            ParentForm1.UpdateNetCol(Network, Action)
            ' An update passes code 2 and the edited index. An addition passes code 0 and index 0.
            ParentForm1.Manager.NetworkAction(Log, 2, ParentForm1.Token, Action)
        Else
            ParentForm1.NetworkCol.Add(Network)
            ParentForm1.Manager.NetworkAction(Log, 0, ParentForm1.Token, 0)
        End If
        Me.Close()
    End Sub

    Private Function NumbersOnly(ByVal pstrChar As Char, ByVal oTextBox As System.Windows.Forms.TextBox) As Boolean
        ' InStr returns the dot's position, or 0 if there is none, so the And is true only when
        ' the text box already holds a dot.
        If (Convert.ToString(pstrChar) = "." And InStr(oTextBox.Text, ".")) Then
            Return True
        End If

        ' True means the key is blocked: any character that is not a dot, backspace or digit.
        Return Not Convert.ToString(pstrChar) = "." And _
               Not pstrChar = vbBack AndAlso _
               IIf(IsNumeric(pstrChar), False, True)
    End Function

    Private Sub Range1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Range1.Load

    End Sub

    Private Sub Range1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Range1.KeyPress
        ' Every key press is checked against Range1.txtRA's text, whichever octet box has focus.
        e.Handled = NumbersOnly(e.KeyChar, Range1.txtRA)
    End Sub

    Private Sub Range2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Range2.Load
        ' These stay read-only because the Range1 handlers keep them in step.
        Range2.txtRA.Enabled = False
        Range2.txtRB.Enabled = False
        Range2.txtRC.Enabled = False
    End Sub

    Private Sub NewNetwork_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
