Imports System.Runtime.Remoting
Imports System.IO.File
Imports System.IO.StreamReader
Imports System.IO.StreamWriter
Imports System.Data.OleDb
Imports System.IO.FileStream
Imports WP.Properties.Settings
''' <summary>
''' Holds the server's in-memory records as field-only classes: user sessions, install packages,
''' client records and detail snapshots, schedules, group settings, chat messages, update-file
''' payloads, sync stamps and options. It also holds Genn, which handles licence keys. ValidateKey
''' rebuilds the four dashed groups with KeyGen, searching one input per group until the given key
''' matches, then passes the values it found to Key1. Key1 and Key interleave the user, start date,
''' count and end date with GenString and encrypt the result through CR. GetKey decrypts such a
''' token with the same eight-character key, and getString splits it back into four fields.
''' </summary>
Public Class UserSession
    Public Username As String
    Public IP As String
    Public Token As String
    Public LogonTime As String
    Public LastHeartBeat As String
End Class
Public Class MSIobj
    Public MSIName As String
    Public MSIurl As String
    Public MSI_RequireAuth As String
    Public MSIUser As String
    Public MSIPass As String
End Class
Public Class CL
    Public MAC As String
    Public PCName As String
    Public AssignedName As String
    Public IPAddress As String
    Public LastHeartBeat As String
    Public Group As String
    Public Status As String
    ''' <summary>
    ''' Lic and Infections start at zero; Discovered and LastCHB keep Now as text, converted when
    ''' the object is created.
    ''' </summary>
    Public Lic As Int16 = 0
    Public User As String
    Public Infections As String = "0"
    Public Discovered As String = Now
    ''' <summary>
    ''' Starts one day before construction, so a new record's ClientTalk is older than its
    ''' Discovered and LastCHB stamps.
    ''' </summary>
    Public ClientTalk As String = DateAdd(DateInterval.Day, -1, Now)
    Public LastCHB As String = Now
    Public Version As String
End Class
Public Class CLD
    Public MAC As String
    Public LoggedUser As String
    Public OSINFO As String
    Public RAM As String 'Total RAM + Free RAM
    Public DRIVE As String 'Drive Letter | Total Space | Free Space
    Public INFECTIONS As String 'data list
    Public RUNNINGAPPS As String 'Running Processes
    Public CPUINFO As String 'Name Value Data List
    Public BHO As String
    Public TOOLBAR As String
    Public RUNONSTART As String
    Public INSTALLEDAPPS As String
    Public IEHISTORY As String
    Public DATASAMPLE As String
    Public Version As String
End Class
Public Class Schedule
    Public Name As String
    ''' <summary>
    ''' The option flags default to the string "0", and the day and hour fields default to "7" and
    ''' "6PM"; NextEvent has no default.
    ''' </summary>
    Public WindowsUpdate As String = "0"
    Public S_Day As String = "7"
    Public S_Hour As String = "6PM"
    Public WakeOnLAN As String = "0"
    Public ScheduledScan As String = "0"
    Public Schedule_Del As String = "0"
    Public Group As String
    Public NextEvent As Date
    Public WakeExec As Int16 = 0
    ''' <summary>
    ''' Starts seven days before the object is built.
    ''' </summary>
    Public LastEvent As Date = DateAdd("d", -7, Now)
End Class
Public Class GROUP_P
    Public GROUP As String
    Public Mode As String
    Public Monitor As String
    Public Monitor1 As String
    Public Monitor2 As String
    Public Monitor3 As String
    Public Monitor4 As String
    Public BrowserProtrect As String
End Class
Public Class CHATMSG
    Public TOKEN As String
    Public Session As String
    Public MSG As String
End Class
''' <summary>
''' Each of the seven update files uses the same four-field pattern: a version (size for DB), a
''' date, an MD5 text and the raw bytes.
''' </summary>
Public Class LiveFiles
    Public ClientVer As String
    Public ClientDate As String
    Public ClientMD5 As String
    Public ClientB() As Byte
    Public DBSize As String
    Public DBDate As String
    Public DBMD5 As String
    Public DBB() As Byte
    Public DelVer As String
    Public DelDate As String
    Public DelMD5 As String
    Public DelB() As Byte
    Public DQVer As String
    Public DQDate As String
    Public DQMD5 As String
    Public DQB() As Byte
    Public ManVer As String
    Public ManDate As String
    Public ManMD5 As String
    Public ManB() As Byte
    Public RMVer As String
    Public RMDate As String
    Public RMMD5 As String
    Public RMB() As Byte
    Public HKVer As String
    Public HKDate As String
    Public HKMD5 As String
    Public HKB() As Byte
    Public Updating As Int16
End Class
Public Class Genn
    ''' <summary>
    ''' The one Encryption64 instance used by Key, Key1 and GetKey for their Base64 encrypt and
    ''' decrypt calls.
    ''' </summary>
    Private CR As New Encryption64
    ''' <summary>
    ''' Builds four groups of hex digits from character codes of the username, each group scaled by
    ''' a different one of var1 to var4. ValidateKey relies on this, because it can then search for
    ''' each input separately. The arguments are late-bound Objects, so a digit string such as a
    ''' date with slashes removed is coerced to a number in the arithmetic.
    ''' </summary>
    Private Function KeyGen(ByVal username As String, ByVal var1 As Object, ByVal var2 As Object, ByVal var3 As Object, ByVal var4 As Object) As String
        Dim Q, A, r1, r2, r3, r4, y1, y2, y3
        Q = Len(username)
        A = Asc(Left(username, 1))
        y1 = Asc(Right(username, 1))
        ' Q / 2 is a Double, rounded when passed as a length. Left of the username therefore
        ' begins with its first character, so y2 always equals A. A one-character name rounds 0.5
        ' to 0, and with an empty name Asc gets an empty string and raises an error.
        y2 = Asc(Left(username, Q / 2))
        y3 = Asc(Right(username, Q / 2))

        ' Hex takes the whole value; groups one and three keep its last five hex digits, while
        ' groups two and four keep its first five.
        r1 = Right((Hex((A * y1) + (y2 + y3) * var1 * 100)), 5)
        r2 = Left((Hex((y1 * y3) + (A + y1) * var2 * 100)), 5)
        r3 = Right((Hex((A * y2) + (y1 + y3) * var3 * 100)), 5)
        r4 = Left((Hex((y1 * y3) + (y2 + A) * var4 * 100)), 5)

        KeyGen = CStr(r1 & "-" & r2 & "-" & r3 & "-" & r4)
    End Function
    ''' <summary>
    ''' Returns four fields on success: the encrypted token, Ver, the start date and the end date.
    ''' On any failure it returns {"FAILED", "00"}. The username is uppercased first, so keys are
    ''' case-blind on the name.
    ''' </summary>
    Public Function ValidateKey(ByVal Username As String, ByVal Key As String) As String()
        Username = Username.ToUpper
        Dim Fail As Boolean = False
        Dim ExpiresS As String = "11/10/2005"
        Dim ExpiresDT As DateTime = CType(ExpiresS, DateTime)
        Dim User_Group As Integer = 1
        Dim Type As Int16 = 1
        Dim Ver As Integer = 1
        Dim Key_Split As String() = Split(Key.ToUpper, "-")
        Dim p As Integer = 0
        Dim CX As Integer = 0
        Dim CY As Integer = 0
        Dim CZ As Integer = 0
        Dim ExpPolatedKey As String
        Dim Exp_S1 As String()
        Dim ExpiresS_E2 As String
        Dim ExpiresDT_E2 As DateTime
        Dim RData() As String
        ExpPolatedKey = "FAILED"
        ' Each pass compares the groups in order and changes one input only. It moves the date a
        ' day forward until group one matches, then raises User_Group until group two matches,
        ' then Type, then Ver. An input is never changed again once its group matches.
        Do Until Fail = True
            ExpiresS = CStr(ExpiresDT.Month) & "/" & CStr(ExpiresDT.Day) & "/" & CStr(ExpiresDT.Year)
            Exp_S1 = Split(KeyGen(Username, ExpiresS.Replace("/", ""), User_Group, Type, Ver).ToUpper, "-")

            ' Key_Split must have at least four parts; a key with fewer dashes makes these index
            ' reads fail.
            If Exp_S1(0) = Key_Split(0) Then
                If Exp_S1(1) = Key_Split(1) Then
                    If Exp_S1(2) = Key_Split(2) Then
                        If Exp_S1(3) = Key_Split(3) Then
                            Exit Do
                        Else
                            Ver += 1
                            CZ += 1
                            ' Caps each search: more than 500 Ver steps, 3 Type steps, 300 group
                            ' steps or 3600 day steps ends it with FAILED.
                            If CZ > 500 Then
                                RData = Split("FAILED-00", "-")
                                Return RData
                            End If
                        End If
                    Else
                        Type += 1
                        CY += 1
                        If CY > 3 Then
                            RData = Split("FAILED-00", "-")
                            Return RData
                        End If
                    End If
                Else
                    User_Group += 1
                    CX += 1
                    If CX > 300 Then
                        RData = Split("FAILED-00", "-")
                        Return RData
                    End If
                End If
            Else
                ExpiresDT = DateAdd(DateInterval.Day, 1, ExpiresDT)
                p += 1
                If p > 3600 Then
                    RData = Split("FAILED-00", "-")
                    Return RData
                End If
            End If
        Loop
        ' The end date is the matched start date plus User_Group months.
        ExpiresDT_E2 = DateAdd(DateInterval.Month, User_Group, ExpiresDT)
        ExpiresS_E2 = CStr(ExpiresDT_E2.Month) & "/" & CStr(ExpiresDT_E2.Day) & "/" & CStr(ExpiresDT_E2.Year)

        ' Base64 output has no "-" and the dates use "/", so the split below yields exactly four
        ' elements.
        ExpPolatedKey = Key1(Username, Type, Ver, ExpiresS, ExpiresS_E2) & "-" & Ver & "-" & ExpiresS & "-" & ExpiresS_E2
        RData = Split(ExpPolatedKey, "-")
        Return RData
    End Function
    ''' <summary>
    ''' Same as Key, except types 0 and 1 compute fresh dates only when both S and E are empty.
    ''' Otherwise the given S and E are kept exactly as passed, such as the M/D/YYYY strings from
    ''' ValidateKey. Type 0 always encodes the count "10", while the others encode I. A Type outside
    ''' 0 to 2 matches no case.
    ''' </summary>
    Private Function Key1(ByVal U As String, ByVal Type As Int16, Optional ByVal I As Int32 = 10, Optional ByVal S As String = "", Optional ByVal E As String = "") As String
        Dim GENKEY, Enc As String
        Dim Cul As New System.Globalization.CultureInfo("en-US")
        Dim DX, DX1, DX2 As String
        Select Case Type
            Case 0
                If S = "" And E = "" Then
                    ' The current time is parsed back with an en-US culture, then moved one month
                    ' on for type 0 (one year for type 1) to give the end date.
                    DX2 = CStr(DateAdd(DateInterval.Month, 1, DateTime.Parse(CStr(Now), Cul)))
                    S = CStr(Month(Now)) & "-" & CStr(DateAndTime.Day(Now)) & "-" & CStr(Year(Now))
                    E = CStr(Month(CDate(DX2))) & "-" & CStr(DateAndTime.Day(CDate(DX2))) & "-" & CStr(Year(CDate(DX2)))
                End If
                ' The encryption key is the first eight characters of U, padded with "L" up to
                ' eight; GetKey must build the same key to decrypt.
                DX = Mid(U, 1, 8)
                Do Until Len(DX) = 8
                    DX = DX & "L"
                Loop
                GENKEY = GenString(U, S, "10", E)
                Enc = CR.EncryptToBase64String(GENKEY, DX)
            Case 1
                If S = "" And E = "" Then
                    DX1 = CStr(DateAdd(DateInterval.Year, 1, DateTime.Parse(CStr(Now), Cul)))
                    S = CStr(Month(Now)) & "-" & CStr(DateAndTime.Day(Now)) & "-" & CStr(Year(Now))
                    E = CStr(Month(CDate(DX1))) & "-" & CStr(DateAndTime.Day(CDate(DX1))) & "-" & CStr(Year(CDate(DX1)))
                End If
                DX = Mid(U, 1, 8)
                Do Until Len(DX) = 8
                    DX = DX & "L"
                Loop
                GENKEY = GenString(U, S, CStr(I) & "", E)
                Enc = CR.EncryptToBase64String(GENKEY, DX)
            Case 2
                ' Type 2 takes caller dates in any form CDate accepts and rewrites them as
                ' M-D-YYYY before encoding.
                S = CStr(Month(CDate(S))) & "-" & CStr(DateAndTime.Day(CDate(S))) & "-" & CStr(Year(CDate(S)))
                E = CStr(Month(CDate(E))) & "-" & CStr(DateAndTime.Day(CDate(E))) & "-" & CStr(Year(CDate(E)))
                DX = Mid(U, 1, 8)
                Do Until Len(DX) = 8
                    DX = DX & "L"
                Loop
                GENKEY = GenString(U, S, CStr(I) & "", E)
                Enc = CR.EncryptToBase64String(GENKEY, DX)
        End Select

        Return Enc
    End Function
    ''' <summary>
    ''' Builds an encrypted token of the user, start date, count and end date. Types 0 and 1 ignore
    ''' S and E and always start from today, ending one month or one year later. Type 2 uses the
    ''' caller's dates.
    ''' </summary>
    Public Function Key(ByVal U As String, ByVal Type As Int16, Optional ByVal I As Int32 = 10, Optional ByVal S As String = "", Optional ByVal E As String = "") As String
        Dim GENKEY, Enc As String
        Dim Cul As New System.Globalization.CultureInfo("en-US")
        Dim DX As String
        Select Case Type
            Case 0
                Dim DX1 As Date = DateAdd(DateInterval.Month, 1, DateTime.Parse(CStr(Now), Cul))
                S = CStr(Month(Now)) & "-" & CStr(Now.Day) & "-" & CStr(Year(Now))
                E = CStr(Month(DX1)) & "-" & CStr(DX1.Day) & "-" & CStr(Year(DX1))

                DX = Mid(U, 1, 8)
                Do Until Len(DX) = 8
                    DX = DX & "L"
                Loop
                GENKEY = GenString(U, S, "10", E)
                Enc = CR.EncryptToBase64String(GENKEY, DX)
            Case 1
                Dim DX2 As Date = DateAdd(DateInterval.Year, 1, DateTime.Parse(CStr(Now), Cul))
                S = CStr(Month(Now)) & "-" & CStr(Now.Day) & "-" & CStr(Year(Now))
                E = CStr(Month(DX2)) & "-" & CStr(DX2.Day) & "-" & CStr(Year(DX2))

                DX = Mid(U, 1, 8)
                Do Until Len(DX) = 8
                    DX = DX & "L"
                Loop
                GENKEY = GenString(U, S, CStr(I) & "", E)
                Enc = CR.EncryptToBase64String(GENKEY, DX)
            Case 2
                Dim DS As Date = CDate(S)
                S = CStr(Month(CDate(S))) & "-" & CStr(DS.Day) & "-" & CStr(Year(CDate(S)))
                Dim ES As Date = CDate(E)
                E = CStr(Month(CDate(E))) & "-" & CStr(ES.Day) & "-" & CStr(Year(CDate(E)))
                DX = Mid(U, 1, 8)
                Do Until Len(DX) = 8
                    DX = DX & "L"
                Loop
                GENKEY = GenString(U, S, CStr(I) & "", E)
                Enc = CR.EncryptToBase64String(GENKEY, DX)
        End Select

        Return Enc
    End Function
    ''' <summary>
    ''' Spaces are removed and the name is uppercased, so it must match the case used when the token
    ''' was made.
    ''' </summary>
    Public Function GetKey(ByVal U As String, ByVal L As String) As String()
        L = L.Replace(" ", "")
        U = U.ToUpper
        Dim DX As String
        ' A 20- or 23-character value has the length of four five-digit groups, with or without
        ' three dashes. Any other length is treated as an encrypted token.
        If L.Length = 20 Or L.Length = 23 Then
            L = L.Replace("-", "")
            Dim S1 As Int32 = 5
            Do Until S1 >= 300
                S1 += 5
            Loop
        Else
            DX = Mid(U, 1, 8)
            Do Until Len(DX) = 8
                DX = DX & "L"
            Loop
            Dim X As String = CR.DecryptFromBase64String(L, DX)
            ' Decrypts with the same padded eight-character key and splits the text into end date,
            ' count, start date and user.
            Return getString(X)
        End If
    End Function
    ''' <summary>
    ''' Interleaves A, D, T and U one character at a time, in that order. When a string runs out it
    ''' adds one "." and is skipped from then on. For U="AB", T="1", D="10", A="9" the result is
    ''' "911A.0.B..". No field may contain "." or getString will split it wrongly.
    ''' </summary>
    Private Function GenString(ByVal U As String, ByVal T As String, ByVal D As String, ByVal A As String) As String
        Dim r As Int16 = 0
        Dim r2 As Int16 = 0
        Dim r1 As Int16 = 0
        Dim r3 As Int16 = 0
        Dim Str1 As String = ""
        Do While (r3 = 0 Or r1 = 0 Or r2 = 0 Or r = 0)
            If r3 = 0 Then
                If Len(A) = 0 Then
                    Str1 = Str1 & "."
                    r3 = 1
                Else
                    Str1 = Str1 & Mid(A, 1, 1)
                    A = Mid(A, 2, Len(A))
                End If
            End If
            If r1 = 0 Then
                If Len(D) = 0 Then
                    Str1 = Str1 & "."
                    r1 = 1
                Else
                    Str1 = Str1 & Mid(D, 1, 1)
                    D = Mid(D, 2, Len(D))
                End If
            End If
            If r2 = 0 Then
                If Len(T) = 0 Then
                    Str1 = Str1 & "."
                    r2 = 1
                Else
                    Str1 = Str1 & Mid(T, 1, 1)
                    T = Mid(T, 2, Len(T))
                End If
            End If
            If r = 0 Then
                If Len(U) = 0 Then
                    Str1 = Str1 & "."
                    r = 1
                Else
                    Str1 = Str1 & Mid(U, 1, 1)
                    U = Mid(U, 2, Len(U))
                End If
            End If
        Loop
        Return Str1
    End Function
    ''' <summary>
    ''' Undoes GenString: it reads characters round-robin into T(0) to T(3), the A, D, T and U
    ''' fields, until each slot meets its ".". "911A.0.B.." gives {"9", "10", "1", "AB"}.
    ''' </summary>
    Private Function getString(ByVal S As String) As String()
        Dim r As Int16 = 0
        Dim r2 As Int16 = 0
        Dim r1 As Int16 = 0
        Dim r3 As Int16 = 0
        Dim Char1() As Char = S.ToCharArray
        Dim T(3) As String
        Try
            Dim DX As Int64 = 0
            Do While (r3 = 0 Or r1 = 0 Or r2 = 0 Or r = 0)
                If r3 = 0 Then
                    If CStr(Char1(DX)) = "." Then
                        r3 = 1
                    Else
                        T(0) = T(0) & CStr(Char1(DX))
                    End If
                    DX += 1
                End If
                If r1 = 0 Then
                    If CStr(Char1(DX)) = "." Then
                        r1 = 1
                    Else
                        T(1) = T(1) & CStr(Char1(DX))
                    End If
                    DX += 1
                End If
                If r2 = 0 Then
                    If CStr(Char1(DX)) = "." Then
                        r2 = 1
                    Else
                        T(2) = T(2) & CStr(Char1(DX))
                    End If
                    DX += 1
                End If
                If r = 0 Then
                    If CStr(Char1(DX)) = "." Then
                        r = 1
                    Else
                        T(3) = T(3) & CStr(Char1(DX))
                    End If
                    DX += 1
                End If
                ' Checked only after a full round. If a slot reads past the end mid-round, it
                ' raises an index error that the Catch handles.
                If UBound(Char1) < DX Then Exit Do
            Loop
            Return T
        Catch wx As Exception
            T(0) = "BADKEY"
            Return T
        End Try
    End Function
End Class
''' <summary>
''' Change stamps, one per list the admin console keeps; a new Crypto.genKey(5) value tells the
''' console to pull that list again. The console's DataSync has the same ten, in this order.
''' </summary>
Public Structure DataSync
    Public Clients As String
    Public Groups As String
    Public Networks As String
    Public Users As String
    Public Options As String
    Public LoggedUsers As String
    Public MSI As String
    Public CHAT As String
    Public Schedule As String
    Public LiveFiles As String
End Structure
Public Class OptValue
    Public NetProbe As Integer
    Public SnapProbe As Integer
    Public AutoUpdate As Short
End Class
''' <summary>The server's licence: user, start and end date, and seat count.</summary>
Public Structure KObj
    Public User As String
    Public DS As Date
    Public DE As Date
    Public C As Integer
End Structure
Public Class MiRoutines
End Class
Public Delegate Sub DoDispDataTHRD(ByVal Value As String)
Namespace Base
    Module modGeneral
    End Module
End Namespace
