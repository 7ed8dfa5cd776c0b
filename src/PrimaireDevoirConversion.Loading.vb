' Loads the form's reference data from pipe-separated text files under the folder held in chemin,
' then sets the form's starting state. The Load handler calls the sixteen Fill_TreeView routines
' in order, one file each. Fill_TreeView and Fill_TreeView2 read every line, split it on '|' and
' append it as a row to ListView1 and ListView2. The handler then hides several controls, disables
' BtnOperation, BtnReponse and Reponse, and reads chosen rows back out of the filled lists into
' the form's fields, so those reads depend on the files having been loaded first.
Partial Public Class PrimaireDevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so handlers in the class can attach to their events
    ''' through Handles clauses.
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
    ''' Runs when the form first loads. The title is reset to the assembly name around each fill
    ''' call. The fills' Boolean results are never checked, so a file that cannot be read leaves its
    ''' list empty without any message.
    ''' </summary>
    Private Sub PrimaireDevoirConversion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.Text = My.Application.Info.AssemblyName

        ' Each path is chemin followed by a fixed subpath that starts with a backslash. For
        ' example, chemin "C:\Data" gives
        ' "C:\Data\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt".
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt")

        ' Items are appended rather than replaced, so any items NiveauFait already holds stay
        ' ahead of these three.
        NiveauFait.Items.Add("Distance")
        NiveauFait.Items.Add("Poids")
        NiveauFait.Items.Add("Capacité")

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
        ' Assigning Date.Now to a String property converts it using the current culture's date and
        ' time format.
        DateDuJour.Text = (Date.Now)
        ' Copies whatever text the Login control of Identification holds at the moment this form
        ' loads.
        NomUtilisateur.Text = Identification.Login.Text


        ' Rows are read by position: ListView2 needs at least one row and ListView3 at least
        ' seven. Otherwise Items(...) throws ArgumentOutOfRangeException and the rest of the
        ' handler does not run. SubItems(0).Text is the item's own text, the first field of its
        ' line.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        LessonFait.Text = ListView3.Items(6).SubItems(0).Text

        ' Each list is indexed by a field whose value at load time picks the row, and each index
        ' must be below that list's row count. The fields receive the ListViewItem objects
        ' themselves, so later changes to those rows are seen through the fields.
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
    ''' Appends one row to ListView1 for each line of the file. Returns True when the whole read
    ''' completes and False when any exception occurs. Existing rows are kept, so calling it twice
    ''' with the same file adds every line again.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sList As New ArrayList
        Dim bReturn As Boolean = False

        Try

            Dim sLine As String = ""
            Dim sArray() As String
            Dim sSplitChar(0) As Char
            Dim lstListViewItem As ListViewItem


            ' An empty string falls back to textfile1. The optional default path applies only when
            ' the argument is omitted altogether.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator argument is overwritten here, so every call splits on '|' whatever the
            ' caller passes.
            sSeperator = "|"

            ' The reader opens the file before the existence check runs. A missing file makes this
            ' constructor throw FileNotFoundException, which the Catch turns into a False result.
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ' Details view is what displays the split fields as separate columns; the other
                ' views show only the item text.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine

                    ' ReadLine returns Nothing only at end of file, which ends the loop. An empty
                    ' line still comes back as an empty string and is added.
                    If sLine Is Nothing Then
                        Exit Do
                    End If

                    sSplitChar(0) = sSeperator
                    ' Split yields one element per field. For example, "Addition|3|5" becomes an
                    ' item whose text is "Addition" with subitems "3" and "5", and an empty line
                    ' becomes an item with empty text.
                    sArray = sLine.Split(sSplitChar)

                    lstListViewItem = New ListViewItem(sArray)
                    ListView1.Items.Add(lstListViewItem)

                Loop


                objReader.Close()

            End If

            ' bReturn becomes True only after the loop finishes. If ReadLine or Items.Add throws,
            ' control jumps to the empty Catch, the function returns False, and rows already added
            ' stay in ListView1.
            bReturn = True

        Catch ex As Exception

        End Try

        Return bReturn

    End Function

    ''' <summary>
    ''' Follows the same steps as Fill_TreeView but fills ListView2 and falls back to textfile2 for
    ''' an empty path. The load handler reads ListView2 row 0 afterwards, so this file must supply
    ''' at least one line.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sList As New ArrayList
        Dim bReturn As Boolean = False

        Try

            Dim sLine As String = ""
            Dim sArray() As String
            Dim sSplitChar(0) As Char
            Dim lstListViewItem As ListViewItem


            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"

            ' As in Fill_TreeView, a missing file throws here before the existence check, and the
            ' function returns False with ListView2 left unchanged.
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine

                    If sLine Is Nothing Then
                        Exit Do
                    End If

                    sSplitChar(0) = sSeperator
                    ' Each line is split on '|' on its own, so lines can have different field
                    ' counts. A line with fewer fields than the list has columns simply leaves the
                    ' later columns blank.
                    sArray = sLine.Split(sSplitChar)

                    lstListViewItem = New ListViewItem(sArray)
                    ListView2.Items.Add(lstListViewItem)

                Loop


                objReader.Close()

            End If

            ' True is reached only when the whole file has been read and closed. Partial rows from
            ' a failed read remain in ListView2 while the function returns False.
            bReturn = True

        Catch ex As Exception

        End Try

        Return bReturn

    End Function

End Class
