' Fills sixteen list views from pipe-delimited text files when the form opens, then sets the
' starting screen and picks the first rows to work with. The Load handler calls Fill_TreeView
' through Fill_TreeView16 in a fixed order, passing each a path under the folder held in chemin.
' Each fill function opens its file, splits every line on "|", and appends one ListViewItem per
' line to its own list view. Only after all sixteen fills does Load read rows by index: fixed rows
' from ListView2 and ListView3, and rows picked by the class fields i, y, z, k, x, p, m, n, o and
' u. Those reads fail unless the matching files loaded with enough lines, so the fills must run
' first.
Imports System.Security.Cryptography
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Threading.Thread


Partial Public Class C1DevoirDecimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents, so a method elsewhere in the class can handle its events through a
    ''' Handles clause.
    ''' </summary>
    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader


    ''' <summary>
    ''' Runs once when the form loads. A fill that fails does not stop the sequence, because each
    ''' fill catches its own exception and returns False, and that result is ignored here. The row
    ''' reads at the end are not guarded, so an empty or short list makes them throw out of Load.
    ''' </summary>
    Private Sub C1DevoirDecimaux_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Sets the window title to the assembly name. The same assignment repeats after each fill,
        ' so the title reads the assembly name throughout loading.
        Me.Text = My.Application.Info.AssemblyName

        ' Loads the first file into ListView1. The path is built by plain string joining, so
        ' chemin must not end with a backslash, or the path gets a doubled separator.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionNombreDecimal.txt", "|")
        Me.Text = My.Application.Info.AssemblyName


        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' Nom.txt is the last file loaded. No title reset follows it, because the title was
        ' already set after the previous fill.
        Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")

        ' Items.Add appends, so the combo box shows these three levels in this order, at indexes
        ' 0, 1 and 2.
        NiveauFait.Items.Add("Partie entière et décimale")
        NiveauFait.Items.Add("Opération")
        NiveauFait.Items.Add("Comparaison")

        ' Hides both result pictures and both result texts, so no found or missed feedback shows
        ' before any answer is given.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        ' Starts with the timer display and the time-up notice hidden, and the masquer control
        ' shown.
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        ' The operation button, the answer button and the answer box start disabled, so nothing
        ' can be submitted until something enables them. Reponse2 starts hidden.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reponse2.Visible = False


        ' Assigning a Date to a Text property converts it with the current culture's format, so
        ' the shown date and time depend on the machine's regional settings.
        DateDuJour.Text = Date.Now
        ' Copies the user name from the Login control on Identification. That control must already
        ' hold the login text when this form loads.
        NomUtilisateur.Text = Identification.Login.Text

        ' Takes the first column of row 0 of ListView2. If Matiere.txt was missing or empty, this
        ' throws ArgumentOutOfRangeException.
        MatiereFait.Text = ListView2.Items.Item(0).SubItems(0).Text
        ' Takes the first column of the sixth row (index 5) of ListView3, so Lecon.txt needs at
        ' least six lines. With five lines, index 5 is past the end and the read throws.
        LessonFait.Text = ListView3.Items.Item(5).SubItems(0).Text

        ' Each of the next ten lines keeps a whole row, with all its subitems, picked by the
        ' current value of a class field. Each index must be at least 0 and less than that list's
        ' row count. For example, if i is 3, QuestionAddition.txt needs at least four lines.
        ' ListView1, ListView4, ListView14 and ListView15 are filled, but no row is taken from
        ' them here.
        QuestionAddition = ListView5.Items.Item(i)
        QuestionAdditionN3 = ListView6.Items.Item(y)
        QuestionMultiplication = ListView7.Items.Item(z)
        QuestionMultiplicationN3 = ListView8.Items.Item(k)
        QuestionSoustraction = ListView9.Items.Item(x)
        QuestionSoustractionN3 = ListView10.Items.Item(p)
        QuestionDivision = ListView11.Items.Item(m)
        QuestionDivisionN3 = ListView12.Items.Item(n)
        QuestionNombreDecimal = ListView13.Items.Item(o)
        Nom = ListView16.Items.Item(u)


    End Sub


    ''' <summary>
    ''' Reads a pipe-delimited file into ListView1 and returns True if no exception occurred. The
    ''' default path starts with a backslash and has no drive, so it resolves from the root of the
    ''' current drive. That default is used only when the function is called with no arguments.
    ''' Unlike the other fill functions, an exception here is swallowed with no message, and the
    ''' function just returns False.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim alSum As New ArrayList()
        Dim Retour As Boolean = False
        Dim lvwItem As ListViewItem
        Dim t As StreamReader
        Dim strText As String
        Try
            strText = ""


            ' An empty path falls back to textfile1. A path given as Nothing also has length 0
            ' under Len, so it takes the same fallback.
            If Len(sPath) = 0 Then sPath = textfile1
            ' Whatever separator the caller passed, "|" is used.
            sSeperator = "|"
            ' Creating the StreamReader opens the file at once. A missing file throws
            ' FileNotFoundException here and goes straight to Catch, so the Exists test below runs
            ' only for a file that is already open.
            t = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ' Details view with grid lines and full-row selection shows each field as a column
                ' and selects a whole row on click. Existing items are not cleared, so calling
                ' this twice adds every line a second time.
                ListView1.View = View.Details

                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                '''lecture du fichier
                Do
                    ' ReadLine returns Nothing only at end of file, and that value ends the loop.
                    ' A file of three lines gives three added items, then a fourth read returns
                    ' Nothing and the loop exits.
                    strText = t.ReadLine
                    If strText Is Nothing = False Then
                        ' Under implicit conversion the one-character string becomes a Char, so
                        ' the line is split on "|". For example, "a|b|c" gives {"a","b","c"}. The
                        ' item's text is "a", with subitems "b" and "c". An empty line gives a
                        ' single empty field, so it still adds a row with blank text. Doubled
                        ' separators such as "a||c" give an empty middle column.
                        sText = strText.Split(sSeperator)
                        lvwItem = New ListViewItem(sText)
                        ListView1.Items.Add(lvwItem)
                    End If
                Loop Until strText Is Nothing
                ' Closing the reader here releases the file handle after the last line has been
                ' read.
                t.Close()
            End If
            ' True means the file was opened and read without an exception. It does not mean any
            ' row was added, since an empty file also returns True.
            Retour = True
        Catch er As Exception
        End Try

        Return Retour
    End Function


    ''' <summary>
    ''' Load passes Matiere.txt, and the first column of row 0 of ListView2 becomes MatiereFait's
    ''' text, so this file needs at least one line. The steps match Fill_TreeView, with the list
    ''' view and fallback path swapped.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim alSum As New ArrayList()
        Dim Retour As Boolean = False
        Dim lvwItem As ListViewItem
        Dim t As StreamReader
        Dim strText As String
        Try
            strText = ""
            ' An empty path falls back to textfile2.
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            t = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details

                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                '''lecture du fichier
                Do
                    strText = t.ReadLine
                    If strText Is Nothing = False Then
                        sText = strText.Split(sSeperator)
                        lvwItem = New ListViewItem(sText)
                        ListView2.Items.Add(lvwItem)
                    End If
                Loop Until strText Is Nothing
                t.Close()
            End If
            Retour = True
        Catch er As Exception
            ' Shows the exception text in a modal message box, which holds up the rest of Load
            ' until it is closed. Then the function returns False, and loading moves on to the
            ' next file.
            MessageBox.Show(er.Message)
        End Try
        Return Retour
    End Function


    ''' <summary>
    ''' Load passes Lecon.txt. The first column of the sixth row of ListView3 becomes LessonFait's
    ''' text, so at least six lines are needed.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim alSum As New ArrayList()
        Dim Retour As Boolean = False
        Dim lvwItem As ListViewItem
        Dim t As StreamReader
        Dim strText As String
        Try
            strText = ""
            ' An empty path falls back to textfile3.
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            t = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details

                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                '''lecture du fichier
                Do
                    strText = t.ReadLine
                    If strText Is Nothing = False Then
                        sText = strText.Split(sSeperator)
                        lvwItem = New ListViewItem(sText)
                        ListView3.Items.Add(lvwItem)
                    End If
                Loop Until strText Is Nothing
                t.Close()
            End If
            Retour = True
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

        Return Retour
    End Function


    ''' <summary>
    ''' Load passes OptionResultat.txt into ListView4. Load reads no row from this list.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim alSum As New ArrayList()
        Dim Retour As Boolean = False
        Dim lvwItem As ListViewItem
        Dim t As StreamReader
        Dim strText As String
        Try
            strText = ""
            ' An empty path falls back to textfile4.
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            t = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details

                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                '''lecture du fichier
                Do
                    strText = t.ReadLine
                    If strText Is Nothing = False Then
                        sText = strText.Split(sSeperator)
                        lvwItem = New ListViewItem(sText)
                        ListView4.Items.Add(lvwItem)
                    End If
                Loop Until strText Is Nothing
                t.Close()
            End If
            Retour = True
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

        Return Retour


    End Function


    ''' <summary>
    ''' Load passes QuestionAddition.txt into ListView5. The row at index i then becomes
    ''' QuestionAddition.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim alSum As New ArrayList()
        Dim Retour As Boolean = False
        Dim lvwItem As ListViewItem
        Dim t As StreamReader
        Dim strText As String
        Try
            strText = ""
            ' An empty path falls back to textfile5.
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            t = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details

                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                '''lecture du fichier
                Do
                    strText = t.ReadLine
                    If strText Is Nothing = False Then
                        sText = strText.Split(sSeperator)
                        lvwItem = New ListViewItem(sText)
                        ListView5.Items.Add(lvwItem)
                    End If
                Loop Until strText Is Nothing
                t.Close()
            End If
            Retour = True
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

        Return Retour


    End Function

    ''' <summary>
    ''' Load passes QuestionAdditionN3.txt into ListView6. The row at index y becomes
    ''' QuestionAdditionN3.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim alSum As New ArrayList()
        Dim Retour As Boolean = False
        Dim lvwItem As ListViewItem
        Dim t As StreamReader
        Dim strText As String
        Try
            strText = ""
            ' An empty path falls back to textfile6.
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            t = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView6.View = View.Details

                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                '''lecture du fichier
                Do
                    strText = t.ReadLine
                    If strText Is Nothing = False Then
                        sText = strText.Split(sSeperator)
                        lvwItem = New ListViewItem(sText)
                        ListView6.Items.Add(lvwItem)
                    End If
                Loop Until strText Is Nothing
                t.Close()
            End If
            Retour = True
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

        Return Retour
    End Function


    ''' <summary>
    ''' Load passes QuestionMultiplication.txt into ListView7. The row at index z becomes
    ''' QuestionMultiplication.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim alSum As New ArrayList()
        Dim Retour As Boolean = False
        Dim lvwItem As ListViewItem
        Dim t As StreamReader
        Dim strText As String
        Try
            strText = ""
            ' An empty path falls back to textfile7.
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"
            t = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView7.View = View.Details

                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                '''lecture du fichier
                Do
                    strText = t.ReadLine
                    If strText Is Nothing = False Then
                        sText = strText.Split(sSeperator)
                        lvwItem = New ListViewItem(sText)
                        ListView7.Items.Add(lvwItem)
                    End If
                Loop Until strText Is Nothing
                t.Close()
            End If
            Retour = True
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

        Return Retour
    End Function

    ''' <summary>
    ''' Load passes QuestionMultiplicationN3.txt into ListView8. The row at index k becomes
    ''' QuestionMultiplicationN3.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim alSum As New ArrayList()
        Dim Retour As Boolean = False
        Dim lvwItem As ListViewItem
        Dim t As StreamReader
        Dim strText As String
        Try
            strText = ""
            ' An empty path falls back to textfile8.
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"
            t = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView8.View = View.Details

                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                '''lecture du fichier
                Do
                    strText = t.ReadLine
                    If strText Is Nothing = False Then
                        sText = strText.Split(sSeperator)
                        lvwItem = New ListViewItem(sText)
                        ListView8.Items.Add(lvwItem)
                    End If
                Loop Until strText Is Nothing
                t.Close()
            End If
            Retour = True
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

        Return Retour
    End Function


    ''' <summary>
    ''' Load passes QuestionSoustraction.txt into ListView9. The row at index x becomes
    ''' QuestionSoustraction.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim alSum As New ArrayList()
        Dim Retour As Boolean = False
        Dim lvwItem As ListViewItem
        Dim t As StreamReader
        Dim strText As String
        Try
            strText = ""
            ' An empty path falls back to textfile9.
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"
            t = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView9.View = View.Details

                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                '''lecture du fichier
                Do
                    strText = t.ReadLine
                    If strText Is Nothing = False Then
                        sText = strText.Split(sSeperator)
                        lvwItem = New ListViewItem(sText)
                        ListView9.Items.Add(lvwItem)
                    End If
                Loop Until strText Is Nothing
                t.Close()
            End If
            Retour = True
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

        Return Retour
    End Function


    ''' <summary>
    ''' Load passes QuestionSoustractionN3.txt into ListView10. The row at index p becomes
    ''' QuestionSoustractionN3.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim alSum As New ArrayList()
        Dim Retour As Boolean = False
        Dim lvwItem As ListViewItem
        Dim t As StreamReader
        Dim strText As String
        Try
            strText = ""
            ' An empty path falls back to textfile10.
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"
            t = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView10.View = View.Details

                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                '''lecture du fichier
                Do
                    strText = t.ReadLine
                    If strText Is Nothing = False Then
                        sText = strText.Split(sSeperator)
                        lvwItem = New ListViewItem(sText)
                        ListView10.Items.Add(lvwItem)
                    End If
                Loop Until strText Is Nothing
                t.Close()
            End If
            Retour = True
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

        Return Retour
    End Function

    ''' <summary>
    ''' Load passes QuestionDivision.txt into ListView11. The row at index m becomes
    ''' QuestionDivision.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim alSum As New ArrayList()
        Dim Retour As Boolean = False
        Dim lvwItem As ListViewItem
        Dim t As StreamReader
        Dim strText As String
        Try
            strText = ""
            ' An empty path falls back to textfile11.
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"
            t = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView11.View = View.Details

                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                '''lecture du fichier
                Do
                    strText = t.ReadLine
                    If strText Is Nothing = False Then
                        sText = strText.Split(sSeperator)
                        lvwItem = New ListViewItem(sText)
                        ListView11.Items.Add(lvwItem)
                    End If
                Loop Until strText Is Nothing
                t.Close()
            End If
            Retour = True
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

        Return Retour
    End Function


    ''' <summary>
    ''' Load passes QuestionDivisionN3.txt into ListView12. The row at index n becomes
    ''' QuestionDivisionN3.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim alSum As New ArrayList()
        Dim Retour As Boolean = False
        Dim lvwItem As ListViewItem
        Dim t As StreamReader
        Dim strText As String
        Try
            strText = ""
            ' An empty path falls back to textfile12.
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"
            t = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView12.View = View.Details

                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                '''lecture du fichier
                Do
                    strText = t.ReadLine
                    If strText Is Nothing = False Then
                        sText = strText.Split(sSeperator)
                        lvwItem = New ListViewItem(sText)
                        ListView12.Items.Add(lvwItem)
                    End If
                Loop Until strText Is Nothing
                t.Close()
            End If
            Retour = True
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

        Return Retour
    End Function


    ''' <summary>
    ''' Load passes QuestionNombreDecimal.txt into ListView13. The row at index o becomes
    ''' QuestionNombreDecimal.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim alSum As New ArrayList()
        Dim Retour As Boolean = False
        Dim lvwItem As ListViewItem
        Dim t As StreamReader
        Dim strText As String
        Try
            strText = ""
            ' An empty path falls back to textfile13.
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"
            t = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView13.View = View.Details

                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                '''lecture du fichier
                Do
                    strText = t.ReadLine
                    If strText Is Nothing = False Then
                        sText = strText.Split(sSeperator)
                        lvwItem = New ListViewItem(sText)
                        ListView13.Items.Add(lvwItem)
                    End If
                Loop Until strText Is Nothing
                t.Close()
            End If
            Retour = True
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

        Return Retour
    End Function

    ''' <summary>
    ''' Load passes QuestionChampN3.txt into ListView14. Load reads no row from this list.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim alSum As New ArrayList()
        Dim Retour As Boolean = False
        Dim lvwItem As ListViewItem
        Dim t As StreamReader
        Dim strText As String
        Try
            strText = ""
            ' An empty path falls back to textfile14.
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"
            t = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView14.View = View.Details

                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                '''lecture du fichier
                Do
                    strText = t.ReadLine
                    If strText Is Nothing = False Then
                        sText = strText.Split(sSeperator)
                        lvwItem = New ListViewItem(sText)
                        ListView14.Items.Add(lvwItem)
                    End If
                Loop Until strText Is Nothing
                t.Close()
            End If
            Retour = True
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

        Return Retour
    End Function

    ''' <summary>
    ''' Load passes QuestionCommerce.txt into ListView15. Load reads no row from this list.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim alSum As New ArrayList()
        Dim Retour As Boolean = False
        Dim lvwItem As ListViewItem
        Dim t As StreamReader
        Dim strText As String
        Try
            strText = ""
            ' An empty path falls back to textfile15.
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"
            t = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView15.View = View.Details

                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                '''lecture du fichier
                Do
                    strText = t.ReadLine
                    If strText Is Nothing = False Then
                        sText = strText.Split(sSeperator)
                        lvwItem = New ListViewItem(sText)
                        ListView15.Items.Add(lvwItem)
                    End If
                Loop Until strText Is Nothing
                t.Close()
            End If
            Retour = True
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

        Return Retour
    End Function

    ''' <summary>
    ''' Load passes Nom.txt into ListView16 as the last fill. The row at index u becomes Nom.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText() As String
        Dim alSum As New ArrayList()
        Dim Retour As Boolean = False
        Dim lvwItem As ListViewItem
        Dim t As StreamReader
        Dim strText As String
        Try
            strText = ""
            ' An empty path falls back to textfile16.
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"
            t = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView16.View = View.Details

                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                '''lecture du fichier
                Do
                    strText = t.ReadLine
                    If strText Is Nothing = False Then
                        sText = strText.Split(sSeperator)
                        lvwItem = New ListViewItem(sText)
                        ListView16.Items.Add(lvwItem)
                    End If
                Loop Until strText Is Nothing
                ' Reached only after the last line, when ReadLine has returned Nothing.
                t.Close()
            End If
            Retour = True
        Catch er As Exception
            MessageBox.Show(er.Message)
        End Try

        ' Load ignores this result, so a False here shows only through the message box and an
        ' empty ListView16. An empty list then makes the read of row u in Load throw.
        Return Retour
    End Function

End Class
