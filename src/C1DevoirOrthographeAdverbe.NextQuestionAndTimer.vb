Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Partial Public Class C1DevoirOrthographeAdverbe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts one timed question for the level chosen in NiveauFait. It starts Timer1 and loads the
    ''' starting count from row 0, column 2 of ListView4. It then picks a random row of ListView5
    ''' into QuestionLettreMot, shows that level's prompt and keeps the expected answer off screen
    ''' in Tampon1Ok. Levels 0, 1 and 2 differ mainly in which ListView5 columns they read.
    ''' Timer1_Tick later reads the sentence column for the same level, so both methods must agree
    ''' on that column layout.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        If (NiveauFait.SelectedIndex = 0) Then   'ajout des plus

            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim facteur As Integer

            Randomize()
            ' Rnd returns a value in [0, 1), so facteur falls in 0..19 and Nombre2 in 1..100.
            ' Nombre1 is their product: Nombre2 = 7 and facteur = 3 give Nombre1 = 21. facteur is
            ' reassigned to a list count further down, which does not touch Nombre1 because the
            ' product is already stored as text.
            facteur = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = CDbl(Nombre2.Text) * facteur

            'declaration du nombre d'index après ajout du premier element de la listview
            i = ListView5.Items.Count
            ' Unlike i, these counts subtract 1 before scaling, so with 5 items the random value
            ' ranges over 0..3. This handler selects its question row with i alone.
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            facteur = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1
            d = ListView17.Items.Count - 1

            ' Int(Count * Rnd()) maps to 0..Count-1: 5 items and Rnd = 0.93 give Int(4.65) = 4,
            ' the last row. If ListView5 is empty, i is 0 and the Items lookup below throws.
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            facteur = Int(facteur * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            d = Int(d * (Rnd() + 0))

            ' Kept in a form-level field because Timer1_Tick reads this same row again to build
            ' the sentences once the countdown ends.
            QuestionLettreMot = ListView5.Items.Item(i)

            ' Level 0 layout of a ListView5 row: column 0 is the prompt, column 1 the expected
            ' answer and column 2 the sentence start that Timer1_Tick puts in front of both
            ' answers.
            OperationFait.Text = QuestionLettreMot.SubItems(0).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(1).Text

            ' Hides the result images and texts left from the previous question before the new one
            ' is shown.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            masquer.Visible = False


            ' NiveauFait stays locked while the question runs because Timer1_Tick chooses its
            ' columns from SelectedIndex, so a level change mid-question would make it read
            ' another level's columns. BtnReponse stays disabled until Reponse_TextChanged sees a
            ' change in the answer box.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True

            NiveauFait.Enabled = False
            Reste.Visible = False

            Chrono.Visible = True

            ' ReponseOk is emptied so the expected answer, held in Tampon1Ok, is not on screen
            ' during the question.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        ' Level 1 draws Nombre1 in 0..9999 and Nombre2 in 1..100. It reads the prompt from column
        ' 3 and the answer from column 4, and it is the only level of this handler that shows the
        ' Reste box.
        If (NiveauFait.SelectedIndex = 1) Then   'ajout des plus, et moins

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()

            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            'declaration du nombre d'index après ajout du premier element de la listview
            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            ' k takes the place of facteur here; the question row still depends on i alone.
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

            ' Level 1 layout: column 3 is the prompt, column 4 the expected answer and column 5
            ' the sentence start used by Timer1_Tick.
            OperationFait.Text = QuestionLettreMot.SubItems(3).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(4).Text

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

        ' Level 2 uses the same random ranges as level 1 and hides Reste again.
        If (NiveauFait.SelectedIndex = 2) Then  'ajout des moins, plus , fois et divisé

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text


            Randomize()

            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            'declaration du nombre d'index après ajout du premier element de la listview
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

            ' The prompt is column 7 followed by column 6, in that order. Column 8 holds the
            ' expected answer and column 9 the sentence start used by Timer1_Tick.
            OperationFait.Text = QuestionLettreMot.SubItems(7).Text + QuestionLettreMot.SubItems(6).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(8).Text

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
    ''' Counts the question down by one per tick. When the count reaches exactly 0 it treats the
    ''' question as timed out: it reveals the expected answer, builds the student and correct
    ''' sentences for the current level and scores the attempt from row 1 of ListView4. It then
    ''' appends a record to ListView1 and rewrites textfile1 with every record.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono holds the count as text; the subtraction converts it to a number and back to text
        ' through implicit conversion, so a non-numeric Chrono throws here.
        Chrono.Text -= 1
        If CDbl(Chrono.Text) = 0 Then

            Timer1.Stop()

            ' Each level uses the sentence column that matches what BtnOperation_Click showed: 2
            ' for level 0, 5 for level 1 and 9 for level 2. EnonceFait gets the typed answer and
            ' ReponseEnonce the expected one.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionLettreMot.SubItems.Item(2).Text & Reponse.Text
                ReponseEnonce.Text = QuestionLettreMot.SubItems.Item(2).Text & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionLettreMot.SubItems.Item(5).Text & Reponse.Text
                ReponseEnonce.Text = QuestionLettreMot.SubItems.Item(5).Text & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text


                EnonceFait.Text = QuestionLettreMot.SubItems.Item(9).Text & Reponse.Text
                ReponseEnonce.Text = QuestionLettreMot.SubItems.Item(9).Text & ReponseOk.Text

            End If


            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' A timeout is scored from row 1 of ListView4, where column 0 is the remark and column
            ' 1 the points.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Elapsed time is the starting count minus what is left. Chrono is 0 at this point, so
            ' Temps equals the full allowance: 30 - 0 = 30.
            Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)

            ' Both branches append the same record. Its 15 columns, in order, are date, user,
            ' subject, lesson, level, prompt, encrypted typed answer, encrypted expected answer,
            ' student sentence, correct sentence, remark, time, points, Reste and ResteOk. The
            ' write loop below reads them back in that order.
            If ListView1.Items.Count = 0 Then
                Dim LItem As ListViewItem
                LItem = ListView1.Items.Add(DateDuJour.Text)
                LItem.SubItems.Add(NomUtilisateur.Text)
                LItem.SubItems.Add(MatiereFait.Text)
                LItem.SubItems.Add(LessonFait.Text)
                LItem.SubItems.Add(NiveauFait.Text)

                LItem.SubItems.Add(OperationFait.Text)

                ' The typed answer is UTF-8 encoded and DES-encrypted, using the 8-byte key also
                ' as IV with the provider's default CBC mode and PKCS7 padding, then stored as
                ' Base64. Padding fills up to the next 8-byte block, so a 5-byte answer becomes 8
                ' bytes and 12 Base64 characters. An empty answer still yields one full padding
                ' block.
                Dim input As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim csp As DESCryptoServiceProvider = (New DESCryptoServiceProvider())
                csp.Key = key
                csp.IV = key
                Dim ct As ICryptoTransform = csp.CreateEncryptor()
                Dim output As Byte() = ct.TransformFinalBlock(input, 0, input.Length)
                reponseCoder = System.Convert.ToBase64String(output)
                LItem.SubItems.Add(reponseCoder)

                ' The expected answer goes through the same steps with the same key and IV, so one
                ' decryptor serves both columns.
                Dim inputOk As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim keyOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim cEsp As DESCryptoServiceProvider = (New DESCryptoServiceProvider())
                cEsp.Key = keyOk
                cEsp.IV = keyOk
                Dim cty As ICryptoTransform = cEsp.CreateEncryptor()
                Dim outputOk As Byte() = cty.TransformFinalBlock(inputOk, 0, inputOk.Length)
                reponseOkCoder = System.Convert.ToBase64String(outputOk)
                LItem.SubItems.Add(reponseOkCoder)

                LItem.SubItems.Add(EnonceFait.Text)
                LItem.SubItems.Add(ReponseEnonce.Text)
                LItem.SubItems.Add(Observation.Text)
                LItem.SubItems.Add(Temps.Text)
                LItem.SubItems.Add(Point.Text)
                LItem.SubItems.Add(Reste.Text)
                LItem.SubItems.Add(ResteOk.Text)
                LItem = Nothing
            Else
                Dim LItem As ListViewItem
                LItem = ListView1.Items.Add(DateDuJour.Text)
                LItem.SubItems.Add(NomUtilisateur.Text)
                LItem.SubItems.Add(MatiereFait.Text)
                LItem.SubItems.Add(LessonFait.Text)
                LItem.SubItems.Add(NiveauFait.Text)

                LItem.SubItems.Add(OperationFait.Text)

                Dim input As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim csp As DESCryptoServiceProvider = (New DESCryptoServiceProvider())
                csp.Key = key
                csp.IV = key
                Dim ct As ICryptoTransform = csp.CreateEncryptor()
                Dim output As Byte() = ct.TransformFinalBlock(input, 0, input.Length)
                reponseCoder = System.Convert.ToBase64String(output)
                LItem.SubItems.Add(reponseCoder)

                Dim inputOk As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim keyOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim cEsp As DESCryptoServiceProvider = (New DESCryptoServiceProvider())
                cEsp.Key = keyOk
                cEsp.IV = keyOk
                Dim cty As ICryptoTransform = cEsp.CreateEncryptor()
                Dim outputOk As Byte() = cty.TransformFinalBlock(inputOk, 0, inputOk.Length)
                reponseOkCoder = System.Convert.ToBase64String(outputOk)
                LItem.SubItems.Add(reponseOkCoder)

                LItem.SubItems.Add(EnonceFait.Text)
                LItem.SubItems.Add(ReponseEnonce.Text)
                LItem.SubItems.Add(Observation.Text)
                LItem.SubItems.Add(Temps.Text)
                LItem.SubItems.Add(Point.Text)
                LItem.SubItems.Add(Reste.Text)
                LItem.SubItems.Add(ResteOk.Text)
                LItem = Nothing
            End If
            ' Stamps the current date and the name from Identification.Login for the next record,
            ' then clears the per-question fields.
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

            ' A StreamWriter opened on a path replaces the file, so every record in ListView1 is
            ' written out again, one line per record with its 15 columns joined by "|". A row with
            ' fewer than 15 columns would throw on the SubItems lookup.
            Dim buffer As New StreamWriter(textfile1)
            For Each _lvi As ListViewItem In ListView1.Items
                buffer.WriteLine(_lvi.Text & "|" & _lvi.SubItems(1).Text & "|" & _lvi.SubItems(2).Text & "|" & _lvi.SubItems(3).Text & "|" & _lvi.SubItems(4).Text & "|" & _lvi.SubItems(5).Text & "|" & _lvi.SubItems(6).Text & "|" & _lvi.SubItems(7).Text & "|" & _lvi.SubItems(8).Text & "|" & _lvi.SubItems(9).Text & "|" & _lvi.SubItems(10).Text & "|" & _lvi.SubItems(11).Text & "|" & _lvi.SubItems(12).Text & "|" & _lvi.SubItems(13).Text & "|" & _lvi.SubItems(14).Text)

            Next

            buffer.Close()


            ' Only BtnOperation is left enabled, so the next step is starting a new question.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub
    ''' <summary>
    ''' Any change to the answer box enables the submit button, including the first keystroke after
    ''' BtnOperation_Click disabled it.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True

    End Sub


End Class
