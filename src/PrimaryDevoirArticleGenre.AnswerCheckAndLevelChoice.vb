Imports System.IO

Partial Public Class PrimaryDevoirArticleGenre
    Inherits System.Windows.Forms.Form

    Dim i As Integer
    ''' <summary>
    ''' Index of the ListView6 row used for the current question. It is drawn from the full Count,
    ''' so every row 0..Count-1 can be chosen.
    ''' </summary>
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
    ''' Base64 text of the encrypted typed answer from the last recorded row; reponseOkCoder holds
    ''' the same for the expected answer.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String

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
    ''' Started when a level is picked and stopped when BtnReponse_Click grades the answer, so the
    ''' Chrono value at grading time gives the time used.
    ''' </summary>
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
    ''' <summary>
    ''' Result history. One row is appended per graded answer, and the whole list is rewritten to
    ''' the file at textfile1 afterwards.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Settings table read by position. Row 0 column 2 is the starting countdown value. Row 0
    ''' columns 0 and 1 give the observation and points for a correct answer, and row 1 the same for
    ''' a wrong one.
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
    ''' <summary>
    ''' Question bank. Rows need at least 13 sub-items: level 0 reads 10–12, level 1 reads 0–4 and
    ''' level 2 reads 5–9.
    ''' </summary>
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Picking a level immediately starts a timed question. It resets Chrono from ListView4, draws
    ''' random numbers and indexes, loads row y of ListView6 into QuestionArticleGenre, shows its
    ''' prompt and keeps the expected answer in Tampon1Ok. It then disables NiveauFait so the round
    ''' runs until BtnReponse_Click grades it. The event also fires when SelectedIndex is set in
    ''' code; at index -1, no block runs.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        ' Level 0 reads the last block of ListView6 columns (10–12), not the first.
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems.Item(2).Text
            Randomize()
            Dim T As Integer
            ' T is 0..19 and Nombre2 is 1..100, so Nombre1 is an exact multiple, e.g. T = 3 and
            ' Nombre2 = 25 give 75. T is then overwritten below with a row count.
            T = Int(20 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1
            Nombre1.Text = Nombre2.Text * T
            i = ListView5.Items.Count - 1
            ' y takes the full Count, and Int(Count * Rnd) gives 0..Count-1. With ListView6 empty,
            ' y is 0 and Items(y) throws ArgumentOutOfRangeException.
            y = ListView6.Items.Count
            z = ListView7.Items.Count - 1
            T = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1
            d = ListView17.Items.Count - 1
            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            T = Int(T * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)
            d = Int(d * Rnd() + 0)
            QuestionArticleGenre = ListView6.Items(y)
            ' The prompt is sub-items 10 and 11 concatenated (both are String, so + joins text),
            ' and the expected answer is sub-item 12.
            OperationFait.Text = QuestionArticleGenre.SubItems(10).Text + QuestionArticleGenre.SubItems(11).Text
            Tampon1Ok.Text = QuestionArticleGenre.SubItems(12).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' NiveauFait stays disabled until the answer is graded, so re-selecting a level cannot
            ' restart the round midway.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        ' Level 1 shows and enables Reste; levels 0 and 2 hide it.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems.Item(2).Text
            Randomize()
            ' At levels 1 and 2, Nombre1 is 0..9999, drawn independently of Nombre2 (1..100).
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1

            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count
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

            QuestionArticleGenre = ListView6.Items(y)
            ' Level 1 prompt is sub-items 0 and 1; the expected answer is sub-item 2.
            OperationFait.Text = QuestionArticleGenre.SubItems(0).Text + QuestionArticleGenre.SubItems(1).Text
            Tampon1Ok.Text = QuestionArticleGenre.SubItems(2).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            ' Levels 1 and 2 also force both buttons visible, while level 0 leaves their
            ' visibility as it was.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems.Item(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1

            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count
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

            QuestionArticleGenre = ListView6.Items(y)
            ' Level 2 prompt is sub-items 5 and 6; the expected answer is sub-item 7.
            OperationFait.Text = QuestionArticleGenre.SubItems(5).Text + QuestionArticleGenre.SubItems(6).Text
            Tampon1Ok.Text = QuestionArticleGenre.SubItems(7).Text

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

    End Sub
    ''' <summary>
    ''' Grades the typed answer for the current level, stops the countdown and fills Observation,
    ''' Point and Temps from ListView4. It then appends a result row to ListView1, clears the
    ''' round's fields and rewrites the history file. Grading runs only at levels 0–2, but the row
    ''' is appended and the file written for any selected index, including -1.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' The level 0 statement puts the typed answer first, then a space and sub-item 11. Levels
        ' 1 and 2 put the answer last, after three statement parts.
        If NiveauFait.SelectedIndex = 0 Then
            ' ReponseOk is filled before the statements are built, because ReponseEnonce is built
            ' from it.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text + " " + QuestionArticleGenre.SubItems(11).Text
            ReponseEnonce.Text = ReponseOk.Text + " " + QuestionArticleGenre.SubItems(11).Text
            ' Plain string equality with no trimming, so a trailing space or any other extra
            ' character counts as wrong.
            If Reponse.Text = Tampon1Ok.Text Then
                ' Stopping first freezes Chrono so Temps measures the time used. For example, a
                ' start of "60" with Chrono at "42" gives Temps 18.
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
                ' A correct answer takes its observation and points from ListView4 row 0; the
                ' wrong-answer block uses row 1.
                Observation.Text = ListView4.Items(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text
            End If

            ' The = and <> tests are complementary, so exactly one of the two blocks runs for a
            ' level.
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
                Observation.Text = ListView4.Items(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text
            End If
        End If

        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 1 statement parts are sub-items 3, 1 and 4.
            EnonceFait.Text = QuestionArticleGenre.SubItems(3).Text + QuestionArticleGenre.SubItems(1).Text + QuestionArticleGenre.SubItems(4).Text + Reponse.Text
            ReponseEnonce.Text = QuestionArticleGenre.SubItems(3).Text + QuestionArticleGenre.SubItems(1).Text + QuestionArticleGenre.SubItems(4).Text + ReponseOk.Text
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
                Observation.Text = ListView4.Items(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text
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
                Observation.Text = ListView4.Items(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text
            End If
        End If

        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 2 statement parts are sub-items 8, 6 and 9.
            EnonceFait.Text = QuestionArticleGenre.SubItems(8).Text + QuestionArticleGenre.SubItems(6).Text + QuestionArticleGenre.SubItems(9).Text + Reponse.Text
            ReponseEnonce.Text = QuestionArticleGenre.SubItems(8).Text + QuestionArticleGenre.SubItems(6).Text + QuestionArticleGenre.SubItems(9).Text + ReponseOk.Text
            ' ReponseOk was just copied from Tampon1Ok, so comparing with it gives the same result
            ' as the other levels' test.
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
                Observation.Text = ListView4.Items(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text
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
                Observation.Text = ListView4.Items(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text
            End If
        End If
        ' Both branches add the same row, so one row per grading is appended whatever the list
        ' holds; keep the two in step when changing columns.
        If ListView1.Items.Count = 0 Then 'Si la liste ne contient aucun item alors
            Dim row As ListViewItem
            row = ListView1.Items.Add(DateDuJour.Text)
            row.SubItems.Add(NomUtilisateur.Text)
            row.SubItems.Add(MatiereFait.Text)
            row.SubItems.Add(LessonFait.Text)
            row.SubItems.Add(NiveauFait.Text)
            ' The item text is DateDuJour. Sub-items 1–5 are NomUtilisateur, MatiereFait,
            ' LessonFait, NiveauFait and OperationFait; 6 and 7 are the encrypted answers; 8–14
            ' are EnonceFait, ReponseEnonce, Observation, Temps, Point, Reste and ResteOk.
            row.SubItems.Add(OperationFait.Text)

            'DEBUT Codage de la réponse de l'élève
            Dim message As String
            message = Reponse.Text
            Dim code As Byte() 'On crée une clé de codage de type Byte
            ' The typed answer is UTF-8 encoded and encrypted, so sub-item 6 holds Base64
            ' ciphertext rather than the plain text.
            Dim messageencode As Byte() = System.Text.Encoding.UTF8.GetBytes(message)

            'On encode la clé en UTF-8
            code = System.Text.Encoding.UTF8.GetBytes("abcde123") 'On choisit notre clé
            'On déclare une variable de codage en Des
            Dim descrypt As New System.Security.Cryptography.DESCryptoServiceProvider
            ' The same 8-byte array serves as both Key and IV. DES rejects any key length other
            ' than 8 bytes, so the literal must stay 8 bytes in UTF-8.
            descrypt.Key = code 'On choisit la clé de codage
            descrypt.IV = code 'On choisit le vecteur d'initialisation de codage
            Dim codeur As System.Security.Cryptography.ICryptoTransform = descrypt.CreateEncryptor
            ' The default CBC mode with PKCS7 padding rounds the length up to the next multiple of
            ' 8 bytes. A 3-byte answer becomes 8 bytes and 12 Base64 characters; a 9-byte one
            ' becomes 16 bytes and 24 characters.
            Dim messageCod As Byte() = codeur.TransformFinalBlock(messageencode, 0, messageencode.Length)
            reponseCoder = Convert.ToBase64String(messageCod)
            row.SubItems.Add(reponseCoder)
            'FIN Codage de la réponse de l'élève

            'DEBUT Codage de la réponse Ok
            Dim message1 As String
            ' The expected answer is encrypted the same way, so two equal answers give identical
            ' Base64 text in columns 6 and 7.
            message1 = ReponseOk.Text
            Dim code1 As Byte() 'On crée une clé de codage de type Byte
            Dim messageencode1 As Byte() = System.Text.Encoding.UTF8.GetBytes(message1)

            'On encode la clé en UTF-8
            code1 = System.Text.Encoding.UTF8.GetBytes("abcde123") 'On choisit notre clé
            'On déclare une variable de codage en Des
            Dim descrypt1 As New System.Security.Cryptography.DESCryptoServiceProvider
            descrypt1.Key = code1 'On choisit la clé de codage
            descrypt1.IV = code1 'On choisit le vecteur d'initialisation de codage
            Dim codeur1 As System.Security.Cryptography.ICryptoTransform = descrypt1.CreateEncryptor
            Dim messageCod1 As Byte() = codeur1.TransformFinalBlock(messageencode1, 0, messageencode1.Length)
            reponseOkCoder = Convert.ToBase64String(messageCod1)
            row.SubItems.Add(reponseOkCoder)
            'FIN Codage de la réponse Ok

            row.SubItems.Add(EnonceFait.Text)
            row.SubItems.Add(ReponseEnonce.Text)
            row.SubItems.Add(Observation.Text)
            row.SubItems.Add(Temps.Text)
            row.SubItems.Add(Point.Text)
            row.SubItems.Add(Reste.Text)
            row.SubItems.Add(ResteOk.Text)
            ' This only drops the local reference; the item remains in ListView1.
            row = Nothing
        Else
            ' Same row layout and encryption as the empty-list branch.
            Dim row As ListViewItem
            row = ListView1.Items.Add(DateDuJour.Text)
            row.SubItems.Add(NomUtilisateur.Text)
            row.SubItems.Add(MatiereFait.Text)
            row.SubItems.Add(LessonFait.Text)
            row.SubItems.Add(NiveauFait.Text)
            row.SubItems.Add(OperationFait.Text)
            'DEBUT Codage de la réponse de l'élève
            Dim message As String
            message = Reponse.Text
            Dim code As Byte() 'On crée une clé de codage de type Byte
            Dim messageencode As Byte() = System.Text.Encoding.UTF8.GetBytes(message)

            'On encode la clé en UTF-8
            code = System.Text.Encoding.UTF8.GetBytes("abcde123") 'On choisit notre clé
            'On déclare une variable de codage en Des
            Dim descrypt As New System.Security.Cryptography.DESCryptoServiceProvider
            descrypt.Key = code 'On choisit la clé de codage
            descrypt.IV = code 'On choisit le vecteur d'initialisation de codage
            Dim codeur As System.Security.Cryptography.ICryptoTransform = descrypt.CreateEncryptor
            Dim messageCod As Byte() = codeur.TransformFinalBlock(messageencode, 0, messageencode.Length)
            reponseCoder = Convert.ToBase64String(messageCod)
            row.SubItems.Add(reponseCoder)
            'FIN Codage de la réponse de l'élève

            'DEBUT Codage de la réponse Ok
            Dim message1 As String
            message1 = ReponseOk.Text
            Dim code1 As Byte() 'On crée une clé de codage de type Byte
            Dim messageencode1 As Byte() = System.Text.Encoding.UTF8.GetBytes(message1)

            'On encode la clé en UTF-8
            code1 = System.Text.Encoding.UTF8.GetBytes("abcde123") 'On choisit notre clé
            'On déclare une variable de codage en Des
            Dim descrypt1 As New System.Security.Cryptography.DESCryptoServiceProvider
            descrypt1.Key = code1 'On choisit la clé de codage
            descrypt1.IV = code1 'On choisit le vecteur d'initialisation de codage
            Dim codeur1 As System.Security.Cryptography.ICryptoTransform = descrypt1.CreateEncryptor
            Dim messageCod1 As Byte() = codeur1.TransformFinalBlock(messageencode1, 0, messageencode1.Length)
            reponseOkCoder = Convert.ToBase64String(messageCod1)
            row.SubItems.Add(reponseOkCoder)
            'FIN Codage de la réponse Ok

            row.SubItems.Add(EnonceFait.Text)
            row.SubItems.Add(ReponseEnonce.Text)
            row.SubItems.Add(Observation.Text)
            row.SubItems.Add(Temps.Text)
            row.SubItems.Add(Point.Text)
            row.SubItems.Add(Reste.Text)
            row.SubItems.Add(ResteOk.Text)
            row = Nothing
        End If

        ' Fields are cleared only after the row has copied them. DateDuJour is restamped for the
        ' next row, and NomUtilisateur is reread from Identification.Login.Text.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""
        ' On declare une 'variable' de type StreamWriter.
        Dim writer As StreamWriter

        ' On associe cette 'variable' avec le fichier créé.
        writer = New StreamWriter(textfile1)

        ' On parcourt l'ensemble des items de la ListView.
        ' Writeline ajoute la ligne à la suite de ce qu'il y a deja dans le ficher
        For Each item As ListViewItem In ListView1.Items
            ' The StreamWriter was opened on a path with no append flag, so the file was truncated
            ' and this loop writes every row of ListView1 afresh. The 15 fields are joined with
            ' '|' and no escaping.
            writer.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
        Next

        ' On ferme le fichier (et on le sauvegarde).
        writer.Close()

        ' Only BtnReponse is disabled here. After grading at levels 0–2, BtnOperation and
        ' NiveauFait were already re-enabled for the next round.
        BtnReponse.Enabled = False

    End Sub
End Class
