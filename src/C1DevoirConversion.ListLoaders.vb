' Loads pipe-delimited text files into the form's list views, with one numbered loader for each
' numbered ListView from 3 through 16. Each loader opens its path with a StreamReader and sets its
' target list to Details view with grid lines and full-row selection. It then turns every line
' into one row whose columns are the line's pipe-separated fields. The loaders share no state
' beyond the form's controls and textfile fields, so they can run in any order, but each only
' appends rows. Each returns True once its file has been read through and False when an exception
' stops it.
Partial Public Class C1DevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These lists are filled by the loader with the same number, and WithEvents lets handlers in
    ''' the class attach to them through Handles clauses.
    ''' </summary>
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView

#Region "Calcul"

    ''' <summary>
    ''' sPath defaults to a fixed path under the root of the current drive, and an empty string
    ''' switches to the textfile3 field; any value passed for sSeperator is ignored because it is
    ''' reset to a pipe before use.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrListPeople As New ArrayList()
        ' Starts False so that every exit through the Catch reports failure to the caller.
        Dim Bretour As Boolean = False
        Dim ItemListView As ListViewItem
        Dim myStream As System.IO.StreamReader
        Dim sLine As String
        Dim donnee() As String

        Try
            sLine = "" 'initialisation

            ' VB's Len returns 0 for both an empty string and Nothing, so either one takes the
            ' textfile3 fallback.
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            ' Overwrites the caller's separator, so a call that passes "," still splits on the
            ' pipe.
            sSeperator = "|"

            ' The file is opened before the existence test, so a missing file throws
            ' FileNotFoundException here and goes to the Catch, which shows the message and
            ' returns False.
            myStream = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ' In Details view a ListView shows subitems only under the columns it already has,
                ' so the columns must exist for the extra fields to be visible.
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                ' Reads until ReadLine returns Nothing at end of stream; an empty file adds no
                ' rows and still returns True.
                Do
                    sLine = myStream.ReadLine
                    If Not sLine Is Nothing Then
                        ' Example: "Lundi|Calcul|p.12" gives three strings, "a||c" keeps an empty
                        ' middle field, and a blank line gives one empty string, so a blank line
                        ' still adds a row with no text.
                        donnee = sLine.Split(sSeperator)
                        ' The first field becomes the row's text and the remaining fields become
                        ' its subitems in order.
                        ItemListView = New ListViewItem(donnee)
                        ' Nothing clears the list first, so calling this loader a second time
                        ' shows every row of the file twice.
                        ListView3.Items.Add(ItemListView)
                    End If

                Loop Until sLine Is Nothing

                ' Releases the file once every line has been read.
                myStream.Close()
            End If

            ' Reached only when no exception occurred, including when the file had no lines at
            ' all.
            Bretour = True
        Catch ex As Exception
            ' The user sees only the exception's message text, and the function still returns
            ' False.
            MessageBox.Show(ex.Message)
        End Try

        Return Bretour
    End Function

    ''' <summary>
    ''' Works the same way as Fill_TreeView3, but targets ListView4 and falls back to textfile4 when
    ''' sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrListPeople As New ArrayList()
        Dim Bretour As Boolean = False
        Dim ItemListView As ListViewItem
        Dim myStream As System.IO.StreamReader
        Dim sLine As String
        Dim donnee() As String

        Try
            sLine = "" 'initialisation

            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"

            ' With the default argument this is the same file that Fill_TreeView3 reads, so both
            ' lists show the same rows unless a path or an empty string is passed.
            myStream = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    sLine = myStream.ReadLine
                    If Not sLine Is Nothing Then
                        ' There is no quoting or escaping, so a field can never contain a pipe;
                        ' any pipe inside text starts a new column.
                        donnee = sLine.Split(sSeperator)
                        ItemListView = New ListViewItem(donnee)
                        ListView4.Items.Add(ItemListView)
                    End If

                Loop Until sLine Is Nothing

                myStream.Close()
            End If

            Bretour = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return Bretour
    End Function
    ''' <summary>
    ''' Fills ListView5 from sPath, or from textfile5 when sPath is empty, and uses the same
    ''' line-to-row rules as the other loaders.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrListPeople As New ArrayList()
        Dim Bretour As Boolean = False
        Dim ItemListView As ListViewItem
        Dim myStream As System.IO.StreamReader
        Dim sLine As String
        Dim donnee() As String

        Try
            sLine = "" 'initialisation

            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"

            myStream = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    ' ReadLine strips the line ending, whether it is CR, LF or CRLF, so the last
                    ' field never holds a line break.
                    sLine = myStream.ReadLine
                    If Not sLine Is Nothing Then
                        donnee = sLine.Split(sSeperator)
                        ItemListView = New ListViewItem(donnee)
                        ListView5.Items.Add(ItemListView)
                    End If

                Loop Until sLine Is Nothing

                myStream.Close()
            End If

            Bretour = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return Bretour
    End Function
    ''' <summary>
    ''' Fills ListView6 from sPath, or from textfile6 when sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrListPeople As New ArrayList()
        Dim Bretour As Boolean = False
        Dim ItemListView As ListViewItem
        Dim myStream As System.IO.StreamReader
        Dim sLine As String
        Dim donnee() As String

        Try
            sLine = "" 'initialisation

            If Len(sPath) = 0 Then
                sPath = textfile6
            End If
            sSeperator = "|"

            myStream = New System.IO.StreamReader(sPath)
            ' When this test is reached it is true, because the reader above has already opened
            ' the file.
            If System.IO.File.Exists(sPath) = True Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    sLine = myStream.ReadLine
                    If Not sLine Is Nothing Then
                        donnee = sLine.Split(sSeperator)
                        ItemListView = New ListViewItem(donnee)
                        ListView6.Items.Add(ItemListView)
                    End If

                Loop Until sLine Is Nothing

                myStream.Close()
            End If

            Bretour = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return Bretour
    End Function
    ''' <summary>
    ''' Fills ListView7 from sPath, or from textfile7 when sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrListPeople As New ArrayList()
        Dim Bretour As Boolean = False
        Dim ItemListView As ListViewItem
        Dim myStream As System.IO.StreamReader
        Dim sLine As String
        Dim donnee() As String

        Try
            sLine = "" 'initialisation

            If Len(sPath) = 0 Then
                sPath = textfile7
            End If
            sSeperator = "|"

            myStream = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do
                    sLine = myStream.ReadLine
                    If Not sLine Is Nothing Then
                        donnee = sLine.Split(sSeperator)
                        ' A line with more fields than ListView7 has columns keeps the extra
                        ' subitems on the item, but they are not drawn.
                        ItemListView = New ListViewItem(donnee)
                        ListView7.Items.Add(ItemListView)
                    End If

                Loop Until sLine Is Nothing

                myStream.Close()
            End If

            Bretour = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return Bretour
    End Function
    ''' <summary>
    ''' Fills ListView8 from sPath, or from textfile8 when sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrListPeople As New ArrayList()
        Dim Bretour As Boolean = False
        Dim ItemListView As ListViewItem
        Dim myStream As System.IO.StreamReader
        Dim sLine As String
        Dim donnee() As String

        Try
            sLine = "" 'initialisation

            If Len(sPath) = 0 Then
                sPath = textfile8
            End If
            sSeperator = "|"

            myStream = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ' With FullRowSelect, clicking any column selects and highlights the whole row,
                ' subitems included.
                ListView8.FullRowSelect = True

                Do
                    sLine = myStream.ReadLine
                    If Not sLine Is Nothing Then
                        donnee = sLine.Split(sSeperator)
                        ItemListView = New ListViewItem(donnee)
                        ListView8.Items.Add(ItemListView)
                    End If

                Loop Until sLine Is Nothing

                myStream.Close()
            End If

            Bretour = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return Bretour
    End Function
    ''' <summary>
    ''' Fills ListView9 from sPath, or from textfile9 when sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrListPeople As New ArrayList()
        Dim Bretour As Boolean = False
        Dim ItemListView As ListViewItem
        Dim myStream As System.IO.StreamReader
        Dim sLine As String
        Dim donnee() As String

        Try
            sLine = "" 'initialisation

            If Len(sPath) = 0 Then
                sPath = textfile9
            End If
            sSeperator = "|"

            ' A path without a drive or leading backslash is resolved against the process's
            ' current directory, so the file found depends on where the program was started.
            myStream = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do
                    sLine = myStream.ReadLine
                    If Not sLine Is Nothing Then
                        donnee = sLine.Split(sSeperator)
                        ItemListView = New ListViewItem(donnee)
                        ListView9.Items.Add(ItemListView)
                    End If

                Loop Until sLine Is Nothing

                myStream.Close()
            End If

            Bretour = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return Bretour
    End Function
    ''' <summary>
    ''' Fills ListView10 from sPath, or from textfile10 when sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrListPeople As New ArrayList()
        Dim Bretour As Boolean = False
        Dim ItemListView As ListViewItem
        Dim myStream As System.IO.StreamReader
        Dim sLine As String
        Dim donnee() As String

        Try
            sLine = "" 'initialisation

            If Len(sPath) = 0 Then
                sPath = textfile10
            End If
            sSeperator = "|"

            myStream = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                ' The loop test sits at the bottom, so the body runs once even for an empty file,
                ' and the Nothing check inside keeps that pass from adding a row.
                Do
                    sLine = myStream.ReadLine
                    If Not sLine Is Nothing Then
                        donnee = sLine.Split(sSeperator)
                        ItemListView = New ListViewItem(donnee)
                        ListView10.Items.Add(ItemListView)
                    End If

                Loop Until sLine Is Nothing

                myStream.Close()
            End If

            Bretour = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return Bretour
    End Function
    ''' <summary>
    ''' Fills ListView11 from sPath, or from textfile11 when sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrListPeople As New ArrayList()
        Dim Bretour As Boolean = False
        Dim ItemListView As ListViewItem
        Dim myStream As System.IO.StreamReader
        Dim sLine As String
        Dim donnee() As String

        Try
            sLine = "" 'initialisation

            If Len(sPath) = 0 Then
                sPath = textfile11
            End If
            sSeperator = "|"

            ' The reader detects encoding from a byte-order mark and otherwise decodes UTF-8, so a
            ' file saved in another code page can show accented letters wrongly.
            myStream = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                Do
                    sLine = myStream.ReadLine
                    If Not sLine Is Nothing Then
                        donnee = sLine.Split(sSeperator)
                        ItemListView = New ListViewItem(donnee)
                        ListView11.Items.Add(ItemListView)
                    End If

                Loop Until sLine Is Nothing

                myStream.Close()
            End If

            Bretour = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return Bretour
    End Function
    ''' <summary>
    ''' Fills ListView12 from sPath, or from textfile12 when sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrListPeople As New ArrayList()
        Dim Bretour As Boolean = False
        Dim ItemListView As ListViewItem
        Dim myStream As System.IO.StreamReader
        Dim sLine As String
        Dim donnee() As String

        Try
            sLine = "" 'initialisation

            If Len(sPath) = 0 Then
                sPath = textfile12
            End If
            sSeperator = "|"

            myStream = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                Do
                    sLine = myStream.ReadLine
                    If Not sLine Is Nothing Then
                        donnee = sLine.Split(sSeperator)
                        ItemListView = New ListViewItem(donnee)
                        ListView12.Items.Add(ItemListView)
                    End If

                Loop Until sLine Is Nothing

                myStream.Close()
            End If

            ' True here means the file was read to its end, not that any row was added.
            Bretour = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return Bretour
    End Function
    ''' <summary>
    ''' Fills ListView13 from sPath, or from textfile13 when sPath is empty.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrListPeople As New ArrayList()
        Dim Bretour As Boolean = False
        Dim ItemListView As ListViewItem
        Dim myStream As System.IO.StreamReader
        Dim sLine As String
        Dim donnee() As String

        Try
            sLine = "" 'initialisation

            If Len(sPath) = 0 Then
                sPath = textfile13
            End If
            sSeperator = "|"

            ' An unreadable path, a locked file or a missing directory also throws here and ends
            ' up in the Catch as a message and a False result.
            myStream = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                Do
                    sLine = myStream.ReadLine
                    If Not sLine Is Nothing Then
                        donnee = sLine.Split(sSeperator)
                        ItemListView = New ListViewItem(donnee)
                        ListView13.Items.Add(ItemListView)
                    End If

                Loop Until sLine Is Nothing

                myStream.Close()
            End If

            Bretour = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return Bretour
    End Function
    ''' <summary>
    ''' Fills ListView14 from sPath, or from textfile14 when sPath is empty; its Catch is empty, so
    ''' a missing or unreadable file shows no message and is seen only as a False return.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrListPeople As New ArrayList()
        Dim Bretour As Boolean = False
        Dim ItemListView As ListViewItem
        Dim myStream As System.IO.StreamReader
        Dim sLine As String
        Dim donnee() As String

        Try
            sLine = "" 'initialisation

            If Len(sPath) = 0 Then
                sPath = textfile14
            End If
            sSeperator = "|"

            myStream = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                Do
                    sLine = myStream.ReadLine
                    If Not sLine Is Nothing Then
                        donnee = sLine.Split(sSeperator)
                        ItemListView = New ListViewItem(donnee)
                        ListView14.Items.Add(ItemListView)
                    End If

                Loop Until sLine Is Nothing

                myStream.Close()
            End If

            ' Callers that ignore the result get no sign of failure from this loader, because the
            ' Catch below does nothing.
            Bretour = True
        Catch ex As Exception
        End Try

        Return Bretour
    End Function
    ''' <summary>
    ''' Fills ListView15 from sPath, or from textfile15 when sPath is empty; like Fill_TreeView14,
    ''' it swallows every exception and reports a failure only through its False result.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrListPeople As New ArrayList()
        Dim Bretour As Boolean = False
        Dim ItemListView As ListViewItem
        Dim myStream As System.IO.StreamReader
        Dim sLine As String
        Dim donnee() As String

        Try
            sLine = "" 'initialisation

            If Len(sPath) = 0 Then
                sPath = textfile15
            End If
            sSeperator = "|"

            ' Even an empty sPath does not reach this constructor with an empty string, because
            ' the fallback above first replaces it with textfile15.
            myStream = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                Do
                    sLine = myStream.ReadLine
                    If Not sLine Is Nothing Then
                        donnee = sLine.Split(sSeperator)
                        ItemListView = New ListViewItem(donnee)
                        ListView15.Items.Add(ItemListView)
                    End If

                Loop Until sLine Is Nothing

                myStream.Close()
            End If

            Bretour = True
        Catch ex As Exception
        End Try

        Return Bretour
    End Function
    ''' <summary>
    ''' Fills ListView16 from sPath, or from textfile16 when sPath is empty, and shows failures in a
    ''' message box as Fill_TreeView3 through Fill_TreeView13 do.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                    Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrListPeople As New ArrayList()
        Dim Bretour As Boolean = False
        Dim ItemListView As ListViewItem
        Dim myStream As System.IO.StreamReader
        Dim sLine As String
        Dim donnee() As String

        Try
            sLine = "" 'initialisation

            If Len(sPath) = 0 Then
                sPath = textfile16
            End If
            sSeperator = "|"

            myStream = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True

                Do
                    sLine = myStream.ReadLine
                    If Not sLine Is Nothing Then
                        donnee = sLine.Split(sSeperator)
                        ItemListView = New ListViewItem(donnee)
                        ' Each pass adds exactly one row per non-Nothing line, so the number of
                        ' rows added equals the number of lines in the file, blank lines included.
                        ListView16.Items.Add(ItemListView)
                    End If

                Loop Until sLine Is Nothing

                myStream.Close()
            End If

            Bretour = True
        Catch ex As Exception
            ' Showing the message does not stop the function, which goes on to return False.
            MessageBox.Show(ex.Message)
        End Try

        Return Bretour
    End Function
#End Region
End Class
