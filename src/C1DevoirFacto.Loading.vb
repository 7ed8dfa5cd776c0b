' Loads pipe-delimited text files into this form's ListViews when it opens, then puts the form
' into its starting state: two factorisation levels offered, answer inputs disabled, result
' pictures and labels hidden, and the date and login name shown. Each Fill_TreeView method opens
' one file, turns each line into a ListViewItem whose first field is the row text and whose other
' fields are subitems, and appends it to its own ListView. Each returns True when no exception was
' thrown and False when opening or reading failed. Load builds every path from chemin and runs the
' fills first, because the default subject and lesson it sets at the end are read from rows those
' fills add. Nothing clears a ListView before filling it, so calling a fill twice for the same
' list appends duplicate rows.
Partial Public Class C1DevoirFacto
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods of this class bind to these controls' events through Handles
    ''' clauses; Load only sets their starting properties.
    ''' </summary>
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    ''' <summary>
    ''' ListView1 receives the rows of GestionDevoirCycle1.txt; ListView2, ListView3 and ListView4
    ''' hold the subject, lesson and result-option files, and of these Load reads back only
    ''' ListView2 and ListView3.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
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


    ''' <summary>
    ''' The fill calls must stay ahead of the last two statements, which index rows that
    ''' Fill_TreeView2 and Fill_TreeView3 add to ListView2 and ListView3; moving them after would
    ''' leave those lists empty when read.
    ''' </summary>
    Private Sub C1DevoirFacto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The title becomes the assembly name; the identical assignments before each later call
        ' write the same value again and change nothing.
        Me.Text = My.Application.Info.AssemblyName

        ' Fill_TreeView N always fills ListViewN, so the question banks land in ListView5 to
        ' ListView14 and names in ListView15. Return values are ignored, so a file that fails to
        ' load leaves its list empty and Load carries on. The subject, lesson and result-option
        ' files show their read error in a message box.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Paths are joined by plain concatenation, and VB treats a Nothing string as empty here,
        ' so if chemin is Nothing the result is the rooted '\SYVEBEX\...' path, resolved against
        ' the root of the current drive.
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")

        ' Items are appended, so index 0 is "Factorisation 1" and index 1 "Factorisation 2" only
        ' while the combo box starts empty, as it does on the form's first Load.
        NiveauFait.Items.Add("Factorisation 1")
        NiveauFait.Items.Add("Factorisation 2")

        ' Both result pictures and both result labels start hidden, so neither outcome is on
        ' screen before any answer has been checked.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        ' Of these three, only masquer starts visible; Chrono and TempsFini stay hidden until some
        ' other code shows them.
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True

        ' Nothing in Load enables these again, so the form opens with no way to press either
        ' button or type into Reponse.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False

        ' With Reponse2 hidden and Reponse disabled, no answer box can take input in the starting
        ' state.
        Reponse2.Visible = False
        ' The Date is converted to text with the current culture's date and time format; the label
        ' is set once here and does not tick afterwards.
        DateDuJour.Text = Date.Now

        ' The login text is copied once when this form loads, so later changes to
        ' Identification.Login are not reflected in this label.
        NomUtilisateur.Text = Identification.Login.Text

        ' Takes the first line of MatiereC1.txt. With an empty or missing file ListView2 has no
        ' items and the subject is left blank.
        If ListView2.Items.Count > 0 Then MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Needs at least seven rows in ListView3; with six or fewer, or when LeconC1.txt failed to
        ' load, Items(6) throws ArgumentOutOfRangeException out of Load. As the last statement, it
        ' throws only after all earlier setup has run. SubItems(0) is the row text, so a line
        ' "A|B" gives "A".
        LessonFait.Text = ListView3.Items(6).SubItems(0).Text

    End Sub

    ''' <summary>
    ''' Fills ListView1 from the file at sPath; Load passes GestionDevoirCycle1.txt. Any exception
    ''' is swallowed and False returned with nothing shown to the user. Called with no arguments,
    ''' the default path starts with a backslash and so resolves against the root of the current
    ''' drive.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
      Optional ByVal sSeperator As String = "|") As Boolean
        Dim TabInfo As Collections.ArrayList
        TabInfo = New Collections.ArrayList
        Dim bReturn As Boolean
        Dim ligne() As String
        Dim item As ListViewItem
        Dim readfile As System.IO.StreamReader
        Dim uneligne As String

        bReturn = False
        Try
            uneligne = ""
            ' Len returns 0 for both "" and Nothing, so either one switches to textfile1; any
            ' other path is used exactly as given.
            If Len(sPath) = 0 Then sPath = textfile1

            ' The separator argument is overwritten, so whatever a caller passes, every file is
            ' split on '|'.
            sSeperator = "|"

            ' The reader is opened before the existence test, so a missing file throws
            ' FileNotFoundException here and goes to the Catch with bReturn still False. The
            ' missing-file case is handled by the Catch, not by the If below. Text is decoded as
            ' UTF-8 unless a byte order mark says otherwise.
            readfile = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ' Details view is what makes the subitems appear as columns; GridLines and
                ' FullRowSelect only change how rows are drawn and selected.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    ' ReadLine strips the line ending and returns Nothing at the end of the file;
                    ' that Nothing is what ends the loop, so an empty file adds no rows.
                    uneligne = readfile.ReadLine
                    If uneligne IsNot Nothing Then
                        ' A line with n separators gives n + 1 fields, e.g. "Aire|12|5" gives
                        ' three strings. An empty line gives one empty string, and a trailing '|'
                        ' adds an empty last field. Field counts are not checked, so rows may
                        ' differ in length.
                        ligne = uneligne.Split(CChar(sSeperator))
                        ' The ListViewItem(String()) constructor makes the first field the item
                        ' text and the rest its subitems, so SubItems(0) is the same text as the
                        ' item itself.
                        item = New ListViewItem(ligne)
                        ' Rows are appended in file order, so Items(i) is line i + 1 of the file,
                        ' blank lines included.
                        ListView1.Items.Add(item)

                    End If
                Loop While uneligne IsNot Nothing

                readfile.Close() ' fermeture du fichier
            End If 'file exist
            ' bReturn also becomes True when File.Exists returned False, so True means only that
            ' no exception was thrown, not that any rows were added.
            bReturn = True
        Catch er As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView2 and falls back to textfile2, and a read failure
    ''' is shown in a message box before False is returned. Load takes its first
    ''' row as the default subject.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim TabInfo As Collections.ArrayList
        TabInfo = New Collections.ArrayList
        Dim bReturn As Boolean
        Dim ligne() As String
        Dim item As ListViewItem
        Dim readfile As System.IO.StreamReader
        Dim uneligne As String

        bReturn = False
        Try
            uneligne = ""
            If Len(sPath) = 0 Then sPath = textfile2

            sSeperator = "|"

            ' For MatiereC1.txt, Load reads Items(0).SubItems(0), the first field of the first
            ' line, as the text of MatiereFait.
            readfile = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    uneligne = readfile.ReadLine
                    If uneligne IsNot Nothing Then
                        ligne = uneligne.Split(CChar(sSeperator))
                        item = New ListViewItem(ligne)
                        ListView2.Items.Add(item)

                    End If
                Loop While uneligne IsNot Nothing

                readfile.Close() ' fermeture du fichier
            End If 'file exist
            bReturn = True
        Catch er As Exception
            ' er.Message is shown as it comes, e.g. a FileNotFoundException text naming the full
            ' path. The box is modal, so Load waits until it is dismissed and then goes on to the
            ' next file.
            MessageBox.Show(er.Message)
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView3 and falls back to textfile3, and a read failure
    ''' is shown in a message box. Load takes its seventh row as the default lesson.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
      Optional ByVal sSeperator As String = "|") As Boolean
        Dim TabInfo As Collections.ArrayList
        TabInfo = New Collections.ArrayList
        Dim bReturn As Boolean
        Dim ligne() As String
        Dim item As ListViewItem
        Dim readfile As System.IO.StreamReader
        Dim uneligne As String

        bReturn = False
        Try
            uneligne = ""
            If Len(sPath) = 0 Then sPath = textfile3

            sSeperator = "|"

            readfile = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    uneligne = readfile.ReadLine
                    If uneligne IsNot Nothing Then
                        ligne = uneligne.Split(CChar(sSeperator))
                        item = New ListViewItem(ligne)
                        ' Every line becomes a row, blank ones included, so a blank line in
                        ' LeconC1.txt shifts which line lands at index 6, the one Load reads.
                        ListView3.Items.Add(item)

                    End If
                Loop While uneligne IsNot Nothing

                readfile.Close() ' fermeture du fichier
            End If 'file exist
            bReturn = True
        Catch er As Exception
            ' After a failure here ListView3 gets no rows from this call, so once the box is
            ' dismissed, Load's read of Items(6) throws.
            MessageBox.Show(er.Message)
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView but fills ListView4 and falls back to textfile4, and a read failure
    ''' is shown in a message box. Load gives it the result options file.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
      Optional ByVal sSeperator As String = "|") As Boolean
        Dim TabInfo As Collections.ArrayList
        TabInfo = New Collections.ArrayList
        Dim bReturn As Boolean
        Dim ligne() As String
        Dim item As ListViewItem
        Dim readfile As System.IO.StreamReader
        Dim uneligne As String

        bReturn = False
        Try
            uneligne = ""
            If Len(sPath) = 0 Then sPath = textfile4

            sSeperator = "|"

            readfile = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    uneligne = readfile.ReadLine
                    If uneligne IsNot Nothing Then
                        ligne = uneligne.Split(CChar(sSeperator))
                        item = New ListViewItem(ligne)
                        ListView4.Items.Add(item)

                    End If
                Loop While uneligne IsNot Nothing

                readfile.Close() ' fermeture du fichier
            End If 'file exist
            bReturn = True
        Catch er As Exception
            ' A failure on OptionResultat.txt only shows this message; Load goes on and does not
            ' read ListView4.
            MessageBox.Show(er.Message)
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, falling back to textfile5 and filling ListView5; Load passes
    ''' QuestionRectangle.txt. Unlike Fill_TreeView2 to 4, failures are silent, so an unreadable
    ''' file shows only as an empty ListView5.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
      Optional ByVal sSeperator As String = "|") As Boolean
        Dim TabInfo As Collections.ArrayList
        TabInfo = New Collections.ArrayList
        Dim bReturn As Boolean
        Dim ligne() As String
        Dim item As ListViewItem
        Dim readfile As System.IO.StreamReader
        Dim uneligne As String

        bReturn = False
        Try
            uneligne = ""
            If Len(sPath) = 0 Then sPath = textfile5

            sSeperator = "|"

            readfile = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    uneligne = readfile.ReadLine
                    If uneligne IsNot Nothing Then
                        ligne = uneligne.Split(CChar(sSeperator))
                        item = New ListViewItem(ligne)
                        ListView5.Items.Add(item)

                    End If
                Loop While uneligne IsNot Nothing

                readfile.Close() ' fermeture du fichier
            End If 'file exist
            bReturn = True
        Catch er As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView for ListView6, with textfile6 as the empty-path fallback; Load
    ''' passes QuestionCercle.txt. A caught exception leaves ListView6 with whatever rows it already
    ''' had.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
      Optional ByVal sSeperator As String = "|") As Boolean
        Dim TabInfo As Collections.ArrayList
        TabInfo = New Collections.ArrayList
        Dim bReturn As Boolean
        Dim ligne() As String
        Dim item As ListViewItem
        Dim readfile As System.IO.StreamReader
        Dim uneligne As String

        bReturn = False
        Try
            uneligne = ""
            If Len(sPath) = 0 Then sPath = textfile6

            sSeperator = "|"

            readfile = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    uneligne = readfile.ReadLine
                    If uneligne IsNot Nothing Then
                        ligne = uneligne.Split(CChar(sSeperator))
                        item = New ListViewItem(ligne)
                        ListView6.Items.Add(item)

                    End If
                Loop While uneligne IsNot Nothing

                readfile.Close() ' fermeture du fichier
            End If 'file exist
            bReturn = True
        Catch er As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView for ListView7, with textfile7 as the fallback; Load passes
    ''' QuestionTrapeze.txt and ignores the result.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
      Optional ByVal sSeperator As String = "|") As Boolean
        Dim TabInfo As Collections.ArrayList
        TabInfo = New Collections.ArrayList
        Dim bReturn As Boolean
        Dim ligne() As String
        Dim item As ListViewItem
        Dim readfile As System.IO.StreamReader
        Dim uneligne As String

        bReturn = False
        Try
            uneligne = ""
            If Len(sPath) = 0 Then sPath = textfile7

            sSeperator = "|"

            readfile = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do
                    uneligne = readfile.ReadLine
                    If uneligne IsNot Nothing Then
                        ' As in Fill_TreeView, a line "x|y|" yields "x", "y" and an empty last
                        ' field, so a trailing '|' becomes an empty subitem in ListView7.
                        ligne = uneligne.Split(CChar(sSeperator))
                        item = New ListViewItem(ligne)
                        ListView7.Items.Add(item)

                    End If
                Loop While uneligne IsNot Nothing

                readfile.Close() ' fermeture du fichier
            End If 'file exist
            bReturn = True
        Catch er As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView for ListView8, with textfile8 as the fallback; Load passes
    ''' QuestionPave.txt.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
      Optional ByVal sSeperator As String = "|") As Boolean
        Dim TabInfo As Collections.ArrayList
        TabInfo = New Collections.ArrayList
        Dim bReturn As Boolean
        Dim ligne() As String
        Dim item As ListViewItem
        Dim readfile As System.IO.StreamReader
        Dim uneligne As String

        bReturn = False
        Try
            uneligne = ""
            If Len(sPath) = 0 Then sPath = textfile8

            sSeperator = "|"

            readfile = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do
                    ' ReadLine treats "\r\n", "\n" and "\r" alike as line ends, so a file saved
                    ' with any of them splits the same way.
                    uneligne = readfile.ReadLine
                    If uneligne IsNot Nothing Then
                        ligne = uneligne.Split(CChar(sSeperator))
                        item = New ListViewItem(ligne)
                        ListView8.Items.Add(item)

                    End If
                Loop While uneligne IsNot Nothing

                readfile.Close() ' fermeture du fichier
            End If 'file exist
            bReturn = True
        Catch er As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView for ListView9, with textfile9 as the fallback; Load passes
    ''' QuestionLosange.txt.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
      Optional ByVal sSeperator As String = "|") As Boolean
        Dim TabInfo As Collections.ArrayList
        TabInfo = New Collections.ArrayList
        Dim bReturn As Boolean
        Dim ligne() As String
        Dim item As ListViewItem
        Dim readfile As System.IO.StreamReader
        Dim uneligne As String

        bReturn = False
        Try
            uneligne = ""
            If Len(sPath) = 0 Then sPath = textfile9

            sSeperator = "|"

            ' A path whose folder does not exist throws DirectoryNotFoundException here; it is
            ' caught and treated like a missing file.
            readfile = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do
                    uneligne = readfile.ReadLine
                    If uneligne IsNot Nothing Then
                        ligne = uneligne.Split(CChar(sSeperator))
                        item = New ListViewItem(ligne)
                        ListView9.Items.Add(item)

                    End If
                Loop While uneligne IsNot Nothing

                readfile.Close() ' fermeture du fichier
            End If 'file exist
            bReturn = True
        Catch er As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView for ListView10, with textfile10 as the fallback; Load passes
    ''' QuestionTriangle.txt.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
      Optional ByVal sSeperator As String = "|") As Boolean
        Dim TabInfo As Collections.ArrayList
        TabInfo = New Collections.ArrayList
        Dim bReturn As Boolean
        Dim ligne() As String
        Dim item As ListViewItem
        Dim readfile As System.IO.StreamReader
        Dim uneligne As String

        bReturn = False
        Try
            uneligne = ""
            If Len(sPath) = 0 Then sPath = textfile10

            sSeperator = "|"

            readfile = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                Do
                    uneligne = readfile.ReadLine
                    If uneligne IsNot Nothing Then
                        ligne = uneligne.Split(CChar(sSeperator))
                        item = New ListViewItem(ligne)
                        ' Rows keep file order, so the third line of the file is
                        ' ListView10.Items(2).
                        ListView10.Items.Add(item)

                    End If
                Loop While uneligne IsNot Nothing

                readfile.Close() ' fermeture du fichier
            End If 'file exist
            bReturn = True
        Catch er As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView for ListView11, with textfile11 as the fallback; Load passes
    ''' QuestionSphere.txt. Exceptions are swallowed.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
     Optional ByVal sSeperator As String = "|") As Boolean
        Dim TabInfo As Collections.ArrayList
        TabInfo = New Collections.ArrayList
        Dim bReturn As Boolean
        Dim ligne() As String
        Dim item As ListViewItem
        Dim readfile As System.IO.StreamReader
        Dim uneligne As String

        bReturn = False
        Try
            uneligne = ""
            If Len(sPath) = 0 Then sPath = textfile11

            sSeperator = "|"

            readfile = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                Do
                    uneligne = readfile.ReadLine
                    If uneligne IsNot Nothing Then
                        ligne = uneligne.Split(CChar(sSeperator))
                        item = New ListViewItem(ligne)
                        ListView11.Items.Add(item)

                    End If
                Loop While uneligne IsNot Nothing

                readfile.Close() ' fermeture du fichier
            End If 'file exist
            bReturn = True
        Catch er As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView for ListView12, with textfile12 as the fallback; Load passes
    ''' QuestionCylindre.txt. Exceptions are swallowed.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
      Optional ByVal sSeperator As String = "|") As Boolean
        Dim TabInfo As Collections.ArrayList
        TabInfo = New Collections.ArrayList
        Dim bReturn As Boolean
        Dim ligne() As String
        Dim item As ListViewItem
        Dim readfile As System.IO.StreamReader
        Dim uneligne As String

        bReturn = False
        Try
            uneligne = ""
            If Len(sPath) = 0 Then sPath = textfile12

            sSeperator = "|"

            readfile = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                Do
                    uneligne = readfile.ReadLine
                    If uneligne IsNot Nothing Then
                        ligne = uneligne.Split(CChar(sSeperator))
                        item = New ListViewItem(ligne)
                        ListView12.Items.Add(item)

                    End If
                Loop While uneligne IsNot Nothing

                readfile.Close() ' fermeture du fichier
            End If 'file exist
            bReturn = True
        Catch er As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView for ListView13, with textfile13 as the fallback; Load passes
    ''' QuestionChamp.txt. Exceptions are swallowed.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
      Optional ByVal sSeperator As String = "|") As Boolean
        Dim TabInfo As Collections.ArrayList
        TabInfo = New Collections.ArrayList
        Dim bReturn As Boolean
        Dim ligne() As String
        Dim item As ListViewItem
        Dim readfile As System.IO.StreamReader
        Dim uneligne As String

        bReturn = False
        Try
            uneligne = ""
            If Len(sPath) = 0 Then sPath = textfile13

            sSeperator = "|"

            readfile = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                Do
                    uneligne = readfile.ReadLine
                    If uneligne IsNot Nothing Then
                        ligne = uneligne.Split(CChar(sSeperator))
                        item = New ListViewItem(ligne)
                        ListView13.Items.Add(item)

                    End If
                Loop While uneligne IsNot Nothing

                readfile.Close() ' fermeture du fichier
            End If 'file exist
            bReturn = True
        Catch er As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView for ListView14, with textfile14 as the fallback; Load passes
    ''' QuestionCommerce.txt, the last of the question files.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
      Optional ByVal sSeperator As String = "|") As Boolean
        Dim TabInfo As Collections.ArrayList
        TabInfo = New Collections.ArrayList
        Dim bReturn As Boolean
        Dim ligne() As String
        Dim item As ListViewItem
        Dim readfile As System.IO.StreamReader
        Dim uneligne As String

        bReturn = False
        Try
            uneligne = ""
            If Len(sPath) = 0 Then sPath = textfile14

            sSeperator = "|"

            readfile = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                Do
                    uneligne = readfile.ReadLine
                    If uneligne IsNot Nothing Then
                        ligne = uneligne.Split(CChar(sSeperator))
                        item = New ListViewItem(ligne)
                        ListView14.Items.Add(item)

                    End If
                Loop While uneligne IsNot Nothing

                readfile.Close() ' fermeture du fichier
            End If 'file exist
            bReturn = True
        Catch er As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView for ListView15, with textfile15 as the fallback; Load passes
    ''' Nom.txt. A failure is silent and leaves the list without rows from this call.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
      Optional ByVal sSeperator As String = "|") As Boolean
        Dim TabInfo As Collections.ArrayList
        TabInfo = New Collections.ArrayList
        Dim bReturn As Boolean
        Dim ligne() As String
        Dim item As ListViewItem
        Dim readfile As System.IO.StreamReader
        Dim uneligne As String

        bReturn = False
        Try
            uneligne = ""
            If Len(sPath) = 0 Then sPath = textfile15

            sSeperator = "|"

            readfile = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                Do
                    uneligne = readfile.ReadLine
                    If uneligne IsNot Nothing Then
                        ligne = uneligne.Split(CChar(sSeperator))
                        item = New ListViewItem(ligne)
                        ' Each line of Nom.txt becomes one row, its first '|' field being the row
                        ' text.
                        ListView15.Items.Add(item)

                    End If
                Loop While uneligne IsNot Nothing

                readfile.Close() ' fermeture du fichier
            End If 'file exist
            bReturn = True
        Catch er As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView for ListView16, with textfile16 as the fallback when sPath is
    ''' empty. The separator is forced to '|', and exceptions are swallowed with False returned.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
      Optional ByVal sSeperator As String = "|") As Boolean
        Dim TabInfo As Collections.ArrayList
        TabInfo = New Collections.ArrayList
        Dim bReturn As Boolean
        Dim ligne() As String
        Dim item As ListViewItem
        Dim readfile As System.IO.StreamReader
        Dim uneligne As String

        bReturn = False
        Try
            uneligne = ""
            If Len(sPath) = 0 Then sPath = textfile16

            sSeperator = "|"

            readfile = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True

                Do
                    uneligne = readfile.ReadLine
                    If uneligne IsNot Nothing Then
                        ligne = uneligne.Split(CChar(sSeperator))
                        item = New ListViewItem(ligne)
                        ListView16.Items.Add(item)

                    End If
                Loop While uneligne IsNot Nothing

                readfile.Close() ' fermeture du fichier
            End If 'file exist
            ' As in the other fills, True here means only that no exception was thrown, whether or
            ' not ListView16 gained any rows.
            bReturn = True
        Catch er As Exception
        End Try
        Return bReturn
    End Function

End Class
