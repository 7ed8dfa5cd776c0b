Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Partial Public Class C1DevoirArticleGenre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared random indexes. Each is set in Niveau_SelectedIndexChanged to Int(count * Rnd()).
    ''' That lands in 0 to count-1 when count is the full row count, and in 0 to count-2 when it is
    ''' the count minus one. y is the one read back: it picks the question row of ListView6, both
    ''' here and at the end of Load, where it is still 0 because no level has been chosen yet.
    ''' </summary>
    Dim i, y, z, p, q, k, m, n, o, x, r, u, d As Integer
    ''' <summary>
    ''' Base64 text of the pupil's answer after DES encryption. BtnReponse_Click overwrites it on
    ''' every click and writes it as field 6 of the log row.
    ''' </summary>
    Dim reponseCoder As String
    ''' <summary>
    ''' Base64 text of the expected answer, encrypted the same way and written as field 7 of the log
    ''' row.
    ''' </summary>
    Dim reponseOkCoder As String

    ''' <summary>
    ''' Nombre1 and Nombre2 receive random numbers when a level is chosen and are blanked after each
    ''' answer.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives the expected answer only once the pupil answers. It is blank while a question is
    ''' open.
    ''' </summary>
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
    ''' Started when a question is drawn and stopped by whichever answer branch runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Each question starts it at field 2 of ListView4 row 0. BtnReponse_Click subtracts its
    ''' current value from that start value to fill Temps.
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
    ''' Answer log with one 15-field row per answer. The whole list is written back to textfile1
    ''' after every click.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Read by row and field. Row 0 gives the observation, points and Chrono start value used on a
    ''' right answer, and row 1 gives the observation and points for a wrong one.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView5 to ListView17 each hold one question file loaded at form start. Here only
    ''' ListView6 supplies question text; the others give row counts for the random indexes.
    ''' </summary>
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
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Draws a new question when a level is picked. Each branch restarts Timer1, resets Chrono,
    ''' reseeds Rnd and picks a random row y of ListView6. It builds the prompt from two fields of
    ''' that row, stores a third field as the expected answer, hides the result pictures and locks
    ''' the level list until BtnReponse_Click unlocks it. The levels differ in which fields they
    ''' read: 10 to 12, 0 to 2, or 5 to 7.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(sender As Object, e As EventArgs) Handles NiveauFait.SelectedIndexChanged
        Dim l1 As Integer
        ' The three blocks test distinct values, so at most one runs. SelectedIndex -1, meaning
        ' nothing is chosen, runs none.
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Randomize seeds Rnd from the system timer, so successive draws give different
            ' sequences.
            Randomize()
            ' l1 runs from 0 to 19 and Nombre2 from 1 to 100, and Nombre1 is their product, so it
            ' is always a multiple of Nombre2. Example: if Rnd gives 0.17 then 0.06, l1 = 3,
            ' Nombre2 = Int(6) + 1 = 7 and Nombre1 = "21".
            l1 = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' Nombre2.Text is converted from text to a number for the multiplication, and the
            ' product is converted back to text.
            Nombre1.Text = Nombre2.Text * l1
            i = ListView5.Items.Count - 1
            ' Unlike the others, y uses the full count, so Int(y * Rnd()) can reach every row.
            ' With 12 rows it lands in 0 to 11. With no rows y is 0 and ListView6.Items(y) below
            ' throws.
            y = ListView6.Items.Count
            z = ListView7.Items.Count - 1
            ' l1 is reused here after its multiplier is already stored in Nombre1. This level uses
            ' it where levels 1 and 2 use k.
            l1 = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1
            ' d is drawn only at this level.
            d = ListView17.Items.Count - 1
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            l1 = Int(l1 * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            d = Int(d * (Rnd() + 0))
            ' Fields 10 and 11 joined make the prompt shown in OperationFait, and field 12 is the
            ' answer the click compares against. The row needs at least 13 fields or SubItems
            ' throws.
            QuestionArticleGenre = ListView6.Items(y)
            OperationFait.Text = QuestionArticleGenre.SubItems(10).Text + QuestionArticleGenre.SubItems(11).Text
            Tampon1Ok.Text = QuestionArticleGenre.SubItems(12).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Hides the masquer box, which Load leaves visible.
            masquer.Visible = False
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            ' Both buttons start disabled, and BtnReponse_Click is what enables BtnOperation
            ' again.
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' Locks the level choice so no other question can be drawn while this one is open.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ' Blanks the previous expected answer and the pupil's entry.
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Unlike level 0, Nombre1 is drawn apart from Nombre2, from 0 to 9999.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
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
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            ' Fields 0 and 1 make the prompt and field 2 is the expected answer. Fields 3 and 4 of
            ' the same row are used later by the click to rebuild the sentence.
            QuestionArticleGenre = ListView6.Items(y)
            OperationFait.Text = QuestionArticleGenre.SubItems(0).Text + QuestionArticleGenre.SubItems(1).Text
            Tampon1Ok.Text = QuestionArticleGenre.SubItems(2).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Only this level shows Reste and enables it.
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            ' Levels 1 and 2 make both buttons visible before disabling them, while level 0 only
            ' disables them.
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
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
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
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            ' Fields 5 and 6 make the prompt and field 7 is the expected answer. The click also
            ' reads fields 8 and 9, so a row used at this level needs at least 10 fields.
            QuestionArticleGenre = ListView6.Items(y)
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
    ''' Marks the pupil's answer, logs it and saves the log. For the current level it copies the
    ''' expected answer into ReponseOk and builds two sentences, one with the pupil's word and one
    ''' with the right word. It shows success or failure, takes the observation and points from row
    ''' 0 or row 1 of ListView4, and computes Temps. It then appends a row with both answers
    ''' encrypted, clears the question fields and rewrites textfile1 from the whole list.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click
        ' QuestionArticleGenre still holds the row drawn in Niveau_SelectedIndexChanged, so the
        ' field numbers here must match the ones used there for the same level.
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Example: if the pupil types "la" and field 11 holds "maison", EnonceFait shows "la
            ' maison".
            EnonceFait.Text = Reponse.Text + " " + QuestionArticleGenre.SubItems(11).Text
            ReponseEnonce.Text = ReponseOk.Text + " " + QuestionArticleGenre.SubItems(11).Text
            ' The strings are compared as they stand, so under the default binary comparison "La"
            ' does not match "la" and an extra space also fails.
            If Reponse.Text = Tampon1Ok.Text Then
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
                ' Row 0 of ListView4 is the success row: field 0 is the observation text and field
                ' 1 the points.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Both texts are converted to numbers for the subtraction, so both must hold
                ' numeric text. Example: a start value of 60 with Chrono at 42 gives Temps "18".
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

            ' The block above does not change Reponse.Text, so exactly one of these two blocks
            ' runs.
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
                ' Row 1 gives the failure observation and points, while the time is still measured
                ' against row 0's start value.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If


        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Fields 3, 1 and 4 followed by the pupil's word build EnonceFait. The same fields
            ' followed by the expected word build ReponseEnonce, so the two sentences differ only
            ' at the end.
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
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Fields 8, 6 and 9 frame the sentence at this level.
            EnonceFait.Text = QuestionArticleGenre.SubItems(8).Text + QuestionArticleGenre.SubItems(6).Text + QuestionArticleGenre.SubItems(9).Text + Reponse.Text
            ReponseEnonce.Text = QuestionArticleGenre.SubItems(8).Text + QuestionArticleGenre.SubItems(6).Text + QuestionArticleGenre.SubItems(9).Text + ReponseOk.Text

            ' ReponseOk was set from Tampon1Ok just above, so this test matches the test the other
            ' levels make against Tampon1Ok.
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

        ' Both branches add the same 15 fields in the same order: date, user, subject, lesson,
        ' level text, prompt, encrypted answer, encrypted expected answer, the two sentences,
        ' observation, time, points, Reste and ResteOk. The write loop below relies on that order
        ' and count.
        If ListView1.Items.Count = 0 Then
            Dim item As ListViewItem
            item = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)
            ' Encrypts the answer with DES in its default CBC mode with PKCS7 padding, using the
            ' same 8-byte literal as both key and IV. The ciphertext is the UTF-8 length rounded
            ' up to the next multiple of 8: a 3-byte answer gives 8 bytes, an 8-byte answer gives
            ' 16, and an empty answer still gives 8 bytes of padding.
            Dim SourceTableau1() As Byte = Encoding.UTF8.GetBytes(Reponse.Text) ' declaration du tableau contenant le texteclair source 
            Dim pwd2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim MonSystemeDeCryptage1 As New DESCryptoServiceProvider 'placer une referance sur l’objet DESCryptoServiceProvider
            MonSystemeDeCryptage1.Key = pwd2 ' On définit Le pwd qui sera utilise pour le cryptage
            MonSystemeDeCryptage1.IV = pwd2 'On défini le ecteur d’initialisatio a utlisee pour crypter
            Dim transformateur1 As ICryptoTransform = MonSystemeDeCryptage1.CreateEncryptor ' Recuperé le systeme de transformation pour crypter
            Dim CibleTableau1() As Byte 'Déclaration du tableau de type Byt
            CibleTableau1 = transformateur1.TransformFinalBlock(SourceTableau1, 0, SourceTableau1.Length)
            'Transformer le  tableau «SourceTableau1» àpd  0 jusqu'à la ongueu  du tableau «self.Length» et mettre le resultat dans le Tableau

            reponseCoder = Convert.ToBase64String(CibleTableau1)
            ' Base64 uses only letters, digits, "+", "/" and "=", so this field never contains the
            ' "|" separator. For example, 8 bytes become 12 characters.
            item.SubItems.Add(reponseCoder)


            ' Uses the same key and IV as the pupil's answer, so the two encrypted fields are
            ' identical exactly when the two plain texts are identical.
            Dim SourceTableau2() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text) ' declaration du tableau contenant le texteclair source 
            Dim pwd1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim MonSystemeDeCryptage2 As New DESCryptoServiceProvider 'placer une referance sur l’objet DESCryptoServiceProvider
            MonSystemeDeCryptage2.Key = pwd1 ' On définit Le pwd qui sera utilise pour le cryptage
            MonSystemeDeCryptage2.IV = pwd1 'On défini le ecteur d’initialisatio a utlisee pour crypter
            Dim transformateur2 As ICryptoTransform = MonSystemeDeCryptage2.CreateEncryptor ' Recuperé le systeme de transformation pour crypter
            Dim CibleTableau2() As Byte 'Déclaration du tableau de type Byt
            CibleTableau2 = transformateur2.TransformFinalBlock(SourceTableau2, 0, SourceTableau2.Length)
            'Transformer le  tableau «SourceTableau2» à  pd  0 jusqu'à la ongueu  du tableau «self.Length» et mettre le resultat dans le Tableau

            reponseOkCoder = Convert.ToBase64String(CibleTableau2)
            item.SubItems.Add(reponseOkCoder)


            ' These text fields are stored unencoded. A "|" inside any of them would add an extra
            ' field when the saved file is split on "|" again.
            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            ' Reste holds text only when level 1 has shown it.
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)

            item = Nothing
        Else

            ' Builds the same row layout as the branch above, for a list that already has rows.
            Dim item As ListViewItem
            item = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)


            Dim SourceTableau3() As Byte = Encoding.UTF8.GetBytes(Reponse.Text) ' declaration du tableau contenant le texteclair source 
            Dim pwd3 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim MonSystemeDeCryptage3 As New DESCryptoServiceProvider 'placer une referance sur l’objet DESCryptoServiceProvider
            MonSystemeDeCryptage3.Key = pwd3 ' On définit Le pwd qui sera utilise pour le cryptage
            MonSystemeDeCryptage3.IV = pwd3 'On défini le ecteur d’initialisatio a utlisee pour crypter
            Dim transformateur3 As ICryptoTransform = MonSystemeDeCryptage3.CreateEncryptor ' Recuperé le systeme de transformation pour crypter
            Dim CibleTableau3() As Byte 'Déclaration du tableau de type Byt
            CibleTableau3 = transformateur3.TransformFinalBlock(SourceTableau3, 0, SourceTableau3.Length)
            'Transformer le  tableau «SourceTableau» àpd  0 jusqu'à la ongueu  du tableau «self.Length» et mettre le resultat dans le Tableau

            reponseCoder = Convert.ToBase64String(CibleTableau3)
            item.SubItems.Add(reponseCoder)


            Dim SourceTableau4() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text) ' declaration du tableau contenant le texteclair source 
            Dim pwd4 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim MonSystemeDeCryptage4 As New DESCryptoServiceProvider 'placer une referance sur l’objet DESCryptoServiceProvider
            MonSystemeDeCryptage4.Key = pwd4 ' On définit Le pwd qui sera utilise pour le cryptage
            MonSystemeDeCryptage4.IV = pwd4 'On défini le ecteur d’initialisatio a utlisee pour crypter
            Dim transformateur4 As ICryptoTransform = MonSystemeDeCryptage4.CreateEncryptor ' Recuperé le systeme de transformation pour crypter
            Dim CibleTableau4() As Byte 'Déclaration du tableau de type Byt
            CibleTableau4 = transformateur4.TransformFinalBlock(SourceTableau4, 0, SourceTableau4.Length)
            'Transformer le  tableau «SourceTableau4» àpd  0 jusqu'à la ongueu  du tableau «self.Length» et mettre le resultat dans le Tableau

            reponseOkCoder = Convert.ToBase64String(CibleTableau4)
            item.SubItems.Add(reponseOkCoder)

            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reste.Text)
            item.SubItems.Add(ResteOk.Text)

            item = Nothing
        End If

        ' Sets the date to the time of this click in the current culture's format; the next answer
        ' logs this value.
        DateDuJour.Text = Date.Now

        ' Re-reads the login, so the next row carries whatever Identification.Login holds at that
        ' point.
        NomUtilisateur.Text = Identification.Login.Text
        ' Blanks the prompt, answers, sentences and numbers. Temps and ResteOk keep their values,
        ' and the result pictures stay until the next level is chosen.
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

        ' The writer opens without append, so each click replaces the file with every row
        ' currently in ListView1, old and new.
        Dim sw As New StreamWriter(textfile1)
        For Each l As ListViewItem In ListView1.Items
            ' Reads SubItems 1 to 14, so every row, including rows loaded at start, needs at least
            ' 15 fields or SubItems throws.
            sw.WriteLine(l.Text + "|" + l.SubItems(1).Text + "|" + l.SubItems(2).Text + "|" + l.SubItems(3).Text + "|" + l.SubItems(4).Text + "|" + l.SubItems(5).Text + "|" + l.SubItems(6).Text + "|" + l.SubItems(7).Text + "|" + l.SubItems(8).Text + "|" + l.SubItems(9).Text + "|" + l.SubItems(10).Text + "|" + l.SubItems(11).Text + "|" + l.SubItems(12).Text + "|" + l.SubItems(13).Text + "|" + l.SubItems(14).Text)

        Next
        ' Close flushes the buffered lines to the file.
        sw.Close()

        ' With the button disabled, the same answer cannot be logged a second time.
        BtnReponse.Enabled = False
    End Sub
End Class
