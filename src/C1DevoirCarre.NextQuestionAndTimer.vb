Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class C1DevoirCarre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a new square question for the level chosen in NiveauFait. It draws a length, keeps
    ''' the expected answer text in the hidden Tampon1Ok, builds the prompt in OperationFait and
    ''' starts the countdown that Timer1_Tick runs down. The three level blocks differ only in the
    ''' value derived and the ListView13 columns used.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Dim z1 As Integer
        Dim DivisionSplit() As String

        'Faire la verification du niaveau ou la ligne
        If NiveauFait.SelectedIndex = 0 Then

            ' Timer1 starts before Chrono is loaded. Each tick takes one off Chrono, and
            ' Timer1_Tick closes the round when it reaches 0.
            Timer1.Start()

            ' Row 0, column 2 of ListView4 holds the allotted seconds. Timer1_Tick subtracts the
            ' remaining Chrono from this same cell to get the time spent, so both must read the
            ' same cell.
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            ' Randomize reseeds Rnd from the system timer, so each question draws a new sequence.
            Randomize()
            ' The side c runs from 5 to 1004 because Rnd is below 1, so Int(1000 * Rnd) is 0..999.
            ' For example, Rnd 0.4237 gives 423 + 5 = 428, and level 0 then expects the perimeter
            ' c * 4 with "m", here "1712m". The field c is read again in Timer1_Tick to write the
            ' worked statements.
            c = Int(1000 * (Rnd() + 0)) + 5

            'Calculer le tampon solution 

            Tampon1Ok.Text = c * 4 & "m"


            ' Each counter starts from an item count. After the Int(count * Rnd) step, a full
            ' count N becomes an index from 0 to N-1, and a count minus one becomes 0 to N-2.
            ' ListView13 and ListView15 use the full count because o and r index into them just
            ' below.
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            z1 = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            ' Each Rnd call draws a fresh value, so the twelve indices are independent. For
            ' example, ListView13 with 5 rows and Rnd 0.97 gives o = Int(4.85) = 4, its last row.
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            z1 = Int(z1 * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            ' QuestionChamp and Nom stay in fields so that Timer1_Tick builds the statements from
            ' the same question row after the countdown.
            QuestionChamp = ListView13.Items.Item(o)
            Nom = ListView15.Items.Item(r)

            ' The prompt joins the name from ListView15 column 0, the ListView13 text in column 2,
            ' the side as "428m" and the closing text from column 3.
            OperationFait.Text = Nom.SubItems(0).Text + QuestionChamp.SubItems(2).Text + CType(c, String) + "m" + _
            QuestionChamp.SubItems(3).Text

            ' Result images and messages from the previous round are hidden before the new
            ' question is shown.
            ImageRater.Visible = False
            ImageTrouver.Visible = False

            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False


            ' BtnOperation and NiveauFait stay disabled until Timer1_Tick closes the round. This
            ' keeps SelectedIndex fixed, so the tick picks the same level block that set up the
            ' question.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            NiveauFait.Enabled = False
            Reponse2.Visible = False

            Chrono.Visible = True

            ' The answer holders stay hidden, so the expected text in Tampon1Ok is not on screen
            ' while the question runs.
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False

            ' Clearing ReponseOk and the answer boxes keeps text from the previous round out of
            ' the row that Timer1_Tick will record.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""

        End If

        'Faire la verification du niaveau ou la ligne
        If NiveauFait.SelectedIndex = 1 Then
            'Faire la verification du niaveau ou la ligne 
            Timer1.Start()

            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            Randomize()
            ' Same draw of c in 5..1004. This level expects the area c * c with "m²", for example
            ' c 428 gives "183184m²".
            c = Int(1000 * (Rnd() + 0)) + 5

            'Calculer le tampon solution 

            Tampon1Ok.Text = c * c & "m²"

            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count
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

            QuestionChamp = ListView13.Items(o)
            Nom = ListView15.Items(r)

            ' The prompt uses ListView13 columns 2 and 5 around the side. Timer1_Tick pairs this
            ' level with columns 6 and 11 for its statements.
            OperationFait.Text = Nom.SubItems(0).Text + QuestionChamp.SubItems(2).Text + CType(c, String) + "m" + QuestionChamp.SubItems(5).Text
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

        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            ' Here the drawn number is the perimeter Peri, again 5..1004. The expected side is
            ' Peri / 4 rounded to two decimals with "m", for example Peri 430 gives 107.5. When
            ' the Double becomes text, the decimal separator follows the current culture.
            Peri = CInt(Int(1000 * (Rnd() + 0)) + 5)

            'Calculer le tampon solution 
            Tampon1Ok.Text = Math.Round(Peri / 4, 2) & "m"

            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count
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

            QuestionChamp = ListView13.Items(o)
            Nom = ListView15.Items(r)

            ' The prompt uses ListView13 columns 7 and 8 around the perimeter. Timer1_Tick pairs
            ' this level with columns 9 and 12.
            OperationFait.Text = Nom.SubItems(0).Text + QuestionChamp.SubItems(7).Text + CType(Peri, String) + "m" + QuestionChamp.SubItems(8).Text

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
    ''' Runs once per Timer1 interval while a question is open and counts Chrono down. At zero it
    ''' closes the round as a miss, records it in ListView1 and rewrites the whole history file.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim sw As StreamWriter
        Dim item As ListViewItem


        ' Chrono holds the seconds as text. The late-bound subtraction turns it into a number,
        ' takes 1 off and stores the result back as text.
        Chrono.Text -= 1

        ' The text is compared as a number, so the round closes here only when the countdown
        ' reaches exactly 0.
        If Chrono.Text = 0 Then

            ' The expected answer is copied to ReponseOk. Two statements are built: EnonceFait
            ' with the typed answer and ReponseEnonce with the correct one, for example "428m x 4
            ' = 1712m" after the ListView13 column 10 text.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionChamp.SubItems(4).Text & CType(c, String) & "m x 4 = " & Reponse.Text
                ReponseEnonce.Text = QuestionChamp.SubItems(10).Text & CType(c, String) & "m x 4 = " & ReponseOk.Text

            End If

            ' For the area, the statements read the side twice, for example "428m x 428m =
            ' 183184m²", using columns 6 and 11.
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionChamp.SubItems(6).Text & CType(c, String) & "m x " & CType(c, String) & "m = " & Reponse.Text
                ReponseEnonce.Text = QuestionChamp.SubItems(11).Text & CType(c, String) & "m x " & CType(c, String) & "m = " & ReponseOk.Text
            End If

            ' For the side, the statements divide the perimeter, for example "430m/4 = " followed
            ' by the answer, using columns 9 and 12. They read Peri, not c.
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionChamp.SubItems(9).Text & CType(Peri, String) & "m/4 = " & Reponse.Text
                ReponseEnonce.Text = QuestionChamp.SubItems(12).Text & CType(Peri, String) & "m/4 = " & ReponseOk.Text

            End If

            ' A timeout counts as a miss. The failure image and timeout text are shown, and
            ' NiveauFait is enabled again so another level can be chosen.
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Row 1 of ListView4 holds the remark and points for a miss, while row 0 column 2
            ' holds the allotted time.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' Time spent is allotted minus remaining. At timeout Chrono is 0, so for example 60 -
            ' 0 records the full 60.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

            'LANCER LA COMPAGNE

            Dim itemRep As ListViewItem

            'AJOUT DES ELEMENTS PERMETTANT LA COMPARAISON DES REPONSE
            'SI LE FICHIER EST VIDE ON LE REMPLIE AUTREMENT IL CHERCHE AUSSI


            If ListView1.Items.Count = 0 Then
                ' Each round adds one row of 15 columns: date, user, subject, lesson, level,
                ' prompt, the two encrypted answers, the two statements, remark, time, points and
                ' the two Reponse2 fields. The file writer below reads SubItems 1 to 14, so this
                ' count and order must be kept.
                itemRep = ListView1.Items.Add(DateDuJour.Text)
                itemRep.SubItems.Add(NomUtilisateur.Text)
                itemRep.SubItems.Add(MatiereFait.Text)
                itemRep.SubItems.Add(LessonFait.Text)
                itemRep.SubItems.Add(NiveauFait.Text)
                itemRep.SubItems.Add(OperationFait.Text)
                '##############################################################
                Dim ClrReponse() As Byte
                Dim ClrReponseOk() As Byte
                Dim key() As Byte
                Dim key2() As Byte
                Dim encodeur As DESCryptoServiceProvider
                Dim encodeur1 As DESCryptoServiceProvider
                Dim Enteuse As ICryptoTransform
                Dim Enteuse2 As ICryptoTransform
                Dim tableauFinalReponseCoder() As Byte
                Dim tableauFinalReponseOkCoder() As Byte

                ClrReponse = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                ' The UTF-8 bytes of the fixed eight-character string give the 8 bytes DES needs.
                ' They serve as both Key and IV, and the same bytes are needed to decrypt the
                ' stored columns.
                key = System.Text.Encoding.UTF8.GetBytes("abcde123")

                encodeur = New DESCryptoServiceProvider
                encodeur.Key = key
                encodeur.IV = key

                Enteuse = encodeur.CreateEncryptor()
                ' TransformFinalBlock pads the input to whole 8-byte blocks. For example, the 5
                ' bytes of "1712m" become one 8-byte block, stored as 12 Base64 characters.
                tableauFinalReponseCoder = Enteuse.TransformFinalBlock(ClrReponse, 0, ClrReponse.Length)
                reponseCoder = Convert.ToBase64String(tableauFinalReponseCoder)
                itemRep.SubItems.Add(reponseCoder)

                ClrReponseOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                key2 = System.Text.Encoding.UTF8.GetBytes("abcde123")

                encodeur1 = New DESCryptoServiceProvider
                encodeur1.Key = key2
                encodeur1.IV = key2

                Enteuse2 = encodeur1.CreateEncryptor()
                ' The expected answer is encrypted the same way into reponseOkCoder. Base64 text
                ' holds no "|", so neither answer column can split a line of the history file.
                tableauFinalReponseOkCoder = Enteuse2.TransformFinalBlock(ClrReponseOk, 0, ClrReponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(tableauFinalReponseOkCoder)
                itemRep.SubItems.Add(reponseOkCoder)
                '##############################################################
                itemRep.SubItems.Add(EnonceFait.Text)
                itemRep.SubItems.Add(ReponseEnonce.Text)

                itemRep.SubItems.Add(Observation.Text)
                itemRep.SubItems.Add(Temps.Text)
                itemRep.SubItems.Add(Point.Text)
                itemRep.SubItems.Add(Reponse2.Text)
                itemRep.SubItems.Add(Reponse2Ok.Text)
                itemRep = Nothing
            Else
                ' This branch builds the same 15-column row as the branch above.
                itemRep = ListView1.Items.Add(DateDuJour.Text)
                itemRep.SubItems.Add(NomUtilisateur.Text)
                itemRep.SubItems.Add(MatiereFait.Text)
                itemRep.SubItems.Add(LessonFait.Text)
                itemRep.SubItems.Add(NiveauFait.Text)
                itemRep.SubItems.Add(OperationFait.Text)
                '##############################################################
                Dim ClrReponse() As Byte
                Dim ClrReponseOk() As Byte
                Dim key() As Byte
                Dim key2() As Byte
                Dim encodeur As DESCryptoServiceProvider
                Dim encodeur1 As DESCryptoServiceProvider
                Dim Enteuse As ICryptoTransform
                Dim Enteuse2 As ICryptoTransform
                Dim tableauFinalReponseCoder() As Byte
                Dim tableauFinalReponseOkCoder() As Byte

                ClrReponse = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                key = System.Text.Encoding.UTF8.GetBytes("abcde123")

                encodeur = New DESCryptoServiceProvider
                encodeur.Key = key
                encodeur.IV = key

                Enteuse = encodeur.CreateEncryptor()
                tableauFinalReponseCoder = Enteuse.TransformFinalBlock(ClrReponse, 0, ClrReponse.Length)
                reponseCoder = Convert.ToBase64String(tableauFinalReponseCoder)
                itemRep.SubItems.Add(reponseCoder)

                ClrReponseOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                key2 = System.Text.Encoding.UTF8.GetBytes("abcde123")

                encodeur1 = New DESCryptoServiceProvider
                encodeur1.Key = key2
                encodeur1.IV = key2

                Enteuse2 = encodeur1.CreateEncryptor()
                tableauFinalReponseOkCoder = Enteuse2.TransformFinalBlock(ClrReponseOk, 0, ClrReponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(tableauFinalReponseOkCoder)
                itemRep.SubItems.Add(reponseOkCoder)
                '##############################################################
                itemRep.SubItems.Add(EnonceFait.Text)
                itemRep.SubItems.Add(ReponseEnonce.Text)
                itemRep.SubItems.Add(Observation.Text)
                itemRep.SubItems.Add(Temps.Text)
                itemRep.SubItems.Add(Point.Text)
                itemRep.SubItems.Add(Reponse2.Text)
                itemRep.SubItems.Add(Reponse2Ok.Text)
                itemRep = Nothing

            End If

            ' The date and user are refreshed for the next row, with the user taken from the Login
            ' box of the Identification form.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text

            ' Fields are cleared only after the row is added, because the row copies their current
            ' text.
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

            'ECRITURE DANS LE FICHIER
            sw = New StreamWriter(textfile1)
            ' A StreamWriter opened on textfile1 replaces the file's contents. That is why every
            ' row in ListView1 is written again, one "|"-separated line per round.
            For Each item In ListView1.Items
                sw.WriteLine(item.Text & "|" & _
                            item.SubItems.Item(1).Text & "|" & _
                            item.SubItems.Item(2).Text & "|" & _
                            item.SubItems.Item(3).Text & "|" & _
                            item.SubItems.Item(4).Text & "|" & _
                            item.SubItems.Item(5).Text & "|" & _
                            item.SubItems.Item(6).Text & "|" & _
                            item.SubItems.Item(7).Text & "|" & _
                            item.SubItems.Item(8).Text & "|" & _
                            item.SubItems.Item(9).Text & "|" & _
                            item.SubItems.Item(10).Text & "|" & _
                            item.SubItems.Item(11).Text & "|" & _
                            item.SubItems.Item(12).Text & "|" & _
                            item.SubItems.Item(13).Text & "|" & _
                            item.SubItems.Item(14).Text)
            Next
            ' Closing flushes the buffered lines to disk and frees the file for the next rewrite.
            sw.Close()

            ' BtnReponse is disabled only after Reponse was cleared, because clearing a non-empty
            ' box raises Reponse_TextChanged, which enables it again. BtnOperation then allows the
            ' next question.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

            '####Fin de la verif
        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer box, including text set by code, enables BtnReponse, so an answer
    ''' can be submitted once something is typed.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged

        BtnReponse.Enabled = True

    End Sub

End Class
