' Reads pipe-delimited text files into list views when the form loads, then resets the answer
' controls and takes its starting values from fixed rows of those lists. The Load handler calls a
' chain of Fill functions first, and only then reads rows back, so the order inside the handler
' matters. Each Fill function opens its file, splits every line on the pipe, appends one row per
' line to its own list view, and returns True only when no exception was raised. Option Strict Off
' is what lets Load assign a Date directly to a Text property.
Option Strict Off

Partial Public Class C1DevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control fields declared WithEvents, so a Handles clause anywhere in this partial class can
    ''' bind to their events.
    ''' </summary>
    Friend WithEvents ColumnHeader327 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView26 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader328 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader329 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader330 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader331 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader332 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader333 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader334 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader335 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader336 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader337 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader338 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader339 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader340 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView27 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader341 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader342 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader343 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader344 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader345 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader346 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader347 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader348 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader349 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader350 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader351 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader352 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader353 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView28 As System.Windows.Forms.ListView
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
    Friend WithEvents ColumnHeader365 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader366 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView29 As System.Windows.Forms.ListView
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
    Friend WithEvents ColumnHeader378 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Runs once when the form loads: fill every list, add the three level choices, put the answer
    ''' controls into their starting state, and then read the first questions from the filled lists.
    ''' The Boolean results of the Fill calls are ignored, so a failed fill only shows up later, as
    ''' an empty list.
    ''' </summary>
    Private Sub C1DevoirConversion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' The lists must be filled before the reads further down. A failure is shown in a message by
        ' its Fill function, but for the results file, which does not exist before the first save.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        ' The caption is set back to the assembly name after each fill, so the form keeps that
        ' title whatever happens between the calls.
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
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")

        ' Appended without clearing first and in this order, so index 0 is Distance, 1 is Poids
        ' and 2 is Capacité.
        NiveauFait.Items.Add("Distance")
        NiveauFait.Items.Add("Poids")
        NiveauFait.Items.Add("Capacité")

        ' Starting state: both result images and texts, the timer display and the time-up label
        ' are hidden, masquer is shown, and the operation button, the answer button and the answer
        ' box are disabled until later code turns them on.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reponse2.Visible = False
        ' Option Strict Off lets the Date convert implicitly to a string, formatted with the
        ' current culture.
        DateDuJour.Text = DateTime.Now
        ' Copies whatever text Identification.Login holds when this form loads.
        NomUtilisateur.Text = Identification.Login.Text
        ' Read only when ListView2 has a row. SubItems(0) is the item's own text, so this is the
        ' first field of the first line of Matiere.txt.
        If ListView2.Items.Count > 0 Then MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Takes the seventh row of Lecon.txt without the guard used above. With fewer than seven
        ' rows, Items(6) throws ArgumentOutOfRangeException and the assignments below are not
        ' reached.
        LessonFait.Text = ListView3.Items(6).SubItems(0).Text
        ' Each question is the row at the index currently held in the named field. The row must
        ' already exist, so these reads need the fills above to have run. The first out-of-range
        ' index throws and skips the rest.
        QuestionAddition = ListView5.Items(i)
        QuestionAdditionN3 = ListView6.Items(y)
        QuestionMultiplication = ListView7.Items(z)
        QuestionMultiplicationN3 = ListView8.Items(k)
        QuestionSoustraction = ListView9.Items(x)
        QuestionSoustractionN3 = ListView10.Items(p)
        QuestionDivision = ListView11.Items(m)
        QuestionDivisionN3 = ListView12.Items(n)
        QuestionChamp = ListView13.Items(o)
        Nom = ListView16.Items(u)

    End Sub
    ''' <summary>
    ''' Fills ListView1 from a pipe-delimited file and returns True when the whole read ends without
    ''' an exception. Every exception is caught and nothing is shown, so the caller sees only False.
    ''' The optional default path is used only when a caller omits the argument.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim LItem As ListViewItem
        Dim strArray As String()
        Dim objArrayList As New ArrayList
        Dim bResults As Boolean = False
        Try
            Dim sLine As String = ""
            ' INITIALISE DEFAULT PATH
            If Len(sPath) = 0 Then sPath = textfile1
            ' INITIALISE SEPARATING CHARACTER
            sSeperator = "|"
            ' GET DATA FROM TEXT FILE 
            Dim sr As New System.IO.StreamReader(sPath)
            ' CHECK IF FILE EXISTS
            If System.IO.File.Exists(sPath) Then
                ' Reached only after the StreamReader has opened the file, because its constructor
                ' throws when the file is missing, which sends control to the Catch. Above this
                ' point, an empty or Nothing path (Len returns 0 for both) is replaced by
                ' textfile1, and the separator is forced to a pipe whatever the caller passed.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' COPY ALL TEXT FROM FILE TO STRING LINE ARRAY
                Do
                    ' ReadLine returns Nothing at the end of the stream. That ends the loop, and
                    ' the If below skips that final Nothing.
                    sLine = sr.ReadLine()
                    ' SPLIT DATA STRING USING SEPERATOR CHARACTER DEFINED
                    If Not sLine Is Nothing Then
                        ' Splits on the single pipe character. For example, "Calcul|2|oui" becomes
                        ' "Calcul", "2" and "oui". An empty line gives one empty string.
                        strArray = sLine.Split(CChar(sSeperator))
                        ' The first array element becomes the item's text (SubItems(0)) and the
                        ' rest become its following subitems, so "Calcul|2|oui" shows "Calcul" in
                        ' the first column.
                        LItem = New ListViewItem(strArray)
                        ' Rows are appended to whatever the list already holds, so calling this
                        ' twice lists each line twice.
                        ListView1.Items.Add(LItem)
                    End If
                Loop While Not sLine Is Nothing
                ' CLOSE STREAM READER
                sr.Close()
            End If
            ' Set only after the reader has been closed, so True means every line was read.
            bResults = True
        Catch ex As Exception
        End Try
        ' False here means the file could not be opened or read. Rows added before the failure
        ' stay in the list.
        Return bResults
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but it fills ListView2, falls back to textfile2 when the path
    ''' is empty, and reports a failure in a message box before returning False.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim LItem As ListViewItem
        Dim strArray As String()
        Dim objArrayList As New ArrayList
        Dim bResults As Boolean = False
        Try
            Dim sLine As String = ""
            ' INITIALISE DEFAULT PATH
            If Len(sPath) = 0 Then sPath = textfile2
            ' INITIALISE SEPARATING CHARACTER
            sSeperator = "|"
            ' GET DATA FROM TEXT FILE 
            Dim sr As New System.IO.StreamReader(sPath)
            ' CHECK IF FILE EXISTS
            If System.IO.File.Exists(sPath) Then
                ' Reached only once the file has opened. A missing Matiere.txt goes straight to
                ' the message box and leaves ListView2 empty, which the Count check in Load allows
                ' for.
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                ' COPY ALL TEXT FROM FILE TO STRING LINE ARRAY
                Do
                    sLine = sr.ReadLine()
                    ' SPLIT DATA STRING USING SEPERATOR CHARACTER DEFINED
                    If Not sLine Is Nothing Then
                        strArray = sLine.Split(CChar(sSeperator))
                        LItem = New ListViewItem(strArray)
                        ListView2.Items.Add(LItem)
                    End If
                Loop While Not sLine Is Nothing
                ' CLOSE STREAM READER
                sr.Close()
            End If
            bResults = True
        Catch ex As Exception
            ' Shows only the exception text, not the path. The function then still returns False.
            MessageBox.Show(ex.Message)
        End Try
        ' Load does not check this value. Its guard on ListView2.Items.Count is what protects the
        ' later read.
        Return bResults
    End Function
End Class
