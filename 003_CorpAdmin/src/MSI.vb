''' <summary>
''' Dialog for adding or editing one MSI entry on the parent Form1, where Action 1 means edit the
''' given MSIobj and any other value means add a new one. Load fills the fields for an edit, and the
''' checkbox turns the credential boxes on or off. On submit, the input is checked and names are
''' compared case-insensitively against PForm.MSICol. The collection is then changed and a "-,-"
''' joined record is passed to PForm.Manager.MSIAction. Last, the parent's AllMSI list is rebuilt
''' from the collection and the dialog closes.
''' </summary>
Public Class MSI
    Private PForm As Form1
    Private MSIO As New MSIobj
    Private MSIAction As Short = 0
    ''' <summary>
    ''' MSIO starts as a fresh MSIobj but is replaced here by M, so in edit mode MSIO.MSIName is the
    ''' entry's old name, which later finds and replaces it.
    ''' </summary>
    Public Sub New(ByVal P As Form1, ByVal M As MSIobj, ByVal Action As Short)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        PForm = P
        MSIO = M
        MSIAction = Action

    End Sub

    ''' <summary>
    ''' Credentials can be typed only while authentication is checked, which matches the checks in
    ''' ButAction_Click.
    ''' </summary>
    Private Sub MSI_Auth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSI_Auth.CheckedChanged
        If MSI_Auth.Checked = True Then
            Username.Enabled = True
            Password.Enabled = True
        Else
            Username.Enabled = False
            Password.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' RequireAuth is held as the string "1" or "0", not a Boolean, so any value other than "1"
    ''' loads as no authentication.
    ''' </summary>
    Private Sub MSI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MSIAction = 1 Then
            ButAction.Text = "Update MSI"
            MSIName.Text = MSIO.MSIName
            MSILoc.Text = MSIO.MSIurl
            If MSIO.MSI_RequireAuth = "1" Then
                MSI_Auth.Checked = True
                Username.Enabled = True
                Password.Enabled = True
                Username.Text = MSIO.MSIUser
                Password.Text = MSIO.MSIPass
            Else
                MSI_Auth.Checked = False
                Username.Enabled = False
                Password.Enabled = False
            End If
        Else
            Username.Enabled = False
            Password.Enabled = False
            ButAction.Text = "Add MSI"
        End If
    End Sub

    Private Sub ButAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButAction.Click
        Dim MSIs As New MSIobj
        Dim Data As String
        ' Checks run in order and the first failure stops the submit; for example the path "\\a\b"
        ' has length 5 and is rejected. Username and password are checked only when authentication
        ' is on.
        If Len(MSIName.Text) < 1 Then
            MsgBox("MSI Name must be more than 1 charactor in length.", 48, "MSI Error")
            Exit Sub
        ElseIf Len(MSILoc.Text) < 7 Then
            MsgBox("MSI network path must be more than 7 charactor in length.(example: \\server\install.msi)", 48, "MSI Error")
            Exit Sub
        ElseIf Len(Username.Text) < 1 And MSI_Auth.Checked = True Then
            MsgBox("Username must be more than 1 charactor in length.", 48, "MSI Error")
            Exit Sub
        ElseIf Len(Password.Text) < 1 And MSI_Auth.Checked = True Then
            MsgBox("Password must be more than 1 charactor in length.", 48, "MSI Error")
            Exit Sub
        End If
        If MSIAction = 1 Then
            Dim MCOLTMP As New Collection
            Dim MSICount As Long
            ' A new name may not be another entry's.
            For MSICount = 1 To PForm.MSICol.Count
                ' The second test lets an edit keep its own name, so renaming "Office" to "OFFICE"
                ' passes even though it matches itself.
                If UCase(PForm.MSICol.Item(MSICount).MSIName) = UCase(MSIName.Text) And UCase(MSIName.Text) <> UCase(MSIO.MSIName) Then
                    MsgBox("MSI Name already exists.", 48, "MSI Add Error")
                    Exit Sub
                End If
            Next
            ' Builds a new collection in the same order, putting the edited object where the old
            ' name was; every entry matching the old name gets that same object.
            For MSICount = 1 To PForm.MSICol.Count
                If UCase(PForm.MSICol.Item(MSICount).MSIName) = UCase(MSIO.MSIName) Then
                    MSIs.MSIName = MSIName.Text
                    MSIs.MSIurl = MSILoc.Text
                    If MSI_Auth.Checked = True Then
                        MSIs.MSI_RequireAuth = "1"
                        MSIs.MSIUser = Username.Text
                        MSIs.MSIPass = Password.Text
                    Else
                        MSIs.MSI_RequireAuth = "0"
                    End If
                    MCOLTMP.Add(MSIs)
                Else
                    MCOLTMP.Add(PForm.MSICol.Item(MSICount))
                End If
            Next
            PForm.MSICol = New Collection
            PForm.MSICol = MCOLTMP
            ' The record is name-,-url-,-flag-,-user-,-pass; with authentication off, user and
            ' pass come from fields never set on the new object.
            Data = MSIs.MSIName & "-,-" & MSIs.MSIurl & "-,-"
            If MSI_Auth.Checked = True Then
                Data = Data & "1-,-"
            Else
                Data = Data & "0-,-"
            End If
            Data = Data & MSIs.MSIUser & "-,-" & MSIs.MSIPass
            ' Code 2 with the old name marks an update of that entry; the add branch sends code 0
            ' with an empty name.
            PForm.Manager.MSIAction(Data, 2, PForm.Token, MSIO.MSIName)
        Else
            Dim MSICount As Long
            For MSICount = 1 To PForm.MSICol.Count
                If UCase(PForm.MSICol.Item(MSICount).MSIName) = UCase(MSIName.Text) Then
                    MsgBox("MSI Name already exists.", 48, "MSI Add Error")
                    Exit Sub
                End If
            Next
            MSIs.MSIName = MSIName.Text
            MSIs.MSIurl = MSILoc.Text
            If MSI_Auth.Checked = True Then
                MSIs.MSI_RequireAuth = "1"
                MSIs.MSIUser = Username.Text
                MSIs.MSIPass = Password.Text
            Else
                MSIs.MSI_RequireAuth = "0"
            End If
            ' New entries go on the end of the parent's collection.
            PForm.MSICol.Add(MSIs)
            Data = MSIs.MSIName & "-,-" & MSIs.MSIurl & "-,-"
            If MSI_Auth.Checked = True Then
                Data = Data & "1-,-"
            Else
                Data = Data & "0-,-"
            End If
            Data = Data & MSIs.MSIUser & "-,-" & MSIs.MSIPass
            PForm.Manager.MSIAction(Data, 0, PForm.Token, "")
        End If

        ' The list is cleared first so collection item n (1-based) lines up with list item n-1;
        ' for example item 1 gets its sub-items at index 0.
        PForm.AllMSI.Items.Clear()
        Dim MSICount2 As Integer
        For MSICount2 = 1 To PForm.MSICol.Count
            PForm.AllMSI.Items.Add(PForm.MSICol.Item(MSICount2).MSIName)
            PForm.AllMSI.Items(MSICount2 - 1).SubItems.Add(PForm.MSICol.Item(MSICount2).MSIurl)
            If PForm.MSICol.Item(MSICount2).MSI_RequireAuth = "1" Then
                PForm.AllMSI.Items(MSICount2 - 1).SubItems.Add("YES")
            Else
                PForm.AllMSI.Items(MSICount2 - 1).SubItems.Add("NO")
            End If
        Next
        Me.Close()
    End Sub

End Class
