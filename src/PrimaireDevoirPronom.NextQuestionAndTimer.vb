Partial Public Class PrimaireDevoirPronom
    Inherits System.Windows.Forms.Form

    Dim d As Integer

    ''' <summary>
    ''' Starts the next question at the same level; the button is enabled only after an answer or a
    ''' timeout. It repeats the setup of Niveau_SelectedIndexChanged and also clears and enables
    ''' Reste.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Dim Nombre3 As Integer
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' Every new question restarts the countdown from ListView4 row 0, column 2.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Same draw as the level handler: Nombre3 0..19, Nombre2 1..100, and Nombre1 their
            ' product, for example 7 × 52 = 364.
            Nombre3 = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = CDbl(Nombre2.Text) * Nombre3
            i = ListView5.Items.Count
            ' Random row 0..Count-1 as in the level handler; QuestionPronom keeps this row for the
            ' check and the timeout.
            i = Int(i * (Rnd() + 0))
            QuestionPronom = ListView5.Items(i)
            OperationFait.Text = QuestionPronom.SubItems.Item(0).Text & QuestionPronom.SubItems.Item(1).Text
            Tampon1Ok.Text = QuestionPronom.SubItems.Item(2).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            ' Reste is enabled but stays hidden at level 0.
            Reste.Enabled = True
            NiveauFait.Enabled = False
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
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPronom = ListView5.Items(i)
            ' Level 1 question from columns 3 and 4, answer from column 5.
            OperationFait.Text = QuestionPronom.SubItems.Item(3).Text & QuestionPronom.SubItems.Item(4).Text
            Tampon1Ok.Text = QuestionPronom.SubItems.Item(5).Text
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
            QuestionPronom = ListView5.Items(i)
            ' Level 2 question from columns 6 to 9, answer from column 10.
            OperationFait.Text = QuestionPronom.SubItems.Item(6).Text & QuestionPronom.SubItems.Item(7).Text _
                & QuestionPronom.SubItems.Item(8).Text & QuestionPronom.SubItems.Item(9).Text
            Tampon1Ok.Text = QuestionPronom.SubItems.Item(10).Text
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
    ''' Counts Chrono down by one per tick. At zero it ends the question as a failure, builds the
    ''' same sentences and 15-column history row as BtnReponse_Click, and rewrites textfile1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds text; -= converts it to a number, subtracts one and stores the result back
        ' as text, so Chrono must start numeric.
        Chrono.Text -= 1
        ' The text is compared numerically with 0. BtnReponse_Click stops the timer on any answer,
        ' so this runs only when no answer came in time.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            If NiveauFait.SelectedIndex = 0 Then
                ' Whatever was typed is still recorded as the pupil's sentence, next to the
                ' correct one.
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text & QuestionPronom.SubItems.Item(1).Text
                ReponseEnonce.Text = ReponseOk.Text & QuestionPronom.SubItems.Item(1).Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPronom.SubItems.Item(3).Text & Reponse.Text
                ReponseEnonce.Text = QuestionPronom.SubItems.Item(3).Text & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPronom.SubItems.Item(6).Text & Reponse.Text & QuestionPronom.SubItems.Item(8).Text
                ReponseEnonce.Text = QuestionPronom.SubItems.Item(6).Text & ReponseOk.Text & QuestionPronom.SubItems.Item(8).Text
            End If
            ' A timeout shows TempsFini with the failure image; TexteRater is not shown.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Failure observation and points come from ListView4 row 1. Chrono is 0, so Temps
            ' equals the full starting count, for example 60 − 0 = 60.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = CDbl((ListView4.Items(0).SubItems(2).Text)) - CDbl(Chrono.Text)
            ' Both branches add the same row, column for column as in BtnReponse_Click, so the
            ' save loop finds 15 columns.
            If ListView1.Items.Count() = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)
                    ' Same encoding as in BtnReponse_Click: UTF-8 text, DES with the fixed key
                    ' reused as IV, and a Base64 result.
                    Dim tabSource() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim tabKey() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim desProvider = New System.Security.Cryptography.DESCryptoServiceProvider()
                    desProvider.Key = tabKey
                    desProvider.IV = tabKey
                    Dim encryptor = desProvider.CreateEncryptor()
                    Dim tabResultat() As Byte = encryptor.TransformFinalBlock(tabSource, 0, tabSource.Length)
                    reponseCoder = Convert.ToBase64String(tabResultat)
                    .SubItems.Add(reponseCoder)
                    Dim tabSource1() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim tabKey1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim desProvider1 = New System.Security.Cryptography.DESCryptoServiceProvider()
                    desProvider1.Key = tabKey1
                    desProvider1.IV = tabKey1
                    Dim encryptor1 = desProvider1.CreateEncryptor()
                    Dim tabResultat1() As Byte = encryptor1.TransformFinalBlock(tabSource1, 0, tabSource1.Length)
                    reponseOkCoder = Convert.ToBase64String(tabResultat1)
                    .SubItems.Add(reponseOkCoder)
                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reste.Text)
                    .SubItems.Add(ResteOk.Text)
                End With
            Else
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)
                    Dim tabSource() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim tabKey() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim desProvider = New System.Security.Cryptography.DESCryptoServiceProvider()
                    desProvider.Key = tabKey
                    desProvider.IV = tabKey
                    Dim encryptor = desProvider.CreateEncryptor()
                    Dim tabResultat() As Byte = encryptor.TransformFinalBlock(tabSource, 0, tabSource.Length)
                    reponseCoder = Convert.ToBase64String(tabResultat)
                    .SubItems.Add(reponseCoder)
                    Dim tabSource1() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim tabKey1() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim desProvider1 = New System.Security.Cryptography.DESCryptoServiceProvider()
                    desProvider1.Key = tabKey1
                    desProvider1.IV = tabKey1
                    Dim encryptor1 = desProvider1.CreateEncryptor()
                    Dim tabResultat1() As Byte = encryptor1.TransformFinalBlock(tabSource1, 0, tabSource1.Length)
                    reponseOkCoder = Convert.ToBase64String(tabResultat1)
                    .SubItems.Add(reponseOkCoder)
                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reste.Text)
                    .SubItems.Add(ResteOk.Text)
                End With
            End If
            ' Prepares the date and user for the next history row and clears the finished
            ' question.
            DateDuJour.Text = DateTime.Now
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
            ' Overwrites textfile1 with every history row.
            Dim monstream As New System.IO.StreamWriter(textfile1)
            For Each item As ListViewItem In ListView1.Items
                ' The field order matches the row layout; a row with fewer than 15 columns makes
                ' this throw.
                monstream.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text _
                                    & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text _
                                    & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text _
                                    & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text _
                                    & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
            Next
            monstream.Close()
            BtnReponse.Enabled = False
            ' Enabling BtnOperation lets the pupil move on after a timeout, just as after an
            ' answer.
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer box enables BtnReponse, including clears done in code, which is why
    ''' BtnReponse_Click disables it only after clearing Reponse.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
