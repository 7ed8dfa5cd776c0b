Imports System
Imports System.IO
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Collections
Imports System.Drawing.Color
Partial Public Class PrimaryDevoirConversion
    Inherits System.Windows.Forms.Form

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

#Region "Chargement Formulaire "

    ''' <summary>
    ''' The lists must be filled before the indexed reads at the end of this handler, because those
    ''' reads assume the rows are already there.
    ''' </summary>
    Private Sub PrimaryDevoirConversion_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' enregistrer le titre entier
        Me.Text = My.Application.Info.AssemblyName

        ' association des fichiers text aux listviews
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")

        ' enregistrer le titre entier
        Me.Text = My.Application.Info.AssemblyName

        ' association des fichiers text aux listviews
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        ' enregistrer le titre entier
        Me.Text = My.Application.Info.AssemblyName

        ' association des fichiers text aux listviews
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        ' enregistrer le titre entier
        Me.Text = My.Application.Info.AssemblyName

        ' association des fichiers text aux listviews
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        ' enregistrer le titre entier
        Me.Text = My.Application.Info.AssemblyName

        'cette ligne permet de charger les données du fichier texte en cours à partir du fichier QuestionAddition.txt apres l'ouverture  du formulaire
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt", "|")

        ' enregistrer le titre entier
        Me.Text = My.Application.Info.AssemblyName

        'cette ligne permet de charger les données du fichier texte en cours à partir du fichier QuestionAdditionN3.txt apres l'ouverture  du formulaire
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt", "|")

        ' enregistrer le titre entier
        Me.Text = My.Application.Info.AssemblyName

        'cette ligne permet de charger les données du fichier texte en cours à partir du fichier QuestionMultiplication.txt apres l'ouverture  du formulaire
        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt", "|")

        ' enregistrer le titre entier
        Me.Text = My.Application.Info.AssemblyName

        'cette ligne permet de charger les données du fichier texte en cours à partir du fichier QuestionMultiplicationN3.txt apres l'ouverture  du formulaire
        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt", "|")

        ' enregistrer le titre entier
        Me.Text = My.Application.Info.AssemblyName

        'cette ligne permet de charger les données du fichier texte en cours à partir du fichier QuestionSoustraction.txt apres l'ouverture  du formulaire
        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt", "|")

        ' enregistrer le titre entier
        Me.Text = My.Application.Info.AssemblyName

        'cette ligne permet de charger les données du fichier texte en cours à partir du fichier QuestionSoustractionN3.txt apres l'ouverture  du formulaire
        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt", "|")

        ' enregistrer le titre entier
        Me.Text = My.Application.Info.AssemblyName

        'cette ligne permet de charger les données du fichier texte en cours à partir du fichier QuestionDivision.txt apres l'ouverture  du formulaire
        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt", "|")

        ' enregistrer le titre entier
        Me.Text = My.Application.Info.AssemblyName

        'cette ligne permet de charger les données du fichier texte en cours à partir du fichier QuestionDivisionN3.txt apres l'ouverture  du formulaire
        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt", "|")

        ' enregistrer le titre entier
        Me.Text = My.Application.Info.AssemblyName

        'cette ligne permet de charger les données du fichier texte en cours à partir du fichier PrimaryQuestionChamp.txt apres l'ouverture  du formulaire
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionChamp.txt", "|")

        ' enregistrer le titre entier
        Me.Text = My.Application.Info.AssemblyName

        'cette ligne permet de charger les données du fichier texte en cours à partir du fichier QuestionChampN3.txt apres l'ouverture  du formulaire
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt", "|")

        ' enregistrer le titre entier
        Me.Text = My.Application.Info.AssemblyName

        'cette ligne permet de charger les données du fichier texte en cours à partir du fichier QuestionCommerce.txt apres l'ouverture  du formulaire
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")

        ' enregistrer le titre entier
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")

        ' The items are added in this order, so Length has index 0, Weight has index 1 and
        ' Capacity has index 2.
        NiveauFait.Items.Add("Length")
        NiveauFait.Items.Add("Weight")
        NiveauFait.Items.Add("Capacity")

        ' The success and failure pictures and their texts are hidden when the form opens.
        ImageRater.Visible = False
        ImageTrouver.Visible = False

        TexteRater.Visible = False
        TexteTrouver.Visible = False

        ' The timer and the time-up display also start hidden.
        Chrono.Visible = False
        TempsFini.Visible = False

        masquer.Visible = True


        ' The operation button, the answer button and the answer box all start disabled. Nothing
        ' in this handler enables them again.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reponse2.Visible = False

        ' Date.Now is converted to text in the current culture's date and time format.
        DateDuJour.Text = Date.Now()

        ' The user name is copied once from the Login control of Identification at load time.
        ' Later changes to that control do not update this label.
        NomUtilisateur.Text = Identification.Login.Text

        ' ListView2 must hold at least one row by now, or Items(0) throws
        ' ArgumentOutOfRangeException. The Load handler ignores the False that Fill_TreeView2
        ' returns on failure, so a missing Matiere.txt surfaces here instead.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text

        ' Index 6 is the seventh row, so ListView3 must hold at least seven rows when the form
        ' loads.
        LessonFait.Text = ListView3.Items(6).SubItems(0).Text

        ' Each index used in this block must lie between 0 and its list's Items.Count minus 1 when
        ' Load runs, or that line throws.
        QuestionAddition = ListView5.Items(i)
        QuestionAdditionN3 = ListView6.Items(y)
        QuestionMultiplication = ListView7.Items(z)
        QuestionMultiplicationN3 = ListView8.Items(k)
        QuestionSoustraction = ListView9.Items(x)
        QuestionSoustractionN3 = ListView10.Items(p)
        QuestionDivision = ListView11.Items(m)
        QuestionDivisionN3 = ListView12.Items(n)
        PrimaryQuestionChamp = ListView13.Items(o)
        Nom = ListView16.Items(u)

    End Sub
#End Region

#Region "Fonction Fill TreeView Addition"

    ''' <summary>
    ''' The fill_treeview subroutine (procedure) lets you
    ''' fill a listview with the data contained in a text file
    ''' </summary>
    ''' <param name="sPath">Path to the text file; if empty, textfile1 is used</param>
    ''' <param name="sSeperator">Seperator Char that seperates the data, always | </param>
    ''' <returns>True if successfull, false if not</returns>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Create collection
        Dim oStr As ArrayList = New ArrayList()      'Variable for logging
        Dim Myarr() As String            'Array to save every row in
        Dim bReturn As Boolean = False          'Variabe for the return value
        Dim lvi As ListViewItem            'Variable for listview item
        ' This starts as Nothing so the variable is defined even when the StreamReader constructor
        ' throws.
        Dim oStreamReader As StreamReader = Nothing   'Defines streamreader

        Try
            Dim sRow As String = ""           'Defines a string and sets it to empty
            ' An empty path falls back to textfile1. A path that is only whitespace is not empty
            ' and is passed to the reader unchanged.
            If Len(sPath) = 0 Then
                sPath = textfile1        'If path is not defined use the standard value, defined in constants
            End If
            ' The separator is overwritten here, so any value passed by a caller is ignored and
            ' rows are always split on "|".
            sSeperator = "|"
            ' The reader opens before File.Exists is checked, so a missing or locked file throws
            ' here and is handled by the Catch, which returns False. The If below is reached only
            ' once the file has opened.
            oStreamReader = New StreamReader(sPath)    'Open Streamreader for sPath
            If File.Exists(sPath) Then
                With ListView1
                    ' Subitems show as columns only in Details view, so without this line just the
                    ' first field of each row would be visible.
                    .View = View.Details         'Set ListView one View to detail
                    .GridLines = True           'Turn on gridlines
                    .FullRowSelect = True          'Select Fullrow
                    ' ReadLine returns Nothing at end of stream. The If inside stops that Nothing
                    ' from becoming a row, and the loop condition then ends the read.
                    Do
                        sRow = oStreamReader.ReadLine()   'Read every row of streamreader
                        If Not (sRow Is Nothing) Then
                            ' A row "a|b|c" splits into three strings: the item text is "a" and
                            ' the subitems are "b" and "c". An empty line gives one empty string
                            ' and still adds a row. A trailing "|" adds an empty last subitem.
                            Myarr = sRow.Split(CChar(sSeperator)) 'Seperate the array for every occurence if seperator
                            lvi = New ListViewItem(Myarr)    'Make the array a listview item
                            ' Rows are appended without clearing ListView1, so calling this twice
                            ' loads each row twice.
                            ListView1.Items.Add(lvi)     'Add array to listview
                        End If
                    Loop While Not (sRow Is Nothing)
                    oStreamReader.Close()
                End With
            End If
            ' This line runs only when nothing above threw, including the case where the file held
            ' no lines and ListView1 got no rows.
            bReturn = True
        Catch ex As Exception
            ' Catches any errors here
        End Try
        ' The return value reports success only. The Load handler calls every Fill_TreeView
        ' without checking it.
        Return bReturn            'Returns the value of the variable bReturn
    End Function

    ''' <summary>
    ''' This works the same way as Fill_TreeView, but it fills ListView2 and falls back to textfile2
    ''' when the path is empty. The same rules apply to the separator, to appending rows and to how
    ''' a missing file is handled.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Create collection
        Dim oStr As ArrayList = New ArrayList()      'Variable for logging
        Dim Myarr() As String            'Array to save every row in
        Dim bReturn As Boolean = False          'Variabe for the return value
        Dim lvi As ListViewItem            'Variable for listview item
        Dim oStreamReader As StreamReader = Nothing   'Defines streamreader

        Try
            Dim sRow As String = ""           'Defines a string and sets it to empty
            If Len(sPath) = 0 Then
                sPath = textfile2        'If path is not defined use the standard value, defined in constants
            End If
            sSeperator = "|"
            ' As in Fill_TreeView, a missing file throws here before File.Exists is checked, and
            ' the function returns False.
            oStreamReader = New StreamReader(sPath)    'Open Streamreader for sPath
            If File.Exists(sPath) Then
                With ListView2
                    .View = View.Details         'Set ListView two View to detail
                    .GridLines = True           'Turn on gridlines
                    .FullRowSelect = True          'Select Fullrow
                    Do
                        sRow = oStreamReader.ReadLine()   'Read every row of streamreader
                        If Not (sRow Is Nothing) Then
                            ' A row "x|y" gives the item text "x" and one subitem "y".
                            Myarr = sRow.Split(CChar(sSeperator)) 'Seperate the array for every occurence if seperator
                            lvi = New ListViewItem(Myarr)    'Make the array a listview item
                            ' Rows are appended, so ListView2 keeps any rows it already held.
                            ListView2.Items.Add(lvi)     'Add array to listview
                        End If
                    Loop While Not (sRow Is Nothing)
                    oStreamReader.Close()
                End With
            End If
            bReturn = True
        Catch ex As Exception
            ' Catches any errors here
        End Try
        Return bReturn            'Returns the value of the variable bReturn
    End Function

#End Region

End Class
