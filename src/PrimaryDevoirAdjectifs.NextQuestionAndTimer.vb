Imports System.IO
Imports System.Convert
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirAdjectifs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a timed round for the level chosen in NiveauFait. Each branch starts Timer1, draws
    ''' one row of ListView5 into the shared field QuestionLettreMot, and puts that row's question
    ''' and expected answer on screen. If no level is selected, SelectedIndex is -1, no branch
    ''' matches, and nothing happens.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        If NiveauFait.SelectedIndex = 0 Then

            Timer1.Start()
            ' The countdown starts from row 0, column 2 of ListView4. Timer1_Tick counts down from
            ' this same value and later subtracts from it to get the time used, so both methods
            ' must read the same cell.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim s As Integer
            Randomize()
            ' Rnd returns a value in [0, 1), so s ranges from 0 to 19. For example, with Rnd =
            ' 0.5, s = 10.
            s = Int(20 * Rnd() + 0)

            Nombre2.Text = Int(100 * Rnd()) + 1
            ' The text is converted to a number implicitly, so Nombre1 is always a multiple of
            ' Nombre2. For example, with Nombre2 = 43 and s = 10, Nombre1 = 430.
            Nombre1.Text = Nombre2.Text * s

            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            s = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1
            d = ListView17.Items.Count - 1

            ' Using the full Count (not Count - 1) gives an index from 0 to Count - 1. For
            ' example, with 5 rows and Rnd = 0.99, i = 4. ListView5 must hold at least one row, or
            ' Items(i) throws.
            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            s = Int(s * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)
            d = Int(d * Rnd() + 0)

            ' QuestionLettreMot is a class-level field because Timer1_Tick reads the statement
            ' column from this same row when time runs out.
            QuestionLettreMot = ListView5.Items(i)
            ' Level 0 uses columns 0 (question) and 1 (answer). Level 1 uses columns 3 and 4.
            ' Level 2 joins columns 7 and 6 for the question and uses column 8 for the answer.
            ' Tampon1Ok holds the answer out of sight until the round ends.
            OperationFait.Text = QuestionLettreMot.SubItems(0).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(1).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False

            ' The level list stays disabled for the whole round because Timer1_Tick picks the
            ' statement column from NiveauFait.SelectedIndex. It is enabled again only after time
            ' runs out. BtnReponse stays off until the pupil types something.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False

            ' The remainder box is hidden at levels 0 and 2 and shown only at level 1.
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * Rnd()) + 0
            Nombre2.Text = Int(100 * Rnd()) + 1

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

            ' Levels 1 and 2 draw Nombre1 from 0 to 9999 and Nombre2 from 1 to 100 independently,
            ' with no multiple relation as in level 0.
            QuestionLettreMot = ListView5.Items(i)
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

        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(10000 * Rnd()) + 0
            Nombre2.Text = Int(100 * Rnd()) + 1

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

            QuestionLettreMot = ListView5.Items(i)
            OperationFait.Text = QuestionLettreMot.SubItems(7).Text & QuestionLettreMot.SubItems(6).Text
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
    ''' Runs on each Timer1 interval. Chrono.Text is decremented through implicit string-to-number
    ''' conversion, so it must always hold a number. The round closes only when it reaches 0: the
    ''' expected answer is revealed, one result row is appended to ListView1, and the whole list is
    ''' rewritten to textfile1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()

            ' The statement prefix comes from a level-specific column of the question row: 2, 5 or
            ' 9. Each prefix is joined once with the pupil's answer and once with the correct
            ' answer, so both sentences can be compared.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionLettreMot.SubItems(2).Text & Reponse.Text
                ReponseEnonce.Text = QuestionLettreMot.SubItems(2).Text & ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionLettreMot.SubItems(5).Text & Reponse.Text
                ReponseEnonce.Text = QuestionLettreMot.SubItems(5).Text & ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionLettreMot.SubItems(9).Text & Reponse.Text
                ReponseEnonce.Text = QuestionLettreMot.SubItems(9).Text & ReponseOk.Text

            End If

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text

            ' Chrono is 0 at this point, so Temps equals the starting value. For example, a start
            ' of 30 gives Temps = 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches append the same row. The item text is the date, followed by 14
            ' sub-items: name, subject, lesson, level, question, encrypted answer, encrypted
            ' correct answer, both sentences, observation, time, points, remainder and expected
            ' remainder. The file writer below reads sub-items 1 to 14 by position.
            If ListView1.Items.Count = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    ' DEBUT CRYPTAGE REPONSE FAITE 

                    Dim DatatoEncrypter As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                    ' DES accepts only an 8-byte key, so this literal must encode to exactly 8
                    ' UTF-8 bytes. The same bytes also serve as the IV.
                    Dim KeyEncr As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim desEncry As New DESCryptoServiceProvider
                    desEncry.Key = KeyEncr
                    desEncry.IV = KeyEncr
                    Dim desencrypt As ICryptoTransform = desEncry.CreateEncryptor
                    ' With the provider's default CBC mode and PKCS7 padding, the output is
                    ' rounded up to whole 8-byte blocks before Base64 encoding. For example, a
                    ' 5-byte answer becomes 8 bytes, or 12 Base64 characters. A 9-byte answer
                    ' becomes 16 bytes, or 24 characters.
                    Dim DatatoEndodeOut As Byte() = desencrypt.TransformFinalBlock(DatatoEncrypter, 0, DatatoEncrypter.Length)
                    reponseCoder = Convert.ToBase64String(DatatoEndodeOut)

                    'FIN CRYPTAGE REPONSE FAITE

                    .SubItems.Add(reponseCoder)

                    ' DEBUT CRYPTAGE REPONSE CORRECTE

                    Dim DatatoEncrypterOk As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim KeyEncrOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim desEncryOk As New DESCryptoServiceProvider
                    desEncryOk.Key = KeyEncrOk
                    desEncryOk.IV = KeyEncrOk
                    Dim desencryptOk As ICryptoTransform = desEncryOk.CreateEncryptor
                    ' The correct answer is encrypted with the same key and IV, so equal answers
                    ' produce equal ciphertexts.
                    Dim DatatoEndodeOutOk As Byte() = desencryptOk.TransformFinalBlock(DatatoEncrypterOk, 0, DatatoEncrypterOk.Length)
                    reponseOkCoder = Convert.ToBase64String(DatatoEndodeOutOk)

                    'FIN CRYPTAGE REPONSE CORRECTE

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

                    ' DEBUT CRYPTAGE REPONSE FAITE 

                    Dim DatatoEncrypter As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim KeyEncr As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim desEncry As New DESCryptoServiceProvider
                    desEncry.Key = KeyEncr
                    desEncry.IV = KeyEncr
                    Dim desencrypt As ICryptoTransform = desEncry.CreateEncryptor
                    Dim DatatoEndodeOut As Byte() = desencrypt.TransformFinalBlock(DatatoEncrypter, 0, DatatoEncrypter.Length)
                    reponseCoder = Convert.ToBase64String(DatatoEndodeOut)

                    'FIN CRYPTAGE REPONSE FAITE

                    .SubItems.Add(reponseCoder)

                    ' DEBUT CRYPTAGE REPONSE CORRECTE

                    Dim DatatoEncrypterOk As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim KeyEncrOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim desEncryOk As New DESCryptoServiceProvider
                    desEncryOk.Key = KeyEncrOk
                    desEncryOk.IV = KeyEncrOk
                    Dim desencryptOk As ICryptoTransform = desEncryOk.CreateEncryptor
                    Dim DatatoEndodeOutOk As Byte() = desencryptOk.TransformFinalBlock(DatatoEncrypterOk, 0, DatatoEncrypterOk.Length)
                    reponseOkCoder = Convert.ToBase64String(DatatoEndodeOutOk)

                    'FIN CRYPTAGE REPONSE CORRECTE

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
            ' The date and user name are refreshed only after the row is added. The date stored in
            ' each row is therefore the one set at the end of the previous round, or the initial
            ' value for the first round.
            DateDuJour.Text = DateTime.Now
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
            ' This constructor overwrites textfile1, so the file is rebuilt from every row of
            ' ListView1 on each timeout rather than appended to.
            Dim fic As New StreamWriter(textfile1)
            For Each Item As ListViewItem In ListView1.Items
                ' Each line holds 15 fields separated by "|", in the same order as the row built
                ' above. Every item in ListView1 must have at least 15 columns, or SubItems(14)
                ' throws.
                fic.WriteLine(Item.Text & "|" & Item.SubItems(1).Text & "|" & Item.SubItems(2).Text & "|" & Item.SubItems(3).Text & "|" & Item.SubItems(4).Text & "|" & Item.SubItems(5).Text & "|" & Item.SubItems(6).Text & "|" & Item.SubItems(7).Text & "|" & Item.SubItems(8).Text & "|" & Item.SubItems(9).Text & "|" & Item.SubItems(10).Text & "|" & Item.SubItems(11).Text & "|" & Item.SubItems(12).Text & "|" & Item.SubItems(13).Text & "|" & Item.SubItems(14).Text)
            Next
            fic.Close()

            BtnReponse.Enabled = False
            ' Re-enabling BtnOperation allows the next round to start.
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Any edit to the answer box, including clearing it at the start of a round, enables
    ''' BtnReponse.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
