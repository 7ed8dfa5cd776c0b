Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class FC1DevoirCultureGenerale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nombre1 and Nombre2 show the random numbers drawn at load and for each new question.
    ''' Whenever both are set, Nombre1 is a multiple of Nombre2.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ReponseOk receives the expected answer from Tampon1Ok when an answer is checked or time runs
    ''' out. It is cleared once the attempt is recorded.
    ''' </summary>
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    ''' <summary>
    ''' Reponse is where the child types the answer. Every change to its text enables BtnReponse
    ''' through Reponse_TextChanged.
    ''' </summary>
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' Timer1 drives the countdown. It is started for each new question and stopped on submit or
    ''' timeout, and it is the only thing that decrements Chrono.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Chrono holds the remaining count as text. Its numeric value is compared with 0 in
    ''' Timer1_Tick and subtracted from the start count to get the time spent.
    ''' </summary>
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView1 holds the history of attempts, one 15-cell row each. It is loaded from
    ''' GestionDevoirCycle1.txt at startup and written back in full to textfile1 after every
    ''' attempt.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView2 to ListView5 hold subjects, lessons, result options and culture questions read
    ''' from text files at load. The handlers read them only by fixed row and column positions.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Reste and ResteOk fill the last two cells of every history row. This keeps the row at 15
    ''' cells even when they are empty.
    ''' </summary>
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    'Emplacement du chemin des fichiers: Question posée et son réponse,
    'nom de la matière , des LEçons, l'option de la réaction du gamin 
    'aprés la réponse 
    'Emplacement des tableaux de MAtière , des Lecons, l'option de 
    'réaction
    'Pour envoyer un question rection ou observationn
    Dim i, d As Integer
    '------------------------------------------------------------------
    'pour les chaines à listview, un élément de la listview
    Dim item4 As ListViewItem
    'Pour extraire une question et une réponse
    'Cryptage du réponse donnée et de la bonne réponse
    Dim reponseCoder As String
    ''' <summary>
    ''' reponseCoder and reponseOkCoder keep the Base64 ciphertexts of the last recorded typed
    ''' answer and expected answer. Each recording overwrites them.
    ''' </summary>
    Dim reponseOkCoder As String
    '------------------------------------------------------------------
    Private Sub FC1DevoirCultureGenerale_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The five list views are filled from their files first, because the lines below read
        ' fixed rows of ListView2 to ListView5. Only then is the first question drawn, so the
        ' child can answer straight away.
        Me.Text = My.Application.Info.AssemblyName
        'le fichier txt contient les sujets des devoirs et leur corrigé qui vont etre lu 
        'et générer dans le listview1
        Me.Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        'le fichier txt contient les matières qui vont etre lues 
        'et générées dans le listview2
        Me.Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        'le fichier txt contient les leçons qui vont etre lues 
        'et générées dans le listview3
        Me.Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' ListView4 needs at least two rows. Row 0 gives the success observation, the points and
        ' the time limit in column 2; row 1 gives the failure observation and points.
        Me.Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Each line of this question file is split into the question in column 0 and the expected
        ' answer in column 1. If the file is empty, ListView5 has no rows and indexing it below
        ' throws.
        Me.Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\FQuestionCultureGenerale.txt", "|")
        ' Only level "1" is offered, and it is selected at once.
        NiveauFait.Items.Add("1")
        NiveauFait.Text = NiveauFait.Items.Item(0)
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
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Subject and lesson are fixed picks: the sixth row of Matiere.txt and the fifth field of
        ' the first row of Lecon.txt. Both files need at least that many entries.
        MatiereFait.Text = ListView2.Items(5).SubItems(0).Text
        LessonFait.Text = ListView3.Items(0).SubItems(4).Text
        ' i still holds its default 0 here, so this takes the first question; the random draw
        ' below replaces it.
        FQuestionCultureGenerale = ListView5.Items(i)
        ' Ticks of a Windows Forms timer run on the UI thread only after Load returns, so Chrono
        ' is set before the first tick can read it.
        Timer1.Start()
        ' The start count is row 0, column 2 of ListView4; for example, "30" allows thirty ticks
        ' before timeout.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        'randomize est utiliser pour créer un chiffre arbitraire, rnd fournit une 
        'combinaison de chiffre arbitraire 20 = l'intervalle du 
        ' nombre generer
        Randomize()
        '0 c'est l'index on vas de 0 à 19
        Dim f As Integer = Int(20 * (Rnd() + 0))
        '100 = intervalle ; 1=sert à supprimer le zéro pour commencer 
        'par le chiffre 1
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        ' Rnd returns values in [0, 1), so f is 0 to 19 and Nombre2 is 1 to 100. For example,
        ' Nombre2 7 and f 3 give Nombre1 21, and f 0 gives 0.
        Nombre1.Text = Nombre2.Text * f
        i = ListView5.Items.Count
        ' Scaling the row count by Rnd gives an index from 0 to count minus 1: with 40 questions
        ' and Rnd 0.73, Int(29.2) picks row 29.
        i = Int(i * (Rnd() + 0))
        FQuestionCultureGenerale = ListView5.Items(i)

        ' Column 0 is shown as the question and column 1 is kept in Tampon1Ok as the expected
        ' answer, so every question row needs both fields.
        OperationFait.Text = FQuestionCultureGenerale.SubItems(0).Text
        Tampon1Ok.Text = FQuestionCultureGenerale.SubItems(1).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' The question is now visible and can be answered. NiveauFait stays locked until the
        ' question is closed by a submit or a timeout.
        masquer.Visible = False
        'Le reponse est rendu disponible pour que l'utilisateur puisse taper
        'sa réponse.
        Reponse.Enabled = True
        BtnOperation.Enabled = False
        ' BtnReponse stays disabled until the child types, because only a change to Reponse's text
        ' raises the handler that enables it.
        BtnReponse.Enabled = False
        Chrono.Visible = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        ReponseOk.Text = ""
        Reponse.Text = ""
    End Sub
    ''' <summary>
    ''' Reads a text file line by line into ListView1, splitting each line on | so that the first
    ''' field becomes the row text and the rest become its cells. An empty path falls back to
    ''' textfile1, and the separator argument is always replaced by "|". Returns True when reading
    ''' finishes. Any exception, such as a missing file making the StreamReader constructor throw,
    ''' is caught and returns False, keeping any rows already added.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = _
                          "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                          Optional ByVal sSeperator As String = "|") As Boolean

        'cette fonction permet d'extraire les lignes du fichier texte et de les envoyer dans le listview
        Dim sLine() As String
        Dim myColl As ArrayList
        Dim b As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim s As String
        Try
            myColl = New System.Collections.ArrayList
            s = ""
            ' Len of Nothing is 0, so a Nothing path also takes the fallback.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"
            ' Create a new objReader.
            objReader = New StreamReader(sPath)
            ' Query the file for existence.
            If System.IO.File.Exists(sPath) = True Then
                ' The detail view, grid lines and full-row selection are applied only once the
                ' reader has opened the file.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which ends the loop. An empty line
                ' still produces a row with a single empty field.
                Do
                    s = objReader.ReadLine
                    If Not s Is Nothing Then
                        sLine = s.Split(sSeperator)
                        item = New ListViewItem(sLine)
                        ListView1.Items.Add(item)
                    End If
                Loop Until s Is Nothing
                ' Done with the StreamReader.        
                objReader.Close()
            End If

            b = True
        Catch ex As Exception

        End Try
        ' b becomes True only after the whole block completes, so any exception leaves it False.
        Return b
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, filling ListView2 and falling back to textfile2 for an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = _
                         "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                         Optional ByVal sSeperator As String = "|") As Boolean

        'cette fonction permet d'extraire les lignes du fichier texte et de les envoyer dans le listview
        Dim sLine() As String
        Dim myColl As ArrayList
        Dim b As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim s As String
        Try
            myColl = New System.Collections.ArrayList
            s = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            ' Create a new objReader.
            objReader = New StreamReader(sPath)
            ' Query the file for existence.
            If System.IO.File.Exists(sPath) = True Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    s = objReader.ReadLine
                    If Not s Is Nothing Then
                        sLine = s.Split(sSeperator)
                        item = New ListViewItem(sLine)
                        ListView2.Items.Add(item)
                    End If
                Loop Until s Is Nothing
                ' Done with the StreamReader.        
                objReader.Close()
            End If

            b = True
        Catch ex As Exception

        End Try
        Return b
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, filling ListView3 and falling back to textfile3 for an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = _
                        "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                        Optional ByVal sSeperator As String = "|") As Boolean

        'cette fonction permet d'extraire les lignes du fichier texte et de les envoyer dans le listview
        Dim sLine() As String
        Dim myColl As ArrayList
        Dim b As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim s As String
        Try
            myColl = New System.Collections.ArrayList
            s = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            ' Create a new objReader.
            objReader = New StreamReader(sPath)
            ' Query the file for existence.
            If System.IO.File.Exists(sPath) = True Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    s = objReader.ReadLine
                    If Not s Is Nothing Then
                        sLine = s.Split(sSeperator)
                        item = New ListViewItem(sLine)
                        ListView3.Items.Add(item)
                    End If
                Loop Until s Is Nothing
                ' Done with the StreamReader.        
                objReader.Close()
            End If

            b = True
        Catch ex As Exception

        End Try
        Return b
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, filling ListView4 and falling back to textfile4 for an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = _
                        "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                        Optional ByVal sSeperator As String = "|") As Boolean

        'cette fonction permet d'extraire les lignes du fichier texte et de les envoyer dans le listview
        Dim sLine() As String
        Dim myColl As ArrayList
        Dim b As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim s As String
        Try
            myColl = New System.Collections.ArrayList
            s = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            ' Create a new objReader.
            objReader = New StreamReader(sPath)
            ' Query the file for existence.
            If System.IO.File.Exists(sPath) = True Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    s = objReader.ReadLine
                    If Not s Is Nothing Then
                        sLine = s.Split(sSeperator)
                        item = New ListViewItem(sLine)
                        ListView4.Items.Add(item)
                    End If
                Loop Until s Is Nothing
                ' Done with the StreamReader.        
                objReader.Close()
            End If

            b = True
        Catch ex As Exception

        End Try
        Return b
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, filling ListView5 and falling back to textfile5 for an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = _
                       "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                       Optional ByVal sSeperator As String = "|") As Boolean

        'cette fonction permet d'extraire les lignes du fichier texte et de les envoyer dans le listview
        Dim sLine() As String
        Dim myColl As ArrayList
        Dim b As Boolean = False
        Dim item As ListViewItem
        Dim objReader As StreamReader
        Dim s As String
        Try
            myColl = New System.Collections.ArrayList
            s = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            ' Create a new objReader.
            objReader = New StreamReader(sPath)
            ' Query the file for existence.
            If System.IO.File.Exists(sPath) = True Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    s = objReader.ReadLine
                    If Not s Is Nothing Then
                        sLine = s.Split(sSeperator)
                        item = New ListViewItem(sLine)
                        ListView5.Items.Add(item)
                    End If
                Loop Until s Is Nothing
                ' Done with the StreamReader.        
                objReader.Close()
            End If

            b = True
        Catch ex As Exception

        End Try
        Return b
    End Function
    ''' <summary>
    ''' Checks the typed answer against Tampon1Ok, shows the success or failure pictures, stops the
    ''' countdown and records the attempt as a new 15-cell row of ListView1. It then clears the
    ''' display, rewrites textfile1 with every row and enables BtnOperation so the next question can
    ''' be drawn.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As Object, e As System.EventArgs) Handles BtnReponse.Click
        Dim ecrivain As StreamWriter
        'cette procédure sert à vérifier la réponse que l'enfant doit donner, et afficher une image
        'apres une reponse correcte, une image de rater apres une reponse fausse
        '------------------------------------------------------------
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text
        '-----------------------------------------------------------
        'reponse de l'enfant par rapport à la bonne reponse
        '-----------------------------------------------------------
        If Reponse.Text = Tampon1Ok.Text Then
            ' Stopping the timer first keeps Timer1_Tick from recording the same question a second
            ' time as a timeout.
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
            '-------------------------------------
            Nombre2.Visible = True
            '------------------------------------
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            BtnOperation.Enabled = True
            '-----------------------------------
            NiveauFait.Enabled = True
            ' A correct answer takes its observation and points from row 0 of ListView4.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Elapsed time is the start count minus what remains: a start of 30 with 12 left gives
            ' 18.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If
        '-----------------------------------------------------------
        If Reponse.Text <> Tampon1Ok.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
            Reponse.Enabled = False
            ' A wrong answer takes its observation and points from row 1, while the time still
            ' uses the start count in row 0.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If
        '-----------------------------------------------
        If ListView1.Items.Count = 0 Then

            ' Cells are added in the order the writer below reads them: date, user, subject,
            ' lesson, level, question, encrypted answer, encrypted expected answer, typed answer,
            ' expected answer, observation, time, points, Reste and ResteOk.
            Dim item1 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

            item1.SubItems.Add(NomUtilisateur.Text)
            item1.SubItems.Add(MatiereFait.Text)
            item1.SubItems.Add(LessonFait.Text)
            item1.SubItems.Add(NiveauFait.Text)
            item1.SubItems.Add(OperationFait.Text)
            'reponse de l'enfant codée
            Dim Reponse4 As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim Key3 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim Des1 As New DESCryptoServiceProvider()
            Des1.Key = Key3
            Des1.IV = Key3
            Dim objDESEncryptor As ICryptoTransform = Des1.CreateEncryptor()

            '//one-shot
            Dim Result1 As Byte() = _
               objDESEncryptor.TransformFinalBlock(Reponse4, _
               0, Reponse4.Length)

            ' The default PKCS7 padding makes the ciphertext a multiple of 8 bytes, even for an
            ' empty answer. The Base64 text contains no | separator.
            reponseCoder = Convert.ToBase64String(Result1)
            item1.SubItems.Add(reponseCoder)
            'ReponseOk
            Dim Reponse3 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim Key2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim Des2 As New DESCryptoServiceProvider()
            Des2.Key = Key2
            Des2.IV = Key2
            Dim objDESEncryptor2 As ICryptoTransform = Des2.CreateEncryptor()

            '//one-shot
            Dim Result2 As Byte() = _
               objDESEncryptor2.TransformFinalBlock(Reponse3, _
               0, Reponse3.Length)
            reponseOkCoder = Convert.ToBase64String(Result2)

            item1.SubItems.Add(reponseOkCoder)
            'suite réponsee
            item1.SubItems.Add(EnonceFait.Text)
            item1.SubItems.Add(ReponseEnonce.Text)
            item1.SubItems.Add(Observation.Text)
            item1.SubItems.Add(Temps.Text)
            item1.SubItems.Add(Point.Text)
            ' Reste and ResteOk are added even when empty, so every row keeps exactly 15 cells for
            ' the writer.
            item1.SubItems.Add(Reste.Text)
            item1.SubItems.Add(ResteOk.Text)

            'fermeture du item1
            item1 = Nothing
        Else
            ' Same cell order as the branch above; the writer depends on it.
            Dim items As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            items.SubItems.Add(NomUtilisateur.Text)
            items.SubItems.Add(MatiereFait.Text)
            items.SubItems.Add(LessonFait.Text)
            items.SubItems.Add(NiveauFait.Text)
            items.SubItems.Add(OperationFait.Text)
            'reponse enonc cod
            Dim Reponse4 As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim Key3 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim Des1 As New DESCryptoServiceProvider()
            Des1.Key = Key3
            Des1.IV = Key3
            Dim objDESEncryptor As ICryptoTransform = Des1.CreateEncryptor()

            '//one-shot
            Dim Result1 As Byte() = _
               objDESEncryptor.TransformFinalBlock(Reponse4, _
               0, Reponse4.Length)

            reponseCoder = Convert.ToBase64String(Result1)
            items.SubItems.Add(reponseCoder)
            'bonn reponse ccoderr
            Dim Reponse3 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim Key2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim Des2 As New DESCryptoServiceProvider()
            Des2.Key = Key2
            Des2.IV = Key2
            Dim objDESEncryptor2 As ICryptoTransform = Des2.CreateEncryptor()

            '//one-shot
            Dim Result2 As Byte() = _
               objDESEncryptor2.TransformFinalBlock(Reponse3, _
               0, Reponse3.Length)
            reponseOkCoder = Convert.ToBase64String(Result2)

            items.SubItems.Add(reponseOkCoder)
            'reponse enonce
            items.SubItems.Add(EnonceFait.Text)
            items.SubItems.Add(ReponseEnonce.Text)
            items.SubItems.Add(Observation.Text)
            items.SubItems.Add(Temps.Text)
            items.SubItems.Add(Point.Text)
            items.SubItems.Add(Reste.Text)
            items.SubItems.Add(ResteOk.Text)
            'fermeture du items
            items = Nothing
        End If


        'remise à zéro de l'affichage
        Me.DateDuJour.Text = Date.Now
        ' The reset follows the row creation, because the row copies these control texts. A fresh
        ' date and user name are prepared for the next attempt.
        Me.NomUtilisateur.Text = Identification.Login.Text
        Me.OperationFait.Text = ""
        Reponse.Text = ""
        ReponseOk.Text = ""
        'reponse de l'enfant apres une erreur
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' Chaque ligne composant le ListView1 est reproduite entierement dans textfile1
        ecrivain = New StreamWriter(textfile1)
        Dim itemX As ListViewItem
        '--------------------------------------
        For Each itemX In ListView1.Items
            ' Every row needs 15 cells; a row loaded from a line with fewer fields makes
            ' SubItems(14) throw.
            ecrivain.WriteLine(itemX.Text & "|" & itemX.SubItems(1).Text & "|" & itemX.SubItems(2).Text & "|" & itemX.SubItems(3).Text & "|" & itemX.SubItems(4).Text & "|" & itemX.SubItems(5).Text & "|" _
            & itemX.SubItems(6).Text & "|" & itemX.SubItems(7).Text & "|" & itemX.SubItems(8).Text & "|" & itemX.SubItems(9).Text & "|" & itemX.SubItems(10).Text & "|" _
            & itemX.SubItems(11).Text & "|" & itemX.SubItems(12).Text & "|" & itemX.SubItems(13).Text & "|" & itemX.SubItems(14).Text)
        Next itemX
        '--------------------------------------
        ecrivain.Close()
        '---------------------------------------
        BtnReponse.Enabled = False
    End Sub
    ' cette procédure sert à afficher une nouvelle question tirée au hasard
    'le chronomètre est relancé
    'Tous les composants de réponse seront vidés
    Private Sub BtnOperation_Click(sender As Object, e As System.EventArgs) Handles BtnOperation.Click
        ' Starts a new question. It restarts the countdown from row 0 of ListView4, draws new
        ' random numbers and a random question from ListView5, and reopens the answer box. The
        ' code here enables this button only after Timer1 has been stopped by a submit or a
        ' timeout.
        Timer1.Start()
        ' Chrono is reset to the full count each time, so the time spent on each question is
        ' measured from the same start.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        '------------------------------------------------------------------------------------------------
        'randomize est utiliser pour créer un chiffre arbitraire, rnd fournit une 
        'combinaison de chiffre arbitraire 20 = l'intervalle du 
        ' nombre generer
        Randomize()
        '0 c'est l'index on vas de 0 à 19
        Dim c As Integer = Int(20 * (Rnd() + 0))
        '100 = intervalle ; 1=sert à supprimer le zéro pour commencer 
        'par le chiffre 1
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
        ' As at load, c is 0 to 19 and Nombre2 is 1 to 100, so Nombre1 is a multiple of Nombre2
        ' between 0 and 1900.
        Nombre1.Text = Nombre2.Text * c
        '------------------------------------------------------------------------------------------------------
        'avec i on va calculer la longueur du Listview 5 et le multiplier par le nombre decimal
        i = ListView5.Items.Count
        ' Int of count times Rnd keeps i between 0 and count minus 1. For example, 25 questions
        ' with Rnd 0.996 gives Int(24.9), which is row 24.
        i = Int(i * (Rnd() + 0))
        '------------------------------------------------------------
        FQuestionCultureGenerale = ListView5.Items(i)
        OperationFait.Text = FQuestionCultureGenerale.SubItems(0).Text
        ' Tampon1Ok holds the expected answer that BtnReponse_Click compares against and both
        ' recording handlers store.
        Tampon1Ok.Text = FQuestionCultureGenerale.SubItems(1).Text


        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        ' Both buttons stay off: BtnOperation until this question is closed, and BtnReponse until
        ' the child types.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        'on reinitialise la reponse de l'enfant et la bonne reponse
        ReponseOk.Text = ""
        Reponse.Text = ""
        'reponse de l'enfant apres une erreur
        Reste.Text = ""

    End Sub
    ' cette procédure sert à lancer un minuteur de compte à rebours en montrant l'écoulement du temps dans une TextBox
    Private Sub Timer1_Tick(sender As Object, e As System.EventArgs) Handles Timer1.Tick
        '-------------------------------------------------------------------------------------------------
        Chrono.Text -= 1
        ' When the numeric count reaches 0, the question closes as unanswered. The timer is
        ' stopped first so that this branch runs once per question.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            'Tampon1Ok correspond à la bonne réponse
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
            ImageRater.Visible = True
            'le temps est fini
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            Reponse.Enabled = False
            NiveauFait.Enabled = True
            'point temps et observation
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            '-----------------------------------------------
            If ListView1.Items.Count = 0 Then

                Dim item2 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

                item2.SubItems.Add(NomUtilisateur.Text)
                item2.SubItems.Add(MatiereFait.Text)
                item2.SubItems.Add(LessonFait.Text)
                item2.SubItems.Add(NiveauFait.Text)
                item2.SubItems.Add(OperationFait.Text)
                'reponse de l'enfant codée
                Dim Reponse4 As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                ' Same encryption as in BtnReponse_Click: the same 8-byte key and IV, with the
                ' result stored as Base64.
                Dim Key3 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim Des1 As New DESCryptoServiceProvider()
                Des1.Key = Key3
                Des1.IV = Key3
                Dim objDESEncryptor As ICryptoTransform = Des1.CreateEncryptor()

                '//one-shot
                Dim Result1 As Byte() = _
                   objDESEncryptor.TransformFinalBlock(Reponse4, _
                   0, Reponse4.Length)

                reponseCoder = Convert.ToBase64String(Result1)
                item2.SubItems.Add(reponseCoder)
                'ReponseOk
                Dim Reponse3 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim Key2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim Des2 As New DESCryptoServiceProvider()
                Des2.Key = Key2
                Des2.IV = Key2
                Dim objDESEncryptor2 As ICryptoTransform = Des2.CreateEncryptor()

                '//one-shot
                Dim Result2 As Byte() = _
                   objDESEncryptor2.TransformFinalBlock(Reponse3, _
                   0, Reponse3.Length)
                reponseOkCoder = Convert.ToBase64String(Result2)

                item2.SubItems.Add(reponseOkCoder)
                'suite réponsee
                item2.SubItems.Add(EnonceFait.Text)
                item2.SubItems.Add(ReponseEnonce.Text)
                item2.SubItems.Add(Observation.Text)
                item2.SubItems.Add(Temps.Text)
                item2.SubItems.Add(Point.Text)
                item2.SubItems.Add(Reste.Text)
                item2.SubItems.Add(ResteOk.Text)
                'fermeture du item2
                item2 = Nothing
            Else
                Dim items2 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                items2.SubItems.Add(NomUtilisateur.Text)
                items2.SubItems.Add(MatiereFait.Text)
                items2.SubItems.Add(LessonFait.Text)
                items2.SubItems.Add(NiveauFait.Text)
                items2.SubItems.Add(OperationFait.Text)
                'reponse enonc cod
                Dim Reponse4 As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim Key3 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim Des1 As New DESCryptoServiceProvider()
                Des1.Key = Key3
                Des1.IV = Key3
                Dim objDESEncryptor As ICryptoTransform = Des1.CreateEncryptor()

                '//one-shot
                Dim Result1 As Byte() = _
                   objDESEncryptor.TransformFinalBlock(Reponse4, _
                   0, Reponse4.Length)

                reponseCoder = Convert.ToBase64String(Result1)
                items2.SubItems.Add(reponseCoder)
                'bonn reponse ccoderr
                Dim Reponse3 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim Key2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim Des2 As New DESCryptoServiceProvider()
                Des2.Key = Key2
                Des2.IV = Key2
                Dim objDESEncryptor2 As ICryptoTransform = Des2.CreateEncryptor()

                '//one-shot
                Dim Result2 As Byte() = _
                   objDESEncryptor2.TransformFinalBlock(Reponse3, _
                   0, Reponse3.Length)
                reponseOkCoder = Convert.ToBase64String(Result2)

                items2.SubItems.Add(reponseOkCoder)
                'reponse enonce
                items2.SubItems.Add(EnonceFait.Text)
                items2.SubItems.Add(ReponseEnonce.Text)
                items2.SubItems.Add(Observation.Text)
                items2.SubItems.Add(Temps.Text)
                items2.SubItems.Add(Point.Text)
                items2.SubItems.Add(Reste.Text)
                items2.SubItems.Add(ResteOk.Text)
                'fermeture du items2
                items2 = Nothing
            End If

            'remise à zéro de l'affichage
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            Reponse.Text = ""
            ReponseOk.Text = ""
            'reponse de l'enfant apres une erreur
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""


            ' Chaque ligne composant le ListView1 est reproduite entierement dans textfile1
            Dim ecrivain As StreamWriter
            ' The file is overwritten with the whole of ListView1 rather than appended to.
            ecrivain = New StreamWriter(textfile1)
            Dim itemX As ListViewItem
            '--------------------------------------
            For Each itemX In ListView1.Items
                ' Any row with fewer than 15 cells makes SubItems(14) throw here.
                ecrivain.WriteLine(itemX.Text & "|" & itemX.SubItems(1).Text & "|" & itemX.SubItems(2).Text & "|" & itemX.SubItems(3).Text & "|" & itemX.SubItems(4).Text & "|" & itemX.SubItems(5).Text & "|" _
                & itemX.SubItems(6).Text & "|" & itemX.SubItems(7).Text & "|" & itemX.SubItems(8).Text & "|" & itemX.SubItems(9).Text & "|" & itemX.SubItems(10).Text & "|" _
                & itemX.SubItems(11).Text & "|" & itemX.SubItems(12).Text & "|" & itemX.SubItems(13).Text & "|" & itemX.SubItems(14).Text)
            Next itemX
            '--------------------------------------
            ecrivain.Close()
            '---------------------------------------
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

            '-----------------------------------------------
        End If
    End Sub
    ''' <summary>
    ''' Any change to Reponse's text, including clearing by code, enables BtnReponse. The handlers
    ''' that clear it disable the button afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged

        BtnReponse.Enabled = True
    End Sub
End Class
