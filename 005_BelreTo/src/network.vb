''' <summary>
''' Dialog that takes a network name and an address range from two address controls, checks them,
''' and appends the network as a row to the owning form's AllNetworks list. The first three octets
''' typed into NetIP1 are copied into NetIP2 as they change, so the range differs only in its last
''' octet. A successful add enables the owner's btn_next2 and closes the dialog.
''' </summary>
Public Class network
    ''' <summary>
    ''' Set once in the constructor. Every duplicate check and the final add go through this form's
    ''' list.
    ''' </summary>
    Private PForm As Form1

    Public Sub New(ByVal P As Form1)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        PForm = P
    End Sub

    Private Sub AddNet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNet.Click
        ' Stripping spaces first means a name of only blanks, such as "   ", counts as empty.
        If Replace(NetName.Text, " ", "") = "" Then
            MsgBox("Please enter a Name for this network", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Network Manager")
            Return
        Else
            If NetIP1.RangeAValue = 0 Then
                MsgBox("Please enter a valid ip address", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Network Manager")
                Return
            ElseIf NetIP1.RangeDValue = NetIP2.RangeDValue Then
                MsgBox("Please enter a valid ip address range." & Chr(13) & Chr(10) & "Your starting range cannot be your ending range.", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Network Manager")
                Return
            ElseIf NetIP1.RangeDValue > NetIP2.RangeDValue Then
                MsgBox("Your starting range cannot be greater than your ending range.", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Network Manager")
                Return
            Else
                Dim a As Integer
                For a = 0 To PForm.AllNetworks.Items.Count - 1
                    ' The comparison ignores case, so "Office" matches an existing "OFFICE".
                    If UCase(NetName.Text) = UCase(PForm.AllNetworks.Items(a).Text) Then
                        MsgBox("The Network name you have chosen already exists", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Network Manager")
                        Return
                    End If
                Next
                For a = 0 To PForm.AllNetworks.Items.Count - 1
                    If (UCase(NetIP1.RangeAValue & "." & NetIP1.RangeBValue & "." & NetIP1.RangeCValue & "." & NetIP1.RangeDValue) = UCase(PForm.AllNetworks.Items(a).SubItems(1).Text)) And (UCase(NetIP1.RangeAValue & "." & NetIP1.RangeBValue & "." & NetIP1.RangeCValue & "." & NetIP2.RangeDValue) = UCase(PForm.AllNetworks.Items(a).SubItems(2).Text)) Then
                        MsgBox("The Network range you have chosen already exists", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Network Manager")
                        Return
                    End If
                Next
                PForm.AllNetworks.Items.Add(NetName.Text)
                ' Start goes to SubItems(1) and end to SubItems(2), the same indices the range
                ' check reads.
                PForm.AllNetworks.Items(PForm.AllNetworks.Items.Count - 1).SubItems.Add(NetIP1.RangeAValue & "." & NetIP1.RangeBValue & "." & NetIP1.RangeCValue & "." & NetIP1.RangeDValue)
                PForm.AllNetworks.Items(PForm.AllNetworks.Items.Count - 1).SubItems.Add(NetIP1.RangeAValue & "." & NetIP1.RangeBValue & "." & NetIP1.RangeCValue & "." & NetIP2.RangeDValue)
                If PForm.AllNetworks.Items.Count = 0 Then
                    PForm.btn_next2.Enabled = False
                Else
                    PForm.btn_next2.Enabled = True
                End If
                Me.Close()
            End If
        End If
    End Sub

    Private Sub NetIP1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetIP1.Load

    End Sub

    Private Sub NetIP1_rangeAChanged() Handles NetIP1.rangeAChanged
        ' These three handlers keep NetIP2's leading octets equal to NetIP1's.
        NetIP2.RangeAValue = NetIP1.RangeAValue
    End Sub

    Private Sub NetIP1_rangeBChanged() Handles NetIP1.rangeBChanged
        NetIP2.RangeBValue = NetIP1.RangeBValue
    End Sub

    Private Sub NetIP1_rangeCChanged() Handles NetIP1.rangeCChanged
        NetIP2.RangeCValue = NetIP1.RangeCValue
    End Sub
End Class
