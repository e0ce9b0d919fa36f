Imports System.IO
''' <summary>
''' Shows one client's stored snapshot, found by MAC address in the parent form's client list. It
''' can append a text report of what is on screen to a file.
''' </summary>
Public Class PCInfo
    Inherits System.Windows.Forms.Form

    Public Sub New(ByRef PF As Form1, ByVal MACaddress As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        PForm = PF
        MAC = MACaddress
    End Sub

    Private MAC As String
    Private ThisPC As Form1.ClientPC
    Private PCDetails() As String
    Private PForm As Form1
    Private Sub PCInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Labels with transparent backs draw their parent's background. Reparenting them onto PB
        ' makes its banner image show through behind them.
        PictureBox6.Parent = PB
        PictureBox7.Parent = PB
        IPAddress.Parent = PB
        MCaddress.Parent = PB
        Label3.Parent = PB
        Label4.Parent = PB
        Label12.Parent = PB
        Label1.Parent = PB
        Label2.Parent = PB
        Label6.Parent = PB
        snap.Parent = PB
        LGUSER.Parent = PB
        HostName.Parent = PB
        OSINFO.Parent = PB
        PCName.Parent = PB
        Dim i As Long = 1
        ' The match ignores case. ThisPC stays Nothing unless the MAC is present in ClientCol, and
        ' the lines below read it without a check.
        For i = 1 To PForm.ClientCol.Count
            If UCase(MAC) = UCase(PForm.ClientCol.Item(i).MAC) Then
                ThisPC = PForm.ClientCol.Item(i)
                Exit For
            End If
        Next
        Dim j As Integer
        Dim test As String
        PCDetails = Split(PForm.Manager.GetPCInfo(MAC, PForm.Token), vbCrLf)
        PCName.Text = ThisPC.AssignedName
        HostName.Text = ThisPC.PCName
        IPAddress.Text = ThisPC.IPAddress
        MCaddress.Text = MAC
        ' A reply with no line break splits into one element, and an empty reply does too. Either
        ' one shows the no-data panel.
        If UBound(PCDetails) < 1 Then
            NoDataPanel.Visible = True
        Else
            NoDataPanel.Visible = False
            For i = 0 To UBound(PCDetails)
                ' Each line starts with a 7-character tag such as "RAMUSE:". Lines with an unknown
                ' or shorter prefix are ignored.
                test = Microsoft.VisualBasic.Left(PCDetails(i), 7)
                If test = "LGUSER:" Then
                    LGUSER.Text = Replace(PCDetails(i), "LGUSER:", "")
                ElseIf test = "RAMUSE:" Then
                    ' The value is "total?used", so RAM(0) is total and RAM(1) is used.
                    Dim RAM() As String = Split(Replace(PCDetails(i), "RAMUSE:", ""), "?")
                    If UBound(RAM) < 1 Then
                        RAMUSE.Text = "No Data"
                    Else
                        RAMUSE.Text = "Used: " & RAM(1) & "  Total: " & RAM(0)
                    End If
                ElseIf test = "HRDUSE:" Then
                    Dim DRV() As String = Split(Replace(PCDetails(i), "HRDUSE:", ""), ",")
                    For j = 0 To UBound(DRV)
                        Dim SDRV() As String = Split(DRV(j), "?")
                        ' Listing stops at the first entry without a "?", such as the empty piece
                        ' after a trailing comma.
                        If UBound(SDRV) < 1 Then
                            Exit For
                        Else
                            HRDUSE.Items.Add(SDRV(0)).ImageIndex = 0
                            ' Item(j) is the row just added, which holds only while HRDUSE starts
                            ' empty and j matches the row count.
                            HRDUSE.Items.Item(j).SubItems.Add(SDRV(1))
                            ' Byte counts are divided by 1,000,000, not 1,048,576. For example,
                            ' 80,000,000,000 bytes shows as "80,000 MB". CLng throws on text that
                            ' is not numeric.
                            HRDUSE.Items.Item(j).SubItems.Add(FormatNumber(CLng(SDRV(2)) / (1000 * 1000), 0) & " MB")
                            HRDUSE.Items.Item(j).SubItems.Add(FormatNumber(CLng(SDRV(3)) / (1000 * 1000), 0) & " MB")
                        End If
                    Next
                ElseIf test = "INFECT:" Then
                    'not used yet!
                ElseIf test = "IEBHOS:" Then 'used
                    Dim IDM() As String = Split(Replace(PCDetails(i), "IEBHOS:", ""), ",")
                    For j = 0 To UBound(IDM)
                        Dim SI() As String = Split(IDM(j), "?")
                        If UBound(SI) < 1 Then
                            Exit For
                        Else
                            IECOM.Items.Add("BHO").ImageIndex = 1
                            IECOM.Items.Item(j).SubItems.Add(SI(0))
                            IECOM.Items.Item(j).SubItems.Add(SI(1))
                            IECOM.Items.Item(j).SubItems.Add("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Browser Helper Objects\")
                        End If
                    Next
                ElseIf test = "TOOLBR:" Then 'used
                    Dim TLIDM() As String = Split(Replace(PCDetails(i), "TOOLBR:", ""), ",")
                    Dim SI() As String
                    Dim l As Integer
                    For l = 0 To UBound(TLIDM)
                        SI = Split(TLIDM(l), "?")
                        If UBound(SI) < 1 Then
                            Exit For
                        Else
                            Dim Row As ListViewItem = IECOM.Items.Add("ToolBar")
                            Row.ImageIndex = 1
                            Row.SubItems.Add(SI(0))
                            Row.SubItems.Add(SI(1))
                            Row.SubItems.Add("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Toolbar\WebBrowser\")
                        End If
                    Next
                ElseIf test = "RUNAPP:" Then 'used
                    Dim RAPP() As String = Split(Replace(PCDetails(i), "RUNAPP:", ""), ",")
                    For j = 0 To UBound(RAPP)
                        RUNAPP.Items.Add(RAPP(j)).ImageIndex = 3
                    Next
                ElseIf test = "RUNSRT:" Then 'used
                    Dim SAPP() As String = Split(Replace(PCDetails(i), "RUNSRT:", ""), ",")
                    Dim SI() As String
                    For j = 0 To UBound(SAPP)
                        SI = Split(SAPP(j), "?")
                        If UBound(SI) < 1 Then
                            Exit For
                        Else
                            ' Each entry is "name?file". The file is listed, and the name is shown
                            ' in brackets after the Run key path.
                            RUNSRT.Items.Add(SI(1)).ImageIndex = 2
                            RUNSRT.Items.Item(j).SubItems.Add("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Run\[" & SI(0) & "]")
                        End If
                    Next
                ElseIf test = "INSTAL:" Then 'used
                    ' Split on the two-character string ",?" as one separator, so a bare comma
                    ' stays inside an application name.
                    Dim IAPP() As String = Split(Replace(PCDetails(i), "INSTAL:", ""), ",?")
                    For j = 0 To UBound(IAPP)
                        INSTALLEDAPP.Items.Add(IAPP(j)).ImageIndex = 4
                    Next
                ElseIf test = "CPUINF:" Then
                    Dim CPU() As String = Split(Replace(PCDetails(i), "CPUINF:", ""), ",?")
                    ' Three fields are needed, for vendor, info and speed. Fewer leaves the "No
                    ' Data" defaults.
                    If UBound(CPU) > 1 Then
                        p1.Text = CPU(0)
                        p2.Text = CPU(1)
                        p3.Text = CPU(2)
                    End If
                ElseIf test = "GETURL:" Then
                    Dim URLM() As String = Split(Replace(PCDetails(i), "GETURL:", ""), ",?")
                    For j = 0 To UBound(URLM)
                        IEHistory.Items.Add(URLM(j)).ImageIndex = 5
                    Next
                ElseIf test = "OSINFO:" Then
                    OSINFO.Text = Replace(PCDetails(i), "OSINFO:", "")

                ElseIf test = "DATATM:" Then
                    snap.Text = Replace(PCDetails(i), "DATATM:", "")

                End If
            Next
        End If

    End Sub
    '-----------------------------------> Event Procedures
    Private Sub SaveSnapshot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSnapshot.Click
        Dim dtext As SaveFileDialog = New SaveFileDialog
        With dtext
            .Title = "Save SnapShot to File"
            .Filter = "Plain Text Files (*.txt)|*.TXT|All files (*.*)|*.*"
            .FilterIndex = 0
            .DefaultExt = "txt"
            If .ShowDialog() = DialogResult.OK Then
                Dim o As String = "Assigned Name: " & ThisPC.AssignedName & vbCrLf
                o = o & "Host Name:" & ThisPC.PCName & vbCrLf
                o = o & "IP Address:" & ThisPC.IPAddress & vbCrLf
                o = o & "MAC Address:" & MAC & vbCrLf
                ' The report time comes from LastHeartBeat, not the DATATM value shown in the snap
                ' label.
                o = o & "SnapShot Time:" & ThisPC.LastHeartBeat & vbCrLf
                Dim sw As StreamWriter
                ' The report includes details only when at least three lines were returned. This
                ' threshold is stricter than the one used on load.
                If UBound(PCDetails) > 1 Then
                    o = o & "User Logged On:" & LGUSER.Text & vbCrLf
                    o = o & "Operating System:" & OSINFO.Text & vbCrLf
                    o = o & "RAM Status:" & RAMUSE.Text & vbCrLf
                    o = o & "Hard Drive(s):" & vbCrLf
                    Dim i As Integer
                    For i = 0 To HRDUSE.Items.Count - 1
                        ' The drive letter is stored bare, so "C" is written as "C:\".
                        o = o & "  " & i + 1 & ":" & HRDUSE.Items(i).Text & ":\ File System:" & HRDUSE.Items(i).SubItems(1).Text & "  Free Space:" & HRDUSE.Items(i).SubItems(2).Text & "  Total Space:" & HRDUSE.Items(i).SubItems(3).Text & vbCrLf
                    Next
                    o = o & "Internet Explorer Objects:" & vbCrLf
                    For i = 0 To IECOM.Items.Count - 1
                        o = o & "  " & i + 1 & ": " & IECOM.Items(i).Text & "  Class ID:" & IECOM.Items(i).SubItems(1).Text & "  File:" & IECOM.Items(i).SubItems(2).Text & "  Registry Location:" & IECOM.Items(i).SubItems(3).Text & vbCrLf
                    Next
                    o = o & "Internet Explorer History:" & vbCrLf
                    For i = 0 To IEHistory.Items.Count - 1
                        o = o & "  " & i + 1 & ": " & IEHistory.Items(i).Text & vbCrLf
                    Next
                    o = o & "Applications to run on Boot:" & vbCrLf
                    For i = 0 To RUNSRT.Items.Count - 1
                        o = o & "  " & i + 1 & ": " & RUNSRT.Items(i).Text & "  Execution Location:" & RUNSRT.Items(i).SubItems(1).Text & vbCrLf
                    Next
                    o = o & "Running Applications:" & vbCrLf
                    For i = 0 To RUNAPP.Items.Count - 1
                        o = o & "  " & i + 1 & ": " & RUNAPP.Items(i).Text & vbCrLf
                    Next
                    o = o & "Installed Applications:" & vbCrLf
                    For i = 0 To INSTALLEDAPP.Items.Count - 1
                        o = o & "  " & i + 1 & ": " & INSTALLEDAPP.Items(i).Text & vbCrLf
                    Next
                Else
                    o = o & vbCrLf & "System Details where unavailable."
                End If
                ' The second argument True appends, so saving to an existing file adds another
                ' report to the end of it.
                sw = New StreamWriter(.FileName, True)
                sw.Write(o)
                sw.Close()
                MsgBox("File Successfully saved!" & vbCrLf & .FileName, MsgBoxStyle.Information, "Snap Shot File")
            End If
        End With
    End Sub

End Class
