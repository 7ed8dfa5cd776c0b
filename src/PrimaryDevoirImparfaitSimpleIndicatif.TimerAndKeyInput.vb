Imports System.Math
Imports System.Random
Imports System.Windows.Forms.ListViewItem
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaryDevoirImparfaitSimpleIndicatif
    Inherits System.Windows.Forms.Form

    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox

    Dim d As Integer
    Dim reponseCoder As String
    Dim reponseOkCoder As String
    ''' <summary>
    ''' Runs on each Timer1 tick and lowers the countdown by one. When it reaches zero, the round
    ''' counts as missed: the timer stops, both sentences are built for the selected level, the
    ''' failure state is shown, one row is appended to ListView1, the fields are cleared and the
    ''' whole list is rewritten to textfile1.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds its number as text, so VB converts it to a number, subtracts one and
        ' converts it back; non-numeric text here throws InvalidCastException.
        Chrono.Text -= 1
        ' Only the tick that brings the count to exactly zero ends the round. The timer is stopped
        ' first so no further tick repeats the recording.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' Each level reads its sentence from its own pair of columns in the current question:
            ' level 0 uses columns 1 and 3, level 1 uses 5 and 7, and so on up to level 4 with 17
            ' and 19. The text goes in between, e.g. "A " & "x" & " B" gives "A x B".
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(1).Text & Reponse.Text & QuestionImparfaitSimpleIndicatif.SubItems(3).Text
                ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(1).Text & ReponseOk.Text & QuestionImparfaitSimpleIndicatif.SubItems(3).Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(5).Text & Reponse.Text & QuestionImparfaitSimpleIndicatif.SubItems(7).Text
                ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(5).Text & ReponseOk.Text & QuestionImparfaitSimpleIndicatif.SubItems(7).Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(9).Text & Reponse.Text & QuestionImparfaitSimpleIndicatif.SubItems(11).Text
                ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(9).Text & ReponseOk.Text & QuestionImparfaitSimpleIndicatif.SubItems(11).Text
            End If
            If NiveauFait.SelectedIndex = 3 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(13).Text & Reponse.Text & QuestionImparfaitSimpleIndicatif.SubItems(15).Text
                ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(13).Text & ReponseOk.Text & QuestionImparfaitSimpleIndicatif.SubItems(15).Text
            End If
            If NiveauFait.SelectedIndex = 4 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(17).Text & Reponse.Text & QuestionImparfaitSimpleIndicatif.SubItems(19).Text
                ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(17).Text & ReponseOk.Text & QuestionImparfaitSimpleIndicatif.SubItems(19).Text
            End If
            ' Shows the missed and timed-out markers and hides the success ones. The answer box is
            ' locked and the level list is unlocked so another question can be chosen.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Row 1 of ListView4 supplies the observation (column 0) and the points (column 1)
            ' given for a missed question. Row 0, column 2 holds the starting time.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Elapsed time is the start value minus what is left. Since Chrono is 0 here, it
            ' equals the full allowance, e.g. 60 - 0 = 60.
            Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)
            If ListView1.Items.Count = 0 Then
                ' Row layout: the item text is the date, then subitems 1 to 14 are user, subject,
                ' lesson, level, operation, encrypted answer, encrypted expected answer, filled
                ' sentence, correct sentence, observation, time, points, Reste and ResteOk. The
                ' file writer below reads indices 1 to 14, so this order and count must be kept.
                Dim Ligne As System.Windows.Forms.ListViewItem = Me.ListView1.Items.Add(Me.DateDuJour.Text)
                Ligne.SubItems.Add(Me.NomUtilisateur.Text)
                Ligne.SubItems.Add(Me.MatiereFait.Text)
                Ligne.SubItems.Add(Me.LessonFait.Text)
                Ligne.SubItems.Add(Me.NiveauFait.Text)
                Ligne.SubItems.Add(Me.OperationFait.Text)


                ' Récupération, d'abord, des tableaux de bytes à partir des chaînes 
                Dim bytes As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                ' The typed answer is DES-encrypted with the UTF-8 bytes of the literal used as
                ' both Key and IV, then stored as Base64. DES needs exactly 8 key bytes, so a
                ' literal of another byte length makes the Key assignment throw. With the default
                ' padding, an empty answer still yields one 8-byte block, which is 12 Base64
                ' characters.
                Dim key As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim desc As DESCryptoServiceProvider = New DESCryptoServiceProvider()
                desc.Key = key
                desc.IV = key
                Dim enc As ICryptoTransform = desc.CreateEncryptor()
                Dim enc_bytes As Byte() = enc.TransformFinalBlock(bytes, 0, bytes.Length)
                reponseCoder = Convert.ToBase64String(enc_bytes)
                Ligne.SubItems.Add(reponseCoder)

                ' encryptage de reponse Ok
                Dim bytesOk As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                ' The expected answer goes through its own provider with the same key and IV.
                ' Equal plaintexts therefore give equal Base64 text in both columns.
                Dim keyOk As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim descOk As DESCryptoServiceProvider = New DESCryptoServiceProvider()
                descOk.Key = keyOk
                descOk.IV = keyOk
                Dim encOk As ICryptoTransform = descOk.CreateEncryptor()
                Dim enc_bytesOk As Byte() = encOk.TransformFinalBlock(bytesOk, 0, bytesOk.Length)
                reponseOkCoder = Convert.ToBase64String(enc_bytesOk)
                Ligne.SubItems.Add(reponseOkCoder)


                Ligne.SubItems.Add(Me.EnonceFait.Text)
                Ligne.SubItems.Add(Me.ReponseEnonce.Text)
                Ligne.SubItems.Add(Me.Observation.Text)
                Ligne.SubItems.Add(Me.Temps.Text)
                Ligne.SubItems.Add(Me.Point.Text)
                Ligne.SubItems.Add(Me.Reste.Text)
                Ligne.SubItems.Add(Me.ResteOk.Text)
            Else
                ' Appends a row with the same 15-column layout as the branch above.
                Dim Ligne As System.Windows.Forms.ListViewItem = Me.ListView1.Items.Add(Me.DateDuJour.Text)
                Ligne.SubItems.Add(Me.NomUtilisateur.Text)
                Ligne.SubItems.Add(Me.MatiereFait.Text)
                Ligne.SubItems.Add(Me.LessonFait.Text)
                Ligne.SubItems.Add(Me.NiveauFait.Text)
                Ligne.SubItems.Add(Me.OperationFait.Text)


                ' Récupération, d'abord, des tableaux de bytes à partir des chaînes 

                Dim bytes As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim desc As DESCryptoServiceProvider = New DESCryptoServiceProvider()
                desc.Key = key
                desc.IV = key
                Dim enc As ICryptoTransform = desc.CreateEncryptor()
                Dim enc_bytes As Byte() = enc.TransformFinalBlock(bytes, 0, bytes.Length)
                reponseCoder = Convert.ToBase64String(enc_bytes)
                Ligne.SubItems.Add(reponseCoder)


                Dim bytesOk As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim keyOk As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim descOk As DESCryptoServiceProvider = New DESCryptoServiceProvider()
                descOk.Key = keyOk
                descOk.IV = keyOk
                Dim encOk As ICryptoTransform = descOk.CreateEncryptor()
                Dim enc_bytesOk As Byte() = encOk.TransformFinalBlock(bytesOk, 0, bytesOk.Length)
                reponseOkCoder = Convert.ToBase64String(enc_bytesOk)
                Ligne.SubItems.Add(reponseOkCoder)


                Ligne.SubItems.Add(Me.EnonceFait.Text)
                Ligne.SubItems.Add(Me.ReponseEnonce.Text)
                Ligne.SubItems.Add(Me.Observation.Text)
                Ligne.SubItems.Add(Me.Temps.Text)
                Ligne.SubItems.Add(Me.Point.Text)
                Ligne.SubItems.Add(Me.Reste.Text)
                Ligne.SubItems.Add(Me.ResteOk.Text)
            End If
            ' Prepares the next row: the date is refreshed and the user is copied from
            ' Identification.Login. ResteOk is not cleared, so its value carries into the next
            ' recorded row.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing Reponse can raise Reponse_TextChanged, which enables BtnReponse. That is
            ' why BtnReponse is disabled only at the end of this block.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""
            ' The StreamWriter opens textfile1 in overwrite mode, so every call rewrites the whole
            ' history from ListView1. Each item becomes one line of 15 pipe-separated fields, and
            ' every row must have all 14 subitems or the index access throws.
            Dim sw As New System.IO.StreamWriter((textfile1))
            For Each myitem As ListViewItem In ListView1.Items
                sw.WriteLine((myitem.Text) & "|" & _
                             (myitem.SubItems(1).Text) & "|" & _
                             (myitem.SubItems(2).Text) & "|" & _
                             (myitem.SubItems(3).Text) & "|" & _
                             (myitem.SubItems(4).Text) & "|" & _
                             (myitem.SubItems(5).Text) & "|" & _
                             (myitem.SubItems(6).Text) & "|" & _
                             (myitem.SubItems(7).Text) & "|" & _
                             (myitem.SubItems(8).Text) & "|" & _
                             (myitem.SubItems(9).Text) & "|" & _
                             (myitem.SubItems(10).Text) & "|" & _
                             (myitem.SubItems(11).Text) & "|" & _
                             (myitem.SubItems(12).Text) & "|" & _
                             (myitem.SubItems(13).Text) & "|" & _
                             (myitem.SubItems(14).Text))
            Next
            sw.Close()
            ' Leaves only BtnOperation active, so the missed question cannot be submitted again.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer text, including clearing it, turns the submit button back on.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As System.Object, e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
   
End Class
