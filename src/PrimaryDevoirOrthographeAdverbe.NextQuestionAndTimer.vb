Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirOrthographeAdverbe
    Inherits System.Windows.Forms.Form


#Region "Lancement de la question"

    ''' <summary>
    ''' Starts one timed question for the level chosen in NiveauFait (indexes 0, 1 and 2 each have
    ''' their own block; with no selection nothing happens). It starts Timer1, seeds Chrono with the
    ''' countdown length, draws random operands into Nombre1 and Nombre2, and takes a random row of
    ''' ListView5. From that row, the columns for the level fill OperationFait with the prompt and
    ''' Tampon1Ok with the expected answer. It then clears last round's result controls and locks
    ''' the buttons until Timer1_Tick ends the round.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click


        ' Level 0 reads the prompt from column 0 and the answer from column 1 of the ListView5
        ' row.
        If NiveauFait.SelectedIndex = 0 Then

            Timer1.Start()
            ' The countdown length comes from row 0, column 2 of ListView4; Timer1_Tick counts
            ' Chrono down from it and later subtracts the remainder from the same cell to get
            ' Temps.
            Chrono.Text = (ListView4.Items(0).SubItems(2).Text)

            Dim quotient As Integer

            Randomize()
            ' Int(20 * Rnd()) gives 0 to 19, because Rnd is at least 0 and below 1; for example
            ' Rnd = 0.47 gives Int(9.4) = 9.
            quotient = Int(20 * (Rnd() + 0))

            ' Nombre2 is 1 to 100. Nombre1 is Nombre2 times quotient, so the division comes out
            ' exact: Nombre2 = 37 and quotient = 9 give Nombre1 = 333. When quotient is 0, Nombre1
            ' is 0.
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = Nombre2.Text * quotient

            '============================= Debut correspondance lettre mot ================================== 
            'définir le nombre total de lignes
            i = (ListView5.Items.Count)
            y = (ListView6.Items.Count - 1)
            z = (ListView7.Items.Count - 1)
            ' quotient is reused here as a row count after Nombre1 has already been computed, so
            ' the operands shown are unaffected.
            quotient = (ListView8.Items.Count - 1)
            x = (ListView9.Items.Count - 1)
            p = (ListView10.Items.Count - 1)
            m = (ListView11.Items.Count - 1)
            n = (ListView12.Items.Count - 1)
            o = (ListView13.Items.Count - 1)
            q = (ListView14.Items.Count - 1)
            r = (ListView15.Items.Count - 1)
            u = (ListView16.Items.Count - 1)
            d = (ListView17.Items.Count - 1)


            'definir une valeur random entre 0et le total des lignes
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            quotient = Int(quotient * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            d = Int(d * (Rnd() + 0))

            'definir la question et la reponse 

            QuestionLettreMot = ListView5.Items(i)
            ' Int(Count * Rnd()) stays within 0 to Count - 1: with 12 rows and Rnd = 0.99 it gives
            ' Int(11.88) = 11. If ListView5 is empty, i is 0 and Items(0) throws.
            OperationFait.Text = QuestionLettreMot.SubItems(0).Text
            ' Tampon1Ok keeps the expected answer out of sight until Timer1_Tick copies it into
            ' ReponseOk when time runs out.
            Tampon1Ok.Text = QuestionLettreMot.SubItems(1).Text

            ' Hides last round's success and failure markers so the new question starts blank.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' Keeping BtnOperation disabled stops a second question from starting while Timer1
            ' runs. Locking NiveauFait keeps the level that Timer1_Tick reads equal to the one
            ' that chose the columns here.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' Reste is hidden at levels 0 and 2, where Nombre1 is either an exact multiple of
            ' Nombre2 or the remainder is not asked for.
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If

        ' Level 1 draws Nombre1 from 0 to 9999 and Nombre2 from 1 to 100 independently, so the
        ' division usually leaves a remainder, and Reste is shown.
        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()

            Chrono.Text = (ListView4.Items(0).SubItems(2).Text)

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            '============================= Debut correspondance lettre mot ================================== 
            'définir le nombre total de lignes
            i = (ListView5.Items.Count)
            y = (ListView6.Items.Count - 1)
            z = (ListView7.Items.Count - 1)
            ' This block stores the ListView8 count in k, so quotient is not involved at this
            ' level.
            k = (ListView8.Items.Count - 1)
            x = (ListView9.Items.Count - 1)
            p = (ListView10.Items.Count - 1)
            m = (ListView11.Items.Count - 1)
            n = (ListView12.Items.Count - 1)
            o = (ListView13.Items.Count - 1)
            q = (ListView14.Items.Count - 1)
            r = (ListView15.Items.Count - 1)
            u = (ListView16.Items.Count - 1)


            'definir une valeur random entre 0et le total des lignes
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

            'definir la question et la reponse 
            QuestionLettreMot = ListView5.Items(i)
            ' Level 1 uses columns 3 and 4 for the prompt and the expected answer.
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
            ' Reste becomes visible only at this level.
            Reste.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If

        ' Level 2 uses the same operand ranges as level 1 but different ListView5 columns.
        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()

            Chrono.Text = (ListView4.Items(0).SubItems(2).Text)

            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            '============================= Debut correspondance lettre mot ================================== 
            'définir le nombre total de lignes
            i = (ListView5.Items.Count)
            y = (ListView6.Items.Count - 1)
            z = (ListView7.Items.Count - 1)
            k = (ListView8.Items.Count - 1)
            x = (ListView9.Items.Count - 1)
            p = (ListView10.Items.Count - 1)
            m = (ListView11.Items.Count - 1)
            n = (ListView12.Items.Count - 1)
            o = (ListView13.Items.Count - 1)
            q = (ListView14.Items.Count - 1)
            r = (ListView15.Items.Count - 1)
            u = (ListView16.Items.Count - 1)

            'definir une valeur random entre 0et le total des lignes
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

            'definir la question et la reponse 
            QuestionLettreMot = ListView5.Items(i)
            ' The prompt joins column 7 followed by column 6; the expected answer comes from
            ' column 8.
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
#End Region

#Region "Fin du chrono"

    ''' <summary>
    ''' On each tick, decrements Chrono, treating its text as a number. When it reaches 0, ends the
    ''' round: it reveals the answer, builds the student's and the correct sentence, appends a
    ''' 15-column record to ListView1 with both answers DES-encrypted, rewrites textfile1 from
    ''' ListView1, and resets the form for the next question.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Chrono.Text -= 1

        ' The round ends only when the countdown lands exactly on zero; until then each tick only
        ' decrements.
        If Chrono.Text = 0 Then
            Timer1.Stop()

            If NiveauFait.SelectedIndex = 0 Then
                ' EnonceFait joins the level's sentence column (2, 5 or 9) with the typed answer,
                ' and ReponseEnonce joins it with the expected answer, so the record holds both
                ' versions side by side.
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionLettreMot.SubItems(2).Text & Reponse.Text
                ReponseEnonce.Text = QuestionLettreMot.SubItems(2).Text & ReponseOk.Text
            End If

            ' Level 1 takes its sentence from column 5.
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionLettreMot.SubItems(5).Text & Reponse.Text
                ReponseEnonce.Text = QuestionLettreMot.SubItems(5).Text & ReponseOk.Text
            End If

            ' Level 2 takes its sentence from column 9.
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionLettreMot.SubItems(9).Text & Reponse.Text
                ReponseEnonce.Text = QuestionLettreMot.SubItems(9).Text & ReponseOk.Text
            End If


            ' At each timeout the failure image and the time-over text are shown, whatever was
            ' typed.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' NiveauFait is unlocked again so a new level can be chosen before the next question.
            NiveauFait.Enabled = True

            ' Observation and Point come from row 1 of ListView4, columns 0 and 1.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 at this point, so Temps equals the full countdown length: a start value
            ' of 30 gives 30 - 0 = 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            '------------------- debut cryptage --------------------

            If (ListView1.Items.Count() = 0) Then

                ' The row holds, in order: date, user, subject, lesson, level, prompt, encrypted
                ' answer, encrypted expected answer, both sentences, observation, time, points,
                ' Reste and ResteOk. That is 15 columns, which the file writer below reads as
                ' indexes 0 to 14. Both branches of the If build the same row.
                Dim rep As ListViewItem
                rep = ListView1.Items.Add(DateDuJour.Text)
                rep.SubItems.Add(NomUtilisateur.Text)
                rep.SubItems.Add(MatiereFait.Text)
                rep.SubItems.Add(LessonFait.Text)
                rep.SubItems.Add(NiveauFait.Text)
                rep.SubItems.Add(OperationFait.Text)

                ' The answer's UTF-8 bytes are DES-encrypted with the literal's bytes used as both
                ' key and IV; DES needs that literal to encode to exactly 8 bytes. With the
                ' provider's defaults (CBC, PKCS7), even an empty answer yields one 8-byte block.
                Dim plainbytes1 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim KEY As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim DES As New DESCryptoServiceProvider()
                DES.Key = KEY
                DES.IV = KEY
                Dim DESEncrypter As ICryptoTransform = DES.CreateEncryptor
                Dim Buffer As Byte() = plainbytes1
                Dim crypter As Byte()

                crypter = DESEncrypter.TransformFinalBlock(Buffer, 0, Buffer.Length)
                ' Base64 turns the ciphertext into text that fits a ListView column and a single
                ' line of the file; an 8-byte block becomes 12 characters. reponseCoder is a form
                ' field, so it keeps this last value after the tick.
                reponseCoder = Convert.ToBase64String(crypter)
                rep.SubItems.Add(reponseCoder)

                ' The expected answer goes through a separate provider with the same key and IV,
                ' so equal answers produce equal ciphertexts.
                Dim plainbytes2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim KEY2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim DES2 As New DESCryptoServiceProvider()
                DES2.Key = KEY2
                DES2.IV = KEY2
                Dim DESEncrypter2 As ICryptoTransform = DES2.CreateEncryptor
                Dim crypter2 As Byte()

                crypter2 = DESEncrypter2.TransformFinalBlock(plainbytes2, 0, plainbytes2.Length)
                reponseOkCoder = Convert.ToBase64String(crypter2)
                rep.SubItems.Add(reponseOkCoder)

                rep.SubItems.Add(EnonceFait.Text)
                rep.SubItems.Add(ReponseEnonce.Text)
                rep.SubItems.Add(Observation.Text)
                rep.SubItems.Add(Temps.Text)
                rep.SubItems.Add(Point.Text)
                rep.SubItems.Add(Reste.Text)
                rep.SubItems.Add(ResteOk.Text)
                ' Clearing rep only drops the local reference; the item stays in ListView1.
                rep = Nothing

            Else

                ' Same record as the first branch.
                Dim rep3 As ListViewItem
                rep3 = ListView1.Items.Add(DateDuJour.Text)
                rep3.SubItems.Add(NomUtilisateur.Text)
                rep3.SubItems.Add(MatiereFait.Text)
                rep3.SubItems.Add(LessonFait.Text)
                rep3.SubItems.Add(NiveauFait.Text)
                rep3.SubItems.Add(OperationFait.Text)

                Dim plainbytes5 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim KEY3 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim DES3 As New DESCryptoServiceProvider()
                DES3.Key = KEY3
                DES3.IV = KEY3
                Dim DESEncrypter3 As ICryptoTransform = DES3.CreateEncryptor
                Dim Buffer5 As Byte() = plainbytes5
                Dim crypter5 As Byte()

                crypter5 = DESEncrypter3.TransformFinalBlock(Buffer5, 0, Buffer5.Length)
                reponseCoder = Convert.ToBase64String(crypter5)
                rep3.SubItems.Add(reponseCoder)

                Dim plainbytes6 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim KEY4 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim DES4 As New DESCryptoServiceProvider()
                DES4.Key = KEY4
                DES4.IV = KEY4
                Dim DESEncrypter4 As ICryptoTransform = DES4.CreateEncryptor
                Dim crypter6 As Byte()

                crypter6 = DESEncrypter4.TransformFinalBlock(plainbytes6, 0, plainbytes6.Length)
                reponseOkCoder = Convert.ToBase64String(crypter6)
                rep3.SubItems.Add(reponseOkCoder)

                rep3.SubItems.Add(EnonceFait.Text)
                rep3.SubItems.Add(ReponseEnonce.Text)
                rep3.SubItems.Add(Observation.Text)
                rep3.SubItems.Add(Temps.Text)
                rep3.SubItems.Add(Point.Text)
                rep3.SubItems.Add(Reste.Text)
                rep3.SubItems.Add(ResteOk.Text)
                rep3 = Nothing

            End If

            '================= debut demo 24  =======================
            DateDuJour.Text = Date.Now
            ' Prepares the fields of the next record: a fresh timestamp and the current login
            ' name.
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

            ' StreamWriter(path) overwrites textfile1, so each timeout rewrites every ListView1
            ' row as one "|"-separated line of 15 fields. Any row with fewer than 15 subitems
            ' would throw here.
            Dim oWrite As New System.IO.StreamWriter(textfile1)
            For Each MyItem As ListViewItem In ListView1.Items
                oWrite.WriteLine(MyItem.Text & "|" & MyItem.SubItems(1).Text & "|" _
                & MyItem.SubItems(2).Text & "|" & MyItem.SubItems(3).Text & "|" & MyItem.SubItems(4).Text & "|" & MyItem.SubItems(5).Text & "|" _
                & MyItem.SubItems(6).Text & "|" & MyItem.SubItems(7).Text & "|" & MyItem.SubItems(8).Text & "|" & MyItem.SubItems(9).Text & "|" _
                & MyItem.SubItems(10).Text & "|" & MyItem.SubItems(11).Text & "|" & MyItem.SubItems(12).Text & "|" & MyItem.SubItems(13).Text & "|" _
                & MyItem.SubItems(14).Text)
            Next
            ' Closing flushes the buffered lines to disk.
            oWrite.Close()

            ' This must run after Reponse was cleared above: clearing it raises
            ' Reponse_TextChanged, which re-enables BtnReponse, and this line turns it off again.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub
#End Region

#Region "Fonction masquer le text"

    ''' <summary>
    ''' Any change to Reponse, including clearing it in code, enables BtnReponse; callers that clear
    ''' Reponse must disable the button afterwards, as Timer1_Tick does.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

#End Region

End Class
