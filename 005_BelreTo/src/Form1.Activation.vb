Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Structure User
        Dim Username As String
        Dim Password As String
        Dim FirstName As String
        Dim LastName As String
        Dim Account As String
        Dim LastLog As String
    End Structure


#Region "Activations/Licensing"
    ''' <summary>
    ''' Returns 1 when a stored license decodes into at least four fields and 0 otherwise; it only
    ''' computes this flag and changes no form state.
    ''' </summary>
    Private Function LoadLic() As Int16
        Dim Lic As Genn
        Dim i As Int16
        i = 0
        Dim U As String = Opt.GetOption("Lic1")
        ' A missing option comes back as "NO_OPTION_FOUND"; that and an empty value both leave the
        ' result at 0.
        If U <> "NO_OPTION_FOUND" Then
            Dim KeyV() As String
            Lic = New Genn
            If U <> "" Then
                Dim K As Microsoft.Win32.RegistryKey

                K = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\TELBELOR")
                If Not K Is Nothing Then
                    ' A missing registry value is Nothing, which VB string comparison treats as
                    ' equal to "", so it is skipped like an empty one.
                    If K.GetValue("Lic") <> "" Then
                        ' The decrypted registry value is passed as GetKey's first argument, from
                        ' which the DES key text is built, and the option text is passed as the
                        ' key to decode.
                        KeyV = Lic.GetKey(Crypto.DecryptText(K.GetValue("Lic")), U)
                        K.Close()
                        ' GetKey yields Nothing for 20- or 23-character keys or unparseable text,
                        ' so the Nothing check must come before UBound.
                        If Not KeyV Is Nothing Then If UBound(KeyV) >= 3 Then i = 1
                    End If
                End If
            End If
        End If
        LoadLic = i
    End Function
#End Region


#Region "Button Events"

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'apply key
        LoadLic()
    End Sub


    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        'apply key
        If PKObj(1, ATProdKey.Text.Replace(" ", ""), ATUsername.Text.Replace(" ", "")) = "goodkey" Then
            ShowCorrectPage(1)
        Else
            MsgBox("We are sorry, but the username and key are incorrect.", vbOKOnly + vbInformation, "Activation Code")
        End If
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ShowCorrectPage(1)
    End Sub

#End Region

    Private Sub Form1_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

    End Sub
End Class
