Imports System.Data.OleDb.OleDbCommand
Imports System.Data.OleDb.OleDbDataReader
Imports System.Data.OleDb.OleDbConnection
Imports System.IO
Imports System.Security.Cryptography
Imports System.Convert
Imports System.Text

Partial Public Class PrimaireDevoirDecimaux
    Inherits System.Windows.Forms.Form

    'génération d'un nombre Aleatoire 

    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        ' The time limit comes from the third column of the first row of ListView4 and is placed
        ' in Chrono, which Timer1_Tick then counts down to zero. The level chosen in NiveauFait
        ' picks which of the three branches below builds the question.
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text 'écrit le temps de la fiche d'evaluation
            Randomize()
            Dim N1 As Integer
            ' Rnd returns a value in [0, 1), so Int(100 * Rnd()) gives a whole number from 0 to
            ' 99.
            N1 = Int(100 * (Rnd() + 0))
            Dim N2 As Integer
            ' Adding 1 keeps the divisor between 1 and 50, so it is never zero.
            N2 = Int(50 * (Rnd() + 0)) + 1
            Nombre1.Text = Math.Round(N1 / N2, 3) ' écriture du div
            ' The integer part and the decimal part are stored in hidden labels. For example, N1 =
            ' 7 and N2 = 3 give 2.333 in Nombre1, 2 in Tampon1Ok and Round(2.333 - 2, 3) = 0.333
            ' in Tampon2Ok. These become the two expected answers when time runs out.
            Tampon1Ok.Text = Math.Floor(N1 / N2)
            Tampon2Ok.Text = Math.Round(Math.Round(N1 / N2, 3) - Math.Floor(N1 / N2), 3)

            '-------------------------------------------------------
            'génération d'un nombre Aleatoire
            'ce nombre aleatoire sert à choisir une question dans la liste
            'variable nécessaire pour appeler l'element hasard de la ListView
            'l'Item(0) sert à donner le temps de réponse de la fiche
            '-------------------------------------------------------
            Dim v As Integer
            ' Each list's item count is turned below into a random index from 0 to count - 1. If a
            ' list is empty, its count is 0, the index is 0, and the Items(...) lookup further
            ' down throws.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            v = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            ' N1 and N2 are reused here as list indexes. This is harmless because the number they
            ' produced has already been written into Nombre1, Tampon1Ok and Tampon2Ok.
            N1 = ListView11.Items.Count
            N2 = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            ' Int(count * Rnd()) gives an index in 0..count-1. For example, a count of 4 with
            ' Rnd() = 0.8 gives Int(3.2) = 3.
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            v = Int(v * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            N1 = Int(N1 * (Rnd() + 0))
            N2 = Int(N2 * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            ' The randomly picked items are kept in class-level fields, because Timer1_Tick later
            ' reads QuestionNombreDecimal to build the final statement texts.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(v)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(N1)
            QuestionDivisionN3 = ListView12.Items(N2)
            QuestionNombreDecimal = ListView13.Items(o)
            Nom = ListView16.Items(u)
            ' At this level, the question shows column 1 of the chosen ListView13 row, followed by
            ' the number to split.
            OperationFait.Text = QuestionNombreDecimal.SubItems(1).Text & (Nombre1.Text)

            '--------------------------------------------
            ' 'initialiser le masquage de des elements
            '--------------------------------------------
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False 'rendre invisible le label "Le temps est fini"
            masquer.Visible = False
            ' The level selector stays disabled until time runs out. This keeps SelectedIndex in
            ' Timer1_Tick matching the branch that built the question.
            BtnOperation.Enabled = False 'verrouille le bouton "operation
            BtnReponse.Enabled = False 'verrouille le bouton "vérification
            Reponse.Enabled = True
            Reponse2.Enabled = True
            NiveauFait.Enabled = False
            ' At this level there are two answer boxes, one for the integer part and one for the
            ' decimal part, so Reponse2 is shown.
            Reponse2.Visible = True
            Chrono.Visible = True
            Reponse2.Visible = True
            Reponse.Visible = True
            ' The labels holding the expected answers are hidden so the pupil cannot read them
            ' while the timer is running.
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            ReponseOk.Text = "" 'vide la zone "Reponse"
            Reponse.Text = "" 'vide la zone "Reponse"
            Reponse2.Text = "" 'vide la zone "Reponse"
        End If

        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text 'écrit le temps de la fiche d'evaluation
            Randomize()
            Dim N3 As Integer
            ' Level 1 uses two quotients, built the same way as at level 0 (0..99 divided by
            ' 1..50), plus a whole number N7 from 0 to 4.
            N3 = Int(100 * (Rnd() + 0))
            Dim N4 As Integer
            N4 = Int(50 * (Rnd() + 0)) + 1
            Dim N5 As Integer
            N5 = Int(100 * (Rnd() + 0))
            Dim N6 As Integer
            N6 = Int(50 * (Rnd() + 0)) + 1
            Dim N7 As Integer
            N7 = Int(5 * (Rnd() + 0))
            ' Because one operand of the last + is a String and the others are Doubles, VB
            ' converts the string to a number and adds. For example, 10/4 = 2.5, 3/2 = 1.5 and N7
            ' = 2 give Nombre1 = 6.
            Nombre1.Text = Math.Round(N3 / N4, 3) + Math.Round(N5 / N6, 3) + (N7.ToString)
            ' The second operand is the same rounded quotient already included in Nombre1, so
            ' subtracting it gives back the first quotient plus N7.
            Nombre2.Text = Math.Round(N5 / N6, 3) 'écriture du div

            Dim v As Integer
            ' v is 0 or 1, which picks addition or subtraction with equal chance.
            v = Int(2 * (Rnd() + 0))
            If v = 0 Then
                ' This is the sum of Nombre1's parts plus Nombre2. With the example above, 2.5 +
                ' 1.5 + 2 + 1.5 = 7.5, which equals 6 + 1.5.
                Tampon1Ok.Text = Math.Round(N3 / N4, 3) + Math.Round(N5 / N6, 3) + (N7.ToString) + Math.Round(N5 / N6, 3)
                Signe.Text = "+"
            Else
                ' The two label texts are converted back to numbers and subtracted. With the
                ' example above, 6 - 1.5 = 4.5.
                Tampon1Ok.Text = Math.Round((Nombre1.Text) - (Nombre2.Text), 3)
                Signe.Text = "-"
            End If

            '-------------------------------------------------------
            'génération d'un nombre Aleatoire
            'ce nombre aleatoire sert à choisir une question dans la liste
            'variable nécessaire pour appeler l'element hasard de la ListView
            'l'Item(0) sert à donner le temps de réponse de la fiche
            '-------------------------------------------------------
            v = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            ' N3 to N7 and v are reused as list indexes here. The operands have already been
            ' written into Nombre1, Nombre2 and Tampon1Ok, so overwriting them does not change the
            ' question.
            N6 = ListView10.Items.Count
            N3 = ListView11.Items.Count
            N4 = ListView12.Items.Count
            N5 = ListView13.Items.Count
            N7 = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            v = Int(v * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            N6 = Int(N6 * (Rnd() + 0))
            N3 = Int(N3 * (Rnd() + 0))
            N4 = Int(N4 * (Rnd() + 0))
            N5 = Int(N5 * (Rnd() + 0))
            N7 = Int(N7 * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionAddition = ListView5.Items(v)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(N6)
            QuestionDivision = ListView11.Items(N3)
            QuestionDivisionN3 = ListView12.Items(N4)
            QuestionNombreDecimal = ListView13.Items(N5)
            Nom = ListView16.Items(u)
            ' The question text is column 0 of the chosen ListView13 row, followed by the written
            ' operation, such as "6 + 1.5".
            OperationFait.Text = (QuestionNombreDecimal.SubItems(0).Text) & (Nombre1.Text) & " " & (Signe.Text) & " " & (Nombre2.Text)

            '--------------------------------------------
            'initialiser le masquage de des elements
            '--------------------------------------------
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False 'rendre invisible le label "Le temps est fini"
            Reponse.Enabled = True
            Reponse2.Enabled = True
            masquer.Visible = False
            BtnOperation.Enabled = False 'verrouille le bouton "operation
            BtnReponse.Enabled = False 'verrouille le bouton "vérification
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ' Level 1 expects a single answer, so the second box is hidden.
            Reponse2.Visible = False
            Reponse.Visible = True
            ReponseOk.Text = "" 'vide la zone "Reponse"
            Reponse.Text = "" 'vide la zone "Reponse"
            Reponse2.Text = "" 'vide la zone "Reponse"
            Reponse2Ok.Text = ""
        End If

        ' Level 2 shows two rounded quotients, and the expected answer is the larger of them.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text 'écrit le temps de la fiche d'evaluation
            Randomize()
            Dim N3 As Integer
            N3 = Int(100 * (Rnd() + 0))
            Dim N4 As Integer
            N4 = Int(50 * (Rnd() + 0)) + 1
            Dim N5 As Integer
            N5 = Int(100 * (Rnd() + 0))
            Dim N6 As Integer
            N6 = Int(50 * (Rnd() + 0)) + 1
            Dim N7 As Integer
            N7 = Int(5 * (Rnd() + 0))
            Nombre1.Text = Math.Round(N3 / N4, 3)
            Nombre2.Text = Math.Round(N5 / N6, 3)
            ' For example, 10/4 = 2.5 and 3/2 = 1.5 give 2.5. If both values are equal, that
            ' shared value is the answer.
            Tampon1Ok.Text = Math.Max(Math.Round(N3 / N4, 3), Math.Round(N5 / N6, 3))
            '-------------------------------------------------------
            'génération d'un nombre Aleatoire
            'ce nombre aleatoire sert à choisir une question dans la liste
            'variable nécessaire pour appeler l'element hasard de la ListView
            'l'Item(0) sert à donner le temps de réponse de la fiche
            '-------------------------------------------------------
            Dim v As Integer
            v = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            N6 = ListView10.Items.Count
            N3 = ListView11.Items.Count
            N4 = ListView12.Items.Count
            N5 = ListView13.Items.Count
            N7 = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            v = Int(v * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            N6 = Int(N6 * (Rnd() + 0))
            N3 = Int(N3 * (Rnd() + 0))
            N4 = Int(N4 * (Rnd() + 0))
            N5 = Int(N5 * (Rnd() + 0))
            N7 = Int(N7 * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionAddition = ListView5.Items(v)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(N6)
            QuestionDivision = ListView11.Items(N3)
            QuestionDivisionN3 = ListView12.Items(N4)
            QuestionNombreDecimal = ListView13.Items(N5)
            Nom = ListView16.Items(u)
            ' Columns 4 and 5 of the chosen ListView13 row are placed before and between the two
            ' numbers to form the question.
            OperationFait.Text = (QuestionNombreDecimal.SubItems(4).Text) & (Nombre1.Text) & (QuestionNombreDecimal.SubItems(5).Text) & (Nombre2.Text)

            '--------------------------------------------
            ' 'initialiser le masquage de des elements
            '--------------------------------------------
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False 'rendre invisible le label "Le temps est fini"
            Reponse.Enabled = True
            Reponse2.Enabled = True
            ' Only one answer box is used at this level.
            Reponse2.Visible = False
            Reponse.Visible = True
            masquer.Visible = False
            BtnOperation.Enabled = False 'verrouille le bouton "operation
            BtnReponse.Enabled = False 'verrouille le bouton "vérification
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = "" 'vide la zone "Reponse"
            Reponse.Text = "" 'vide la zone "Reponse"
            Reponse2.Text = "" 'vide la zone "Reponse"
            Reponse2Ok.Text = "" 'vide la zone "Reponse"
        End If
    End Sub
    ''' <summary>
    ''' Each tick lowers the remaining time shown in Chrono. When it reaches zero, this handler
    ''' closes the question, shows the expected answer, appends a record to ListView1 and rewrites
    ''' the results file.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented, and written back as text.
        Chrono.Text -= 1 'dérémente de 1 chiffre à chaque seconde
        ' The text is compared as a number, so "0" matches.
        If Chrono.Text = 0 Then
            '------------------------------------
            'Masquage des éléments apres le temps partiel
            '------------------------------------
            Timer1.Stop()
            ' The failure image is shown whenever the countdown reaches zero.
            ImageRater.Visible = True 'rend visible le logo pour dire que c'est raté
            TempsFini.Visible = True 'rendre visible le label "Le temps est fini"
            ImageTrouver.Visible = False 'rendre invisible le logo pour dire que c'est réussi
            TexteTrouver.Visible = False 'rendre invisible le label "Bravo c'est réussi"
            Reponse.Enabled = False 'rendrela zone de saisi de la reponse inactive
            ' The level selector is unlocked again, so a new level can be chosen for the next
            ' question.
            NiveauFait.Enabled = True
            '-----------------------------
            'inscrire dans la base de données
            '-----------------------------
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' This is the time given minus the time left. Since this runs only when Chrono is 0,
            ' it equals the full time. For example, 30 - 0 = 30.
            Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text) ' je donne le temps mis : durée du temps donnée - durée du temps partiel
            ReponseOk.Text = Tampon1Ok.Text 'donne la bonne reponse
            ' Each level builds the pupil's statement and the correct statement from the same
            ' parts, swapping only the answer values. Level 0 uses columns 2 and 3 of the question
            ' row around the two answers.
            If NiveauFait.SelectedIndex = 0 Then
                Reponse2Ok.Text = Tampon2Ok.Text
                Reponse2.Visible = True
                EnonceFait.Text = (QuestionNombreDecimal.SubItems(2).Text) & (Reponse.Text) & (QuestionNombreDecimal.SubItems(3).Text) & (Reponse2.Text)
                ReponseEnonce.Text = (QuestionNombreDecimal.SubItems(2).Text) & (ReponseOk.Text) & (QuestionNombreDecimal.SubItems(3).Text) & (Reponse2Ok.Text)
            End If
            ' Level 1 rewrites the operation and appends "= " followed by the answer.
            If NiveauFait.SelectedIndex = 1 Then
                Reponse2.Visible = False
                EnonceFait.Text = (Nombre1.Text) & " " & (Signe.Text) & " " & (Nombre2.Text) & " = " & (Reponse.Text)
                ReponseEnonce.Text = (Nombre1.Text) & " " & (Signe.Text) & " " & (Nombre2.Text) & " = " & (ReponseOk.Text)

            End If
            ' Level 2 places column 6 of the question row before the answer.
            If NiveauFait.SelectedIndex = 2 Then
                Reponse.Visible = False
                EnonceFait.Text = (QuestionNombreDecimal.SubItems(6).Text) & (Reponse.Text)
                ReponseEnonce.Text = (QuestionNombreDecimal.SubItems(6).Text) & (ReponseOk.Text)
            End If


            ' Both branches append a row with the same 15 columns: date, user, subject, lesson,
            ' level, question, encrypted answer, encrypted expected answer, pupil statement,
            ' correct statement, observation, time, points, second answer and second expected
            ' answer.
            If ListView1.Items.Count = 0 Then
                Dim lvi As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                lvi.SubItems.Add(NomUtilisateur.Text)
                lvi.SubItems.Add(MatiereFait.Text)
                lvi.SubItems.Add(LessonFait.Text)
                lvi.SubItems.Add(NiveauFait.Text)
                lvi.SubItems.Add(OperationFait.Text)
                ' The key and the IV are both set to the UTF-8 bytes of this 8-character string.
                ' This gives the 8 bytes that DES requires for each.
                Dim clé As String = "abcde123"
                Dim octetEntree() As Byte = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                Dim octetCle() As Byte = UTF8Encoding.UTF8.GetBytes(clé)
                Dim desfc = New DESCryptoServiceProvider()
                desfc.Key = octetCle
                desfc.IV = octetCle
                Dim desctfm = desfc.CreateEncryptor()
                ' With the default CBC mode and PKCS7 padding, the output is padded to a multiple
                ' of 8 bytes. A 5-byte answer such as "2.333" becomes 8 bytes, and an empty answer
                ' still yields one 8-byte block.
                Dim octetSortie() As Byte = desctfm.TransformFinalBlock(octetEntree, 0, octetEntree.Length)
                ' Base64 turns each 8 encrypted bytes into 12 characters, so the stored text can
                ' go into a subitem and the |-separated file. Reading it back requires a decryptor
                ' with the same key and IV.
                reponseCoder = Convert.ToBase64String(octetSortie)
                lvi.SubItems.Add(reponseCoder)
                Dim clé2 As String = "abcde123"
                ' The expected answer goes through the same steps with the same key and IV, so
                ' both values in a record can be decrypted the same way.
                Dim octetEntree2() As Byte = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim octetCle2() As Byte = UTF8Encoding.UTF8.GetBytes(clé2)
                Dim desfc2 = New DESCryptoServiceProvider()
                desfc2.Key = octetCle2
                desfc2.IV = octetCle2
                Dim desctfm2 = desfc2.CreateEncryptor()
                Dim octetSortie2() As Byte = desctfm2.TransformFinalBlock(octetEntree2, 0, octetEntree2.Length)
                reponseOkCoder = Convert.ToBase64String(octetSortie2)
                lvi.SubItems.Add(reponseOkCoder)
                ' The statements are stored as plain text, after the two encrypted values.
                lvi.SubItems.Add(EnonceFait.Text)
                lvi.SubItems.Add(ReponseEnonce.Text)
                lvi.SubItems.Add(Observation.Text)
                lvi.SubItems.Add(Temps.Text)
                lvi.SubItems.Add(Point.Text)
                lvi.SubItems.Add(Reponse2.Text)
                lvi.SubItems.Add(Reponse2Ok.Text)
                lvi = Nothing
            Else
                ' This builds exactly the same columns in the same order as the branch above.
                Dim lvi As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                lvi.SubItems.Add(NomUtilisateur.Text)
                lvi.SubItems.Add(MatiereFait.Text)
                lvi.SubItems.Add(LessonFait.Text)
                lvi.SubItems.Add(NiveauFait.Text)
                lvi.SubItems.Add(OperationFait.Text)
                Dim clé As String = "abcde123"
                Dim octetEntree() As Byte = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                Dim octetCle() As Byte = UTF8Encoding.UTF8.GetBytes(clé)
                Dim desfc = New DESCryptoServiceProvider()
                desfc.Key = octetCle
                desfc.IV = octetCle
                Dim desctfm = desfc.CreateEncryptor()
                Dim octetSortie() As Byte = desctfm.TransformFinalBlock(octetEntree, 0, octetEntree.Length)
                reponseCoder = Convert.ToBase64String(octetSortie)
                lvi.SubItems.Add(reponseCoder)
                Dim clé2 As String = "abcde123"
                Dim octetEntree2() As Byte = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim octetCle2() As Byte = UTF8Encoding.UTF8.GetBytes(clé2)
                Dim desfc2 = New DESCryptoServiceProvider()
                desfc2.Key = octetCle2
                desfc2.IV = octetCle2
                Dim desctfm2 = desfc2.CreateEncryptor()
                Dim octetSortie2() As Byte = desctfm2.TransformFinalBlock(octetEntree2, 0, octetEntree2.Length)
                reponseOkCoder = Convert.ToBase64String(octetSortie2)
                lvi.SubItems.Add(reponseOkCoder)
                lvi.SubItems.Add(EnonceFait.Text)
                lvi.SubItems.Add(ReponseEnonce.Text)
                lvi.SubItems.Add(Observation.Text)
                lvi.SubItems.Add(Temps.Text)
                lvi.SubItems.Add(Point.Text)
                lvi.SubItems.Add(Reponse2.Text)
                lvi.SubItems.Add(Reponse2Ok.Text)
                lvi = Nothing
            End If

            '--------------------------------
            ' vider les zones de Saisie
            '--------------------------------
            DateDuJour.Text = (DateTime.Now)
            ' The user name is taken again from the Login control on the Identification form.
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""

            Dim colonne As ListViewItem
            ' The StreamWriter(String) constructor overwrites an existing file, so the whole of
            ' ListView1 is written out again on every timeout.
            Dim writer As System.IO.StreamWriter = New StreamWriter(textfile1)
            For Each colonne In ListView1.Items

                ' Each row is written as 15 fields separated by "|". Every row in ListView1 must
                ' therefore have at least 15 columns, or reading SubItems(14) throws. A "|" typed
                ' into an answer ends up inside that field's text.
                writer.WriteLine(colonne.Text + "|" + colonne.SubItems(1).Text + "|" + colonne.SubItems(2).Text + "|" + colonne.SubItems(3).Text + "|" + colonne.SubItems(4).Text + "|" + colonne.SubItems(5).Text + "|" + colonne.SubItems(6).Text + "|" + colonne.SubItems(7).Text + "|" + colonne.SubItems(8).Text + "|" + colonne.SubItems(9).Text + "|" + colonne.SubItems(10).Text + "|" + colonne.SubItems(11).Text + "|" + colonne.SubItems(12).Text + "|" + colonne.SubItems(13).Text + "|" + colonne.SubItems(14).Text)
            Next
            ' Closing the writer flushes the buffered lines to the file.
            writer.Close()

            ' This runs after Reponse.Text was cleared above. Clearing it raises
            ' Reponse_TextChanged, which had just enabled the check button, so this line disables
            ' it again.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer text enables the check button, including changes made by the code
    ''' itself when it clears the box.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
