''' <summary>
''' A dialog that checks the entries for a new user account and, only if every check passes, adds
''' the user to the parent form's UsersCol collection and Users list view, then closes. AddNet_Click
''' runs the checks in a fixed order (username, password, first name, last name), shows the first
''' failure and stops there. IsAlphaNumeric is the shared character check used for all four fields.
''' </summary>
Public Class users
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The constructor replaces this value with the form passed in, so new users go to the caller's
    ''' form.
    ''' </summary>
    Dim ParentForm1 As New Form1

    Public Sub New(ByVal P As Form1)
        MyBase.New()
        InitializeComponent()
        ParentForm1 = P

    End Sub

    Private Sub AddNet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNet.Click
        Dim Index As Int64
        ' Bounds are inclusive, so 4 and 20 characters both pass.
        If Len(Username.Text) < 4 Or Len(Username.Text) > 20 Then
            MsgBox("Username must between 4 and 20 charactors in length.", 48 + 0, "User Name Error")
            Exit Sub
        End If
        If InStr(Username.Text, " ") > 0 Then
            MsgBox("Username cannot contain any spaces.", 48 + 0, "User Name Error")
            Exit Sub
        End If
        ' Case-insensitive, so "admin" and "Admin" are both rejected as the reserved name.
        If Username.Text.ToUpper = "ADMIN" Then
            MsgBox("Username Admin already exists, admin is the default account name.", 48 + 0, "User Name Error")
            Exit Sub
        End If
        If IsAlphaNumeric(Username.Text) = False Then
            MsgBox("Username can only contain letters and numbers.", 48 + 0, "User Name Error")
            Exit Sub
        End If
        ' Every existing row's first column is compared case-insensitively, so "bob" is rejected
        ' when "Bob" is listed.
        For Index = 0 To ParentForm1.Users.Items.Count - 1
            If UCase(ParentForm1.Users.Items.Item(CInt(Index)).Text) = UCase(Username.Text) Then
                MsgBox("This Username already exists.", 48 + 0, "User Name Error")
                Exit Sub
            End If
        Next
        If Len(Pass1.Text) < 4 Or Len(Pass1.Text) > 20 Then
            MsgBox("Password must between 4 and 20 charactors in length.", 48 + 0, "Password Error")
            Exit Sub
        End If
        If InStr(Pass1.Text, " ") > 0 Then
            MsgBox("Password cannot contain any spaces.", 48 + 0, "Password Error")
            Exit Sub
        End If
        If IsAlphaNumeric(Pass1.Text) = False Then
            MsgBox("Password can only contain letters and numbers.", 48 + 0, "Password Error")
            Exit Sub
        End If
        If Pass1.Text <> Pass2.Text Then
            MsgBox("Your password and verify password fields do not match.", 48 + 0, "Password Error")
            Exit Sub
        End If


        If Len(FirstName.Text) < 2 Then
            MsgBox("First name must be at least 2 charactors in length.", 48 + 0, "First Name Error")
            Exit Sub
        End If

        If IsAlphaNumeric(FirstName.Text) = False Then
            MsgBox("First Name can only contain letters and numbers.", 48 + 0, "First Name Error")
            Exit Sub
        End If

        If Len(LastName.Text) < 2 Then
            MsgBox("Last name must be at least 2 charactors in length.", 48 + 0, "Last Name Error")
            Exit Sub
        End If
        If IsAlphaNumeric(LastName.Text) = False Then
            MsgBox("Last Name can only contain letters and numbers.", 48 + 0, "Last Name Error")
            Exit Sub
        End If
        ' Every account created here gets the Account value "Admin" and an empty LastLog.
        Dim newUser As Form1.User
        newUser.Username = Username.Text
        newUser.Password = Pass1.Text
        newUser.FirstName = FirstName.Text
        newUser.LastName = LastName.Text
        newUser.Account = "Admin"
        newUser.LastLog = ""
        ' The username is the collection key, so it must not already be a key in UsersCol.
        ParentForm1.UsersCol.Add(newUser, Username.Text)
        ParentForm1.Users.Items.Add(Username.Text)
        ' The row just added is the last item, so first name and last name become its second and
        ' third columns.
        ParentForm1.Users.Items.Item(ParentForm1.Users.Items.Count - 1).SubItems.Add(FirstName.Text)
        ParentForm1.Users.Items.Item(ParentForm1.Users.Items.Count - 1).SubItems.Add(LastName.Text)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns True for an empty string because the loop body never runs, and the length checks
    ''' above prevent an empty value from reaching this point.
    ''' </summary>
    Function IsAlphaNumeric(ByVal Source As String) As Boolean
                Dim lChar As Integer
                Dim n As Integer
                Dim bolTest As Boolean
                bolTest = True
                For n = 0 To Source.Length - 1
                        lChar = Microsoft.VisualBasic.Asc(Source(n))
                        ' Only ASCII digits (48-57), A-Z (65-90) and a-z (97-122) pass. For
                        ' example, "ab1" returns True, while "a_b" stops at "_" (95) and returns
                        ' False.
                        If (lChar >= 48) AndAlso _
                                          (lChar <= 57) Then
                                bolTest = True
                        ElseIf (lChar >= 65) AndAlso _
                                           (lChar <= 90) Then
                                bolTest = True
                        ElseIf (lChar >= 97) AndAlso _
                                           (lChar <= 122) Then
                                bolTest = True
                        Else
                                bolTest = False
                        End If
                        'Stop checking if we encountered a false
                        If bolTest = False Then Exit For
                Next
                Return bolTest
        End Function
End Class
