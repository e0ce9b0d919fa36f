''' <summary>
''' Runs anti-spyware actions for one machine through the owning AnitSpyware's PForm.Manager,
''' passing PForm.Token. Each method's signature fits a thread-pool callback and ignores its state
''' argument. Results go onto the shared AnitSpyware object, and Processing is set to 2 last.
''' </summary>
Public Class THRMAN
    Private ANTI As AnitSpyware

    ''' <summary>
    ''' Set these before calling any method. All read Mac, only CustRemove reads Cust, and DoRemove
    ''' reads no IP.
    ''' </summary>
    Public Cust, Mac, IP As String
    Public Sub New(ByVal ANT As AnitSpyware)
        ANTI = ANT
    End Sub

    Public Sub GetInfections(ByVal stateinfo As Object)
        ANTI.CurData = ANTI.PForm.Manager.ShowInfections(Mac, IP, ANTI.PForm.Token)
        ' This runs only after the Manager call returns, so an exception there leaves Processing
        ' unchanged.
        ANTI.Processing = 2
    End Sub
    Public Sub DoRemove(ByVal stateinfo As Object)
        ANTI.PForm.Manager.DoRemove(ANTI.PForm.Token, Mac)
        ANTI.Processing = 2
    End Sub
    Public Sub CustRemove(ByVal stateinfo As Object)
        ANTI.PForm.Manager.CustRemove(ANTI.PForm.Token, Mac, Cust)
        ANTI.Processing = 2
    End Sub
    Public Sub StartScan(ByVal stateinfo As Object)
        ANTI.PForm.Manager.CallScan(Mac, IP, 4, ANTI.PForm.Token)
        ANTI.LastScanData = "START"
        ANTI.CurScanData = ANTI.PForm.SvrTime
        ANTI.Processing = 2
    End Sub
    Public Sub StopScan(ByVal stateinfo As Object)
        ANTI.PForm.Manager.CallScan(Mac, IP, 5, ANTI.PForm.Token)
        ANTI.Processing = 2
    End Sub
    Public Sub ScanStatus(ByVal Stateinfo As Object)
        ANTI.ScanData = ANTI.PForm.Manager.ScanStatus(Mac, IP, ANTI.PForm.Token)
        ANTI.LastScanData = "--"
        ANTI.CurScanData = ANTI.PForm.SvrTime
        ANTI.Processing = 2
    End Sub
End Class
