Imports System.Security.Cryptography
Imports System.IO

Partial Public Class PrimaryDevoirPronom
    Inherits System.Windows.Forms.Form

    Dim d As Integer

    ''' <summary>
    ''' Starts a new timed question for the level chosen in NiveauFait. Indexes 0, 1 and 2 each run
    ''' their own block, and any other index, such as -1 with nothing selected, does nothing. Each
    ''' block starts Timer1, picks a random row of ListView5, puts its question text in
    ''' OperationFait and its expected answer in Tampon1Ok, then locks the level list and both
    ''' buttons until Timer1_Tick or an answer ends the round.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' Row 0, column 2 of ListView4 holds the starting countdown. Timer1_Tick later
            ' subtracts the remaining Chrono from this same cell to get the time taken.
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Dim a As Integer
            Randomize()
            ' Rnd returns a value in [0, 1), so a falls in 0..19 and Nombre2 in 1..100. Nombre1 is
            ' their product, a multiple of Nombre2 between 0 and 1900; for example a = 7 and
            ' Nombre2 = 12 give 84.
            a = Int(20 * (Rnd() + 0))
            Nombre2.Text = (Int(100 * (Rnd() + 0)) + 1) 'valeur mini=1 et valeur maxi=100
            Nombre1.Text = Nombre2.Text * a

            ' Picks a random row index in 0..Count-1; Count 5 with Rnd 0.83 gives Int(4.15) = 4.
            ' ListView5 must hold at least one row, because with Count 0 the index is 0 and the
            ' lookup throws. The row stays in QuestionPronom so that Timer1_Tick can rebuild the
            ' statement from the same row.
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPronom = ListView5.Items(i)
            ' Level 0 uses columns 0 and 1 as the question text and column 2 as the expected
            ' answer.
            OperationFait.Text = QuestionPronom.SubItems(0).Text + QuestionPronom.SubItems(1).Text
            Tampon1Ok.Text = QuestionPronom.SubItems(2).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' BtnReponse stays disabled until the pupil types, because Reponse_TextChanged enables
            ' it. Clearing Reponse below raises TextChanged only if the box still held text.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' Only level 1 shows the Reste box; levels 0 and 2 hide it but still enable and clear
            ' it.
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If

        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            ' Level 1 draws Nombre1 on its own in 0..9999 and Nombre2 in 1..100, so Nombre1 need
            ' not be a multiple of Nombre2.
            Nombre1.Text = (Int(10000 * (Rnd() + 0)))
            Nombre2.Text = (Int(100 * (Rnd() + 0)) + 1)
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPronom = ListView5.Items(i)
            ' Level 1 question is columns 3 and 4, with the expected answer in column 5.
            OperationFait.Text = QuestionPronom.SubItems(3).Text + QuestionPronom.SubItems(4).Text
            Tampon1Ok.Text = QuestionPronom.SubItems(5).Text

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
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = (Int(10000 * (Rnd() + 0)))
            Nombre2.Text = (Int(100 * (Rnd() + 0)) + 1)
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionPronom = ListView5.Items(i)
            ' The level 2 question joins the four columns 6 to 9, and its expected answer is
            ' column 10. Timer1_Tick places the pupil's answer between columns 6 and 8 when it
            ' rebuilds the statement.
            OperationFait.Text = QuestionPronom.SubItems(6).Text + QuestionPronom.SubItems(7).Text + QuestionPronom.SubItems(8).Text + QuestionPronom.SubItems(9).Text
            Tampon1Ok.Text = QuestionPronom.SubItems(10).Text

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
    ''' Counts Chrono down by one on each tick. When it reaches zero, ends the round as a failure,
    ''' appends a record row to ListView1 and rewrites textfile1 with every row. Chrono.Text is a
    ''' string, so the decrement and the comparison with 0 rely on Visual Basic converting it to a
    ''' number and back.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()

            ' Builds the statement the pupil gave (EnonceFait) and the correct one (ReponseEnonce)
            ' by putting Reponse or the expected answer into the chosen row's text. Level 0 puts
            ' the answer before column 1, level 1 after column 3, and level 2 between columns 6
            ' and 8.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text & QuestionPronom.SubItems(1).Text
                ReponseEnonce.Text = ReponseOk.Text & QuestionPronom.SubItems(1).Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPronom.SubItems(3).Text & Reponse.Text
                ReponseEnonce.Text = QuestionPronom.SubItems(3).Text & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPronom.SubItems(6).Text & Reponse.Text & QuestionPronom.SubItems(8).Text
                ReponseEnonce.Text = QuestionPronom.SubItems(6).Text & ReponseOk.Text & QuestionPronom.SubItems(8).Text
            End If

            ImageRater.Visible = True
            TempsFini.Visible = True
            ' On timeout the failure image and TempsFini are shown, while TexteRater keeps the
            ' hidden state set when the round started.
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Row 1 of ListView4 holds the observation and points for a failed question. Temps is
            ' the start value minus the remaining Chrono; Chrono is 0 here, so a start of 60
            ' records 60.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

            ' Both branches add the same 15-column row: date, user, subject, lesson, level,
            ' question, encrypted given answer, encrypted expected answer, given statement,
            ' correct statement, observation, time, points, Reste and ResteOk. The write loop
            ' below reads columns 0 to 14, so each row needs all 15.
            If ListView1.Items.Count = 0 Then
                Dim j4 As ListViewItem
                j4 = ListView1.Items.Add(Me.DateDuJour.Text)
                j4.SubItems.Add(Me.NomUtilisateur.Text)
                j4.SubItems.Add(Me.MatiereFait.Text)
                j4.SubItems.Add(Me.LessonFait.Text)
                j4.SubItems.Add(Me.NiveauFait.Text)
                j4.SubItems.Add(Me.OperationFait.Text)
                ' The answer is encoded as UTF-8, encrypted with DES using one 8-byte key as both
                ' Key and IV, and stored as Base64. With the default CBC mode and PKCS7 padding,
                ' the output is whole 8-byte blocks. A 3-byte answer such as 120 pads to 8 bytes
                ' and gives 12 Base64 characters, and an empty answer still gives one block.
                Dim reponseOctet() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim cleCoder() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim Coder As DESCryptoServiceProvider = New DESCryptoServiceProvider
                Coder.Key = cleCoder
                Coder.IV = cleCoder
                Dim crypteur As ICryptoTransform
                crypteur = Coder.CreateEncryptor()
                Dim reponseCrypter() As Byte = crypteur.TransformFinalBlock(reponseOctet, 0, reponseOctet.Length)
                Me.reponseCoder = Convert.ToBase64String(reponseCrypter)
                j4.SubItems.Add(reponseCoder)

                ' The expected answer is encrypted the same way, so equal texts give equal Base64
                ' strings.
                Dim reponseOkOctet() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cleOkCoder() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim OkCoder As DESCryptoServiceProvider = New DESCryptoServiceProvider
                OkCoder.Key = cleOkCoder
                OkCoder.IV = cleOkCoder
                Dim crypteurOk As ICryptoTransform
                crypteurOk = OkCoder.CreateEncryptor()
                Dim reponseOkCrypter() As Byte = crypteurOk.TransformFinalBlock(reponseOkOctet, 0, reponseOkOctet.Length)
                Me.reponseOkCoder = Convert.ToBase64String(reponseOkCrypter)
                j4.SubItems.Add(reponseOkCoder)

                j4.SubItems.Add(Me.EnonceFait.Text)
                j4.SubItems.Add(Me.ReponseEnonce.Text)
                j4.SubItems.Add(Me.Observation.Text)
                j4.SubItems.Add(Me.Temps.Text)
                j4.SubItems.Add(Me.Point.Text)
                j4.SubItems.Add(Me.Reste.Text)
                j4.SubItems.Add(Me.ResteOk.Text)
                ' Setting j4 to Nothing only drops the local reference; the row stays in
                ' ListView1.
                j4 = Nothing
            Else
                Dim j3 As ListViewItem
                j3 = ListView1.Items.Add(Me.DateDuJour.Text)
                j3.SubItems.Add(Me.NomUtilisateur.Text)
                j3.SubItems.Add(Me.MatiereFait.Text)
                j3.SubItems.Add(Me.LessonFait.Text)
                j3.SubItems.Add(Me.NiveauFait.Text)
                j3.SubItems.Add(Me.OperationFait.Text)
                Dim reponseOctet() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim cleCoder() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim Coder As DESCryptoServiceProvider = New DESCryptoServiceProvider
                Coder.Key = cleCoder
                Coder.IV = cleCoder
                Dim crypteur As ICryptoTransform
                crypteur = Coder.CreateEncryptor()
                Dim reponseCrypter() As Byte = crypteur.TransformFinalBlock(reponseOctet, 0, reponseOctet.Length)
                Me.reponseCoder = Convert.ToBase64String(reponseCrypter)
                j3.SubItems.Add(reponseCoder)

                Dim reponseOkOctet() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cleOkCoder() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim OkCoder As DESCryptoServiceProvider = New DESCryptoServiceProvider
                OkCoder.Key = cleOkCoder
                OkCoder.IV = cleOkCoder
                Dim crypteurOk As ICryptoTransform
                crypteurOk = OkCoder.CreateEncryptor()
                Dim reponseOkCrypter() As Byte = crypteurOk.TransformFinalBlock(reponseOkOctet, 0, reponseOkOctet.Length)
                Me.reponseOkCoder = Convert.ToBase64String(reponseOkCrypter)
                j3.SubItems.Add(reponseOkCoder)

                j3.SubItems.Add(Me.EnonceFait.Text)
                j3.SubItems.Add(Me.ReponseEnonce.Text)
                j3.SubItems.Add(Me.Observation.Text)
                j3.SubItems.Add(Me.Temps.Text)
                j3.SubItems.Add(Me.Point.Text)
                j3.SubItems.Add(Me.Reste.Text)
                j3.SubItems.Add(Me.ResteOk.Text)
                j3 = Nothing
            End If

            ' Prepares the header fields for the next record: the date becomes the current time,
            ' and the user name is copied from the Login box of the Identification form.
            Me.DateDuJour.Text = Date.Now
            Me.NomUtilisateur.Text = Identification.Login.Text
            Me.OperationFait.Text = ""
            Me.Reponse.Text = ""
            Me.ReponseOk.Text = ""
            Me.EnonceFait.Text = ""
            Me.ReponseEnonce.Text = ""
            Me.Observation.Text = ""
            Me.Point.Text = ""
            Me.Reste.Text = ""
            Me.Nombre1.Text = ""
            Me.Nombre2.Text = ""

            ' A StreamWriter opened on a path overwrites the file, so each timeout rewrites every
            ' ListView1 row, one line per row, with the 15 columns joined by '|'.
            Dim fichier2 As New StreamWriter(textfile1)
            For Each k4 As ListViewItem In ListView1.Items
                fichier2.WriteLine(k4.Text & "|" & k4.SubItems(1).Text & "|" & k4.SubItems(2).Text & "|" & k4.SubItems(3).Text & "|" & k4.SubItems(4).Text & "|" & k4.SubItems(5).Text & "|" & k4.SubItems(6).Text & "|" & k4.SubItems(7).Text & "|" & k4.SubItems(8).Text & "|" & k4.SubItems(9).Text & "|" & k4.SubItems(10).Text & "|" & k4.SubItems(11).Text & "|" & k4.SubItems(12).Text & "|" & k4.SubItems(13).Text & "|" & k4.SubItems(14).Text)
            Next
            fichier2.Close()
            ' BtnReponse is disabled only after the fields are cleared, because clearing a
            ' non-empty Reponse raises TextChanged, which would enable it again. BtnOperation is
            ' re-enabled so the next question can start.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Enables answer submission whenever the Reponse text changes, including when code sets or
    ''' clears it.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
