Partial Public Class PrimaireDevoirAnalyseGrammaticale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a new timed question for the level picked in NiveauFait. Indices 0, 1 and 2 each have
    ''' their own block, and any other index, such as -1 when nothing is selected, leaves the form
    ''' unchanged. Each block restarts Timer1, loads the countdown start value from row 0, column 2
    ''' of ListView4 and draws a random question row from ListView5. It then locks the level
    ''' selector and this button until Timer1_Tick re-enables them.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Dim rang As Integer
        If NiveauFait.SelectedIndex = 0 Then
            ' Timer1 is started before Chrono is filled, but a Windows Forms timer only ticks once
            ' this handler has returned, so Chrono already holds the start value when Timer1_Tick
            ' first decrements it.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            ' Rnd returns a value in [0, 1), so rang is 0 to 19 and Nombre2 is 1 to 100, which
            ' makes Nombre1 a whole multiple of Nombre2. For example, Rnd values 0.37 and 0.52
            ' give rang = Int(7.4) = 7, Nombre2 = Int(52) + 1 = 53 and Nombre1 = 53 * 7 = 371.
            rang = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' Nombre1 has to be computed at this point, because rang is reused just below to hold
            ' a ListView8 count.
            Nombre1.Text = CDbl(Nombre2.Text) * rang

            'Nombre des w
            i = ListView5.Items.Count
            ' The question in this handler is drawn with i alone. i takes the full item count of
            ' ListView5, while y through d take the count of their own list minus one.
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            rang = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1
            d = ListView17.Items.Count - 1

            'La Take Ramdom
            i = Int(i * (Rnd() + 0))
            ' Int(count * Rnd()) gives 0 to count - 1, because Rnd stays below 1, so i is a valid
            ' index whenever ListView5 has rows. With 4 questions and Rnd = 0.9, i = Int(3.6) = 3,
            ' the last row. An empty ListView5 leaves i at 0, and the Items(i) read below throws.
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))

            ' From here on, rang holds a random index into ListView8 instead of the multiplier
            ' that was used for Nombre1.
            rang = Int(rang * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            d = Int(d * (Rnd() + 0))

            ' Level 0 reads the question from column 0 of the drawn row and the expected answer
            ' from column 1. Tampon1Ok keeps that answer out of sight until Timer1_Tick copies it
            ' into ReponseOk.
            QuestionLettreMot = ListView5.Items(i)
            OperationFait.Text = QuestionLettreMot.SubItems(0).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(1).Text

            ' Clears the feedback left from the previous round and makes Reponse editable.
            ' BtnReponse is disabled here, and Reponse_TextChanged turns it back on whenever
            ' Reponse's text changes.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' Reste is hidden at levels 0 and 2 and shown only at level 1.
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If

        ' Level 1 draws Nombre1 from 0 to 9999 and Nombre2 from 1 to 100 independently, so Nombre1
        ' need not be a multiple of Nombre2. For example, Rnd values 0.1234 and 0.05 give 1234 and
        ' 6.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            'Nombre des w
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

            'La Take Ramdom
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
            ' The question comes from column 3 and the expected answer from column 4 of the same
            ' ListView5 row, so a single row carries the material for all three levels.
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

        ' Level 2 uses the same random ranges as level 1, but it builds the question from columns
        ' 7 and 6 and hides Reste.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            'Nombre des w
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

            'La Take Ramdom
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
            ' With two strings, + joins them, column 7 first: "A" in column 7 and "B" in column 6
            ' give "AB".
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
    ''' Counts the round down by one per tick. When Chrono reaches 0, the round is scored as a miss,
    ''' logged to ListView1 and to textfile1, and the controls are reset for the next question.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' VB converts Chrono's text to a number for the subtraction and back to text on
        ' assignment, so a non-numeric start value in ListView4 makes the first tick throw.
        Chrono.Text -= 1
        ' The text is compared numerically with 0, and the timer stops only on an exact match. The
        ' start value must therefore be a positive whole number; for example, 3 stops on the third
        ' tick.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            If NiveauFait.SelectedIndex = 0 Then
                ' On timeout the expected answer is revealed. Both sentences start with the
                ' level's statement column (2, 5 or 9): one is followed by whatever was typed and
                ' the other by the expected answer.
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionLettreMot.SubItems(2).Text + Reponse.Text
                ReponseEnonce.Text = QuestionLettreMot.SubItems(2).Text + ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionLettreMot.SubItems(5).Text + Reponse.Text
                ReponseEnonce.Text = QuestionLettreMot.SubItems(5).Text + ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionLettreMot.SubItems(9).Text + Reponse.Text
                ReponseEnonce.Text = QuestionLettreMot.SubItems(9).Text + ReponseOk.Text
            End If

            ' A timeout shows the miss image and the time-out label, and it takes the observation
            ' and points from row 1 of ListView4.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Elapsed time is the start value minus what is left. Since Chrono is 0 here, Temps
            ' always equals the start value, for example 60 - 0 = 60.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Either branch appends a row built the same way, with the item text plus 14 subitems,
            ' whatever ListView1 already holds.
            If ListView1.Items.Count = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)
                    ' The typed answer is UTF-8 encoded and DES-encrypted, with the 8-byte UTF-8
                    ' encoding of the literal used as both Key and IV, since DES needs exactly 8
                    ' bytes for each. The result is stored as Base64 text in column 6.
                    Dim sssss As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim refkey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim desprovider As New System.Security.Cryptography.DESCryptoServiceProvider
                    desprovider.Key = refkey
                    desprovider.IV = refkey
                    Dim xiszixxmens As System.Security.Cryptography.ICryptoTransform
                    xiszixxmens = desprovider.CreateEncryptor()
                    Dim finalcoder As Byte() = xiszixxmens.TransformFinalBlock(sssss, 0, sssss.Length)
                    reponseCoder = System.Convert.ToBase64String(finalcoder)
                    .SubItems.Add(reponseCoder)

                    ' The expected answer goes through the same DES and Base64 steps into column
                    ' 7, so reading it back as plain text needs the same key and IV.
                    Dim sssssOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim refkeyOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim desproviderOk As New System.Security.Cryptography.DESCryptoServiceProvider
                    desproviderOk.Key = refkeyOk
                    desproviderOk.IV = refkeyOk
                    Dim xiszixxmensOk As System.Security.Cryptography.ICryptoTransform
                    xiszixxmensOk = desproviderOk.CreateEncryptor()
                    Dim finalcoderOk As Byte() = xiszixxmensOk.TransformFinalBlock(sssssOk, 0, sssssOk.Length)
                    reponseOkCoder = System.Convert.ToBase64String(finalcoderOk)
                    .SubItems.Add(reponseOkCoder)

                    ' Columns 8 to 14 hold the two sentences, observation, elapsed time, points,
                    ' Reste and ResteOk. The save loop below relies on exactly this order and
                    ' count.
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
                    Dim sssss As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim refkey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim desprovider As New System.Security.Cryptography.DESCryptoServiceProvider
                    desprovider.Key = refkey
                    desprovider.IV = refkey
                    Dim xiszixxmens As System.Security.Cryptography.ICryptoTransform
                    xiszixxmens = desprovider.CreateEncryptor()
                    Dim finalcoder As Byte() = xiszixxmens.TransformFinalBlock(sssss, 0, sssss.Length)
                    reponseCoder = System.Convert.ToBase64String(finalcoder)
                    .SubItems.Add(reponseCoder)

                    Dim sssssOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim refkeyOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim desproviderOk As New System.Security.Cryptography.DESCryptoServiceProvider
                    desproviderOk.Key = refkeyOk
                    desproviderOk.IV = refkeyOk
                    Dim xiszixxmensOk As System.Security.Cryptography.ICryptoTransform
                    xiszixxmensOk = desproviderOk.CreateEncryptor()
                    Dim finalcoderOk As Byte() = xiszixxmensOk.TransformFinalBlock(sssssOk, 0, sssssOk.Length)
                    reponseOkCoder = System.Convert.ToBase64String(finalcoderOk)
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


            ' Prepares the header for the next record: a fresh timestamp and the login read from
            ' the Identification form.
            DateDuJour.Text = System.DateTime.Now
            NomUtilisateur.Text = My.Forms.Identification.Login.Text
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

            ' A StreamWriter opened with only a path overwrites textfile1, and all of ListView1 is
            ' written back, so the file mirrors the list. A row with fewer than 15 columns makes
            ' SubItems(14) throw before Close runs.
            Dim completeFile2 As New System.IO.StreamWriter(textfile1)

            For Each itm As ListViewItem In ListView1.Items
                completeFile2.WriteLine(itm.Text & "|" & itm.SubItems(1).Text & "|" & itm.SubItems(2).Text & "|" & itm.SubItems(3).Text & "|" & itm.SubItems(4).Text & "|" & itm.SubItems(5).Text & "|" & itm.SubItems(6).Text & "|" & itm.SubItems(7).Text & "|" & itm.SubItems(8).Text & "|" & itm.SubItems(9).Text & "|" & itm.SubItems(10).Text & "|" & itm.SubItems(11).Text & "|" & itm.SubItems(12).Text & "|" & itm.SubItems(13).Text & "|" & itm.SubItems(14).Text)
            Next

            completeFile2.Close()

            ' These come last because clearing Reponse above can raise Reponse_TextChanged, which
            ' enables BtnReponse. Disabling it afterwards keeps it off until the pupil types
            ' again.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Any change to Reponse, including one made in code, enables the answer button.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
