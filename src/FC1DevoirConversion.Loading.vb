' Loads the homework form: on load it fills list views from pipe-separated text files, sets the
' starting state of the controls, and takes starting values from the filled lists. The Load
' handler calls a chain of loaders in a fixed order, each given a path under the folder held in
' chemin and the "|" separator. Fill_TreeView and Fill_TreeView2 read their file line by line and
' add one ListView1 or ListView2 row per line. The later steps of Load read rows by index, so the
' loaders must have filled those lists first.
Imports System.IO
Imports System.IO.StreamReader
Imports Microsoft.VisualBasic.FileIO.FileSystem
Partial Public Class FC1DevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are declared WithEvents so that handlers with a Handles clause can attach to them.
    ''' Declaring a field here does not by itself put the control on the form.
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
    ''' The order is fixed: each loader runs before any code that reads its list, and the column
    ''' headers and list views must exist before the loaders add rows.
    ''' </summary>
    Private Sub FC1DevoirConversion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The title is set to the assembly name again after every loader call except the last, so
        ' the form keeps that caption whatever a loader does to it.
        Me.Text = My.Application.Info.AssemblyName

        ' Each path is chemin with a fixed tail added. For example, chemin "D:\App" gives
        ' "D:\App\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", so chemin must not end
        ' with a backslash.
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

        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\FQuestionChamp.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' This is the only loader call that is not followed by a title reset.
        Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")


        ' The three choices are added every time Load runs, so the combo box holds exactly these
        ' three items only if nothing else adds to it.
        NiveauFait.Items.Add("Length")
        NiveauFait.Items.Add("Weight")
        NiveauFait.Items.Add("Capacity")

        ' The starting state hides the result images, texts and timer displays, shows the masquer
        ' control, and disables the operation and answer controls.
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

        ' Date.Now is converted to text with the current culture's format, so the displayed date
        ' depends on the machine's regional settings.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' This needs at least one row in ListView2 and at least seven rows in ListView3. A shorter
        ' file throws an out-of-range exception in Load, even though Fill_TreeView2 itself reports
        ' only its own errors.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        LessonFait.Text = ListView3.Items(6).SubItems(0).Text

        ' Each question list is indexed by its own variable. Any index at or past that list's row
        ' count throws here. ListView14 and ListView15 are filled but not read in this handler.
        QuestionAddition = ListView5.Items(i)
        QuestionAdditionN3 = ListView6.Items(y)
        QuestionMultiplication = ListView7.Items(z)
        QuestionMultiplicationN3 = ListView8.Items(k)
        QuestionSoustraction = ListView9.Items(x)
        QuestionSoustractionN3 = ListView10.Items(p)
        QuestionDivision = ListView11.Items(m)
        QuestionDivisionN3 = ListView12.Items(n)
        QuestionChamp = ListView13.Items(o)

        ' ListView16 gets the same treatment, with its own index.
        Nom = ListView16.Items(u)


    End Sub

    ''' <summary>
    ''' Returns True only when the whole read finished without an exception. A missing file makes
    ''' the StreamReader constructor throw, so control goes to the Catch, and the result stays False
    ''' with no message shown. The default arguments apply only when a caller leaves them out; Load
    ''' always passes both.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim datapart() As String
        Dim sFileData As String
        Dim FileReader As StreamReader
        Dim myArray As New ArrayList()
        Dim myItem As ListViewItem
        Fill_TreeView = False
        Try
            sFileData = ""

            ' An empty path falls back to textfile1. Whatever separator was passed, it is then
            ' overwritten with "|".
            If Len(sPath) = 0 Then sPath = textfile1
            'Get the data from the text file
            sSeperator = "|"


            'loads the file into the streamreader
            FileReader = New StreamReader(sPath)

            'checks whether the path exists or not
            If System.IO.File.Exists(sPath) Then
                'sets the properties to get the look of columns and gridlines
                ListView1.View = View.Details
                ' Details view shows the fields in columns. Full-row selection highlights the
                ' whole row instead of only the first cell.
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which ends the loop. An empty file
                ' therefore adds no rows but still returns True.
                Do
                    sFileData = FileReader.ReadLine
                    'splits the sFileData with seperator | and adds it to the listview
                    If sFileData IsNot Nothing Then
                        ' Each field becomes a cell. For example, "Math|Cycle 1|3" gives an item
                        ' with text "Math" and subitems "Cycle 1" and "3". An empty line gives one
                        ' row with empty text, and "a||b" keeps an empty middle cell.
                        datapart = sFileData.Split(sSeperator)
                        myItem = New ListViewItem(datapart)
                        ' Rows are appended to any rows already in ListView1, so calling this
                        ' loader twice repeats every line.
                        ListView1.Items.Add(myItem)
                    End If
                Loop While sFileData IsNot Nothing

                ' Closing releases the file before the function returns on the success path.
                FileReader.Close()
            End If

            'True means the function has loaded the file.
            Fill_TreeView = True
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Works like Fill_TreeView but fills ListView2 and falls back to textfile2 for an empty path.
    ''' Unlike Fill_TreeView, it reports an exception in a message box before returning False.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim datapart() As String
        Dim sFileData As String
        Dim FileReader As StreamReader
        Dim myArray As New ArrayList()
        Dim myItem As ListViewItem
        Fill_TreeView2 = False
        Try
            sFileData = ""

            If Len(sPath) = 0 Then sPath = textfile2
            'Get the data from the text file
            sSeperator = "|"


            'loads the file into the streamreader


            FileReader = New StreamReader(sPath)

            'checks whether the path exists or not
            If System.IO.File.Exists(sPath) Then
                'sets the properties to get the look of columns and gridlines
                ListView2.View = View.Details
                ' The display settings are applied only after the file has been opened, so a
                ' failed open leaves ListView2 with its earlier settings.
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                ' The loop runs once per line, plus one final read that returns Nothing.
                Do
                    sFileData = FileReader.ReadLine
                    'splits the sFileData with seperator | and adds it to the listview
                    If sFileData IsNot Nothing Then
                        ' The split follows the same rules as in Fill_TreeView, so the first field
                        ' of each line becomes the row text that Load later reads from row 0.
                        datapart = sFileData.Split(sSeperator)
                        myItem = New ListViewItem(datapart)
                        ' New rows follow any rows already in ListView2, so row 0 stays the first
                        ' line loaded.
                        ListView2.Items.Add(myItem)
                    End If
                Loop While sFileData IsNot Nothing

                ' The reader is closed only after the last line has been read.
                FileReader.Close()
            End If

            'True means the function has loaded the file.
            Fill_TreeView2 = True
        Catch ex As Exception
            ' The message uses the assembly name as its caption and blocks until dismissed. Load
            ' then carries on with the next loader.
            MessageBox.Show(ex.Message, My.Application.Info.AssemblyName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function


End Class
