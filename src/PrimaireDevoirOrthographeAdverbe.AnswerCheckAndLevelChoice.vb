Imports System.IO
Imports System.Text 'chiffrement DES
Imports System.Security.Cryptography 'chiffrement DES

Partial Public Class PrimaireDevoirOrthographeAdverbe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are random row indices drawn by Niveau_SelectedIndexChanged, each from the item count
    ''' of one of ListView5 to ListView17. i is the one used to pick the question row from
    ''' ListView5.
    ''' </summary>
    Private i As Integer
    Private y As Integer
    Private z As Integer
    Private p As Integer
    Private q As Integer
    Private k As Integer
    Private m As Integer
    Private n As Integer
    Private o As Integer
    Private x As Integer
    Private r As Integer
    Private u As Integer
    Private d As Integer
    ''' <summary>
    ''' These hold the Base64 ciphertexts of the last typed answer and of its expected answer,
    ''' overwritten on each submission.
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
    ''' <summary>
    ''' ListView4 holds the scoring rules: row 0 gives observation, points and maximum time for a
    ''' correct answer, and row 1 gives observation and points for a wrong one. Every elapsed-time
    ''' calculation reads the maximum from row 0, column 2.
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
    ''' ListView5 rows hold the question data for all three levels: columns 0 to 2 for level 0, 3 to
    ''' 5 for level 1, and 6 to 9 for level 2.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Choosing level 0, 1 or 2 starts the countdown from the maximum time, draws random numbers
    ''' and a question row, and resets the answer area; any other index, such as -1 with no
    ''' selection, changes nothing. The level list is then disabled, so this runs once per question
    ''' until BtnReponse_Click reopens it.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        If NiveauFait.SelectedIndex = 0 Then
            Dim multiplicateur As Integer
            'le chrono demarre
            Timer1.Start()
            'on va chercher la valeur du temps maximum de cette variable est inscrit sous forme de string
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize() ' initialise le générateur à partir de l'horloge interne
            ' renvoie un nombre aléatoire à virgule flottante dans la plage [0, 1[
            multiplicateur = Int(20 * (Rnd() + 0))
            ' Int drops the fraction of these non-negative products, so multiplicateur is 0 to 19
            ' and Nombre2 is 1 to 100, which makes Nombre1 a whole multiple of Nombre2. With Rnd
            ' values 0.37 and 0.415, multiplicateur is Int(7.4) = 7, Nombre2 is Int(41.5) + 1 =
            ' 42, and Nombre1 is 42 x 7 = 294.
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = Nombre2.Text * multiplicateur
            ' i starts from the full count, so Int(i * Rnd()) lands in 0 to Count - 1 and every
            ' ListView5 row can be chosen: with 5 rows and Rnd 0.93, Int(4.65) = 4, the last row.
            ' An empty ListView5 gives i = 0, and the Items(i) lookup below throws.
            i = ListView5.Items.Count
            ' The other lists are scaled from count - 1, e.g. 10 rows and Rnd 0.5 give Int(4.5) =
            ' 4.
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            multiplicateur = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1
            d = ListView17.Items.Count - 1
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            multiplicateur = Int(multiplicateur * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            d = Int(d * (Rnd() + 0))

            ' QuestionLettreMot keeps the drawn row for BtnReponse_Click, which later reads the
            ' statement prefix from it. Level 0 shows column 0 as the question and keeps column 1,
            ' the expected answer, in Tampon1Ok until submission.
            QuestionLettreMot = ListView5.Items(i)
            OperationFait.Text = QuestionLettreMot.SubItems(0).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(1).Text
            ' The results of the previous question are hidden and the answer box is reopened. The
            ' level list and BtnOperation are locked so no other question can be drawn while the
            ' countdown runs.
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
            NiveauFait.Enabled = False
            Reste.Visible = False
            ReponseOk.Text = ""
            ' ReponseOk and Reponse are emptied so the new question starts with no answer and no
            ' shown solution.
            Reponse.Text = ""

        End If

        ' Level 1 follows the same steps, with Nombre1 from 0 to 9999 independent of Nombre2, and
        ' k in place of multiplicateur for ListView8. It reads columns 3 and 4 and is the one
        ' level that shows and enables the Reste box.
        If NiveauFait.SelectedIndex = 1 Then
            'le chrono demarre
            Timer1.Start()
            'on va chercher la valeur du temps maximum de cette variable est inscrit sous forme de string
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize() ' initialise le générateur à partir de l'horloge interne
            ' renvoie un nombre aléatoire à virgule flottante dans la plage [0, 1[
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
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

            QuestionLettreMot = ListView5.Items(i)
            OperationFait.Text = QuestionLettreMot.SubItems(3).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = True
            Reste.Enabled = True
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
        ' Level 2 matches level 1 except for the columns it reads and the hidden Reste box.
        If NiveauFait.SelectedIndex = 2 Then
            'le chrono demarre
            Timer1.Start()
            'on va chercher la valeur du temps maximum de cette variable est inscrit sous forme de string
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize() ' initialise le générateur à partir de l'horloge interne
            ' renvoie un nombre aléatoire à virgule flottante dans la plage [0, 1[
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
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

            QuestionLettreMot = ListView5.Items(i)
            ' With two String operands, + concatenates, so column 7 "ab" and column 6 "cd" show as
            ' "abcd". Column 8 is the expected answer.
            OperationFait.Text = QuestionLettreMot.SubItems(7).Text + QuestionLettreMot.SubItems(6).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(8).Text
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
    ''' Submission copies the expected answer into ReponseOk, builds the two statement lines and
    ''' grades the typed answer, then appends a history row and rewrites the file. The recording
    ''' part runs even if no level branch matched.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        If NiveauFait.SelectedIndex = 0 Then

            ' ReponseOk receives the expected answer only now, so it stays empty while the
            ' question is open. Both statement lines are column 2 of the question row followed by
            ' the typed or expected answer, e.g. prefix P and answer "vite" give "Pvite".
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionLettreMot.SubItems(2).Text & Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(2).Text & ReponseOk.Text

            ' Grading compares the typed text with the expected text as strings, so any extra or
            ' missing character, spaces included, is a miss. The = and <> tests together make
            ' exactly one branch run, and both stop the countdown, lock the answer box, and reopen
            ' BtnOperation and the level list.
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
                ' A correct answer takes observation and points from row 0 of ListView4. Time is
                ' the maximum minus what remains, e.g. 60 - 45 = 15 ticks used.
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
                ' A wrong answer takes them from row 1, with the same time formula.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
        End If


        If NiveauFait.SelectedIndex = 1 Then

            ReponseOk.Text = Tampon1Ok.Text
            ' Level 1 differs only in taking the statement prefix from column 5.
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

        If NiveauFait.SelectedIndex = 2 Then

            ReponseOk.Text = Tampon1Ok.Text
            ' Level 2 takes the prefix from column 9 and compares with ReponseOk, which was set to
            ' Tampon1Ok just above, so the outcome is the same as comparing with Tampon1Ok.
            EnonceFait.Text = QuestionLettreMot.SubItems(9).Text & Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(9).Text & ReponseOk.Text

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

        ' Each submission adds one 15-column row: date, user, subject, lesson, level, question,
        ' encrypted typed answer, encrypted expected answer, the two statement lines, observation,
        ' time, points, Reste and ResteOk. The two branches build the same layout, and the save
        ' loop below reads columns 0 to 14 by position, so they must change together.
        If ListView1.Items.Count = 0 Then
            'premier élement au debut
            Dim ajoutprimaire As ListViewItem
            ' The date column is the row's main text, set from DateDuJour before the reset below
            ' refreshes it.
            ajoutprimaire = ListView1.Items.Add(DateDuJour.Text)

            ajoutprimaire.SubItems.Add(NomUtilisateur.Text)
            ajoutprimaire.SubItems.Add(MatiereFait.Text)
            ajoutprimaire.SubItems.Add(LessonFait.Text)
            ajoutprimaire.SubItems.Add(NiveauFait.Text)
            ajoutprimaire.SubItems.Add(OperationFait.Text)

            'bloc chiffrement de reponse client
            ' Convert the string into an Byte() using UTF8
            ' Note that we can encrypt any Byte()
            Dim unencrypted() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)

            ' DES needs an 8-byte key and an 8-byte IV; the fixed literal encodes to 8 UTF-8 bytes
            ' and is used for both.
            Dim key() As Byte = Encoding.UTF8.GetBytes("abcde123")

            Dim TDESsp As New DESCryptoServiceProvider

            ' Set the key and IV
            TDESsp.Key = key
            TDESsp.IV = key

            ' Create an encryptor
            Dim cryptor = TDESsp.CreateEncryptor()

            ' Encrypt the B-Y-T-E-s (not the string)
            Dim encrypteddata() As Byte = cryptor.TransformFinalBlock(unencrypted, 0, unencrypted.Length)

            ' Convert the encrypted Byte() to a string in base64 format
            '  this representation allows for easy transportation
            reponseCoder = Convert.ToBase64String(encrypteddata)
            ' TransformFinalBlock pads to whole 8-byte blocks, so "vite" (4 bytes) becomes 8 bytes
            ' and 12 Base64 characters, and a 9-byte answer becomes 16 bytes and 24 characters. An
            ' empty answer still gives one block.
            ajoutprimaire.SubItems.Add(reponseCoder)
            'bloc chiffrement de réponse serveur
            ' Convert the string into an Byte() using UTF8
            ' Note that we can encrypt any Byte()
            Dim unencrypted2() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)

            Dim key2() As Byte = Encoding.UTF8.GetBytes("abcde123")

            Dim TDESsp2 As New DESCryptoServiceProvider

            ' Set the key and IV
            TDESsp2.Key = key2
            TDESsp2.IV = key2

            ' Create an encryptor
            Dim cryptor2 = TDESsp2.CreateEncryptor()

            ' Encrypt the B-Y-T-E-s (not the string)
            Dim encrypteddata2() As Byte = cryptor2.TransformFinalBlock(unencrypted2, 0, unencrypted2.Length)

            ' Convert the encrypted Byte() to a string in base64 format
            '  this representation allows for easy transportation
            reponseOkCoder = Convert.ToBase64String(encrypteddata2)
            ' The expected answer goes through the same key, IV and mode, so equal plain texts
            ' give equal stored strings, and a correct row shows two identical ciphertexts.
            ajoutprimaire.SubItems.Add(reponseOkCoder)




            ' Observation, Temps and Point were set during grading just above.
            ajoutprimaire.SubItems.Add(EnonceFait.Text)
            ajoutprimaire.SubItems.Add(ReponseEnonce.Text)
            'completemen a la fin
            ajoutprimaire.SubItems.Add(Observation.Text)
            ajoutprimaire.SubItems.Add(Temps.Text) 'chrono
            ajoutprimaire.SubItems.Add(Point.Text) 'point
            ' Reste is recorded at every level, although its box is shown only at level 1.
            ajoutprimaire.SubItems.Add(Reste.Text)
            ajoutprimaire.SubItems.Add(ResteOk.Text)
            ajoutprimaire = Nothing
        Else

            Dim ajoutrestedelamachine As ListViewItem
            ajoutrestedelamachine = ListView1.Items.Add(DateDuJour.Text)

            ajoutrestedelamachine.SubItems.Add(NomUtilisateur.Text)

            ajoutrestedelamachine.SubItems.Add(MatiereFait.Text)
            ajoutrestedelamachine.SubItems.Add(LessonFait.Text)
            ajoutrestedelamachine.SubItems.Add(NiveauFait.Text)
            ajoutrestedelamachine.SubItems.Add(OperationFait.Text)

            'bloc chiffrement de reponse client
            ' Convert the string into an Byte() using UTF8
            ' Note that we can encrypt any Byte()
            Dim unencrypted() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)

            Dim key() As Byte = Encoding.UTF8.GetBytes("abcde123")

            Dim TDESsp As New DESCryptoServiceProvider

            ' Set the key and IV
            TDESsp.Key = key
            TDESsp.IV = key

            ' Create an encryptor
            Dim cryptor = TDESsp.CreateEncryptor()

            ' Encrypt the B-Y-T-E-s (not the string)
            Dim encrypteddata() As Byte = cryptor.TransformFinalBlock(unencrypted, 0, unencrypted.Length)

            ' Convert the encrypted Byte() to a string in base64 format
            '  this representation allows for easy transportation
            reponseCoder = Convert.ToBase64String(encrypteddata)
            ajoutrestedelamachine.SubItems.Add(reponseCoder)


            'bloc chiffrement de réponse serveur
            ' Convert the string into an Byte() using UTF8
            ' Note that we can encrypt any Byte()
            Dim unencrypted2() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)

            Dim key2() As Byte = Encoding.UTF8.GetBytes("abcde123")

            Dim TDESsp2 As New DESCryptoServiceProvider

            ' Set the key and IV
            TDESsp2.Key = key2
            TDESsp2.IV = key2

            ' Create an encryptor
            Dim cryptor2 = TDESsp2.CreateEncryptor()

            ' Encrypt the B-Y-T-E-s (not the string)
            Dim encrypteddata2() As Byte = cryptor2.TransformFinalBlock(unencrypted2, 0, unencrypted2.Length)

            ' Convert the encrypted Byte() to a string in base64 format
            '  this representation allows for easy transportation
            reponseOkCoder = Convert.ToBase64String(encrypteddata2)
            ajoutrestedelamachine.SubItems.Add(reponseOkCoder)


            ajoutrestedelamachine.SubItems.Add(EnonceFait.Text)
            ajoutrestedelamachine.SubItems.Add(ReponseEnonce.Text)
            'completemen a la fin
            ajoutrestedelamachine.SubItems.Add(Observation.Text)
            ajoutrestedelamachine.SubItems.Add(Temps.Text) 'chrono
            ajoutrestedelamachine.SubItems.Add(Point.Text) 'point
            ajoutrestedelamachine.SubItems.Add(Reste.Text)
            ajoutrestedelamachine.SubItems.Add(ResteOk.Text)
            ajoutrestedelamachine = Nothing
        End If

        ' The date stamp is refreshed after the row is added, so the next row carries this moment.
        ' The user name is copied back from the Login field of the Identification form.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Clearing these leaves the form blank until a level is chosen again, which refills the
        ' question and numbers.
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

        ' The file at textfile1 is overwritten with the whole list on every submission, one line
        ' per row with 15 fields joined by '|'. A row with fewer than 15 subitems makes
        ' SubItems(14) throw. The loop variable r is local and hides the field r only inside the
        ' loop.
        Dim ecriture As StreamWriter = New StreamWriter(textfile1) 'ecriture
        'on recupere tous les items
        For Each r As ListViewItem In ListView1.Items ' On enumère les items de liste en lignes
            ecriture.WriteLine(r.Text & "|" & r.SubItems(1).Text & "|" & r.SubItems(2).Text & "|" & r.SubItems(3).Text & "|" & r.SubItems(4).Text & "|" & r.SubItems(5).Text & "|" & r.SubItems(6).Text & "|" & r.SubItems(7).Text & "|" & r.SubItems(8).Text & "|" & r.SubItems(9).Text & "|" & r.SubItems(10).Text & "|" & r.SubItems(11).Text & "|" & r.SubItems(12).Text & "|" & r.SubItems(13).Text & "|" & r.SubItems(14).Text)

        Next
        'Quand on a fini de ranger tout dans la variable ecriture et donc notre fichier  on peut le fermer
        ecriture.Close()
        ' The submit button is closed last, after the answer box has been cleared.
        BtnReponse.Enabled = False

    End Sub


End Class
