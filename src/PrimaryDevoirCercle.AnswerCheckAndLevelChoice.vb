Imports System.IO
Imports System.Text
Imports System.Security.Cryptography


Partial Public Class PrimaryDevoirCercle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picking a level immediately starts a timed circle question. A random radius sets the
    ''' diameter, perimeter and area, the level's value is stored as the expected text, and a
    ''' question template and name are drawn. Only indices 0, 1 and 2 start a round.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then
            ' The countdown begins as soon as a level is picked. Chrono is reset from the first
            ' ListView4 row, the same cell later used to compute elapsed time.
            Timer1.Start()
            Chrono.Text = (ListView4.Items(0)).SubItems(2).Text
            Randomize()
            ' Rnd returns a value in [0, 1), so after adding 5 the radius ranges from 5 to 1004
            ' metres.
            rayon = Int(1000 * Rnd() + 0)
            rayon = rayon + 5


            ' All three derived values are computed whatever the level, so BtnReponse_Click can
            ' build any level's statement from the same fields.
            pi = 3.14
            ' With rayon = 10, diametre is 20, peri is 20 × 3.14 and surface is 10 × 10 × 3.14.
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi

            ' Level 0 expects the diameter with its unit, so a radius of 10 expects the exact text
            ' "20m".
            Tampon1Ok.Text = diametre & "m"
            i = ListView5.Items.Count - 1
            ' ListView6 is counted without subtracting 1, so the draw below can reach any of its
            ' rows. Of the index draws in this method, only y and r select rows.
            y = ListView6.Items.Count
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

            ' The template row is kept for BtnReponse_Click, which reads its columns 2, 3, 5, 6, 9
            ' and 10. Rows of ListView6 need at least eleven columns.
            PrimaryQuestionCercle = ListView6.Items(y)
            Nom = ListView15.Items(r)

            ' The level 0 sentence wraps the radius with template columns 7 and 8, after the drawn
            ' name.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCercle.SubItems(7).Text & rayon & "m" & PrimaryQuestionCercle.SubItems(8).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Nombre2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False

            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' Locking the level list stops a new selection from redrawing the radius during the
            ' question. BtnReponse_Click unlocks it after grading.
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        ' Level 1 expects the perimeter, the diameter times 3.14.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = (ListView4.Items(0)).SubItems(2).Text
            Randomize()
            rayon = Int(1000 * Rnd() + 0)
            rayon = rayon + 5


            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi

            ' The perimeter becomes text through VB's default numeric formatting for the current
            ' culture. The learner's entry must reproduce those digits, that decimal separator and
            ' the "m" exactly.
            Tampon1Ok.Text = peri & "m"
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count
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

            PrimaryQuestionCercle = ListView6.Items(y)
            Nom = ListView15.Items(r)

            ' Levels 1 and 2 open with template column 0; level 1 closes with column 1.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCercle.SubItems(0).Text & rayon & "m" & PrimaryQuestionCercle.SubItems(1).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            Reponse.Enabled = True
            Reponse2.Visible = False
            Reponse2.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

        ' Level 2 expects the area, radius times radius times 3.14.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = (ListView4.Items(0)).SubItems(2).Text
            Randomize()
            rayon = Int(1000 * Rnd() + 0)
            rayon = rayon + 5


            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi

            ' The area carries the "m²" unit, which the typed answer must include to match.
            Tampon1Ok.Text = surface & "m²"
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count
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

            PrimaryQuestionCercle = ListView6.Items(y)
            Nom = ListView15.Items(r)

            ' The level 2 sentence closes with template column 4 instead of column 1.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCercle.SubItems(0).Text & rayon & "m" & PrimaryQuestionCercle.SubItems(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            Reponse.Enabled = True
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' This grades the typed answer against the expected text for the current level. It shows
    ''' success or failure, scores with the first or second ListView4 row, appends an encrypted
    ''' record to ListView1, rewrites the history file, and unlocks the next level choice.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        If NiveauFait.SelectedIndex = 0 Then
            ' The expected text is copied to ReponseOk so it can be displayed and logged next to
            ' the learner's answer.
            ReponseOk.Text = Tampon1Ok.Text
            ' The statements show the learner's working and the expected working. For rayon = 10,
            ' the expected line ends "10m x 2 = 20m".
            EnonceFait.Text = PrimaryQuestionCercle.SubItems(9).Text & rayon & "m" & " x " & 2 & " = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionCercle.SubItems(10).Text & rayon & "m" & " x " & 2 & " = " & ReponseOk.Text

            ' This is a whole-text comparison, so "20" without the unit, or "20 m" with a space,
            ' counts as wrong.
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
                ' A correct answer takes its observation and points from the first ListView4 row.
                ' A wrong one uses the second row.
                Observation.Text = (ListView4.Items(0)).SubItems(0).Text
                Point.Text = (ListView4.Items(0)).SubItems(1).Text
                ' Elapsed time is the starting value minus what remains on Chrono. A start of 60
                ' with 42 remaining records 18.
                Temps.Text = (ListView4.Items(0)).SubItems(2).Text - Chrono.Text
            End If
            If Not (Reponse.Text = Tampon1Ok.Text) Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = (ListView4.Items(1)).SubItems(0).Text
                Point.Text = (ListView4.Items(1)).SubItems(1).Text
                Temps.Text = (ListView4.Items(0)).SubItems(2).Text - Chrono.Text
            End If
        End If

        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' The level 1 statement multiplies the diameter by pi, for example "20m x 3.14 = "
            ' followed by the typed or expected value.
            EnonceFait.Text = PrimaryQuestionCercle.SubItems(2).Text & diametre & "m" & " x " & pi & " = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionCercle.SubItems(3).Text & diametre & "m" & " x " & pi & " = " & ReponseOk.Text

            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = (ListView4.Items(0)).SubItems(0).Text
                Point.Text = (ListView4.Items(0)).SubItems(1).Text
                Temps.Text = (ListView4.Items(0)).SubItems(2).Text - Chrono.Text
            End If
            If Not (Reponse.Text = Tampon1Ok.Text) Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = (ListView4.Items(1)).SubItems(0).Text
                Point.Text = (ListView4.Items(1)).SubItems(1).Text
                Temps.Text = (ListView4.Items(0)).SubItems(2).Text - Chrono.Text
            End If
        End If

        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' The area statement shows radius × radius × 3.14 with the radius written twice.
            EnonceFait.Text = PrimaryQuestionCercle.SubItems(5).Text & rayon & "m" & " x " & rayon & "m" & " x " & pi & " = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionCercle.SubItems(6).Text & rayon & "m" & " x " & rayon & "m" & " x " & pi & " = " & ReponseOk.Text

            ' ReponseOk was just set from Tampon1Ok, so comparing against it gives the same
            ' verdict as the other levels' test.
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = (ListView4.Items(0)).SubItems(0).Text
                Point.Text = (ListView4.Items(0)).SubItems(1).Text
                Temps.Text = (ListView4.Items(0)).SubItems(2).Text - Chrono.Text
            End If
            If Not (Reponse.Text = ReponseOk.Text) Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = (ListView4.Items(1)).SubItems(0).Text
                Point.Text = (ListView4.Items(1)).SubItems(1).Text
                Temps.Text = (ListView4.Items(0)).SubItems(2).Text - Chrono.Text
            End If
        End If

        ' This shared block runs after whichever level block applied. It repeats the visual
        ' outcome and unlocks BtnOperation and NiveauFait, so the next round can start.
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
        End If

        If Not (Reponse.Text = ReponseOk.Text) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
            Reponse.Enabled = False
        End If

        ' Both branches append the same fifteen-column row. Its order must match the columns
        ' written to the file below.
        If ListView1.Items.Count = 0 Then
            Dim lvi As ListViewItem
            lvi = ListView1.Items.Add(DateDuJour.Text)
            lvi.SubItems.Add(NomUtilisateur.Text)
            lvi.SubItems.Add(MatiereFait.Text)
            lvi.SubItems.Add(LessonFait.Text)
            lvi.SubItems.Add(NiveauFait.Text)
            lvi.SubItems.Add(OperationFait.Text)
            Dim nfichier As String = "abcde123"
            Dim encoder As New System.Text.UTF8Encoding
            ' The typed answer's UTF-8 bytes are DES-encrypted, with the same eight-byte literal
            ' as key and IV. The result is stored as Base64, so readers must decrypt with
            ' identical parameters.
            Dim octets As Byte() = encoder.GetBytes(Reponse.Text)
            Dim cleSecrete As Byte() = encoder.GetBytes(nfichier)
            Dim DES As New DESCryptoServiceProvider
            DES.Key = cleSecrete
            DES.IV = cleSecrete
            Dim encr As ICryptoTransform = DES.CreateEncryptor()
            ' The default padding always emits at least one 8-byte block, even for an empty
            ' answer.
            Dim dataCrypt As Byte() = encr.TransformFinalBlock(octets, 0, octets.Length)
            reponseCoder = Convert.ToBase64String(dataCrypt)
            lvi.SubItems.Add(reponseCoder)
            ' The expected answer is encrypted the same way into its own column.
            Dim octetsOk As Byte() = encoder.GetBytes(ReponseOk.Text)
            Dim cleSecreteOk As Byte() = encoder.GetBytes(nfichier)
            Dim desOk As New DESCryptoServiceProvider
            desOk.Key = cleSecreteOk
            desOk.IV = cleSecreteOk
            Dim encrOk As ICryptoTransform = desOk.CreateEncryptor()
            Dim dataCryptOk As Byte() = encrOk.TransformFinalBlock(octetsOk, 0, octetsOk.Length)
            reponseOkCoder = Convert.ToBase64String(dataCryptOk)
            lvi.SubItems.Add(reponseOkCoder)
            lvi.SubItems.Add(EnonceFait.Text)
            lvi.SubItems.Add(ReponseEnonce.Text)
            lvi.SubItems.Add(Observation.Text)
            lvi.SubItems.Add(Temps.Text)
            lvi.SubItems.Add(Point.Text)
            lvi.SubItems.Add(Reponse2.Text)
            lvi.SubItems.Add(Reponse2Ok.Text)
            ' Clearing lvi only drops the local reference; the item stays in ListView1.
            lvi = Nothing
        Else
            Dim lvi As ListViewItem
            lvi = ListView1.Items.Add(DateDuJour.Text)
            lvi.SubItems.Add(NomUtilisateur.Text)
            lvi.SubItems.Add(MatiereFait.Text)
            lvi.SubItems.Add(LessonFait.Text)
            lvi.SubItems.Add(NiveauFait.Text)
            lvi.SubItems.Add(OperationFait.Text)
            Dim nfichier As String = "abcde123"
            Dim encoder As New System.Text.UTF8Encoding
            Dim octets As Byte() = encoder.GetBytes(Reponse.Text)
            Dim cleSecrete As Byte() = encoder.GetBytes(nfichier)
            Dim DES As New DESCryptoServiceProvider
            DES.Key = cleSecrete
            DES.IV = cleSecrete
            Dim encr As ICryptoTransform = DES.CreateEncryptor()
            Dim dataCrypt As Byte() = encr.TransformFinalBlock(octets, 0, octets.Length)
            reponseCoder = Convert.ToBase64String(dataCrypt)
            lvi.SubItems.Add(reponseCoder)
            Dim octetsOk As Byte() = encoder.GetBytes(ReponseOk.Text)
            Dim cleSecreteOk As Byte() = encoder.GetBytes(nfichier)
            Dim desOk As New DESCryptoServiceProvider
            desOk.Key = cleSecreteOk
            desOk.IV = cleSecreteOk
            Dim encrOk As ICryptoTransform = desOk.CreateEncryptor()
            Dim dataCryptOk As Byte() = encrOk.TransformFinalBlock(octetsOk, 0, octetsOk.Length)
            reponseOkCoder = Convert.ToBase64String(dataCryptOk)
            lvi.SubItems.Add(reponseOkCoder)
            lvi.SubItems.Add(EnonceFait.Text)
            lvi.SubItems.Add(ReponseEnonce.Text)
            lvi.SubItems.Add(Observation.Text)
            lvi.SubItems.Add(Temps.Text)
            lvi.SubItems.Add(Point.Text)
            lvi.SubItems.Add(Reponse2.Text)
            lvi.SubItems.Add(Reponse2Ok.Text)
            lvi = Nothing
        End If

        ' The form is prepared for the next record: a fresh date, the current login name, and
        ' cleared answer and statement fields.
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
        Reponse2Ok.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' Opening the path this way overwrites textfile1, so the full ListView1 history is
        ' rewritten after each answer. Every row must have at least fifteen columns.
        Dim sw As New StreamWriter(textfile1)
        For Each lstAct As ListViewItem In ListView1.Items
            ' Fields are separated by "|", so a "|" inside any value shifts the columns of that
            ' line.
            sw.WriteLine(lstAct.Text & "|" & lstAct.SubItems(1).Text & "|" & lstAct.SubItems(2).Text & "|" & lstAct.SubItems(3).Text & "|" & lstAct.SubItems(4).Text & "|" & lstAct.SubItems(5).Text & "|" & lstAct.SubItems(6).Text & "|" & lstAct.SubItems(7).Text & "|" & lstAct.SubItems(8).Text & "|" & lstAct.SubItems(9).Text & "|" & lstAct.SubItems(10).Text & "|" & lstAct.SubItems(11).Text & "|" & lstAct.SubItems(12).Text & "|" & lstAct.SubItems(13).Text & "|" & lstAct.SubItems(14).Text)
        Next
        sw.Close()
        ' Disabling the button last keeps it off after the resets above, until the next question
        ' is under way.
        BtnReponse.Enabled = False
    End Sub
End Class
