' Runs a present simple indicative exercise form. On load it reads five pipe-separated text files
' into ListView1 to ListView5 and fills the level list. It also hides the result widgets and shows
' the user, subject, lesson and date. Choosing a level in NiveauFait picks a random row from
' ListView5 and builds the question text from that level's columns into OperationFait. It stores
' the expected answer in Tampon1Ok, resets the answer widgets and starts Timer1. The class field i
' carries the chosen row index between Load and the level handler, which reads ListView4 and
' ListView5 and so needs Load to have filled them first.
Partial Public Class PrimaireDevoirPresentSimpleIndicatif
    Inherits System.Windows.Forms.Form

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    ''' <summary>
    ''' masquer is shown at load and hidden as soon as any level is chosen.
    ''' </summary>
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    ''' <summary>
    ''' ListView1 to ListView5 each receive one data file at load, in that order, through
    ''' Fill_TreeView to Fill_TreeView5. Each row holds one file line and each column holds one
    ''' field.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Shared row index into ListView5. It keeps its default of 0 during Load, so Load selects the
    ''' first question row. The level handler overwrites it with a random index.
    ''' </summary>
    Dim i As Integer

    ''' <summary>
    ''' The five fills must run before the lines below that index into ListView2, ListView3 and
    ''' ListView5, because those rows only exist once the files are read.
    ''' </summary>
    Private Sub PrimaireDevoirPresentSimpleIndicatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName()
        ' Each path is chemin followed by a fixed relative path. The Boolean each fill returns is
        ' ignored here, so a file that cannot be read just leaves its list view empty.
        Call Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")

        Me.Text = My.Application.Info.AssemblyName()
        Call Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName()
        Call Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName()
        Call Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName()
        Call Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPresentSimpleIndicatif.txt", "|")

        ' The order of these items defines SelectedIndex 0 to 4 tested in
        ' Niveau_SelectedIndexChanged. Reordering or inserting items changes which column group of
        ' the question file each level reads.
        NiveauFait.Items.Add("Auxiliaire être")
        NiveauFait.Items.Add("Auxiliaire avoir")
        NiveauFait.Items.Add("Verbe du premier groupe")
        NiveauFait.Items.Add("Verbe du deuxième groupe")
        NiveauFait.Items.Add("Verbe du troisième groupe")

        ' Initial state: result images, result texts, Chrono, TempsFini and Reste are hidden,
        ' masquer is shown, and the answer box and both buttons stay disabled until a level is
        ' picked.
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
        Reste.Visible = False

        'Mise en place du bandeau supérieur de la page avec le nom de l'utilisateur, matiere, lecon et date
        DateDuJour.Text = Date.Now()
        ' The user name is copied from the Login control on the Identification form.
        NomUtilisateur.Text = Identification.Login.Text
        ' Needs at least two lines in Matiere.txt. Row 1 is the second line and column 0 is its
        ' first field. A shorter file throws ArgumentOutOfRangeException, which nothing here
        ' catches.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text

        ' Needs at least seven lines in Lecon.txt. Row 6 is the seventh line and column 1 is its
        ' second field, so that line must contain at least one "|".
        LessonFait.Text = ListView3.Items(6).SubItems(1).Text

        ' Because i is still 0, this takes the first question row. An empty question file makes
        ' this line throw.
        QuestionPresentSimpleIndicatif = ListView5.Items(i)

    End Sub

    ''' <summary>
    ''' Reads the file line by line, splits each line on "|" and adds the fields as the columns of
    ''' one ListViewItem in ListView1. Rows keep file order. For example, the line "a|b|c" becomes
    ''' an item whose SubItems 0, 1 and 2 are "a", "b" and "c". Returns True when reading finishes,
    ''' and False when any exception occurs, because the empty Catch swallows it.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryPropertyValues As String()
        Dim arrmain As New ArrayList
        Dim ValueRead As Boolean = False
        Dim newLvwItem As ListViewItem
        Dim textFile As System.IO.StreamReader
        Dim textRead As String
        Try
            textRead = ""
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten, so "|" is used whatever the caller passes.
            sSeperator = "|"
            ' Opening the reader here means a missing or unreadable file throws at this line and
            ' jumps to Catch with ValueRead still False.
            textFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ' Details view with grid lines and full-row selection shows each field in its own
                ' column.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    textRead = textFile.ReadLine()
                    ' ReadLine returns Nothing at end of file, which ends the loop. An empty line
                    ' still yields one item with a single empty field.
                    If textRead Is Nothing Then Exit Do
                    aryPropertyValues = textRead.Split(sSeperator)
                    newLvwItem = New ListViewItem(aryPropertyValues)
                    ListView1.Items.Add(newLvwItem)
                Loop Until textRead Is Nothing
                textFile.Close()
            End If
            ' Reached only without an exception. Items added before a failure stay in the list
            ' even though False is returned.
            ValueRead = True
        Catch ex As Exception
        End Try
        Return ValueRead
    End Function

    ''' <summary>
    ''' Same reading steps as Fill_TreeView, but fills ListView2 and falls back to textfile2. Load
    ''' reads the first field of its second row as the subject.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryPropertyValues As String()
        Dim arrmain As New ArrayList
        Dim ValueRead As Boolean = False
        Dim newLvwItem As ListViewItem
        Dim textFile As System.IO.StreamReader
        Dim textRead As String
        Try
            textRead = ""
            ' An empty path falls back to textfile2, and the separator is again forced to "|".
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            textFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    textRead = textFile.ReadLine()
                    If textRead Is Nothing Then Exit Do
                    aryPropertyValues = textRead.Split(sSeperator)
                    newLvwItem = New ListViewItem(aryPropertyValues)
                    ListView2.Items.Add(newLvwItem)
                Loop Until textRead Is Nothing
                textFile.Close()
            End If
            ValueRead = True
        Catch ex As Exception
        End Try
        Return ValueRead
    End Function

    ''' <summary>
    ''' Same reading steps as Fill_TreeView, but fills ListView3 and falls back to textfile3. Load
    ''' reads the second field of its seventh row as the lesson.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryPropertyValues As String()
        Dim arrmain As New ArrayList
        Dim ValueRead As Boolean = False
        Dim newLvwItem As ListViewItem
        Dim textFile As System.IO.StreamReader
        Dim textRead As String
        Try
            textRead = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            textFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    textRead = textFile.ReadLine()
                    If textRead Is Nothing Then Exit Do
                    aryPropertyValues = textRead.Split(sSeperator)
                    newLvwItem = New ListViewItem(aryPropertyValues)
                    ListView3.Items.Add(newLvwItem)
                Loop Until textRead Is Nothing
                textFile.Close()
            End If
            ValueRead = True
        Catch ex As Exception
        End Try
        Return ValueRead
    End Function

    ''' <summary>
    ''' Same reading steps as Fill_TreeView, but fills ListView4 and falls back to textfile4. Every
    ''' level reads the third field of its first row as the starting text of Chrono.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryPropertyValues As String()
        Dim arrmain As New ArrayList
        Dim ValueRead As Boolean = False
        Dim newLvwItem As ListViewItem
        Dim textFile As System.IO.StreamReader
        Dim textRead As String
        Try
            textRead = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            textFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    textRead = textFile.ReadLine()
                    If textRead Is Nothing Then Exit Do
                    aryPropertyValues = textRead.Split(sSeperator)
                    newLvwItem = New ListViewItem(aryPropertyValues)
                    ListView4.Items.Add(newLvwItem)
                Loop Until textRead Is Nothing
                textFile.Close()
            End If
            ValueRead = True
        Catch ex As Exception
        End Try
        Return ValueRead
    End Function

    ''' <summary>
    ''' Same reading steps as Fill_TreeView, but fills ListView5 and falls back to textfile5. Each
    ''' row is one question, and level 4 reads up to column 20, so a row needs 21 fields to serve
    ''' every level.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryPropertyValues As String()
        Dim arrmain As New ArrayList
        Dim ValueRead As Boolean = False
        Dim newLvwItem As ListViewItem
        Dim textFile As System.IO.StreamReader
        Dim textRead As String
        Try
            textRead = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            textFile = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    textRead = textFile.ReadLine()
                    If textRead Is Nothing Then Exit Do
                    aryPropertyValues = textRead.Split(sSeperator)
                    newLvwItem = New ListViewItem(aryPropertyValues)
                    ListView5.Items.Add(newLvwItem)
                Loop Until textRead Is Nothing
                textFile.Close()
            End If
            ValueRead = True
        Catch ex As Exception
        End Try
        Return ValueRead
    End Function

    ''' <summary>
    ''' Each SelectedIndex runs one block. The blocks differ mainly in the ListView5 columns they
    ''' read. Level n (0 to 4) joins columns 0, 4n+1, 4n+2 and 4n+3 into OperationFait and puts
    ''' column 4n+4 into Tampon1Ok. Level 2, for example, joins 0, 9, 10 and 11 and takes 12 as the
    ''' answer. A SelectedIndex of -1 matches no block.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        If NiveauFait.SelectedIndex = 0 Then

            Timer1.Start()
            ' Chrono starts from the third field of the first line of OptionResultat.txt.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim letNombre1 As Integer 'Déclaration de la variable

            ' Randomize reseeds Rnd from the system timer, so each pick draws a new sequence.
            Randomize()
            ' Rnd returns a value in [0, 1), so letNombre1 falls in 0 to 19.
            letNombre1 = Int(20 * (Rnd() + 0))
            ' Nombre2 falls in 1 to 100.
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' Nombre1 is a multiple of Nombre2, computed through implicit string-to-number
            ' conversion. For example, Rnd values 0.35 and 0.42 give letNombre1 7 and Nombre2 43,
            ' so Nombre1 is 301.
            Nombre1.Text = Nombre2.Text * letNombre1

            i = ListView5.Items.Count
            ' Truncating Count times Rnd gives an index from 0 to Count-1. With 12 rows and Rnd
            ' 0.5 this gives 6. An empty list gives 0, and Items(0) then throws.
            i = Int(i * (Rnd() + 0)) 'génération d'un nombre aléatoire pour choisir la question

            QuestionPresentSimpleIndicatif = ListView5.Items(i)
            ' Column 0 is common to every level, and columns 1 to 3 are the level 0 group. They
            ' are joined with no separator, so any spacing must already be in the file fields.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text & QuestionPresentSimpleIndicatif.SubItems(1).Text & QuestionPresentSimpleIndicatif.SubItems(2).Text & QuestionPresentSimpleIndicatif.SubItems(3).Text
            ' The expected answer for this level is column 4, held in Tampon1Ok.
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(4).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' masquer is hidden and Reponse enabled so the pupil can type, while both buttons stay
            ' disabled.
            masquer.Visible = False
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' Disabling NiveauFait keeps the pupil from choosing another level while this question
            ' is open.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ' Clearing both answer boxes removes text left from the previous question.
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If
        ' Same steps as level 0, with two differences. Nombre1 is drawn independently of Nombre2,
        ' and Reste is shown and enabled, which only this level does.
        If NiveauFait.SelectedIndex = 1 Then


            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            ' Nombre1 falls in 0 to 9999 at this level and the ones after it.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0)) 'génération d'un nombre aléatoire pour choisir la question
            QuestionPresentSimpleIndicatif = ListView5.Items(i)

            ' Level 1 reads columns 5 to 7 after column 0, and column 8 is its answer.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text & QuestionPresentSimpleIndicatif.SubItems(5).Text & QuestionPresentSimpleIndicatif.SubItems(6).Text & QuestionPresentSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(8).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            ' Both buttons are made visible but left disabled.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""


        End If
        ' Same steps as level 1 except that Reste stays hidden. The question is built from columns
        ' 9 to 11, and column 12 is the answer.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0)) 'génération d'un nombre aléatoire pour choisir la question

            ' A random row is chosen the same way, so an empty question file throws here too.
            QuestionPresentSimpleIndicatif = ListView5.Items(i)

            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text & QuestionPresentSimpleIndicatif.SubItems(9).Text & QuestionPresentSimpleIndicatif.SubItems(10).Text & QuestionPresentSimpleIndicatif.SubItems(11).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(12).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If
        ' Same steps as level 2, using columns 13 to 15 for the question and column 16 for the
        ' answer.
        If NiveauFait.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1


            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0)) 'génération d'un nombre aléatoire pour choisir la question
            QuestionPresentSimpleIndicatif = ListView5.Items(i)

            ' A row with fewer than 17 fields throws ArgumentOutOfRangeException here or on the
            ' next line.
            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text & QuestionPresentSimpleIndicatif.SubItems(13).Text & QuestionPresentSimpleIndicatif.SubItems(14).Text & QuestionPresentSimpleIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(16).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If
        ' Same steps as level 2, using columns 17 to 19 for the question and column 20 for the
        ' answer, so every row of the question file must have 21 fields for this level.
        If NiveauFait.SelectedIndex = 4 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0)) 'génération d'un nombre aléatoire pour choisir la question
            QuestionPresentSimpleIndicatif = ListView5.Items(i)

            OperationFait.Text = QuestionPresentSimpleIndicatif.SubItems(0).Text & QuestionPresentSimpleIndicatif.SubItems(17).Text & QuestionPresentSimpleIndicatif.SubItems(18).Text & QuestionPresentSimpleIndicatif.SubItems(19).Text
            ' Tampon1Ok receives the last column of the row's layout.
            Tampon1Ok.Text = QuestionPresentSimpleIndicatif.SubItems(20).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' As in the other levels, the level list is locked once the question is shown.
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""


        End If

    End Sub

End Class
