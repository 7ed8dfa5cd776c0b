Imports System.Drawing.Bitmap
Imports System.IO
Imports System.Media.SoundPlayer
Imports System.Security
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class C1DevoirCercle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Choosing a level starts a circle question at once. It draws a radius, derives diameter,
    ''' perimeter and area with pi taken as 3.14, keeps the expected answer in the hidden Tampon1Ok,
    ''' builds the prompt and starts Timer1. BtnReponse_Click later checks the typed text against
    ''' Tampon1Ok and quotes these same fields.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' Row 0, column 2 of ListView4 is the allotted time. BtnReponse_Click subtracts the
            ' remaining Chrono from this cell to get the time spent.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' The radius runs from 5 to 1004, for example Rnd 0.4237 gives 428. All three derived
            ' values are computed on every level, so BtnReponse_Click can quote any of them.
            rayon = Int(1000 * (Rnd() + 0)) + 5
            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi
            ' Level 0 expects the diameter with "m", for example radius 428 gives "856m".
            ' BtnReponse_Click compares the typed text with this exactly, so the unit must be
            ' typed too.
            Tampon1Ok.Text = diametre & "m"
            i = ListView5.Items.Count - 1
            ' ListView6 and ListView15 use the full item count, so after the Int(count * Rnd) step
            ' y and r can index any of their rows. The counts taken minus one give 0 to count
            ' minus 2.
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
            ' The question row and the name stay in fields, so BtnReponse_Click reads its
            ' statement texts from the same ListView6 row.
            QuestionCercle = ListView6.Items.Item(y)
            Nom = ListView15.Items.Item(r)
            ' The prompt joins the ListView15 name, ListView6 column 7, the radius as "428m" and
            ' column 8. The answer check uses columns 9 and 10 for this level.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionCercle.SubItems(7).Text & rayon & "m" & QuestionCercle.SubItems(8).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Nombre2.Visible = True
            ' The answer holders stay hidden, so the expected answer is not on screen while the
            ' question runs.
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False
            Reponse.Enabled = True
            ' BtnOperation and NiveauFait stay disabled until BtnReponse_Click closes the round.
            ' This keeps SelectedIndex fixed, so the check picks the block matching the question.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True
            ' Previous answers are cleared so nothing from the last round reaches the next
            ' recorded row.
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            rayon = Int(1000 * (Rnd() + 0)) + 5
            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi
            ' Level 1 expects the perimeter, diameter × 3.14, followed by "m". For radius 428 that
            ' is 856 × 3.14 = 2687.84, turned into text according to peri's type and the current
            ' culture.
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
            QuestionCercle = ListView6.Items.Item(y)
            Nom = ListView15.Items.Item(r)
            ' The prompt uses ListView6 columns 0 and 1, and the check builds its statements from
            ' columns 2 and 3.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionCercle.SubItems(0).Text & rayon & "m" & QuestionCercle.SubItems(1).Text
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

        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            rayon = Int(1000 * (Rnd() + 0)) + 5
            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi

            ' Level 2 expects the area, radius × radius × 3.14, followed by "m²". For example,
            ' radius 10 gives 10 × 10 × 3.14 = 314.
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
            QuestionCercle = ListView6.Items.Item(y)
            Nom = ListView15.Items.Item(r)
            ' The prompt uses ListView6 columns 0 and 4, and the check uses columns 5 and 6.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionCercle.SubItems(0).Text & rayon & "m" & QuestionCercle.SubItems(4).Text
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
    ''' Checks the typed answer for the level still selected and builds the two worked statements.
    ''' It takes the hit or miss remark and points from ListView4, then appends the round to
    ''' ListView1 and rewrites the history file.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If NiveauFait.SelectedIndex = 0 Then
            ' ReponseOk takes the expected text, so the statement and the stored encrypted answer
            ' show it even on a miss.
            ReponseOk.Text = Tampon1Ok.Text
            ' EnonceFait quotes the typed answer and ReponseEnonce the correct one, for example
            ' "428m x 2 = 856m" after ListView6 columns 9 and 10.
            EnonceFait.Text = QuestionCercle.SubItems(9).Text & rayon & "m x " & 2 & " = " & Reponse.Text
            ReponseEnonce.Text = QuestionCercle.SubItems(10).Text & rayon & "m x " & 2 & " = " & ReponseOk.Text
            ' This is plain text equality, so "856" counts as wrong against "856m".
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
                ' On a hit, row 0 of ListView4 gives the remark and points, and on a miss row 1
                ' does. Both compute time spent as allotted minus remaining, for example 60 - 42 =
                ' 18.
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
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' The perimeter statement shows diameter times pi, for example "856m x 3.14 = "
            ' followed by the answer.
            EnonceFait.Text = QuestionCercle.SubItems(2).Text & diametre & "m x " & pi & " = " & Reponse.Text
            ReponseEnonce.Text = QuestionCercle.SubItems(3).Text & diametre & "m x " & pi & " = " & ReponseOk.Text
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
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
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' The area statement repeats the radius twice before pi. This level compares against
            ' ReponseOk, which was just given the same text as Tampon1Ok.
            EnonceFait.Text = QuestionCercle.SubItems(5).Text & rayon & "m x " & rayon & "m x " & pi & " = " & Reponse.Text
            ReponseEnonce.Text = QuestionCercle.SubItems(6).Text & rayon & "m x " & rayon & "m x " & pi & " = " & ReponseOk.Text
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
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
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        ' After the level block, the same test runs again to enable BtnOperation and NiveauFait on
        ' either outcome, so a new question or level can be started.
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
        If Reponse.Text <> ReponseOk.Text Then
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

        ' Each round adds one 15-column row. The writer below reads SubItems 1 to 14, so the
        ' layout and its order must stay fixed.
        If ListView1.Items.Count = 0 Then
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)
                Dim phraseEnByte As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                ' The UTF-8 bytes of the fixed eight-character string give the 8 bytes DES
                ' requires. They are used as both Key and IV, and the same bytes are needed to
                ' decrypt.
                Dim cleEnByte As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim desProvider As New DESCryptoServiceProvider
                desProvider.Key = cleEnByte
                desProvider.IV = cleEnByte
                Dim encrypteur As ICryptoTransform = desProvider.CreateEncryptor
                ' TransformFinalBlock pads to whole 8-byte blocks. For example, the 4 bytes of
                ' "856m" become 8 bytes, stored as 12 Base64 characters that contain no "|" to
                ' break the file's columns.
                Dim phraseCryptee As Byte() = encrypteur.TransformFinalBlock(phraseEnByte, 0, phraseEnByte.Length)
                reponseCoder = Convert.ToBase64String(phraseCryptee)
                .SubItems.Add(reponseCoder)
                Dim phraseEnByte2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cleEnByte2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim desProvider2 As New DESCryptoServiceProvider
                desProvider2.Key = cleEnByte2
                desProvider2.IV = cleEnByte2
                Dim encrypteur2 As ICryptoTransform = desProvider2.CreateEncryptor
                Dim phraseCryptee2 As Byte() = encrypteur2.TransformFinalBlock(phraseEnByte2, 0, phraseEnByte2.Length)
                ' The expected answer is encrypted with identical key, IV and mode into
                ' reponseOkCoder.
                reponseOkCoder = Convert.ToBase64String(phraseCryptee2)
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
            ' This branch appends the same 15-column row layout as the branch above.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)
                Dim phraseEnByte As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim cleEnByte As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim desProvider As New DESCryptoServiceProvider
                desProvider.Key = cleEnByte
                desProvider.IV = cleEnByte
                Dim encrypteur As ICryptoTransform = desProvider.CreateEncryptor
                Dim phraseCryptee As Byte() = encrypteur.TransformFinalBlock(phraseEnByte, 0, phraseEnByte.Length)
                reponseCoder = Convert.ToBase64String(phraseCryptee)
                .SubItems.Add(reponseCoder)
                Dim phraseEnByte2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cleEnByte2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim desProvider2 As New DESCryptoServiceProvider
                desProvider2.Key = cleEnByte2
                desProvider2.IV = cleEnByte2
                Dim encrypteur2 As ICryptoTransform = desProvider2.CreateEncryptor
                Dim phraseCryptee2 As Byte() = encrypteur2.TransformFinalBlock(phraseEnByte2, 0, phraseEnByte2.Length)
                reponseOkCoder = Convert.ToBase64String(phraseCryptee2)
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
        ' Date and user are refreshed for the next round. The fields are cleared only now because
        ' the row above has already copied their text.
        DateDuJour.Text() = Now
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
        ' A StreamWriter opened on textfile1 replaces the file's contents, so every ListView1 row
        ' is written again as one "|"-separated line per round.
        Dim ecrivain As New StreamWriter(textfile1)
        'écriture de tous les éléments de ListView1 dans le fichier
        For Each lvi As ListViewItem In ListView1.Items
            ecrivain.WriteLine(lvi.Text & "|" & lvi.SubItems(1).Text & "|" & lvi.SubItems(2).Text & "|" & lvi.SubItems(3).Text & _
                               "|" & lvi.SubItems(4).Text & "|" & lvi.SubItems(5).Text & "|" & lvi.SubItems(6).Text & "|" & _
                               lvi.SubItems(7).Text & "|" & lvi.SubItems(8).Text & "|" & lvi.SubItems(9).Text & "|" & lvi.SubItems(10).Text & _
                               "|" & lvi.SubItems(11).Text & "|" & lvi.SubItems(12).Text & "|" & lvi.SubItems(13).Text & "|" & lvi.SubItems(14).Text)
        Next
        ' Closing flushes the buffered lines and frees the file for the next rewrite.
        ecrivain.Close()
        BtnReponse.Enabled = False
    End Sub
End Class
