' Loads pipe-delimited text files into a series of list views, with one loader method per control.
' Each loader is tied to its own ListView field and to its own fallback path field. Each one opens
' its file and reads it line by line to the end, adding one row per line: the first "|" token
' becomes the row text and the rest become sub-items. None of the loaders clears its list first,
' so the number of calls decides how many copies of each file a list shows. Each loader returns
' True once its file has been read, and False when any exception stops it.
Imports System.IO

Partial Public Class FC1DevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' References to the list views filled below. The loaders only add rows and set the view, grid
    ''' and selection style, so columns, size and placement come from where these controls are
    ''' created.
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
    ''' Reads a file into ListView3, one row per line. With no argument the fixed default path is
    ''' used, and because it starts with a backslash it resolves against the root of the current
    ''' drive. The separator argument has no effect, since it is overwritten below.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TokenArray() As String
        Dim myNodeArray As New ArrayList
        ' The result stays False unless the read completes, because the Catch below returns
        ' without changing it.
        Fill_TreeView3 = False
        Try
            Dim myline As String = ""
            ' Only an empty or Nothing path falls back to textfile3, since Len(Nothing) is 0.
            ' Omitting the argument keeps the fixed default path instead.
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            ' Forces the separator to the pipe whatever the caller passed, so a call with ","
            ' still splits on "|".
            sSeperator = "|"
            ' The reader is opened before the existence check, so a missing file throws here and
            ' the method returns False without touching ListView3. The File.Exists test is
            ' therefore only reached for a file that has already opened.
            Dim MyStream As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ' In Details view a ListView shows sub-items only under columns it already has.
                ' Tokens beyond the column count are stored but not displayed.
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, and that value both ends the loop and
                ' is filtered by the check inside. An empty file therefore adds no rows and still
                ' returns True.
                Do
                    myline = MyStream.ReadLine
                    If Not myline Is Nothing Then
                        ' Splits on the single character "|". For example, "Lion|Animal|3" gives
                        ' three tokens, "a||c" gives "a", an empty token and "c", and an empty
                        ' line gives one empty token, which adds a blank row.
                        TokenArray = myline.Split(sSeperator)
                        ' The first token becomes the row text, and the remaining tokens become
                        ' its sub-items in order.
                        Dim listViewItem3 As New System.Windows.Forms.ListViewItem(TokenArray)

                        ' Rows are appended to any already present, so loading the same file twice
                        ' shows every line twice.
                        ListView3.Items.Add(listViewItem3)
                    End If
                Loop Until myline Is Nothing
                MyStream.Close()
            End If
            ' Reached only when opening and reading raised no exception.
            Fill_TreeView3 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Loads a file into ListView4 in the same way as the loader above, with textfile4 as the
    ''' fallback for an empty path.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TokenArray() As String
        Dim myNodeArray As New ArrayList
        Fill_TreeView4 = False
        Try
            Dim myline As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            Dim MyStream As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    myline = MyStream.ReadLine
                    If Not myline Is Nothing Then
                        ' A trailing pipe adds an empty last field. For example, "a|b|" yields the
                        ' row text "a" and the sub-items "b" and "".
                        TokenArray = myline.Split(sSeperator)
                        Dim listViewItem4 As New System.Windows.Forms.ListViewItem(TokenArray)

                        ListView4.Items.Add(listViewItem4)
                    End If
                Loop Until myline Is Nothing
                MyStream.Close()
            End If
            Fill_TreeView4 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Loads a file into ListView5, falling back to textfile5 when the path is empty.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TokenArray() As String
        Dim myNodeArray As New ArrayList
        Fill_TreeView5 = False
        Try
            Dim myline As String = ""
            If Len(sPath) = 0 Then
                ' If textfile5 is itself empty or Nothing, the StreamReader constructor throws,
                ' and the method returns False.
                sPath = textfile5
            End If
            sSeperator = "|"
            Dim MyStream As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    myline = MyStream.ReadLine
                    If Not myline Is Nothing Then
                        ' Lines may have different token counts, so rows in the same list can
                        ' carry different numbers of sub-items.
                        TokenArray = myline.Split(sSeperator)
                        Dim listViewItem5 As New System.Windows.Forms.ListViewItem(TokenArray)

                        ListView5.Items.Add(listViewItem5)
                    End If
                Loop Until myline Is Nothing
                MyStream.Close()
            End If
            Fill_TreeView5 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Loads a file into ListView6, falling back to textfile6 when the path is empty.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TokenArray() As String
        Dim myNodeArray As New ArrayList
        Fill_TreeView6 = False
        Try
            Dim myline As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile6
            End If
            sSeperator = "|"
            Dim MyStream As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    ' An exception part way through reading leaves the rows already added in
                    ' ListView6 and returns False.
                    myline = MyStream.ReadLine
                    If Not myline Is Nothing Then
                        TokenArray = myline.Split(sSeperator)
                        Dim listViewItem6 As New System.Windows.Forms.ListViewItem(TokenArray)

                        ListView6.Items.Add(listViewItem6)
                    End If
                Loop Until myline Is Nothing
                MyStream.Close()
            End If
            Fill_TreeView6 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Loads a file into ListView7, falling back to textfile7 when the path is empty.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TokenArray() As String
        Dim myNodeArray As New ArrayList
        Fill_TreeView7 = False
        Try
            Dim myline As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile7
            End If
            sSeperator = "|"
            ' StreamReader(path) detects a byte-order mark and otherwise decodes the file as
            ' UTF-8.
            Dim MyStream As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    myline = MyStream.ReadLine
                    If Not myline Is Nothing Then
                        TokenArray = myline.Split(sSeperator)
                        Dim listViewItem7 As New System.Windows.Forms.ListViewItem(TokenArray)

                        ListView7.Items.Add(listViewItem7)
                    End If
                Loop Until myline Is Nothing
                MyStream.Close()
            End If
            Fill_TreeView7 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Loads a file into ListView8, falling back to textfile8 when the path is empty.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TokenArray() As String
        Dim myNodeArray As New ArrayList
        Fill_TreeView8 = False
        Try
            Dim myline As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile8
            End If
            sSeperator = "|"
            Dim MyStream As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    ' ReadLine treats CR, LF and CRLF each as a line end, so the files may use any
                    ' of these.
                    myline = MyStream.ReadLine
                    If Not myline Is Nothing Then
                        TokenArray = myline.Split(sSeperator)
                        Dim listViewItem8 As New System.Windows.Forms.ListViewItem(TokenArray)

                        ListView8.Items.Add(listViewItem8)
                    End If
                Loop Until myline Is Nothing
                MyStream.Close()
            End If
            Fill_TreeView8 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Loads a file into ListView9, falling back to textfile9 when the path is empty.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TokenArray() As String
        Dim myNodeArray As New ArrayList
        Fill_TreeView9 = False
        Try
            Dim myline As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile9
            End If
            sSeperator = "|"
            ' A path without a leading backslash or drive letter resolves against the process's
            ' current directory.
            Dim MyStream As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    myline = MyStream.ReadLine
                    If Not myline Is Nothing Then
                        TokenArray = myline.Split(sSeperator)
                        Dim listViewItem9 As New System.Windows.Forms.ListViewItem(TokenArray)

                        ListView9.Items.Add(listViewItem9)
                    End If
                Loop Until myline Is Nothing
                MyStream.Close()
            End If
            Fill_TreeView9 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Loads a file into ListView10, falling back to textfile10 when the path is empty.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TokenArray() As String
        Dim myNodeArray As New ArrayList
        Fill_TreeView10 = False
        Try
            Dim myline As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile10
            End If
            sSeperator = "|"
            Dim MyStream As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ' The display settings are reapplied on every call. Repeating them is harmless,
                ' unlike the appended rows.
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    myline = MyStream.ReadLine
                    If Not myline Is Nothing Then
                        TokenArray = myline.Split(sSeperator)
                        Dim listViewItem10 As New System.Windows.Forms.ListViewItem(TokenArray)

                        ListView10.Items.Add(listViewItem10)
                    End If
                Loop Until myline Is Nothing
                MyStream.Close()
            End If
            Fill_TreeView10 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Loads a file into ListView11, falling back to textfile11 when the path is empty.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TokenArray() As String
        Dim myNodeArray As New ArrayList
        Fill_TreeView11 = False
        Try
            Dim myline As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile11
            End If
            sSeperator = "|"
            Dim MyStream As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    myline = MyStream.ReadLine
                    If Not myline Is Nothing Then
                        ' For example, "1|Chat|Cat" adds a row whose text is "1", followed by the
                        ' sub-items "Chat" and "Cat".
                        TokenArray = myline.Split(sSeperator)
                        Dim listViewItem11 As New System.Windows.Forms.ListViewItem(TokenArray)

                        ListView11.Items.Add(listViewItem11)
                    End If
                Loop Until myline Is Nothing
                MyStream.Close()
            End If
            Fill_TreeView11 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Loads a file into ListView12, falling back to textfile12 when the path is empty.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TokenArray() As String
        Dim myNodeArray As New ArrayList
        Fill_TreeView12 = False
        Try
            Dim myline As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile12
            End If
            sSeperator = "|"
            Dim MyStream As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    myline = MyStream.ReadLine
                    If Not myline Is Nothing Then
                        TokenArray = myline.Split(sSeperator)
                        Dim listViewItem12 As New System.Windows.Forms.ListViewItem(TokenArray)

                        ListView12.Items.Add(listViewItem12)
                    End If
                Loop Until myline Is Nothing
                ' The reader is released only on this path, after the last line has been read.
                MyStream.Close()
            End If
            Fill_TreeView12 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Loads a file into ListView13, falling back to textfile13 when the path is empty.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TokenArray() As String
        Dim myNodeArray As New ArrayList
        Fill_TreeView13 = False
        Try
            Dim myline As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile13
            End If
            sSeperator = "|"
            ' A locked file or a path the process cannot read also throws here, which shows up
            ' only as a False result.
            Dim MyStream As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    myline = MyStream.ReadLine
                    If Not myline Is Nothing Then
                        TokenArray = myline.Split(sSeperator)
                        Dim listViewItem13 As New System.Windows.Forms.ListViewItem(TokenArray)

                        ListView13.Items.Add(listViewItem13)
                    End If
                Loop Until myline Is Nothing
                MyStream.Close()
            End If
            Fill_TreeView13 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Loads a file into ListView14, falling back to textfile14 when the path is empty.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TokenArray() As String
        Dim myNodeArray As New ArrayList
        Fill_TreeView14 = False
        Try
            Dim myline As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile14
            End If
            sSeperator = "|"
            Dim MyStream As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    myline = MyStream.ReadLine
                    If Not myline Is Nothing Then
                        TokenArray = myline.Split(sSeperator)
                        Dim listViewItem14 As New System.Windows.Forms.ListViewItem(TokenArray)

                        ' Each line adds exactly one row, so a 20-line file adds 20 rows to
                        ' ListView14.
                        ListView14.Items.Add(listViewItem14)
                    End If
                Loop Until myline Is Nothing
                MyStream.Close()
            End If
            Fill_TreeView14 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Loads a file into ListView15, falling back to textfile15 when the path is empty.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TokenArray() As String
        Dim myNodeArray As New ArrayList
        Fill_TreeView15 = False
        Try
            Dim myline As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile15
            End If
            sSeperator = "|"
            Dim MyStream As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    myline = MyStream.ReadLine
                    If Not myline Is Nothing Then
                        ' Spaces around the pipe are kept, so "a | b" gives the row text "a " and
                        ' the sub-item " b".
                        TokenArray = myline.Split(sSeperator)
                        Dim listViewItem15 As New System.Windows.Forms.ListViewItem(TokenArray)

                        ListView15.Items.Add(listViewItem15)
                    End If
                Loop Until myline Is Nothing
                MyStream.Close()
            End If
            Fill_TreeView15 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Loads a file into ListView16, falling back to textfile16 when the path is empty.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TokenArray() As String
        Dim myNodeArray As New ArrayList
        Fill_TreeView16 = False
        Try
            Dim myline As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile16
            End If
            sSeperator = "|"
            Dim MyStream As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    myline = MyStream.ReadLine
                    If Not myline Is Nothing Then
                        TokenArray = myline.Split(sSeperator)
                        Dim listViewItem16 As New System.Windows.Forms.ListViewItem(TokenArray)

                        ListView16.Items.Add(listViewItem16)
                    End If
                Loop Until myline Is Nothing
                MyStream.Close()
            End If
            ' A True result means the file was read to its end, even if it held no lines.
            Fill_TreeView16 = True
        Catch ex As Exception
        End Try
    End Function

End Class
