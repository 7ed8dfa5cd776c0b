Imports System.IO
Partial Public Class PrimaireDevoirAntoSynoHomo
    Inherits System.Windows.Forms.Form

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' i holds the random ListView5 row index chosen by BtnOperation_Click, and Timer1_Tick reads
    ''' the question row it selected.
    ''' </summary>
    Dim i, d As Integer
    ''' <summary>
    ''' These hold the Base64 text of the student's answer and of the expected answer from the
    ''' latest timeout record, and they keep those values after the page is cleared.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String
    ''' <summary>
    ''' Starts a timed question for the selected level. It loads the allotted time from ListView4
    ''' and picks a random ListView5 row. It shows that level's question columns in OperationFait
    ''' and keeps the expected answer in Tampon1Ok until the timeout. The three level blocks differ
    ''' only in the subitem columns they read and in whether Reste is shown. With no level selected
    ''' (index -1), nothing happens.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If NiveauFait.SelectedIndex = 0 Then
            ' Choix du calcul au premier niveau
            Timer1.Start()
            ' Row 0, column 2 of ListView4 holds the allotted time. Timer1_Tick counts it down in
            ' Chrono and later subtracts what is left from this same cell.
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            ' Rnd returns a value in [0, 1), so A falls in 0..19 and Nombre2 in 1..100. Nombre1 is
            ' then an exact multiple of Nombre2, e.g. A = 7 and Nombre2 = 12 give Nombre1 = 84.
            Dim A As Integer = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = CDbl(Nombre2.Text) * A


            i = ListView5.Items.Count
            ' Int(Count * Rnd()) lands in 0..Count-1, e.g. 8 rows and Rnd = 0.93 give Int(7.44) =
            ' 7, the last row. ListView5 must hold at least one row for the lookup below.
            i = Int(i * (Rnd() + 0))
            QuestionAntoSynoHomo = ListView5.Items.Item(i)
            ' Level 0 shows columns 0 and 1 and expects column 4. Timer1_Tick later builds the
            ' full statement from columns 2, 1 and 3 of the same row.
            OperationFait.Text = QuestionAntoSynoHomo.SubItems(0).Text + QuestionAntoSynoHomo.SubItems(1).Text
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(4).Text
            'Initialisation
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' Both buttons and the level list stay locked while the countdown runs. Timer1_Tick
            ' turns BtnOperation and NiveauFait back on, and Reponse_TextChanged turns BtnReponse
            ' on once the student types.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False

            ' Level 0 hides Reste, level 1 shows it and level 2 hides it again.
            Reste.Visible = False

            Chrono.Visible = True
            ReponseOk.Text = ""
            ' If Reponse held text, clearing it raises Reponse_TextChanged, which turns BtnReponse
            ' back on after the disabling above.
            Reponse.Text = ""
            Reste.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            ' Choix du calcul au deuxieme niveau avec opération sur dizaine
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            ' Levels 1 and 2 draw Nombre1 in 0..9999 with no link to Nombre2, which stays in
            ' 1..100 and so is never zero.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1


            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionAntoSynoHomo = ListView5.Items.Item(i)
            ' Level 1 shows columns 5, 6 and 7 and expects column 10. The timeout statement uses
            ' columns 8, 6 and 9.
            OperationFait.Text = QuestionAntoSynoHomo.SubItems(5).Text + QuestionAntoSynoHomo.SubItems(6).Text + QuestionAntoSynoHomo.SubItems(7).Text
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(10).Text
            'Initialisation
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
            ' Choix du calcul au deuxieme niveau avec opération sur centaine
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1


            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionAntoSynoHomo = ListView5.Items.Item(i)
            ' Level 2 shows columns 11, 12 and 13 and expects column 16, so each ListView5 row
            ' needs at least 17 subitems for this level. The timeout statement uses columns 14, 12
            ' and 15.
            OperationFait.Text = QuestionAntoSynoHomo.SubItems(11).Text + QuestionAntoSynoHomo.SubItems(12).Text + QuestionAntoSynoHomo.SubItems(13).Text
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(16).Text
            'Initialisation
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
    ''' Counts the question's time down by one per tick. When the count reaches zero, it treats the
    ''' question as failed: it stops the timer and builds the statement around both the student's
    ''' and the expected answer. It then takes observation and points from ListView4 row 1, appends
    ''' a row to ListView1, clears the page and rewrites textfile1 from the whole list.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented and stored back as text, so it must
        ' hold a number. Starting at 30, it reads 29 after the first tick.
        Chrono.Text -= 1
        ' Only the tick that brings the count to exactly 0 runs the timeout branch, and the timer
        ' is stopped inside it.
        If Chrono.Text = 0 Then
            Dim writer As StreamWriter
            Dim DESCryptoServiceProvider1, DESCryptoServiceProvider2 As New System.Security.Cryptography.DESCryptoServiceProvider

            Dim Encrypter, Encrypterok As System.Security.Cryptography.ICryptoTransform
            Dim key(), bytes(), encrypted() As Byte
            ' Stopping here ends the countdown, so Chrono stays at 0 until BtnOperation_Click
            ' reloads it.
            Timer1.Stop()
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' The stored statement joins the row's statement columns with the student's
                ' answer, which may be partial or empty at timeout. ReponseEnonce wraps the
                ' expected answer the same way, so the two can be compared side by side.
                EnonceFait.Text = QuestionAntoSynoHomo.SubItems(2).Text + QuestionAntoSynoHomo.SubItems(1).Text + QuestionAntoSynoHomo.SubItems(3).Text + Reponse.Text
                ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(2).Text + QuestionAntoSynoHomo.SubItems(1).Text + QuestionAntoSynoHomo.SubItems(3).Text + ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionAntoSynoHomo.SubItems(8).Text + QuestionAntoSynoHomo.SubItems(6).Text + QuestionAntoSynoHomo.SubItems(9).Text + Reponse.Text
                ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(8).Text + QuestionAntoSynoHomo.SubItems(6).Text + QuestionAntoSynoHomo.SubItems(9).Text + ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionAntoSynoHomo.SubItems(14).Text + QuestionAntoSynoHomo.SubItems(12).Text + QuestionAntoSynoHomo.SubItems(15).Text + Reponse.Text
                ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(14).Text + QuestionAntoSynoHomo.SubItems(12).Text + QuestionAntoSynoHomo.SubItems(15).Text + ReponseOk.Text
            End If
            ' A timeout shows the failure image together with TempsFini, while TexteRater stays
            ' hidden.
            ImageRater.Visible = True

            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text ' lire l'observation du SuccessKit
            Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text ' lire ls points du SuccessKit
            ' Chrono is 0 at this point, so Temps always equals the full allotted time, e.g. 45
            ' for a limit of 45.
            Temps.Text = CDbl(ListView4.Items.Item(0).SubItems.Item(2).Text) - CDbl(Chrono.Text) ' determiner le temps mis pour répondre
            ' Both branches append the same 15-column row: date, user, subject, lesson, level,
            ' question, the two encrypted answers, the two statements, observation, time, points,
            ' Reste and ResteOk. The file writer below depends on this order.
            If ListView1.Items.Count = 0 Then
                Dim NewItem As ListViewItem
                NewItem = ListView1.Items.Add(DateDuJour.Text)

                NewItem.SubItems.Add(NomUtilisateur.Text)
                NewItem.SubItems.Add(MatiereFait.Text)
                NewItem.SubItems.Add(LessonFait.Text)
                NewItem.SubItems.Add(NiveauFait.Text)
                NewItem.SubItems.Add(OperationFait.Text)
                'Encryption de la réponse de l'elève
                bytes = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                ' DES takes an 8-byte key and an 8-byte IV, and the same bytes fill both here. The
                ' literal must therefore encode to exactly 8 UTF-8 bytes, or setting Key throws.
                key = System.Text.Encoding.UTF8.GetBytes("abcde123")
                DESCryptoServiceProvider1.Key = key
                DESCryptoServiceProvider1.IV = key
                Encrypter = DESCryptoServiceProvider1.CreateEncryptor

                ' TransformFinalBlock pads to whole 8-byte DES blocks. A 3-byte answer gives 8
                ' bytes (12 Base64 characters), and even an empty answer gives one full block.
                encrypted = Encrypter.TransformFinalBlock(bytes, 0, bytes.Length)
                ' Base64 turns the cipher bytes into text that never contains '|', so it fits in
                ' the pipe-separated file line.
                reponseCoder = Convert.ToBase64String(encrypted)
                NewItem.SubItems.Add(reponseCoder)

                'Encryption de la réponse OK
                Dim bytesok() As Byte
                Dim keyok() As Byte
                Dim encryptedok() As Byte
                ' The expected answer goes through a second provider with the same key and IV, so
                ' equal answer texts give equal Base64 values.
                bytesok = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                keyok = System.Text.Encoding.UTF8.GetBytes("abcde123")
                DESCryptoServiceProvider2.Key = keyok
                DESCryptoServiceProvider2.IV = keyok
                Encrypterok = DESCryptoServiceProvider2.CreateEncryptor

                encryptedok = Encrypterok.TransformFinalBlock(bytesok, 0, bytesok.Length)
                reponseOkCoder = Convert.ToBase64String(encryptedok)
                NewItem.SubItems.Add(reponseOkCoder)


                NewItem.SubItems.Add(EnonceFait.Text)
                NewItem.SubItems.Add(ReponseEnonce.Text)
                NewItem.SubItems.Add(Observation.Text)
                NewItem.SubItems.Add(Temps.Text)
                NewItem.SubItems.Add(Point.Text)
                NewItem.SubItems.Add(Reste.Text)
                NewItem.SubItems.Add(ResteOk.Text)

                NewItem = Nothing
            Else
                ' This branch builds the same row layout as the first-row branch; only the local
                ' names differ.
                Dim NewItem As ListViewItem
                NewItem = ListView1.Items.Add(DateDuJour.Text)

                NewItem.SubItems.Add(NomUtilisateur.Text)
                NewItem.SubItems.Add(MatiereFait.Text)
                NewItem.SubItems.Add(LessonFait.Text)
                NewItem.SubItems.Add(NiveauFait.Text)
                NewItem.SubItems.Add(OperationFait.Text)
                Dim keybyte() As Byte
                Dim keyText As String = "abcde123"
                keybyte = System.Text.Encoding.UTF8.GetBytes(keyText)
                bytes = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                DESCryptoServiceProvider1.Key = keybyte
                DESCryptoServiceProvider1.IV = keybyte
                Encrypter = DESCryptoServiceProvider1.CreateEncryptor

                encrypted = Encrypter.TransformFinalBlock(bytes, 0, bytes.Length)
                reponseCoder = Convert.ToBase64String(encrypted)
                NewItem.SubItems.Add(reponseCoder)
                Dim bytesok() As Byte
                Dim keyok() As Byte
                Dim encryptedok() As Byte
                bytesok = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                keyok = System.Text.Encoding.UTF8.GetBytes("abcde123")
                DESCryptoServiceProvider2.Key = keyok
                DESCryptoServiceProvider2.IV = keyok
                Encrypterok = DESCryptoServiceProvider2.CreateEncryptor

                encryptedok = Encrypterok.TransformFinalBlock(bytesok, 0, bytesok.Length)
                reponseOkCoder = Convert.ToBase64String(encryptedok)
                NewItem.SubItems.Add(reponseOkCoder)

                NewItem.SubItems.Add(EnonceFait.Text)
                NewItem.SubItems.Add(ReponseEnonce.Text)
                NewItem.SubItems.Add(Observation.Text)
                NewItem.SubItems.Add(Temps.Text)
                NewItem.SubItems.Add(Point.Text)
                NewItem.SubItems.Add(Reste.Text)
                NewItem.SubItems.Add(ResteOk.Text)

                NewItem = Nothing
            End If
            'Nettoiement de la page
            DateDuJour.Text = Now()
            ' The user name is read again from the Login control of Identification.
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
            ' A StreamWriter opened without an append flag overwrites textfile1, so the file is
            ' rewritten from every ListView1 row each time and mirrors the list.
            writer = New StreamWriter(textfile1)
            For Each Item As ListViewItem In ListView1.Items
                ' Each line joins the item text and subitems 1 to 14 with '|', giving 15 fields in
                ' the order built above. Every row must carry all 14 subitems for this indexing.
                writer.WriteLine(Item.Text + "|" + Item.SubItems(1).Text + "|" + Item.SubItems(2).Text + "|" + Item.SubItems(3).Text + "|" + Item.SubItems(4).Text + "|" + Item.SubItems(5).Text + "|" + Item.SubItems(6).Text + "|" + Item.SubItems(7).Text + "|" + Item.SubItems(8).Text + "|" + Item.SubItems(9).Text + "|" + Item.SubItems(10).Text + "|" + Item.SubItems(11).Text + "|" + Item.SubItems(12).Text + "|" + Item.SubItems(13).Text + "|" + Item.SubItems(14).Text)
            Next
            writer.Close()
            ' This comes after Reponse was cleared above, because clearing it raises
            ' Reponse_TextChanged, which would otherwise leave the button on.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to Reponse, including clearing it from code, enables BtnReponse. Code that wants
    ''' the button off must therefore disable it after setting Reponse.Text.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
        Return
    End Sub

End Class
