Imports System.IO
Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirLettreMot
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a new timed question. The three level blocks are separate Ifs on
    ''' NiveauFait.SelectedIndex, so index 0, 1 or 2 runs one block and no selection (-1) does
    ''' nothing. Each block reads row 0 of ListView4 and a random row of ListView5, so both lists
    ''' need at least one row or the indexing throws.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        If NiveauFait.SelectedIndex = 0 Then

            ' The timer starts before Chrono is filled in. This order is safe because Tick is
            ' raised on the UI thread and cannot run while this click handler is still executing.
            Timer1.Start()

            Dim zzz As Integer
            ' Column 2 of ListView4's first row is the countdown start. Timer1_Tick decrements
            ' this text, and later subtracts the remaining value from the same cell to get the
            ' elapsed time.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            'Niveau premier module (Combinaison)
            'Combinaison
            Randomize()
            ' Int(20 * Rnd()) gives a whole number from 0 to 19, used as a multiplier just below.
            zzz = Int(20 * Rnd() + 0)

            'Combinaison
            Nombre2.Text = Int(100 * Rnd() + 0) + 1
            ' Nombre2 is 1 to 100 and Nombre1 is a multiple of it. For example, Nombre2 = 7 and
            ' zzz = 12 give Nombre1 = 84. The product is stored as text.
            Nombre1.Text = Nombre2.Text * zzz

            ' i takes the full row count, while the other lists take count minus one. Int(count *
            ' Rnd()) maps Rnd's range [0, 1) onto 0 to count-1, so with 5 rows i falls in 0..4 and
            ' always names an existing row.
            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            ' zzz is reused here. Its earlier value has already gone into Nombre1, so the number
            ' shown is unaffected.
            zzz = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1
            d = ListView17.Items.Count - 1

            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            zzz = Int(zzz * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)
            d = Int(d * Rnd() + 0)

            ' The ListView5 row layout depends on the level. Level 0 uses column 0 (question),
            ' column 1 (expected answer) and column 2 (statement prefix). Level 1 uses columns 3,
            ' 4 and 5. Level 2 uses columns 6 to 9, so each row needs at least ten columns.
            QuestionLettreMot = ListView5.Items(i)
            OperationFait.Text = QuestionLettreMot.SubItems(0).Text
            ' The expected answer is held in Tampon1Ok and copied to ReponseOk only when time runs
            ' out, so ReponseOk stays blank while the question is open.
            Tampon1Ok.Text = QuestionLettreMot.SubItems(1).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False

            TempsFini.Visible = False
            masquer.Visible = False
            ' NiveauFait is locked while a question runs because Timer1_Tick picks its statement
            ' column by the current SelectedIndex. That column must belong to the same level as
            ' the columns read here.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            Reste.Visible = False
            Chrono.Visible = True

            ' Clearing Reponse raises Reponse_TextChanged when the box held text, and that handler
            ' enables BtnReponse again.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        ''''MODULE 2
        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            'Niveau premier module (Combinaison)
            'Combinaison
            Randomize()
            ' Level 1 numbers: Nombre1 runs from 0 to 9999 and Nombre2 from 1 to 100.
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1


            'Combinaison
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

            ' Level 1 shows column 3 as the question and keeps column 4 as the expected answer.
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
            ' Only level 1 shows the Reste box. Levels 0 and 2 hide it, though all three levels
            ' clear and enable it.
            Reste.Visible = True

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        ''''MODULE 3
        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            'Niveau premier module (Combinaison)
            'Combinaison
            Randomize()
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1

            'Combinaison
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
            ' Level 2 joins column 7 and then column 6, in that order, into one question string.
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
    ''' Runs on every Timer1 interval and counts Chrono down by one. The result row is built only
    ''' when the count reaches zero.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        ' Chrono holds digits as text. The -= converts the text to a number, subtracts one and
        ' writes it back as text, so non-numeric text throws here.
        Chrono.Text -= 1

        ' This is an exact test against zero. Starting from 30, the 30th tick makes the text "0",
        ' stops the timer and closes the question.
        If Chrono.Text = 0 Then


            ' Stopping the timer first keeps further ticks from counting below zero while the
            ' record is written.
            Timer1.Stop()

            If NiveauFait.SelectedIndex = 0 Then


                ' Each level reveals the held expected answer. It then builds two lines from the
                ' same statement prefix: the pupil's answer in EnonceFait and the expected answer
                ' in ReponseEnonce.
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


            ' A timeout always shows the failed image and the time-up notice, whatever Reponse
            ' holds.
            ImageRater.Visible = True
            TempsFini.Visible = True

            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            Reponse.Enabled = False

            NiveauFait.Enabled = True


            ' Row 1 of ListView4 supplies the failure remark and points. Temps is the start value
            ' minus what remains, so with Chrono at 0 it equals the full start, e.g. 30 - 0 = 30.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches append the same fifteen-column row: date, user, subject, lesson,
            ' level, question, encrypted answer, encrypted expected answer, the two statements,
            ' remark, time, points, Reste and ResteOk. The file writer below reads columns 1 to
            ' 14, so every row needs all fifteen.
            If ListView1.Items.Count = 0 Then

                Dim item As ListViewItem

                item = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)

                '''CRYPT REPONSE

                ' obtention des octets des valeurs à chiffrer
                Dim mySourceDataEncode() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                ' obtention des octets de la clé
                Dim myKeyEncode() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                ' création d'un client cryptographique
                Dim desCrypto2Encode As New DESCryptoServiceProvider()

                ' encodage des données
                With desCrypto2Encode
                    ' DES takes an 8-byte Key and IV. The UTF-8 bytes of the key text fill both,
                    ' so key text that does not encode to 8 bytes makes these assignments throw.
                    .Key = myKeyEncode
                    .IV = myKeyEncode
                End With

                ' création d'un encodeur
                Dim encryptor2Encode As ICryptoTransform = desCrypto2Encode.CreateEncryptor()

                ' chiffrement proprement dit
                Dim mySourceDataEncoded() As Byte = encryptor2Encode.TransformFinalBlock(mySourceDataEncode, 0, mySourceDataEncode.Length)

                ' conversion en string
                reponseCoder = System.Convert.ToBase64String(mySourceDataEncoded)


                ' TransformFinalBlock pads the input to whole 8-byte blocks, so even an empty
                ' answer yields one block. Base64 turns the bytes into text that fits in a list
                ' cell and a file line.
                item.SubItems.Add(reponseCoder)


                ''' END CRYPT ' 
                '''CRYPT REPONSEOK

                ' obtention des octets des valeurs à chiffrer
                Dim mySourceDataEncode2() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                ' obtention des octets de la clé
                Dim myKeyEncode2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                ' création d'un client cryptographique
                Dim desCrypto2Encode2 As New DESCryptoServiceProvider()

                ' encodage des données
                With desCrypto2Encode2
                    .Key = myKeyEncode2
                    .IV = myKeyEncode2
                End With

                ' création d'un encodeur
                Dim encryptor2Encode2 As ICryptoTransform = desCrypto2Encode2.CreateEncryptor()

                ' chiffrement proprement dit
                Dim mySourceDataEncoded2() As Byte = encryptor2Encode2.TransformFinalBlock(mySourceDataEncode2, 0, mySourceDataEncode2.Length)

                ' conversion en string
                reponseOkCoder = System.Convert.ToBase64String(mySourceDataEncoded2)


                ' The expected answer is encrypted with the same key and IV, so identical answers
                ' give identical Base64 text in columns 6 and 7.
                item.SubItems.Add(reponseOkCoder)

                ''' END CRYPT ' 

                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                ' Columns 13 and 14 come from Reste and ResteOk.
                item.SubItems.Add(Reste.Text)
                item.SubItems.Add(ResteOk.Text)

                ' Dropping the local reference leaves the row in ListView1.
                item = Nothing

            Else
                'Ligne 2 

                Dim item As ListViewItem

                item = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)


                ''CRYPT REPONSE


                ' obtention des octets des valeurs à chiffrer
                Dim mySourceDataEncode As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                ' obtention des octets de la clé
                Dim myKeyEncode() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                ' création d'un client cryptographique
                Dim desCrypto2Encode As New DESCryptoServiceProvider()

                ' encodage des données
                With desCrypto2Encode
                    .Key = myKeyEncode
                    .IV = myKeyEncode
                End With

                ' création d'un encodeur
                Dim encryptor2Encode As ICryptoTransform = desCrypto2Encode.CreateEncryptor()

                ' chiffrement proprement dit
                Dim mySourceDataEncoded() As Byte = encryptor2Encode.TransformFinalBlock(mySourceDataEncode, 0, mySourceDataEncode.Length)

                ' conversion en string
                reponseCoder = System.Convert.ToBase64String(mySourceDataEncoded)


                item.SubItems.Add(reponseCoder)


                ''' END CRYPT ' 
                ''CRYPT REPONSEOK


                ' obtention des octets des valeurs à chiffrer
                Dim mySourceDataEncode2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                ' obtention des octets de la clé
                Dim myKeyEncode2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                ' création d'un client cryptographique
                Dim desCrypto2Encode2 As New DESCryptoServiceProvider()

                ' encodage des données
                With desCrypto2Encode2
                    .Key = myKeyEncode2
                    .IV = myKeyEncode2
                End With

                ' création d'un encodeur
                Dim encryptor2Encode2 As ICryptoTransform = desCrypto2Encode2.CreateEncryptor()

                ' chiffrement proprement dit
                Dim mySourceDataEncoded2() As Byte = encryptor2Encode2.TransformFinalBlock(mySourceDataEncode2, 0, mySourceDataEncode2.Length)

                ' conversion en string
                reponseOkCoder = System.Convert.ToBase64String(mySourceDataEncoded2)


                item.SubItems.Add(reponseOkCoder)


                ''' END CRYPT ' 

                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reste.Text)
                item.SubItems.Add(ResteOk.Text)

                item = Nothing


            End If


            ' After saving, the form is reset for the next record. DateDuJour takes the current
            ' time as text, and the user name is copied again from the Identification form's Login
            ' box.
            DateDuJour.Text = Now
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

            ' Given a path, the StreamWriter creates or overwrites textfile1, so all of ListView1
            ' is rewritten on each timeout rather than appended.
            Dim sw As New StreamWriter(textfile1)

            For Each item As ListViewItem In ListView1.Items

                ' Writes one line per row, with the fifteen columns joined by "|" in order 0 to
                ' 14. Text that itself contains "|" adds extra fields to the line.
                sw.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)

            Next

            ' Closing flushes the buffered lines to disk. Afterwards only the start button is
            ' enabled, ready for the next question.
            sw.Close()
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True


        End If

    End Sub

    ''' <summary>
    ''' Any change to the answer text enables the answer button, including changes made by code.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
