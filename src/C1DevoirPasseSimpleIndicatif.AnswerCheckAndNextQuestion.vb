Imports System.Security.Cryptography
Imports System.IO
Imports System.Text

Partial Public Class C1DevoirPasseSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' EnonceFait holds the question sentence with the student's answer inserted, and ReponseEnonce
    ''' holds the same sentence with the expected answer.
    ''' </summary>
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Observation and Point receive the remark and score taken from ListView4 row 0 (correct) or
    ''' row 1 (wrong).
    ''' </summary>
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Temps receives the elapsed time, computed as the allotted time minus the remaining Chrono
    ''' value.
    ''' </summary>
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These fields hold the Base64 DES ciphertext of the last submitted answer and of the expected
    ''' answer. Each submission overwrites them.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String

    ''' <summary>
    ''' Grading only happens for the level currently selected. NiveauFait is disabled while a
    ''' question is open, so the level used here is the one that picked the question's columns in
    ''' BtnOperation_Click.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        'Si tout a été découpé par phrase
        If NiveauFait.SelectedIndex = 0 Then
            ' The expected answer stored when the question was drawn is copied to ReponseOk so
            ' that it can be shown and logged.
            ReponseOk.Text = Tampon1Ok.Text
            ' The blank is filled using subitems 1 and 3 as the text before and after it. This is
            ' the same layout that BtnOperation_Click used to build the prompt.
            EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(1).Text & Reponse.Text & QuestionPasseSimpleIndicatif.SubItems(3).Text
            ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(1).Text & ReponseOk.Text & QuestionPasseSimpleIndicatif.SubItems(3).Text
            ' The comparison is on the whole string, so extra spaces or different letters count as
            ' wrong. Exactly one of this If and the following <> If runs.
            If Reponse.Text = Tampon1Ok.Text Then
                ' The timer is stopped first so that the tick handler cannot also log this
                ' question as a time-out.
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
                ' Row 0 of ListView4 supplies the remark and points for a correct answer.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' For example, an allotment of 60 with Chrono at 45 gives Temps 15. Both values
                ' are converted from text for the subtraction.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
            ' For a wrong answer, the failure remark and points come from ListView4 row 1. The
            ' time is computed the same way as for a correct answer.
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

        'Si Modifié tout a été découpé par phrase
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 1 places the blank between subitems 5 and 7.
            EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(5).Text & Reponse.Text & QuestionPasseSimpleIndicatif.SubItems(7).Text
            ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(5).Text & ReponseOk.Text & QuestionPasseSimpleIndicatif.SubItems(7).Text
            ' This level compares with Tampon1Ok directly; levels 2 to 4 compare with ReponseOk.
            ' ReponseOk was just set equal to Tampon1Ok, so the outcome is the same.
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

        'Si COnjugué tout a été découpé par phrase
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 2 places the blank between subitems 9 and 11.
            EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(9).Text & Reponse.Text & QuestionPasseSimpleIndicatif.SubItems(11).Text
            ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(9).Text & ReponseOk.Text & QuestionPasseSimpleIndicatif.SubItems(11).Text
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

        'Si COnditionné tout a été découpé par phrase
        If NiveauFait.SelectedIndex = 3 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 3 places the blank between subitems 13 and 15.
            EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(13).Text & Reponse.Text & QuestionPasseSimpleIndicatif.SubItems(15).Text
            ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(13).Text & ReponseOk.Text & QuestionPasseSimpleIndicatif.SubItems(15).Text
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

        'Si subjonctif tout a été découpé par phrase
        If NiveauFait.SelectedIndex = 4 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 4 places the blank between subitems 17 and 19.
            EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(17).Text & Reponse.Text & QuestionPasseSimpleIndicatif.SubItems(19).Text
            ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(17).Text & ReponseOk.Text & QuestionPasseSimpleIndicatif.SubItems(19).Text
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

        ' The result row is appended with the same 15-column layout in both branches. If no level
        ' block ran, the row still gets written with whatever the fields hold, and the timer keeps
        ' running.
        If ListView1.Items.Count = 0 Then
            Dim listresultat As ListViewItem
            listresultat = ListView1.Items.Add(DateDuJour.Text)
            listresultat.SubItems.Add(NomUtilisateur.Text)
            listresultat.SubItems.Add(MatiereFait.Text)
            listresultat.SubItems.Add(LessonFait.Text)
            listresultat.SubItems.Add(NiveauFait.Text)
            listresultat.SubItems.Add(OperationFait.Text)
            ' Encrypting with TransformFinalBlock pads to 8-byte DES blocks. An empty answer
            ' becomes 8 bytes, which is 12 Base64 characters; a 5-byte answer also becomes 8
            ' bytes; an 8-byte answer becomes 16 bytes, or 24 characters.
            Dim datas As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des As DESCryptoServiceProvider = New DESCryptoServiceProvider
            des.Key = key
            ' The same bytes serve as Key and IV, so identical answers always encrypt to identical
            ' strings.
            des.IV = key
            Dim desencrypt As ICryptoTransform = des.CreateEncryptor
            Dim result As Byte() = desencrypt.TransformFinalBlock(datas, 0, datas.Length)
            reponseCoder = Convert.ToBase64String(result)
            listresultat.SubItems.Add(reponseCoder)
            ' The expected answer is encrypted the same way into the next column, so both values
            ' can be compared in the log without being shown in clear.
            Dim datasok As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim keyok As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desok As DESCryptoServiceProvider = New DESCryptoServiceProvider
            desok.Key = keyok
            desok.IV = keyok
            Dim desencryptok As ICryptoTransform = desok.CreateEncryptor
            Dim resultok As Byte() = desencryptok.TransformFinalBlock(datasok, 0, datasok.Length)
            reponseOkCoder = Convert.ToBase64String(resultok)
            listresultat.SubItems.Add(reponseOkCoder)
            listresultat.SubItems.Add(EnonceFait.Text)
            listresultat.SubItems.Add(ReponseEnonce.Text)
            listresultat.SubItems.Add(Observation.Text)
            listresultat.SubItems.Add(Temps.Text)
            listresultat.SubItems.Add(Point.Text)
            listresultat.SubItems.Add(Reste.Text)
            listresultat.SubItems.Add(ResteOk.Text)
        Else
            ' This branch appends the row exactly as the empty-list branch does. New rows are
            ' always added after the existing ones.
            Dim listresultat2 As ListViewItem
            listresultat2 = ListView1.Items.Add(DateDuJour.Text)
            listresultat2.SubItems.Add(NomUtilisateur.Text)
            listresultat2.SubItems.Add(MatiereFait.Text)
            listresultat2.SubItems.Add(LessonFait.Text)
            listresultat2.SubItems.Add(NiveauFait.Text)
            listresultat2.SubItems.Add(OperationFait.Text)
            Dim datas As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim des As DESCryptoServiceProvider = New DESCryptoServiceProvider
            des.Key = key
            des.IV = key
            Dim desencrypt As ICryptoTransform = des.CreateEncryptor
            Dim result As Byte() = desencrypt.TransformFinalBlock(datas, 0, datas.Length)
            reponseCoder = Convert.ToBase64String(result)
            listresultat2.SubItems.Add(reponseCoder)
            Dim datasok As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim keyok As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desok As DESCryptoServiceProvider = New DESCryptoServiceProvider
            desok.Key = keyok
            desok.IV = keyok
            Dim desencryptok As ICryptoTransform = desok.CreateEncryptor
            Dim resultok As Byte() = desencryptok.TransformFinalBlock(datasok, 0, datasok.Length)
            reponseOkCoder = Convert.ToBase64String(resultok)
            listresultat2.SubItems.Add(reponseOkCoder)
            listresultat2.SubItems.Add(EnonceFait.Text)
            listresultat2.SubItems.Add(ReponseEnonce.Text)
            listresultat2.SubItems.Add(Observation.Text)
            listresultat2.SubItems.Add(Temps.Text)
            listresultat2.SubItems.Add(Point.Text)
            listresultat2.SubItems.Add(Reste.Text)
            listresultat2.SubItems.Add(ResteOk.Text)
        End If
        ' The fields are reset for the next question only after the row has captured their values.
        ' Reversing this order would log empty text.
        DateDuJour.Text = Date.Now
        ' The user name is refreshed from the Identification form's Login field, so each new row
        ' carries the current login.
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

        ' Opening the writer on the path truncates the file. Every row in ListView1 is then
        ' written again, one "|"-separated line each, indices 0 to 14.
        Dim text_file1 As New StreamWriter(textfile1)
        For Each iList1 As ListViewItem In ListView1.Items
            text_file1.WriteLine(iList1.Text & "|" & iList1.SubItems(1).Text & "|" & iList1.SubItems(2).Text & "|" & iList1.SubItems(3).Text & "|" & iList1.SubItems(4).Text & "|" & iList1.SubItems(5).Text & "|" & iList1.SubItems(6).Text & "|" & iList1.SubItems(7).Text & "|" & iList1.SubItems(8).Text & "|" & iList1.SubItems(9).Text & "|" & iList1.SubItems(10).Text & "|" & iList1.SubItems(11).Text & "|" & iList1.SubItems(12).Text & "|" & iList1.SubItems(13).Text & "|" & iList1.SubItems(14).Text)
        Next
        ' Closing the writer flushes the lines and releases the file so that the next submission
        ' can reopen it.
        text_file1.Close()

        ' The submit button stays off until the next question is drawn and the answer text
        ' changes.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' This draws a random question from ListView5. Level n builds the prompt from subitem 0 plus
    ''' subitems 4n+1, 4n+2 and 4n+3, and takes subitem 4n+4 as the expected answer; for example,
    ''' level 3 uses 13, 14 and 15, with the answer in 16.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        'Solution : Phrase
        If NiveauFait.SelectedIndex = 0 Then
            ' The countdown is loaded from ListView4 row 0, column 2, the same value that grading
            ' later subtracts Chrono from. The timer runs on the UI thread, so no tick can occur
            ' before Chrono is set.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim Numero As Integer
            ' Randomize seeds Rnd from the system timer, so each click draws a different sequence.
            Randomize()
            ' Numero is 0 to 19 and Nombre2 is 1 to 100, so Nombre1 is always a multiple of
            ' Nombre2. For example, Nombre2 = 7 and Numero = 3 give Nombre1 = 21.
            Numero = Int(20 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1
            Nombre1.Text = Nombre2.Text * Numero
            ' Count times Rnd, truncated, gives an index from 0 to Count - 1 because Rnd is below
            ' 1. For example, 12 items with Rnd 0.99 give 11. An empty ListView5 gives index 0 and
            ' throws on Items(0).
            i = ListView5.Items.Count
            i = Int(i * Rnd() + 0)
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' The prompt shows subitem 0 followed by the sentence parts for this level. The blank
            ' is subitem 2, which the expected answer will fill when grading.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text & QuestionPasseSimpleIndicatif.SubItems(1).Text & QuestionPasseSimpleIndicatif.SubItems(2).Text & QuestionPasseSimpleIndicatif.SubItems(3).Text
            ' Tampon1Ok keeps the expected answer until BtnReponse_Click compares against it.
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' All result indicators from the previous question are hidden, and both buttons are
            ' disabled until the student types.
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            ' The level is locked while the question is open. Grading reuses SelectedIndex to
            ' choose subitems, so a change here would mix columns from different levels.
            NiveauFait.Enabled = False
            ' Reste is hidden at this level; only level 1 shows it.
            Reste.Visible = False
            Chrono.Visible = True

            ' The previous answer and expected answer are cleared so that the new question starts
            ' with empty fields.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        'Solution : Modifié
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' From level 1 on, Nombre1 is drawn independently from 0 to 9999 instead of being a
            ' multiple of Nombre2.
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1
            i = ListView5.Items.Count
            i = Int(i * Rnd() + 0)
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' Level 1 prompt: subitem 0 and subitems 5 to 7, with the expected answer in subitem
            ' 8.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text & QuestionPasseSimpleIndicatif.SubItems(5).Text & QuestionPasseSimpleIndicatif.SubItems(6).Text & QuestionPasseSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(8).Text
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
            ' Level 1 is the only level that shows the Reste field.
            Reste.Visible = True

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""

        End If

        'Solution : Conjugué
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1
            i = ListView5.Items.Count
            i = Int(i * Rnd() + 0)
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' Level 2 prompt: subitem 0 and subitems 9 to 11, with the expected answer in subitem
            ' 12.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text & QuestionPasseSimpleIndicatif.SubItems(9).Text & QuestionPasseSimpleIndicatif.SubItems(10).Text & QuestionPasseSimpleIndicatif.SubItems(11).Text
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(12).Text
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

        'Solution : Conditionné
        If NiveauFait.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1
            i = ListView5.Items.Count
            i = Int(i * Rnd() + 0)
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' Level 3 prompt: subitem 0 and subitems 13 to 15, with the expected answer in subitem
            ' 16.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text & QuestionPasseSimpleIndicatif.SubItems(13).Text & QuestionPasseSimpleIndicatif.SubItems(14).Text & QuestionPasseSimpleIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(16).Text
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

        'Solution : Subjonctif
        If NiveauFait.SelectedIndex = 4 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = Int(100 * Rnd() + 0) + 1
            i = ListView5.Items.Count
            i = Int(i * Rnd() + 0)
            QuestionPasseSimpleIndicatif = ListView5.Items(i)
            ' Level 4 prompt: subitem 0 and subitems 17 to 19, with the expected answer in subitem
            ' 20. ListView5 rows therefore need at least 21 subitems.
            OperationFait.Text = QuestionPasseSimpleIndicatif.SubItems(0).Text & QuestionPasseSimpleIndicatif.SubItems(17).Text & QuestionPasseSimpleIndicatif.SubItems(18).Text & QuestionPasseSimpleIndicatif.SubItems(19).Text
            Tampon1Ok.Text = QuestionPasseSimpleIndicatif.SubItems(20).Text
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
