''' <summary>
''' A chat window for one remote machine, built from the MAC, IP, user name and computer name passed
''' in with the owning Form1. Outgoing text is echoed into the history box and then handed to a pool
''' thread. That thread sends it through the owner's Manager, using the owner's Token and this
''' window's Session. Incoming text enters through AddTextReceivedMessage, which labels the sender
''' and can play a sound. Closing the window sends a fixed end marker on the same Session, so
''' Session links every message of one conversation.
''' </summary>
Public Class Chat
    Inherits System.Windows.Forms.Form

    Private PForm As Form1
    Private MAC As String
    Private IP As String
    Private PCName As String
    ''' <summary>
    ''' When the constructor receives no S, Session becomes a random 5-character key from genKey; a
    ''' non-empty S is used unchanged.
    ''' </summary>
    Public Session As String
    Private ThreadPool As System.Threading.ThreadPool
    Private LUser As String

    Public Const SND_ASYNC = &H1  'play asynchronously
    Public Const SND_LOOP = &H8  'play until next call
    Public Const SND_NOSTOP = &H10  'don't stop any currently playing snd
    Public Const SND_NOWAIT = &H2000 'don't wait if the driver is busy
    ''' <summary>
    ''' PlaySound returns zero when the sound cannot be played, and the private PlaySound method
    ''' below relies on that to fall back to a beep.
    ''' </summary>
    Private Declare Function PlaySound Lib "winmm.dll" Alias "PlaySoundA" (ByVal lpszName As String, ByVal hModule As Integer, ByVal dwFlags As Integer) As Integer
    Public Sub New(ByVal M As String, ByVal I As String, ByVal U As String, ByVal PC As String, ByRef P As Form1, Optional ByVal S As String = "")
        MyBase.New()
        InitializeComponent()
        MAC = M
        IP = I
        ipaddress.Text = IP
        LUser = U
        User.Text = LUser
        PCName = PC
        ComputerName.Text = PC
        PForm = P
        Me.Text = ("Chat with " & PC)
        If S = "" Then
            Session = genKey(5)
        Else
            Session = S
        End If
    End Sub

    Private Sub SendMsg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendMsg.Click
        ' Removing spaces makes input of only spaces count as empty, so it is refused; tabs and
        ' line breaks are not removed and pass the check.
        If Replace(Msg.Text, " ", "") = "" Then
            MsgBox("Please enter data to send.", MsgBoxStyle.Critical, "Sending Error")
        Else
            ' The boxes are read and cleared here on the window's thread; the pool thread only
            ' sends the copy it is handed.
            AddTextSentMessage(Msg.Text)
            Threading.ThreadPool.QueueUserWorkItem(AddressOf SendChat, Msg.Text)
            Msg.Text = ""
        End If
    End Sub
    Private Sub SendChat(ByVal Sys As Object)
        Dim temp As String = Sys
        ' The MAC picks the recipient and Session ties the text to this conversation; the text is
        ' the copy taken before the box was cleared.
        PForm.Manager.SendMsg(MAC, PForm.Token, Session, temp)
    End Sub
    Private Sub AddTextSentMessage(ByVal Message As String)
        ' Static fonts are created on the first call and reused afterwards, so each message does
        ' not allocate new Font objects.
        Static MsgFnt As New Font("Tahoma", 10, FontStyle.Bold), MsgHstFnt As New Font("Tahoma", 10, FontStyle.Regular)
        ' With the selection collapsed at the end, each SelectedText assignment appends text in
        ' the colour and font set just before it.
        MsgHistory.SelectionStart = MsgHistory.Text.Length
        MsgHistory.SelectionLength = 0
        MsgHistory.SelectionAlignment = HorizontalAlignment.Left
        MsgHistory.SelectionColor = Color.Blue
        MsgHistory.SelectionFont = MsgFnt
        MsgHistory.SelectionIndent = 5
        MsgHistory.SelectedText = "Admin"
        MsgHistory.SelectionColor = Color.Black
        MsgHistory.SelectedText = ": "
        MsgHistory.SelectionColor = Color.Black
        MsgHistory.SelectionFont = MsgHstFnt
        MsgHistory.SelectedText = Msg.Text & vbCrLf
        MsgHistory.Select(MsgHistory.Text.Length, 0)
        MsgHistory.Focus()
        MsgHistory.ScrollToCaret()
        Msg.Focus()
    End Sub

    Private Sub PlaySound()
        Dim temp As Integer
        Dim temppath As String = System.AppDomain.CurrentDomain.BaseDirectory & "msg.wav"
        ' Passing 0 as hModule makes the name be read as a path beside the executable; a zero
        ' result, for example when msg.wav cannot be found, falls back to Beep.
        temp = PlaySound(temppath, 0, SND_NOSTOP)
        If temp = 0 Then
            Beep()
        End If
    End Sub

    Public Sub AddTextReceivedMessage(ByVal Message As String)
        Static MsgFnt As New Font("Tahoma", 10, FontStyle.Bold), MsgHstFnt As New Font("Tahoma", 10, FontStyle.Regular)
        MsgHistory.SelectionStart = MsgHistory.Text.Length
        MsgHistory.SelectionLength = 0
        MsgHistory.SelectionAlignment = HorizontalAlignment.Left
        MsgHistory.SelectionColor = Color.Red
        MsgHistory.SelectionFont = MsgFnt
        MsgHistory.SelectionIndent = 5
        ' Label precedence is user name, then computer name, then "User"; for example, LUser ""
        ' with PCName "PC7" shows "PC7".
        If LUser = "" Then
            If PCName = "" Then
                MsgHistory.SelectedText = "User"
            Else
                MsgHistory.SelectedText = PCName
            End If
        Else
            MsgHistory.SelectedText = LUser
        End If
        MsgHistory.SelectionColor = Color.Black
        MsgHistory.SelectedText = ": "
        MsgHistory.SelectionColor = Color.Black
        MsgHistory.SelectionFont = MsgHstFnt
        MsgHistory.SelectedText = Message & vbCrLf
        MsgHistory.Focus()
        MsgHistory.ScrollToCaret()
        Msg.Focus()
        If Snd.Checked = True Then
            PlaySound()
        End If
    End Sub

    Private Sub Chat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Public Function genKey(ByVal length As Byte) As String
        Dim i As Byte, r As Byte, key As String
        Dim validchars As String = "0123456789abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ"
        Dim ro As New Random
        For i = 1 To length
            ' Random.Next excludes its upper bound, so r stays within 0 to 61, a valid index into
            ' the 62 characters; a length of 0 returns key unassigned.
            r = ro.Next(0, validchars.Length)
            key = key & validchars.Substring(r, 1)
        Next
        Return key
    End Function

    Private Sub Chat_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The end marker goes out on a pool thread, so closing is not held up by the send; the
        ' close itself is not cancelled.
        Threading.ThreadPool.QueueUserWorkItem(AddressOf CloseChat)
    End Sub
    Private Sub Msg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Msg.KeyDown
        ' Enter goes through the same path as the Send button, including the empty-input check.
        If e.KeyCode = Keys.Enter Then
            SendMsg_Click(sender, e)
        End If
    End Sub
    Private Sub CloseChat(ByVal Sys As Object)
        ' The end marker travels through the same SendMsg call and Session as ordinary chat text.
        PForm.Manager.SendMsg(MAC, PForm.Token, Session, "?ENDSESSION?")
    End Sub

    Private Sub MsgHistory_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MsgHistory.TextChanged

    End Sub
End Class
