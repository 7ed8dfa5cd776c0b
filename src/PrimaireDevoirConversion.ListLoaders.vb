Partial Public Class PrimaireDevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each ListViewN is filled only by the Fill_TreeViewN with the same number. The loaders add
    ''' rows without clearing, so rows already in a list stay there.
    ''' </summary>
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Loads one pipe-separated file into ListView3, one row per line. Returns True once every line
    ''' has been added. Any exception, including a missing or unreadable file, is swallowed and
    ''' returns False, and the rows added before it stay in the list.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' PURPOSE/BEHAVIOR: Fills the indexed ListView
        ' PARAMETERS:        sPath - The Path to the Index file
        '                    sSeperator - The Key and Alias Seperator
        ' RETURN VALUE       Success = True, Failed = False
        Dim alstTopics As New ArrayList
        ' Starts as False so that any exit through the Catch reports failure.
        Fill_TreeView3 = False
        Try
            ' Assign defaults if the parameters were not populated
            Dim sLine As String = ""
            Dim sParts() As String,
            FoundItem As ListViewItem
            ' Len returns 0 for both Nothing and "", so either one selects textfile3. The declared
            ' default path is not empty, so leaving out the argument does not reach this fallback.
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            ' The separator is always reset to "|", so any value the caller passes is ignored.
            ' CChar keeps only the first character, so only a one-character separator could take
            ' effect here.
            sSeperator = "|"

            ' Create a new instance of the StreamReader class
            Dim objReader As New System.IO.StreamReader(sPath)
            ' The reader is opened before this test, so a missing file makes the constructor throw
            ' and the function returns False. This branch only runs once the file has been opened.
            If System.IO.File.Exists(sPath) Then
                ' Details view with grid lines and whole-row selection shows the split parts as
                ' columns. Subitems show only where matching columns are defined on the control.
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                ' Reads until ReadLine returns Nothing at end of file. An empty file adds no rows
                ' and still returns True.
                Do
                    sLine = objReader.ReadLine()
                    ' Skips the last pass, where sLine is Nothing and Split would throw.
                    If sLine IsNot Nothing Then
                        ' Example: "Math|Page 12|Lundi" gives three parts, with "Math" as the row
                        ' text and two subitems. "a||b" gives three parts with an empty middle
                        ' one, a trailing "|" adds an empty last part, and a blank line gives one
                        ' empty part, so it still adds a blank row.
                        sParts = sLine.Split(New Char() {CChar(sSeperator)})
                        'Fill the listview
                        FoundItem = New ListViewItem(sParts)
                        ' Rows are added in file order. Calling the loader again adds a second
                        ' copy of every row.
                        ListView3.Items.Add(FoundItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            ' Set only after the whole file has been read, so True means every line was added.
            Fill_TreeView3 = True

        Catch ex As Exception
        End Try
    End Function 'Fill_TreeView3


    ''' <summary>
    ''' Same steps and results as Fill_TreeView3, but fills ListView4 and falls back to textfile4
    ''' when sPath is Nothing or empty. The separator argument is ignored here as well.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' PURPOSE/BEHAVIOR: Fills the indexed ListView
        ' PARAMETERS:        sPath - The Path to the Index file
        '                    sSeperator - The Key and Alias Seperator
        ' RETURN VALUE       Success = True, Failed = False
        Dim alstTopics As New ArrayList
        Fill_TreeView4 = False
        Try
            ' Assign defaults if the parameters were not populated
            Dim sLine As String = ""
            Dim sParts() As String,
            FoundItem As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"

            ' Create a new instance of the StreamReader class
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sParts = sLine.Split(New Char() {CChar(sSeperator)})
                        'Fill the listview
                        FoundItem = New ListViewItem(sParts)
                        ListView4.Items.Add(FoundItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            Fill_TreeView4 = True

        Catch ex As Exception
        End Try
    End Function 'Fill_TreeView4

    ''' <summary>
    ''' Same steps and results as Fill_TreeView3, but fills ListView5 and falls back to textfile5
    ''' when sPath is Nothing or empty. The separator argument is ignored here as well.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' PURPOSE/BEHAVIOR: Fills the indexed ListView
        ' PARAMETERS:        sPath - The Path to the Index file
        '                    sSeperator - The Key and Alias Seperator
        ' RETURN VALUE       Success = True, Failed = False
        Dim alstTopics As New ArrayList
        Fill_TreeView5 = False
        Try
            ' Assign defaults if the parameters were not populated
            Dim sLine As String = ""
            Dim sParts() As String,
            FoundItem As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"

            ' Create a new instance of the StreamReader class
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sParts = sLine.Split(New Char() {CChar(sSeperator)})
                        'Fill the listview
                        FoundItem = New ListViewItem(sParts)
                        ListView5.Items.Add(FoundItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            Fill_TreeView5 = True

        Catch ex As Exception
        End Try
    End Function 'Fill_TreeView5


    ''' <summary>
    ''' Same steps and results as Fill_TreeView3, but fills ListView6 and falls back to textfile6
    ''' when sPath is Nothing or empty. The separator argument is ignored here as well.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' PURPOSE/BEHAVIOR: Fills the indexed ListView
        ' PARAMETERS:        sPath - The Path to the Index file
        '                    sSeperator - The Key and Alias Seperator
        ' RETURN VALUE       Success = True, Failed = False
        Dim alstTopics As New ArrayList
        Fill_TreeView6 = False
        Try
            ' Assign defaults if the parameters were not populated
            Dim sLine As String = ""
            Dim sParts() As String,
            FoundItem As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile6
            End If
            sSeperator = "|"

            ' Create a new instance of the StreamReader class
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sParts = sLine.Split(New Char() {CChar(sSeperator)})
                        'Fill the listview
                        FoundItem = New ListViewItem(sParts)
                        ListView6.Items.Add(FoundItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            Fill_TreeView6 = True

        Catch ex As Exception
        End Try
    End Function 'Fill_TreeView6

    ''' <summary>
    ''' Same steps and results as Fill_TreeView3, but fills ListView7 and falls back to textfile7
    ''' when sPath is Nothing or empty. The separator argument is ignored here as well.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' PURPOSE/BEHAVIOR: Fills the indexed ListView
        ' PARAMETERS:        sPath - The Path to the Index file
        '                    sSeperator - The Key and Alias Seperator
        ' RETURN VALUE       Success = True, Failed = False
        Dim alstTopics As New ArrayList
        Fill_TreeView7 = False
        Try
            ' Assign defaults if the parameters were not populated
            Dim sLine As String = ""
            Dim sParts() As String,
            FoundItem As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile7
            End If
            sSeperator = "|"

            ' Create a new instance of the StreamReader class
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sParts = sLine.Split(New Char() {CChar(sSeperator)})
                        'Fill the listview
                        FoundItem = New ListViewItem(sParts)
                        ListView7.Items.Add(FoundItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            Fill_TreeView7 = True

        Catch ex As Exception
        End Try
    End Function 'Fill_TreeView7

    ''' <summary>
    ''' Same steps and results as Fill_TreeView3, but fills ListView8 and falls back to textfile8
    ''' when sPath is Nothing or empty. The separator argument is ignored here as well.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' PURPOSE/BEHAVIOR: Fills the indexed ListView
        ' PARAMETERS:        sPath - The Path to the Index file
        '                    sSeperator - The Key and Alias Seperator
        ' RETURN VALUE       Success = True, Failed = False
        Dim alstTopics As New ArrayList
        Fill_TreeView8 = False
        Try
            ' Assign defaults if the parameters were not populated
            Dim sLine As String = ""
            Dim sParts() As String,
            FoundItem As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile8
            End If
            sSeperator = "|"

            ' Create a new instance of the StreamReader class
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sParts = sLine.Split(New Char() {CChar(sSeperator)})
                        'Fill the listview
                        FoundItem = New ListViewItem(sParts)
                        ListView8.Items.Add(FoundItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            Fill_TreeView8 = True

        Catch ex As Exception
        End Try
    End Function 'Fill_TreeView8

    ''' <summary>
    ''' Same steps and results as Fill_TreeView3, but fills ListView9 and falls back to textfile9
    ''' when sPath is Nothing or empty. The separator argument is ignored here as well.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' PURPOSE/BEHAVIOR: Fills the indexed ListView
        ' PARAMETERS:        sPath - The Path to the Index file
        '                    sSeperator - The Key and Alias Seperator
        ' RETURN VALUE       Success = True, Failed = False
        Dim alstTopics As New ArrayList
        Fill_TreeView9 = False
        Try
            ' Assign defaults if the parameters were not populated
            Dim sLine As String = ""
            Dim sParts() As String,
            FoundItem As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile9
            End If
            sSeperator = "|"

            ' Create a new instance of the StreamReader class
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sParts = sLine.Split(New Char() {CChar(sSeperator)})
                        'Fill the listview
                        FoundItem = New ListViewItem(sParts)
                        ListView9.Items.Add(FoundItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            Fill_TreeView9 = True

        Catch ex As Exception
        End Try
    End Function 'Fill_TreeView9

    ''' <summary>
    ''' Same steps and results as Fill_TreeView3, but fills ListView10 and falls back to textfile10
    ''' when sPath is Nothing or empty. The separator argument is ignored here as well.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' PURPOSE/BEHAVIOR: Fills the indexed ListView
        ' PARAMETERS:        sPath - The Path to the Index file
        '                    sSeperator - The Key and Alias Seperator
        ' RETURN VALUE       Success = True, Failed = False
        Dim alstTopics As New ArrayList
        Fill_TreeView10 = False
        Try
            ' Assign defaults if the parameters were not populated
            Dim sLine As String = ""
            Dim sParts() As String,
            FoundItem As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile10
            End If
            sSeperator = "|"

            ' Create a new instance of the StreamReader class
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sParts = sLine.Split(New Char() {CChar(sSeperator)})
                        'Fill the listview
                        FoundItem = New ListViewItem(sParts)
                        ListView10.Items.Add(FoundItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            Fill_TreeView10 = True

        Catch ex As Exception
        End Try
    End Function 'Fill_TreeView10

    ''' <summary>
    ''' Same steps and results as Fill_TreeView3, but fills ListView11 and falls back to textfile11
    ''' when sPath is Nothing or empty. The separator argument is ignored here as well.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' PURPOSE/BEHAVIOR: Fills the indexed ListView
        ' PARAMETERS:        sPath - The Path to the Index file
        '                    sSeperator - The Key and Alias Seperator
        ' RETURN VALUE       Success = True, Failed = False
        Dim alstTopics As New ArrayList
        Fill_TreeView11 = False
        Try
            ' Assign defaults if the parameters were not populated
            Dim sLine As String = ""
            Dim sParts() As String,
            FoundItem As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile11
            End If
            sSeperator = "|"

            ' Create a new instance of the StreamReader class
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sParts = sLine.Split(New Char() {CChar(sSeperator)})
                        'Fill the listview
                        FoundItem = New ListViewItem(sParts)
                        ListView11.Items.Add(FoundItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            Fill_TreeView11 = True

        Catch ex As Exception
        End Try
    End Function 'Fill_TreeView11

    ''' <summary>
    ''' Same steps and results as Fill_TreeView3, but fills ListView12 and falls back to textfile12
    ''' when sPath is Nothing or empty. The separator argument is ignored here as well.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' PURPOSE/BEHAVIOR: Fills the indexed ListView
        ' PARAMETERS:        sPath - The Path to the Index file
        '                    sSeperator - The Key and Alias Seperator
        ' RETURN VALUE       Success = True, Failed = False
        Dim alstTopics As New ArrayList
        Fill_TreeView12 = False
        Try
            ' Assign defaults if the parameters were not populated
            Dim sLine As String = ""
            Dim sParts() As String,
            FoundItem As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile12
            End If
            sSeperator = "|"

            ' Create a new instance of the StreamReader class
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sParts = sLine.Split(New Char() {CChar(sSeperator)})
                        'Fill the listview
                        FoundItem = New ListViewItem(sParts)
                        ListView12.Items.Add(FoundItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            Fill_TreeView12 = True

        Catch ex As Exception
        End Try
    End Function 'Fill_TreeView12

    ''' <summary>
    ''' Same steps and results as Fill_TreeView3, but fills ListView13 and falls back to textfile13
    ''' when sPath is Nothing or empty. The separator argument is ignored here as well.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' PURPOSE/BEHAVIOR: Fills the indexed ListView
        ' PARAMETERS:        sPath - The Path to the Index file
        '                    sSeperator - The Key and Alias Seperator
        ' RETURN VALUE       Success = True, Failed = False
        Dim alstTopics As New ArrayList
        Fill_TreeView13 = False
        Try
            ' Assign defaults if the parameters were not populated
            Dim sLine As String = ""
            Dim sParts() As String,
            FoundItem As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile13
            End If
            sSeperator = "|"

            ' Create a new instance of the StreamReader class
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sParts = sLine.Split(New Char() {CChar(sSeperator)})
                        'Fill the listview
                        FoundItem = New ListViewItem(sParts)
                        ListView13.Items.Add(FoundItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            Fill_TreeView13 = True

        Catch ex As Exception
        End Try
    End Function 'Fill_TreeView13

    ''' <summary>
    ''' Same steps and results as Fill_TreeView3, but fills ListView14 and falls back to textfile14
    ''' when sPath is Nothing or empty. The separator argument is ignored here as well.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' PURPOSE/BEHAVIOR: Fills the indexed ListView
        ' PARAMETERS:        sPath - The Path to the Index file
        '                    sSeperator - The Key and Alias Seperator
        ' RETURN VALUE       Success = True, Failed = False
        Dim alstTopics As New ArrayList
        Fill_TreeView14 = False
        Try
            ' Assign defaults if the parameters were not populated
            Dim sLine As String = ""
            Dim sParts() As String,
            FoundItem As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile14
            End If
            sSeperator = "|"

            ' Create a new instance of the StreamReader class
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sParts = sLine.Split(New Char() {CChar(sSeperator)})
                        'Fill the listview
                        FoundItem = New ListViewItem(sParts)
                        ListView14.Items.Add(FoundItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            Fill_TreeView14 = True

        Catch ex As Exception
        End Try
    End Function 'Fill_TreeView14

    ''' <summary>
    ''' Same steps and results as Fill_TreeView3, but fills ListView15 and falls back to textfile15
    ''' when sPath is Nothing or empty. The separator argument is ignored here as well.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' PURPOSE/BEHAVIOR: Fills the indexed ListView
        ' PARAMETERS:        sPath - The Path to the Index file
        '                    sSeperator - The Key and Alias Seperator
        ' RETURN VALUE       Success = True, Failed = False
        Dim alstTopics As New ArrayList
        Fill_TreeView15 = False
        Try
            ' Assign defaults if the parameters were not populated
            Dim sLine As String = ""
            Dim sParts() As String,
            FoundItem As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile15
            End If
            sSeperator = "|"

            ' Create a new instance of the StreamReader class
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sParts = sLine.Split(New Char() {CChar(sSeperator)})
                        'Fill the listview
                        FoundItem = New ListViewItem(sParts)
                        ListView15.Items.Add(FoundItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            Fill_TreeView15 = True

        Catch ex As Exception
        End Try
    End Function 'Fill_TreeView15


    ''' <summary>
    ''' Same steps and results as Fill_TreeView3, but fills ListView16 and falls back to textfile16
    ''' when sPath is Nothing or empty. The separator argument is ignored here as well.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' PURPOSE/BEHAVIOR: Fills the indexed ListView
        ' PARAMETERS:        sPath - The Path to the Index file
        '                    sSeperator - The Key and Alias Seperator
        ' RETURN VALUE       Success = True, Failed = False
        Dim alstTopics As New ArrayList
        Fill_TreeView16 = False
        Try
            ' Assign defaults if the parameters were not populated
            Dim sLine As String = ""
            Dim sParts() As String,
            FoundItem As ListViewItem
            If Len(sPath) = 0 Then
                sPath = textfile16
            End If
            sSeperator = "|"

            ' Create a new instance of the StreamReader class
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If sLine IsNot Nothing Then
                        sParts = sLine.Split(New Char() {CChar(sSeperator)})
                        'Fill the listview
                        FoundItem = New ListViewItem(sParts)
                        ListView16.Items.Add(FoundItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            Fill_TreeView16 = True

        Catch ex As Exception
        End Try
    End Function 'Fill_TreeView16


End Class
