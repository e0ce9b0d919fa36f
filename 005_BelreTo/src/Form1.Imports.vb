Imports System.ServiceProcess
Imports System.Security.Cryptography
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Data.SqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

End Class
