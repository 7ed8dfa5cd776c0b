Imports System.IO
Imports System.Math
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class C1DevoirArticleGenre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts one timed question for the level chosen in NiveauFait (index 0, 1 or 2). It restarts
    ''' the countdown, draws numbers and random row indices, loads a row of ListView6 as the
    ''' question and its expected answer, and locks the form into answering mode until Timer1_Tick
    ''' ends the round. Any other index matches no block and nothing happens.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If NiveauFait.SelectedIndex() = 0 Then
            Timer1.Start()
            ' The countdown start value is read from row 0, column 2 of ListView4. Timer1_Tick
            ' counts down from it and later computes the elapsed time against this same cell.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Randomize reseeds Rnd from the system timer so each click gives a different
            ' sequence.
            Randomize()
            Dim a As Integer
            ' Rnd returns values in [0, 1), so a falls in 0–19 and Nombre2 below falls in 1–100.
            a = CInt(Int(20 * Rnd() + 0))
            Nombre2.Text = CStr(Int(100 * Rnd() + 0) + 1)
            ' Nombre1 is an exact multiple of Nombre2: with Nombre2 = 12 and a = 7 it is 84, and a
            ' = 0 gives 0. The Double result is converted to text on assignment.
            Nombre1.Text = CDbl(Nombre2.Text) * a

            i = ListView5.Items.Count - 1
            ' y uses the full Count, so Int(y * Rnd()) covers 0 to Count − 1, every valid row.
            ' With 5 rows, Rnd() = 0.99 gives Int(4.95) = 4. An empty ListView6 gives y = 0, and
            ' Items(0) below then throws.
            y = ListView6.Items.Count
            z = ListView7.Items.Count - 1
            ' a is reused here as a row index, after its value as a multiplier has already gone
            ' into Nombre1.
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
            i = CInt(Int(i * Rnd() + 0))
            y = CInt(Int(y * Rnd() + 0))
            z = CInt(Int(z * Rnd() + 0))
            a = CInt(Int(a * Rnd() + 0))
            x = CInt(Int(x * Rnd() + 0))
            p = CInt(Int(p * Rnd() + 0))
            m = CInt(Int(m * Rnd() + 0))
            n = CInt(Int(n * Rnd() + 0))
            o = CInt(Int(o * Rnd() + 0))
            q = CInt(Int(q * Rnd() + 0))
            r = CInt(Int(r * Rnd() + 0))
            u = CInt(Int(u * Rnd() + 0))
            d = CInt(Int(d * Rnd() + 0))

            ' The chosen row is kept in QuestionArticleGenre so that Timer1_Tick can later build
            ' the statements from other columns of the same row.
            QuestionArticleGenre = ListView6.Items(y)
            ' At level 0 the question shown is columns 10 and 11 joined, and column 12 is the
            ' expected answer. Levels 1 and 2 follow the same pattern with columns 0–2 and 5–7.
            OperationFait.Text = QuestionArticleGenre.SubItems(10).Text + QuestionArticleGenre.SubItems(11).Text

            ' Tampon1Ok holds the expected answer during the round; it is copied into ReponseOk
            ' only when the countdown ends.
            Tampon1Ok.Text = QuestionArticleGenre.SubItems(12).Text

            ' Hides the result indicators of the previous round before the new one starts.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' Both buttons and the level selector stay disabled until Timer1_Tick re-enables
            ' BtnOperation and NiveauFait, so the level cannot change mid-round.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' Reste is shown only at level 1; levels 0 and 2 keep it hidden.
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
        If NiveauFait.SelectedIndex() = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' At levels 1 and 2, Nombre1 is drawn independently in 0–9999 rather than as a
            ' multiple of Nombre2.
            Nombre1.Text = CStr(Int(10000 * Rnd() + 0))
            Nombre2.Text = CStr(Int(100 * Rnd() + 0) + 1)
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
            i = CInt(Int(i * Rnd() + 0))
            y = CInt(Int(y * Rnd() + 0))
            z = CInt(Int(z * Rnd() + 0))
            k = CInt(Int(k * Rnd() + 0))
            x = CInt(Int(x * Rnd() + 0))
            p = CInt(Int(p * Rnd() + 0))
            m = CInt(Int(m * Rnd() + 0))
            n = CInt(Int(n * Rnd() + 0))
            o = CInt(Int(o * Rnd() + 0))
            q = CInt(Int(q * Rnd() + 0))
            r = CInt(Int(r * Rnd() + 0))
            u = CInt(Int(u * Rnd() + 0))

            QuestionArticleGenre = ListView6.Items(y)
            ' Level 1 question text is columns 0 and 1; the expected answer is column 2.
            OperationFait.Text = QuestionArticleGenre.SubItems(0).Text + QuestionArticleGenre.SubItems(1).Text

            Tampon1Ok.Text = QuestionArticleGenre.SubItems(2).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Enabled = True
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            Reste.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
        If NiveauFait.SelectedIndex() = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = CStr(Int(10000 * Rnd() + 0))
            Nombre2.Text = CStr(Int(100 * Rnd() + 0) + 1)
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
            i = CInt(Int(i * Rnd() + 0))
            y = CInt(Int(y * Rnd() + 0))
            z = CInt(Int(z * Rnd() + 0))
            k = CInt(Int(k * Rnd() + 0))
            x = CInt(Int(x * Rnd() + 0))
            p = CInt(Int(p * Rnd() + 0))
            m = CInt(Int(m * Rnd() + 0))
            n = CInt(Int(n * Rnd() + 0))
            o = CInt(Int(o * Rnd() + 0))
            q = CInt(Int(q * Rnd() + 0))
            r = CInt(Int(r * Rnd() + 0))
            u = CInt(Int(u * Rnd() + 0))

            QuestionArticleGenre = ListView6.Items(y)
            ' Level 2 question text is columns 5 and 6; the expected answer is column 7.
            OperationFait.Text = QuestionArticleGenre.SubItems(5).Text + QuestionArticleGenre.SubItems(6).Text

            Tampon1Ok.Text = QuestionArticleGenre.SubItems(7).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Each tick lowers Chrono by one. At zero it closes the round: it fills in the expected answer
    ''' and both statements, shows the timeout state, and adds a row to ListView1 with both answers
    ''' encrypted. It then clears the fields and rewrites all of ListView1 to textfile1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is a string. VB converts it to a number, subtracts 1 and stores the result
        ' back as text, so "30" becomes "29".
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            ' Stopping here ends the countdown; BtnOperation_Click starts it again for the next
            ' question.
            Timer1.Stop()
            If NiveauFait.SelectedIndex() = 0 Then
                ' The expected answer held in Tampon1Ok becomes visible only now, at timeout.
                ReponseOk.Text = Tampon1Ok.Text
                ' At level 0 each statement is an answer, a space, then column 11 of the question
                ' row. EnonceFait uses the pupil's answer and ReponseEnonce the expected one.
                EnonceFait.Text = Reponse.Text + " " + QuestionArticleGenre.SubItems(11).Text
                ReponseEnonce.Text = ReponseOk.Text + " " + QuestionArticleGenre.SubItems(11).Text
            End If
            If NiveauFait.SelectedIndex() = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' At level 1 the statements join columns 3, 1 and 4 and then the answer, with no
                ' separator added.
                EnonceFait.Text = QuestionArticleGenre.SubItems(3).Text + QuestionArticleGenre.SubItems(1).Text + QuestionArticleGenre.SubItems(4).Text + Reponse.Text
                ReponseEnonce.Text = QuestionArticleGenre.SubItems(3).Text + QuestionArticleGenre.SubItems(1).Text + QuestionArticleGenre.SubItems(4).Text + ReponseOk.Text

            End If
            If NiveauFait.SelectedIndex() = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' Level 2 does the same with columns 8, 6 and 9.
                EnonceFait.Text = QuestionArticleGenre.SubItems(8).Text + QuestionArticleGenre.SubItems(6).Text + QuestionArticleGenre.SubItems(9).Text + Reponse.Text
                ReponseEnonce.Text = QuestionArticleGenre.SubItems(8).Text + QuestionArticleGenre.SubItems(6).Text + QuestionArticleGenre.SubItems(9).Text + ReponseOk.Text
            End If

            ' This path is reached only when time runs out, so the missed image and TempsFini are
            ' shown and the found indicators are hidden.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Observation and points come from row 1 of ListView4, the fixed values for a
            ' timed-out answer.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Elapsed time is the start value minus Chrono. Since Chrono is 0 here, a start of 30
            ' gives Temps = 30.
            Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)

            ' Both branches add one row of 15 fields: date, user, subject, lesson, level,
            ' question, encrypted answer, encrypted expected answer, both statements, observation,
            ' time, points, Reste and ResteOk.
            If ListView1.Items.Count = 0 Then

                With ListView1.Items.Add(DateDuJour.Text)

                    .SubItems.Add(NomUtilisateur.Text)

                    .SubItems.Add(MatiereFait.Text)

                    .SubItems.Add(LessonFait.Text)

                    .SubItems.Add(NiveauFait.Text)

                    .SubItems.Add(OperationFait.Text)
                    ' The pupil's answer is UTF-8 encoded, DES-encrypted and stored as Base64 in
                    ' column 6.
                    Dim reponseAlacon As [Byte]() = Encoding.UTF8.GetBytes(Reponse.Text)

                    '2. Choix du mot de passe à la création de la clé
                    Dim motdepasse As [Byte]() = Encoding.UTF8.GetBytes("abcde123")

                    ' DES takes an 8-byte key and IV, and the Key and IV setters throw for any
                    ' other length, so the password bytes above must stay exactly 8 bytes long.
                    Dim crypto As New DESCryptoServiceProvider()

                    'Réglage du mot de passe 
                    crypto.Key = motdepasse

                    'Réglage du vecteur d'initialisation
                    crypto.IV = motdepasse

                    'Récupération de l'encodeur
                    Dim cryptor As ICryptoTransform = crypto.CreateEncryptor()

                    'Encodage du texte clair  à l'aide de l'encodeur

                    Dim texte_crypte As [Byte]() = cryptor.TransformFinalBlock(reponseAlacon, 0, reponseAlacon.Length)
                    'Conversion du texte crypté en base64 

                    reponseCoder = Convert.ToBase64String(texte_crypte)
                    ' TransformFinalBlock pads to whole 8-byte blocks. A 2-byte answer gives 8
                    ' encrypted bytes and 12 Base64 characters, and an empty answer still yields
                    ' one block.
                    .SubItems.Add(reponseCoder)

                    ' The expected answer goes through the same steps into column 7.
                    Dim reponseOkAlacon As [Byte]() = Encoding.UTF8.GetBytes(ReponseOk.Text)

                    '2. Choix du mot de passe à la création de la clé
                    Dim motdepasse2 As [Byte]() = Encoding.UTF8.GetBytes("abcde123")

                    Dim crypto2 As New DESCryptoServiceProvider()

                    'Réglage du mot de passe 
                    crypto2.Key = motdepasse2

                    'Réglage du vecteur d'initialisation
                    crypto2.IV = motdepasse2

                    'Récupération de l'encodeur
                    Dim cryptor2 As ICryptoTransform = crypto2.CreateEncryptor()

                    'Encodage du texte clair  à l'aide de l'encodeur

                    Dim texte_crypte2 As [Byte]() = cryptor2.TransformFinalBlock(reponseOkAlacon, 0, reponseOkAlacon.Length)
                    'Conversion du texte crypté en base64 

                    reponseOkCoder = Convert.ToBase64String(texte_crypte2)
                    ' Base64 uses only letters, digits, +, / and =, so these two columns never
                    ' contain the | separator used when the file is written.
                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(EnonceFait.Text)

                    .SubItems.Add(ReponseEnonce.Text)

                    .SubItems.Add(Observation.Text)

                    .SubItems.Add(Temps.Text)

                    .SubItems.Add(Point.Text)

                    .SubItems.Add(Reste.Text)

                    .SubItems.Add(ResteOk.Text)
                End With
            Else
                With ListView1.Items.Add(DateDuJour.Text)

                    .SubItems.Add(NomUtilisateur.Text)

                    .SubItems.Add(MatiereFait.Text)

                    .SubItems.Add(LessonFait.Text)

                    .SubItems.Add(NiveauFait.Text)

                    .SubItems.Add(OperationFait.Text)
                    Dim reponseAlacon As [Byte]() = Encoding.UTF8.GetBytes(Reponse.Text)

                    '2. Choix du mot de passe à la création de la clé
                    Dim motdepasse As [Byte]() = Encoding.UTF8.GetBytes("abcde123")

                    Dim crypto As New DESCryptoServiceProvider()

                    'Réglage du mot de passe 
                    crypto.Key = motdepasse

                    'Réglage du vecteur d'initialisation
                    crypto.IV = motdepasse

                    'Récupération de l'encodeur
                    Dim cryptor As ICryptoTransform = crypto.CreateEncryptor()

                    'Encodage du texte clair  à l'aide de l'encodeur

                    Dim texte_crypte As [Byte]() = cryptor.TransformFinalBlock(reponseAlacon, 0, reponseAlacon.Length)
                    'Conversion du texte crypté en base64 

                    reponseCoder = Convert.ToBase64String(texte_crypte)
                    .SubItems.Add(reponseCoder)

                    Dim reponseOkAlacon As [Byte]() = Encoding.UTF8.GetBytes(ReponseOk.Text)

                    '2. Choix du mot de passe à la création de la clé
                    Dim motdepasse2 As [Byte]() = Encoding.UTF8.GetBytes("abcde123")

                    Dim crypto2 As New DESCryptoServiceProvider()

                    'Réglage du mot de passe 
                    crypto2.Key = motdepasse2

                    'Réglage du vecteur d'initialisation
                    crypto2.IV = motdepasse2

                    'Récupération de l'encodeur
                    Dim cryptor2 As ICryptoTransform = crypto2.CreateEncryptor()

                    'Encodage du texte clair  à l'aide de l'encodeur

                    Dim texte_crypte2 As [Byte]() = cryptor2.TransformFinalBlock(reponseOkAlacon, 0, reponseOkAlacon.Length)
                    'Conversion du texte crypté en base64 

                    reponseOkCoder = Convert.ToBase64String(texte_crypte2)
                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(EnonceFait.Text)

                    .SubItems.Add(ReponseEnonce.Text)

                    .SubItems.Add(Observation.Text)

                    .SubItems.Add(Temps.Text)

                    .SubItems.Add(Point.Text)

                    .SubItems.Add(Reste.Text)

                    .SubItems.Add(ResteOk.Text)
                End With
            End If
            ' Prepares the date and user name for the next row, taking the name from
            ' Identification.Login.
            DateDuJour.Text = System.DateTime.Now
            NomUtilisateur.Text = Identification.Login.Text
            ' Clearing must come after the row was added, since the row copies these texts at Add
            ' time.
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

            ' A StreamWriter built from a path alone overwrites textfile1, so the file is
            ' rewritten from all of ListView1 on every timeout rather than appended to.
            Dim writer As StreamWriter = New StreamWriter(textfile1) 'pour ecrire

            ' r is a local ListViewItem here and hides the integer field r inside the loop. Each
            ' row becomes one line of 15 fields separated by |, so every row needs at least 14
            ' subitems or the indexing throws.
            For Each r As ListViewItem In ListView1.Items
                writer.WriteLine(r.Text & "|" & r.SubItems(1).Text & "|" & r.SubItems(2).Text & "|" & r.SubItems(3).Text & "|" & r.SubItems(4).Text & "|" _
                & r.SubItems(5).Text & "|" & r.SubItems(6).Text & "|" & r.SubItems(7).Text & "|" & r.SubItems(8).Text & "|" & r.SubItems(9).Text & "|" _
                & r.SubItems(10).Text & "|" & r.SubItems(11).Text & "|" & r.SubItems(12).Text & "|" & r.SubItems(13).Text & "|" & r.SubItems(14).Text)
            Next

            writer.Close()
            ' This must follow the clearing of Reponse. Clearing a non-empty Reponse fires
            ' Reponse_TextChanged, which enables BtnReponse, so disabling it afterwards keeps it
            ' off until the pupil types.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer box, typed or set by code, enables the answer button. Code that
    ''' must keep the button disabled has to set Enabled after changing Reponse.Text.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True

    End Sub

End Class
