' Loads the form's reference data from pipe-separated text files and sets the form's starting
' state. On Load, each Fill_TreeViewN call reads one file under chemin into its own ListView, with
' one row per line. Load then fills the level combo box, hides the result and timer widgets and
' disables the answer controls. It then copies the current date and the login name into labels.
' Last, it picks single rows out of the filled lists into the question fields. Those row reads
' only work if the fills before them succeeded, so the fills must run first.
Imports System.IO
Imports System.Media 'ajouter cette libraire pour le son
Imports WMPLib
Imports System.Drawing.Printing

Partial Public Class PrimaireDevoirMultiplication
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control fields declared WithEvents, so any handler in the class can attach to them with a
    ''' Handles clause; their layout and columns are set wherever the form's controls are built.
    ''' </summary>
    Friend WithEvents ListView28 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader352 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader353 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader354 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader355 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader356 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader357 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader358 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader359 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader360 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader361 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader362 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader363 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader364 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView29 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader365 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader366 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader367 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader368 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader369 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader370 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader371 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader372 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader373 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader374 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader375 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader376 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader377 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' Runs once when the form first loads. It fills every list first, then reads rows from
    ''' ListView2, ListView3 and ListView5 to ListView16 by index, so a file that failed to load or
    ''' has too few lines makes those reads throw ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub PrimaireDevoirMultiplication_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Every one of these assignments writes the same assembly name, so the final title is that
        ' name whichever fills succeed.
        Me.Text = My.Application.Info.AssemblyName
        ' Each call reads a different file into the ListView with the same number. A fill that
        ' fails returns False, but Load ignores every return value and carries on.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|") 'ListView1 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|") 'ListView2 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|") 'ListView3 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|") 'ListView4 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt", "|") 'ListView5 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt", "|") 'ListView6 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt", "|") 'ListView7 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt", "|") 'ListView8 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt", "|") 'ListView9 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt", "|") 'ListView10 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt", "|") 'ListView11 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt", "|") 'ListView12 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt", "|") 'ListView13 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt", "|") 'ListView14 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|") 'ListView15 valeur de masquer 8
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView16(chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|") 'ListView16 valeur de masquer 8

        ' Offers the three levels 1, 2 and 3 as text items. Because this only adds, running Load a
        ' second time on the same form would list each level twice.
        NiveauFait.Items.Add("1") 'faire ajout cb
        NiveauFait.Items.Add("2") 'faire ajout cb
        NiveauFait.Items.Add("3") 'faire ajout cb
        ' The hit and miss images and texts, the timer and the time-up label start hidden, while
        ' masquer is shown, until other code in the class reveals them.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        ' The operation button, the answer button and the answer box stay disabled until other
        ' code in the class enables them.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        ' Date.Now is turned into text with the current culture, so the label shows both date and
        ' time in the local format.
        DateDuJour.Text = Date.Now
        ' Reads the text of the Login control on the Identification form at this moment, so the
        ' name shown is whatever was typed there before this form loaded.
        NomUtilisateur.Text = Identification.Login.Text
        ' Takes the first column of the first line of Matiere.txt, so that file must have at least
        ' one line.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' The fourth line of Lecon.txt, at index 3, supplies the lesson name, so moving lines in
        ' that file changes which lesson is shown.
        LessonFait.Text = ListView3.Items(3).SubItems(0).Text

        ' Each question field gets the row of its list at the current value of the index variable
        ' named here. If that value is past the row count when the form loads,
        ' ListViewItemCollection throws ArgumentOutOfRangeException.
        QuestionAddition = ListView5.Items(i)
        QuestionAdditionN3 = ListView6.Items(y)
        QuestionMultiplication = ListView7.Items(z)
        QuestionMultiplicationN3 = ListView8.Items(k)
        QuestionSoustraction = ListView9.Items(x)
        QuestionSoustractionN3 = ListView10.Items(p)
        QuestionDivision = ListView11.Items(m)
        QuestionDivisionN3 = ListView12.Items(n)
        Nom = ListView16.Items(u)
    End Sub

#Region "Fill_TTreeView "

    ''' <summary>
    ''' Reads GestionDevoirPrimaire.txt into ListView1, one row per line. It returns True after the
    ''' whole file is read. Any exception is swallowed silently and leaves the result False. The
    ''' default path is used only when a caller leaves sPath out; Load always passes a full path
    ''' built from chemin.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
   Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        ' Sets the function's result to False up front, so an exception caught below makes the
        ' call return False without any message.
        Fill_TreeView = False
        Try

            ' Below, an empty sPath is replaced by textfile1 before the file is opened.
            Dim strAllLines As String = ""
            '---read from the file---
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten here, so rows are always split on the pipe
            ' whatever a caller passes.
            sSeperator = "|" 'Seperator symbol

            ' The reader is opened before the existence check, so a missing file throws
            ' FileNotFoundException here and goes straight to the Catch.
            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ' Details view is the view that shows subitems as columns, so each split field
                ' appears under its own column header.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing only at end of file. The inner test keeps that final
                ' Nothing from being split, and the Until test then stops the loop.
                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        ' A line such as "Devoir1|Lundi|5" becomes a row whose text is "Devoir1"
                        ' with subitems "Lundi" and "5". An empty line yields one empty field,
                        ' which adds a blank row.
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ' Rows are appended to the existing items and never cleared first, so
                        ' calling this twice shows every line twice.
                        ListView1.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                ' Closing is skipped if ReadLine throws part way, because the Catch is entered
                ' before this line.
                stRdr.Close()
            End If
            ' True means every line was read and added; no check is made that the file held any
            ' lines, so an empty file also returns True.
            Return True
        Catch exP As Exception

        End Try
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, but fills ListView2 and falls back to textfile2 when sPath is
    ''' empty. A read error is shown to the user.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        ' This False is what the caller gets back if opening or reading throws, after the message
        ' box is closed.
        Fill_TreeView2 = False
        Try

            Dim strAllLines As String = ""
            '---read from the file---
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|" 'Seperator symbol

            ' A missing Matiere.txt throws here, shows its message, and leaves ListView2 empty, so
            ' the row-0 read in Load then fails.
            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ' Line order is kept, which makes row 0 the first line of the file, the
                        ' one Load shows as the subject.
                        ListView2.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                stRdr.Close()
            End If
            Return True
        Catch exP As Exception
            MsgBox(exP.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, but fills ListView3 and falls back to textfile3. Load reads row
    ''' index 3, so this file needs at least four lines. A read error is shown to the user.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        ' Returned when opening or reading fails, after the error message has been shown.
        Fill_TreeView3 = False
        Try

            Dim strAllLines As String = ""
            '---read from the file---
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|" 'Seperator symbol

            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ' Rows keep file order, so the fourth line of the file is the one Load
                        ' reads by index 3.
                        ListView3.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                stRdr.Close()
            End If
            Return True
        Catch exP As Exception
            MsgBox(exP.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads OptionResultat.txt into ListView4, one row per line split on the pipe. An empty sPath
    ''' falls back to textfile4. Errors are swallowed and leave the result False. Load reads no row
    ''' from this list by index.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        Fill_TreeView4 = False
        Try

            Dim strAllLines As String = ""
            '---read from the file---
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|" 'Seperator symbol

            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ListView4.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                stRdr.Close()
            End If
            Return True
        Catch exP As Exception

        End Try
    End Function

    ''' <summary>
    ''' Reads QuestionAddition.txt into ListView5, one row per line split on the pipe, with
    ''' textfile5 as the fallback for an empty path. Errors are swallowed silently. Load then takes
    ''' one row from this list as QuestionAddition, so that index has to fall within the lines
    ''' loaded here.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        Fill_TreeView5 = False
        Try

            Dim strAllLines As String = ""
            '---read from the file---
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|" 'Seperator symbol

            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ListView5.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                stRdr.Close()
            End If
            Return True
        Catch exP As Exception

        End Try
    End Function

    ''' <summary>
    ''' Reads QuestionAdditionN3.txt into ListView6 with the same steps, using textfile6 as the
    ''' fallback path. Errors are swallowed silently. QuestionAdditionN3 is then taken from this
    ''' list by index in Load.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        Fill_TreeView6 = False
        Try

            Dim strAllLines As String = ""
            '---read from the file---
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|" 'Seperator symbol

            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ListView6.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                stRdr.Close()
            End If
            Return True
        Catch exP As Exception

        End Try
    End Function

    ''' <summary>
    ''' Reads QuestionMultiplication.txt into ListView7, using textfile7 as the fallback path and
    ''' swallowing errors. Load takes QuestionMultiplication from this list by index.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        Fill_TreeView7 = False
        Try

            Dim strAllLines As String = ""
            '---read from the file---
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|" 'Seperator symbol

            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ListView7.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                stRdr.Close()
            End If
            Return True
        Catch exP As Exception

        End Try
    End Function

    ''' <summary>
    ''' Reads QuestionMultiplicationN3.txt into ListView8, using textfile8 as the fallback path.
    ''' Errors are swallowed and leave the result False. QuestionMultiplicationN3 is read from this
    ''' list in Load.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        Fill_TreeView8 = False
        Try

            Dim strAllLines As String = ""
            '---read from the file---
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|" 'Seperator symbol

            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ListView8.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                stRdr.Close()
            End If
            Return True
        Catch exP As Exception

        End Try
    End Function

    ''' <summary>
    ''' Reads QuestionSoustraction.txt into ListView9, using textfile9 as the fallback path and
    ''' swallowing errors. Load takes QuestionSoustraction from this list by index, so a failed read
    ''' here makes that lookup throw.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryItem As String()
        Dim lastitem As ListViewItem
        Dim aryTemp As New ArrayList
        Fill_TreeView9 = False
        Try

            Dim strAllLines As String = ""
            '---read from the file---
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|" 'Seperator symbol

            Dim stRdr As New StreamReader(sPath)
            If File.Exists(sPath) = True Then

                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do
                    strAllLines = stRdr.ReadLine()
                    If strAllLines Is Nothing = False Then
                        aryItem = strAllLines.Split(CChar(sSeperator))
                        lastitem = New ListViewItem(aryItem)
                        ListView9.Items.Add(lastitem)
                    End If
                Loop Until strAllLines Is Nothing = True
                ' The reader is closed only on this normal path, once every line has been added to
                ' ListView9.
                stRdr.Close()
            End If
            Return True
        Catch exP As Exception

        End Try
    End Function

#End Region

End Class
