''' <summary>
''' Upper-cases the search text and, for each entry of the second list, splits its upper-cased
''' INSTALLEDAPPS on the whole string ",?", keeping each part that contains the search text. Each
''' hit is paired with the first entry of the first list that has the same MAC. That pairing gives
''' one "AssignedName--,--IPAddress--,--part" line ending in CR LF, and hits with no match add
''' nothing. Entries that throw are skipped, and an empty result returns "NORESULTS".
''' </summary>
Public Class SearchReport
    Private CP As ArrayList
    Private CD As ArrayList
    Public Sub New(ByVal P As ArrayList, ByVal D As ArrayList)
        CP = P
        CD = D
    End Sub

    Public Function SearchSoftware(ByVal Search As String) As String
        Dim C As New Collection
        Dim X As Long
        Dim SS() As String
        Dim I As Long
        Dim J As Long
        Dim SoftString As String
        Search = Search.ToUpper
        For X = 0 To CD.Count - 1
            Try
                SS = Split(CD.Item(X).INSTALLEDAPPS.ToUpper, ",?")
                For I = 0 To UBound(SS)
                    If InStr(SS(I), Search) > 0 Then
                        For J = 0 To CP.Count - 1
                            If CP.Item(J).MAC = CD.Item(X).MAC Then
                                SoftString = SoftString & CP.Item(J).AssignedName & "--,--" & CP.Item(J).IPAddress & "--,--" & SS(I) & vbCrLf
                                Exit For
                            End If
                        Next
                    End If

                Next
            Catch ex As Exception
            End Try
        Next
      
        If SoftString = "" Then
            SoftString = "NORESULTS"
        End If
        Return SoftString
    End Function
End Class
