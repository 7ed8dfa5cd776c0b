Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaireDevoirAnalyseGrammaticale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control fields shared by the level setup and the answer check. WithEvents lets the Handles
    ''' clauses bind to them, so renaming one unbinds its handlers.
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
    ''' <summary>
    ''' Ticks while a question is open; both handlers here start it when a question begins, and the
    ''' answer check stops it.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Holds the remaining countdown as text, loaded from ListView4 and read back as a number to
    ''' compute the time used.
    ''' </summary>
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    ''' <summary>
    ''' Receives the statement prefix joined with the pupil's answer; ReponseEnonce gets the same
    ''' prefix joined with the solution.
    ''' </summary>
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' In-memory history of result rows, written whole to textfile1 after each answer.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Scoring table. Row 0 holds the observation and points for a right answer plus the time limit
    ''' in column 2; row 1 holds the observation and points for a wrong answer.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView17 As System.Windows.Forms.ListView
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
    ''' <summary>
    ''' Question bank. Each row carries the question, expected answer and statement prefix for every
    ''' level in columns 0 to 9, so level 2 needs all ten, and the list must not be empty.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    Dim i As Integer
    Dim y As Integer
    Dim z As Integer
    Dim p As Integer
    Dim q As Integer
    Dim k As Integer
    Dim m As Integer
    Dim n As Integer
    Dim o As Integer
    Dim x As Integer
    Dim r As Integer
    Dim u As Integer
    Dim d As Integer
    ''' <summary>
    ''' Base64 cipher texts of the pupil's answer and of the expected answer, kept as fields and
    ''' overwritten each time a row is saved.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String

    ''' <summary>
    ''' Starts a timed question as soon as a level is chosen, so one choice both sets the difficulty
    ''' and launches the first question. Indexes 0, 1 and 2 each have a block, and -1 does nothing.
    ''' Each block finishes by disabling NiveauFait, which keeps the level fixed while the question
    ''' is open. Changing Enabled does not change SelectedIndex, so this handler does not fire again
    ''' from that line.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        'Chargement Niveau
        If NiveauFait.SelectedIndex() = 0 Then

            ' Démarrage Compteur
            Timer1.Start()

            ' Récupération Enonce, Solution, Observation, Point
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            ' Pour le 1er niveau ******************************************************
            ' Réinitaliser Compteur Génération random
            Randomize()
            ' After Randomize seeds Rnd from the system timer, the multiplier Int(20 * Rnd) lies
            ' between 0 and 19 and Nombre2 between 1 and 100. Nombre1 is their product, so 12 and
            ' 4 give "48"; the text-to-number conversion relies on late binding.
            Dim valeurEntière As Integer
            ' Générer Random Multiplicateur
            valeurEntière = Int(20 * Rnd() + 0)
            ' Générer Random Nombre2
            Nombre2.Text = Int((100) * Rnd() + 0) + 1
            ' Calcul Multiplication Nombre1 et Multiplicateur
            Nombre1.Text = Nombre2.Text * valeurEntière
            ' Créer Variable Compteur pour Chaque ListView
            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            ' From here valeurEntière stops holding the multiplier and becomes the bound for the
            ' ListView8 index.
            valeurEntière = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1
            d = ListView17.Items.Count - 1
            ' Choisir Aléatoirement Verbe, Multiplicateur, Groupe Nominal Sujet, Complément,  Adverbe, Determinant, Adjectif, Reponse
            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            valeurEntière = Int(valeurEntière * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)
            d = Int(d * Rnd() + 0)
            ' Récupération Définition, Exemple, Lien Image, Enoncé, Solution pour le mot
            QuestionLettreMot = ListView5.Items(i)
            ' Level 0 uses column 0 as the question and column 1 as the expected answer. The
            ' answer is held in Tampon1Ok until the answer check copies it into ReponseOk.
            OperationFait.Text = QuestionLettreMot.SubItems(0).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(1).Text
            ' Masquer Image et Texte Résultat
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' Affecter Boutton Recommencer, Saisie Réponse
            Reponse.Enabled = True
            ' Both buttons stay disabled while the question is open; the answer check re-enables
            ' BtnOperation and NiveauFait.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            ' Afficher Compteur
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ' Remttre à zéro les réponse
            Reste.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        'Chargement Niveau
        If NiveauFait.SelectedIndex() = 1 Then

            ' Démarrage Compteur
            Timer1.Start()

            ' Récupération Enonce, Solution, Observation, Point
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            ' Pour le 2ème niveau ******************************************************
            ' Réinitaliser Compteur Génération random
            Randomize()
            ' Générer Multiplicateur, Nombre1 et Nombre2
            Nombre1.Text = Int((10000) * Rnd() + 0)
            Nombre2.Text = Int((100) * Rnd() + 0) + 1
            ' Créer Variable Compteur pour Chaque ListView
            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1
            ' Choisir Aléatoirement Verbe, Multiplicateur, Groupe Nominal Sujet, Complément,  Adverbe, Determinant, Adjectif, Reponse
            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            k = Int(k * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)
            ' Récupération Définition, Exemple, Lien Image, Enoncé, Solution pour le mot
            QuestionLettreMot = ListView5.Items(i)
            ' Level 1 reads the question from column 3 and the expected answer from column 4; the
            ' answer check later takes its prefix from column 5.
            OperationFait.Text = QuestionLettreMot.SubItems(3).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(4).Text
            ' Masquer Image et Texte Résultat
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Afficher Saisie Réponse
            Reponse.Enabled = True
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            ' Levels 1 and 2 also make both buttons visible and then disable them, so they show
            ' greyed out until the answer check.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' Désafficher Bouton
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            ' Afficher Compteur
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ' Remttre à zéro les réponse
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        'Chargement Niveau
        If NiveauFait.SelectedIndex() = 2 Then

            ' Démarrage Compteur
            Timer1.Start()

            ' Récupération Enonce, Solution, Observation, Point
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            ' Pour le 3ème niveau ******************************************************
            ' Réinitaliser Compteur Génération random
            Randomize()
            ' Générer Multiplicateur, Nombre1 et Nombre2
            Nombre1.Text = Int((10000) * Rnd() + 0)
            Nombre2.Text = Int((100) * Rnd() + 0) + 1
            ' Créer Variable Compteur pour Chaque ListView
            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1
            ' Choisir Aléatoirement Verbe, Multiplicateur, Groupe Nominal Sujet, Complément,  Adverbe, Determinant, Adjectif, Reponse
            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            k = Int(k * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)
            ' Récupération Définition, Exemple, Lien Image, Enoncé, Solution pour le mot
            QuestionLettreMot = ListView5.Items(i)
            ' The & operator joins column 7 before column 6 to form the level 2 question. The
            ' expected answer is column 8, and the answer check takes the prefix from column 9.
            OperationFait.Text = QuestionLettreMot.SubItems(7).Text & QuestionLettreMot.SubItems(6).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(8).Text
            ' Masquer Image et Texte Résultat
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Afficher Saisie Réponse
            Reponse.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' Désafficher Bouton
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            ' Afficher Compteur
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ' Remttre à zéro les réponse
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Checks the pupil's answer for the current level, shows the found or missed feedback and
    ''' scores it from ListView4. It then appends a result row to ListView1, clears the question and
    ''' rewrites the whole results file. The saving part runs for any level index, even when none of
    ''' the level blocks ran.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        If NiveauFait.SelectedIndex() = 0 Then

            'Si réponse est bonne
            ReponseOk.Text = Tampon1Ok.Text
            ' The expected answer is copied into ReponseOk before the comparison, so the saved row
            ' holds it whatever the result. The column 2 prefix is joined once with the pupil's
            ' text and once with the solution.
            EnonceFait.Text = QuestionLettreMot.SubItems(2).Text & Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(2).Text & ReponseOk.Text
            ' Equality of the whole text decides the result, so a trailing space in Reponse makes
            ' the answer wrong. Because = and <> are complementary, exactly one of the two blocks
            ' runs.
            If Reponse.Text = Tampon1Ok.Text Then
                ' Stopping the timer freezes Chrono, so the time used can be read from it a few
                ' lines later.
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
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
                ' A right answer is scored from ListView4 row 0. The time used is the limit minus
                ' what is left; for example, "60" - "45" gives 15.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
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
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Reponse.Enabled = False
                ' A wrong answer is scored from ListView4 row 1, and the time is computed the same
                ' way from the row 0 limit.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

        End If

        If NiveauFait.SelectedIndex() = 1 Then

            'Si réponse est bonne
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 1 follows the same steps as level 0, taking its statement prefix from column
            ' 5.
            EnonceFait.Text = QuestionLettreMot.SubItems(5).Text & Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(5).Text & ReponseOk.Text
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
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
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Reponse.Enabled = False
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

        End If

        If NiveauFait.SelectedIndex() = 2 Then

            'Si réponse est bonne
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionLettreMot.SubItems(9).Text & Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(9).Text & ReponseOk.Text
            ' Comparing with ReponseOk here is the same as comparing with Tampon1Ok, because
            ' ReponseOk was just set from it.
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

            If Reponse.Text <> ReponseOk.Text Then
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
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

        End If

        ' Déclaration
        Dim chaineAjoutee As ListViewItem
        ' Insertion dans Le fichier Résultat
        If ListView1.Items.Count = 0 Then
            ' Both branches append the same 15-column row to the end of ListView1. The layout is
            ' date, user, subject, lesson, level and question, then the two encrypted answers, the
            ' two statements, observation, time, points, remainder and expected remainder. A
            ' change must be made in both branches and in the writer below.
            chaineAjoutee = ListView1.Items.Add(DateDuJour.Text)

            chaineAjoutee.SubItems.Add(NomUtilisateur.Text)
            chaineAjoutee.SubItems.Add(MatiereFait.Text)
            chaineAjoutee.SubItems.Add(LessonFait.Text)
            chaineAjoutee.SubItems.Add(NiveauFait.Text)
            chaineAjoutee.SubItems.Add(OperationFait.Text)

            ' Cryptage
            Dim textToEncrypt As String = Reponse.Text
            ' UTF-8 turns the answer into bytes, with accented letters taking two bytes each, so
            ' "é" encodes to 2 bytes before encryption.
            Dim ToEncrypt As Byte() = UTF8Encoding.UTF8.GetBytes(textToEncrypt)

            Dim securityKey As String = "abcde123"
            Dim securityKeyArray As Byte()
            ' DES needs an 8-byte key, so the key string must encode to exactly 8 UTF-8 bytes. The
            ' same bytes are also set as the IV, so decryption needs both.
            securityKeyArray = UTF8Encoding.UTF8.GetBytes(securityKey)

            Dim objdesalg As DESCryptoServiceProvider
            objdesalg = New DESCryptoServiceProvider
            objdesalg.Key = securityKeyArray
            objdesalg.IV = securityKeyArray
            Dim objtransfrom As ICryptoTransform
            objtransfrom = objdesalg.CreateEncryptor

            ' The default CBC mode with PKCS7 padding pads the output to whole 8-byte blocks: a
            ' 3-byte answer gives 8 bytes, an 8-byte answer gives 16, and an empty answer gives
            ' one full block.
            Dim resultArray() As Byte = objtransfrom.TransformFinalBlock(ToEncrypt, 0, ToEncrypt.Length)
            ' Base64 makes the cipher text storable as text with no "|" in it, so it cannot split
            ' a field in the saved line; 16 bytes become 24 characters.
            reponseCoder = Convert.ToBase64String(resultArray)
            chaineAjoutee.SubItems.Add(reponseCoder)

            ' The expected answer is encrypted the same way through a second, separate provider,
            ' which gives the second encrypted column.
            Dim textToEncrypt1 As String = ReponseOk.Text
            Dim ToEncrypt1 As Byte() = UTF8Encoding.UTF8.GetBytes(textToEncrypt1)

            Dim securityKey1 As String = "abcde123"
            Dim securityKeyArray1 As Byte()
            securityKeyArray1 = UTF8Encoding.UTF8.GetBytes(securityKey1)

            Dim objdesalg1 As DESCryptoServiceProvider
            objdesalg1 = New DESCryptoServiceProvider
            objdesalg1.Key = securityKeyArray1
            objdesalg1.IV = securityKeyArray1
            Dim objtransfrom1 As ICryptoTransform
            objtransfrom1 = objdesalg1.CreateEncryptor

            Dim resultArray1() As Byte = objtransfrom1.TransformFinalBlock(ToEncrypt1, 0, ToEncrypt1.Length)
            reponseOkCoder = Convert.ToBase64String(resultArray1)
            chaineAjoutee.SubItems.Add(reponseOkCoder)

            chaineAjoutee.SubItems.Add(EnonceFait.Text)
            chaineAjoutee.SubItems.Add(ReponseEnonce.Text)
            chaineAjoutee.SubItems.Add(Observation.Text)
            chaineAjoutee.SubItems.Add(Temps.Text)
            chaineAjoutee.SubItems.Add(Point.Text)
            chaineAjoutee.SubItems.Add(Reste.Text)
            chaineAjoutee.SubItems.Add(ResteOk.Text)

            ' Clearing the local reference removes nothing, because the row stays in ListView1.
            chaineAjoutee = Nothing

        Else

            ' Same row as in the first branch, added after the existing rows.
            chaineAjoutee = ListView1.Items.Add(DateDuJour.Text)

            chaineAjoutee.SubItems.Add(NomUtilisateur.Text)
            chaineAjoutee.SubItems.Add(MatiereFait.Text)
            chaineAjoutee.SubItems.Add(LessonFait.Text)
            chaineAjoutee.SubItems.Add(NiveauFait.Text)
            chaineAjoutee.SubItems.Add(OperationFait.Text)

            ' Cryptage
            Dim textToEncrypt As String = Reponse.Text
            Dim ToEncrypt As Byte() = UTF8Encoding.UTF8.GetBytes(textToEncrypt)

            Dim securityKey As String = "abcde123"
            Dim securityKeyArray As Byte()
            securityKeyArray = UTF8Encoding.UTF8.GetBytes(securityKey)

            Dim objdesalg As DESCryptoServiceProvider
            objdesalg = New DESCryptoServiceProvider
            objdesalg.Key = securityKeyArray
            objdesalg.IV = securityKeyArray
            Dim objtransfrom As ICryptoTransform
            objtransfrom = objdesalg.CreateEncryptor

            Dim resultArray() As Byte = objtransfrom.TransformFinalBlock(ToEncrypt, 0, ToEncrypt.Length)
            reponseCoder = Convert.ToBase64String(resultArray)
            chaineAjoutee.SubItems.Add(reponseCoder)

            Dim textToEncrypt1 As String = ReponseOk.Text
            Dim ToEncrypt1 As Byte() = UTF8Encoding.UTF8.GetBytes(textToEncrypt1)

            Dim securityKey1 As String = "abcde123"
            Dim securityKeyArray1 As Byte()
            securityKeyArray1 = UTF8Encoding.UTF8.GetBytes(securityKey1)

            Dim objdesalg1 As DESCryptoServiceProvider
            objdesalg1 = New DESCryptoServiceProvider
            objdesalg1.Key = securityKeyArray1
            objdesalg1.IV = securityKeyArray1
            Dim objtransfrom1 As ICryptoTransform
            objtransfrom1 = objdesalg1.CreateEncryptor

            Dim resultArray1() As Byte = objtransfrom1.TransformFinalBlock(ToEncrypt1, 0, ToEncrypt1.Length)
            reponseOkCoder = Convert.ToBase64String(resultArray1)
            chaineAjoutee.SubItems.Add(reponseOkCoder)

            chaineAjoutee.SubItems.Add(EnonceFait.Text)
            chaineAjoutee.SubItems.Add(ReponseEnonce.Text)
            chaineAjoutee.SubItems.Add(Observation.Text)
            chaineAjoutee.SubItems.Add(Temps.Text)
            chaineAjoutee.SubItems.Add(Point.Text)
            chaineAjoutee.SubItems.Add(Reste.Text)
            chaineAjoutee.SubItems.Add(ResteOk.Text)

            chaineAjoutee = Nothing

        End If

        'Il y a actualisation du temps
        DateDuJour.Text = Date.Now

        'Récupère valeur dans le login
        NomUtilisateur.Text = My.Forms.Identification.Login.Text

        'Remise à zéro question et résultat
        OperationFait.Text = ""
        ' These resets run after the row is saved, so the row keeps the finished question. Nombre1
        ' and Nombre2 are cleared as well, while ResteOk keeps its value.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' Insertion dans le fichier
        Dim value3 As IO.StreamWriter = New IO.StreamWriter(textfile1)
        ' A StreamWriter built from a path alone overwrites textfile1, so this loop writes the
        ' whole ListView1 history again, one line per row.
        For Each item As ListViewItem In ListView1.Items
            ' Each line joins the date and sub-items 1 to 14 with "|" and no escaping. A reader
            ' splitting on "|" gets 15 fields only while no text contains "|", and a row with
            ' fewer than 14 sub-items throws here.
            value3.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text _
                          & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text _
                          & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text _
                          & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text _
                          & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
        Next
        ' Fermeture de la sauvegarde
        value3.Close()

        ' The answer button stays off after saving, and Reponse was disabled in the level block,
        ' so the same question cannot be saved twice. A new question has to be started, and the
        ' level blocks re-enabled BtnOperation and NiveauFait for that.
        BtnReponse.Enabled = False

    End Sub

End Class
