Imports System
Imports System.Windows.Forms
Imports System.IO
Imports System.Xml
Imports System.Data
Imports System.Text

''' <summary>
''' Stores key/value string pairs in the table options of AdminOptions.xml, in the executable's
''' folder. Each read reloads the file and each save rewrites the whole file.
''' </summary>
Public Class SB_saveOptions
    '###############################################################
    ' This class will create and store various options for the Admin
    ' Console. These options will be retrieved from a local XML file
    ' in the folder the program was opened from. A dataset will be
    ' used to manage the XML file.
    '
    ' Note: Any encrypting and decrypting should be handled from the
    '       calling class.
    '###############################################################
    Private option_key As String    'String for holding option keys
    Private option_value As String  'String for holding option values
    Public option_exists As Boolean = True   'Used to check if an option exists

    Private OriginalDataSet As DataSet      'The main DataSet object

    Private dv As DataView
    Private myTable As DataTable            'DataTable loaded with existing XML file
    Private myDataRow As DataRow            'DataRow for holding values to add to the data table
    Private myDataRows() As DataRow         'Data row for retrieved values
    Private myXmlFilename As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(SB_saveOptions).Assembly.Location), "AdminOptions.xml") 'Path for the XML file, beside the executable

    '=================================================================
    'Default setting will return "NO_OPTION_FOUND" for unknown options
    Private Function GetDefault(ByVal OptionName As String) As String
        Select Case OptionName
            Case "NetProbe"
                Return "5"                'NetProbe delay
            Case "SnapProbe"
                Return "20"               'SnapProbe delay
            Case "AutoUpdate"
                Return "1"                'Default for automatic updates
            Case Else
                Return "NO_OPTION_FOUND"
        End Select
    End Function

    ''' <summary>
    ''' Adds the key or replaces its value. Keys are compared exactly, with no Trim.
    ''' </summary>
    Public Sub SetOption(ByRef option_name As String, ByRef key_value As String)
        option_key = option_name
        option_value = key_value
        SaveXMLValues()
    End Sub

    ''' <summary>
    ''' Any exception while loading or searching is caught, and the caller gets the default.
    ''' </summary>
    Public Function GetOption(ByRef option_name As String) As String
        '***********************************************************************
        'Pre:   accepts a string variable for the search parameter (option_key)
        'Post:  Calls the methods to check for and load the current XML file.
        '       Will search the data table copy for the value of option_key.
        '       If option_key is found in the table, it returns the value,
        '       otherwise it returns the default value for the option
        '***********************************************************************
        Try
            option_key = option_name

            'Read the xml input file
            If Not CheckForXMLDoc() Then
                Return GetDefault(option_name)                  'No input file found so set default name
            End If

            LoadCurrentXMLDataSet()                     'Creates a dataset and loads it with internal
            'and external XML file (note: internal tables
            'overwrite external with matching names)

            'Search for the value of the option using the option name
            Dim selectQuery As String = "option_key='" & Replace(option_key, "'", "''") & "'"
            Dim orderQuery As String = ""
            myDataRows = myTable.Select(selectQuery, orderQuery, DataViewRowState.CurrentRows)
            If myDataRows.Length > 0 Then
                ' Only the first row with this key is used.
                Return myDataRows(0)("option_value")                'Return the value if it is found
            Else
                Return GetDefault(option_name)                      'If the option is not found
            End If
        Catch ex As Exception
            Return GetDefault(option_name)
        End Try
    End Function
    Public Sub DeleteOption(ByRef option_name As String)
        option_key = option_name
        If CheckForXMLDoc() Then   'Checks for and loads the current dataSet.
            'The dataset should contain the node to be deleted
            LoadCurrentXMLDataSet()                         'Load the current XML file
            DeleteXMLValue()                                'Set the flag to delete the value
            SaveCurrentDataSet()                            'Save the changes
        End If
    End Sub
    Private Sub SaveXMLValues()
        Dim option_flag As Boolean
        ' The dataset must be created or loaded before CheckForOption reads myTable.
        If Not CheckForXMLDoc() Then
            CreateXMLDataSet()              'Create the XML file and dataset, if it does not
        Else
            LoadCurrentXMLDataSet()         'load/create the existing datset.
        End If

        option_flag = CheckForOption()      'Call the method to check for the option
        If Not option_flag Then    'data is not overwritten
            myDataRow = OriginalDataSet.Tables("options").NewRow() 'Create a new row by creating an empty one
            myDataRow("option_key") = option_key
            myDataRow("option_value") = option_value
            OriginalDataSet.Tables("options").BeginLoadData()
            ' The table has no primary key, so LoadDataRow always appends. CheckForOption has
            ' already ruled out an existing row with this key.
            OriginalDataSet.Tables("options").LoadDataRow(myDataRow.ItemArray, True)
            OriginalDataSet.Tables("options").EndLoadData()
            OriginalDataSet.AcceptChanges()
        Else 'Option was found and found flag was set so change value
            'and save the options
            myDataRow.BeginEdit()               'Begin editing values
            ' Edits the row found by CheckForOption in place. WriteXml writes the new value.
            myDataRow("option_value") = option_value
            myDataRow.EndEdit()                 'Stop editing values
        End If
        SaveCurrentDataSet()        'Save the changes
    End Sub
    '=================================================================
    Private Sub DeleteXMLValue()
        '***********************************************************************
        'Pre:   Assumes the option was correctly selected(by screen options)
        'Post:  Removes the option from the dataset
        '***********************************************************************
        If CheckForOption() Then        'If the option exists then delete it
            ' Rows.Remove detaches the row at once, so the next save omits it.
            OriginalDataSet.Tables("options").Rows.Remove(myDataRow)
            OriginalDataSet.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Used only when no file exists, to give the first save a table to write into.
    ''' </summary>
    Private Sub CreateXMLDataSet()
        '***********************************************************************
        'Pre:   DataSet must not yet exist
        'Post:  Create an XML dataset
        '***********************************************************************
        OriginalDataSet = New DataSet("myDataSet")  'Create a new dataset
        OriginalDataSet.Namespace = "AdminConsoleOptions"
        myTable = New DataTable("options")          'Create a new dataTable

        Dim OptionID As DataColumn = New DataColumn("option_key")   'Create a column object
        Dim OptionValueID As DataColumn = New DataColumn("option_value") 'Create a column object
        'Create the columns to hold the values:
        myTable.Columns.Add(OptionID)
        myTable.Columns.Add(OptionValueID)

        OriginalDataSet.Tables.Add(myTable)         'Add the table to the dataset
    End Sub

    Private Function CheckForXMLDoc() As Boolean
        '***********************************************************************
        'Pre:   Check for the existence of the options XML file
        'Post:  Returns true if the file exists and false if it does not exist
        '***********************************************************************
        If File.Exists(myXmlFilename) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub LoadCurrentXMLDataSet()
        '***********************************************************************
        'Pre:   Assumes the XML file exists
        'Post:  Loads the DataSet OriginalDataSet with the XML file so it can
        '       be retrieved and/or modified.
        '***********************************************************************
        'Create a dataSet and fill it with the existing XML doc
        OriginalDataSet = New DataSet("myDataSet")
        'Define a file stream to open the XML file
        Using fs As FileStream = New FileStream(myXmlFilename, FileMode.Open)
            Dim xmlTRead As XmlTextReader = New XmlTextReader(fs)

            OriginalDataSet.ReadXml(xmlTRead)

            xmlTRead.Close()
        End Using

        myTable = OriginalDataSet.Tables("options")
        ' A file whose last option was deleted has no options element: start an empty table.
        If myTable Is Nothing Then CreateXMLDataSet()
    End Sub

    Private Function CheckForOption() As Boolean
        '***********************************************************************
        'Pre:   Uses option_key as the search parameter
        'Post:  Will search the data table copy for the value of option_key.
        '       If option_key is found in the table, it keeps the row in
        '       myDataRow and returns True, otherwise it returns False
        '***********************************************************************
        'Search for the value of the option using the option name
        Dim selectQuery As String = "option_key='" & Replace(option_key, "'", "''") & "'"
        Dim orderQuery As String = ""
        myDataRows = myTable.Select(selectQuery, orderQuery, DataViewRowState.CurrentRows)

        If myDataRows.Length > 0 Then
            myDataRow = myDataRows(0)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' FileMode.Create truncates the file, so it holds only the loaded and edited dataset. The text
    ''' is written as UTF-16 (Encoding.Unicode).
    ''' </summary>
    Private Sub SaveCurrentDataSet()
        '***********************************************************************
        'Pre:   Accepts the XML data set and saves it
        'Post:  Will overwrite the XML file with the dataset contents.
        '***********************************************************************
        Dim fs As FileStream = New FileStream(myXmlFilename, FileMode.Create) 'name of file can be xxx.xml
        Dim Xmlwriter As New XmlTextWriter(fs, System.Text.Encoding.Unicode)
        OriginalDataSet.WriteXml(Xmlwriter)
        Xmlwriter.Flush()
        fs.Close()
    End Sub

End Class
