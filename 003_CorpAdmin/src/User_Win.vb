Option Strict Off
Option Explicit On



Public Class User_Win
    Inherits System.Windows.Forms.Form

    Dim ParentForm1 As Form1
    Dim Action As Short
    Dim User As String

    Sub New(ByVal PForm1 As Form1, ByVal AC As Short, Optional ByVal US As String = "")

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the call to InitializeComponent()
        ParentForm1 = PForm1
        Action = AC
        User = US

        ' Any nonzero AC means edit mode, and the user name is locked. If no stored user matches
        ' US, the fields stay empty and the button still reads "Add User", yet a click sends an
        ' update.
        If AC > 0 Then
            Username.Enabled = False

            Dim i As Long
            For i = 1 To ParentForm1.Users.Count
                If UCase(ParentForm1.Users.Item(i).Username) = UCase(User) Then
                    Username.Text = User
                    Pass1.Text = ParentForm1.Users.Item(i).Password
                    Pass2.Text = ParentForm1.Users.Item(i).Password
                    FirstName.Text = ParentForm1.Users.Item(i).FirstName
                    LastName.Text = ParentForm1.Users.Item(i).Lastname
                    UserAction.Text = "Update User"

                End If
            Next

        End If

    End Sub

    Private Sub UserAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UserAction.Click

        ' Lengths 3 to 20 pass, and MaxLength already caps typing at 20.
        If Len(Username.Text) < 3 Or Len(Username.Text) > 20 Then
            MsgBox("Username must between 4 and 20 charactors in length.", 48, "User Name Error")
            Exit Sub
        End If

        If InStr(Username.Text, " ") > 0 Then
            MsgBox("Username cannot contain any spaces.", 48, "User Name Error")
            Exit Sub
        End If

        If IsAlphaNumeric(Username.Text) = False Then
            MsgBox("Username can only contain letters and numbers.", 48, "User Name Error")
            Exit Sub
        End If


        'this checks to see if this user name is being used by some one else
        Dim i As Long
        For i = 1 To ParentForm1.Users.Count
            ' A name matching an existing one, ignoring case, is rejected unless it equals the
            ' name being edited. In add mode User is "", so every match is rejected.
            If UCase(ParentForm1.Users.Item(i).Username) = UCase(Username.Text) And Not UCase(User) = UCase(Username.Text) Then
                MsgBox("This Username already exists.", 48, "User Name Error")
                Exit Sub
            End If
        Next

        ' When an edited user's Pass1 holds exactly ten asterisks, the stored password is kept, so
        ' every password check is skipped. A new user's password is always checked.
        If Not Pass1.Text = "**********" Or Action = 0 Then

            If Len(Pass1.Text) < 3 Or Len(Pass1.Text) > 20 Then
                MsgBox("Password must between 4 and 20 charactors in length.", 48, "Password Error")
                Exit Sub
            End If

            If InStr(Pass1.Text, " ") > 0 Then
                MsgBox("Password cannot contain any spaces.", 48, "Password Error")
                Exit Sub
            End If

            If IsAlphaNumeric(Pass1.Text) = False Then
                MsgBox("Password can only contain letters and numbers.", 48, "Password Error")
                Exit Sub
            End If

            If Not Pass1.Text = Pass2.Text Then
                MsgBox("Your password and verify password fields do not match.", 48, "Password Error")
                Exit Sub
            End If
        End If

        ' There is no upper bound here beyond the text box MaxLength of 50.
        If Len(FirstName.Text) < 2 Then
            MsgBox("First name must be at least 2 charactors in length.", 48, "First Name Error")
            Exit Sub
        End If

        If IsAlphaNumeric(FirstName.Text) = False Then
            MsgBox("First Name can only contain letters and numbers.", 48, "First Name Error")
            Exit Sub
        End If

        If Len(LastName.Text) < 2 Then
            MsgBox("Last name must be at least 2 charactors in length.", 48, "Last Name Error")
            Exit Sub
        End If

        If IsAlphaNumeric(LastName.Text) = False Then
            MsgBox("Last Name can only contain letters and numbers.", 48, "Last Name Error")
            Exit Sub
        End If

        Dim NewUser As Form1.User
        Dim UString As String

        NewUser.Username = Username.Text
        NewUser.Password = Pass1.Text
        NewUser.FirstName = FirstName.Text
        NewUser.LastName = LastName.Text
        NewUser.Account = "Admin"
        NewUser.LastLog = ""

        ' The six fields are joined with "-,-", for example
        ' "jdoe-,-pw123-,-John-,-Doe-,-Admin-,-". LastLog is empty, so the string ends with the
        ' separator.
        UString = NewUser.Username & "-,-" & NewUser.Password & "-,-" _
            & NewUser.FirstName & "-,-" & NewUser.LastName & "-,-" _
            & NewUser.Account & "-,-" & NewUser.LastLog

        ' Both calls use 0 for add and 2 for update, and the local list is changed before the
        ' change goes to Manager.
        If Action = 0 Then  ' add a user
            ParentForm1.ManageUserListCollection(NewUser, 0, "")
            ParentForm1.Manager.UserAction(UString, 0, ParentForm1.Token, 0)
        Else    'update a user
            ParentForm1.ManageUserListCollection(NewUser, 2, "")
            ParentForm1.Manager.UserAction(UString, 2, ParentForm1.Token, 0)
        End If

        Me.Close()

    End Sub


    Private Sub Username_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Username.KeyPress
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)

        Select Case KeyAscii
            ' Pasted text does not raise KeyPress, so UserAction_Click checks the name again.
            Case 65 To 90, 97 To 122, 48 To 57, 8
                'Valid letter, number or backspace.
            Case 13
                Pass1.Focus()
            Case Else
                eventArgs.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' An empty Source returns True. Only ASCII digits and letters pass, so spaces, hyphens and
    ''' accented letters fail.
    ''' </summary>
    Public Function IsAlphaNumeric(ByVal Source As String) As Boolean
        ' Purpose : This function will look through the
        '           Source string, and will exit immediately
        '           if a character is not a number or a letter.
        ' Inputs  : Source = the string that will be tested
        ' Outputs : Returns True if the string is all
        '           numeric or alphabetic, otherwise it
        '           returns False.

        Dim iStringAsc As Integer
        Dim iLoop As Integer
        Dim bIsAlphaNumeric As Boolean

        bIsAlphaNumeric = True

        For iLoop = 0 To Source.Length - 1
            iStringAsc = Asc(Source.Chars(iLoop))

            Select Case iStringAsc
                Case 48 To 57
                    'Char is a number
                    bIsAlphaNumeric = True
                Case 65 To 90
                    'Char is uppercase
                    bIsAlphaNumeric = True
                Case 97 To 122
                    'Char is lowercase
                    bIsAlphaNumeric = True
                Case Else
                    'Character is not alphabetic
                    bIsAlphaNumeric = False
            End Select

            If bIsAlphaNumeric = False Then Exit For
        Next iLoop


        Return bIsAlphaNumeric

    End Function

    Private Sub User_Win_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
