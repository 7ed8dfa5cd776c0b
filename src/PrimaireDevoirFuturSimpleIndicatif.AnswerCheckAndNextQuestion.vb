Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class PrimaireDevoirFuturSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the sentence rebuilt around the student's answer. It becomes field 8 of the logged row
    ''' and is cleared after each submission.
    ''' </summary>
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Holds the same sentence with the expected answer in place of the student's. It becomes field
    ''' 9 of the logged row.
    ''' </summary>
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Gets column 0 of ListView4 row 0 when the answer is right and of row 1 when it is wrong. It
    ''' is logged as field 10.
    ''' </summary>
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Gets column 1 of the same ListView4 row as Observation and is logged as field 12, after
    ''' Temps.
    ''' </summary>
    Friend WithEvents Point As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Gets the time limit text minus Chrono's text and is logged as field 11.
    ''' </summary>
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The handlers below only read this box, as field 14 of the log row, so it keeps whatever text
    ''' it already had.
    ''' </summary>
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Base64 of the DES-encrypted student answer. The value is overwritten on each submission and
    ''' only the log row uses it.
    ''' </summary>
    Dim reponseCoder As String
    ''' <summary>
    ''' Base64 of the DES-encrypted expected answer, built the same way as reponseCoder.
    ''' </summary>
    Dim reponseOkCoder As String

    ''' <summary>
    ''' Grades the question drawn by BtnOperation_Click, so that handler must run first to fill
    ''' QuestionFuturSimpleIndicatif and Tampon1Ok. The selected level decides which two subitems of
    ''' the drawn row frame the answer. The student's text is compared with the expected one,
    ''' feedback is shown, and Observation, Point and Temps are filled from ListView4. A 15-field
    ''' row is then appended to ListView1, the inputs are cleared, and textfile1 is rewritten from
    ''' the whole list. If SelectedIndex is -1 or above 4, no grading block runs, but a row is still
    ''' logged with whatever the fields hold.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' Level 0 puts the answer between subitems 1 and 3. Subitem 2 is part of the displayed
        ' question but is left out here, so the answer takes its place.
        If NiveauFait.SelectedIndex = 0 Then
            ' Copying the expected answer into ReponseOk lets the sentence, the comparison and the
            ' log all read one field.
            ReponseOk.Text = Tampon1Ok.Text
            ' Plain concatenation with no added spaces, so the stored parts must carry their own
            ' spacing. For example, "A " & "x" & " B" gives "A x B".
            EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(1).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(3).Text
            ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(1).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(3).Text
            ' Exact string equality decides the outcome. Reponse is multiline, so a typed Enter
            ' adds a line break and the answer no longer matches.
            If Reponse.Text = Tampon1Ok.Text Then
                ' Stopping the timer freezes Chrono, so the Temps subtraction below uses the value
                ' at the moment of submission.
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ' Nombre2 is made visible only in this level 0 success path.
                Nombre2.Visible = True

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False

                ' Re-enabling the next-question button and the level selector ends the attempt.
                ' BtnReponse is disabled at the end of this handler.
                BtnOperation.Enabled = True
                NiveauFait.Enabled = True
                ' ListView4 needs at least two rows: row 0 gives the success observation and
                ' points, row 1 gives the failure ones.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' VB converts both texts to numbers for the subtraction. For example, a limit of
                ' "60" and Chrono "42" give Temps "18". Non-numeric text in either one throws an
                ' InvalidCastException.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
            ' The opposite test is written as a second If. Nothing in the first block changes
            ' Reponse or Tampon1Ok, so exactly one of the two blocks runs.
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
                ' The time limit is still read from row 0 of ListView4, so both outcomes use the
                ' same limit.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If
        End If
        ' Level 1 shifts the subitem block by four: the answer sits between subitems 5 and 7, and
        ' its expected value was taken from subitem 8.
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(5).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(7).Text
            ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(5).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(7).Text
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
        ' Levels 2 to 4 compare against ReponseOk instead of Tampon1Ok. Because ReponseOk was just
        ' copied from Tampon1Ok, the result is the same.
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(9).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(11).Text
            ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(9).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(11).Text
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
        ' Level 3 uses subitems 13 and 15. In general, level n frames the answer with subitems
        ' 4n+1 and 4n+3.
        If NiveauFait.SelectedIndex = 3 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(13).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(15).Text
            ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(13).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(15).Text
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
        ' Level 4 uses subitems 17 and 19, the highest pair. The drawn ListView5 row therefore
        ' needs at least 21 subitems.
        If NiveauFait.SelectedIndex = 4 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(17).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(19).Text
            ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(17).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(19).Text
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
        ' Both branches append an identical row, so an empty list changes nothing about what is
        ' added.
        If ListView1.Items.Count = 0 Then
            ' Builds fields 0 to 14 in the order of ListView1's columns and of the file line
            ' written below.
            Dim AddOperationFait As ListViewItem
            AddOperationFait = ListView1.Items.Add(DateDuJour.Text)
            AddOperationFait.SubItems.Add(NomUtilisateur.Text)
            AddOperationFait.SubItems.Add(MatiereFait.Text)
            AddOperationFait.SubItems.Add(LessonFait.Text)
            AddOperationFait.SubItems.Add(NiveauFait.Text)
            AddOperationFait.SubItems.Add(OperationFait.Text)

            ' DES needs an 8-byte key. The same UTF-8 bytes serve as key and IV. With the default
            ' PKCS7 padding, the output grows to the next multiple of 8 bytes: a 5-byte answer
            ' gives 8 bytes (12 Base64 chars), and an empty answer still yields one full block.
            Dim donnee1 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim cle1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim cryptDES1 As New DESCryptoServiceProvider
            cryptDES1.Key = cle1
            cryptDES1.IV = cle1
            Dim cryptEncrypt1 As ICryptoTransform = cryptDES1.CreateEncryptor()
            Dim donneeCryptee1 As Byte() = cryptEncrypt1.TransformFinalBlock(donnee1, 0, donnee1.Length)
            ' Base64 keeps the ciphertext printable. Its alphabet has no "|", so the field cannot
            ' break the pipe-delimited line.
            reponseCoder = Convert.ToBase64String(donneeCryptee1)
            AddOperationFait.SubItems.Add(reponseCoder)

            ' The same key and IV encrypt the expected answer. Identical plaintexts therefore give
            ' identical Base64 strings, and fields 6 and 7 can be compared without decrypting.
            Dim donnee As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim cle As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim cryptDES As New DESCryptoServiceProvider
            cryptDES.Key = cle
            cryptDES.IV = cle
            Dim cryptEncrypt As ICryptoTransform = cryptDES.CreateEncryptor()
            Dim donneeCryptee As Byte() = cryptEncrypt.TransformFinalBlock(donnee, 0, donnee.Length)
            reponseOkCoder = Convert.ToBase64String(donneeCryptee)
            AddOperationFait.SubItems.Add(reponseOkCoder)

            ' These texts must be captured before the reset below clears them.
            AddOperationFait.SubItems.Add(EnonceFait.Text)
            AddOperationFait.SubItems.Add(ReponseEnonce.Text)
            AddOperationFait.SubItems.Add(Observation.Text)
            AddOperationFait.SubItems.Add(Temps.Text)
            AddOperationFait.SubItems.Add(Point.Text)
            AddOperationFait.SubItems.Add(Reste.Text)
            AddOperationFait.SubItems.Add(ResteOk.Text)
            AddOperationFait = Nothing
        Else
            Dim AddOperationFait As ListViewItem
            AddOperationFait = ListView1.Items.Add(DateDuJour.Text)
            AddOperationFait.SubItems.Add(NomUtilisateur.Text)
            AddOperationFait.SubItems.Add(MatiereFait.Text)
            AddOperationFait.SubItems.Add(LessonFait.Text)
            AddOperationFait.SubItems.Add(NiveauFait.Text)
            AddOperationFait.SubItems.Add(OperationFait.Text)

            Dim donnee1 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim cle1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim cryptDES1 As New DESCryptoServiceProvider
            cryptDES1.Key = cle1
            cryptDES1.IV = cle1
            Dim cryptEncrypt1 As ICryptoTransform = cryptDES1.CreateEncryptor()
            Dim donneeCryptee1 As Byte() = cryptEncrypt1.TransformFinalBlock(donnee1, 0, donnee1.Length)
            reponseCoder = Convert.ToBase64String(donneeCryptee1)
            AddOperationFait.SubItems.Add(reponseCoder)

            Dim donnee As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim cle As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim cryptDES As New DESCryptoServiceProvider
            cryptDES.Key = cle
            cryptDES.IV = cle
            Dim cryptEncrypt As ICryptoTransform = cryptDES.CreateEncryptor()
            Dim donneeCryptee As Byte() = cryptEncrypt.TransformFinalBlock(donnee, 0, donnee.Length)
            reponseOkCoder = Convert.ToBase64String(donneeCryptee)
            AddOperationFait.SubItems.Add(reponseOkCoder)

            AddOperationFait.SubItems.Add(EnonceFait.Text)
            AddOperationFait.SubItems.Add(ReponseEnonce.Text)
            AddOperationFait.SubItems.Add(Observation.Text)
            AddOperationFait.SubItems.Add(Temps.Text)
            AddOperationFait.SubItems.Add(Point.Text)
            AddOperationFait.SubItems.Add(Reste.Text)
            AddOperationFait.SubItems.Add(ResteOk.Text)
            AddOperationFait = Nothing
        End If
        ' Refreshes the date and user for the next row. Date.Now is turned into text using the
        ' current culture.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' Tampon1Ok and the drawn row are not cleared here. Disabling BtnReponse at the end is
        ' what prevents the same question from being graded again.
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
        ' A StreamWriter opened with just a path overwrites the file. Every submission rewrites
        ' all rows, so the file mirrors ListView1 in full.
        Dim w1 As New StreamWriter(textfile1)
        For Each item As ListViewItem In ListView1.Items
            ' Writes one line per row with 15 pipe-separated fields. Every row in ListView1 needs
            ' at least 15 subitems, or the SubItems indexer throws.
            w1.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
        Next
        w1.Close()
        BtnReponse.Enabled = False
    End Sub
    ''' <summary>
    ''' Draws a new question for the selected level. It starts Timer1, resets Chrono to the limit in
    ''' ListView4 row 0 column 2, and picks a random ListView5 row. The question is subitem 0
    ''' followed by the level's three subitems, and the level's fourth subitem goes to Tampon1Ok as
    ''' the expected answer. It also hides all feedback and locks the level selector until
    ''' BtnReponse_Click re-enables it. If SelectedIndex is outside 0 to 4, nothing happens.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Dim valeur_a As Integer
        If NiveauFait.SelectedIndex = 0 Then
            'Niveau
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Reseeds Rnd from the system timer on each click, so sequences differ between draws.
            Randomize()
            ' valeur_a falls in 0 to 19 and Nombre2 in 1 to 100. For example, Rnd 0.37 gives 7,
            ' Rnd 0.415 gives 42, and Nombre1 becomes 294.
            valeur_a = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            ' Nombre2's text is converted to a number for the multiplication, and the product is
            ' stored back as text.
            Nombre1.Text = Nombre2.Text * valeur_a
            'Operation
            i = ListView5.Items.Count
            ' Int(count * Rnd) yields 0 to count-1. For example, 10 rows and Rnd 0.73 give row 7.
            ' An empty ListView5 gives index 0, which throws on the lookup.
            i = Int(i * (Rnd() + 0))
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' Level 0 shows subitems 0 to 3, and subitem 4 is kept hidden in Tampon1Ok as the
            ' answer.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text & QuestionFuturSimpleIndicatif.SubItems(1).Text & QuestionFuturSimpleIndicatif.SubItems(2).Text & QuestionFuturSimpleIndicatif.SubItems(3).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            ' BtnReponse stays disabled here, and this handler does not re-enable it.
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' Reste is enabled but hidden at level 0. Only level 1 makes it visible.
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
            ' Levels 1 to 4 draw Nombre1 from 0 to 9999 and Nombre2 from 1 to 100.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            'Operation
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' Level 1 shows subitems 5 to 7 after subitem 0 and keeps subitem 8 as the answer.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text & QuestionFuturSimpleIndicatif.SubItems(5).Text & QuestionFuturSimpleIndicatif.SubItems(6).Text & QuestionFuturSimpleIndicatif.SubItems(7).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(8).Text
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
            ' Level 1 is the only level that shows the Reste box.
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
            'Operation
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' Level 2 shows subitems 9 to 11 and keeps subitem 12 as the answer.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text & QuestionFuturSimpleIndicatif.SubItems(9).Text & QuestionFuturSimpleIndicatif.SubItems(10).Text & QuestionFuturSimpleIndicatif.SubItems(11).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(12).Text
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

        If NiveauFait.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            'Operation
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' Level 3 shows subitems 13 to 15 and keeps subitem 16 as the answer.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text & QuestionFuturSimpleIndicatif.SubItems(13).Text & QuestionFuturSimpleIndicatif.SubItems(14).Text & QuestionFuturSimpleIndicatif.SubItems(15).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(16).Text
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

        If NiveauFait.SelectedIndex = 4 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            'Operation
            i = ListView5.Items.Count
            i = Int(i * (Rnd() + 0))
            QuestionFuturSimpleIndicatif = ListView5.Items(i)
            ' Level 4 shows subitems 17 to 19 and keeps subitem 20 as the answer, the highest
            ' index this handler reads.
            OperationFait.Text = QuestionFuturSimpleIndicatif.SubItems(0).Text & QuestionFuturSimpleIndicatif.SubItems(17).Text & QuestionFuturSimpleIndicatif.SubItems(18).Text & QuestionFuturSimpleIndicatif.SubItems(19).Text
            Tampon1Ok.Text = QuestionFuturSimpleIndicatif.SubItems(20).Text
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
