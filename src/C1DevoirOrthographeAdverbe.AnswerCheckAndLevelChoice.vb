Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class C1DevoirOrthographeAdverbe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The one-letter integer fields are filled in Niveau_SelectedIndexChanged. Each is first set
    ''' from the item count of one of ListView5 to ListView17 and then scaled by Rnd. Of these, i is
    ''' the one that picks the question row from ListView5.
    ''' </summary>
    Private i As Integer
    Private y As Integer
    Private z As Integer
    Private p As Integer
    Private q As Integer
    Private k As Integer
    Private m As Integer
    Private n As Integer
    Private o As Integer
    Private x As Integer
    Private r As Integer
    Private u As Integer
    Private d As Integer
    ''' <summary>
    ''' reponseCoder and reponseOkCoder hold the Base64 text of the last encrypted student answer
    ''' and correction. BtnReponse_Click overwrites both just before adding them to the record row,
    ''' so they only ever hold the most recent save.
    ''' </summary>
    Private reponseCoder, reponseOkCoder As String

    ''' <summary>
    ''' Nombre1 and Nombre2 receive random numbers each time a level starts. They are cleared after
    ''' every saved answer.
    ''' </summary>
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
    ''' <summary>
    ''' Chrono holds the remaining time as text. It is loaded from the allowance in ListView4 and
    ''' read back as a number whenever Temps is computed.
    ''' </summary>
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView1 is the history of saved attempts, with one 15-column row per answer. After each
    ''' answer the whole list is written to textfile1.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView4 is read as a scoring table. Row 0 gives the success observation, the points and,
    ''' in column 2, the time allowance. Row 1 gives the failure observation and points.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView5 to ListView17 have their item counts read when a level starts. ListView5 rows
    ''' supply the questions, with a separate group of columns for each level.
    ''' </summary>
    Friend WithEvents ListView17 As System.Windows.Forms.ListView
    Friend WithEvents ListView16 As System.Windows.Forms.ListView
    Friend WithEvents ListView15 As System.Windows.Forms.ListView
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Starts an exercise when a level is picked. Index 0, 1 or 2 each starts Timer1, loads the
    ''' allowance into Chrono and draws random numbers. It then takes a random ListView5 row into
    ''' QuestionLettreMot, putting its prompt in OperationFait and its expected answer in Tampon1Ok.
    ''' Finally it opens Reponse for typing and disables NiveauFait, BtnOperation and BtnReponse.
    ''' Any other index, such as -1 after the selection is cleared, does nothing.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(sender As Object, e As EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then

            ' Starting the timer before Chrono is loaded is harmless: a Windows Forms timer ticks
            ' on the UI thread, so no tick can run until this handler returns.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Randomize seeds Rnd from the system timer, so each start draws a different sequence.
            Randomize()

            ' a is 0 to 19 and Nombre2 is 1 to 100, so Nombre1 is always an exact multiple of
            ' Nombre2. For example, Rnd values 0.5 and 0.42 give a = 10, Nombre2 = 43 and Nombre1
            ' = 430. The text of Nombre2 is converted to a number for the product.
            Dim a As Integer = Int(20 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1
            Nombre1.Text = Nombre2.Text * a

            ' i takes the full count rather than count minus 1. Because Rnd is below 1, Int(count
            ' * Rnd) lies in 0 to count-1, so with 12 rows i is 0 to 11. An empty ListView5 gives
            ' i = 0, and Items(0) then throws.
            i = Me.ListView5.Items.Count
            ' These counts subtract 1, so after scaling they range from 0 to count-2. A count of 0
            ' gives -1, and Int floors -1 * Rnd to -1 unless Rnd returns exactly 0.
            y = Me.ListView6.Items.Count - 1
            z = Me.ListView7.Items.Count - 1
            ' The local a is reused here only after Nombre1 has already been computed from it.
            a = Me.ListView8.Items.Count - 1
            x = Me.ListView9.Items.Count - 1
            p = Me.ListView10.Items.Count - 1
            m = Me.ListView11.Items.Count - 1
            n = Me.ListView12.Items.Count - 1
            o = Me.ListView13.Items.Count - 1
            q = Me.ListView14.Items.Count - 1
            r = Me.ListView15.Items.Count - 1
            u = Me.ListView16.Items.Count - 1
            d = Me.ListView17.Items.Count - 1

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            a = Int(a * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            d = Int(d * (Rnd() + 0))

            ' Level 0 reads column 0 as the prompt and column 1 as the expected answer.
            ' BtnReponse_Click later reads column 2 of the same row, so QuestionLettreMot must
            ' stay set between the two handlers.
            QuestionLettreMot = ListView5.Items(i)
            OperationFait.Text = QuestionLettreMot.SubItems(0).Text

            Tampon1Ok.Text = QuestionLettreMot.SubItems(1).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            Reste.Visible = False
            ' Clearing both answer boxes keeps the previous attempt's text out of the new one.
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()

            ' Levels 1 and 2 draw Nombre1 from 0 to 9999 independently of Nombre2 (1 to 100), so
            ' there is no divisibility here.
            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = Me.ListView5.Items.Count
            y = Me.ListView6.Items.Count - 1
            z = Me.ListView7.Items.Count - 1
            k = Me.ListView8.Items.Count - 1
            x = Me.ListView9.Items.Count - 1
            p = Me.ListView10.Items.Count - 1
            m = Me.ListView11.Items.Count - 1
            n = Me.ListView12.Items.Count - 1
            o = Me.ListView13.Items.Count - 1
            q = Me.ListView14.Items.Count - 1
            r = Me.ListView15.Items.Count - 1
            u = Me.ListView16.Items.Count - 1

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            ' Level 1 uses columns 3 and 4 of the chosen row. BtnReponse_Click uses column 5 of
            ' that row to build the statement.
            QuestionLettreMot = ListView5.Items(i)
            OperationFait.Text = QuestionLettreMot.SubItems(3).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Level 1 is the level that shows and enables Reste. Its text is saved with every
            ' record whatever the level.
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If


        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()

            Nombre1.Text = Int(10000 * (Rnd() + 0))
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 1

            i = Me.ListView5.Items.Count
            y = Me.ListView6.Items.Count - 1
            z = Me.ListView7.Items.Count - 1
            k = Me.ListView8.Items.Count - 1
            x = Me.ListView9.Items.Count - 1
            p = Me.ListView10.Items.Count - 1
            m = Me.ListView11.Items.Count - 1
            n = Me.ListView12.Items.Count - 1
            o = Me.ListView13.Items.Count - 1
            q = Me.ListView14.Items.Count - 1
            r = Me.ListView15.Items.Count - 1
            u = Me.ListView16.Items.Count - 1

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionLettreMot = ListView5.Items(i)
            ' Both operands are strings, so + joins columns 7 and 6 in that order. Level 2 takes
            ' its expected answer from column 8 and its statement from column 9.
            OperationFait.Text = QuestionLettreMot.SubItems(7).Text + QuestionLettreMot.SubItems(6).Text
            Tampon1Ok.Text = (QuestionLettreMot.SubItems(8).Text)
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Grades the answer and then logs it. The block for the current level copies the correction
    ''' into ReponseOk and builds two statements from the level's statement column, one with the
    ''' student's answer and one with the expected answer. It then compares the answers, stops
    ''' Timer1, shows the success or failure visuals and takes the observation and points from
    ''' ListView4 row 0 or row 1. Afterwards a 15-column row is appended to ListView1, the inputs
    ''' are cleared and the whole list is rewritten to textfile1.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click

        If NiveauFait.SelectedIndex = 0 Then

            ' Because ReponseOk is filled before the comparison, the saved correction is the
            ' expected answer even when the student fails.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionLettreMot.SubItems(2).Text + Reponse.Text
            ReponseEnonce.Text = (QuestionLettreMot.SubItems(2).Text + ReponseOk.Text)

            ' The two Ifs test opposite conditions on the same unchanged texts, so exactly one of
            ' them runs. The comparison is on the exact text, so "vite " with a trailing space
            ' does not match "vite".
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
                ' Temps is the allowance minus the remaining time. Subtracting one string from
                ' another makes VB convert both to numbers, so an allowance of 600 with Chrono at
                ' 545 stores "55".
                Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)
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

                ' On failure the observation and points come from row 1, but the time allowance is
                ' still read from row 0.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)
            End If

        End If


        If NiveauFait.SelectedIndex = 1 Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionLettreMot.SubItems(5).Text + Reponse.Text
            ReponseEnonce.Text = (QuestionLettreMot.SubItems(5).Text + ReponseOk.Text)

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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)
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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)
            End If

        End If

        If NiveauFait.SelectedIndex = 2 Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionLettreMot.SubItems(9).Text + Reponse.Text
            ReponseEnonce.Text = (QuestionLettreMot.SubItems(9).Text + ReponseOk.Text)

            ' Level 2 compares against ReponseOk, which was set from Tampon1Ok just above, so the
            ' outcome matches the test used by the other levels.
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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)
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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)
            End If

        End If

        ' Both branches append the same row layout. If no level is selected (index -1), none of
        ' the grading blocks ran, yet a row is still appended with whatever the fields hold.
        If ListView1.Items.Count = 0 Then
            Dim itm As ListViewItem
            itm = ListView1.Items.Add(DateDuJour.Text)
            itm.SubItems.Add(NomUtilisateur.Text)
            itm.SubItems.Add(MatiereFait.Text)
            itm.SubItems.Add(LessonFait.Text)
            itm.SubItems.Add(NiveauFait.Text)
            itm.SubItems.Add(OperationFait.Text)
            ' The UTF-8 bytes of the literal serve as both Key and IV. DES accepts only an 8-byte
            ' key, so the literal must encode to exactly 8 bytes or the Key assignment throws.
            ' TransformFinalBlock pads to whole 8-byte blocks, PKCS7 by default. A 5-byte answer
            ' becomes 8 bytes and 12 Base64 characters, and an empty answer still yields one
            ' 8-byte block.
            Dim utf8 As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim des As DESCryptoServiceProvider = New DESCryptoServiceProvider()
            des.Key = key
            des.IV = key
            Dim enc As ICryptoTransform = des.CreateEncryptor()
            Dim encrypted As Byte() = enc.TransformFinalBlock(utf8, 0, utf8.Length)
            ' Base64 uses only letters, digits, +, / and =, so the encrypted columns never contain
            ' the | separator used in the file.
            reponseCoder = Convert.ToBase64String(encrypted)
            itm.SubItems.Add(reponseCoder)
            ' The correction goes through the same steps with its own provider and the same key
            ' bytes.
            Dim utf1 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim des1 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
            des1.Key = key1
            des1.IV = key1
            Dim enc1 As ICryptoTransform = des1.CreateEncryptor()
            Dim encrypted1 As Byte() = enc1.TransformFinalBlock(utf1, 0, utf1.Length)
            reponseOkCoder = Convert.ToBase64String(encrypted1)
            itm.SubItems.Add(reponseOkCoder)
            ' After the two ciphertexts (columns 6 and 7) the columns are: 8 statement with the
            ' student's answer, 9 statement with the correction, 10 observation, 11 time, 12
            ' points, 13 Reste and 14 ResteOk. The file writer below reads SubItems 1 to 14 by
            ' index, so any column added or removed here must be matched there.
            itm.SubItems.Add(EnonceFait.Text)
            itm.SubItems.Add(ReponseEnonce.Text)
            itm.SubItems.Add(Observation.Text)
            itm.SubItems.Add(Temps.Text)
            itm.SubItems.Add(Point.Text)
            itm.SubItems.Add(Reste.Text)
            itm.SubItems.Add(ResteOk.Text)
            ' Setting itm to Nothing drops only the local reference; the row stays in ListView1.
            itm = Nothing
        Else
            Dim itm As ListViewItem
            itm = ListView1.Items.Add(DateDuJour.Text)
            itm.SubItems.Add(NomUtilisateur.Text)
            itm.SubItems.Add(MatiereFait.Text)
            itm.SubItems.Add(LessonFait.Text)
            itm.SubItems.Add(NiveauFait.Text)
            itm.SubItems.Add(OperationFait.Text)
            Dim utf8 As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim des As DESCryptoServiceProvider = New DESCryptoServiceProvider()
            des.Key = key
            des.IV = key
            Dim enc As ICryptoTransform = des.CreateEncryptor()
            Dim encrypted As Byte() = enc.TransformFinalBlock(utf8, 0, utf8.Length)
            reponseCoder = Convert.ToBase64String(encrypted)
            itm.SubItems.Add(reponseCoder)
            Dim utf1 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim des1 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
            des1.Key = key1
            des1.IV = key1
            Dim enc1 As ICryptoTransform = des1.CreateEncryptor()
            Dim encrypted1 As Byte() = enc1.TransformFinalBlock(utf1, 0, utf1.Length)
            reponseOkCoder = Convert.ToBase64String(encrypted1)
            itm.SubItems.Add(reponseOkCoder)
            itm.SubItems.Add(EnonceFait.Text)
            itm.SubItems.Add(ReponseEnonce.Text)
            itm.SubItems.Add(Observation.Text)
            itm.SubItems.Add(Temps.Text)
            itm.SubItems.Add(Point.Text)
            itm.SubItems.Add(Reste.Text)
            itm.SubItems.Add(ResteOk.Text)
            itm = Nothing
        End If

        ' Refreshing DateDuJour here means the next record is stamped with the time of this save.
        ' The DateTime is turned into text when assigned to the label.
        DateDuJour.Text = System.DateTime.Now
        ' The user name is read again from the Login control of the Identification form before the
        ' next record.
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        ' ResteOk is left as it is, so whatever it holds is written again into the next record.
        Reste.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""
        ' A StreamWriter opened on a path replaces the file's contents, so the file always mirrors
        ' ListView1 in full, one line per row with columns joined by |. Close flushes the buffered
        ' text to disk.
        Dim sw As New StreamWriter(textfile1)
        Dim itm2 As ListViewItem
        For Each itm2 In ListView1.Items
            sw.WriteLine(itm2.Text & "|" & itm2.SubItems(1).Text & "|" & itm2.SubItems(2).Text & "|" & itm2.SubItems(3).Text & "|" & itm2.SubItems(4).Text & "|" & itm2.SubItems(5).Text & "|" & itm2.SubItems(6).Text & "|" & itm2.SubItems(7).Text & "|" & itm2.SubItems(8).Text & "|" & itm2.SubItems(9).Text & "|" & itm2.SubItems(10).Text & "|" & itm2.SubItems(11).Text & "|" & itm2.SubItems(12).Text & "|" & itm2.SubItems(13).Text & "|" & itm2.SubItems(14).Text)
        Next
        sw.Close()
        ' Disabling BtnReponse blocks a second click from appending a duplicate row until the
        ' button is enabled again. BtnOperation and NiveauFait were already re-enabled in the
        ' grading blocks.
        BtnReponse.Enabled = False
    End Sub
End Class
