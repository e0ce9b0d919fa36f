Imports System
Imports System.Windows.Forms
Imports System.IO
Imports System.Xml
Imports System.Data
Imports System.Text

''' <summary>
''' Keeps two tables in one DataSet: sb_help (sb_help_name, sb_help_cat, sb_help_value) for topics
''' and sb_help_categories (sb_help_cat_id, sb_help_cat_name) for categories. Each lookup reloads
''' the tables from SB_Help.xml, and each save rewrites the whole file.
''' </summary>
Public Class SB_Help
    '*******************************************************************
    '   SB_Help:    This class will create and manage the xml document
    '               for the Admin Console help system.  It will provide
    '               methods to create new categories and options.  New
    '               options will be added to the end of the helpOption[]
    '               array.  Options will be retrieved from the xml
    '               document and placed in the string array helpOptions.
    '*******************************************************************
    Private sb_option_key As String     'String for holding option keys
    Private sb_option_value As String   'String for holding option values
    Private sb_cat_name As String       'String for the category name
    Public option_exists As Boolean = True   'Used to check if an option exists

    Private OriginalDataSet As DataSet      'The main DataSet object

    Private sb_dv As DataView
    Private myTable As DataTable            'DataTable for the help options
    Private myOptionsTable As DataTable     'Data Table for the help categories
    Private myDataRow As DataRow            'DataRow for holding values to add to the data table
    Private myDataRows() As DataRow         'Data row for retrieved values
    Private myXmlFilename As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(SB_Help).Assembly.Location), "SB_Help.xml") 'Path for the XML file, beside the executable
    ''' <summary>
    ''' Every public entry point sets myOption before calling the shared private helpers, which
    ''' branch on it. A new entry point that does not set it inherits the mode of the previous call.
    ''' </summary>
    Private myOption As String = "OPTION"           'Option pointer; CAT or OPTION

    Public helpOptions() As String                  'String array to hold all help options
    Public help_cat() As String                     'String array to hold all the children of a button
    Public help_search() As String                  'String array to hold all the help option keys
    Public ChildNodesExist As Boolean = False   'Will show if the query was able to retrieve any child nodes
    Public NumOfKeySearch As Integer = 0        'Will hold the number of keys found in the xml


    '=================================================================
    Public Sub SetCatOption(ByRef old_key_value As String, ByRef key_value As String)
        '*****************************************************************************
        'Pre:   Needs to know the old key value and the new key value.
        'Post:  Saves the options to XML file.
        '*****************************************************************************
        sb_option_key = old_key_value
        sb_option_value = key_value
        ' For categories the old name is the lookup key and the new name is the stored value. An
        ' empty old key makes CheckForOption look up the new name instead, so adding an existing
        ' category renames it onto itself rather than duplicating it.
        myOption = "CAT"
        SaveXMLValues()
    End Sub


    ''' <summary>
    ''' The topic name is the unique key. When a topic of that name exists, only its text is
    ''' replaced and its category is kept.
    ''' </summary>
    Public Sub SetHelpOption(ByRef option_name As String, ByRef key_name As String, ByRef option_value As String)
        '***********************************************************************
        'Post:  Calls the method to save the values to the XML
        '***********************************************************************
        sb_option_key = option_name
        sb_option_value = option_value
        sb_cat_name = key_name          'The category name, to set the parent 
        myOption = "OPTION"
        SaveXMLValues()
    End Sub

    ''' <summary>
    ''' Returns the topic text, "NO_OPTIONS" when the file is missing, or "NO_OPTION_FOUND" when no
    ''' topic has that name.
    ''' </summary>
    Public Function GetHelpOption(ByRef option_name As String) As String
        '***********************************************************************
        'Post:  Returns the value or an error message
        '***********************************************************************
        myOption = "OPTION"
        Return GetOption(option_name)
    End Function

    ''' <summary>
    ''' option_name is matched exactly against sb_help_cat. On a match the topic names come back
    ''' sorted and ChildNodesExist is True.
    ''' </summary>
    Public Function GetHelpCats(ByRef option_name As String) As String()
        '***********************************************************************
        'Post:  Returns the help cats
        '***********************************************************************
        ChildNodesExist = False
        myOption = "CAT"
        Dim retStr As String = GetOption(option_name)
        If retStr.Trim = "OPTION_FOUND" Then
            ChildNodesExist = True
            Return help_cat
        Else : Return Nothing
        End If

    End Function

    ''' <summary>
    ''' In OPTION mode this returns topic text. In CAT mode it fills help_cat and returns only a
    ''' status word.
    ''' </summary>
    Private Function GetOption(ByRef option_name As String) As String
        '***********************************************************************
        'Pre:   accepts a string variable for the search parameter (option_key)
        'Post:  Calls the methods to check for and load the current XML file.
        '       Will search the data table copy for the value of option_key.
        '       If option_key is found in the table, it returns the value,
        '       otherwise it returns the message: "NO_OPTION_FOUND"
        '***********************************************************************
        sb_option_key = option_name.Trim

        'Check to see if the XML doc/dataset exists
        If Not CheckForXMLDoc() Then
            Return "NO_OPTIONS"
        End If

        LoadCurrentXMLDataSet() 'Creates a dataset and loads it with internal and external XML file
        '(note: internal tables overwrite external with matching names)
        Dim selectQuery As String = ""
        Dim orderQuery As String = ""

        'Searching for a help topic:
        If myOption = "OPTION" Then
            ' Doubling single quotes keeps a name from ending the Select literal early; it's
            ' becomes 'it''s'.
            selectQuery = "sb_help_name='" & Replace(sb_option_key, "'", "''") & "'"
            myDataRows = myTable.Select(selectQuery, orderQuery, DataViewRowState.CurrentRows)
        Else 'selecting categories
            selectQuery = "sb_help_cat='" & Replace(sb_option_key, "'", "''") & "'"
            orderQuery = "sb_help_name ASC"
            myDataRows = myTable.Select(selectQuery, orderQuery, DataViewRowState.CurrentRows)
        End If

        If myDataRows.Length > 0 And myOption = "OPTION" Then
            ' If several topics share a name, only the first row found is used.
            Return myDataRows(0)("sb_help_value") 'Return the value if it is found
        ElseIf myDataRows.Length > 0 And myOption = "CAT" Then
            Dim i As Integer = 0
            ' ReDim takes the upper bound, so 3 rows give slots 0 to 2.
            ReDim help_cat(myDataRows.Length - 1)
            While i < myDataRows.Length
                help_cat(i) = myDataRows(i)("sb_help_name")
                i = i + 1
            End While
            Return "OPTION_FOUND"
        Else
            Return "NO_OPTION_FOUND" 'If the option is not found
        End If
    End Function

    ''' <summary>
    ''' Returns the category id for an exact name, or "NO_OPTIONS_FOUND" when there is no file or no
    ''' match.
    ''' </summary>
    Public Function GetOptionID(ByRef option_name As String) As String
        '***********************************************************************
        'Pre:   accepts a string variable for the category name (option_key)
        'Post:  Calls the methods to check for and load the current XML file.
        '       Will search the category table for the name in option_key.
        '       If it is found in the table, it returns the category id,
        '       otherwise it returns the message: "NO_OPTIONS_FOUND"
        '***********************************************************************
        sb_option_key = option_name.Trim

        'Check to see if the XML doc/dataset exists
        If Not CheckForXMLDoc() Then
            Return "NO_OPTIONS_FOUND"
        End If

        LoadCurrentXMLDataSet() 'Creates a dataset and loads it with internal and external XML file
        '(note: internal tables overwrite external with matching names)
        Dim selectQuery As String = ""
        Dim orderQuery As String = ""

        'Searching for a category
        selectQuery = "sb_help_cat_name='" & Replace(sb_option_key, "'", "''") & "'"
        myDataRows = myOptionsTable.Select(selectQuery, orderQuery, DataViewRowState.CurrentRows)

        If myDataRows.Length > 0 Then
            ' The columns are created without a DataType, so they hold strings and the id comes
            ' back as text such as "2".
            Return myDataRows(0)("sb_help_cat_id") 'Return the value if it is found
        Else
            Return "NO_OPTIONS_FOUND" 'If the option is not found
        End If
    End Function

    Public Function GetAllHelpOptions() As String
        '***********************************************************************
        'Pre:   No parameters needed
        'Post:  Calls the methods to check for and load the current XML file.
        '       Fills helpOptions with all category names, sorted by name.
        '       Returns "OPTIONS_FOUND" if there are any,
        '       otherwise it returns the message: "NO_OPTIONS_FOUND"
        '***********************************************************************
        'Check to see if the XML doc/dataset exists
        If Not CheckForXMLDoc() Then
            Return "NO_OPTIONS_FOUND"
        End If

        LoadCurrentXMLDataSet() 'Creates a dataset and loads it with internal and external XML file
        '(note: internal tables overwrite external with matching names)
        Dim selectQuery As String = ""
        Dim orderQuery As String = "sb_help_cat_name ASC"
        Dim i As Integer

        myDataRows = myOptionsTable.Select(selectQuery, orderQuery, DataViewRowState.CurrentRows)

        i = 0
        ' With no categories this is ReDim helpOptions(-1), an empty array of length 0, so the
        ' check below returns NO_OPTIONS_FOUND.
        ReDim helpOptions(myDataRows.Length - 1)

        While i < myDataRows.Length
            helpOptions(i) = myDataRows(i)("sb_help_cat_name")
            i = i + 1
        End While

        If helpOptions.Length > 0 Then
            Return "OPTIONS_FOUND"
        Else
            Return "NO_OPTIONS_FOUND"
        End If

    End Function

    Public Sub DeleteHelpOption(ByRef option_name As String)
        myOption = "OPTION"
        DeleteOption(option_name) 'Calls the DeleteOption method
    End Sub

    Public Sub DeleteHelpCategory(ByRef option_name As String)
        myOption = "CAT"
        DeleteOption(option_name) 'Calls the DeleteOption method
    End Sub

    ''' <summary>
    ''' Does nothing when the file does not exist. Removing a category leaves its topics in sb_help
    ''' with their sb_help_cat values unchanged.
    ''' </summary>
    Private Sub DeleteOption(ByRef option_name As String)
        sb_option_key = option_name
        If CheckForXMLDoc() Then 'Checks for and loads the current dataSet.
            'The dataset should contain the node to be deleted
            LoadCurrentXMLDataSet() 'Load the current XML file
            DeleteXMLValue()        'Set the flag to delete the value
            SaveCurrentDataSet()    'Save the changes
        End If
    End Sub

    ''' <summary>
    ''' The dataset must be created or loaded before CheckForOption runs, because the lookup reads
    ''' myTable and myOptionsTable, which both paths reassign.
    ''' </summary>
    Private Sub SaveXMLValues()
        Dim option_flag As Boolean  'Flag to check if the option was found

        If Not CheckForXMLDoc() Then    'Check to see if the XML doc exists
            CreateXMLDataSet()          'Creates the XML file and dataset, if it does not
        Else
            LoadCurrentXMLDataSet()     'load/create the existing datset.
        End If

        option_flag = CheckForOption(myOption)        'Call the method to check for the option

        If Not option_flag Then             'data is not overwritten
            If myOption = "OPTION" Then
                myDataRow = OriginalDataSet.Tables("sb_help").NewRow() 'Create a new row by creating an empty one
                myDataRow("sb_help_name") = sb_option_key.Trim
                myDataRow("sb_help_cat") = sb_cat_name.Trim
                myDataRow("sb_help_value") = sb_option_value.Trim
                OriginalDataSet.Tables("sb_help").BeginLoadData()
                ' The tables have no primary key, so LoadDataRow always appends. CheckForOption
                ' above has already ruled out an existing row with this key.
                OriginalDataSet.Tables("sb_help").LoadDataRow(myDataRow.ItemArray, True)
                OriginalDataSet.Tables("sb_help").EndLoadData()
            Else
                myDataRow = OriginalDataSet.Tables("sb_help_categories").NewRow() 'Create a new row by creating an empty one
                ' The new id is one above the highest id in use, so a deleted category's id is
                ' never handed out while a later one still has it.
                Dim NextId As Integer = 0
                For Each Row As DataRow In myOptionsTable.Rows
                    If CInt(Row("sb_help_cat_id")) >= NextId Then NextId = CInt(Row("sb_help_cat_id")) + 1
                Next
                myDataRow("sb_help_cat_id") = NextId
                ' Category names are stored without Trim, unlike the topic fields above.
                myDataRow("sb_help_cat_name") = sb_option_value
                OriginalDataSet.Tables("sb_help_categories").BeginLoadData()
                OriginalDataSet.Tables("sb_help_categories").LoadDataRow(myDataRow.ItemArray, True)
                OriginalDataSet.Tables("sb_help_categories").EndLoadData()
            End If
            OriginalDataSet.AcceptChanges()

        Else 'Option was found and found flag was set so change value and save the options
            ' Edits the row CheckForOption found in place. The row is not accepted, but WriteXml
            ' still writes its current values.
            myDataRow.BeginEdit()           'Begin editing values
            If myOption = "OPTION" Then
                myDataRow("sb_help_value") = sb_option_value.Trim
            Else
                myDataRow("sb_help_cat_name") = sb_option_value
            End If
            myDataRow.EndEdit()             'Stop editing values
        End If

        SaveCurrentDataSet()        'Save the changes
    End Sub
    '=================================================================
    Private Sub DeleteXMLValue()
        '***********************************************************************
        'Pre:   Assumes the option was correctly selected(by screen options)
        'Post:  Removes the option from the dataset
        '***********************************************************************
        If CheckForOption(myOption) Then        'If the option exists then delete it
            If myOption = "OPTION" Then
                ' Rows.Remove detaches the row at once, so it is absent from the next save.
                OriginalDataSet.Tables("sb_help").Rows.Remove(myDataRow)    'Mark the option for deletion
            Else
                OriginalDataSet.Tables("sb_help_categories").Rows.Remove(myDataRow)    'Mark the option for deletion
            End If
            OriginalDataSet.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Used only when no file exists. Both tables start empty and the first save writes them with
    ''' SB_HelpOptions as the root element.
    ''' </summary>
    Private Sub CreateXMLDataSet()
        '***********************************************************************
        'Pre:   DataSet must not yet exist
        'Post:  Create an XML dataset
        '***********************************************************************
        OriginalDataSet = New DataSet("SB_HelpOptions")     'Create a new dataset
        OriginalDataSet.Namespace = "AdminConsoleHelp"
        CreateHelpOptionsDS()                               'Create the column data objects and the data tbl
        CreateCatDataSet()
    End Sub

    Private Sub CreateCatDataSet()
        myOptionsTable = New DataTable("sb_help_categories") 'Create a new dataTable
        Dim catid As DataColumn = New DataColumn("sb_help_cat_id")      'Create a column
        Dim catname As DataColumn = New DataColumn("sb_help_cat_name")  'Create a column
        myOptionsTable.Columns.Add(catid)                               'Add the column to the table
        myOptionsTable.Columns.Add(catname)

        OriginalDataSet.Tables.Add(myOptionsTable)
    End Sub

    ''' <summary>
    ''' The columns have no DataType, so every value is stored and read back as a string.
    ''' </summary>
    Private Sub CreateHelpOptionsDS()
        '***********************************************************************
        'Pre:   DataSet must exist
        'Post:  Create the help options table in the dataset
        '***********************************************************************
        myTable = New DataTable("sb_help") 'Create a new dataTable

        Dim OptionCatNameID As DataColumn = New DataColumn("sb_help_name")  'Create a column object
        Dim OptionCatID As DataColumn = New DataColumn("sb_help_cat")    'Create a column object
        Dim OptionValueID As DataColumn = New DataColumn("sb_help_value")   'Create a column object
        'Create the columns to hold the values:
        myTable.Columns.Add(OptionCatNameID)    'Add the column created to the column collection
        myTable.Columns.Add(OptionCatID)
        myTable.Columns.Add(OptionValueID)

        OriginalDataSet.Tables.Add(myTable)     'Add the table to the dataset

        OptionCatNameID = Nothing
        OptionCatID = Nothing
    End Sub

    ''' <summary>
    ''' Looks in the executable's folder, where load and save read and write the file.
    ''' </summary>
    Public Function CheckForXMLDoc() As Boolean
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

    ''' <summary>
    ''' Builds a fresh DataSet on each call so every read sees the file as last saved. Tables
    ''' missing from the file are created empty, so myTable and myOptionsTable are set afterwards.
    ''' </summary>
    Private Sub LoadCurrentXMLDataSet()
        '***********************************************************************
        'Pre:   Assumes the XML file exists
        'Post:  Loads the DataSet OriginalDataSet with the XML file so it can
        '       be retrieved and/or modified.
        '***********************************************************************
        'Create a dataSet and fill it with the existing XML doc
        OriginalDataSet = New DataSet("SB_HelpOptions")
        'Define a file stream to open the XML file
        Dim fs As FileStream = New FileStream(myXmlFilename, FileMode.Open)
        Dim xmlTRead As XmlTextReader = New XmlTextReader(fs)

        OriginalDataSet.ReadXml(xmlTRead)

        xmlTRead.Close()
        If Not OriginalDataSet.Tables.Contains("sb_help") Then
            CreateHelpOptionsDS()
        End If
        myTable = OriginalDataSet.Tables("sb_help")
        If Not OriginalDataSet.Tables.Contains("sb_help_categories") Then
            CreateCatDataSet()
        End If
        myOptionsTable = OriginalDataSet.Tables("sb_help_categories")
    End Sub

    ''' <summary>
    ''' For categories an empty key falls back to sb_option_value, which is the new name passed to
    ''' SetCatOption.
    ''' </summary>
    Private Function CheckForOption(ByRef option_type As String) As Boolean
        '***********************************************************************
        'Pre:   accepts the option type ("OPTION" or a category) to search for
        'Post:  Will search the data table copy for the value of option_key.
        '       If option_key is found in the table, it keeps the row in
        '       myDataRow and returns True, otherwise it returns False
        '***********************************************************************
        Dim selectQuery As String
        Dim orderQuery As String

        'Searching for a help topic or a help category
        If option_type = "OPTION" Then
            selectQuery = "sb_help_name='" & Replace(sb_option_key.Trim, "'", "''") & "'"
            orderQuery = ""
            myDataRows = myTable.Select(selectQuery, orderQuery, DataViewRowState.CurrentRows)
        Else 'selecting categories
            If sb_option_key.Trim.Length > 0 Then
                selectQuery = "sb_help_cat_name='" & Replace(sb_option_key.Trim, "'", "''") & "'"
            Else
                selectQuery = "sb_help_cat_name='" & Replace(sb_option_value.Trim, "'", "''") & "'"
            End If
            orderQuery = ""
            myDataRows = myOptionsTable.Select(selectQuery, orderQuery, DataViewRowState.CurrentRows)
        End If


        If myDataRows.Length > 0 Then
            ' The first match is kept in myDataRow for SaveXMLValues, DeleteXMLValue or
            ' UpdateHelpOption to edit or remove. Later matches are ignored.
            myDataRow = myDataRows(0)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' FileMode.Create truncates the file, so it ends up holding only what is in OriginalDataSet.
    ''' Callers load the file first. The text is written as UTF-16 (Encoding.Unicode).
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

    ''' <summary>
    ''' Searches the tables already in memory without reloading them, so an earlier call on this
    ''' instance must have loaded or created them. The new title is not checked against existing
    ''' names.
    ''' </summary>
    Public Sub UpdateHelpOption(ByRef orig_title As String, ByRef new_title As String, ByRef new_category As String, ByRef new_text As String)
        '***********************************************************************
        'Pre:   Assumes a valid XML file and uniqueness of help options
        'Post:  Will change the values and save them
        '***********************************************************************
        sb_option_key = orig_title
        myOption = "OPTION"
        If CheckForOption(myOption) Then
            myDataRow.BeginEdit()
            myDataRow("sb_help_name") = new_title
            myDataRow("sb_help_value") = new_text
            myDataRow("sb_help_cat") = new_category
            myDataRow.EndEdit()
            SaveCurrentDataSet()
        End If
    End Sub

    ''' <summary>
    ''' Also searches the in-memory table only. When nothing matches, help_search keeps its previous
    ''' contents and NumOfKeySearch stays 0, so callers read only the first NumOfKeySearch entries.
    ''' </summary>
    Public Sub SearchForKeyWord(ByRef keyword_search As String, ByRef parent_index As String)
        '***********************************************************************
        'Pre:   Assumes the help options have been loaded
        'Post:  Fills help_search with the names of the help options in the
        '       category that contain the keyword and sets NumOfKeySearch
        '***********************************************************************
        NumOfKeySearch = 0
        ' The keyword may appear anywhere in the text. The keyword disk gives sb_help_value
        ' like'%disk%', and parent_index must equal sb_help_cat exactly.
        ' Wildcards and brackets in the keyword are bracketed, so they match as themselves.
        Dim selectQuery As String = "sb_help_value like'%" + Replace(Text.RegularExpressions.Regex.Replace(keyword_search.Trim, "[\[\]*%]", "[$0]"), "'", "''") + "%' AND sb_help_cat ='" + Replace(parent_index, "'", "''") + "'"
        Dim orderQuery As String = "sb_help_name ASC"
        Dim i As Integer
        myDataRows = myTable.Select(selectQuery, orderQuery, DataViewRowState.CurrentRows)
        If myDataRows.Length > 0 Then
            i = 0
            ReDim help_search(myDataRows.Length - 1)
            While i < myDataRows.Length
                help_search(i) = myDataRows(i)("sb_help_name")
                i = i + 1
            End While
            NumOfKeySearch = i
        End If
    End Sub

End Class
