''' <summary>
''' Builds and checks license keys for a username in two formats. Key and Key1 use GenString to
''' interleave an expiry date, an interval, a start date and the username. They then encrypt the
''' result through the Encryption64 field, keyed by the username padded to eight characters. GetKey
''' reverses this with DecryptFromBase64String and getString to recover four fields. KeyGen makes a
''' four-part hex key from a username and four numbers, and ValidateKey searches those numbers until
''' each part of a given key matches, then re-encodes its findings through Key1.
''' </summary>
Public Class Genn
    ''' <summary>
    ''' Arguments are late-bound Objects, so a digit string passed as var1 is converted to a number
    ''' during the arithmetic.
    ''' </summary>
    Private Function KeyGen(ByVal username As String, _
                           ByVal var1 As Object, _
                           ByVal var2 As Object, _
                           ByVal var3 As Object, _
                           ByVal var4 As Object) As String

        Dim UL, L1, L2, L3, L4 As Object

        'Key variables
        Dim K1, K2, K3, K4 As Object
        Dim CD As Object


        'Creates Changing Variables
        UL = Len(username)
        L1 = Asc(Left(username, 1))
        L2 = Asc(Right(username, 1))
        ' Asc reads only the first character, so L3 equals L1. L4 is the first character of the
        ' right half. A one-character name rounds UL / 2 down to 0 and makes Asc fail on an empty
        ' string.
        L3 = Asc(Left(username, UL / 2))
        L4 = Asc(Right(username, UL / 2))
        ' Each part depends on just one var, which lets ValidateKey solve the parts one at a time.
        ' For "AB" with var1 = 1: 65*66 + 131*100 = 17390, hex 43EE. K2 and K4 keep the leading
        ' five hex digits, K1 and K3 the trailing five.
        K1 = Right$(Hex$((L1 * L2) + ((L3 + L4) * var1) * 100), 5)
        K2 = Left$(Hex$((L2 * L4) + ((L1 + L2) * var2) * 100), 5)
        K3 = Right$(Hex$((L1 * L3) + ((L2 + L4) * var3) * 100), 5)
        K4 = Left$(Hex$((L2 * L4) + ((L3 + L1) * var4) * 100), 5)

        CD = (CStr(K1) + "-" + CStr(K2) + "-" + CStr(K3) + "-" + CStr(K4))
        KeyGen = CD
    End Function

    Public Function ValidateKey(ByVal Username As String, ByVal Key As String) As String()
        Dim VarCD As String = "11/10/2005"

        Dim CD2 = CDate(VarCD)
        Dim VarY As Int32 = 1
        Dim VarM As Int16 = 1
        Dim VarD As Int32 = 1
        Dim keyvar() As String
        Dim T0 As Integer = 0
        Dim T1 As Integer = 0
        Dim T2 As Integer = 0
        Dim T3 As Integer = 0

        Dim KeyX() As String
        Dim KeyZ As String
        Dim R As String
        Dim CD As Date
        Dim VarED As String
        Dim Done As Boolean = False
        Username = Username.ToUpper
        Key = Key.ToUpper

        ' Key must split into at least four parts, or indexing keyvar throws.
        keyvar = Split(Key, "-")
        R = "FAILED"
        ' Part 0 depends only on the start date, so the date advances first. VarY, VarM and VarD
        ' then advance in turn, and a part that already matches stays matched because later
        ' changes never touch its input.
        Do While Done = False
            VarCD = CD2.Month & "/" & CD2.Day & "/" & CD2.Year

            KeyX = Split(KeyGen(Username, VarCD.Replace("/", ""), VarY, VarM, VarD).ToUpper, "-")

            If KeyX(0) = keyvar(0) Then
                If KeyX(1) = keyvar(1) Then
                    If KeyX(2) = keyvar(2) Then
                        If KeyX(3) <> keyvar(3) Then
                            VarD += 1
                            T3 += 1
                            ' Each search has its own limit: 3600 days, 300 year steps, 3 type
                            ' steps and 500 intervals. Hitting any of them returns the two-element
                            ' {"FAILED", "00"}.
                            If T3 > 500 Then
                                ValidateKey = Split("FAILED-00", "-")
                                GoTo ENDIT
                            End If
                        Else
                            Exit Do
                        End If
                    Else
                        VarM += 1
                        T2 += 1
                        If T2 > 3 Then
                            ValidateKey = Split("FAILED-00", "-")
                            GoTo ENDIT
                        End If
                    End If
                Else

                    VarY += 1
                    T1 += 1
                    If T1 > 300 Then
                        ValidateKey = Split("FAILED-00", "-")
                        GoTo ENDIT
                    End If
                End If
            Else

                CD2 = DateAdd(DateInterval.Day, 1, CD2)
                T0 += 1
                If T0 > 3600 Then
                ValidateKey = Split("FAILED-00", "-")
                GoTo ENDIT
                End If
            End If
        Loop
        ' VarY counts months added to the start date found by the search, giving the expiry date.
        CD = DateAdd(DateInterval.Month, VarY, CD2)
        VarED = CD.Month & "/" & CD.Day & "/" & CD.Year

        ' The matched VarM becomes Key1's Type and VarD its interval. VarM can reach 4, and types
        ' outside 0–2 leave Key1's result Nothing.
        KeyZ = Key1(Username, VarM, VarD, VarCD, VarED)


        ' VarCD and VarED use slashes and the Base64 text has no dashes, so this always splits
        ' into four elements.
        ValidateKey = Split(KeyZ & "-" & CType(VarD, String) & "-" & VarCD & "-" & VarED, "-")
ENDIT:
    End Function

    ''' <summary>
    ''' Same as Key, except that types 0 and 1 keep caller-supplied dates and fill defaults only
    ''' when both are empty.
    ''' </summary>
    Private Function Key1(ByVal U As String, ByVal Type As Int16, Optional ByVal I As Int32 = 10, Optional ByVal S As String = "", Optional ByVal E As String = "") As String

        Dim T1 As String
        Dim ET As String
        Dim IV As String
        Dim Date1 As String
        Dim Date2 As String

        'S = Start Date
        'E = Expire Date
        'U = Username
        'I = Intervals



        Select Case Type
            Case 0
                'Standard Key 10%
                If S = "" And E = "" Then
                    Date1 = CStr(DateAdd(DateInterval.Month, 1, DateTime.Parse(CStr(Now), MyC)))
                    S = Month(Now) & "-" & DateAndTime.Day(Now) & "-" & Year(Now)
                    E = Month(CDate(Date1)) & "-" & DateAndTime.Day(CDate(Date1)) & "-" & Year(CDate(Date1))

                End If
                ' The first eight characters of the username, padded with "L" ("BOB" becomes
                ' "BOBLLLLL"), serve as the encryption key text. GetKey must build it the same way
                ' to decrypt.
                IV = (Mid(U, 1, 8))
                Do Until Len(IV) = 8
                    IV = IV & "L"
                Loop
                T1 = GenString(U, S, "10", E)
                ET = CR.EncryptToBase64String(T1, IV)

            Case 1
                'Encrypted Key (customizable)
                If S = "" And E = "" Then
                    Date2 = CStr(DateAdd(DateInterval.Year, 1, DateTime.Parse(CStr(Now), MyC)))
                    S = Month(Now) & "-" & DateAndTime.Day(Now) & "-" & Year(Now)
                    E = Month(CDate(Date2)) & "-" & DateAndTime.Day(CDate(Date2)) & "-" & Year(CDate(Date2))
                End If
                IV = (Mid(U, 1, 8))
                Do Until Len(IV) = 8
                    IV = IV & "L"
                Loop
                T1 = GenString(U, S, CStr(I) & "", E)
                ET = CR.EncryptToBase64String(T1, IV)

            Case 2
                ' The dates are reformatted as month-day-year with dashes; CDate parses them using
                ' the current culture.
                S = Month(CDate(S)) & "-" & DateAndTime.Day(CDate(S)) & "-" & Year(CDate(S))
                E = Month(CDate(E)) & "-" & DateAndTime.Day(CDate(E)) & "-" & Year(CDate(E))


                IV = (Mid(U, 1, 8))
                Do Until Len(IV) = 8
                    IV = IV & "L"
                Loop
                T1 = GenString(U, S, CStr(I) & "", E)
                ET = CR.EncryptToBase64String(T1, IV)

        End Select
        Key1 = ET
    End Function

    ''' <summary>
    ''' Type 0 runs one month from now with interval "10", type 1 one year from now with interval I,
    ''' and type 2 uses the given S and E.
    ''' </summary>
    Public Function Key(ByVal U As String, ByVal Type As Int16, Optional ByVal I As Int32 = 10, Optional ByVal S As String = "", Optional ByVal E As String = "") As String

        Dim T1 As String
        Dim ET As String
        Dim IV As String
        'S = Start Date
        'E = Expire Date
        'U = Username
        'I = Intervals

        Select Case Type
            Case 0
                'Standard Key 10%
                Dim DT As Date = DateAdd(DateInterval.Month, 1, DateTime.Parse(CStr(Now), MyC))
                S = Month(Now) & "-" & Now.Day & "-" & Year(Now)
                E = Month(DT) & "-" & DT.Day & "-" & Year(DT)

                IV = (Mid(U, 1, 8))
                Do Until Len(IV) = 8
                    IV = IV & "L"
                Loop
                T1 = GenString(U, S, "10", E)
                ET = CR.EncryptToBase64String(T1, IV)
            Case 1
                'Encrypted Key (customizable)

                Dim DT As Date = DateAdd(DateInterval.Year, 1, DateTime.Parse(CStr(Now), MyC))
                S = Month(Now) & "-" & Now.Day & "-" & Year(Now)
                E = Month(DT) & "-" & DT.Day & "-" & Year(DT)

                IV = (Mid(U, 1, 8))
                Do Until Len(IV) = 8
                    IV = IV & "L"
                Loop
                T1 = GenString(U, S, CStr(I) & "", E)
                ET = CR.EncryptToBase64String(T1, IV)


            Case 2
                Dim DT As Date = CDate(S)
                S = Month(CDate(S)) & "-" & DT.Day & "-" & Year(CDate(S))
                DT = CDate(E)
                E = Month(CDate(E)) & "-" & DT.Day & "-" & Year(CDate(E))


                IV = (Mid(U, 1, 8))
                Do Until Len(IV) = 8
                    IV = IV & "L"
                Loop
                T1 = GenString(U, S, CStr(I) & "", E)
                ET = CR.EncryptToBase64String(T1, IV)

        End Select
        Key = ET
    End Function

    Private CR As New Encryption64
    Private MyC As New System.Globalization.CultureInfo("en-US")

    ''' <summary>
    ''' Spaces are removed first. Keys of 20 or 23 characters, the four five-digit hex parts with or
    ''' without dashes, only have their dashes stripped, and that branch assigns no result, so it
    ''' returns Nothing.
    ''' </summary>
    Public Function GetKey(ByVal U As String, ByVal L As String) As String()
        L = L.Replace(" ", "")
        If L.Length = 20 Or L.Length = 23 Then
            L = L.Replace("-", "")
        Else
            Dim ET As String
            Dim IV As String
            IV = (Mid(U, 1, 8))
            Do Until Len(IV) = 8
                IV = IV & "L"
            Loop
            ' Any other text is treated as Base64 produced by Key or Key1 and decrypted with the
            ' same padded username key.
            ET = CR.DecryptFromBase64String(L, IV)
            GetKey = getString(ET)
        End If


    End Function

    ''' <summary>
    ''' Interleaves A, D, T and U one character per round, each stream writing "." once when
    ''' exhausted and then stopping. For A="1-2", D="10", T="3", U="AB" the result is
    ''' "113A-0.B2...". Fields must not contain "." or getString splits them wrongly.
    ''' </summary>
    Private Function GenString(ByVal U As String, ByVal T As String, ByVal D As String, ByVal A As String) As String
        Dim X, Y, Z, A1 As Int16
        Dim K As String

        Z = 0
        A1 = 0
        Y = 0
        X = 0
        K = ""

        Do While X = 0 Or Y = 0 Or A1 = 0 Or Z = 0
            If X = 0 Then
                If Len(A) = 0 Then
                    K = K & "."
                    X = 1
                Else
                    K = K & Mid(A, 1, 1)
                    A = Mid(A, 2, Len(A))
                End If
            End If
            If Y = 0 Then
                If Len(D) = 0 Then
                    K = K & "."
                    Y = 1
                Else
                    K = K & Mid(D, 1, 1)
                    D = Mid(D, 2, Len(D))
                End If
            End If
            If A1 = 0 Then
                If Len(T) = 0 Then
                    K = K & "."
                    A1 = 1
                Else
                    K = K & Mid(T, 1, 1)
                    T = Mid(T, 2, Len(T))
                End If
            End If
            If Z = 0 Then
                If Len(U) = 0 Then
                    K = K & "."
                    Z = 1
                Else
                    K = K & Mid(U, 1, 1)
                    U = Mid(U, 2, Len(U))
                End If
            End If
        Loop

        GenString = K

    End Function

    ''' <summary>
    ''' Reverses GenString, returning {expiry, interval, start, username} by dealing characters
    ''' round-robin into ER until each slot has read its ".".
    ''' </summary>
    Private Function getString(ByVal S As String) As String()
        Dim X, Y, Z, A1 As Int16
        Z = 0
        A1 = 0
        Y = 0
        X = 0

        Dim S1 As Char()
        S1 = S.ToCharArray
        Dim ER(3) As String
        Try
            Dim L As Int64 = 0
            Do While X = 0 Or Y = 0 Or A1 = 0 Or Z = 0
                If X = 0 Then
                    If S1(L) = "." Then
                        X = 1
                    Else
                        ER(0) = ER(0) + S1(L)
                    End If
                    L += 1
                End If
                If Y = 0 Then
                    If S1(L) = "." Then
                        Y = 1
                    Else
                        ER(1) = ER(1) + S1(L)
                    End If
                    L += 1
                End If
                If A1 = 0 Then
                    If S1(L) = "." Then
                        A1 = 1
                    Else
                        ER(2) = ER(2) + S1(L)
                    End If
                    L += 1
                End If
                If Z = 0 Then
                    If S1(L) = "." Then
                        Z = 1
                    Else
                        ER(3) = ER(3) + S1(L)
                    End If
                    L += 1
                End If
                ' Running off the end stops the loop even if some slot never saw its ".".
                If UBound(S1) < L Then
                    Exit Do

                End If
            Loop
            getString = ER
        Catch ex As Exception
            ER(0) = "BADKEY"
        End Try

    End Function

End Class
