Partial Public Class PrimaireDevoirRectangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a timed question for the level chosen in NiveauFait (0, 1 or 2). Each branch draws
    ''' two random whole numbers, builds the side lengths from them, stores the expected answer in
    ''' Tampon1Ok, composes the question text from a random ListView5 row and a random ListView15
    ''' name, then locks the controls until Timer1_Tick ends the round. An index other than 0, 1 or
    ''' 2 does nothing.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Dim nb1 As Integer

        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' The countdown starts from the value in column 2 of the first ListView4 row;
            ' Timer1_Tick later subtracts from this same text, so it must hold a whole number.
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            ' Randomize seeds Rnd from the system timer, so each click gets a new sequence.
            Randomize()
            ' Rnd() returns a value in [0, 1), so lon falls in 10..34 and lar in 35..234. Because
            ' lar is always larger than lon, Largeur (lar - lon) is at least 1. For example, lon =
            ' 12 and lar = 50 give Longueur "62" and Largeur "38".
            lon = Int(25 * (Rnd() + 0)) + 10
            lar = Int(200 * (Rnd() + 0)) + 35
            Longueur = (lar + lon).ToString
            Largeur = (lar - lon).ToString
            ' The expected answer is computed now, hidden in Tampon1Ok, and only copied to
            ' ReponseOk when time runs out.
            Tampon1Ok.Text = ((Longueur + Largeur) * 2).ToString + "m"

            ' i and r use the full item count, while the other lists use count minus one.
            ' Int(count * Rnd()) then yields an index from 0 to count - 1. For example, count 4
            ' and Rnd 0.9 give Int(3.6) = 3.
            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            nb1 = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            nb1 = Int(nb1 * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            ' The chosen ListView5 row holds the sentence fragments. This level uses columns 0, 1
            ' and 2 for the question and columns 3 and 4 for the statements built in Timer1_Tick.
            ' An empty ListView5 or ListView15 makes these lookups throw.
            QuestionRectangle = ListView5.Items(i)
            Nom = ListView15.Items(r)
            ' The question reads: the name, fragment 0, Longueur in metres, fragment 1, Largeur in
            ' metres, fragment 2.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionRectangle.SubItems(0).Text & Longueur & "m" & QuestionRectangle.SubItems(1).Text & _
                                 Largeur & "m" & QuestionRectangle.SubItems(2).Text

            ' This resets the result display from the previous round and disables the start button
            ' and level choice, so only one countdown runs at a time.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Chrono.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If

        ' The second level expects Longueur × Largeur in square metres. With the example sides 62
        ' and 38, Tampon1Ok gets "2356m²". The question closes with column 5, and the statements
        ' use columns 6 and 7.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            lon = Int(25 * (Rnd() + 0)) + 10
            lar = Int(200 * (Rnd() + 0)) + 35
            Longueur = (lar + lon).ToString
            Largeur = (lar - lon).ToString
            ' Multiplying the two strings makes Visual Basic convert them to numbers before
            ' multiplying.
            Tampon1Ok.Text = (Longueur * Largeur).ToString + "m²"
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
            r = ListView15.Items.Count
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

            QuestionRectangle = ListView5.Items(i)
            Nom = ListView15.Items(r)
            OperationFait.Text = Nom.SubItems(0).Text & QuestionRectangle.SubItems(0).Text & Longueur & "m" & QuestionRectangle.SubItems(1).Text & _
                                 Largeur & "m" & QuestionRectangle.SubItems(5).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            Reponse2.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

        ' The third level gives the student Peri and Longueur and expects the width, so Tampon1Ok
        ' holds Largeur with a metre suffix. The question uses columns 8, 12 and 9, and the
        ' statements use columns 10 and 11.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            Randomize()
            lon = Int(25 * (Rnd() + 0)) + 10
            lar = Int(200 * (Rnd() + 0)) + 35
            Longueur = (lar + lon).ToString
            Largeur = (lar - lon).ToString
            ' Peri is kept in a member so that Timer1_Tick can show it again in the "(Peri m/2) -
            ' Longueur m" statement.
            Peri = (Longueur + Largeur) * 2
            Tampon1Ok.Text = Largeur.ToString + "m"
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
            r = ListView15.Items.Count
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

            QuestionRectangle = ListView5.Items(i)
            Nom = ListView15.Items(r)
            ' Here the question states Peri first and Longueur second, which is the reverse of the
            ' other two levels.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionRectangle.SubItems(8).Text & Peri & "m" & QuestionRectangle.SubItems(12).Text & _
                                 Longueur & "m" & QuestionRectangle.SubItems(9).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Runs once per timer interval. It lowers the countdown shown in Chrono, and at zero it closes
    ''' the round: it reveals the expected answer, builds the student and correct statements,
    ''' appends a row to ListView1, resets the form and rewrites the whole ListView1 to textfile1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono.Text is converted to a number, lowered by one and written back as text, so it
        ' must always contain a number.
        Chrono.Text -= 1

        If Chrono.Text = 0 Then

            ' For each level, EnonceFait shows the formula with the student's Reponse, and
            ' ReponseEnonce shows the same formula with the expected answer. Both start with the
            ' ListView5 column that level reserves.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionRectangle.SubItems(3).Text & "(" & Longueur & "m" & " + " & Largeur & "m" & ")" & " x 2 = " & Reponse.Text
                ReponseEnonce.Text = QuestionRectangle.SubItems(4).Text & "(" & Longueur & "m" & " + " & Largeur & "m" & ")" & " x 2 = " & ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionRectangle.SubItems(6).Text & Longueur & "m" & " x " & Largeur & "m" & " = " & Reponse.Text
                ReponseEnonce.Text = QuestionRectangle.SubItems(7).Text & Longueur & "m" & " x " & Largeur & "m" & " = " & ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionRectangle.SubItems(10).Text & "(" & Peri & "m/2)" & " - " & Longueur & "m" & " = " & Reponse.Text
                ReponseEnonce.Text = QuestionRectangle.SubItems(11).Text & "(" & Peri & "m/2)" & " - " & Longueur & "m" & " = " & ReponseOk.Text
            End If
            ' Stopping the timer here keeps Chrono from going below zero on later ticks.
            Call Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Observation and Point come from the second ListView4 row, so that list needs at
            ' least two rows.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' Chrono is 0 at this point, so Temps equals the full starting countdown from
            ' ListView4.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            If ListView1.Items.Count = 0 Then
                ' Each row has the date text plus 14 subitems, in this order: user, subject,
                ' lesson, level, question, encrypted answer, encrypted expected answer, student
                ' statement, correct statement, observation, time, points, Reponse2, Reponse2Ok.
                ' The file writer below reads exactly columns 0 to 14.
                Dim p0 = ListView1.Items.Add(DateDuJour.Text)
                p0.SubItems.Add(NomUtilisateur.Text)
                p0.SubItems.Add(MatiereFait.Text)
                p0.SubItems.Add(LessonFait.Text)
                p0.SubItems.Add(NiveauFait.Text)
                p0.SubItems.Add(OperationFait.Text)

                'encryptage de la réponse élève 
                Dim myReponseTranspose As String = Reponse.Text
                ' The answer is encoded as UTF-8 and encrypted with DES. The same 8 bytes, taken
                ' from a fixed string, serve as both key and IV, since DES needs exactly 8 bytes
                ' for each.
                Dim myReponseText As Byte() = System.Text.Encoding.UTF8.GetBytes(myReponseTranspose)
                Dim myReponseKey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim myReponseAlgoritme As New System.Security.Cryptography.DESCryptoServiceProvider
                myReponseAlgoritme.Key = myReponseKey
                myReponseAlgoritme.IV = myReponseKey

                'transformation
                Dim myReponseTransChiffrement As System.Security.Cryptography.ICryptoTransform = myReponseAlgoritme.CreateEncryptor

                'MyChiffrement est la forme transformée du message non crypté
                Dim myReponseChiffrement As Byte() = myReponseTransChiffrement.TransformFinalBlock(myReponseText, 0, myReponseText.Length)
                ' conversion de myChiffrement en une chaine
                reponseCoder = Convert.ToBase64String(myReponseChiffrement)
                ' TransformFinalBlock pads to 8-byte blocks, so even an empty answer gives one
                ' 8-byte block, which is 12 Base64 characters.
                p0.SubItems.Add(reponseCoder)

                'encryptage de la reponseOk
                Dim myReponseOkTranspose As String = ReponseOk.Text
                ' The expected answer goes through the same DES and Base64 steps with the same
                ' key, so both columns can be decoded the same way.
                Dim myReponseOkText As Byte() = System.Text.Encoding.UTF8.GetBytes(myReponseOkTranspose)
                Dim myReponseOkKey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim myReponseOkAlgoritme As New System.Security.Cryptography.DESCryptoServiceProvider

                myReponseOkAlgoritme.Key = myReponseOkKey
                myReponseOkAlgoritme.IV = myReponseOkKey

                'transformation
                Dim myReponseOkTransChiffrement As System.Security.Cryptography.ICryptoTransform = myReponseOkAlgoritme.CreateEncryptor
                Dim myReponseOkChiffrement As Byte() = myReponseOkTransChiffrement.TransformFinalBlock(myReponseOkText, 0, myReponseOkText.Length)
                ' conversion de myChiffrement en une chaine 
                reponseOkCoder = Convert.ToBase64String(myReponseOkChiffrement)
                p0.SubItems.Add(reponseOkCoder)
                p0.SubItems.Add(EnonceFait.Text)
                p0.SubItems.Add(ReponseEnonce.Text)
                p0.SubItems.Add(Observation.Text)
                p0.SubItems.Add(Temps.Text)
                p0.SubItems.Add(Point.Text)
                p0.SubItems.Add(Reponse2.Text)
                p0.SubItems.Add(Reponse2Ok.Text)
            Else
                ' This builds the same 15-column row as the branch above.
                Dim p1 = ListView1.Items.Add(DateDuJour.Text)
                p1.SubItems.Add(NomUtilisateur.Text)
                p1.SubItems.Add(MatiereFait.Text)
                p1.SubItems.Add(LessonFait.Text)
                p1.SubItems.Add(NiveauFait.Text)
                p1.SubItems.Add(OperationFait.Text)

                'encryptage de la réponse élève 

                Dim myReponseTranspose As String = Reponse.Text
                Dim myReponseText As Byte() = System.Text.Encoding.UTF8.GetBytes(myReponseTranspose)
                Dim myReponseKey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim myReponseAlgoritme As New System.Security.Cryptography.DESCryptoServiceProvider
                myReponseAlgoritme.Key = myReponseKey
                myReponseAlgoritme.IV = myReponseKey

                'transformation
                Dim myReponseTransChiffrement As System.Security.Cryptography.ICryptoTransform = myReponseAlgoritme.CreateEncryptor

                'MyChiffrement est la forme transformée du message non crypté
                Dim myReponseChiffrement As Byte() = myReponseTransChiffrement.TransformFinalBlock(myReponseText, 0, myReponseText.Length)
                ' conversion de myChiffrement en une chaine
                reponseCoder = Convert.ToBase64String(myReponseChiffrement)
                p1.SubItems.Add(reponseCoder)

                'encryptage de la reponseOk

                Dim myReponseOkTranspose As String = ReponseOk.Text
                Dim myReponseOkText As Byte() = System.Text.Encoding.UTF8.GetBytes(myReponseOkTranspose)
                Dim myReponseOkKey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim myReponseOkAlgoritme As New System.Security.Cryptography.DESCryptoServiceProvider

                myReponseOkAlgoritme.Key = myReponseOkKey
                myReponseOkAlgoritme.IV = myReponseOkKey

                'transformation
                Dim myReponseOkTransChiffrement As System.Security.Cryptography.ICryptoTransform = myReponseOkAlgoritme.CreateEncryptor
                Dim myReponseOkChiffrement As Byte() = myReponseOkTransChiffrement.TransformFinalBlock(myReponseOkText, 0, myReponseOkText.Length)
                ' conversion de myChiffrement en une chaine 
                reponseOkCoder = Convert.ToBase64String(myReponseOkChiffrement)
                p1.SubItems.Add(reponseOkCoder)
                p1.SubItems.Add(EnonceFait.Text)
                p1.SubItems.Add(ReponseEnonce.Text)
                p1.SubItems.Add(Observation.Text)
                p1.SubItems.Add(Temps.Text)
                p1.SubItems.Add(Point.Text)
                p1.SubItems.Add(Reponse2.Text)
                p1.SubItems.Add(Reponse2Ok.Text)

            End If

            ' The form is reset for the next round. Clearing Reponse fires Reponse_TextChanged,
            ' which enables BtnReponse again.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reponse2.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""

            ' textfile1 is overwritten, not appended, with every ListView1 row. Each row becomes
            ' one line of 15 fields joined by "|". A row with fewer than 15 columns would make the
            ' SubItems lookups throw.
            Dim fileok As New IO.StreamWriter(textfile1)
            Dim d As ListViewItem
            For Each d In ListView1.Items
                fileok.WriteLine(d.Text + "|" + d.SubItems(1).Text + "|" + d.SubItems(2).Text + "|" + d.SubItems(3).Text + "|" + d.SubItems(4).Text + _
                             "|" + d.SubItems(5).Text + "|" + d.SubItems(6).Text + "|" + d.SubItems(7).Text + "|" + d.SubItems(8).Text + "|" + d.SubItems(9).Text + _
                             "|" + d.SubItems(10).Text + "|" + d.SubItems(11).Text + "|" + d.SubItems(12).Text + "|" + d.SubItems(13).Text + "|" + d.SubItems(14).Text)
            Next d
            fileok.Close()
            ' This must come after Reponse is cleared above. Otherwise the TextChanged handler
            ' would leave BtnReponse enabled with no round in progress.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Any change to Reponse, including clearing it in code, enables BtnReponse. This is why
    ''' callers that clear Reponse must disable the button afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
