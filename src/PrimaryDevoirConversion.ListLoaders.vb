' Loads pipe-delimited text files into a series of ListView controls, with one loader per control
' that turns each line of its file into one grid row. Each Fill_TreeView method takes an optional
' path and falls back to its matching textfile field when that path is empty. It then switches its
' ListView to Details view with grid lines and full-row selection and appends one ListViewItem per
' line. Each loader touches only its own ListView and path field. It returns True when the file
' was read without an exception and False otherwise, and the exception itself is swallowed.
Partial Public Class PrimaryDevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These ListView fields receive the rows appended by the matching Fill_TreeView methods below,
    ''' and WithEvents lets handlers with Handles clauses bind to them.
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
    ''' Reads a file into ListView3. The default path begins with a backslash, so it is resolved
    ''' from the root of the current drive, not from the working directory. Passing an empty string
    ''' selects textfile3 instead. Any separator passed in has no effect because it is overwritten
    ''' below.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItem() As String
        Dim arrayList = New System.Collections.ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim sLine As String = ""
            ' Len returns 0 for both "" and Nothing, so either one routes to the textfile3 field.
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            ' Whatever separator the caller passed is replaced here, so every line is split on the
            ' pipe character; CChar below takes only the first character of this string.
            sSeperator = "|"
            ' The reader is opened before the existence check. A missing file makes this
            ' constructor throw, the Catch swallows it and the method returns False, so the
            ' File.Exists branch is reached only for a file that opened.
            Dim streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ' These display settings are reapplied on every call; Details view is what makes
                ' subitems appear as columns.
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                ' Do...Loop While runs the body before testing, and ReadLine returns Nothing at
                ' end of stream, so the inner Nothing check keeps that final read from becoming a
                ' row; an empty file adds no rows.
                Do
                    sLine = streamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        ' Example: "A|B|C" yields {"A","B","C"}, "A|" yields {"A",""}, and an
                        ' empty line yields {""}, which still adds one blank row.
                        sItem = sLine.Split(CChar(sSeperator))
                        ' The first array element becomes the item's Text and the rest become its
                        ' subitems, filling columns left to right; no columns are created here, so
                        ' fields beyond the control's existing columns are not displayed.
                        Dim item As New ListViewItem(sItem)
                        ' Items are appended without clearing ListView3 first, so a second call
                        ' duplicates every row.
                        ListView3.Items.Add(item)
                    End If
                Loop While Not sLine Is Nothing
                streamReader.Close()
            End If
            ' True is set only after the whole file has been read; any exception from opening,
            ' reading or adding skips this line.
            bRetVal = True
        Catch ex As Exception
        End Try
        ' False therefore means an exception occurred, and the caller gets no detail because ex is
        ' not used.
        Return bRetVal
    End Function
    ''' <summary>
    ''' Repeats the Fill_TreeView3 steps for ListView4 and falls back to textfile4 when the path is
    ''' empty. Its default path names the same file as the other loaders, so a call without
    ''' arguments loads the same rows they do.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItem() As String
        Dim arrayList = New System.Collections.ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            ' As in every loader here, the separator parameter is forced to "|" regardless of the
            ' argument.
            sSeperator = "|"
            Dim streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sItem = sLine.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(sItem)
                        ListView4.Items.Add(item)
                    End If
                Loop While Not sLine Is Nothing
                streamReader.Close()
            End If
            bRetVal = True
        Catch ex As Exception
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Loads ListView5 line by line, using textfile5 when given an empty path.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItem() As String
        Dim arrayList = New System.Collections.ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            ' A missing file throws here, before ListView5's view settings are touched, so the
            ' control keeps its previous appearance and the method returns False.
            Dim streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sItem = sLine.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(sItem)
                        ListView5.Items.Add(item)
                    End If
                Loop While Not sLine Is Nothing
                streamReader.Close()
            End If
            bRetVal = True
        Catch ex As Exception
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Loads ListView6, with textfile6 as the empty-path fallback.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItem() As String
        Dim arrayList = New System.Collections.ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile6
            End If
            sSeperator = "|"
            Dim streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        ' A line such as "X||Y" splits into three fields with an empty middle one,
                        ' so that row shows a blank middle column.
                        sItem = sLine.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(sItem)
                        ListView6.Items.Add(item)
                    End If
                Loop While Not sLine Is Nothing
                streamReader.Close()
            End If
            bRetVal = True
        Catch ex As Exception
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Loads ListView7, with textfile7 as the empty-path fallback.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItem() As String
        Dim arrayList = New System.Collections.ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile7
            End If
            sSeperator = "|"
            Dim streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sItem = sLine.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(sItem)
                        ListView7.Items.Add(item)
                    End If
                Loop While Not sLine Is Nothing
                streamReader.Close()
            End If
            ' Reaching this line means every line of the file, blank ones included, became a row
            ' in ListView7.
            bRetVal = True
        Catch ex As Exception
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Loads ListView8, with textfile8 as the empty-path fallback.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItem() As String
        Dim arrayList = New System.Collections.ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile8
            End If
            sSeperator = "|"
            Dim streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        ' A line with no pipe becomes a one-element array, so its row has text in
                        ' the first column only.
                        sItem = sLine.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(sItem)
                        ListView8.Items.Add(item)
                    End If
                Loop While Not sLine Is Nothing
                streamReader.Close()
            End If
            bRetVal = True
        Catch ex As Exception
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Loads ListView9, with textfile9 as the empty-path fallback.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItem() As String
        Dim arrayList = New System.Collections.ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile9
            End If
            sSeperator = "|"
            Dim streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        ' Only a single character is used as the delimiter, so a pipe inside a
                        ' field value always starts a new column.
                        sItem = sLine.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(sItem)
                        ListView9.Items.Add(item)
                    End If
                Loop While Not sLine Is Nothing
                streamReader.Close()
            End If
            bRetVal = True
        Catch ex As Exception
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Loads ListView10, with textfile10 as the empty-path fallback.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItem() As String
        Dim arrayList = New System.Collections.ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile10
            End If
            sSeperator = "|"
            Dim streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sItem = sLine.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(sItem)
                        ' Rows keep the file's line order because each one is added to the end of
                        ' the Items collection.
                        ListView10.Items.Add(item)
                    End If
                Loop While Not sLine Is Nothing
                streamReader.Close()
            End If
            bRetVal = True
        Catch ex As Exception
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Loads ListView11, with textfile11 as the empty-path fallback.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItem() As String
        Dim arrayList = New System.Collections.ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile11
            End If
            sSeperator = "|"
            ' A non-empty relative path such as "data.txt" is resolved against the process's
            ' current directory when the reader opens it.
            Dim streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sItem = sLine.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(sItem)
                        ListView11.Items.Add(item)
                    End If
                Loop While Not sLine Is Nothing
                streamReader.Close()
            End If
            bRetVal = True
        Catch ex As Exception
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Loads ListView12, with textfile12 as the empty-path fallback.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItem() As String
        Dim arrayList = New System.Collections.ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile12
            End If
            sSeperator = "|"
            Dim streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ' Details view, grid lines and full-row selection are set only once the file has
                ' opened, so they are not applied on a failed load.
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sItem = sLine.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(sItem)
                        ListView12.Items.Add(item)
                    End If
                Loop While Not sLine Is Nothing
                streamReader.Close()
            End If
            bRetVal = True
        Catch ex As Exception
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Loads ListView13, with textfile13 as the empty-path fallback.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItem() As String
        Dim arrayList = New System.Collections.ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile13
            End If
            sSeperator = "|"
            Dim streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    ' ReadLine strips the line terminator, so the last field of each row carries
                    ' no trailing carriage return or line feed.
                    sLine = streamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sItem = sLine.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(sItem)
                        ListView13.Items.Add(item)
                    End If
                Loop While Not sLine Is Nothing
                streamReader.Close()
            End If
            bRetVal = True
        Catch ex As Exception
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Loads ListView14, with textfile14 as the empty-path fallback.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItem() As String
        Dim arrayList = New System.Collections.ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile14
            End If
            sSeperator = "|"
            Dim streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sItem = sLine.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(sItem)
                        ' If adding the item throws partway through, the rows already added stay
                        ' in ListView14 while the method returns False.
                        ListView14.Items.Add(item)
                    End If
                Loop While Not sLine Is Nothing
                streamReader.Close()
            End If
            bRetVal = True
        Catch ex As Exception
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Loads ListView15, with textfile15 as the empty-path fallback.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItem() As String
        Dim arrayList = New System.Collections.ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile15
            End If
            sSeperator = "|"
            Dim streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        ' Example: "Nom|Prénom" becomes a row with "Nom" as its Text and "Prénom"
                        ' as its first subitem.
                        sItem = sLine.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(sItem)
                        ListView15.Items.Add(item)
                    End If
                Loop While Not sLine Is Nothing
                streamReader.Close()
            End If
            bRetVal = True
        Catch ex As Exception
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Loads ListView16, with textfile16 as the empty-path fallback; it is the last loader and
    ''' follows the same steps as the rest.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sItem() As String
        Dim arrayList = New System.Collections.ArrayList()
        Dim bRetVal As Boolean = False

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile16
            End If
            sSeperator = "|"
            Dim streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    sLine = streamReader.ReadLine()
                    If Not sLine Is Nothing Then
                        sItem = sLine.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(sItem)
                        ListView16.Items.Add(item)
                    End If
                Loop While Not sLine Is Nothing
                streamReader.Close()
            End If
            ' As in every loader, True here means the full file was read, and a False result
            ' leaves no error information for the caller.
            bRetVal = True
        Catch ex As Exception
        End Try
        Return bRetVal
    End Function

End Class
