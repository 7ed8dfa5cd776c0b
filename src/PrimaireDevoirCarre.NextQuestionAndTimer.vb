Imports System.IO
Imports System.Security.Cryptography
Imports System.Math

Partial Public Class PrimaireDevoirCarre
    Inherits System.Windows.Forms.Form

#Region "Declarations generales"
#End Region

    ''' <summary>
    ''' Starts a new square exercise for the level chosen in NiveauFait: index 0 asks for the
    ''' perimeter from a side, 1 for the area from a side, and 2 for the side from a perimeter. Each
    ''' branch starts the countdown, draws the random numbers, stores the expected answer text in
    ''' Tampon1Ok, builds the question in OperationFait and locks the controls until the round ends.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click
        Dim indice As Integer
        If (NiveauFait.SelectedIndex = 0) Then
            Timer1.Start()
            ' The countdown starts from the third column of the first ListView4 row, and
            ' Timer1_Tick later subtracts the remaining time from this same cell to get the time
            ' taken.
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            ' Randomize reseeds Rnd from the system timer, so each click gives a new sequence.
            Randomize()

            ' Rnd returns a value in [0, 1), so c, the side length, falls between 5 and 1004.
            c = CInt(Int(1000 * Rnd()) + 5)
            ' The expected answer is the side times four with its unit, so c = 25 gives "100m".
            ' The unit suffix is part of the text that Timer1_Tick copies to ReponseOk.
            Tampon1Ok.Text = CInt(c * 4) & "m"

            ' Each counter first holds the size of its list. o and r keep the full count, while
            ' the others take one less.
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            indice = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            ' Int(n * Rnd()) yields 0 to n - 1, so o and r can reach the last item of ListView13
            ' and ListView15. A counter set from Count - 1 ranges over 0 to Count - 2.
            i = CInt(Int(i * Rnd()))
            y = CInt(Int(y * Rnd()))
            z = CInt(Int(z * Rnd()))
            indice = CInt(Int(indice * Rnd()))
            x = CInt(Int(x * Rnd()))
            p = CInt(Int(p * Rnd()))
            m = CInt(Int(m * Rnd()))
            n = CInt(Int(n * Rnd()))
            o = CInt(Int(o * Rnd()))
            q = CInt(Int(q * Rnd()))
            r = CInt(Int(r * Rnd()))
            u = CInt(Int(u * Rnd()))

            ' A question row from ListView13 and a name from ListView15 are drawn at random. With
            ' an empty list, the count is 0, the index is 0 and Item(0) throws.
            QuestionChamp = ListView13.Items.Item(o)
            Nom = ListView15.Items.Item(r)
            ' The question is built from the name, column 2 of the question row, the side with
            ' "m", and column 3. The other levels and Timer1_Tick read columns up to index 12 of
            ' the same row, so ListView13 rows must carry all of them.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionChamp.SubItems(2).Text & c & "m" & QuestionChamp.SubItems(3).Text

            ' Feedback from the previous round is hidden. The level box and BtnOperation are
            ' disabled, so neither the level nor the question can change while the chrono runs.
            ' BtnReponse stays off until Reponse_TextChanged fires.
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

            ' The boxes are cleared after BtnReponse is disabled. If Reponse still held text, this
            ' change raises Reponse_TextChanged and enables BtnReponse again.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If
        ' Level 1 repeats the same steps but stores the area instead of the perimeter.
        If (NiveauFait.SelectedIndex = 1) Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            Randomize()

            c = CInt(Int(1000 * Rnd()) + 5)
            ' The area is the side squared, so c = 25 gives "625m²". At most it is 1004 × 1004 =
            ' 1,008,016, which fits in an Integer.
            Tampon1Ok.Text = CInt(c * c) & "m²"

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

            i = CInt(Int(i * Rnd()))
            y = CInt(Int(y * Rnd()))
            z = CInt(Int(z * Rnd()))
            k = CInt(Int(k * Rnd()))
            x = CInt(Int(x * Rnd()))
            p = CInt(Int(p * Rnd()))
            m = CInt(Int(m * Rnd()))
            n = CInt(Int(n * Rnd()))
            o = CInt(Int(o * Rnd()))
            q = CInt(Int(q * Rnd()))
            r = CInt(Int(r * Rnd()))
            u = CInt(Int(u * Rnd()))

            QuestionChamp = ListView13.Items.Item(o)
            Nom = ListView15.Items.Item(r)
            ' Column 5 closes the level 1 question in place of column 3.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionChamp.SubItems(2).Text & c & "m" & QuestionChamp.SubItems(5).Text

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

        ' Level 2 reverses the exercise: a random perimeter Peri is given and the side is asked
        ' for.
        If (NiveauFait.SelectedIndex = 2) Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            Randomize()

            ' Peri lies between 5 and 1004, like c.
            Peri = CInt(Int(1000 * Rnd()) + 5)
            ' The side is Peri / 4 rounded to two decimals, so Peri = 30 gives 7.5. The number is
            ' turned into text with the current culture's decimal separator, which a French
            ' culture writes as "7,5m".
            Tampon1Ok.Text = Round(Peri / 4, 2) & "m"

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

            i = CInt(Int(i * Rnd()))
            y = CInt(Int(y * Rnd()))
            z = CInt(Int(z * Rnd()))
            k = CInt(Int(k * Rnd()))
            x = CInt(Int(x * Rnd()))
            p = CInt(Int(p * Rnd()))
            m = CInt(Int(m * Rnd()))
            n = CInt(Int(n * Rnd()))
            o = CInt(Int(o * Rnd()))
            q = CInt(Int(q * Rnd()))
            r = CInt(Int(r * Rnd()))
            u = CInt(Int(u * Rnd()))

            QuestionChamp = ListView13.Items.Item(o)
            Nom = ListView15.Items.Item(r)
            ' Columns 7 and 8 frame the level 2 question around the perimeter.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionChamp.SubItems(7).Text & Peri & "m" & QuestionChamp.SubItems(8).Text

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
    ''' Runs on each tick while a round is open, and closes the round as failed when the countdown
    ''' reaches zero.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Chrono holds the remaining time as text. The late-bound subtraction converts it to a
        ' number and writes it back, so "60" becomes "59" and the box must always hold a numeric
        ' string.
        Chrono.Text -= 1

        ' The text is converted and compared with 0, so the round ends on the tick that brings the
        ' count to zero.
        If (Chrono.Text = 0) Then
            If (NiveauFait.SelectedIndex = 0) Then
                ' On timeout, the expected answer is shown and two statements are written.
                ' EnonceFait holds what the student typed and ReponseEnonce the correct result,
                ' each led by a solution text column of the question row.
                ReponseOk.Text = Tampon1Ok.Text
                ' For level 0 with c = 25, the lines read "…25m x 4 = " followed by the typed
                ' answer, and "…25m x 4 = 100m" in ReponseEnonce.
                EnonceFait.Text = QuestionChamp.SubItems(4).Text & c & "m x 4 = " & Reponse.Text
                ReponseEnonce.Text = QuestionChamp.SubItems(10).Text & c & "m x 4 = " & ReponseOk.Text
            End If
            If (NiveauFait.SelectedIndex = 1) Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionChamp.SubItems(6).Text & c & "m x " & c & "m = " & Reponse.Text
                ReponseEnonce.Text = QuestionChamp.SubItems(11).Text & c & "m x " & c & "m = " & ReponseOk.Text
            End If
            If (NiveauFait.SelectedIndex = 2) Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionChamp.SubItems(9).Text & Peri & "m/4 = " & Reponse.Text
                ReponseEnonce.Text = QuestionChamp.SubItems(12).Text & Peri & "m/4 = " & ReponseOk.Text
            End If

            ' The round is scored as lost: the timer stops, the failure image and time-out label
            ' show, and the level box is enabled again so a new level can be picked.
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' On timeout, the observation and points come from the second ListView4 row.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' The time taken is the start value minus what remains. At timeout it equals the full
            ' limit, for example 60 - 0 = 60.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text


            ' A result row with fifteen columns is appended to ListView1 in a fixed order: date,
            ' user, subject, lesson, level, question, encrypted answer, encrypted expected answer,
            ' the two statements, observation, time, points and the two secondary answers. Both
            ' branches of the count test add the same columns.
            Dim tableau As ListViewItem

            If ListView1.Items.Count = 0 Then
                tableau = ListView1.Items.Add(DateDuJour.Text)
                tableau.SubItems.Add(NomUtilisateur.Text)
                tableau.SubItems.Add(MatiereFait.Text)
                tableau.SubItems.Add(LessonFait.Text)
                tableau.SubItems.Add(NiveauFait.Text)
                tableau.SubItems.Add(OperationFait.Text)

                ' The typed answer is turned into UTF-8 bytes and encrypted with DES, using the
                ' eight bytes of the fixed string as both key and IV. TransformFinalBlock pads the
                ' input to whole 8-byte blocks, and the result is stored as Base64 text.
                Dim clearTextByte1 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim encKey1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim provider1 As New DESCryptoServiceProvider()
                provider1.Key = encKey1
                provider1.IV = encKey1
                Dim encryptor1 As ICryptoTransform = provider1.CreateEncryptor()
                Dim encByte1 As Byte() = encryptor1.TransformFinalBlock(clearTextByte1, 0, clearTextByte1.Length)
                reponseCoder = Convert.ToBase64String(encByte1)
                tableau.SubItems.Add(reponseCoder)

                ' The expected answer goes through the same encryption, so both values can be
                ' decrypted with the same key and IV.
                Dim clearTextByteOk1 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim encKeyOk1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim providerOk1 As New DESCryptoServiceProvider()
                providerOk1.Key = encKeyOk1
                providerOk1.IV = encKeyOk1
                Dim encryptorOk1 As ICryptoTransform = providerOk1.CreateEncryptor()
                Dim encByteOk1 As Byte() = encryptorOk1.TransformFinalBlock(clearTextByteOk1, 0, clearTextByteOk1.Length)
                reponseOkCoder = Convert.ToBase64String(encByteOk1)
                tableau.SubItems.Add(reponseOkCoder)

                tableau.SubItems.Add(EnonceFait.Text)
                tableau.SubItems.Add(ReponseEnonce.Text)
                tableau.SubItems.Add(Observation.Text)
                tableau.SubItems.Add(Temps.Text)
                tableau.SubItems.Add(Point.Text)
                tableau.SubItems.Add(Reponse2.Text)
                tableau.SubItems.Add(Reponse2Ok.Text)

                tableau = Nothing
            Else
                Dim tableau2 As ListViewItem

                tableau2 = ListView1.Items.Add(DateDuJour.Text)
                tableau2.SubItems.Add(NomUtilisateur.Text)
                tableau2.SubItems.Add(MatiereFait.Text)
                tableau2.SubItems.Add(LessonFait.Text)
                tableau2.SubItems.Add(NiveauFait.Text)
                tableau2.SubItems.Add(OperationFait.Text)

                Dim clearTextByte1 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim encKey1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim provider1 As New DESCryptoServiceProvider()
                provider1.Key = encKey1
                provider1.IV = encKey1
                Dim encryptor1 As ICryptoTransform = provider1.CreateEncryptor()
                Dim encByte1 As Byte() = encryptor1.TransformFinalBlock(clearTextByte1, 0, clearTextByte1.Length)
                reponseCoder = Convert.ToBase64String(encByte1)
                tableau2.SubItems.Add(reponseCoder)

                Dim clearTextByteOk1 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim encKeyOk1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim providerOk1 As New DESCryptoServiceProvider()
                providerOk1.Key = encKeyOk1
                providerOk1.IV = encKeyOk1
                Dim encryptorOk1 As ICryptoTransform = providerOk1.CreateEncryptor()
                Dim encByteOk1 As Byte() = encryptorOk1.TransformFinalBlock(clearTextByteOk1, 0, clearTextByteOk1.Length)
                reponseOkCoder = Convert.ToBase64String(encByteOk1)
                tableau2.SubItems.Add(reponseOkCoder)

                tableau2.SubItems.Add(EnonceFait.Text)
                tableau2.SubItems.Add(ReponseEnonce.Text)
                tableau2.SubItems.Add(Observation.Text)
                tableau2.SubItems.Add(Temps.Text)
                tableau2.SubItems.Add(Point.Text)
                tableau2.SubItems.Add(Reponse2.Text)
                tableau2.SubItems.Add(Reponse2Ok.Text)

                tableau2 = Nothing
            End If

            ' The fields are reset for the next row. The date is refreshed, and the user name is
            ' reread from the Login box of the Identification form.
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

            ' StreamWriter(path) overwrites textfile1, and the loop writes every ListView1 row.
            ' The file is therefore rebuilt from the whole list each time rather than appended to.
            Dim writer As New StreamWriter(textfile1)

            For Each lv As ListViewItem In ListView1.Items
                ' Each row becomes one line, with its fifteen columns joined by "|" in the order
                ' they were added above.
                writer.WriteLine(lv.Text & "|" & lv.SubItems(1).Text & "|" & lv.SubItems(2).Text & "|" & lv.SubItems(3).Text & "|" & lv.SubItems(4).Text & "|" & lv.SubItems(5).Text & "|" & _
                                 lv.SubItems(6).Text & "|" & lv.SubItems(7).Text & "|" & lv.SubItems(8).Text & "|" & lv.SubItems(9).Text & "|" & lv.SubItems(10).Text & "|" & lv.SubItems(11).Text & "|" & lv.SubItems(12).Text & "|" & lv.SubItems(13).Text & "|" & lv.SubItems(14).Text)
            Next

            ' Close flushes the buffered text to the file.
            writer.Close()

            ' Clearing Reponse above raised Reponse_TextChanged, which enabled BtnReponse, so it
            ' is disabled again here after the reset. BtnOperation is enabled to start the next
            ' round.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer text, including clearing it, enables the answer button.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As Object, e As EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
