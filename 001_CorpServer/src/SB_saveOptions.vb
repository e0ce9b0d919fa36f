''' <summary>
''' Keeps named string options in a DataSet table "options" with option_key and option_value
''' columns, loaded from Options.xml beside the assembly when that file exists. If no options table
''' results, the constructor builds an empty one and writes ten defaults through SetOption.
''' SetOption, GetOption and DeleteOption store the name in the shared option_key field. The private
''' helpers read that field and the row CheckForOption leaves in myDataRow, so a lookup must come
''' before an edit or removal. Changes stay in memory until SaveCurrentDataSet rewrites the file.
''' </summary>
Public Class SB_saveOptions

    Private option_key As String
    Private option_value As String
    Public option_exists As Boolean = True
    Private OriginalDataSet As DataSet
    Private sb_dv As DataView
    Private myTable As DataTable
    Private myDataRow As DataRow
    Private myDataRows() As DataRow
    Private data_loaded As Boolean
    Private myXmlFilename As String = "Options.xml"

    Public Sub SetOption(ByRef option_name As String, ByRef key_value As String)
        option_key = option_name
        option_value = key_value
        Select Case option_name
            Case "NetProbe"
            Case "SnapProbe"
            Case Else
        End Select
        SaveXMLValues()
    End Sub

    Public Function GetOption(ByRef option_name As String) As String
        option_key = option_name
        ' Quotes are doubled so that O'Neil becomes option_key='O''Neil', a valid filter literal;
        ' the key is trimmed as it was when saved.
        Dim rowFilter As String = "option_key='" + option_key.Trim.Replace("'", "''") + "'"
        Dim strSort As String = ""
        myDataRows = myTable.Select(rowFilter, strSort)

        If myDataRows.Length > 0 Then
            ' The first matching row wins, and a missing key gives the text "NO_OPTION_FOUND"
            ' rather than Nothing.
            Return myDataRows(0).Item("option_value")
        Else
            Return "NO_OPTION_FOUND"
        End If

    End Function

    Public Sub DeleteOption(ByRef option_name As String)
        option_key = option_name
        DeleteXMLValue()
    End Sub

    Private Sub SaveXMLValues()
        ' When a row is found, CheckForOption sets myDataRow to it, and the Else branch edits that
        ' row in place.
        Dim foundOption As Boolean = CheckForOption()
        If foundOption = False Then
            myDataRow = OriginalDataSet.Tables("options").NewRow
            myDataRow("option_key") = option_key.Trim
            myDataRow("option_value") = option_value.Trim
            OriginalDataSet.Tables("options").BeginLoadData()
            ' The NewRow only carries the values and is never added itself; with no primary key,
            ' LoadDataRow appends them as a new row marked unchanged.
            OriginalDataSet.Tables("options").LoadDataRow(myDataRow.ItemArray, True)
            OriginalDataSet.Tables("options").EndLoadData()
            OriginalDataSet.AcceptChanges()
        Else
            myDataRow.BeginEdit()
            myDataRow("option_value") = option_value.Trim
            myDataRow.EndEdit()
        End If
    End Sub

    Private Sub DeleteXMLValue()
        If CheckForOption() Then
            ' myDataRow is the row CheckForOption just found, so an absent key removes nothing.
            OriginalDataSet.Tables("options").Rows.Remove(myDataRow)
            OriginalDataSet.AcceptChanges()
        End If
    End Sub

    Private Sub CreateXMLDataSet()
        OriginalDataSet = New DataSet("myDataSet")
        OriginalDataSet.Namespace = "GaldeVio_Options"

        myTable = New DataTable("options")

        Dim column1 As New DataColumn("option_key")
        Dim column2 As New DataColumn("option_value")
        myTable.Columns.Add(column1)
        myTable.Columns.Add(column2)
        OriginalDataSet.Tables.Add(myTable)
    End Sub


    Private Function CheckForXMLDoc() As Boolean
        If IO.File.Exists(myXmlFilename) = True Then Return True
        Return False
    End Function

    Private Sub LoadCurrentXMLDataSet()
        Try
            OriginalDataSet = New DataSet("myDataSet") ' This is important !!
            Using fs As New IO.FileStream(myXmlFilename, IO.FileMode.Open)
                Dim xmlDoc As New Xml.XmlTextReader(fs)
                OriginalDataSet.ReadXml(xmlDoc)
                xmlDoc.Close()
            End Using
            myTable = OriginalDataSet.Tables("options")

            data_loaded = True
        Catch ex As Exception
            ' Any read failure leaves myTable as Nothing, which sends the constructor to the
            ' defaults.
            data_loaded = False
        End Try
    End Sub

    Private Function CheckForOption() As Boolean
        Dim rowFilter As String = "option_key='" + option_key.Trim.Replace("'", "''") + "'"
        Dim strSort As String = ""
        myDataRows = myTable.Select(rowFilter, strSort)

        If myDataRows.Length > 0 Then
            myDataRow = myDataRows(0)
            Return True
        Else
            Return False
        End If
    End Function

    Public Sub SaveCurrentDataSet()
        Dim path As String = myXmlFilename
        Using fs As New IO.FileStream(path, IO.FileMode.Create)
            ' FileMode.Create truncates the old file, and the XML is written as UTF-16.
            Dim xmlDoc As New Xml.XmlTextWriter(fs, System.Text.Encoding.Unicode)
            OriginalDataSet.WriteXml(xmlDoc)
            xmlDoc.Flush()
        End Using
    End Sub

    Public Sub New()

        ' The file is resolved against the assembly's folder, not the working directory.
        myXmlFilename = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(SB_saveOptions).Assembly.Location), myXmlFilename)
        If CheckForXMLDoc() = True Then LoadCurrentXMLDataSet()
        ' A missing, unreadable or empty file starts again from the defaults.
        If myTable Is Nothing Then
            ' The defaults exist only in memory until SaveCurrentDataSet is called.
            CreateXMLDataSet()
            SetOption("NetProbe", "5")
            SetOption("SnapProbe", "20")
            SetOption("AutoUpdate", "1")
            SetOption("Mode", "0")
            SetOption("M", "1")
            SetOption("M1", "3")
            SetOption("M2", "1")
            SetOption("M3", "1")
            SetOption("M4", "0")
            SetOption("BP", "1")
        End If
    End Sub

End Class
