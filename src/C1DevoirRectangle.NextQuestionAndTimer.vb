Imports System.IO

Imports System.Security.Cryptography
Imports System.Text

Partial Public Class C1DevoirRectangle
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Starts a new exercise for the level chosen in NiveauFait. Index 0 asks for a rectangle's
    ''' perimeter, 1 for its area, and 2 for its width given the perimeter and length. Each branch
    ''' draws random sides, keeps the expected answer in Tampon1Ok, builds the question text from a
    ''' random row of ListView5, and starts the countdown that Timer1_Tick ends.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOperation.Click

        If NiveauFait.SelectedIndex = 0 Then

            Dim k As Integer
            Timer1.Start()
            ' Chrono holds the countdown start value, read from column 2 of ListView4's first row;
            ' Timer1_Tick lowers it by one on each tick.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Int(25 * Rnd()) gives 0..24, so lon falls in 10..34; the same way lar falls in
            ' 35..234.
            lon = Int(25 * (Rnd() + 0)) + 10
            lar = Int(200 * (Rnd() + 0)) + 35

            ' lar is at least 35 and lon at most 34, so Largeur (lar - lon) is always at least 1
            ' and smaller than Longueur (lar + lon). For example, lar = 40 and lon = 12 give
            ' Longueur 52 and Largeur 28.
            Longueur = (lar + lon).ToString
            Largeur = (lar - lon).ToString

            ' The expected perimeter stays in the hidden Tampon1Ok until the time runs out, when
            ' Timer1_Tick copies it into ReponseOk.
            Tampon1Ok.Text = (Longueur + Largeur) * 2 & "m"


            ' i and r take the full Count, so Int(Count * Rnd()) below gives an index from 0 to
            ' Count - 1. The other counters take Count - 1.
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


            ' The chosen ListView5 row holds the sentence pieces placed between the numbers, and
            ' columns 0, 1 and 2 frame the perimeter question. The chosen ListView15 row gives the
            ' opening text.
            QuestionRectangle = ListView5.Items(i)
            Nom = ListView15.Items(r)
            OperationFait.Text = Nom.SubItems(0).Text & QuestionRectangle.SubItems(0).Text & Longueur & "m" & QuestionRectangle.SubItems(1).Text & Largeur & "m" & QuestionRectangle.SubItems(2).Text

            ' Clears the previous result and locks BtnOperation, BtnReponse and NiveauFait. Only
            ' Timer1_Tick turns BtnOperation and NiveauFait back on, when the countdown reaches
            ' zero.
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

        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            lon = Int(25 * (Rnd() + 0)) + 10
            lar = Int(200 * (Rnd() + 0)) + 35

            Longueur = (lar + lon).ToString
            Largeur = (lar - lon).ToString

            ' The two strings are turned into numbers for the product. With Longueur 52 and
            ' Largeur 28 the expected answer is "1456m²".
            Tampon1Ok.Text = Longueur * Largeur & "m²"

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
            ' The area question uses columns 0, 1 and 5 of the same ListView5 row, so the numbers
            ' sit in the same places as at level 0.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionRectangle.SubItems(0).Text & Longueur & "m" & QuestionRectangle.SubItems(1).Text & Largeur & "m" & QuestionRectangle.SubItems(5).Text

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
            lon = Int(25 * (Rnd() + 0)) + 10
            lar = Int(200 * (Rnd() + 0)) + 35

            Longueur = (lar + lon).ToString
            Largeur = (lar - lon).ToString

            ' Peri is the perimeter shown in the question. The expected answer is the width, (Peri
            ' / 2) - Longueur, which is Largeur, so Tampon1Ok holds Largeur.
            Peri = (Longueur + Largeur) * 2

            Tampon1Ok.Text = Largeur & "m"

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
            ' Columns 8, 12 and 9 of the chosen row place Peri and Longueur in the question text.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionRectangle.SubItems(8).Text & Peri & "m" & QuestionRectangle.SubItems(12).Text & Longueur & "m" & QuestionRectangle.SubItems(9).Text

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
    ''' Lowers Chrono on each tick. At zero it reveals the expected answer and writes the worked
    ''' formula for the current level. It then adds the attempt as a new row of ListView1, rewrites
    ''' the whole log to textfile1, and allows a new question.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Chrono.Text is turned into a number, lowered and written back as text; the test below
        ' compares it as a number in the same way.
        Chrono.Text -= 1
        If (Chrono.Text = 0) Then
            If NiveauFait.SelectedIndex = 0 Then

                ' EnonceFait shows the formula followed by the pupil's answer, and ReponseEnonce
                ' the same formula with the expected answer. Columns 3/4, 6/7 and 10/11 of the
                ' chosen ListView5 row give the leading text for levels 0, 1 and 2.
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionRectangle.SubItems(3).Text & "(" & Longueur & "m + " & Largeur & "m) x 2 = " & Reponse.Text
                ReponseEnonce.Text = QuestionRectangle.SubItems(4).Text & "(" & Longueur & "m + " & Largeur & "m) x 2 = " & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 1 Then

                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionRectangle.SubItems(6).Text & Longueur & "m x " & Largeur & "m = " & Reponse.Text
                ReponseEnonce.Text = QuestionRectangle.SubItems(7).Text & Longueur & "m x " & Largeur & "m = " & ReponseOk.Text

            End If

            If NiveauFait.SelectedIndex = 2 Then

                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionRectangle.SubItems(10).Text & "(" & Peri & "m/2) - " & Longueur & "m = " & Reponse.Text
                ReponseEnonce.Text = QuestionRectangle.SubItems(11).Text & "(" & Peri & "m/2) - " & Longueur & "m = " & ReponseOk.Text

            End If

            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Row 1 of ListView4 gives the observation and points recorded for an attempt ended by
            ' the timer.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text

            ' Elapsed time is the start value minus what remains; Chrono is 0 here, so the result
            ' equals the full start value.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' The item text is the date, and sub-items 1 to 14 follow in the order added. The file
            ' writer below reads sub-items 1 to 14 by index, so any added or reordered column must
            ' change in both places.
            If ListView1.Items.Count = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    ' The pupil's answer is encrypted with DES using the same bytes as key and IV,
                    ' then stored as Base64 text in the row. DES needs an 8-byte key and IV, so
                    ' the key string must stay 8 bytes in UTF-8.
                    Dim byteText As Byte() = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
                    Dim byteKey As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")

                    Dim cDESCrypto0 = New DESCryptoServiceProvider()
                    cDESCrypto0.Key = byteKey
                    cDESCrypto0.IV = byteKey

                    Dim ENCtransform0 = cDESCrypto0.CreateEncryptor()
                    Dim Encrpt As Byte() = ENCtransform0.TransformFinalBlock(byteText, 0, byteText.Length)

                    reponseCoder = Convert.ToBase64String(Encrpt)
                    .SubItems.Add(reponseCoder)


                    ' The expected answer gets the same encryption and Base64 step with a fresh
                    ' provider, so both columns can be decrypted with the same key.
                    Dim byteText0 As Byte() = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim byteKey0 As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")

                    Dim cDESCrypto = New DESCryptoServiceProvider()
                    cDESCrypto.Key = byteKey0
                    cDESCrypto.IV = byteKey0

                    Dim ENCtransform = cDESCrypto.CreateEncryptor()

                    Dim ENCrypt0 As Byte() = ENCtransform.TransformFinalBlock(byteText0, 0, byteText0.Length)

                    reponseOkCoder = Convert.ToBase64String(ENCrypt0)

                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reponse2.Text)
                    .SubItems.Add(Reponse2Ok.Text)

                End With
            Else

                ' Adds a row with exactly the same column layout as the branch above, so the file
                ' writer can read every row the same way.
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    Dim byteText As Byte() = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
                    Dim byteKey As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")

                    Dim cDESCrypto0 = New DESCryptoServiceProvider()
                    cDESCrypto0.Key = byteKey
                    cDESCrypto0.IV = byteKey

                    Dim ENCtransform0 = cDESCrypto0.CreateEncryptor()
                    Dim Encrpt As Byte() = ENCtransform0.TransformFinalBlock(byteText, 0, byteText.Length)

                    reponseCoder = Convert.ToBase64String(Encrpt)
                    .SubItems.Add(reponseCoder)

                    Dim byteText0 As Byte() = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim byteKey0 As Byte() = ASCIIEncoding.UTF8.GetBytes("abcde123")

                    Dim cDESCrypto = New DESCryptoServiceProvider()
                    cDESCrypto.Key = byteKey0
                    cDESCrypto.IV = byteKey0

                    Dim ENCtransform = cDESCrypto.CreateEncryptor()

                    Dim ENCrypt0 As Byte() = ENCtransform.TransformFinalBlock(byteText0, 0, byteText0.Length)

                    reponseOkCoder = Convert.ToBase64String(ENCrypt0)

                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reponse2.Text)
                    .SubItems.Add(Reponse2Ok.Text)

                End With


            End If
            ' Resets the form for the next attempt and refreshes the date and the user name, which
            ' is taken from the Identification form's Login field.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = My.Forms.Identification.Login.Text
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
            Dim objCRA As StreamWriter
            ' A StreamWriter opened on a path overwrites the file, so every row of ListView1 is
            ' written again each time. Each row becomes one line of 15 fields separated by '|',
            ' and a '|' inside any text would shift the fields when the line is split.
            objCRA = New StreamWriter(textfile1)

            For Each item As ListViewItem In ListView1.Items

                objCRA.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
            Next
            objCRA.Close()

            ' Reponse.Text is cleared above, which can raise Reponse_TextChanged and turn
            ' BtnReponse on. Disabling it here, after the clear, keeps it off until the pupil
            ' types.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer box, typing or clearing, turns on BtnReponse.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True

    End Sub


End Class
