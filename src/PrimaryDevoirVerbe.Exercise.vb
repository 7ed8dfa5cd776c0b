Option Explicit On
Imports System
Imports System.Data.OleDb
Imports System.Drawing.Bitmap
Imports System.Drawing.Image
Imports System.Drawing
Imports System.Linq

Imports System.Data
Imports System.IO

Imports System.Reflection
Imports System.Collections
Imports System.Windows.Forms.Form
Imports System.Windows.Forms
Imports System.Windows.Forms.FileDialog

Partial Public Class PrimaryDevoirVerbe
    Inherits System.Windows.Forms.Form

    'Déclaration d'un variable utile pour l'execution du programme
    Dim i, d As Integer
    ''' <summary>
    ''' Hold the Base64 text of the last encrypted typed answer and expected answer; each record
    ''' written by BtnReponse_Click or Timer1_Tick overwrites them just before adding them as
    ''' columns 6 and 7.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String
    'fin declaration

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Nombre2 gets a random whole number from 1 to 100 and Nombre1 gets that number times a random
    ''' factor from 0 to 19; both are cleared after each recorded answer.
    ''' </summary>
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Shows the expected answer copied from Tampon1Ok once the question is closed, either by
    ''' BtnReponse_Click or by the countdown reaching zero; its text is the one encrypted into
    ''' column 7.
    ''' </summary>
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Stays disabled until Reponse_TextChanged fires, and each handler that records an answer
    ''' disables it again as its last step.
    ''' </summary>
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    ''' <summary>
    ''' Enabled only after a question is closed, so a new question cannot be drawn while one is
    ''' still running.
    ''' </summary>
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    ''' <summary>
    ''' The learner's typed answer: it is compared with Tampon1Ok, encrypted into column 6 and
    ''' cleared after each record.
    ''' </summary>
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Filled with one level at load and locked once a question starts; its text becomes column 4
    ''' of each record.
    ''' </summary>
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' Each tick lowers Chrono by one; it is started by the load handler and BtnOperation_Click,
    ''' and stopped when an answer is checked or the count reaches zero.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Countdown value read from row 0, column 2 of ListView4; it must hold whole-number text
    ''' because Timer1_Tick subtracts from it and the handlers subtract it from the start value.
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
    ''' Grid of recorded attempts; every row it holds must have at least fifteen columns, since the
    ''' save loop reads sub-items 0 to 14 of each row.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Rows from Matiere.txt; row 1, column 0 gives the subject shown in MatiereFait.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Rows from Lecon.txt; row 5, column 1 gives the lesson shown in LessonFait.
    ''' </summary>
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Rows from OptionResultat.txt: row 0 gives the success observation, points and countdown
    ''' start in columns 0 to 2, row 1 gives the observation and points for a wrong or late answer.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Elapsed ticks, computed as the countdown start minus what is left on Chrono when the
    ''' question closes.
    ''' </summary>
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Rows from QuestionVerbe.txt; columns 0 to 2 are joined into the question text and column 3
    ''' is the expected answer, so each row needs at least four fields.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Loads the five data files, fills the header labels from fixed rows, draws the first question
    ''' and starts the countdown, so the form opens with a question already running; the fills must
    ''' come first because the later steps index into ListView2 to ListView5 and throw if those rows
    ''' are missing.
    ''' </summary>
    Private Sub PrimaryDevoirVerbe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '####################################################################################################
        Me.Text = My.Application.Info.AssemblyName
        ''### LE FICHIER CONTENANT LES INFORMATIONS DU CHAPITRE 1 EST CHARGE AUTOMATIQUEMENT AU DEMARRAGE ###'
        Me.Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt", "|")
        '########################################
        'Ajouts du niveau de la classe
        NiveauFait.Items.Add("Les verbes")
        ' Shows the entry at index 0; the list must hold at least one item here, which the Add
        ' just above guarantees.
        NiveauFait.Text = NiveauFait.Items.Item(0)
        'fin ajout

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
        Reste.Visible = False 'created 

        'Charger automatique
        DateDuJour.Text = CStr(Date.Now)
        NomUtilisateur.Text = Identification.Login.Text
        ' Matiere.txt needs at least two lines; with fewer, Items.Item(1) throws and the load
        ' handler stops here.
        MatiereFait.Text = ListView2.Items.Item(1).SubItems.Item(0).Text
        ' Lecon.txt needs at least six lines, and the sixth needs two or more fields, for row 5,
        ' column 1.
        LessonFait.Text = ListView3.Items.Item(5).SubItems.Item(1).Text
        ' At this point i still holds its starting value 0, so this picks the first question row,
        ' which the random draw below replaces; ListView5 must not be empty.
        QuestionVerbe = ListView5.Items(i)
        ' Starting the timer before Chrono is set does no harm, since a form timer's Tick runs on
        ' the UI thread only after this handler returns.
        Timer1.Start()
        ' The countdown start comes from row 0, column 2 of ListView4, the same value later used
        ' to compute the elapsed time.
        Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text

        'Génération de l'opération OPERATION FAIT
        'Operation automatique selon i
        Randomize()
        Dim resultat1 As Integer
        ' Rnd returns a value from 0 up to but not including 1, so this gives 0 to 19; for example
        ' Rnd 0.37 gives Int(7.4) = 7.
        resultat1 = Int(20 * (Rnd() + 0))
        'Le Système génère des nombre aléatoires aléatoirement
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1 'Nombre entier compris entre 1 et 100
        ' Nombre2's text is converted back to a number for the product, so Nombre1 is always a
        ' whole multiple of Nombre2: with Nombre2 = 42 and a factor of 7, Nombre1 = 294 and 294 /
        ' 42 = 7 with no remainder; a factor of 0 gives 0.
        Nombre1.Text = (Nombre2.Text) * resultat1

        ' Draw a row index from 0 to Count - 1: with 12 rows and Rnd 0.5, Int(6.0) = 6; Rnd never
        ' reaches 1, so the index never equals Count.
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0))
        QuestionVerbe = ListView5.Items(i)
        ' The three fields are joined with no separator, so any spacing must already be in the
        ' file; a row with fields A, B and C shows as ABC.
        OperationFait.Text = QuestionVerbe.SubItems.Item(0).Text & QuestionVerbe.SubItems.Item(1).Text & QuestionVerbe.SubItems.Item(2).Text
        ' The expected answer is kept in Tampon1Ok, which BtnReponse_Click and Timer1_Tick compare
        ' against and copy into ReponseOk.
        Tampon1Ok.Text = QuestionVerbe.SubItems.Item(3).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' From here the question is live: the mask is hidden and Reponse is open for typing, while
        ' BtnReponse waits for the first keystroke through Reponse_TextChanged.
        masquer.Visible = False
        Reponse.Enabled = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible = True
        NiveauFait.Enabled = False 'created
        Reste.Visible = False 'created
        ReponseOk.Text = ""
        Reponse.Text = ""
    End Sub
    'Programmation multi-chapitre
    'Chapitre 1 - PrimaryMulti63
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                            , Optional ByVal sSeperator As String = "|") As Boolean
        Dim itemList As New System.Collections.ArrayList
        Dim myItem As ListViewItem
        Dim fileReader As System.IO.StreamReader
        Dim lineSrtring As String
        ' Result flag: it stays False if any step throws, including opening a path that does not
        ' exist, and becomes True once reading finishes without an exception.
        Dim STATUT As Boolean = False
        Dim myString As String()

        Try
            lineSrtring = ""
            ' An empty path falls back to textfile1; the optional default applies only when the
            ' caller omits the argument entirely.
            If Len(sPath) = 0 Then
                '--ON AJOUTE LE DOSSIER QUE TU AS CREE
                sPath = textfile1
            End If
            ' The separator is forced to a pipe whatever the caller passed, and CChar below keeps
            ' only its first character.
            sSeperator = "|"
            ' The reader is opened before the existence check, so a missing file throws here and
            ' is caught, and the function returns False without touching ListView1.
            fileReader = New System.IO.StreamReader(sPath)

            'Ouvrir le fichier
            If System.IO.File.Exists(sPath) Then
                ' Details view is what shows the sub-items as columns.
                ListView1.View = View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True

                'Lecture ligne par ligne du fichier 
                Do
                    ' ReadLine returns Nothing only at the end of the file, which ends the loop;
                    ' an empty line returns an empty string and still becomes a row with one empty
                    ' field.
                    lineSrtring = fileReader.ReadLine()

                    'Si la ligne n'est pas vide il le met dans la table en spliter par le "|" 
                    If Not (lineSrtring Is Nothing) Then
                        ' Split keeps empty fields, so a|b||c gives four cells with the third one
                        ' empty; the first string becomes the item text and each following one a
                        ' sub-item.
                        myString = lineSrtring.Split(CChar(sSeperator))
                        myItem = New ListViewItem(myString)
                        ' Rows are appended to whatever ListView1 already holds; calling this
                        ' again without clearing the list duplicates them.
                        ListView1.Items.Add(myItem)

                    End If
                Loop While Not (lineSrtring Is Nothing)

                ' On ferme le fichier
                fileReader.Close()
            End If

            'Mise à jour STATUT 
            STATUT = True 'success
        Catch ex As Exception

        End Try
        Return STATUT
    End Function

    ''' <summary>
    ''' Same reading steps as Fill_TreeView, writing into ListView2 and falling back to textfile2 on
    ''' an empty path; the load handler needs its row 1 for the subject.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                            , Optional ByVal sSeperator As String = "|") As Boolean
        Dim itemList As New System.Collections.ArrayList
        Dim myItem As ListViewItem
        Dim fileReader As System.IO.StreamReader
        Dim lineSrtring As String
        Dim STATUT As Boolean = False
        Dim myString As String()

        Try
            lineSrtring = ""
            If Len(sPath) = 0 Then
                '--ON AJOUTE LE DOSSIER QUE TU AS CREE
                sPath = textfile2
            End If
            sSeperator = "|"
            ' A missing file throws at this constructor and the function returns False, leaving
            ' ListView2 empty, so the subject lookup in the load handler fails.
            fileReader = New System.IO.StreamReader(sPath)

            'Ouvrir le fichier
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                Me.ListView2.GridLines = True
                Me.ListView2.FullRowSelect = True

                'Lecture ligne par ligne du fichier 
                Do
                    lineSrtring = fileReader.ReadLine()

                    'Si la ligne n'est pas vide il le met dans la table en spliter par le "|" 
                    If Not (lineSrtring Is Nothing) Then
                        myString = lineSrtring.Split(CChar(sSeperator))
                        myItem = New ListViewItem(myString)
                        ListView2.Items.Add(myItem)

                    End If
                Loop While Not (lineSrtring Is Nothing)

                ' On ferme le fichier
                fileReader.Close()
            End If

            'Mise à jour STATUT 
            STATUT = True 'success
        Catch ex As Exception

        End Try
        Return STATUT
    End Function

    ''' <summary>
    ''' Same reading steps as Fill_TreeView, writing into ListView3 and falling back to textfile3 on
    ''' an empty path; the load handler reads its row 5 for the lesson.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                            , Optional ByVal sSeperator As String = "|") As Boolean
        Dim itemList As New System.Collections.ArrayList
        Dim myItem As ListViewItem
        Dim fileReader As System.IO.StreamReader
        Dim lineSrtring As String
        Dim STATUT As Boolean = False
        Dim myString As String()

        Try
            lineSrtring = ""
            If Len(sPath) = 0 Then
                '--ON AJOUTE LE DOSSIER QUE TU AS CREE
                sPath = textfile3
            End If
            sSeperator = "|"
            fileReader = New System.IO.StreamReader(sPath)

            'Ouvrir le fichier
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                Me.ListView3.GridLines = True
                Me.ListView3.FullRowSelect = True

                'Lecture ligne par ligne du fichier 
                Do
                    lineSrtring = fileReader.ReadLine()

                    'Si la ligne n'est pas vide il le met dans la table en spliter par le "|" 
                    If Not (lineSrtring Is Nothing) Then
                        myString = lineSrtring.Split(CChar(sSeperator))
                        myItem = New ListViewItem(myString)
                        ListView3.Items.Add(myItem)

                    End If
                Loop While Not (lineSrtring Is Nothing)

                ' On ferme le fichier
                fileReader.Close()
            End If

            'Mise à jour STATUT 
            STATUT = True 'success
        Catch ex As Exception

        End Try
        Return STATUT
    End Function

    ''' <summary>
    ''' Same reading steps as Fill_TreeView, writing into ListView4 and falling back to textfile4;
    ''' rows 0 and 1 feed the countdown start, observations and points used by every handler below.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                            , Optional ByVal sSeperator As String = "|") As Boolean
        Dim itemList As New System.Collections.ArrayList
        Dim myItem As ListViewItem
        Dim fileReader As System.IO.StreamReader
        Dim lineSrtring As String
        Dim STATUT As Boolean = False
        Dim myString As String()

        Try
            lineSrtring = ""
            If Len(sPath) = 0 Then
                '--ON AJOUTE LE DOSSIER QUE TU AS CREE
                sPath = textfile4
            End If
            sSeperator = "|"
            fileReader = New System.IO.StreamReader(sPath)

            'Ouvrir le fichier
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                Me.ListView4.GridLines = True
                Me.ListView4.FullRowSelect = True

                'Lecture ligne par ligne du fichier 
                Do
                    lineSrtring = fileReader.ReadLine()

                    'Si la ligne n'est pas vide il le met dans la table en spliter par le "|" 
                    If Not (lineSrtring Is Nothing) Then
                        myString = lineSrtring.Split(CChar(sSeperator))
                        myItem = New ListViewItem(myString)
                        ListView4.Items.Add(myItem)

                    End If
                Loop While Not (lineSrtring Is Nothing)

                ' On ferme le fichier
                fileReader.Close()
            End If

            'Mise à jour STATUT 
            STATUT = True 'success
        Catch ex As Exception

        End Try
        Return STATUT
    End Function

    ''' <summary>
    ''' Same reading steps as Fill_TreeView, writing into ListView5 and falling back to textfile5;
    ''' its rows are the pool from which each question is drawn.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                            , Optional ByVal sSeperator As String = "|") As Boolean
        Dim itemList As New System.Collections.ArrayList
        Dim myItem As ListViewItem
        Dim fileReader As System.IO.StreamReader
        Dim lineSrtring As String
        Dim STATUT As Boolean = False
        Dim myString As String()

        Try
            lineSrtring = ""
            If Len(sPath) = 0 Then
                '--ON AJOUTE LE DOSSIER QUE TU AS CREE
                sPath = textfile5
            End If
            sSeperator = "|"
            fileReader = New System.IO.StreamReader(sPath)

            'Ouvrir le fichier
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                Me.ListView5.GridLines = True
                Me.ListView5.FullRowSelect = True

                'Lecture ligne par ligne du fichier 
                Do
                    lineSrtring = fileReader.ReadLine()

                    'Si la ligne n'est pas vide il le met dans la table en spliter par le "|" 
                    If Not (lineSrtring Is Nothing) Then
                        ' A question line with fewer than four fields still loads, but the lookup
                        ' of column 3 fails when that row is drawn.
                        myString = lineSrtring.Split(CChar(sSeperator))
                        myItem = New ListViewItem(myString)
                        ListView5.Items.Add(myItem)

                    End If
                Loop While Not (lineSrtring Is Nothing)

                ' On ferme le fichier
                fileReader.Close()
            End If

            'Mise à jour STATUT 
            STATUT = True 'success
        Catch ex As Exception

        End Try
        Return STATUT
    End Function

    ''' <summary>
    ''' Closes the running question: stops the countdown, shows success or failure, fills
    ''' observation, points and time from ListView4, appends a fifteen-column record to ListView1,
    ''' clears the input fields and rewrites the whole history file.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        '##################
        'AJOUT AUTOMATIQUE 
        '##################
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text
        ' The two tests are exact opposites, so exactly one branch runs per click.
        If Reponse.Text = Tampon1Ok.Text Then
            ' Stopping the timer first freezes Chrono, so the elapsed time computed at the end of
            ' the branch matches the moment of the click.
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
            Nombre2.Visible = True

            'Revoir
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True

            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            ' BtnOperation becomes the only way forward, and Reponse stays locked so the same
            ' question cannot be scored twice.
            BtnOperation.Enabled = True
            Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
            Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
            ' Both texts are converted to numbers for the subtraction: a start of 30 with 18 left
            ' gives 12.
            Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
        End If
        If Reponse.Text <> Tampon1Ok.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False

            'Revoir

            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            BtnOperation.Enabled = True
            Reponse.Enabled = False 'Forcer de cliquer sur le boutton operation, afin d'eviter de pointer deux bagatelles

            ' Row 1 of ListView4 holds the failure observation and points; the time still uses the
            ' start value from row 0.
            Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text 'Abandon ou echecs
            Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
        End If
        '###################
        'Fin Ajout automatique
        '###################
        If ListView1.Items.Count() = 0 Then
            Dim d As ListViewItem
            ' Items.Add with a string sets column 0, and each SubItems.Add then appends the next
            ' column.
            d = ListView1.Items.Add(DateDuJour.Text)
            d.SubItems.Add(NomUtilisateur.Text)
            d.SubItems.Add(MatiereFait.Text)
            d.SubItems.Add(LessonFait.Text)
            d.SubItems.Add(NiveauFait.Text)
            d.SubItems.Add(OperationFait.Text)
            Dim reponseByte() As Byte
            Dim reponseCodeByte() As Byte
            ' DES takes an 8-byte key; the eight ASCII characters here encode to exactly 8 UTF-8
            ' bytes, which serve as both key and IV.
            reponseByte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            reponseCodeByte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desProvider As New System.Security.Cryptography.DESCryptoServiceProvider
            desProvider.Key = reponseCodeByte
            desProvider.IV = reponseCodeByte
            Dim desEncryptor As System.Security.Cryptography.ICryptoTransform
            desEncryptor = desProvider.CreateEncryptor

            Dim reponseCoderByte() As Byte
            ' TransformFinalBlock uses the provider's default CBC mode with PKCS7 padding, so the
            ' output is a whole number of 8-byte blocks: a 5-byte answer gives 8 bytes and 12
            ' Base64 characters, a 9-byte one gives 16 bytes and 24 characters, and an empty
            ' answer still gives one 8-byte block.
            reponseCoderByte = desEncryptor.TransformFinalBlock(reponseByte, 0, reponseByte.Length)
            reponseCoder = System.Convert.ToBase64String(reponseCoderByte)
            d.SubItems.Add(reponseCoder)

            Dim reponseOkByte() As Byte
            Dim reponseOkCodeByte() As Byte
            ' With the same key and IV, equal texts give equal Base64 output, so columns 6 and 7
            ' match exactly when the typed answer equals the expected one.
            reponseOkByte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            reponseOkCodeByte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desOkProvider As New System.Security.Cryptography.DESCryptoServiceProvider
            desOkProvider.Key = reponseOkCodeByte
            desOkProvider.IV = reponseOkCodeByte
            Dim desOkEncryptor As System.Security.Cryptography.ICryptoTransform
            desOkEncryptor = desOkProvider.CreateEncryptor

            Dim reponseOkCoderByte() As Byte
            reponseOkCoderByte = desOkEncryptor.TransformFinalBlock(reponseOkByte, 0, reponseOkByte.Length)
            reponseOkCoder = System.Convert.ToBase64String(reponseOkCoderByte)
            d.SubItems.Add(reponseOkCoder)

            d.SubItems.Add(EnonceFait.Text)
            d.SubItems.Add(ReponseEnonce.Text)
            d.SubItems.Add(Observation.Text)
            d.SubItems.Add(Temps.Text)
            d.SubItems.Add(Point.Text)
            d.SubItems.Add(Reste.Text)
            d.SubItems.Add(ResteOk.Text)
            ' Only the local reference is dropped; the row stays in ListView1.
            d = Nothing
        Else
            Dim d As ListViewItem
            d = ListView1.Items.Add(DateDuJour.Text)
            d.SubItems.Add(NomUtilisateur.Text)
            d.SubItems.Add(MatiereFait.Text)
            d.SubItems.Add(LessonFait.Text)
            d.SubItems.Add(NiveauFait.Text)
            d.SubItems.Add(OperationFait.Text)
            Dim reponseByte() As Byte
            Dim reponseCodeByte() As Byte
            reponseByte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            reponseCodeByte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desProvider As New System.Security.Cryptography.DESCryptoServiceProvider
            desProvider.Key = reponseCodeByte
            desProvider.IV = reponseCodeByte
            Dim desEncryptor As System.Security.Cryptography.ICryptoTransform
            desEncryptor = desProvider.CreateEncryptor

            Dim reponseCoderByte() As Byte
            reponseCoderByte = desEncryptor.TransformFinalBlock(reponseByte, 0, reponseByte.Length)
            reponseCoder = System.Convert.ToBase64String(reponseCoderByte)
            d.SubItems.Add(reponseCoder)

            Dim reponseOkByte() As Byte
            Dim reponseOkCodeByte() As Byte
            reponseOkByte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            reponseOkCodeByte = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desOkProvider As New System.Security.Cryptography.DESCryptoServiceProvider
            desOkProvider.Key = reponseOkCodeByte
            desOkProvider.IV = reponseOkCodeByte
            Dim desOkEncryptor As System.Security.Cryptography.ICryptoTransform
            desOkEncryptor = desOkProvider.CreateEncryptor

            Dim reponseOkCoderByte() As Byte
            reponseOkCoderByte = desOkEncryptor.TransformFinalBlock(reponseOkByte, 0, reponseOkByte.Length)
            reponseOkCoder = System.Convert.ToBase64String(reponseOkCoderByte)
            d.SubItems.Add(reponseOkCoder)

            d.SubItems.Add(EnonceFait.Text)
            d.SubItems.Add(ReponseEnonce.Text)
            d.SubItems.Add(Observation.Text)
            d.SubItems.Add(Temps.Text)
            d.SubItems.Add(Point.Text)
            d.SubItems.Add(Reste.Text)
            d.SubItems.Add(ResteOk.Text)
            d = Nothing
        End If
        'Operation fait
        DateDuJour.Text = CStr(Date.Now)
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clearing Reponse raises Reponse_TextChanged, which enables BtnReponse; the disable at
        ' the end of this handler must stay after this line.
        Reponse.Text = ""
        ReponseOk.Text = ""
        '###########Affichage automatique##########
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        'Operation produit
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' A StreamWriter opened without append truncates textfile1, so the file is rewritten from
        ' all of ListView1, one pipe-separated line per row; a row with fewer than fifteen columns
        ' makes Item(14) throw before Close runs.
        Dim tec As New System.IO.StreamWriter(textfile1)
        Dim ajoutLine As ListViewItem
        For Each ajoutLine In ListView1.Items
            ' The field order on each line follows the column order, so splitting a saved line on
            ' the pipe gives back the same fifteen columns.
            tec.WriteLine(ajoutLine.Text + "|" + ajoutLine.SubItems.Item(1).Text + "|" + ajoutLine.SubItems.Item(2).Text + "|" + ajoutLine.SubItems.Item(3).Text + "|" + ajoutLine.SubItems.Item(4).Text + "|" + ajoutLine.SubItems.Item(5).Text + "|" + ajoutLine.SubItems.Item(6).Text + "|" + ajoutLine.SubItems.Item(7).Text + "|" + ajoutLine.SubItems.Item(8).Text + "|" + ajoutLine.SubItems.Item(9).Text + "|" + ajoutLine.SubItems.Item(10).Text + "|" + ajoutLine.SubItems.Item(11).Text + "|" + ajoutLine.SubItems.Item(12).Text + "|" + ajoutLine.SubItems.Item(13).Text + "|" + ajoutLine.SubItems.Item(14).Text)
        Next
        tec.Close()
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Draws a new question the same way the load handler does and restarts the countdown from row
    ''' 0, column 2 of ListView4; it can only be clicked after the previous question was closed,
    ''' either by BtnReponse_Click or by the countdown.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        'On ne peut pas choisir ni changer la question
        'Il doit suivre ici

        Timer1.Start()
        ' Chrono is reset to the full start value, and at the next close Temps subtracts what is
        ' left from this.
        Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
        'operation produit
        Randomize()
        Dim resultat2 As Integer
        resultat2 = Int(20 * (Rnd() + 0))
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1 'Nombre entier compris entre 1 et 100
        Nombre1.Text = (Nombre2.Text) * resultat2
        ' Each draw is independent of the last, so the same question row can come up twice in a
        ' row.
        i = ListView5.Items.Count
        i = Int(i * (Rnd() + 0)) 'Générer automatiquement par le système
        QuestionVerbe = ListView5.Items(i)
        OperationFait.Text = QuestionVerbe.SubItems.Item(0).Text + QuestionVerbe.SubItems.Item(1).Text + QuestionVerbe.SubItems.Item(2).Text
        Tampon1Ok.Text = QuestionVerbe.SubItems.Item(3).Text
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        Reste.Enabled = True 'created
        NiveauFait.Enabled = False 'created
        Reste.Visible = False 'created
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = "" 'created
    End Sub

    ''' <summary>
    ''' Runs once per Timer1 interval while a question is open; when Chrono reaches 0 it closes the
    ''' question as a failure and records it the same way BtnReponse_Click does, using the failure
    ''' row of ListView4.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Timer
        Chrono.Text -= 1 ' C'est ecrit Chrono.Text = Chrono.Text - 1
        ' The check comes after the decrement, so a start of 1 times out on the first tick.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' The expected answer is recorded even on time-out, and whatever was typed so far
            ' becomes the typed answer.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
            ' Chrono is 0 here, so the recorded time equals the full start value.
            Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            ' As in BtnReponse_Click, both branches build the same fifteen-column row with the
            ' encrypted answers in columns 6 and 7.
            If ListView1.Items.Count() = 0 Then
                Dim d As ListViewItem
                d = ListView1.Items.Add(DateDuJour.Text)
                d.SubItems.Add(NomUtilisateur.Text)
                d.SubItems.Add(MatiereFait.Text)
                d.SubItems.Add(LessonFait.Text)
                d.SubItems.Add(NiveauFait.Text)
                d.SubItems.Add(OperationFait.Text)
                Dim reponseByte() As Byte
                Dim reponseCodeByte() As Byte
                reponseByte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                reponseCodeByte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim desProvider As New System.Security.Cryptography.DESCryptoServiceProvider
                desProvider.Key = reponseCodeByte
                desProvider.IV = reponseCodeByte
                Dim desEncryptor As System.Security.Cryptography.ICryptoTransform
                desEncryptor = desProvider.CreateEncryptor
                Dim reponseCoderByte() As Byte
                reponseCoderByte = desEncryptor.TransformFinalBlock(reponseByte, 0, reponseByte.Length)
                reponseCoder = System.Convert.ToBase64String(reponseCoderByte)
                d.SubItems.Add(reponseCoder)

                Dim reponseOkByte() As Byte
                Dim reponseOkCodeByte() As Byte
                reponseOkByte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                reponseOkCodeByte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim desOkProvider As New System.Security.Cryptography.DESCryptoServiceProvider
                desOkProvider.Key = reponseOkCodeByte
                desOkProvider.IV = reponseOkCodeByte
                Dim desOkEncryptor As System.Security.Cryptography.ICryptoTransform
                desOkEncryptor = desOkProvider.CreateEncryptor

                Dim reponseOkCoderByte() As Byte
                reponseOkCoderByte = desOkEncryptor.TransformFinalBlock(reponseOkByte, 0, reponseOkByte.Length)
                reponseOkCoder = System.Convert.ToBase64String(reponseOkCoderByte)
                d.SubItems.Add(reponseOkCoder)

                d.SubItems.Add(EnonceFait.Text)
                d.SubItems.Add(ReponseEnonce.Text)
                d.SubItems.Add(Observation.Text)
                d.SubItems.Add(Temps.Text)
                d.SubItems.Add(Point.Text)
                d.SubItems.Add(Reste.Text)
                d.SubItems.Add(ResteOk.Text)
                d = Nothing
            Else
                Dim d As ListViewItem
                d = ListView1.Items.Add(DateDuJour.Text)
                d.SubItems.Add(NomUtilisateur.Text)
                d.SubItems.Add(MatiereFait.Text)
                d.SubItems.Add(LessonFait.Text)
                d.SubItems.Add(NiveauFait.Text)
                d.SubItems.Add(OperationFait.Text)

                Dim reponseByte() As Byte
                Dim reponseCodeByte() As Byte
                reponseByte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                reponseCodeByte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim desProvider As New System.Security.Cryptography.DESCryptoServiceProvider
                desProvider.Key = reponseCodeByte
                desProvider.IV = reponseCodeByte
                Dim desEncryptor As System.Security.Cryptography.ICryptoTransform
                desEncryptor = desProvider.CreateEncryptor
                Dim reponseCoderByte() As Byte
                reponseCoderByte = desEncryptor.TransformFinalBlock(reponseByte, 0, reponseByte.Length)
                reponseCoder = System.Convert.ToBase64String(reponseCoderByte)
                d.SubItems.Add(reponseCoder)

                Dim reponseOkByte() As Byte
                Dim reponseOkCodeByte() As Byte
                reponseOkByte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                reponseOkCodeByte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim desOkProvider As New System.Security.Cryptography.DESCryptoServiceProvider
                desOkProvider.Key = reponseOkCodeByte
                desOkProvider.IV = reponseOkCodeByte
                Dim desOkEncryptor As System.Security.Cryptography.ICryptoTransform
                desOkEncryptor = desOkProvider.CreateEncryptor

                Dim reponseOkCoderByte() As Byte
                reponseOkCoderByte = desOkEncryptor.TransformFinalBlock(reponseOkByte, 0, reponseOkByte.Length)
                reponseOkCoder = System.Convert.ToBase64String(reponseOkCoderByte)
                d.SubItems.Add(reponseOkCoder)

                d.SubItems.Add(EnonceFait.Text)
                d.SubItems.Add(ReponseEnonce.Text)
                d.SubItems.Add(Observation.Text)
                d.SubItems.Add(Temps.Text)
                d.SubItems.Add(Point.Text)
                d.SubItems.Add(Reste.Text)
                d.SubItems.Add(ResteOk.Text)
                d = Nothing
            End If
            'Operation fait
            DateDuJour.Text = CStr(Date.Now)
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing Reponse raises Reponse_TextChanged and enables BtnReponse; the last steps
            ' of this block disable it again.
            Reponse.Text = ""
            ReponseOk.Text = ""
            '###########Affichage automatique##########
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            'Operation produit
            Nombre1.Text = ""
            Nombre2.Text = ""
            '#######Sauvegarde d'initialisation automatique########
            Dim tec As New System.IO.StreamWriter(textfile1)
            Dim ajoutLine As ListViewItem
            For Each ajoutLine In ListView1.Items
                tec.WriteLine(ajoutLine.Text + "|" + ajoutLine.SubItems.Item(1).Text + "|" + ajoutLine.SubItems.Item(2).Text + "|" + ajoutLine.SubItems.Item(3).Text + "|" + ajoutLine.SubItems.Item(4).Text + "|" + ajoutLine.SubItems.Item(5).Text + "|" + ajoutLine.SubItems.Item(6).Text + "|" + ajoutLine.SubItems.Item(7).Text + "|" + ajoutLine.SubItems.Item(8).Text + "|" + ajoutLine.SubItems.Item(9).Text + "|" + ajoutLine.SubItems.Item(10).Text + "|" + ajoutLine.SubItems.Item(11).Text + "|" + ajoutLine.SubItems.Item(12).Text + "|" + ajoutLine.SubItems.Item(13).Text + "|" + ajoutLine.SubItems.Item(14).Text)
            Next
            tec.Close()
            BtnReponse.Enabled = False
            ' On time-out TempsFini is shown in place of TexteRater, and BtnOperation is left as
            ' the only way to the next question.
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to Reponse, including the clearing done by the handlers, enables BtnReponse, so
    ''' every handler that clears Reponse disables the button afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
