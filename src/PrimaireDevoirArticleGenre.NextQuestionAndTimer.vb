Imports System.IO
Imports System.Security.Cryptography
Imports System.Text


Partial Public Class PrimaireDevoirArticleGenre
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Starts one question for the level chosen in NiveauFait. The three If blocks do the same
    ''' setup but read different column groups of the drawn ListView6 row: columns 10 to 12 for
    ''' index 0, 0 to 2 for index 1 and 5 to 7 for index 2. Any other SelectedIndex, including -1
    ''' when nothing is chosen, leaves the form untouched.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Dim ReglesNiveau1 As Integer
        If NiveauFait.SelectedIndex = 0 Then
            ' Timer1_Tick runs on the form's thread only after this handler returns, so loading
            ' Chrono on the next line is in time for the first tick.
            Timer1.Start()
            ' Row 0, column 2 of ListView4 holds the starting number of seconds. Timer1_Tick later
            ' subtracts what is left from this same cell to get the time spent.
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            ' Randomize reseeds Rnd from the system timer, so each question draws a new sequence.
            Randomize()
            ' Rnd returns a value in [0, 1), so Int(20 * Rnd()) gives a whole number from 0 to 19.
            ReglesNiveau1 = Int(20 * Rnd() + 0)
            ' Nombre2 gets 1 to 100; the +1 keeps it from being zero.
            Nombre2.Text = (Int(100 * Rnd() + 0)) + 1
            ' The text of Nombre2 is converted to a number for the product. For example, Nombre2 7
            ' and a factor of 3 give Nombre1 21, and a factor of 0 gives 0.
            Nombre1.Text = (Nombre2.Text) * ReglesNiveau1
            i = (ListView5.Items.Count - 1)
            ' y alone takes the full count rather than Count - 1, so Int(y * Rnd()) spans every
            ' valid index of ListView6: with 5 rows it yields 0 to 4. With an empty list it yields
            ' 0, and Items.Item(0) throws.
            y = (ListView6.Items.Count)
            z = (ListView7.Items.Count - 1)
            ReglesNiveau1 = (ListView8.Items.Count - 1)
            x = (ListView9.Items.Count - 1)
            p = (ListView10.Items.Count - 1)
            m = (ListView11.Items.Count - 1)
            n = (ListView12.Items.Count - 1)
            o = (ListView13.Items.Count - 1)
            q = (ListView14.Items.Count - 1)
            r = (ListView15.Items.Count - 1)
            u = (ListView16.Items.Count - 1)
            d = (ListView17.Items.Count - 1)
            ' Each bound is scaled the same way, Int(bound * Rnd()), giving 0 up to bound - 1. An
            ' empty list makes the bound -1, and Int, which rounds down, then gives -1 unless Rnd
            ' returns exactly 0.
            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            ReglesNiveau1 = Int(ReglesNiveau1 * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)
            d = Int(d * Rnd() + 0)
            ' QuestionArticleGenre keeps the drawn row after this handler returns. Timer1_Tick
            ' reads its columns again to build the statements that are saved.
            QuestionArticleGenre = ListView6.Items.Item(y)
            ' The question shown is two columns joined with no separator, so any spacing must
            ' already be in the column text.
            OperationFait.Text = QuestionArticleGenre.SubItems(10).Text + QuestionArticleGenre.SubItems(11).Text
            ' Tampon1Ok holds the expected answer while the question is open; it is copied to
            ' ReponseOk only when the question ends.
            Tampon1Ok.Text = QuestionArticleGenre.SubItems(12).Text

            ' Result markers from the previous question are hidden. BtnOperation and NiveauFait
            ' are locked so that neither a new question nor a level change can start while the
            ' countdown runs.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            ' BtnReponse stays off until the learner types; Reponse_TextChanged turns it back on.
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' Reste is hidden at this level but enabled, and it is shown at level 1.
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
        ' Same setup as level 0, except that Nombre1 is drawn on its own (0 to 9999) rather than
        ' as a multiple of Nombre2, k takes the place of ReglesNiveau1, and d is not drawn.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = (Int(100 * Rnd() + 0)) + 1
            i = (ListView5.Items.Count - 1)
            y = (ListView6.Items.Count)
            z = (ListView7.Items.Count - 1)
            k = (ListView8.Items.Count - 1)
            x = (ListView9.Items.Count - 1)
            p = (ListView10.Items.Count - 1)
            m = (ListView11.Items.Count - 1)
            n = (ListView12.Items.Count - 1)
            o = (ListView13.Items.Count - 1)
            q = (ListView14.Items.Count - 1)
            r = (ListView15.Items.Count - 1)
            u = (ListView16.Items.Count - 1)
            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            k = Int(k * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)
            QuestionArticleGenre = ListView6.Items.Item(y)
            ' Level 1 reads columns 0 to 2 of the row; Timer1_Tick adds columns 3 and 4 for the
            ' saved statements.
            OperationFait.Text = QuestionArticleGenre.SubItems(0).Text + QuestionArticleGenre.SubItems(1).Text
            Tampon1Ok.Text = QuestionArticleGenre.SubItems(2).Text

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
            ' Unlike levels 0 and 2, this level shows the Reste box, whose text is saved as cell
            ' 13 of the history row.
            Reste.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
        ' Level 2 repeats the level 1 draws but reads columns 5 to 7 of the row; Timer1_Tick uses
        ' columns 8 and 9 later.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * Rnd() + 0)
            Nombre2.Text = (Int(100 * Rnd() + 0)) + 1
            i = (ListView5.Items.Count - 1)
            y = (ListView6.Items.Count)
            z = (ListView7.Items.Count - 1)
            k = (ListView8.Items.Count - 1)
            x = (ListView9.Items.Count - 1)
            p = (ListView10.Items.Count - 1)
            m = (ListView11.Items.Count - 1)
            n = (ListView12.Items.Count - 1)
            o = (ListView13.Items.Count - 1)
            q = (ListView14.Items.Count - 1)
            r = (ListView15.Items.Count - 1)
            u = (ListView16.Items.Count - 1)
            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            k = Int(k * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)
            QuestionArticleGenre = ListView6.Items.Item(y)
            OperationFait.Text = QuestionArticleGenre.SubItems(5).Text + QuestionArticleGenre.SubItems(6).Text
            Tampon1Ok.Text = QuestionArticleGenre.SubItems(7).Text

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
    ''' Runs on each Timer1 tick while a question is open and counts Chrono down. When Chrono
    ''' reaches zero, the question is closed as out of time, recorded in ListView1, and the whole
    ''' list is written back to textfile1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds digits as text: VB converts it to a number, subtracts 1 and stores the
        ' result back as text, so "30" becomes "29". Non-numeric text throws here.
        Chrono.Text -= 1
        ' The comparison converts the text to a number. The block runs once, on the tick that
        ' reaches zero, and stopping the timer keeps Chrono from going below zero.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            If NiveauFait.SelectedIndex = 0 Then
                ' At time-out, the expected answer is copied out of Tampon1Ok so it can be shown
                ' and saved next to whatever the learner had typed.
                ReponseOk.Text = Tampon1Ok.Text
                ' EnonceFait pairs the learner's text with column 11, and ReponseEnonce pairs the
                ' expected answer with the same column, so the two lines can be compared side by
                ' side.
                EnonceFait.Text = Reponse.Text + " " + QuestionArticleGenre.SubItems(11).Text
                ReponseEnonce.Text = ReponseOk.Text + " " + QuestionArticleGenre.SubItems(11).Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' For level 1, both statements are built from columns 3, 1 and 4 of the row. One
                ' ends with the typed answer, the other with the expected answer.
                EnonceFait.Text = QuestionArticleGenre.SubItems(3).Text + QuestionArticleGenre.SubItems(1).Text + QuestionArticleGenre.SubItems(4).Text + Reponse.Text
                ReponseEnonce.Text = QuestionArticleGenre.SubItems(3).Text + QuestionArticleGenre.SubItems(1).Text + QuestionArticleGenre.SubItems(4).Text + ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionArticleGenre.SubItems(8).Text + QuestionArticleGenre.SubItems(6).Text + QuestionArticleGenre.SubItems(9).Text + Reponse.Text
                ReponseEnonce.Text = QuestionArticleGenre.SubItems(8).Text + QuestionArticleGenre.SubItems(6).Text + QuestionArticleGenre.SubItems(9).Text + ReponseOk.Text
            End If

            ' Running out of time is shown with the failure image plus the TempsFini notice.
            ImageRater.Visible = True

            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Row 1 of ListView4 supplies the remark and the points for a failed question.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' Time spent is the starting seconds minus what is left on Chrono. Since Chrono is 0
            ' here, it equals the full allowance, e.g. 30 - 0 = 30.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

            ' Either branch appends one history row of 15 cells in this order: date, user,
            ' subject, lesson, level, question, coded answer, coded expected answer, both
            ' statements, remark, time, points, Reste and ResteOk.
            If ListView1.Items.Count = 0 Then
                Dim lvt As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                lvt.SubItems.Add(NomUtilisateur.Text)
                lvt.SubItems.Add(MatiereFait.Text)
                lvt.SubItems.Add(LessonFait.Text)
                lvt.SubItems.Add(NiveauFait.Text)
                lvt.SubItems.Add(OperationFait.Text)

                ' The typed answer is encrypted with DES in the provider's default CBC mode with
                ' PKCS7 padding. The same eight ASCII characters, eight bytes in UTF-8, serve as
                ' both key and IV, and DES needs exactly eight bytes for each.
                Dim tableReponse As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim clefReponse As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim transformEncryptionValeur1 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
                transformEncryptionValeur1.Key = clefReponse
                transformEncryptionValeur1.IV = clefReponse
                Dim encrypturReponse As ICryptoTransform = transformEncryptionValeur1.CreateEncryptor()
                ' PKCS7 padding rounds up to whole 8-byte blocks, so a 2-byte answer, or an empty
                ' one, gives 8 bytes of ciphertext and a 12-character Base64 string.
                Dim reponseCoderOctets As Byte() = encrypturReponse.TransformFinalBlock(tableReponse, 0, tableReponse.Length)
                ' Base64 uses only letters, digits, '+', '/' and '=', so the coded value never
                ' contains the '|' used as the field separator in textfile1.
                reponseCoder = Convert.ToBase64String(reponseCoderOctets)

                lvt.SubItems.Add(reponseCoder)

                ' The expected answer is coded with a new provider set up the same way, so equal
                ' texts give equal Base64 strings.
                Dim tableReponseOk As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim clefReponseOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim transformEncryptionValeur2 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
                transformEncryptionValeur2.Key = clefReponseOk
                transformEncryptionValeur2.IV = clefReponseOk
                Dim encrypturReponseOk As ICryptoTransform = transformEncryptionValeur2.CreateEncryptor()
                Dim reponseOkCoderOctets As Byte() = encrypturReponseOk.TransformFinalBlock(tableReponseOk, 0, tableReponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(reponseOkCoderOctets)
                lvt.SubItems.Add(reponseOkCoder)

                lvt.SubItems.Add(EnonceFait.Text)
                lvt.SubItems.Add(ReponseEnonce.Text)
                lvt.SubItems.Add(Observation.Text)
                lvt.SubItems.Add(Temps.Text)
                lvt.SubItems.Add(Point.Text)
                lvt.SubItems.Add(Reste.Text)
                lvt.SubItems.Add(ResteOk.Text)
                lvt = Nothing
            Else
                ' Same row layout and coding as the branch above.
                Dim lvt As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                lvt.SubItems.Add(NomUtilisateur.Text)
                lvt.SubItems.Add(MatiereFait.Text)
                lvt.SubItems.Add(LessonFait.Text)
                lvt.SubItems.Add(NiveauFait.Text)
                lvt.SubItems.Add(OperationFait.Text)

                Dim tableReponse As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim clefReponse As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim transformEncryptionValeur1 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
                transformEncryptionValeur1.Key = clefReponse
                transformEncryptionValeur1.IV = clefReponse
                Dim encrypturReponse As ICryptoTransform = transformEncryptionValeur1.CreateEncryptor()
                Dim reponseCoderOctets As Byte() = encrypturReponse.TransformFinalBlock(tableReponse, 0, tableReponse.Length)
                reponseCoder = Convert.ToBase64String(reponseCoderOctets)
                lvt.SubItems.Add(reponseCoder)

                Dim tableReponseOk As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim clefReponseOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim transformEncryptionValeur2 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
                transformEncryptionValeur2.Key = clefReponseOk
                transformEncryptionValeur2.IV = clefReponseOk
                Dim encrypturReponseOk As ICryptoTransform = transformEncryptionValeur2.CreateEncryptor()
                Dim reponseOkCoderOctets As Byte() = encrypturReponseOk.TransformFinalBlock(tableReponseOk, 0, tableReponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(reponseOkCoderOctets)
                lvt.SubItems.Add(reponseOkCoder)

                lvt.SubItems.Add(EnonceFait.Text)
                lvt.SubItems.Add(ReponseEnonce.Text)
                lvt.SubItems.Add(Observation.Text)
                lvt.SubItems.Add(Temps.Text)
                lvt.SubItems.Add(Point.Text)
                lvt.SubItems.Add(Reste.Text)
                lvt.SubItems.Add(ResteOk.Text)
                lvt = Nothing
            End If

            ' After the row is stored, the header fields are refreshed for the next record: the
            ' current date and time, and the login name read from the Identification form's Login
            ' box.
            DateDuJour.Text = Date.Now()
            NomUtilisateur.Text = My.Forms.Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing Reponse raises Reponse_TextChanged, which enables BtnReponse; that is why
            ' BtnReponse is disabled again at the end of this block.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""
            ' This StreamWriter constructor overwrites textfile1, so the file is rebuilt from
            ' every row in ListView1 each time rather than appended to.
            Dim t1 As New StreamWriter(textfile1)

            For Each l As ListViewItem In ListView1.Items
                ' Cells 0 to 14 are joined with '|'. A row with fewer than 15 cells would make
                ' SubItems.Item throw.
                t1.WriteLine(l.Text & "|" & l.SubItems.Item(1).Text & "|" & l.SubItems.Item(2).Text & "|" & l.SubItems.Item(3).Text & "|" & l.SubItems.Item(4).Text & "|" & l.SubItems.Item(5).Text & "|" & l.SubItems.Item(6).Text & "|" & l.SubItems.Item(7).Text & "|" & l.SubItems.Item(8).Text & "|" & l.SubItems.Item(9).Text & "|" & l.SubItems.Item(10).Text & "|" & l.SubItems.Item(11).Text & "|" & l.SubItems.Item(12).Text & "|" & l.SubItems.Item(13).Text & "|" & l.SubItems.Item(14).Text)
            Next
            ' Closing flushes the buffered lines and releases the file.
            t1.Close()
            BtnReponse.Enabled = False

            ' BtnOperation is the way on to the next question, and NiveauFait was re-enabled above
            ' so the level can be changed first.
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to Reponse's text, whether typed by the learner or set by code, enables
    ''' BtnReponse.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
