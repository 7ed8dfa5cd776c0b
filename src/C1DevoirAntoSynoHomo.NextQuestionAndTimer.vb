Imports System.Security.Cryptography.DESCryptoServiceProvider
Imports System.IO
Partial Public Class C1DevoirAntoSynoHomo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a new timed question for the level selected in NiveauFait. Indices 0, 1 and 2 each
    ''' run their own block, and any other index leaves the form unchanged. Each block restarts the
    ''' countdown and picks a random ListView5 row into QuestionAntoSynoHomo. It keeps that row's
    ''' expected answer in Tampon1Ok for Timer1_Tick to reveal. It then locks the level box and both
    ''' buttons until the question ends.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Dim facteur As Integer
        If NiveauFait.SelectedIndex = 0 Then
            ' The timer starts before Chrono is reloaded; both happen in the same click handler,
            ' so no tick can run between them and read the old count.
            Timer1.Start()
            ' The countdown starts from ListView4 row 0, column 2. Timer1_Tick subtracts the
            ' remaining count from this same allotment to get the elapsed time.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Randomize reseeds Rnd from the system timer, so successive questions do not repeat
            ' the same sequence of draws.
            Randomize()
            ' Rnd returns values in [0, 1), so the factor is 0 to 19. Nombre1 is Nombre2's text
            ' times the factor through implicit numeric conversion: for example, Nombre2 = 7 and a
            ' factor of 3 give 21, and a factor of 0 gives 0.
            facteur = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = Nombre2.Text * facteur
            i = ListView5.Items.Count
            ' Int(Count * Rnd()) gives a row index from 0 to Count - 1. For example, 12 rows and
            ' Rnd = 0.5 give row 6. With no rows loaded the index is 0, and Items(0) throws.
            i = Int(i * (Rnd() + 0))
            QuestionAntoSynoHomo = ListView5.Items(i)
            ' Level 0 shows columns 0 and 1 of the row as the question and treats column 4 as the
            ' expected answer. Levels 1 and 2 read their own groups, columns 5 to 10 and 11 to 16.
            OperationFait.Text = QuestionAntoSynoHomo.SubItems(0).Text & QuestionAntoSynoHomo.SubItems(1).Text
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(4).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' Both buttons stay disabled. BtnReponse comes back only through Reponse_TextChanged,
            ' and BtnOperation only once Timer1_Tick records the attempt.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' Reste stays hidden at levels 0 and 2; only the level 1 block shows it.
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Levels 1 and 2 draw Nombre1 on its own, from 0 to 9999, rather than as a multiple of
            ' Nombre2.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionAntoSynoHomo = ListView5.Items(i)
            ' Column 6 forms the middle of the question here, and Timer1_Tick reuses it in the
            ' statement built on timeout.
            OperationFait.Text = QuestionAntoSynoHomo.SubItems(5).Text & QuestionAntoSynoHomo.SubItems(6).Text & QuestionAntoSynoHomo.SubItems(7).Text
            ' Column 10 is this level's expected answer, the counterpart of column 4 at level 0
            ' and column 16 at level 2.
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(10).Text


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
            Reste.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionAntoSynoHomo = ListView5.Items(i)
            OperationFait.Text = QuestionAntoSynoHomo.SubItems(11).Text & QuestionAntoSynoHomo.SubItems(12).Text & QuestionAntoSynoHomo.SubItems(13).Text
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(16).Text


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

    ''' <summary>
    ''' Counts Chrono down by one per tick: the text is converted to a number, decremented and
    ''' written back, so a start of "30" reaches 0 after 30 ticks. Only an exact 0 ends the
    ''' question. An allotment of 0 or less steps past zero, and the countdown never stops.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            ' Stopping first prevents further ticks from decrementing past zero and recording the
            ' same question twice.
            Timer1.Stop()
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' EnonceFait builds the statement from columns 2, 1 and 3 followed by what the
                ' user typed. ReponseEnonce builds the same statement followed by the expected
                ' answer. Levels 1 and 2 use columns 8, 6, 9 and 14, 12, 15.
                EnonceFait.Text = QuestionAntoSynoHomo.SubItems(2).Text & QuestionAntoSynoHomo.SubItems(1).Text & QuestionAntoSynoHomo.SubItems(3).Text & Reponse.Text
                ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(2).Text & QuestionAntoSynoHomo.SubItems(1).Text & QuestionAntoSynoHomo.SubItems(3).Text & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionAntoSynoHomo.SubItems(8).Text & QuestionAntoSynoHomo.SubItems(6).Text & QuestionAntoSynoHomo.SubItems(9).Text & Reponse.Text
                ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(8).Text & QuestionAntoSynoHomo.SubItems(6).Text & QuestionAntoSynoHomo.SubItems(9).Text & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionAntoSynoHomo.SubItems(14).Text & QuestionAntoSynoHomo.SubItems(12).Text & QuestionAntoSynoHomo.SubItems(15).Text & Reponse.Text
                ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(14).Text & QuestionAntoSynoHomo.SubItems(12).Text & QuestionAntoSynoHomo.SubItems(15).Text & ReponseOk.Text

            End If
            ' Reaching zero always counts as a miss, with ListView4 row 1 supplying the
            ' observation and points.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' The elapsed time is the allotment minus the remaining count. Chrono is 0 here, so
            ' Temps equals the full allotment, for example 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            ' Both branches append the same 15-column row: date, user, subject, lesson, level,
            ' question, two encrypted answers, two statements, observation, time, points, Reste
            ' and ResteOk. Any change to the layout must be made in both branches and kept in step
            ' with the 15 fields written to textfile1 below.
            If ListView1.Items.Count = 0 Then
                Dim lvi As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                lvi.SubItems.Add(NomUtilisateur.Text)
                lvi.SubItems.Add(MatiereFait.Text)
                lvi.SubItems.Add(LessonFait.Text)
                lvi.SubItems.Add(NiveauFait.Text)
                lvi.SubItems.Add(OperationFait.Text)
                ' GESTION DU CODAGE REPONSE
                Dim DateTxt As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                ' DES needs an 8-byte key. This fixed 8-character ASCII string gives exactly 8
                ' UTF-8 bytes and is used as both key and IV, so the same answer always encrypts
                ' to the same Base64 text.
                Dim MotDePasse As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim Des As New System.Security.Cryptography.DESCryptoServiceProvider
                Des.Key = MotDePasse 'Byte
                Des.IV = MotDePasse

                Dim Chiffre As System.Security.Cryptography.ICryptoTransform = Des.CreateEncryptor()

                ' TransformFinalBlock encrypts the whole array in one call, padding it to a
                ' multiple of 8 bytes. A 5-byte answer becomes 8 bytes (12 Base64 characters), and
                ' a 10-byte answer becomes 16 bytes (24 characters).
                Dim Cmp As Byte() = Chiffre.TransformFinalBlock(DateTxt, 0, DateTxt.Length)
                reponseCoder = Convert.ToBase64String(Cmp)

                lvi.SubItems.Add(reponseCoder)
                ' GESTION DU CODAGE REPONSE OK
                Dim DateTxtok As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim MotDePasseok As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim Despasse As New System.Security.Cryptography.DESCryptoServiceProvider
                Despasse.Key = MotDePasseok 'Byte
                Despasse.IV = MotDePasseok
                Dim Chiffreok As System.Security.Cryptography.ICryptoTransform = Despasse.CreateEncryptor()

                Dim Cmpok As Byte() = Chiffreok.TransformFinalBlock(DateTxtok, 0, DateTxtok.Length)
                reponseOkCoder = Convert.ToBase64String(Cmpok)
                lvi.SubItems.Add(reponseOkCoder)
                lvi.SubItems.Add(EnonceFait.Text)
                lvi.SubItems.Add(ReponseEnonce.Text)
                lvi.SubItems.Add(Observation.Text)
                lvi.SubItems.Add(Temps.Text)
                lvi.SubItems.Add(Point.Text)
                lvi.SubItems.Add(Reste.Text)
                lvi.SubItems.Add(ResteOk.Text)
                lvi = Nothing
            Else
                Dim lvi As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                lvi.SubItems.Add(NomUtilisateur.Text)
                lvi.SubItems.Add(MatiereFait.Text)
                lvi.SubItems.Add(LessonFait.Text)
                lvi.SubItems.Add(NiveauFait.Text)
                lvi.SubItems.Add(OperationFait.Text)

                ' GESTION DU CODAGE REPONSE
                Dim DateTxt As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                Dim MotDePasse As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim Des As New System.Security.Cryptography.DESCryptoServiceProvider
                Des.Key = MotDePasse 'Byte
                Des.IV = MotDePasse

                Dim Chiffre As System.Security.Cryptography.ICryptoTransform = Des.CreateEncryptor()

                Dim Cmp As Byte() = Chiffre.TransformFinalBlock(DateTxt, 0, DateTxt.Length)
                reponseCoder = Convert.ToBase64String(Cmp)

                lvi.SubItems.Add(reponseCoder)
                ' GESTION DU CODAGE REPONSE OK
                Dim DateTxtok As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim MotDePasseok As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim Despasse As New System.Security.Cryptography.DESCryptoServiceProvider
                Despasse.Key = MotDePasseok 'Byte
                Despasse.IV = MotDePasseok
                Dim Chiffreok As System.Security.Cryptography.ICryptoTransform = Despasse.CreateEncryptor()

                Dim Cmpok As Byte() = Chiffreok.TransformFinalBlock(DateTxtok, 0, DateTxtok.Length)
                reponseOkCoder = Convert.ToBase64String(Cmpok)
                lvi.SubItems.Add(reponseOkCoder)
                lvi.SubItems.Add(EnonceFait.Text)
                lvi.SubItems.Add(ReponseEnonce.Text)
                lvi.SubItems.Add(Observation.Text)
                lvi.SubItems.Add(Temps.Text)
                lvi.SubItems.Add(Point.Text)
                lvi.SubItems.Add(Reste.Text)
                lvi.SubItems.Add(ResteOk.Text)
                lvi = Nothing
            End If

            ' After recording, the fields are reset and DateDuJour gets a fresh timestamp for the
            ' next row's first column. Clearing Reponse can raise Reponse_TextChanged and
            ' re-enable BtnReponse, which is why BtnReponse is disabled only at the end.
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
            ' A StreamWriter opened on a path overwrites the file, so all of ListView1, including
            ' rows loaded at start, is rewritten each time. Each row needs at least 15 columns, or
            ' Item(14) throws. A bar inside any field splits into extra columns when the file is
            ' read back.
            Dim ecrit As New StreamWriter(textfile1)
            For Each ligne As ListViewItem In ListView1.Items
                ecrit.WriteLine(ligne.Text & "|" & ligne.SubItems.Item(1).Text & "|" & ligne.SubItems.Item(2).Text & "|" & ligne.SubItems.Item(3).Text & "|" & ligne.SubItems.Item(4).Text & "|" & ligne.SubItems.Item(5).Text & "|" & ligne.SubItems.Item(6).Text & "|" & ligne.SubItems.Item(7).Text & "|" & ligne.SubItems.Item(8).Text & "|" & ligne.SubItems.Item(9).Text & "|" & ligne.SubItems.Item(10).Text & "|" & ligne.SubItems.Item(11).Text & "|" & ligne.SubItems.Item(12).Text & "|" & ligne.SubItems.Item(13).Text & "|" & ligne.SubItems.Item(14).Text)
            Next
            ecrit.Close()
            ' These two lines must come after the text is cleared above, so that the final state
            ' is answer off and start on.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Any change of the answer text enables BtnReponse, including the programmatic clears in the
    ''' other handlers.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True

    End Sub

End Class
