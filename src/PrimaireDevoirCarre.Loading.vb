' Builds a homework form by loading pipe-delimited text files into ListViews, which then act as
' in-memory tables, and preparing the screen for a first question. Load calls Fill_TreeView
' through Fill_TreeView15 in a fixed order. Each one opens a path made from chemin, splits every
' line on "|", and adds one ListViewItem per line to its own ListView. Only after all the loads
' does Load fill the level ComboBox, hide the result and timer controls, and disable the answer
' controls. It then copies single rows out of ListView2, ListView3, ListView13 and ListView15, so
' those row reads depend on the files having been read first.
Partial Public Class PrimaireDevoirCarre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls are declared WithEvents so that Subs of this class can attach to their events
    ''' with Handles clauses; here Load only sets their properties.
    ''' </summary>
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Load fills this list with three fixed entries: index 0 is "Périmètre", index 1 is "Surface
    ''' ou aire " and index 2 is "Calcul du Côté".
    ''' </summary>
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' Chrono and TempsFini are hidden in Load, so the form opens with no visible timer.
    ''' </summary>
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    ''' <summary>
    ''' masquer is the only control that Load explicitly makes visible.
    ''' </summary>
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    ''' <summary>
    ''' Load sets this Text to the first cell of the first row of ListView2, which comes from
    ''' Matiere.txt.
    ''' </summary>
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Load sets this Text to the first cell of row index 7 of ListView3, which comes from
    ''' Lecon.txt.
    ''' </summary>
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    ''' <summary>
    ''' ListView1 to ListView4 receive GestionDevoirPrimaire.txt, Matiere.txt, Lecon.txt and
    ''' OptionResultat.txt, one line per item and one "|" field per column.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView5 to ListView14 each receive one question file (rectangle, circle, trapeze, pave,
    ''' losange, triangle, sphere, cylinder, champ, commerce, in that order). ListView15 receives
    ''' Nom.txt, and ListView16 is the target of Fill_TreeView16.
    ''' </summary>
    Friend WithEvents ListView16 As System.Windows.Forms.ListView
    Friend WithEvents ListView15 As System.Windows.Forms.ListView
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader

    'mes variables

    Dim o As Integer
    ''' <summary>
    ''' o and r start at 0, and Load uses them as row indices into ListView13 and ListView15, so at
    ''' load time they select the first line of QuestionChamp.txt and of Nom.txt.
    ''' </summary>
    Dim r As Integer


    ''' <summary>
    ''' The order matters: every file is loaded before any row is read. If a row that the end of
    ''' this Sub asks for does not exist, ListView.Items throws an ArgumentOutOfRangeException that
    ''' no Try here catches.
    ''' </summary>
    Private Sub PrimaireDevoirCarre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' None of the fill functions changes Me.Text, so this assignment and the ones after each
        ' load all write the same assembly name into the caption.
        Me.Text = My.Application.Info.AssemblyName

        ' Every path is chemin followed by a part that starts with a backslash, so chemin holds
        ' the base folder. The Boolean results are ignored. A missing file leaves its list empty,
        ' and that only surfaces at the row reads at the end of this Sub (Matiere.txt shows its
        ' error in a message first).
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' ListView2 must end up with at least one row, because MatiereFait is filled from row 0
        ' further down.
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' Lecon.txt must have at least eight lines, including blank ones, since LessonFait is read
        ' from row index 7.
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' OptionResultat.txt goes into ListView4; Load reads no row from it.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' The ten question files go into ListView5 to ListView14 in turn; among them, Load reads a
        ' row only from ListView13.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' QuestionChamp.txt fills ListView13, whose row o is copied into QuestionChamp at the end
        ' of Load.
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' Nom.txt fills ListView15, whose row r is copied into Nom at the end of Load.
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")

        NiveauFait.Items.Add("Périmètre")
        ' The entry ends with a space, so any text comparison against this item must include that
        ' trailing space.
        NiveauFait.Items.Add("Surface ou aire ")
        NiveauFait.Items.Add("Calcul du Côté")

        ' The success and failure images and their labels start hidden, so no result shows before
        ' an answer exists.
        ImageRater.Visible = False
        ImageTrouver.Visible = False

        TexteRater.Visible = False
        TexteTrouver.Visible = False

        Chrono.Visible = False
        TempsFini.Visible = False

        ' masquer is made visible while the timer fields stay hidden.
        masquer.Visible = True

        ' Both buttons and the first answer box start disabled, and Reponse2 is hidden, so nothing
        ' can be answered right after load.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False

        Reponse.Enabled = False
        Reponse2.Visible = False

        ' Assigning a DateTime to a String property makes VB convert it with the current culture,
        ' so the label shows both the date and the time of loading.
        DateDuJour.Text = DateTime.Now
        ' The login text is copied once, so a later change to Identification.Login is not
        ' reflected here.
        NomUtilisateur.Text = Identification.Login.Text

        ' SubItems(0) holds the same string as the item's Text. Items(0) throws if Matiere.txt was
        ' missing or empty.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Index 7 is the eighth line of Lecon.txt; a shorter file makes this line throw.
        LessonFait.Text = ListView3.Items(7).SubItems(0).Text

        ' With o still at 0, this takes the first line of QuestionChamp.txt.
        QuestionChamp = ListView13.Items(o)
      
        ' With r still at 0, this takes the first line of Nom.txt.
        Nom = ListView15.Items(r)

    End Sub

    ''' <summary>
    ''' Fills ListView1 from a text file, one item per line. Each line is split on "|": the first
    ''' field becomes the item Text and the rest become subitems, so "A|B|C" gives Text "A" with
    ''' subitems "B" and "C". The function returns True once the reader has opened and every line
    ''' has been read, and False after any exception.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim RetVal As Boolean = False
        Dim al As New ArrayList

        Try
            Dim line As String = ""
            ' Len returns 0 for both Nothing and "", so either value falls back to textfile1.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten here, so whatever a caller passes, lines are
            ' always split on "|".
            sSeperator = "|"

            ' If the file or folder is missing, this constructor throws. Control then jumps to
            ' Catch with RetVal still False, and ListView1 is left untouched.
            Dim sr As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ' In Details view, each field shows in its own column. Only as many fields appear
                ' as the list has columns, although all of them are stored as subitems.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing only at end of stream. The inner test keeps that final
                ' Nothing from becoming a row. A blank line reads as "", so it still adds an item
                ' with empty text.
                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        ' A line with no "|" yields a single field, and "A||B" yields three fields
                        ' with an empty middle one.
                        Dim kwds() As String = line.Split(sSeperator)
                        ' create a new listviewitem with the first word as the text
                        Dim itmNewItem As New ListViewItem(kwds)
                        ' add that item to the listview

                        ListView1.Items.Add(itmNewItem)
                    End If
                Loop Until line Is Nothing

                ' Closing the reader releases the file handle after the last line has been read.
                sr.Close()
            End If

            ' RetVal is set after the If block, so True means the reader was created and the loop
            ' finished without an exception.
            RetVal = True
        Catch ex As Exception
        End Try
        ' The caller gets False for a missing file, an unreadable file or any other exception,
        ' because the Catch swallows the error without a message.
        Return RetVal
    End Function

    ''' <summary>
    ''' Uses the same steps as Fill_TreeView but fills ListView2 and falls back to textfile2. Unlike
    ''' the other loaders, it reports an exception to the user.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim RetVal As Boolean = False
        Dim al As New ArrayList

        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"

            Dim sr As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        Dim kwds() As String = line.Split(sSeperator)
                        ' create a new listviewitem with the first word as the text
                        Dim itmNewItem As New ListViewItem(kwds)
                        ' add that item to the listview
                        ListView2.Items.Add(itmNewItem)
                    End If
                Loop Until line Is Nothing

                sr.Close()
            End If

            RetVal = True
        Catch ex As Exception
            ' After the message box, the function still returns False, and Load carries on with
            ' the next file.
            MessageBox.Show(ex.Message)
        End Try
        Return RetVal
    End Function


    ''' <summary>
    ''' Uses the same steps as Fill_TreeView into ListView3, falling back to textfile3 when the path
    ''' is empty. An error returns False silently.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim RetVal As Boolean = False
        Dim al As New ArrayList

        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"

            Dim sr As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        Dim kwds() As String = line.Split(sSeperator)
                        ' create a new listviewitem with the first word as the text
                        Dim itmNewItem As New ListViewItem(kwds)
                        ' add that item to the listview
                        ListView3.Items.Add(itmNewItem)
                    End If
                Loop Until line Is Nothing

                sr.Close()
            End If

            RetVal = True
        Catch ex As Exception
        End Try
        Return RetVal
    End Function

    ''' <summary>
    ''' Reads a file into ListView4 line by line, split on "|", with textfile4 as the fallback for
    ''' an empty path. Failures return False silently.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim RetVal As Boolean = False
        Dim al As New ArrayList

        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"

            Dim sr As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        Dim kwds() As String = line.Split(sSeperator)
                        ' create a new listviewitem with the first word as the text
                        Dim itmNewItem As New ListViewItem(kwds)
                        ' add that item to the listview
                        ListView4.Items.Add(itmNewItem)
                    End If
                Loop Until line Is Nothing

                sr.Close()
            End If

            RetVal = True
        Catch ex As Exception
        End Try
        Return RetVal
    End Function

    ''' <summary>
    ''' Fills ListView5 the same way, with textfile5 as the fallback. Rows already in ListView5 are
    ''' kept, so calling it again appends duplicates.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim RetVal As Boolean = False
        Dim al As New ArrayList

        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"

            Dim sr As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        Dim kwds() As String = line.Split(sSeperator)
                        ' create a new listviewitem with the first word as the text
                        Dim itmNewItem As New ListViewItem(kwds)
                        ' add that item to the listview
                        ListView5.Items.Add(itmNewItem)
                    End If
                Loop Until line Is Nothing

                sr.Close()
            End If

            RetVal = True
        Catch ex As Exception
        End Try
        Return RetVal
    End Function


    ''' <summary>
    ''' Fills ListView6 from the given file, or from textfile6 when the path is empty. Any exception
    ''' leaves RetVal False.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim RetVal As Boolean = False
        Dim al As New ArrayList

        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"

            Dim sr As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        Dim kwds() As String = line.Split(sSeperator)
                        ' create a new listviewitem with the first word as the text
                        Dim itmNewItem As New ListViewItem(kwds)
                        ' add that item to the listview
                        ListView6.Items.Add(itmNewItem)
                    End If
                Loop Until line Is Nothing

                sr.Close()
            End If

            RetVal = True
        Catch ex As Exception
        End Try
        Return RetVal
    End Function


    ''' <summary>
    ''' Fills ListView7 from the given file, or from textfile7 when the path is empty. Items are
    ''' appended, never cleared.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim RetVal As Boolean = False
        Dim al As New ArrayList

        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"

            Dim sr As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        Dim kwds() As String = line.Split(sSeperator)
                        ' create a new listviewitem with the first word as the text
                        Dim itmNewItem As New ListViewItem(kwds)
                        ' add that item to the listview
                        ListView7.Items.Add(itmNewItem)
                    End If
                Loop Until line Is Nothing

                sr.Close()
            End If

            RetVal = True
        Catch ex As Exception
        End Try
        Return RetVal
    End Function


    ''' <summary>
    ''' Fills ListView8, with textfile8 as the empty-path fallback. The result is False whenever the
    ''' reader cannot be created.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim RetVal As Boolean = False
        Dim al As New ArrayList

        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"

            Dim sr As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        Dim kwds() As String = line.Split(sSeperator)
                        ' create a new listviewitem with the first word as the text
                        Dim itmNewItem As New ListViewItem(kwds)
                        ' add that item to the listview
                        ListView8.Items.Add(itmNewItem)
                    End If
                Loop Until line Is Nothing

                sr.Close()
            End If

            RetVal = True
        Catch ex As Exception
        End Try
        Return RetVal
    End Function


    ''' <summary>
    ''' Fills ListView9, with textfile9 as the empty-path fallback, one item per line including
    ''' blank lines.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim RetVal As Boolean = False
        Dim al As New ArrayList

        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"

            Dim sr As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        Dim kwds() As String = line.Split(sSeperator)
                        ' create a new listviewitem with the first word as the text
                        Dim itmNewItem As New ListViewItem(kwds)
                        ' add that item to the listview
                        ListView9.Items.Add(itmNewItem)
                    End If
                Loop Until line Is Nothing

                sr.Close()
            End If

            RetVal = True
        Catch ex As Exception
        End Try
        Return RetVal
    End Function


    ''' <summary>
    ''' Fills ListView10, with textfile10 as the empty-path fallback. Errors are caught and reported
    ''' only through the return value.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim RetVal As Boolean = False
        Dim al As New ArrayList

        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"

            Dim sr As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        Dim kwds() As String = line.Split(sSeperator)
                        ' create a new listviewitem with the first word as the text
                        Dim itmNewItem As New ListViewItem(kwds)
                        ' add that item to the listview
                        ListView10.Items.Add(itmNewItem)
                    End If
                Loop Until line Is Nothing

                sr.Close()
            End If

            RetVal = True
        Catch ex As Exception
        End Try
        Return RetVal
    End Function


    ''' <summary>
    ''' Fills ListView11, with textfile11 as the empty-path fallback. The separator argument is
    ''' ignored, as in the other loaders.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim RetVal As Boolean = False
        Dim al As New ArrayList

        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"

            Dim sr As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        Dim kwds() As String = line.Split(sSeperator)
                        ' create a new listviewitem with the first word as the text
                        Dim itmNewItem As New ListViewItem(kwds)
                        ' add that item to the listview
                        ListView11.Items.Add(itmNewItem)
                    End If
                Loop Until line Is Nothing

                sr.Close()
            End If

            RetVal = True
        Catch ex As Exception
        End Try
        Return RetVal
    End Function


    ''' <summary>
    ''' Fills ListView12, with textfile12 as the empty-path fallback. Returns True only when every
    ''' line was read.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim RetVal As Boolean = False
        Dim al As New ArrayList

        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"

            Dim sr As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        Dim kwds() As String = line.Split(sSeperator)
                        ' create a new listviewitem with the first word as the text
                        Dim itmNewItem As New ListViewItem(kwds)
                        ' add that item to the listview
                        ListView12.Items.Add(itmNewItem)
                    End If
                Loop Until line Is Nothing

                sr.Close()
            End If

            RetVal = True
        Catch ex As Exception
        End Try
        Return RetVal
    End Function

    ''' <summary>
    ''' Fills ListView13, with textfile13 as the empty-path fallback. Load reads row o of this list
    ''' into QuestionChamp, so the file needs at least o + 1 lines.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim RetVal As Boolean = False
        Dim al As New ArrayList

        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"

            Dim sr As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        Dim kwds() As String = line.Split(sSeperator)
                        ' create a new listviewitem with the first word as the text
                        Dim itmNewItem As New ListViewItem(kwds)
                        ' add that item to the listview
                        ListView13.Items.Add(itmNewItem)
                    End If
                Loop Until line Is Nothing

                sr.Close()
            End If

            RetVal = True
        Catch ex As Exception
        End Try
        Return RetVal
    End Function

    ''' <summary>
    ''' Fills ListView14, with textfile14 as the empty-path fallback. Failures leave the list as it
    ''' was and return False.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim RetVal As Boolean = False
        Dim al As New ArrayList

        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"

            Dim sr As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        Dim kwds() As String = line.Split(sSeperator)
                        ' create a new listviewitem with the first word as the text
                        Dim itmNewItem As New ListViewItem(kwds)
                        ' add that item to the listview
                        ListView14.Items.Add(itmNewItem)
                    End If
                Loop Until line Is Nothing

                sr.Close()
            End If

            RetVal = True
        Catch ex As Exception
        End Try
        Return RetVal
    End Function


    ''' <summary>
    ''' Fills ListView15, with textfile15 as the empty-path fallback. Load reads row r of this list
    ''' into Nom, so the file needs at least r + 1 lines.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim RetVal As Boolean = False
        Dim al As New ArrayList

        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"

            Dim sr As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        Dim kwds() As String = line.Split(sSeperator)
                        ' create a new listviewitem with the first word as the text
                        Dim itmNewItem As New ListViewItem(kwds)
                        ' add that item to the listview
                        ListView15.Items.Add(itmNewItem)
                    End If
                Loop Until line Is Nothing

                sr.Close()
            End If

            RetVal = True
        Catch ex As Exception
        End Try
        Return RetVal
    End Function

    ''' <summary>
    ''' Fills ListView16 with the same line-per-item, "|"-split reading, falling back to textfile16
    ''' when the path is empty. Any exception makes it return False.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim RetVal As Boolean = False
        Dim al As New ArrayList

        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"

            Dim sr As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True

                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        Dim kwds() As String = line.Split(sSeperator)
                        ' create a new listviewitem with the first word as the text
                        Dim itmNewItem As New ListViewItem(kwds)
                        ' add that item to the listview
                        ListView16.Items.Add(itmNewItem)
                    End If
                Loop Until line Is Nothing

                sr.Close()
            End If

            RetVal = True
        Catch ex As Exception
        End Try
        Return RetVal
    End Function
End Class
