Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaryDevoirOrthographeAdverbe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a timed question for the level picked in NiveauFait. It starts Timer1, loads the time
    ''' allowance into Chrono, draws two random numbers and picks a random row of ListView5 into
    ''' QuestionLettreMot. It shows that row's question and keeps its expected answer in Tampon1Ok
    ''' for BtnReponse_Click. Index -1, when nothing is selected, matches no branch and changes
    ''' nothing.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If (NiveauFait.SelectedIndex = 0) Then
            Timer1.Start()
            ' Row 0, third field of ListView4 is the starting time. BtnReponse_Click subtracts
            ' what is left in Chrono from this same value to get the time taken.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim facteur As Integer
            ' Randomize with no argument seeds Rnd from the system timer. Rnd returns values from
            ' 0 up to but not including 1.
            Randomize()
            ' Int(20 * Rnd()) gives 0 to 19, so Nombre1 can be 0. For example, Rnd 0.5 gives
            ' facteur 10, and with Nombre2 at 43 Nombre1 becomes 430; Nombre1 is always a multiple
            ' of Nombre2.
            facteur = Int(20 * Rnd()) + 0
            Nombre2.Text = Int(100 * Rnd()) + 1
            ' The text of Nombre2 is converted to a number for the product, and the result is
            ' converted back to text by implicit conversion.
            Nombre1.Text = Nombre2.Text * facteur

            ' i takes the full count while the others take count minus one. After scaling by Rnd,
            ' i runs from 0 to count-1, a valid row of ListView5, and the others run from 0 to
            ' count-2. An empty ListView5 gives i = 0, and Items(0) then throws.
            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            ' facteur is reused here as an index. Nombre1 was already computed above, so
            ' overwriting facteur does not change the numbers shown.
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


            ' Int floors the product. For example, a count of 5 and Rnd 0.99 give Int(4.95) = 4,
            ' the last row.
            i = Int(i * Rnd()) + 0
            y = Int(y * Rnd()) + 0
            z = Int(z * Rnd()) + 0
            facteur = Int(facteur * Rnd()) + 0
            x = Int(x * Rnd()) + 0
            p = Int(p * Rnd()) + 0
            m = Int(m * Rnd()) + 0
            n = Int(n * Rnd()) + 0
            o = Int(o * Rnd()) + 0
            q = Int(q * Rnd()) + 0
            r = Int(r * Rnd()) + 0
            u = Int(u * Rnd()) + 0
            d = Int(d * Rnd()) + 0

            ' QuestionLettreMot is shared with BtnReponse_Click, which reads the prefix field of
            ' this same row when the answer is checked.
            QuestionLettreMot = ListView5.Items(i)

            ' Level 0 uses fields 0 and 1 of the row as question and expected answer, and
            ' BtnReponse_Click adds field 2 as the sentence prefix.
            OperationFait.Text = QuestionLettreMot.SubItems.Item(0).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems.Item(1).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' The answer box opens while both buttons are disabled and NiveauFait is locked, so
            ' the level cannot change while a question is open. BtnReponse_Click enables
            ' NiveauFait again.
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ' Reste stays hidden in levels 0 and 2 and is shown only for level 1.
            Reste.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        If (NiveauFait.SelectedIndex = 1) Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()

            ' Levels 1 and 2 draw Nombre1 from 0 to 9999 and Nombre2 from 1 to 100, with no link
            ' between them, unlike level 0.
            Nombre1.Text = Int(10000 * Rnd()) + 0
            Nombre2.Text = Int(100 * Rnd()) + 1

            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            ' k takes the role that facteur had in level 0.
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1

            i = Int(i * Rnd()) + 0
            y = Int(y * Rnd()) + 0
            z = Int(z * Rnd()) + 0
            k = Int(k * Rnd()) + 0
            x = Int(x * Rnd()) + 0
            p = Int(p * Rnd()) + 0
            m = Int(m * Rnd()) + 0
            n = Int(n * Rnd()) + 0
            o = Int(o * Rnd()) + 0
            q = Int(q * Rnd()) + 0
            r = Int(r * Rnd()) + 0
            u = Int(u * Rnd()) + 0

            QuestionLettreMot = ListView5.Items(i)

            ' Level 1 reads fields 3 and 4, and BtnReponse_Click uses field 5 as the prefix.
            OperationFait.Text = QuestionLettreMot.SubItems.Item(3).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems.Item(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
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

        If (NiveauFait.SelectedIndex = 2) Then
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


            i = Int(i * Rnd()) + 0
            y = Int(y * Rnd()) + 0
            z = Int(z * Rnd()) + 0
            k = Int(k * Rnd()) + 0
            x = Int(x * Rnd()) + 0
            p = Int(p * Rnd()) + 0
            m = Int(m * Rnd()) + 0
            n = Int(n * Rnd()) + 0
            o = Int(o * Rnd()) + 0
            q = Int(q * Rnd()) + 0
            r = Int(r * Rnd()) + 0
            u = Int(u * Rnd()) + 0


            QuestionLettreMot = ListView5.Items(i)

            ' Level 2 shows field 7 followed by field 6 as one text, with field 8 as the expected
            ' answer and field 9 as the prefix. A ListView5 row therefore needs at least ten
            ' fields for this level, or SubItems throws.
            OperationFait.Text = QuestionLettreMot.SubItems.Item(7).Text +
                QuestionLettreMot.SubItems.Item(6).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems.Item(8).Text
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
    ''' Checks the typed answer against the expected one for the current level, shows the result and
    ''' stops the clock. It then appends a fifteen-field record to ListView1, clears the question
    ''' fields and rewrites textfile1 from every row of ListView1. The record step runs even when no
    ''' level is selected.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If (NiveauFait.SelectedIndex = 0) Then

            ' ReponseOk is filled before the comparison so the expected answer is shown next to
            ' the typed one. Both statements put the same prefix in front: prefix "P" with typed
            ' "a" and expected "b" gives "Pa" and "Pb".
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionLettreMot.SubItems.Item(2).Text +
                Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems.Item(2).Text +
                ReponseOk.Text

            ' The comparison is on the whole text, so an extra space or a different accent counts
            ' as wrong. The two Ifs test opposite conditions, so exactly one of them runs.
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
                ' Both texts are converted to numbers. For example, a starting value of 60 with 45
                ' left in Chrono gives 15. A non-numeric value makes the subtraction throw.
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
                ' A wrong answer takes its observation and points from row 1, but the time is
                ' still measured from row 0.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            End If

        End If
        ' Same steps as level 0, using field 5 of the question row as the prefix.
        If (NiveauFait.SelectedIndex = 1) Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionLettreMot.SubItems.Item(5).Text +
             Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems.Item(5).Text +
            ReponseOk.Text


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
        ' Level 2 uses field 9 of the question row as the prefix.
        If (NiveauFait.SelectedIndex = 2) Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionLettreMot.SubItems.Item(9).Text +
                Reponse.Text
            ReponseEnonce.Text = QuestionLettreMot.SubItems.Item(9).Text +
                ReponseOk.Text

            ' The test here is against ReponseOk, which was just set to Tampon1Ok, so it gives the
            ' same result as the other levels.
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

        ' Both branches add the same fifteen fields in the same order, and only the variable names
        ' differ. The order matters because the write loop below joins SubItems 0 to 14 by
        ' position.
        If ListView1.Items.Count = 0 Then
            Dim Ecrire As New ListViewItem
            With ListView1.Items
                Ecrire = .Add(DateDuJour.Text)
                Ecrire.SubItems.Add(NomUtilisateur.Text)
                Ecrire.SubItems.Add(MatiereFait.Text)
                Ecrire.SubItems.Add(LessonFait.Text)
                Ecrire.SubItems.Add(NiveauFait.Text)
                Ecrire.SubItems.Add(OperationFait.Text)

                ' Each answer is encrypted with DES and stored as Base64. The key and the IV are
                ' both the UTF-8 bytes of the same eight-character string. DES takes an 8-byte
                ' key, so that string must stay eight single-byte characters, or setting Key
                ' throws.
                Dim ClairReponseTextVersByte() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim KeyVersByte() As Byte = Encoding.UTF8.GetBytes("abcde123")
                Dim desx As New DESCryptoServiceProvider
                desx.Key = KeyVersByte
                desx.IV = KeyVersByte
                Dim xe As ICryptoTransform = desx.CreateEncryptor
                ' With the provider's default CBC mode and PKCS7 padding, the output is rounded up
                ' to the next multiple of 8 bytes. A 5-byte answer gives 8 bytes, or 12 Base64
                ' characters; an 8-byte answer gives 16 bytes, or 24 characters; an empty answer
                ' still gives 8 bytes.
                Dim ReponseCryptVersByte() As Byte = xe.TransformFinalBlock(ClairReponseTextVersByte, 0, ClairReponseTextVersByte.Length)
                ' Base64 uses only letters, digits, plus, slash and equals, so this field never
                ' contains the pipe separator. reponseCoder keeps the last value after the method
                ' ends.
                reponseCoder = Convert.ToBase64String(ReponseCryptVersByte)
                Ecrire.SubItems.Add(reponseCoder)

                Dim ClairReponseOkTextVersByte() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim Key1VersByte() As Byte = Encoding.UTF8.GetBytes("abcde123")
                Dim desx1 As New DESCryptoServiceProvider
                desx1.Key = Key1VersByte
                desx1.IV = Key1VersByte
                Dim xe1 As ICryptoTransform = desx1.CreateEncryptor
                Dim ReponseOkCryptVersByte() As Byte = xe1.TransformFinalBlock(ClairReponseOkTextVersByte, 0, ClairReponseOkTextVersByte.Length)
                reponseOkCoder = Convert.ToBase64String(ReponseOkCryptVersByte)
                Ecrire.SubItems.Add(reponseOkCoder)


                ' Fields 8 to 14 are the statement with the typed answer, the statement with the
                ' expected answer, the observation, the time taken, the points, Reste and ResteOk.
                Ecrire.SubItems.Add(EnonceFait.Text)
                Ecrire.SubItems.Add(ReponseEnonce.Text)
                Ecrire.SubItems.Add(Observation.Text)
                Ecrire.SubItems.Add(Temps.Text)
                Ecrire.SubItems.Add(Point.Text)
                Ecrire.SubItems.Add(Reste.Text)
                Ecrire.SubItems.Add(ResteOk.Text)
                ' Setting Ecrire to Nothing only drops the local reference, and the row stays in
                ' ListView1.
                Ecrire = Nothing
            End With
        Else

            Dim Ecrire1 As New ListViewItem
            With ListView1.Items

                Ecrire1 = .Add(DateDuJour.Text)
                Ecrire1.SubItems.Add(NomUtilisateur.Text)
                Ecrire1.SubItems.Add(MatiereFait.Text)
                Ecrire1.SubItems.Add(LessonFait.Text)
                Ecrire1.SubItems.Add(NiveauFait.Text)
                Ecrire1.SubItems.Add(OperationFait.Text)


                Dim ClairReponseTextVersByte() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim KeyVersByte() As Byte = Encoding.UTF8.GetBytes("abcde123")
                Dim desx As New DESCryptoServiceProvider
                desx.Key = KeyVersByte
                desx.IV = KeyVersByte
                Dim x1 As ICryptoTransform = desx.CreateEncryptor
                Dim ReponseCryptVersByte() As Byte = x1.TransformFinalBlock(ClairReponseTextVersByte, 0, ClairReponseTextVersByte.Length)
                reponseCoder = Convert.ToBase64String(ReponseCryptVersByte)
                Ecrire1.SubItems.Add(reponseCoder)

                Dim ClairReponseOkTextVersByte() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim Key1VersByte() As Byte = Encoding.UTF8.GetBytes("abcde123")
                Dim desx1 As New DESCryptoServiceProvider
                desx1.Key = Key1VersByte
                desx1.IV = Key1VersByte
                Dim x2 As ICryptoTransform = desx1.CreateEncryptor
                Dim ReponseOkCryptVersByte() As Byte = x2.TransformFinalBlock(ClairReponseOkTextVersByte, 0, ClairReponseOkTextVersByte.Length)
                reponseOkCoder = Convert.ToBase64String(ReponseOkCryptVersByte)
                Ecrire1.SubItems.Add(reponseOkCoder)

                Ecrire1.SubItems.Add(EnonceFait.Text)
                Ecrire1.SubItems.Add(ReponseEnonce.Text)
                Ecrire1.SubItems.Add(Observation.Text)
                Ecrire1.SubItems.Add(Temps.Text)
                Ecrire1.SubItems.Add(Point.Text)
                Ecrire1.SubItems.Add(Reste.Text)
                Ecrire1.SubItems.Add(ResteOk.Text)
                Ecrire1 = Nothing

            End With

        End If

        ' Date.Now refreshes the date for the next record, and the user name is read again from
        ' the Identification form.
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

        ' A StreamWriter built from a path alone overwrites the file, so the file is rebuilt from
        ' the whole list on each answer. Every row of ListView1, including rows loaded at startup,
        ' needs at least fifteen fields, or SubItems(14) throws.
        Dim ecrivain As New StreamWriter(textfile1)
        ' This i is a new loop variable of type ListViewItem, and the field i used above as a row
        ' index is not changed.
        For Each i As ListViewItem In ListView1.Items
            ecrivain.WriteLine(i.Text & "|" & i.SubItems(1).Text & "|" &
                            i.SubItems(2).Text & "|" & i.SubItems(3).Text & "|" &
                            i.SubItems(4).Text & "|" & i.SubItems(5).Text & "|" &
                            i.SubItems(6).Text & "|" & i.SubItems(7).Text & "|" &
                            i.SubItems(8).Text & "|" & i.SubItems(9).Text & "|" &
                            i.SubItems(10).Text & "|" & i.SubItems(11).Text & "|" &
                            i.SubItems(12).Text & "|" & i.SubItems(13).Text & "|" &
                            i.SubItems(14).Text)
        Next
        ' Close flushes the buffered lines to the file, and without it the last lines may not be
        ' written.
        ecrivain.Close()
        ' Disabling BtnReponse stops the same answer from being recorded twice.
        BtnReponse.Enabled = False
    End Sub

End Class
