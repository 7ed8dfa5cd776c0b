#Region "Imports"

Imports System.IO
Imports WMPLib
Imports System.Threading
Imports AxAcroPDFLib
Imports AxWMPLib
Imports System.IO.Compression
Imports System.Security.Cryptography
Imports System.Text
Imports System.Convert

#End Region

Partial Public Class C1DevoirTIC
    Inherits System.Windows.Forms.Form

#Region "Déclaration des variables"

    ''' <summary>
    ''' i is the question index. Load and BtnOperation_Click set it at random to a value from 0 to
    ''' the ListView5 count minus one.
    ''' </summary>
    Dim i, d As Integer
    ''' <summary>
    ''' Set to row 1 of ListView4 when the countdown expires.
    ''' </summary>
    Dim item4 As ListViewItem

    ' codage
    Dim reponseCoder As String
    ''' <summary>
    ''' reponseCoder and reponseOkCoder hold the last Base64 ciphertexts of the typed and expected
    ''' answers, and are overwritten with each record.
    ''' </summary>
    Dim reponseOkCoder As String

    ''' <summary>
    ''' Controls are declared WithEvents so the Handles clauses of this class bind to them. All
    ''' exercise state lives in their Text, Visible and Enabled values.
    ''' </summary>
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
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds the question bank read from C1QuestionTIC.txt: column 0 is the question and column 1
    ''' the expected answer.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

#End Region

#Region "Chargement"

    ''' <summary>
    ''' Loads the five lists and fills the subject, lesson and countdown start from fixed rows. It
    ''' then draws two random numbers and a random question, and starts the countdown with answer
    ''' entry enabled. Any missing row or column at those fixed indices makes Load throw.
    ''' </summary>
    Private Sub C1DevoirTIC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The title is set to the assembly name, and the same assignment is repeated after each
        ' load.
        Text = My.Application.Info.AssemblyName


        '-------------------------------Chemin normal--------------------------------------

        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Text = My.Application.Info.AssemblyName

        ' Here the subject and lesson lists come from Matiere.txt and Lecon.txt.
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Text = My.Application.Info.AssemblyName

        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Text = My.Application.Info.AssemblyName

        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Text = My.Application.Info.AssemblyName

        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\C1QuestionTIC.txt", "|")


        ' The level combo holds a single level, "1", which is selected and stored as column 4 of
        ' each record.
        NiveauFait.Items.Add("1")
        NiveauFait.Text = NiveauFait.Items(0) 'affiche l'élément en position 0 de NiveauFait dans la zone de texte de la combobox

        ' This is the starting state: all feedback is hidden, the masking box is shown, and answer
        ' entry and both buttons are disabled. Most of this is reversed once the question has been
        ' drawn below.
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

        ' Date.Now is converted to text in the current culture and stored as column 0 of each
        ' record.
        DateDuJour.Text = Date.Now
        ' The login name comes from the Identification form and becomes column 1 of each record.
        NomUtilisateur.Text = Identification.Login.Text
        ' The subject is row 4 of ListView2, so Matiere.txt needs at least 5 lines.
        MatiereFait.Text = ListView2.Items(4).SubItems(0).Text
        ' The lesson is column 4 of row 1 of ListView3, so that line needs at least five
        ' '|'-separated fields.
        LessonFait.Text = ListView3.Items(1).SubItems(4).Text

        ' i is still 0 here, so ListView5 must hold at least one question. The random pick below
        ' replaces this value.
        C1QuestionTIC = ListView5.Items(i)

        ' Starts the countdown handled by Timer1_Tick. Chrono gets its start value from ListView4
        ' row 0, column 2 on the next line.
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Dim c As Integer ' declence nouvelle variable
        'Début aléatoire des 2 nombres
        Randomize()

        c = Int(20 * (Rnd() + 0)) ' renvoie un entier choisi au hasard entre 0 et 19
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1 ' on multiplie par 100 pour renvoyer un entier de 1 à 100
        ' Text times integer is evaluated numerically. Nombre2 "37" and c 5 give Nombre1 "185", so
        ' Nombre1 is a multiple of Nombre2 between 0 and 1900.
        Nombre1.Text = Nombre2.Text * c

        i = ListView5.Items.Count

        ' Int(count * Rnd) gives an index from 0 to count - 1. With 8 questions and Rnd returning
        ' 0.99 it gives 7.
        i = Int(i * (Rnd() + 0))
        C1QuestionTIC = ListView5.Items(i)
        OperationFait.Text = C1QuestionTIC.SubItems(0).Text
        ' Tampon1Ok receives the expected answer that both grading and the timeout compare
        ' against.
        Tampon1Ok.Text = C1QuestionTIC.SubItems(1).Text

        ImageRater.Visible = False

        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False

        ' The masking box is removed and typing is enabled. BtnReponse waits for
        ' Reponse_TextChanged.
        masquer.Visible = False
        Reponse.Enabled = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible = True
        ' The level is locked while the question runs. Grading or the timeout unlocks it.
        NiveauFait.Enabled = False
        Reste.Visible = False

        ReponseOk.Text = ""
        Reponse.Text = ""
    End Sub

#End Region

#Region "Importation"

    ''' <summary>
    ''' Reads a '|'-separated file into ListView1, one item per line, with field 0 as the item text
    ''' and the remaining fields as subitems. It returns True when nothing threw. Fill_TreeView2 to
    ''' Fill_TreeView5 follow the same steps for their own lists.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim myarray() As String
        Dim MyAl As New ArrayList
        Dim res As Boolean
        Dim oneitem As ListViewItem
        res = False
        Try
            Dim monSR As StreamReader
            Dim maligne As String

            maligne = ""

            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator parameter is replaced by '|' before use.
            sSeperator = "|"
            ' A missing or locked file makes this constructor throw. The empty Catch then returns
            ' False and the list stays as it was.
            monSR = New StreamReader(sPath)
            ' File.Exists returns a Boolean. Comparing it with 0 converts True to -1, so the test
            ' holds when the file exists.
            If System.IO.File.Exists(sPath) <> 0 Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    ' ReadLine returns Nothing at the end of the file, which ends the loop. An
                    ' empty file adds no items.
                    maligne = monSR.ReadLine
                    If maligne IsNot Nothing Then
                        ' CType turns the one-character string into the '|' Char. Split keeps
                        ' empty fields, so "a||b" yields three columns.
                        myarray = maligne.Split(CType(sSeperator, Char))
                        oneitem = New ListViewItem(myarray)
                        ListView1.Items.Add(oneitem)
                    End If
                Loop Until maligne Is Nothing

                monSR.Close()

            End If
            ' This line is reached only when the file was read to its end without an exception.
            res = True
        Catch e As Exception
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Loads ListView2, the subject list that Load reads at row 4. The empty-path fallback is
    ''' textfile2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim myarray() As String
        Dim MyAl As New ArrayList
        Dim res As Boolean
        Dim oneitem As ListViewItem
        res = False
        Try
            Dim monSR As StreamReader
            Dim maligne As String
            maligne = ""

            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"
            monSR = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) <> 0 Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True


                Do
                    maligne = monSR.ReadLine
                    If maligne IsNot Nothing Then
                        myarray = maligne.Split(CType(sSeperator, Char))
                        oneitem = New ListViewItem(myarray)
                        ListView2.Items.Add(oneitem)
                    End If

                Loop Until maligne Is Nothing

                monSR.Close()

            End If
            res = True
        Catch e As Exception
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Loads ListView3, the lesson list that Load reads at row 1, column 4. The empty-path fallback
    ''' is textfile3.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim myarray() As String
        Dim MyAl As New ArrayList
        Dim res As Boolean
        Dim oneitem As ListViewItem
        res = False
        Try
            Dim monSR As StreamReader
            Dim maligne As String
            maligne = ""

            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"
            monSR = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) <> 0 Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True


                Do
                    maligne = monSR.ReadLine
                    If maligne IsNot Nothing Then
                        myarray = maligne.Split(CType(sSeperator, Char))
                        oneitem = New ListViewItem(myarray)
                        ListView3.Items.Add(oneitem)
                    End If

                Loop Until maligne Is Nothing

                monSR.Close()

            End If
            res = True
        Catch e As Exception
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Loads ListView4. Row 0 gives the success observation, the points and the countdown start;
    ''' row 1 gives the failure observation and points. The empty-path fallback is textfile4.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim myarray() As String
        Dim MyAl As New ArrayList
        Dim res As Boolean
        Dim oneitem As ListViewItem
        res = False
        Try
            Dim monSR As StreamReader
            Dim maligne As String
            maligne = ""

            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"
            monSR = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) <> 0 Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True


                Do
                    maligne = monSR.ReadLine
                    If maligne IsNot Nothing Then
                        myarray = maligne.Split(CType(sSeperator, Char))
                        oneitem = New ListViewItem(myarray)
                        ListView4.Items.Add(oneitem)
                    End If

                Loop Until maligne Is Nothing

                monSR.Close()

            End If
            res = True
        Catch e As Exception
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Loads ListView5, the question bank, with textfile5 as the empty-path fallback.
    ''' BtnOperation_Click draws its questions from here.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim myarray() As String
        Dim MyAl As New ArrayList
        Dim res As Boolean
        Dim oneitem As ListViewItem
        res = False
        Try
            Dim monSR As StreamReader
            Dim maligne As String
            maligne = ""

            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"
            monSR = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) <> 0 Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True


                Do
                    maligne = monSR.ReadLine
                    If maligne IsNot Nothing Then
                        myarray = maligne.Split(CType(sSeperator, Char))
                        oneitem = New ListViewItem(myarray)
                        ListView5.Items.Add(oneitem)
                    End If

                Loop Until maligne Is Nothing

                monSR.Close()

            End If
            res = True
        Catch e As Exception
        End Try
        Return res
    End Function

#End Region

#Region "Boutons"

#Region "Btn Réponse"

    ''' <summary>
    ''' Grades the answer and sets the feedback. It then appends a 15-column record to ListView1
    ''' with both answers encrypted, clears the entry boxes and saves the whole list to textfile1.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' The expected answer is revealed, and both the typed and the expected answers are copied
        ' into the clear-text fields stored in the record.
        ReponseOk.Text = Tampon1Ok.Text
        EnonceFait.Text = Reponse.Text
        ReponseEnonce.Text = ReponseOk.Text

        ' This is an exact, case-sensitive string match, so "12 " with a trailing space does not
        ' equal "12".
        If Reponse.Text = Tampon1Ok.Text Then

            ' Stopping the timer freezes Chrono, so the time below reflects the moment of
            ' answering.
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True

            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False

            ' Reponse2 is disabled along with Reponse, and Nombre2 is made visible on success.
            Reponse2.Enabled = False
            Nombre2.Visible = True

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True

            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False

            BtnOperation.Enabled = True
            NiveauFait.Enabled = True

            ' On success, the observation and points come from row 0 of ListView4.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' This is a numeric subtraction of text values: a start of 90 with 75 left stores 15.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If

        ' This is a separate test rather than an Else. Reponse is unchanged between the two tests,
        ' so exactly one block runs.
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

            ' On failure, the observation and points come from row 1, but the time is still
            ' measured from row 0's start value.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If


        '-------Enregistrement typique des données------------

        If ListView1.Items.Count = 0 Then
            ' Record columns in order are date, user, subject, lesson, level, question, encrypted
            ' answer, encrypted expected answer, statement, expected copy, observation, time,
            ' points, Reste and ResteOk. The save loop below writes exactly these 15.
            Dim item1 As ListViewItem

            ' Items.Add returns the new item, so each SubItems.Add that follows becomes the next
            ' column after the date in column 0.
            item1 = ListView1.Items.Add(DateDuJour.Text)
            item1.SubItems.Add(NomUtilisateur.Text)
            item1.SubItems.Add(MatiereFait.Text)
            item1.SubItems.Add(LessonFait.Text)
            item1.SubItems.Add(NiveauFait.Text)
            item1.SubItems.Add(OperationFait.Text)
            '----------------------------les 2 premières techniques codants la variable Réponse------------------------------

            'Données
            Dim donneesAChiffrerEnByte() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

            'Cle
            Dim maCleEnByte() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            'On va utiliser un objet "DESCryptoServiceProvider"
            ' ce dernier accepte en entree des informations en binaire
            Dim monChiffreur As DESCryptoServiceProvider = New DESCryptoServiceProvider()


            'DES utilise une clé de 64 bits dont seulement 56 bits
            'seront utilisees (les 8 bits de poids faible des octets seront ignores) c'est pour cela qu'on vous demande une clé de 8 caractères soit 64 bits, fusionné dans le premier et dernier byte et non utilisé au final.
            monChiffreur.Key = maCleEnByte
            'DES est un algorithme de chiffrement par "bloc" . Le vecteur initial est
            'une du premier cryptogramme ce qui permet d'eviter que deux enonces d'un meme texte produisent 
            'le meme cryptogramme a la maniere d'un CBC
            'cf http://www.crypto-it.net/fr/cryptographie_symetrique/mode_operatoire_des.html
            monChiffreur.IV = maCleEnByte


            'On cree maintenant le "chiffreur"
            Dim chiffreur1 As ICryptoTransform = monChiffreur.CreateEncryptor()

            'On chiffre maintenant les donnees
            Dim chiffre1() As Byte = chiffreur1.TransformFinalBlock(donneesAChiffrerEnByte, 0, donneesAChiffrerEnByte.Length)

            '----------------------------le code pour reconstituer les variables

            reponseCoder = Convert.ToBase64String(chiffre1)
            ' This is column 6. With the default CBC mode and PKCS7 padding, the ciphertext length
            ' is the UTF-8 length rounded up past the next multiple of 8. So 3 bytes give 8 and 8
            ' bytes give 16, which Base64 turns into 12 or 24 characters.
            item1.SubItems.Add(reponseCoder)

            '^ Necessaire car l'ecriture normale dans un fichier genere 
            'des caracteres parasites


            '---------------------------------------

            'Données
            Dim donneesAChiffrerEnByte2() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

            'Cle
            Dim maCleEnByte2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

            ' on va utiliser un objet "DESCryptoServiceProvider"
            ' ce dernier accepte en entrée des informations en binaire
            Dim monChiffreur2 As DESCryptoServiceProvider = New DESCryptoServiceProvider()

            ' The second encryptor uses the same bytes for key and IV as the first, so both
            ' columns decode with one key.
            monChiffreur2.Key = maCleEnByte2
            monChiffreur2.IV = maCleEnByte2

            Dim chiffreur2 As ICryptoTransform = monChiffreur2.CreateEncryptor()

            Dim chiffre2() As Byte = chiffreur2.TransformFinalBlock(donneesAChiffrerEnByte2, 0, donneesAChiffrerEnByte2.Length)

            reponseOkCoder = Convert.ToBase64String(chiffre2)

            ' Column 7 holds the expected answer in the same encoding.
            item1.SubItems.Add(reponseOkCoder)

            ' Columns 8 to 14 are stored as plain text.
            item1.SubItems.Add(EnonceFait.Text)
            item1.SubItems.Add(ReponseEnonce.Text)
            item1.SubItems.Add(Observation.Text)
            item1.SubItems.Add(Temps.Text)
            item1.SubItems.Add(Point.Text)
            item1.SubItems.Add(Reste.Text)
            item1.SubItems.Add(ResteOk.Text)
            item1 = Nothing

        Else
            ' Builds the same 15 columns as the first branch, for when ListView1 already has rows.
            Dim item2 As ListViewItem
            item2 = ListView1.Items.Add(DateDuJour.Text)
            item2.SubItems.Add(NomUtilisateur.Text)
            item2.SubItems.Add(MatiereFait.Text)
            item2.SubItems.Add(LessonFait.Text)
            item2.SubItems.Add(NiveauFait.Text)
            item2.SubItems.Add(OperationFait.Text)
            '----------------------------les 2 premières techniques codants la variable Réponse------------------------------

            'Données
            Dim donneesAChiffrerEnByte As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

            'Cle
            Dim maCleEnByte As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")



            ' Fresh DES objects are created for each value, and each gets the same key and IV
            ' bytes.
            Dim monChiffreur3 As DESCryptoServiceProvider = New DESCryptoServiceProvider()

            monChiffreur3.Key = maCleEnByte
            monChiffreur3.IV = maCleEnByte

            Dim chiffreur3 As ICryptoTransform = monChiffreur3.CreateEncryptor()

            Dim chiffre3 As Byte() = chiffreur3.TransformFinalBlock(donneesAChiffrerEnByte, 0, donneesAChiffrerEnByte.Length)

            reponseCoder = Convert.ToBase64String(chiffre3)


            ' Column 6 for this branch.
            item2.SubItems.Add(reponseCoder)


            '---------------------------------------

            Dim donneesAChiffrerEnByte2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

            Dim maCleEnByte2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

            Dim monChiffreur4 As DESCryptoServiceProvider = New DESCryptoServiceProvider()

            monChiffreur4.Key = maCleEnByte2
            monChiffreur4.IV = maCleEnByte2

            Dim chiffreur4 As ICryptoTransform = monChiffreur4.CreateEncryptor()

            Dim chiffre4 As Byte() = chiffreur4.TransformFinalBlock(donneesAChiffrerEnByte2, 0, donneesAChiffrerEnByte2.Length)

            reponseOkCoder = Convert.ToBase64String(chiffre4)

            ' Column 7 for this branch.
            item2.SubItems.Add(reponseOkCoder)

            item2.SubItems.Add(EnonceFait.Text)
            item2.SubItems.Add(ReponseEnonce.Text)
            item2.SubItems.Add(Observation.Text)
            item2.SubItems.Add(Temps.Text)
            item2.SubItems.Add(Point.Text)
            item2.SubItems.Add(Reste.Text)
            item2.SubItems.Add(ResteOk.Text)
            item2 = Nothing

        End If

        ' The date and user are refreshed for the next record.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""

        ' Clearing Reponse fires Reponse_TextChanged, which enables BtnReponse. The button is
        ' disabled again at the end of this method.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""


        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' StreamWriter truncates textfile1, so after the loop the file holds exactly the rows of
        ' ListView1, startup rows included. A row with fewer than 15 columns throws at
        ' SubItems(14).
        Dim oSW As New StreamWriter(textfile1)

        For Each it1k As ListViewItem In ListView1.Items
            ' Fields are joined with '|', matching the split in Fill_TreeView, so the file can be
            ' loaded back into the same columns.
            oSW.WriteLine(it1k.Text & "|" & it1k.SubItems(1).Text & "|" & it1k.SubItems(2).Text & "|" & it1k.SubItems(3).Text & "|" & _
                          it1k.SubItems(4).Text & "|" & it1k.SubItems(5).Text & "|" & it1k.SubItems(6).Text & "|" & it1k.SubItems(7).Text & "|" & _
                          it1k.SubItems(8).Text & "|" & it1k.SubItems(9).Text & "|" & it1k.SubItems(10).Text & "|" & it1k.SubItems(11).Text & "|" & _
                          it1k.SubItems(12).Text & "|" & it1k.SubItems(13).Text & "|" & it1k.SubItems(14).Text)
        Next
        oSW.Close()
        ' This must follow the clearing above, otherwise the TextChanged raised by clearing
        ' Reponse would leave the button enabled.
        BtnReponse.Enabled = False

    End Sub

#End Region

#Region "BtnOpération"

    ''' <summary>
    ''' Starts a new question: it restarts the countdown, draws new numbers and a random question,
    ''' hides the previous feedback and enables typing.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Dim c As Integer 'déclence nouvelle variable
        'Début aléatoire des 2 nombres
        Randomize()
        c = Int(20 * (Rnd() + 0)) ' renvoie un entier choisi au hasard entre 0 et 19
        Nombre2.Text = Int(100 * (Rnd() + 0)) + 1 ' on multiplie par 100 pour renvoyer un entier de 1 à 100
        ' This is the same derivation as in Load: Nombre2 from 1 to 100, c from 0 to 19, and
        ' Nombre1 their product.
        Nombre1.Text = Nombre2.Text * c
        '---------------------------------------------------------
        i = ListView5.Items.Count
        ' Picks an index from 0 to count - 1, and throws when ListView5 is empty.
        i = Int(i * (Rnd() + 0))
        C1QuestionTIC = ListView5.Items(i)
        OperationFait.Text = C1QuestionTIC.SubItems(0).Text
        Tampon1Ok.Text = C1QuestionTIC.SubItems(1).Text


        ImageRater.Visible = False

        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False

        masquer.Visible = False
        ' BtnOperation stays off until grading or the timeout enables it.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Reste is enabled but stays hidden.
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True

        ' Reponse was emptied when the last record was saved, so setting it empty again raises no
        ' TextChanged. BtnReponse therefore stays off until the user types.
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""

    End Sub

#End Region

#End Region

#Region "Temps"

    ''' <summary>
    ''' Counts Chrono down on each tick. At 0 it treats the question as failed and writes the same
    ''' 15-column record as BtnReponse_Click. It then clears the inputs, saves textfile1 and enables
    ''' BtnOperation.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The text is converted to a number and back: "10" becomes "9".
        Chrono.Text -= 1

        ' This is a numeric comparison, so "0" matches. Stopping the timer on the next line
        ' prevents another pass.
        If Chrono.Text = 0 Then

            Timer1.Stop()
            ' The expected answer is shown, and both answers are copied to the clear-text fields,
            ' as in grading.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text
            ReponseEnonce.Text = ReponseOk.Text
            ImageRater.Visible = True
            TempsFini.Visible = True

            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' item4 keeps row 1 of ListView4, and the next lines read that same row directly.
            item4 = ListView4.Items(1)

            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 here, so Temps gets the whole start value, for example 90.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            If ListView1.Items.Count = 0 Then
                Dim item1 As ListViewItem

                ' This is the first record in an empty list, with the same column layout as
                ' BtnReponse_Click.
                item1 = ListView1.Items.Add(DateDuJour.Text)
                item1.SubItems.Add(NomUtilisateur.Text)
                item1.SubItems.Add(MatiereFait.Text)
                item1.SubItems.Add(LessonFait.Text)
                item1.SubItems.Add(NiveauFait.Text)
                item1.SubItems.Add(OperationFait.Text)
                '----------------------------les 2 premières techniques codants la variable Réponse------------------------------

                'Données
                Dim donneesAChiffrerEnByte() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                'Cle
                Dim maCleEnByte() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                '////////////////////////////////////////////////////////////////////////

                ' on va utiliser un objet "DESCryptoServiceProvider"
                ' ce dernier accepte en entrée des informations en binaire
                Dim monChiffreur As DESCryptoServiceProvider = New DESCryptoServiceProvider()

                '////////////////////////////////////////////////////////////////////////

                ' DES utilise une clé de 64 bits dont seulement 56 bits
                ' seront utilisées (les 8 bits de poids faible des octets seront ignorés)
                monChiffreur.Key = maCleEnByte
                ' DES est un algorithme de chiffrement par "bloc" . Le vecteur initial est
                ' une du premier cryptogramme ce qui permet d'eviter que deux enonçés d'un même texte produisent 
                ' le même cryptogramme à la manière d'un CBC
                ' cf http://www.crypto-it.net/fr/cryptographie_symetrique/mode_operatoire_des.html
                monChiffreur.IV = maCleEnByte

                '////////////////////////////////////////////////////////////////////////

                ' On crée maintenant le "chiffreur"
                Dim chiffreur1 As ICryptoTransform = monChiffreur.CreateEncryptor()

                ' On chiffre maintenant les données
                Dim chiffre1() As Byte = chiffreur1.TransformFinalBlock(donneesAChiffrerEnByte, 0, donneesAChiffrerEnByte.Length)

                '////////////////////////////////////////////////////////////////////////
                ' ^ Nécessaire car l'ecriture normale dans un fichier genere 
                ' des caracteres parasites
                reponseCoder = Convert.ToBase64String(chiffre1)
                ' Column 6 holds the Base64 of the DES ciphertext of the typed answer.
                item1.SubItems.Add(reponseCoder)

                '---------------------------------------

                'Données
                Dim donneesAChiffrerEnByte2() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                'Cle
                Dim maCleEnByte2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                '////////////////////////////////////////////////////////////////////////

                ' on va utiliser un objet "DESCryptoServiceProvider"
                ' ce dernier accepte en entrée des informations en binaire
                Dim monChiffreur2 As DESCryptoServiceProvider = New DESCryptoServiceProvider()

                '////////////////////////////////////////////////////////////////////////

                ' DES utilise une clé de 64 bits dont seulement 56 bits
                ' seront utilisées (les 8 bits de poids faible des octets seront ignorés)
                monChiffreur2.Key = maCleEnByte2
                ' DES est un algorithme de chiffrement par "bloc" . Le vecteur initial est
                ' une du premier cryptogramme ce qui permet d'eviter que deux enonçés d'un même texte produisent 
                ' le même cryptogramme à la manière d'un CBC
                ' cf http://www.crypto-it.net/fr/cryptographie_symetrique/mode_operatoire_des.html
                monChiffreur2.IV = maCleEnByte2

                '////////////////////////////////////////////////////////////////////////

                ' On crée maintenant le "chiffreur"
                Dim chiffreur2 As ICryptoTransform = monChiffreur2.CreateEncryptor()

                ' On chiffre maintenant les données
                Dim chiffre2() As Byte = chiffreur2.TransformFinalBlock(donneesAChiffrerEnByte2, 0, donneesAChiffrerEnByte2.Length)


                reponseOkCoder = Convert.ToBase64String(chiffre2)


                ' Column 7 holds the expected answer, encoded the same way.
                item1.SubItems.Add(reponseOkCoder)


                item1.SubItems.Add(EnonceFait.Text)
                item1.SubItems.Add(ReponseEnonce.Text)
                item1.SubItems.Add(Observation.Text)
                item1.SubItems.Add(Temps.Text)
                item1.SubItems.Add(Point.Text)
                item1.SubItems.Add(Reste.Text)
                item1.SubItems.Add(ResteOk.Text)
                item1 = Nothing

            Else
                Dim item2 As ListViewItem
                ' Builds the same record, for when ListView1 already has rows.
                item2 = ListView1.Items.Add(DateDuJour.Text)
                item2.SubItems.Add(NomUtilisateur.Text)
                item2.SubItems.Add(MatiereFait.Text)
                item2.SubItems.Add(LessonFait.Text)
                item2.SubItems.Add(NiveauFait.Text)
                item2.SubItems.Add(OperationFait.Text)
                '------------------------------------------------------------------------
                'Données
                Dim donneesAChiffrerEnByte3() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                'Cle
                Dim maCleEnByte3() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                ' on va utiliser un objet "DESCryptoServiceProvider"
                ' ce dernier accepte en entrée des informations en binaire
                Dim monChiffreur3 As DESCryptoServiceProvider = New DESCryptoServiceProvider()

                ' DES utilise une clé de 64 bits dont seulement 56 bits
                ' seront utilisées (les 8 bits de poids faible des octets seront ignorés)
                monChiffreur3.Key = maCleEnByte3
                ' DES est un algorithme de chiffrement par "bloc" . Le vecteur initial est
                ' une du premier cryptogramme ce qui permet d'eviter que deux enonçés d'un même texte produisent 
                ' le même cryptogramme à la manière d'un CBC
                ' cf http://www.crypto-it.net/fr/cryptographie_symetrique/mode_operatoire_des.html
                monChiffreur3.IV = maCleEnByte3

                ' On crée maintenant le "chiffreur"
                Dim chiffreur3 As ICryptoTransform = monChiffreur3.CreateEncryptor()

                ' On chiffre maintenant les données
                Dim chiffre3() As Byte = chiffreur3.TransformFinalBlock(donneesAChiffrerEnByte3, 0, donneesAChiffrerEnByte3.Length)

                reponseCoder = Convert.ToBase64String(chiffre3)


                ' Column 6 for this branch.
                item2.SubItems.Add(reponseCoder)




                '-----------------------------------------------------
                'Données
                Dim donneesAChiffrerEnByte4() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                'Cle
                Dim maCleEnByte4() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                '////////////////////////////////////////////////////////////////////////

                ' on va utiliser un objet "DESCryptoServiceProvider"
                ' ce dernier accepte en entrée des informations en binaire
                Dim monChiffreur4 As DESCryptoServiceProvider = New DESCryptoServiceProvider()

                ' DES utilise une clé de 64 bits dont seulement 56 bits
                ' seront utilisées (les 8 bits de poids faible des octets seront ignorés)
                monChiffreur4.Key = maCleEnByte4
                ' DES est un algorithme de chiffrement par "bloc" . Le vecteur initial est
                ' une du premier cryptogramme ce qui permet d'eviter que deux enonçés d'un même texte produisent 
                ' le même cryptogramme à la manière d'un CBC
                ' cf http://www.crypto-it.net/fr/cryptographie_symetrique/mode_operatoire_des.html
                monChiffreur4.IV = maCleEnByte4

                ' On crée maintenant le "chiffreur"
                Dim chiffreur4 As ICryptoTransform = monChiffreur4.CreateEncryptor()

                ' On chiffre maintenant les données
                Dim chiffre4() As Byte = chiffreur4.TransformFinalBlock(donneesAChiffrerEnByte4, 0, donneesAChiffrerEnByte4.Length)
                ' ^ Nécessaire car l'ecriture normale dans un fichier genere 
                ' des caracteres parasites
                reponseOkCoder = Convert.ToBase64String(chiffre4)

                ' Column 7 for this branch.
                item2.SubItems.Add(reponseOkCoder)


                item2.SubItems.Add(EnonceFait.Text)
                item2.SubItems.Add(ReponseEnonce.Text)
                item2.SubItems.Add(Observation.Text)
                item2.SubItems.Add(Temps.Text)
                item2.SubItems.Add(Point.Text)
                item2.SubItems.Add(Reste.Text)
                item2.SubItems.Add(ResteOk.Text)
                item2 = Nothing

            End If

            ' The date and user are refreshed for the next record.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""

            ' This clearing raises TextChanged and enables BtnReponse. The button is switched off
            ' after the save below.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""

            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""

            Nombre1.Text = ""
            Nombre2.Text = ""

            ' Sauvegarde du tableau dans une liste

            Dim oSW As New StreamWriter(textfile1)

            ' Each row of ListView1 becomes one '|'-joined line of 15 fields, written after the
            ' StreamWriter has truncated textfile1.
            For Each it1k As ListViewItem In ListView1.Items
                oSW.WriteLine(it1k.Text & "|" & it1k.SubItems(1).Text & "|" & it1k.SubItems(2).Text & "|" & it1k.SubItems(3).Text & "|" & _
                              it1k.SubItems(4).Text & "|" & it1k.SubItems(5).Text & "|" & it1k.SubItems(6).Text & "|" & it1k.SubItems(7).Text & "|" & _
                              it1k.SubItems(8).Text & "|" & it1k.SubItems(9).Text & "|" & it1k.SubItems(10).Text & "|" & it1k.SubItems(11).Text & "|" & _
                              it1k.SubItems(12).Text & "|" & it1k.SubItems(13).Text & "|" & it1k.SubItems(14).Text)
            Next
            oSW.Close()
            ' Answering stays blocked until the next question, and BtnOperation becomes the only
            ' way forward.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If


    End Sub

#End Region

#Region "Reponse"

    ''' <summary>
    ''' Any change to Reponse, whether typed or set by code, enables BtnReponse. The grading and
    ''' timeout handlers disable it again after saving.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

#End Region

End Class
