' A form that shows one remote client's spyware infections in a two-level tree of vendors and
' items, and lets an administrator start, stop and follow a scan and ask for items to be removed.
' Each request builds a THRMAN from the form, Mac and IP and queues one of its methods on the
' thread pool, so the form never waits for a reply. THRMAN is handed the form itself, and the
' public fields are what the timers read back. The DataStatus timer animates a status icon and
' runs LoadPage whenever Processing equals 2. The ScanStatus timer polls and parses ScanData.
Imports System.Threading
Public Class AnitSpyware
    ''' <summary>
    ''' Toggle for the Check button: 0 means the next click checks every node, and 1 means it clears
    ''' them.
    ''' </summary>
    Dim CheckAll As Short = 0
    Dim Mac As String
    Dim IP As String
    ''' <summary>
    ''' CNT is the current frame (0 to 5) of the q1 scan animation, and CNTDirection is 0 while
    ''' counting up and 1 while counting down.
    ''' </summary>
    Dim CNT As Integer
    Dim CNTDirection As Short = 0
    Dim PCName As String
    Public PForm As Form1
    ''' <summary>
    ''' StatusI cycles through 0, 1 and 2 to choose the next StatusLabel frame.
    ''' </summary>
    Public StatusI As Short = 0
    ''' <summary>
    ''' Processing is 1 while a request is pending; DataStatus_Tick loads the page when it reaches
    ''' 2, then resets it to 0.
    ''' </summary>
    Public Processing As Short = 0
    Public CurData As String
    Public ScanData As String
    Public LastScanData As String
    ''' <summary>
    ''' ScanStatus_Tick acts only when CurScanData and LastScanData differ.
    ''' </summary>
    Public CurScanData As String
    Dim UpdatePool As System.Threading.ThreadPool
    ''' <summary>
    ''' Vendors and Items hold the split string arrays from CurData and are 1-based, unlike the
    ''' tree's node lists.
    ''' </summary>
    Dim Vendors As Collection
    Dim Items As Collection

    Public Sub New(ByVal P As Form1, ByVal M As String, ByVal I As String, ByVal PC As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        PForm = P
        Mac = M
        IP = I
        PCName = PC
    End Sub

#Region "Load_Form_Data"
    Private Sub AnitSpyware_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CurScanData is seeded with the server time, which StartScan later copies into
        ' LastScanData.
        CurScanData = PForm.SvrTime
        'Load form
        'Set form data
        PictureBox1.Parent = PB
        ' The labels become children of PB so that they sit on top of it.
        Label1.Parent = PB
        Label2.Parent = PB
        Label3.Parent = PB
        Label4.Parent = PB
        sstime.Parent = PB
        PuterName.Parent = PB
        ipaddress.Parent = PB
        GetData()
    End Sub
    Private Sub GetData()
        ' DataStatus is enabled before the work is queued, so its ticks are already watching
        ' Processing when a result arrives.
        DataStatus.Enabled = True
        Processing = 1
        Dim HandleData As New THRMAN(Me)
        HandleData.Mac = Mac
        HandleData.IP = IP
        System.Threading.ThreadPool.QueueUserWorkItem(AddressOf HandleData.GetInfections)
    End Sub
    Private Sub LoadPage()
        ' Stopping DataStatus here means a result is loaded once, not on every tick.
        DataStatus.Enabled = False
        StatusLabel.ImageIndex = 0
        Vendors = New Collection
        Items = New Collection
        sstime.Text = PForm.SvrTime
        ipaddress.Text = IP
        PuterName.Text = PCName
        'Initialize Data
        Try
            'Load Res Page
            If CurData = "" Or CurData = "UNABLE_TO_CONNECT" Then Exit Sub
            InfectedItems.Nodes.Clear()
            Dim SplitCurData() As String
            Dim SplitCurData1() As String
            Dim SplitCurData2() As String
            Dim J As Integer
            Dim K As Long
            Dim e1 As Long
            Dim I As Integer
            ' The expected layout is vendors and items separated by "[][]". Vendors are
            ' ";"-separated "id--,--name" pairs, and items are CRLF-separated
            ' "type--,--vendorid--,--name". For example,
            ' "INFITM:3--,--Acme;[][]5--,--3--,--bad.dll" gives vendor ("3","Acme") and item
            ' ("5","3","bad.dll"). If the reply has no "[][]", index 1 does not exist and the
            ' exception goes to the Catch below.
            SplitCurData = Split(Replace(CurData, "INFITM:", ""), "[][]")
            'Load data into the tree vallues
            'Look for vendors
            SplitCurData1 = Split(SplitCurData(0), ";")
            For e1 = 0 To UBound(SplitCurData1)
                SplitCurData2 = Split(SplitCurData1(e1), "--,--")
                ' Parsing stops at the first entry with too few fields, such as the empty entry
                ' after a trailing ";", so any entries after it are dropped.
                If UBound(SplitCurData2) < 1 Then Exit For
                Vendors.Add(SplitCurData2)
            Next

            SplitCurData1 = Split(SplitCurData(1), vbCrLf)
            For e1 = 0 To UBound(SplitCurData1)
                SplitCurData2 = Split(SplitCurData1(e1), "--,--")
                If UBound(SplitCurData2) < 2 Then Exit For
                Items.Add(SplitCurData2)
            Next
            'Load Vendor and items into tree
            For I = 1 To Vendors.Count
                'let's add vendors infected with spyware
                InfectedItems.Nodes.Add(Vendors.Item(I)(1))
                'Add in image for vendor icon
                InfectedItems.Nodes.Item(I - 1).Tag = Vendors.Item(I)(0)

                InfectedItems.Nodes.Item(I - 1).ImageIndex = 0
                ' J counts this vendor's children, so Item(J) is the node that was just added.
                J = 0
                For K = 1 To Items.Count
                    'Add Items
                    If Vendors.Item(I)(0) = Items.Item(K)(1) Then
                        InfectedItems.Nodes.Item(I - 1).Nodes.Add(Items.Item(K)(2))
                        ' The type code picks the icon. Codes other than 5 to 9 keep the tree's
                        ' default image.
                        Select Case Items.Item(K)(0)
                            Case "5"
                                InfectedItems.Nodes.Item(I - 1).Nodes.Item(J).ImageIndex = 1
                                InfectedItems.Nodes.Item(I - 1).Nodes.Item(J).SelectedImageIndex = 1
                            Case "7"
                                InfectedItems.Nodes.Item(I - 1).Nodes.Item(J).ImageIndex = 4
                                InfectedItems.Nodes.Item(I - 1).Nodes.Item(J).SelectedImageIndex = 4
                            Case "8", "6"
                                InfectedItems.Nodes.Item(I - 1).Nodes.Item(J).ImageIndex = 2
                                InfectedItems.Nodes.Item(I - 1).Nodes.Item(J).SelectedImageIndex = 2
                            Case "9"
                                InfectedItems.Nodes.Item(I - 1).Nodes.Item(J).ImageIndex = 3
                                InfectedItems.Nodes.Item(I - 1).Nodes.Item(J).SelectedImageIndex = 3
                        End Select
                        J = J + 1
                    End If
                Next K
                ' For example, "Acme [2 items found]".
                InfectedItems.Nodes.Item(I - 1).Text = Vendors.Item(I)(1) & " [" & J & " items found]"
            Next I
            ' This counts every parsed item, including any whose vendor id matches no vendor.
            IILabel.Text = Items.Count & " Infected Items"
            ' Scan polling starts only after the page has loaded without an exception.
            ScanStatus.Enabled = True
            Exit Sub
        Catch ex As Exception
            ' Any other exception is swallowed, which can leave the tree partly filled.
            If CurData = "-LOGOUT-" Then
                Me.Close()
                Exit Sub
            End If
        End Try
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartScan.Click
        ' This makes both values equal, so ScanStatus_Tick does nothing until LastScanData is
        ' given a different value.
        LastScanData = CurScanData
        Dim HandleData As New THRMAN(Me)
        HandleData.Mac = Mac
        HandleData.IP = IP
        System.Threading.ThreadPool.QueueUserWorkItem(AddressOf HandleData.StartScan)
        ' The message box is shown after the work is queued, so the request may run while the box
        ' is still open.
        MsgBox("Scan Request has been sent...", MsgBoxStyle.Information, "Scan Request")
        ScanImage.Enabled = True
        noscan1.Visible = False
        noscan2.Visible = False
        DataStatus.Enabled = True
        StartScan.Enabled = False
        StopScan.Enabled = True
        ScanStatus.Enabled = True
        Processing = 1
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refreshstatus.Click
        GetData()
    End Sub

    Private Sub Check_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check.Click
        Dim i As TreeNode
        Dim j As TreeNode
        If CheckAll = 0 Then
            CheckAll = 1
            For Each i In InfectedItems.Nodes
                i.Checked = True
                For Each j In i.Nodes
                    j.Checked = True
                Next
            Next
        Else
            For Each i In InfectedItems.Nodes
                i.Checked = False
                For Each j In i.Nodes
                    j.Checked = False
                Next
            Next
            CheckAll = 0
        End If
    End Sub
    Private Sub StopScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopScan.Click
        Dim HandleData As New THRMAN(Me)
        HandleData.Mac = Mac
        HandleData.IP = IP
        System.Threading.ThreadPool.QueueUserWorkItem(AddressOf HandleData.StopScan)
        ScanImage.Enabled = False
        StopScan.Enabled = False
        StartScan.Enabled = True
        DataStatus.Enabled = True
        noscan1.Visible = True
        noscan2.Visible = True
        Processing = 1

    End Sub


    Private Sub ScanStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanStatus.Tick
        Dim SplitScanData() As String
        ' CurScanData is brought up to date first, so each new LastScanData value is handled only
        ' once.
        If CurScanData = LastScanData Then Exit Sub
        CurScanData = LastScanData
        Processing = 1

        Dim HandleData As New THRMAN(Me)
        HandleData.Mac = Mac
        HandleData.IP = IP
        System.Threading.ThreadPool.QueueUserWorkItem(AddressOf HandleData.ScanStatus)
        ' With "START", a status poll is queued, but no parsing is done yet.
        If LastScanData = "START" Then Exit Sub
        ' After the "SCNSTS:" and "KEYACCEPTED" markers are removed, the status splits into eight
        ' "--,--" fields. A first field that starts with "none" means no scan is running.
        SplitScanData = Split(Replace(Replace(ScanData, "SCNSTS:", ""), "KEYACCEPTED", ""), "--,--")
        If Mid(SplitScanData(0), 1, 4) = "none" Then
            ScanStatus.Enabled = False
            ScanImage.Enabled = False
            StartScan.Enabled = True
            StopScan.Enabled = False
            noscan1.Visible = True
            noscan2.Visible = True
            Exit Sub
        Else
            StopScan.Enabled = True
            StartScan.Enabled = False
        End If
        ' A status with fewer than eight fields leaves the counters unchanged.
        If UBound(SplitScanData) < 7 Then Exit Sub
        cs.Text = SplitScanData(0)
        fs.Text = SplitScanData(1)
        fls.Text = SplitScanData(2)
        rs.Text = SplitScanData(3)
        cf.Text = SplitScanData(4)
        ff.Text = SplitScanData(5)
        flf.Text = SplitScanData(6)
        rf.Text = SplitScanData(7)
        ' CInt needs each of these fields to hold a number. For example, 1+2+0+0+1 = 4 against 3
        ' loaded items causes a reload.
        If CInt(rs.Text) + CInt(cf.Text) + CInt(ff.Text) + CInt(flf.Text) + CInt(
            rf.Text) > Items.Count Then
            GetData()
        End If
    End Sub

    Private Sub DataStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataStatus.Tick
        ' Refresh stays disabled until a result has been loaded.
        Refreshstatus.Enabled = False
        ' The frames cycle as images 2, 3, 1 and then repeat.
        Select Case StatusI
            Case 0
                StatusI = 1
                StatusLabel.ImageIndex = 2
            Case 1
                StatusI = 2
                StatusLabel.ImageIndex = 3
            Case 2
                StatusI = 0
                StatusLabel.ImageIndex = 1
            Case Else
                StatusI = 0
                StatusLabel.ImageIndex = 1
        End Select
        If Processing = 2 Then
            LoadPage()
            Processing = 0
            Refreshstatus.Enabled = True
        End If
    End Sub

    Private Sub ScanImage_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanImage.Tick
        ' The frames bounce between 0 and 5, showing each end twice: 0,1,2,3,4,5,5,4,3,2,1,0,0,1
        ' and so on.
        If CNTDirection = 0 Then
            If CNT = 5 Then
                CNTDirection = 1
            End If
            q1.ImageIndex = CNT
            If CNT <> 5 Then
                CNT = CNT + 1
            End If
        Else
            If CNT = 0 Then CNTDirection = 0
            q1.ImageIndex = CNT
            If CNT <> 0 Then
                CNT = CNT - 1
            End If
        End If
    End Sub

    Private Sub RemoveItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveItems.Click
        Dim ToRem As String
        Dim HandleData As THRMAN
        Dim HandleData1 As THRMAN
        Dim j, k As TreeNode
        Dim e1 As Short = 0
        ' Only child (item) nodes are read. Vendor checks matter only because they cascade down to
        ' their items. e1 becomes 1 if any item is left unchecked.
        For Each j In InfectedItems.Nodes
            For Each k In j.Nodes
                If k.Checked Then
                    ToRem = ToRem & k.Text & vbCrLf
                Else
                    e1 = 1
                End If
            Next k
        Next j 'remove infected items
        If ToRem = "" Then
            MsgBox("Please choose at least one item to remove.", MsgBoxStyle.Information, "Spyware Removal")
            Exit Sub
        End If
        ' When every item is checked, DoRemove is sent without a list. Otherwise CustRemove is
        ' sent the CRLF-separated names in Cust.
        If e1 = 0 Then
            HandleData = New THRMAN(Me)
            HandleData.Mac = Mac
            HandleData.IP = IP
            System.Threading.ThreadPool.QueueUserWorkItem(AddressOf HandleData.DoRemove)
        Else
            HandleData1 = New THRMAN(Me)
            HandleData1.Mac = Mac
            HandleData1.Cust = ToRem
            HandleData1.IP = IP
            System.Threading.ThreadPool.QueueUserWorkItem(AddressOf HandleData1.CustRemove)
        End If 'send selected items to remove
        MsgBox("Infected item deletion request has been sent to the client." & vbCrLf & "Infections will now be removed.", MsgBoxStyle.Information, "Spyware Removal")

        ' The tree is reloaded right away, before the client has necessarily removed anything.
        GetData()
    End Sub

    Private Sub InfectedItems_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles InfectedItems.AfterSelect

    End Sub

    ''' <summary>
    ''' Setting k.Checked raises AfterCheck again for each child. Item nodes have no children, so
    ''' the cascade ends one level down.
    ''' </summary>
    Private Sub InfectedItems_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles InfectedItems.AfterCheck
        Dim k As TreeNode
        If e.Node.Checked = True Then
            For Each k In e.Node.Nodes
                k.Checked = True
            Next k
        Else
            For Each k In e.Node.Nodes
                k.Checked = False
            Next k
        End If
    End Sub
#End Region


End Class
