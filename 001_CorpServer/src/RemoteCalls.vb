Public Class RemoteCalls
    Inherits Global.Base.Base
    Public SvrForm As Form1
End Class
