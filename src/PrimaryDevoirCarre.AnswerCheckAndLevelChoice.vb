Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class PrimaryDevoirCarre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Side length of the square for levels 0 and 1. It is kept in a field because BtnReponse_Click
    ''' rebuilds the statements from it after the level handler has returned.
    ''' </summary>
    Dim c As Integer
    ''' <summary>
    ''' Perimeter drawn for level 2, which BtnReponse_Click reads again for its statements.
    ''' </summary>
    Dim Peri As Integer
    ''' <summary>
    ''' Scratch indexes that Niveau_SelectedIndexChanged fills from the list counts and then scales
    ''' by Rnd().
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim z As Integer
    Dim p As Integer
    Dim q As Integer
    Dim k As Integer
    Dim m As Integer
    Dim n As Integer
    Dim x As Integer
    Dim u As Integer

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Hidden holder of the expected answer, unit included. BtnReponse_Click copies it to ReponseOk
    ''' and compares the pupil's text with it.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Choosing a level starts a round at once: it draws the numbers, sets the expected answer,
    ''' builds the prompt and starts the countdown, and BtnReponse_Click later closes the round.
    ''' Level 0 asks for the perimeter from the side, level 1 for the area, and level 2 for the side
    ''' from the perimeter.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()

            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            ' Int(1000 × Rnd() + 5) gives 5 to 1004, and c = 12 makes the expected answer "48m".
            ' The unit is part of the text, so an answer must include it to match.
            c = Int((1000 * Rnd()) + 5)
            Tampon1Ok.Text = c * 4 & "m"

            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            ' ListView13 and ListView15 use the full count, so Int(count × Rnd()) can reach every
            ' row: with 3 rows, Rnd 0.9 gives Int(2.7) = 2. An empty list leaves the index at 0,
            ' and the lookup below throws.
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Int(i * Rnd())
            y = Int(y * Rnd())
            z = Int(z * Rnd())
            k = Int(k * Rnd())
            x = Int(x * Rnd())
            p = Int(p * Rnd())
            m = Int(m * Rnd())
            n = Int(n * Rnd())
            o = Int(o * Rnd())
            q = Int(q * Rnd())
            r = Int(r * Rnd())
            u = Int(u * Rnd())

            ' The chosen rows stay in fields. BtnReponse_Click reads the statement columns 4, 6,
            ' 9, 10, 11 and 12 of this same PrimaryQuestionChamp row.
            PrimaryQuestionChamp = ListView13.Items(o)
            Nom = ListView15.Items(r)
            ' The prompt is the name cell, a template fragment, the side with "m" and a closing
            ' fragment. Level 0 uses template columns 2 and 3, level 1 uses columns 2 and 5, and
            ' level 2 uses columns 7 and 8.
            OperationFait.Text = Nom.SubItems(0).Text + PrimaryQuestionChamp.SubItems(2).Text & c & "m" & PrimaryQuestionChamp.SubItems(3).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False


            Nombre2.Visible = True
            ' The buffers are hidden so the expected answer is not on screen during the round.
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False

            Reponse.Enabled = True

            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' NiveauFait is locked until the answer is checked. BtnReponse_Click branches on
            ' SelectedIndex, and a new selection would start another round through this handler.
            NiveauFait.Enabled = False

            Reponse2.Visible = False
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()

            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            Randomize()
            c = Int((1000 * Rnd()) + 5)
            ' The area is the side squared: c = 12 gives "144m²", and the largest side, 1004,
            ' gives 1008016.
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

            i = Int(i * Rnd())
            y = Int(y * Rnd())
            z = Int(z * Rnd())
            k = Int(k * Rnd())
            x = Int(x * Rnd())
            p = Int(p * Rnd())
            m = Int(m * Rnd())
            n = Int(n * Rnd())
            o = Int(o * Rnd())
            q = Int(q * Rnd())
            r = Int(r * Rnd())
            u = Int(u * Rnd())

            PrimaryQuestionChamp = ListView13.Items(o)
            Nom = ListView15.Items(r)
            OperationFait.Text = Nom.SubItems(0).Text + PrimaryQuestionChamp.SubItems(2).Text & c & "m" & PrimaryQuestionChamp.SubItems(5).Text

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

            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            Randomize()
            Peri = Int((1000 * Rnd()) + 5)
            ' Peri / 4 is a whole number or ends in .25, .5 or .75, so rounding to 2 places never
            ' changes it: Peri 7 gives 1.75. The number becomes text under the current culture, so
            ' the decimal separator the pupil must type follows that culture.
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

            i = Int(i * Rnd())
            y = Int(y * Rnd())
            z = Int(z * Rnd())
            k = Int(k * Rnd())
            x = Int(x * Rnd())
            p = Int(p * Rnd())
            m = Int(m * Rnd())
            n = Int(n * Rnd())
            o = Int(o * Rnd())
            q = Int(q * Rnd())
            r = Int(r * Rnd())
            u = Int(u * Rnd())

            PrimaryQuestionChamp = ListView13.Items(o)
            Nom = ListView15.Items(r)
            ' The level 2 prompt states the perimeter Peri instead of the side c.
            OperationFait.Text = Nom.SubItems(0).Text + PrimaryQuestionChamp.SubItems(7).Text & Peri & "m" & PrimaryQuestionChamp.SubItems(8).Text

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
    ''' Last Base64-encoded pupil answer and expected answer, overwritten each time a row is logged.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String
    ''' <summary>
    ''' Checks the typed answer against the expected one, records the outcome, logs one row and
    ''' saves the whole log. It relies on c, Peri, PrimaryQuestionChamp and Tampon1Ok having been
    ''' set by Niveau_SelectedIndexChanged for the level still selected.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' EnonceFait shows the working with the pupil's answer, and ReponseEnonce shows the
            ' same working with the expected one. With c = 12, ReponseEnonce ends in "12m x 4 =
            ' 48m".
            EnonceFait.Text = PrimaryQuestionChamp.SubItems(4).Text & c & "m x 4 = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionChamp.SubItems(10).Text & c & "m x 4 = " & ReponseOk.Text

            ' The test is an exact string match, so "48" and "48 m" are both counted wrong when
            ' the expected text is "48m".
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
                ' Row 0 of ListView4 gives the observation and points for a right answer, and row
                ' 1 gives them for a wrong one. Column 2 of row 0 is the time allowance.
                Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems(1).Text
                ' Time taken is the allowance minus the remaining countdown: 60 − 42 = 18.
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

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
                Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' For the area, c = 12 gives an expected working ending in "12m x 12m = 144m²".
            EnonceFait.Text = PrimaryQuestionChamp.SubItems(6).Text & c & "m x " & c & "m = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionChamp.SubItems(11).Text & c & "m x " & c & "m = " & ReponseOk.Text

            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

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
                Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' For the side, Peri 10 gives an expected working ending in "10m/4 = 2.5m", with the
            ' culture's decimal separator.
            EnonceFait.Text = PrimaryQuestionChamp.SubItems(9).Text & Peri & "m/4 = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionChamp.SubItems(12).Text & Peri & "m/4 = " & ReponseOk.Text

            ' This level compares against ReponseOk, which was just set from Tampon1Ok, so the
            ' test is the same as at the other levels.
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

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
                Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        ' ReponseOk now holds the expected answer for whichever level ran. This second test sets
        ' the outcome display again for every level and also reopens BtnOperation and NiveauFait
        ' for the next round.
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


        ' Each branch appends fifteen cells in the order the writer below reads them, with
        ' Reponse2 and Reponse2Ok as columns 13 and 14. A layout change must be made in both
        ' branches and in the writer.
        If ListView1.Items.Count = 0 Then
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)

                Dim origREP As String = Reponse.Text
                ' One 8-byte UTF-8 key serves as both the DES key and the IV. With the default CBC
                ' mode and PKCS7 padding the output is a multiple of 8 bytes: "48m", 3 bytes,
                ' becomes 8 bytes and 12 Base64 characters.
                Dim clavREP() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim encobjREP As New System.Security.Cryptography.DESCryptoServiceProvider
                Dim byt2() As Byte = System.Text.Encoding.UTF8.GetBytes(origREP)
                encobjREP.Key = clavREP
                encobjREP.IV = clavREP
                Dim transformREP As System.Security.Cryptography.ICryptoTransform = encobjREP.CreateEncryptor
                Dim inarrREP As Byte() = transformREP.TransformFinalBlock(byt2, 0, byt2.Length)
                reponseCoder = Convert.ToBase64String(inarrREP)
                ' Decoding these cells later needs this same key, IV and mode.
                .SubItems.Add(reponseCoder)

                Dim origREPok As String = ReponseOk.Text
                Dim clavREPok() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim encobjREPok As New System.Security.Cryptography.DESCryptoServiceProvider
                Dim byt1() As Byte = System.Text.Encoding.UTF8.GetBytes(origREPok)
                encobjREPok.Key = clavREPok
                encobjREPok.IV = clavREPok
                Dim transformREPok As System.Security.Cryptography.ICryptoTransform = encobjREPok.CreateEncryptor
                Dim inarrREPok As Byte() = transformREPok.TransformFinalBlock(byt1, 0, byt1.Length)
                reponseOkCoder = Convert.ToBase64String(inarrREPok)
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
            ' Same fifteen cells and same encoding as the branch above, kept in step with it.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)

                .SubItems.Add(OperationFait.Text)

                Dim origREP As String = Reponse.Text
                Dim clavREP() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim encobjREP As New System.Security.Cryptography.DESCryptoServiceProvider
                Dim byt2() As Byte = System.Text.Encoding.UTF8.GetBytes(origREP)
                encobjREP.Key = clavREP
                encobjREP.IV = clavREP
                Dim transformREP As System.Security.Cryptography.ICryptoTransform = encobjREP.CreateEncryptor
                Dim inarrREP As Byte() = transformREP.TransformFinalBlock(byt2, 0, byt2.Length)
                reponseCoder = Convert.ToBase64String(inarrREP)
                .SubItems.Add(reponseCoder)

                Dim origREPok As String = ReponseOk.Text
                Dim clavREPok() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim encobjREPok As New System.Security.Cryptography.DESCryptoServiceProvider
                Dim byt1() As Byte = System.Text.Encoding.UTF8.GetBytes(origREPok)
                encobjREPok.Key = clavREPok
                encobjREPok.IV = clavREPok
                Dim transformREPok As System.Security.Cryptography.ICryptoTransform = encobjREPok.CreateEncryptor
                Dim inarrREPok As Byte() = transformREPok.TransformFinalBlock(byt1, 0, byt1.Length)
                reponseOkCoder = Convert.ToBase64String(inarrREPok)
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

        ' Stamped now, so the next row's date is the moment this round was checked.
        DateDuJour.Text = Date.Now
        ' The login name comes from the Identification form's default instance through My.Forms.
        NomUtilisateur.Text = My.Forms.Identification.Login.Text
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

        ' Opening by path overwrites textfile1, so every check rewrites the whole log. Cells are
        ' joined with '|' without escaping, and every row needs at least fifteen cells.
        Dim FileSaved As New StreamWriter(textfile1)
        For Each saved As ListViewItem In ListView1.Items
            FileSaved.WriteLine(saved.Text & "|" & saved.SubItems(1).Text & "|" & saved.SubItems(2).Text & "|" & saved.SubItems(3).Text & "|" & saved.SubItems(4).Text & "|" & saved.SubItems(5).Text & "|" & saved.SubItems(6).Text & "|" & saved.SubItems(7).Text & "|" & saved.SubItems(8).Text & "|" & saved.SubItems(9).Text & "|" & saved.SubItems(10).Text & "|" & saved.SubItems(11).Text & "|" & saved.SubItems(12).Text & "|" & saved.SubItems(13).Text & "|" & saved.SubItems(14).Text)
        Next
        ' Closing flushes the lines to disk. The file was truncated on open, so it holds no
        ' history until this runs.
        FileSaved.Close()

        ' Disabled so that a second click cannot log another row for the same question, whose
        ' fields are now cleared.
        BtnReponse.Enabled = False
    End Sub
End Class
