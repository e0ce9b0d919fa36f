' A Windows Forms form that holds its state in fields: public strings, a Date, a Long, a
' ThreadPool reference, a ColumnHeader, and instances of CError, DataSync, Update, SB_Help,
' Base.Base and Groups.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    Public DataSyncString As String
    Public ReportData As String
    Public SvrTime As String
    Public SessionStart As Date
    Public ErrControl As CError
    Public Token As String
    Public LocalIP As String
    Public SvrPool As System.Threading.ThreadPool
    Public SearchSoftwareResults As String
    Private Sync As DataSync
    Private Updates As Update
    Private HelpFile As SB_Help
    Private GroupClientCount As Long
    Public Manager As Base.Base
    Private m_SortingColumn As System.Windows.Forms.ColumnHeader
    Public DefaultGroup As Groups
End Class
