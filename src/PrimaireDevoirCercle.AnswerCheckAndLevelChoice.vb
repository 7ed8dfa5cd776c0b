Imports System.Media
Imports System.IO

Partial Public Class PrimaireDevoirCercle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a circle exercise as soon as a level is picked: index 0 asks for the diameter, 1 for
    ''' the perimeter and 2 for the area, each from a random radius. Each branch starts the
    ''' countdown and computes all three values. It keeps the one being asked in Tampon1Ok for
    ''' BtnReponse_Click, builds the question and locks the level box until the answer is checked.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        'Comparaison de l'indice de NiveauFait
        'Si l'indice = 0, alors l'operation de cet indice est effectue
        'Si l'indice = 1, alors l'operation de cet indice est effectue
        'Si l'indice = 2, alors l'operation de cet indice est effectue

        If NiveauFait.SelectedIndex = 0 Then
            'Définition de la durée du chrono
            Timer1.Start()
            ' The time limit is the third column of the first ListView4 row. BtnReponse_Click
            ' subtracts the remaining Chrono value from this same cell.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            'Opérations aleatoires
            Randomize()
            ' Rnd returns a value in [0, 1), so the radius lies between 5 and 1004.
            rayon = Int(1000 * (Rnd() + 0)) + 5
            ' Pi is fixed at 3.14, and every expected answer uses this value. For rayon = 10 this
            ' gives diametre 20, peri 62.8 and surface 314.
            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi

            ' Level 0 expects the diameter with its unit, for example "20m". BtnReponse_Click
            ' compares the typed text with this string as it is, so "20" or "20 m" counts as
            ' wrong.
            Tampon1Ok.Text = diametre & "m"

            ' y and r take the full list count, while most of the others take one less. Int(n *
            ' Rnd()) then yields 0 to n - 1, so the question index can reach every row of
            ' ListView6.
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

            i = CInt(Int(i * (Rnd() + 0)))
            y = CInt(Int(y * (Rnd() + 0)))
            z = CInt(Int(z * (Rnd() + 0)))
            k = CInt(Int(k * (Rnd() + 0)))
            x = CInt(Int(x * (Rnd() + 0)))
            p = CInt(Int(p * (Rnd() + 0)))
            m = CInt(Int(m * (Rnd() + 0)))
            n = CInt(Int(n * (Rnd() + 0)))
            o = CInt(Int(o * (Rnd() + 0)))
            q = CInt(Int(q * (Rnd() + 0)))
            r = CInt(Int(r * (Rnd() + 0)))
            u = CInt(Int(u * (Rnd() + 0)))

            ' The question row comes from ListView6 and the name from ListView15. With an empty
            ' list, the index is 0 and Item(0) throws.
            QuestionCercle = ListView6.Items(y)
            Nom = ListView15.Items(r)
            ' Columns 7 and 8 frame the level 0 question around the radius. BtnReponse_Click later
            ' reads columns 9 and 10 of the same row for the statements.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionCercle.SubItems(7).Text & rayon & "m" & QuestionCercle.SubItems(8).Text
            ' Feedback from the last round is hidden. BtnOperation, BtnReponse and the level box
            ' are disabled while the chrono runs.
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
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If


        '/////////////////////////////////////////NIVEAU2///////////////////////////////////////////////
        If NiveauFait.SelectedIndex = 1 Then

            'Définition de la durée du chrono
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            'Opérations aleatoires
            Randomize()
            rayon = Int(1000 * (Rnd() + 0)) + 5
            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi

            ' Level 1 expects the perimeter, which is the diameter × 3.14, so rayon = 10 gives
            ' "62.8m". The number's text form follows the current culture when it is joined to the
            ' unit.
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

            i = CInt(Int(i * (Rnd() + 0)))
            y = CInt(Int(y * (Rnd() + 0)))
            z = CInt(Int(z * (Rnd() + 0)))
            k = CInt(Int(k * (Rnd() + 0)))
            x = CInt(Int(x * (Rnd() + 0)))
            p = CInt(Int(p * (Rnd() + 0)))
            m = CInt(Int(m * (Rnd() + 0)))
            n = CInt(Int(n * (Rnd() + 0)))
            o = CInt(Int(o * (Rnd() + 0)))
            q = CInt(Int(q * (Rnd() + 0)))
            r = CInt(Int(r * (Rnd() + 0)))
            u = CInt(Int(u * (Rnd() + 0)))

            QuestionCercle = ListView6.Items(y)
            Nom = ListView15.Items(r)
            ' Columns 0 and 1 frame the level 1 question, and BtnReponse_Click reads columns 2 and
            ' 3 for its statements.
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
            ' Both buttons are made visible here but stay disabled when this branch ends.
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

        '/////////////////////////////////////////NIVEAU 3///////////////////////////////////////////////
        If NiveauFait.SelectedIndex = 2 Then

            'Définition de la durée du chrono
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            'Opérations aleatoires
            Randomize()
            rayon = Int(1000 * (Rnd() + 0)) + 5
            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi

            ' Level 2 expects the area, rayon × rayon × 3.14. So rayon = 10 gives "314m²", and
            ' rayon = 5 gives 78.5.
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

            i = CInt(Int(i * (Rnd() + 0)))
            y = CInt(Int(y * (Rnd() + 0)))
            z = CInt(Int(z * (Rnd() + 0)))
            k = CInt(Int(k * (Rnd() + 0)))
            x = CInt(Int(x * (Rnd() + 0)))
            p = CInt(Int(p * (Rnd() + 0)))
            m = CInt(Int(m * (Rnd() + 0)))
            n = CInt(Int(n * (Rnd() + 0)))
            o = CInt(Int(o * (Rnd() + 0)))
            q = CInt(Int(q * (Rnd() + 0)))
            r = CInt(Int(r * (Rnd() + 0)))
            u = CInt(Int(u * (Rnd() + 0)))

            QuestionCercle = ListView6.Items(y)
            Nom = ListView15.Items(r)
            ' Columns 0 and 4 frame the level 2 question, and BtnReponse_Click reads columns 5 and
            ' 6 for its statements.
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
    ''' Checks the typed answer against the expected text for the current level and sets the
    ''' feedback, observation, points and time. It then appends a result row to ListView1 and
    ''' rewrites textfile1 with every row.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        '/////////////////////////////////////////NIVEAU 1///////////////////////////////////////////////
        If NiveauFait.SelectedIndex = 0 Then

            ' The expected answer is copied to ReponseOk before the statements are built, so
            ' ReponseEnonce can show it. EnonceFait repeats the calculation with the student's
            ' answer, for example "…10m x 2 = " followed by the typed text.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionCercle.SubItems(9).Text & rayon & "m x " & 2 & " = " & Reponse.Text
            ReponseEnonce.Text = QuestionCercle.SubItems(10).Text & rayon & "m x " & 2 & " = " & ReponseOk.Text

            ' The check is plain text equality, so spacing, unit and decimal separator must all
            ' match. A correct answer takes its observation and points from the first ListView4
            ' row.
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
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' The time taken is the limit minus the remaining chrono, for example 60 - 45 =
                ' 15. Late binding converts both texts to numbers.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

            ' A wrong answer takes its observation and points from the second ListView4 row.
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

        '/////////////////////////////////////////NIVEAU 2///////////////////////////////////////////////
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' The level 1 statement multiplies the diameter by pi, so diametre 20 gives "…20m x
            ' 3.14 = ".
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


        '/////////////////////////////////////////NIVEAU 3///////////////////////////////////////////////
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' For rayon = 10, the level 2 statement reads "…10m x 10m x 3.14 = ".
            EnonceFait.Text = QuestionCercle.SubItems(5).Text & rayon & "m x " & rayon & "m x " & pi & " = " & Reponse.Text
            ReponseEnonce.Text = QuestionCercle.SubItems(6).Text & rayon & "m x " & rayon & "m x " & pi & " = " & ReponseOk.Text

            ' ReponseOk was just set from Tampon1Ok, so comparing with it gives the same result as
            ' the comparisons in the other levels.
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

        '/////////////////////////SORTIE ET Enregistrement///////////////////////////////////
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

        ' The result row has fifteen columns in a fixed order: date, user, subject, lesson, level,
        ' question, encrypted answer, encrypted expected answer, the two statements, observation,
        ' time, points and the two secondary answers. Both branches of the count test add the same
        ' columns.
        Dim PC As ListViewItem


        If ListView1.Items.Count = 0 Then
            PC = ListView1.Items.Add(DateDuJour.Text)
            PC.SubItems.Add(NomUtilisateur.Text)
            PC.SubItems.Add(MatiereFait.Text)
            PC.SubItems.Add(LessonFait.Text)
            PC.SubItems.Add(NiveauFait.Text)
            PC.SubItems.Add(OperationFait.Text)

            'reponse

            Dim octetEncode, cle As Byte()
            ' DES uses the eight UTF-8 bytes of the fixed string as both key and IV.
            ' TransformFinalBlock pads the input to whole 8-byte blocks, and the bytes are stored
            ' in the row as Base64 text.
            Dim fcp As New System.Security.Cryptography.DESCryptoServiceProvider
            Dim cript As System.Security.Cryptography.ICryptoTransform
            'Convertir en tableau d'octets
            octetEncode = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            cle = System.Text.Encoding.UTF8.GetBytes("abcde123")
            fcp.Key = cle
            fcp.IV = cle
            cript = fcp.CreateEncryptor()
            Dim transfo As Byte() = cript.TransformFinalBlock(octetEncode, 0, octetEncode.Length)
            reponseCoder = Convert.ToBase64String(transfo)

            PC.SubItems.Add(reponseCoder)

            'reponseOk

            Dim octetEncode2, cle2 As Byte()
            ' The expected answer goes through the same key and IV, so both values can be
            ' decrypted the same way.
            Dim fcp2 As New System.Security.Cryptography.DESCryptoServiceProvider
            Dim cript2 As System.Security.Cryptography.ICryptoTransform
            'Convertir en tableau d'octets
            octetEncode2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            cle2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            fcp2.Key = cle2
            fcp2.IV = cle2
            cript2 = fcp2.CreateEncryptor()
            Dim transfo2 As Byte() = cript2.TransformFinalBlock(octetEncode2, 0, octetEncode2.Length)
            reponseOkCoder = Convert.ToBase64String(transfo2)

            PC.SubItems.Add(reponseOkCoder)
            PC.SubItems.Add(EnonceFait.Text)
            PC.SubItems.Add(ReponseEnonce.Text)
            PC.SubItems.Add(Observation.Text)
            PC.SubItems.Add(Temps.Text)
            PC.SubItems.Add(Point.Text)
            PC.SubItems.Add(Reponse2.Text)
            PC.SubItems.Add(Reponse2Ok.Text)

            PC = Nothing
        Else
            PC = ListView1.Items.Add(DateDuJour.Text)
            PC.SubItems.Add(NomUtilisateur.Text)
            PC.SubItems.Add(MatiereFait.Text)
            PC.SubItems.Add(LessonFait.Text)
            PC.SubItems.Add(NiveauFait.Text)
            PC.SubItems.Add(OperationFait.Text)

            'reponse

            Dim octetEncode, cle As Byte()
            Dim fcp As New System.Security.Cryptography.DESCryptoServiceProvider
            Dim cript As System.Security.Cryptography.ICryptoTransform
            'Convertir en tableau d'octets
            octetEncode = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            cle = System.Text.Encoding.UTF8.GetBytes("abcde123")
            fcp.Key = cle
            fcp.IV = cle
            cript = fcp.CreateEncryptor()
            Dim transfo As Byte() = cript.TransformFinalBlock(octetEncode, 0, octetEncode.Length)
            reponseCoder = Convert.ToBase64String(transfo)

            PC.SubItems.Add(reponseCoder)

            'reponseOk

            Dim octetEncode2, cle2 As Byte()
            Dim fcp2 As New System.Security.Cryptography.DESCryptoServiceProvider
            Dim cript2 As System.Security.Cryptography.ICryptoTransform
            'Convertir en tableau d'octets
            octetEncode2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            cle2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            fcp2.Key = cle2
            fcp2.IV = cle2
            cript2 = fcp2.CreateEncryptor()
            Dim transfo2 As Byte() = cript2.TransformFinalBlock(octetEncode2, 0, octetEncode2.Length)
            reponseOkCoder = Convert.ToBase64String(transfo2)

            PC.SubItems.Add(reponseOkCoder)
            PC.SubItems.Add(EnonceFait.Text)
            PC.SubItems.Add(ReponseEnonce.Text)
            PC.SubItems.Add(Observation.Text)
            PC.SubItems.Add(Temps.Text)
            PC.SubItems.Add(Point.Text)
            PC.SubItems.Add(Reponse2.Text)
            PC.SubItems.Add(Reponse2Ok.Text)

            PC = Nothing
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
        Reponse2Ok.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        'Sauvegarder toutes les données de ListView dans le fichier
        Dim sr As New StreamWriter(textfile1)
        ' StreamWriter(path) overwrites textfile1, so every ListView1 row is written again. Each
        ' row becomes one line, with its fifteen columns joined by "|" in the order they were
        ' added.
        For Each item As ListViewItem In ListView1.Items
            sr.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)

        Next
        ' Close flushes the buffered lines to the file.
        sr.Close()

        ' BtnReponse is disabled after the reset, so it stays off until the next round starts.
        BtnReponse.Enabled = False
    End Sub

End Class
