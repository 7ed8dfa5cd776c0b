Imports System.IO
Imports System.Security.Cryptography
Partial Public Class PrimaireDevoirPasseComposeIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the student's answer after DES encryption, as Base64 text. Each save overwrites it,
    ''' and its value fills the seventh column of the saved row.
    ''' </summary>
    Dim reponseCoder As String
    ''' <summary>
    ''' Holds the expected answer after the same encryption. It fills the eighth column of the saved
    ''' row.
    ''' </summary>
    Dim reponseOkCoder As String

    ''' <summary>
    ''' Gets the question sentence rebuilt with the student's answer in place of the blank, so the
    ''' saved row shows the answer in context.
    ''' </summary>
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Gets the same sentence built with the expected answer instead, giving the corrected version
    ''' beside EnonceFait.
    ''' </summary>
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Filled from column 0 of ListView4: row 0 after a right answer, row 1 after a wrong one. It
    ''' is saved, then cleared.
    ''' </summary>
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Takes the points from column 1 of the same ListView4 row, so the score for each outcome
    ''' comes from the options file and not from code.
    ''' </summary>
    Friend WithEvents Point As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds the elapsed time worked out when the answer is checked. It keeps that value after the
    ''' save until the next check overwrites it.
    ''' </summary>
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Only read when the row is saved, where it fills the last column.
    ''' </summary>
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Grades the answer for the current level, shows the result, adds one row to ListView1 and
    ''' rewrites the whole results file from that list. It relies on a question drawn beforehand by
    ''' BtnOperation_Click or Niveau_SelectedIndexChanged, which set QuestionPasseComposeIndicatif
    ''' and Tampon1Ok. With no level selected, no grading block runs, but a row is still saved.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        '-- Passé composé - niveau 1 --'
        If NiveauFait.SelectedIndex = 0 Then
            ' ReponseOk is filled first so that ReponseEnonce, two lines down, can use it. It is
            ' cleared again after the save.
            ReponseOk.Text = Tampon1Ok.Text
            ' For level 0 the sentence is column 1, then the typed answer, then column 3. Column
            ' 2, shown between them in the question, is replaced here. If column 1 is "Hier elle "
            ' and column 3 is " partie." and the student typed "est", the result is "Hier elle est
            ' partie."
            EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(1).Text & Reponse.Text & QuestionPasseComposeIndicatif.SubItems(3).Text
            ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(1).Text & ReponseOk.Text & QuestionPasseComposeIndicatif.SubItems(3).Text
            ' The text is compared exactly as typed, so an extra space or a missing accent counts
            ' as a miss.
            If Reponse.Text = Tampon1Ok.Text Then
                ' Stopping the timer first means no further tick can change Chrono, so the time
                ' read at the end of the block is the value at the moment of the click.
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                ' Answer entry is locked while BtnOperation and the level list reopen, so the next
                ' step is either a new question or a new level.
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
                ' Row 0 of ListView4 holds the observation text and points for a right answer.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Both texts are converted to numbers before the subtraction. If column 2 holds 60
                ' and Chrono shows 45, Temps becomes 15. Non-numeric text in either one throws.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
            ' This test is the exact opposite of the one above, and that block changes neither
            ' Reponse nor Tampon1Ok, so exactly one of the two blocks runs.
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
                ' Row 1 of ListView4 gives the observation text and points for a wrong answer.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                ' The elapsed time still starts from row 0, column 2, the same start value that
                ' was loaded into Chrono when the question was drawn.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        '-- Passé composé - niveau 2 --'
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 1 builds its sentences from columns 5 and 7, around the column 6 that its
            ' question showed.
            EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(5).Text & Reponse.Text & QuestionPasseComposeIndicatif.SubItems(7).Text
            ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(5).Text & ReponseOk.Text & QuestionPasseComposeIndicatif.SubItems(7).Text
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

        '-- Passé composé - niveau 3 --'
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 2 builds its sentences from columns 9 and 11.
            EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(9).Text & Reponse.Text & QuestionPasseComposeIndicatif.SubItems(11).Text
            ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(9).Text & ReponseOk.Text & QuestionPasseComposeIndicatif.SubItems(11).Text
            ' ReponseOk was just copied from Tampon1Ok, so this test gives the same result as the
            ' Tampon1Ok test used by the first two levels.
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

        '-- Passé composé - niveau 4 --'
        If NiveauFait.SelectedIndex = 3 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 3 builds its sentences from columns 13 and 15.
            EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(13).Text & Reponse.Text & QuestionPasseComposeIndicatif.SubItems(15).Text
            ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(13).Text & ReponseOk.Text & QuestionPasseComposeIndicatif.SubItems(15).Text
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

        '-- Passé composé - niveau 5 --'
        If NiveauFait.SelectedIndex = 4 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 4 builds from columns 17 and 19. A question row shorter than that throws here.
            EnonceFait.Text = QuestionPasseComposeIndicatif.SubItems(17).Text & Reponse.Text & QuestionPasseComposeIndicatif.SubItems(19).Text
            ReponseEnonce.Text = QuestionPasseComposeIndicatif.SubItems(17).Text & ReponseOk.Text & QuestionPasseComposeIndicatif.SubItems(19).Text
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

        '# Début de la partie concernant sauvegarde #

        '-- Le tableau de réponse est vide --'
        If ListView1.Items.Count = 0 Then

            '-- Ajout des items --'
            Dim Exercices As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            ' The column order here must match the order written to the file below. It runs: date,
            ' user, subject, lesson, level, question, the two encrypted answers, the two
            ' sentences, observation, time, points, Reste, ResteOk. That makes fifteen columns in
            ' all.
            Exercices.SubItems.Add(NomUtilisateur.Text)
            Exercices.SubItems.Add(MatiereFait.Text)
            Exercices.SubItems.Add(LessonFait.Text)
            Exercices.SubItems.Add(NiveauFait.Text)
            ' OperationFait still holds the question text drawn for this level, because the fields
            ' are only cleared after the row is stored.
            Exercices.SubItems.Add(OperationFait.Text)

            ' - le codage de réponse - '
            Dim clear As [Byte]() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            ' DES accepts only an 8-byte key, which this literal gives in UTF-8. The same bytes
            ' serve as the IV, so the same answer always turns into the same Base64 text from one
            ' save to the next.
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim cipherg As Byte()
            ' The provider works in CBC mode with PKCS7 padding by default, so the output is
            ' rounded up to a multiple of 8 bytes. "a été" is 7 UTF-8 bytes, which becomes 8
            ' cipher bytes and 12 Base64 characters. An empty answer still gives one full padding
            ' block.
            Dim tdes As New DESCryptoServiceProvider()
            tdes.Key = key
            tdes.IV = key
            Dim cTransformg As ICryptoTransform
            cTransformg = tdes.CreateEncryptor
            ' TransformFinalBlock encrypts the whole answer in one call and adds the final
            ' padding.
            cipherg = cTransformg.TransformFinalBlock(clear, 0, clear.Length)
            ' The Base64 alphabet has no "|", so this column can never add an extra field to the
            ' saved line.
            reponseCoder = System.Convert.ToBase64String(cipherg)
            Exercices.SubItems.Add(reponseCoder)

            ' - le codage de réponseOk - '
            Dim clear5 As [Byte]() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            ' The expected answer goes through a separate provider with the same key and IV. Its
            ' result therefore does not depend on the encryption just above.
            Dim key5 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim cipherg5 As Byte()
            Dim tdes5 As New DESCryptoServiceProvider()
            tdes5.Key = key5
            tdes5.IV = key5
            Dim cTransformg5 As ICryptoTransform
            cTransformg5 = tdes5.CreateEncryptor
            cipherg5 = cTransformg5.TransformFinalBlock(clear5, 0, clear5.Length)
            reponseOkCoder = System.Convert.ToBase64String(cipherg5)
            Exercices.SubItems.Add(reponseOkCoder)
            ' The two sentences follow the encrypted columns as the ninth and tenth fields.
            Exercices.SubItems.Add(EnonceFait.Text)
            Exercices.SubItems.Add(ReponseEnonce.Text)
            Exercices.SubItems.Add(Observation.Text)
            Exercices.SubItems.Add(Temps.Text)
            Exercices.SubItems.Add(Point.Text)
            Exercices.SubItems.Add(Reste.Text)
            ' ResteOk closes the row as SubItems(14), the last index the writer reads.
            Exercices.SubItems.Add(ResteOk.Text)
            ' Setting the variable to Nothing only drops this local reference. The item stays in
            ' ListView1.
            Exercices = Nothing

        Else

            '-- Le tableau de réponse existe --'
            '-- Ajout des items--'
            Dim Reponses As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            ' This branch adds the same fifteen columns in the same order as the branch above.
            ' Whether ListView1 was empty does not change the row that is added.
            Reponses.SubItems.Add(NomUtilisateur.Text)
            Reponses.SubItems.Add(MatiereFait.Text)
            Reponses.SubItems.Add(LessonFait.Text)
            Reponses.SubItems.Add(NiveauFait.Text)
            Reponses.SubItems.Add(OperationFait.Text)

            ' - le codage de réponse - '
            Dim clear As [Byte]() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            ' This is the same key and IV as in the first branch, so encrypted columns can be
            ' compared whichever branch wrote them.
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim cipherg As Byte()
            Dim tdes As New DESCryptoServiceProvider()
            tdes.Key = key
            tdes.IV = key
            Dim cTransformg As ICryptoTransform
            cTransformg = tdes.CreateEncryptor
            cipherg = cTransformg.TransformFinalBlock(clear, 0, clear.Length)
            reponseCoder = System.Convert.ToBase64String(cipherg)
            Reponses.SubItems.Add(reponseCoder)

            ' - le codage de réponseOk - '
            Dim clear5 As [Byte]() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key5 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim cipherg5 As Byte()
            Dim tdes5 As New DESCryptoServiceProvider()
            tdes5.Key = key5
            tdes5.IV = key5
            Dim cTransformg5 As ICryptoTransform
            cTransformg5 = tdes5.CreateEncryptor
            cipherg5 = cTransformg5.TransformFinalBlock(clear5, 0, clear5.Length)
            ' As in the other branch, Base64 keeps the cipher bytes as printable text with no
            ' separator inside.
            reponseOkCoder = System.Convert.ToBase64String(cipherg5)
            Reponses.SubItems.Add(reponseOkCoder)
            Reponses.SubItems.Add(EnonceFait.Text)
            Reponses.SubItems.Add(ReponseEnonce.Text)
            Reponses.SubItems.Add(Observation.Text)
            Reponses.SubItems.Add(Temps.Text)
            Reponses.SubItems.Add(Point.Text)
            Reponses.SubItems.Add(Reste.Text)
            Reponses.SubItems.Add(ResteOk.Text)
            ' Only the local reference is dropped. The row stays in the list and is written out
            ' below.
            Reponses = Nothing

        End If

        ' The date label is refreshed, so the next saved row carries a new timestamp. Date.Now
        ' turns into text using the current culture's format.
        Me.DateDuJour.Text = Date.Now
        ' The user name is read again from the login box of the Identification form.
        Me.NomUtilisateur.Text = Identification.Login.Text
        Me.OperationFait.Text = ""
        ' Clearing happens only after the row is stored, so the saved row keeps the values from
        ' before.
        Me.Reponse.Text = ""
        Me.ReponseOk.Text = ""
        Me.EnonceFait.Text = ""
        Me.ReponseEnonce.Text = ""
        Me.Observation.Text = ""
        Me.Point.Text = ""
        Me.Reste.Text = ""
        Me.Nombre1.Text = ""
        Me.Nombre2.Text = ""

        '--- Enregistrement dans le fichier textes ---'
        Dim objWriter As New System.IO.StreamWriter(textfile1)
        ' A StreamWriter opened on a path replaces the file's contents, so each click rewrites
        ' every row of ListView1, not just the new one. Each row needs at least fifteen columns,
        ' or SubItems(14) throws. A "|" typed into a plain field splits it into two columns when
        ' Fill_TreeView reads the file back.
        For Each liListView As ListViewItem In ListView1.Items
            objWriter.WriteLine(liListView.Text & "|" & liListView.SubItems(1).Text & "|" & liListView.SubItems(2).Text & "|" & liListView.SubItems(3).Text & "|" & liListView.SubItems(4).Text &
                                "|" & liListView.SubItems(5).Text & "|" & liListView.SubItems(6).Text & "|" & liListView.SubItems(7).Text & "|" & liListView.SubItems(8).Text & "|" & liListView.SubItems(9).Text &
                                "|" & liListView.SubItems(10).Text & "|" & liListView.SubItems(11).Text & "|" & liListView.SubItems(12).Text & "|" & liListView.SubItems(13).Text & "|" & liListView.SubItems(14).Text)
        Next
        ' Close flushes the buffered lines to disk. Before this call the file may be incomplete.
        objWriter.Close()

        '# Fin de la partie concernant sauvegarde #

        ' - Pour détecter le bonton reponse, si on appui 2 fois de suite - '
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Draws a new question at the current level without using the level list, which stays
    ''' disabled. Each block repeats the steps of Niveau_SelectedIndexChanged for its level, and
    ''' also enables and clears Reste. The blocks are independent Ifs, so SelectedIndex -1 draws
    ''' nothing and leaves the previous question in place.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        '--- niveau 1 ---'
        If NiveauFait.SelectedIndex = 0 Then
            ' A Windows Forms Timer raises Tick on the UI thread, so no tick can see Chrono before
            ' the next line reloads it.
            Timer1.Start()
            ' Chrono restarts from ListView4 row 0, column 2, the value BtnReponse_Click later
            ' subtracts from.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Randomize reseeds Rnd from the system timer each time a question is drawn.
            Randomize()
            ' Rnd returns a value in [0, 1), so ibis lies between 0 and 19.
            Dim ibis As Integer = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' Nombre2 is converted to a number for the product. With Nombre2 = 12 and ibis = 5,
            ' Nombre1 becomes 60. With ibis = 0 it becomes 0.
            Nombre1.Text = Nombre2.Text * ibis
            i = ListView5.Items.Count
            ' Picks an index from 0 to Count - 1. With 8 rows and Rnd = 0.99, Int(7.92) gives 7.
            ' With an empty ListView5, i stays 0 and the next line throws.
            i = Int(i * (Rnd() + 0))
            ' The chosen row is kept so that BtnReponse_Click rebuilds the sentences from this
            ' same question.
            QuestionPasseComposeIndicatif = ListView5.Items(i)
            ' The question is columns 0 to 3 joined with no separator, so each column must carry
            ' its own spacing.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(1).Text & QuestionPasseComposeIndicatif.SubItems(2).Text & QuestionPasseComposeIndicatif.SubItems(3).Text
            ' Tampon1Ok keeps the expected answer until the next draw. Grading compares the typed
            ' text against it.
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' Both buttons are disabled here. In this file, BtnOperation is enabled again only
            ' once the answer has been checked.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' Reste is hidden for this level. Only level 1 shows it.
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If

        '--- niveau 2 ---'
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Levels 1 to 4 draw Nombre1 from 0 to 9999 and Nombre2 from 1 to 100, independently
            ' of each other.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseComposeIndicatif = ListView5.Items(i)
            ' The level 1 question is columns 0, 5, 6 and 7.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(5).Text & QuestionPasseComposeIndicatif.SubItems(6).Text & QuestionPasseComposeIndicatif.SubItems(7).Text
            ' The level 1 expected answer sits in column 8, four columns after level 0's.
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(8).Text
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
            ' This is the only level that makes Reste visible.
            Reste.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If

        '--- niveau 3 ---'
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseComposeIndicatif = ListView5.Items(i)
            ' The level 2 question is columns 0, 9, 10 and 11.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(9).Text & QuestionPasseComposeIndicatif.SubItems(10).Text & QuestionPasseComposeIndicatif.SubItems(11).Text
            ' The level 2 expected answer is in column 12.
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(12).Text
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

        ' Level 3 follows the same steps, with question columns 13 to 15 and the answer in column
        ' 16.
        If NiveauFait.SelectedIndex = 3 Then
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseComposeIndicatif = ListView5.Items(i)
            ' Column 0 is shared by every level and is always put first in the question.
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(13).Text & QuestionPasseComposeIndicatif.SubItems(14).Text & QuestionPasseComposeIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(16).Text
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

        ' Level 4 reads its expected answer from column 20, so a question row needs at least 21
        ' fields for this block to work.
        If NiveauFait.SelectedIndex = 4 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPasseComposeIndicatif = ListView5.Items(i)
            OperationFait.Text = QuestionPasseComposeIndicatif.SubItems(0).Text & QuestionPasseComposeIndicatif.SubItems(17).Text & QuestionPasseComposeIndicatif.SubItems(18).Text & QuestionPasseComposeIndicatif.SubItems(19).Text
            ' The answer column is always four places past the first question column of its level:
            ' 17 + 3 = 20 here.
            Tampon1Ok.Text = QuestionPasseComposeIndicatif.SubItems(20).Text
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

End Class
