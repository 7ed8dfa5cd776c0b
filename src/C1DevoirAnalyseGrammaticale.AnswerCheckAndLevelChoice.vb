Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class C1DevoirAnalyseGrammaticale
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets up a new question whenever a level is picked: index 0, 1 and 2 each start Timer1, load
    ''' the time limit into Chrono, draw random numbers, pick a random row of ListView5 and reset
    ''' the answer controls. If SelectedIndex is -1 none of the three blocks runs.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        ' Index 0 reads columns 0 and 1 of the chosen ListView5 row; BtnReponse_Click relies on
        ' the same index to pick column 2 as the statement prefix.
        If NiveauFait.SelectedIndex = 0 Then 'niveau4e
            Timer1.Start()
            ' Row 0, column 2 of ListView4 is the starting time, and BtnReponse_Click subtracts
            ' the current Chrono value from this same cell to get the time spent.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim a As Integer
            ' Seeds Rnd from the system timer, so each question gets a different random sequence.
            Randomize()
            ' Rnd returns a value in [0,1), so a is 0 to 19; for example Rnd = 0.37 gives Int(7.4)
            ' = 7.
            a = Int(20 * (Rnd() + 0))
            ' Adding 1 keeps Nombre2 between 1 and 100; for example Rnd = 0.52 gives Int(52) + 1 =
            ' 53.
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' Nombre1 is always a multiple of Nombre2, using the implicit string-to-number
            ' conversion: with the values above, 53 * 7 = 371. When a is 0, Nombre1 is 0.
            Nombre1.Text = Nombre2.Text * a


            ' i takes the full item count, without subtracting 1, so after scaling it can point at
            ' any row including the last.
            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            a = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1
            d = ListView17.Items.Count - 1

            ' Scaling a count by Rnd and truncating gives 0 to Count-1; with 25 rows and Rnd =
            ' 0.999, Int(24.975) = 24, the last row.
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            a = Int(a * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            d = Int(d * (Rnd() + 0))


            ' The chosen row is kept in QuestionLettreMot so BtnReponse_Click can read its
            ' statement prefix later. An empty ListView5 leaves i at 0 and this lookup throws.
            QuestionLettreMot = ListView5.Items.Item(i)

            ' For this level the question text is column 0 and the expected answer is column 1;
            ' Tampon1Ok holds that expected answer until the pupil submits.
            OperationFait.Text = QuestionLettreMot.SubItems(0).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(1).Text

            ' Hides the previous result images, texts and time-out notice, empties both answer
            ' boxes and opens Reponse for typing.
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
            ' The level list stays locked until an answer is checked, because BtnReponse_Click
            ' picks its columns by SelectedIndex and a change mid-question would read the wrong
            ' ones.
            NiveauFait.Enabled = False
            Reste.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        ' Index 1 uses columns 3 and 4 for question and answer and column 5 as the statement
        ' prefix.
        If NiveauFait.SelectedIndex = 1 Then 'niveau3e

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' At this level Nombre1 is not tied to Nombre2: it ranges from 0 to 9999.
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

            ' The row is picked the same way as for index 0, from 0 to Count-1 of ListView5.
            QuestionLettreMot = ListView5.Items.Item(i)
            OperationFait.Text = QuestionLettreMot.SubItems(3).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(4).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Only this level shows and enables Reste; levels 0 and 2 hide it.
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


        ' Index 2 uses columns 6 to 9 of the ListView5 row.
        If NiveauFait.SelectedIndex = 2 Then 'niveau2e

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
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

            QuestionLettreMot = ListView5.Items.Item(i)
            ' The question text is column 7 followed directly by column 6, with no separator
            ' between them.
            OperationFait.Text = QuestionLettreMot.SubItems(7).Text + QuestionLettreMot.SubItems(6).Text
            ' Column 8 is the expected answer for this level, and column 9 is the prefix used when
            ' the answer is checked.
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
    ''' Checks the typed answer against the stored expected answer, shows success or failure and
    ''' records the score and time from ListView4. It then appends one encrypted record to
    ''' ListView1, clears the fields and writes the whole of ListView1 to textfile1.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        Dim SWSignatureEnabled As StreamWriter

        ' The branch must match the one taken in Niveau_SelectedIndexChanged, because each level
        ' keeps its prefix in a different column of QuestionLettreMot.
        If NiveauFait.SelectedIndex = 0 Then 'niveau4e

            ' The expected answer is copied into ReponseOk so it can be shown to the pupil and
            ' encrypted into the record below.
            ReponseOk.Text = Tampon1Ok.Text
            ' EnonceFait joins the prefix and the pupil's answer, and ReponseEnonce joins the same
            ' prefix and the correct answer, so both full sentences can be shown side by side.
            EnonceFait.Text = QuestionLettreMot.SubItems(2).Text + Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(2).Text + ReponseOk.Text

            ' The whole answer text is compared as one string. The = and <> tests below are
            ' complementary, so exactly one of the two blocks runs.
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
                ' Row 0 of ListView4 holds the observation and points for a right answer, and row
                ' 1 holds those for a wrong one.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Time spent is the starting value minus what Chrono shows now; for example a
                ' start of 60 with Chrono at 42 gives 18.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

            ' A wrong answer also stops the timer and re-enables the level list and BtnOperation,
            ' so the pupil can move on.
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
                ' Only the observation and points come from row 1; the time is still taken from
                ' row 0, column 2.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        ' Same checking steps as index 0, but the prefix comes from column 5.
        If NiveauFait.SelectedIndex = 1 Then 'niveau3e 

            ReponseOk.Text = Tampon1Ok.Text
            ' Column 5 is the prefix for this level, matching columns 3 and 4 chosen when the
            ' question was drawn.
            EnonceFait.Text = QuestionLettreMot.SubItems(5).Text + Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(5).Text + ReponseOk.Text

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

        ' Index 2 takes its prefix from column 9.
        If NiveauFait.SelectedIndex = 2 Then 'niveau2e 
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionLettreMot.SubItems(9).Text + Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems(9).Text + ReponseOk.Text

            ' Here the answer is compared with ReponseOk, which was just set to Tampon1Ok, so the
            ' result is the same as comparing with Tampon1Ok.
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


        ' Both branches append the same 15-column row: the date as the item text, then 14
        ' subitems, indexes 1 to 14, which the file loop below reads back.
        If ListView1.Items.Count = 0 Then

            ' Column 0 is DateDuJour, and columns 1 to 5 are the user, subject, lesson, level text
            ' and question.
            Dim listres = ListView1.Items.Add(DateDuJour.Text)

            listres.SubItems.Add(NomUtilisateur.Text)
            listres.SubItems.Add(MatiereFait.Text)
            listres.SubItems.Add(LessonFait.Text)
            listres.SubItems.Add(NiveauFait.Text)
            listres.SubItems.Add(OperationFait.Text)


            ' DES uses an 8-byte key and an 8-byte IV, so the 8-character ASCII string yields
            ' exactly 8 UTF-8 bytes, and the same bytes fill both.
            Dim Algo As New System.Security.Cryptography.DESCryptoServiceProvider 'déclaration du type de cryptage symétrique
            'clé 8 octets
            Dim mcleCryptage As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123") 'récupération des octets de notre clé de cryptage par la méthode UTF8.GetBytes
            'init Algo et enc
            Algo.Key = mcleCryptage 'initialisation de la clé de cryptage dans l'algo symétrique
            ' With a fresh provider, the defaults of CBC mode and PKCS7 padding apply.
            Algo.IV = mcleCryptage 'de même pour le vecteur d'initialisation
            Dim enc As ICryptoTransform 'on declare une variable enc de transformation cryptographique
            enc = Algo.CreateEncryptor 'creation d'un cryptage pourvu par la méthode CreateEncryptor

            'Cryptage
            Dim Msg() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text) 'déclaration du tableau d'octets contenant le message en clair récupéré par le UTF8.GetBytes
            ' PKCS7 padding rounds the output up to the next multiple of 8 bytes. A 3-byte answer
            ' such as 371 gives 8 bytes, and an empty answer gives 8 bytes of pure padding.
            Dim Result() As Byte = enc.TransformFinalBlock(Msg, 0, Msg.Length) 'on fait un Transform de tout le bloc d'un coup
            ' Base64 turns 8 cipher bytes into 12 characters and 16 bytes into 24 characters, so
            ' the result fits in a text column without breaking on the | separator.
            reponseCoder = Convert.ToBase64String(Result) 'on code le resultat en 64 (MIME) : il ne reste plus qu'a le stocker


            ' Column 6 is the pupil's encrypted answer.
            listres.SubItems.Add(reponseCoder)


            ' A second provider with the same key encrypts the correct answer, so both columns can
            ' be decrypted with one key.
            Dim Algo1 As New System.Security.Cryptography.DESCryptoServiceProvider 'déclaration du type de cryptage symétrique
            Dim mcleCryptage1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123") 'récupération des octets de notre clé de cryptage par la méthode UTF8.GetBytes
            'init Algo et enc
            Algo1.Key = mcleCryptage1 'initialisation de la clé de cryptage dans l'algo symétrique
            Algo1.IV = mcleCryptage1 'de même pour le vecteur d'initialisation
            Dim enc1 As ICryptoTransform 'on declare une variable enc de transformation cryptographique
            enc1 = Algo1.CreateEncryptor 'creation d'un cryptage pourvu par la méthode CreateEncryptor

            'Cryptage
            Dim Msg1() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text) 'déclaration du tableau d'octets contenant le message en clair récupéré par le UTF8.GetBytes
            Dim Result1() As Byte = enc1.TransformFinalBlock(Msg1, 0, Msg1.Length) 'on fait un Transform de tout le bloc d'un coup
            reponseOkCoder = Convert.ToBase64String(Result1) 'on code le resultat en 64 (MIME) : il ne reste plus qu'a le stocker


            ' Column 7 is the encrypted correct answer. Columns 8 to 14 follow: both sentences,
            ' the observation, time, points, Reste and ResteOk.
            listres.SubItems.Add(reponseOkCoder)
            listres.SubItems.Add(EnonceFait.Text)
            listres.SubItems.Add(ReponseEnonce.Text)
            listres.SubItems.Add(Observation.Text)
            listres.SubItems.Add(Temps.Text)
            listres.SubItems.Add(Point.Text)
            ' Reste and ResteOk are recorded at every level, even when Reste was hidden for the
            ' question.
            listres.SubItems.Add(Reste.Text)
            listres.SubItems.Add(ResteOk.Text)


            ' Only the local reference is dropped; the row stays in ListView1.
            listres = Nothing

        Else

            ' The steps are the same as in the first branch, with the same column order.
            Dim listres = ListView1.Items.Add(DateDuJour.Text)
            listres.SubItems.Add(NomUtilisateur.Text)
            listres.SubItems.Add(MatiereFait.Text)
            listres.SubItems.Add(LessonFait.Text)
            listres.SubItems.Add(NiveauFait.Text)
            listres.SubItems.Add(OperationFait.Text)


            ' The same key bytes are used here as in the first branch, so records from either
            ' branch decrypt alike.
            Dim Algo As New System.Security.Cryptography.DESCryptoServiceProvider 'déclaration du type de cryptage symétrique
            Dim mcleCryptage() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123") 'récupération des octets de notre clé de cryptage par la méthode UTF8.GetBytes 
            'init Algo et enc
            Algo.Key = mcleCryptage 'initialisation de la clé de cryptage dans l'algo symétrique
            Algo.IV = mcleCryptage 'de même pour le vecteur d'initialisation
            Dim enc As ICryptoTransform 'on declare une variable enc de transformation cryptographique
            enc = Algo.CreateEncryptor 'creation d'un cryptage pourvu par la méthode CreateEncryptor

            'Cryptage
            Dim Msg() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text) 'déclaration du tableau d'octets contenant le message en clair récupéré par le UTF8.GetBytes
            Dim Result() As Byte = enc.TransformFinalBlock(Msg, 0, Msg.Length) 'on fait un Transform de tout le bloc d'un coup
            reponseCoder = Convert.ToBase64String(Result) 'on code le resultat en 64 (MIME) : il ne reste plus qu'a le stocker


            listres.SubItems.Add(reponseCoder)

            Dim Algo1 As New System.Security.Cryptography.DESCryptoServiceProvider 'déclaration du type de cryptage symétrique
            Dim mcleCryptage1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123") 'récupération des octets de notre clé de cryptage par la méthode UTF8.GetBytes
            'init Algo et enc
            Algo1.Key = mcleCryptage1 'initialisation de la clé de cryptage dans l'algo symétrique
            Algo1.IV = mcleCryptage1 'de même pour le vecteur d'initialisation
            Dim enc1 As ICryptoTransform 'on declare une variable enc de transformation cryptographique
            enc1 = Algo1.CreateEncryptor 'creation d'un cryptage pourvu par la méthode CreateEncryptor

            'Cryptage
            Dim Msg1() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text) 'déclaration du tableau d'octets contenant le message en clair récupéré par le UTF8.GetBytes
            Dim Result1() As Byte = enc1.TransformFinalBlock(Msg1, 0, Msg1.Length) 'on fait un Transform de tout le bloc d'un coup
            reponseOkCoder = Convert.ToBase64String(Result1) 'on code le resultat en 64 (MIME) : il ne reste plus qu'a le stocker


            listres.SubItems.Add(reponseOkCoder)
            listres.SubItems.Add(EnonceFait.Text)
            listres.SubItems.Add(ReponseEnonce.Text)
            listres.SubItems.Add(Observation.Text)
            listres.SubItems.Add(Temps.Text)
            listres.SubItems.Add(Point.Text)
            listres.SubItems.Add(Reste.Text)
            listres.SubItems.Add(ResteOk.Text)

            listres = Nothing
        End If


        ' The date and user are refreshed now so they are ready for the next record.
        DateDuJour.Text = DateTime.Now
        ' The user name is read from the Login control of the Identification form.
        NomUtilisateur.Text = Identification.Login.Text

        ' Clears the fields of the answered question; Niveau_SelectedIndexChanged sets them again
        ' when the next level is chosen.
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

        ' The writer is opened on textfile1 for each answer, and every row is written again below.
        SWSignatureEnabled = New StreamWriter(textfile1)


        ' Every row of ListView1 is written, not just the new one, so the file holds the full list
        ' each time.
        For Each ajoutEleve As ListViewItem In ListView1.Items
            ' Writes the 15 fields, indexes 0 to 14, joined with |; a reader must split each line
            ' on that character. A row with fewer than 15 columns would make SubItems throw here.
            SWSignatureEnabled.WriteLine(ajoutEleve.Text + "|" + ajoutEleve.SubItems(1).Text + "|" + ajoutEleve.SubItems(2).Text + "|" + ajoutEleve.SubItems(3).Text + "|" + ajoutEleve.SubItems(4).Text + "|" + ajoutEleve.SubItems(5).Text + "|" + ajoutEleve.SubItems(6).Text + "|" + ajoutEleve.SubItems(7).Text + "|" + ajoutEleve.SubItems(8).Text + "|" + ajoutEleve.SubItems(9).Text + "|" + ajoutEleve.SubItems(10).Text + "|" + ajoutEleve.SubItems(11).Text + "|" + ajoutEleve.SubItems(12).Text + "|" + ajoutEleve.SubItems(13).Text + "|" + ajoutEleve.SubItems(14).Text)
        Next ajoutEleve
        ' Closing flushes the buffered lines to the file.
        SWSignatureEnabled.Close()

        ' The button is disabled so a question cannot be submitted and recorded twice.
        BtnReponse.Enabled = False
        Exit Sub

    End Sub


End Class
