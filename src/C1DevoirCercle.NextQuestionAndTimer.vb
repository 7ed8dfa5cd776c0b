Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class C1DevoirCercle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In BtnOperation_Click each of these integers receives Int((Count - 1) * Rnd()) for one
    ''' ListView (ListView5, 7 to 14 and 16). That is a whole number from 0 to Count - 2; for
    ''' example, a list of 5 items gives 0 to 3.
    ''' </summary>
    Private i As Integer
    Private z As Integer
    Private p As Integer
    Private q As Integer
    Private k As Integer
    Private m As Integer
    Private n As Integer
    Private o As Integer
    Private x As Integer
    Private u As Integer

    ''' <summary>
    ''' Base64 text of the DES-encrypted student answer and of the expected answer. Timer1_Tick
    ''' overwrites both on each time-out and stores them in columns 6 and 7 of the new ListView1
    ''' row.
    ''' </summary>
    Private reponseCoder As String
    Private reponseOkCoder As String

    ''' <summary>
    ''' Geometry of the current question. Every BtnOperation_Click recomputes it, and Timer1_Tick
    ''' reads it again to write the worked solution, so it must not change between the two. pi is
    ''' the fixed approximation 3.14, not Math.PI.
    ''' </summary>
    Private peri As Double
    Private rayon As Double
    Private diametre As Double
    Private pi As Double

    ''' <summary>
    ''' Tampon1Ok holds the expected answer text, kept hidden, which Timer1_Tick copies into
    ''' ReponseOk. EnonceFait and ReponseEnonce receive the student's worked line and the correct
    ''' one. Observation, Point and Temps fill the scoring columns of the saved row.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Draws a new timed question for the level chosen in NiveauFait: 0 asks for the diameter, 1
    ''' for the perimeter and 2 for the area. The three branches differ only in the expected answer
    ''' put in Tampon1Ok and in the ListView6 columns used for the statement. Any other
    ''' SelectedIndex, such as -1 when nothing is chosen, does nothing.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If (NiveauFait.SelectedIndex = 0) Then
            Dim k As Integer
            ' The countdown starts from column 2 of ListView4's first row. Timer1_Tick subtracts
            ' one per tick and later computes the elapsed time from the same cell, so both must
            ' read the same value.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            ' Int(1000 * Rnd()) gives 0 to 999, so the radius is 5 to 1004. Example: Rnd() = 0.25
            ' gives radius 255, diameter 510, perimeter 510 x 3.14 = 1601.4 and area 255 x 255 x
            ' 3.14 = 204178.5.
            rayon = Int((1000) * Rnd() + 0) + 5
            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi

            ' Level 0 expects the diameter with its unit; for the example radius 255 the text is
            ' "510m".
            Tampon1Ok.Text = diametre & "m"

            ' Upper bounds for the random picks. y and r keep the full item count, so Int(Count *
            ' Rnd()) below gives an index from 0 to Count - 1; 4 items give 0 to 3. The other
            ' counts are reduced by one first, which gives them a range of 0 to Count - 2.
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            ' Int already truncates to a whole number, so Math.Round returns the same value, which
            ' is then converted back to Integer on assignment.
            i = Math.Round(Int((i) * Rnd() + 0))
            y = Math.Round(Int((y) * Rnd() + 0))
            z = Math.Round(Int((z) * Rnd() + 0))
            k = Math.Round(Int((k) * Rnd() + 0))
            x = Math.Round(Int((x) * Rnd() + 0))
            p = Math.Round(Int((p) * Rnd() + 0))
            m = Math.Round(Int((m) * Rnd() + 0))
            n = Math.Round(Int((n) * Rnd() + 0))
            o = Math.Round(Int((o) * Rnd() + 0))
            q = Math.Round(Int((q) * Rnd() + 0))
            r = Math.Round(Int((r) * Rnd() + 0))
            u = Math.Round(Int((u) * Rnd() + 0))

            ' QuestionCercle is the row of statement fragments, and Nom is the row whose first
            ' column begins the statement. Level 0 reads columns 7 and 8 here and 9 and 10 on
            ' time-out; level 1 reads 0 and 1, then 2 and 3; level 2 reads 0 and 4, then 5 and 6.
            ' ListView6 rows therefore need at least 11 columns.
            QuestionCercle = ListView6.Items(y)
            Nom = ListView15.Items(r)

            ' The statement is the name, a fragment, the radius with "m" and a closing fragment;
            ' it becomes column 5 of the saved row.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionCercle.SubItems(7).Text & rayon & "m" & QuestionCercle.SubItems(8).Text

            ' Hides the success, failure and time-out marks left by the previous round.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False

            ' NiveauFait is locked while the timer runs because Timer1_Tick chooses its correction
            ' by SelectedIndex. Changing the level mid-question would pair this question with
            ' another level's expected answer and columns. BtnReponse stays off until
            ' Reponse_TextChanged turns it on.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            NiveauFait.Enabled = False

            Reponse2.Visible = False

            Chrono.Visible = True

            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False

            ' If Reponse held text, clearing it raises Reponse_TextChanged, which enables
            ' BtnReponse again after the lines above disabled it.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""

        End If

        ' Same steps for the perimeter; only the expected answer and the statement columns differ.
        If (NiveauFait.SelectedIndex = 1) Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            rayon = Int((1000) * Rnd() + 0) + 5
            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi

            ' Expected perimeter, for example "1601.4m" for radius 255. Double-to-String follows
            ' the current culture, so under a culture with a comma separator the text is
            ' "1601,4m".
            Tampon1Ok.Text = peri & "m"

            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Math.Round(Int((i) * Rnd() + 0))
            y = Math.Round(Int((y) * Rnd() + 0))
            z = Math.Round(Int((z) * Rnd() + 0))
            k = Math.Round(Int((k) * Rnd() + 0))
            x = Math.Round(Int((x) * Rnd() + 0))
            p = Math.Round(Int((p) * Rnd() + 0))
            m = Math.Round(Int((m) * Rnd() + 0))
            n = Math.Round(Int((n) * Rnd() + 0))
            o = Math.Round(Int((o) * Rnd() + 0))
            q = Math.Round(Int((q) * Rnd() + 0))
            r = Math.Round(Int((r) * Rnd() + 0))
            u = Math.Round(Int((u) * Rnd() + 0))

            QuestionCercle = ListView6.Items(y)
            Nom = ListView15.Items(r)

            OperationFait.Text = Nom.SubItems(0).Text & QuestionCercle.SubItems(0).Text & rayon & "m" & QuestionCercle.SubItems(1).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            Reponse.Enabled = True
            Reponse2.Enabled = True
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False

            Chrono.Visible = True

            Reponse2.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If

        ' Same steps for the area, with the unit m².
        If (NiveauFait.SelectedIndex = 2) Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            rayon = Int((1000) * Rnd() + 0) + 5
            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi

            ' Expected area, for example "204178.5m²" for radius 255; the culture rule for the
            ' decimal separator applies here too.
            Tampon1Ok.Text = surface & "m²"

            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Math.Round(Int((i) * Rnd() + 0))
            y = Math.Round(Int((y) * Rnd() + 0))
            z = Math.Round(Int((z) * Rnd() + 0))
            k = Math.Round(Int((k) * Rnd() + 0))
            x = Math.Round(Int((x) * Rnd() + 0))
            p = Math.Round(Int((p) * Rnd() + 0))
            m = Math.Round(Int((m) * Rnd() + 0))
            n = Math.Round(Int((n) * Rnd() + 0))
            o = Math.Round(Int((o) * Rnd() + 0))
            q = Math.Round(Int((q) * Rnd() + 0))
            r = Math.Round(Int((r) * Rnd() + 0))
            u = Math.Round(Int((u) * Rnd() + 0))

            QuestionCercle = ListView6.Items(y)
            Nom = ListView15.Items(r)

            OperationFait.Text = Nom.SubItems(0).Text & QuestionCercle.SubItems(0).Text & rayon & "m" & QuestionCercle.SubItems(4).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            Reponse.Enabled = True
            Reponse2.Enabled = True
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False

            Chrono.Visible = True

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' Runs on every tick. It lowers the countdown by one; when the count reaches zero it ends the
    ''' question as failed, builds the worked correction, appends a row to ListView1 and rewrites
    ''' the results file.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds the count as text. The subtraction relies on Visual Basic converting the
        ' text to a number and the result back to text, so a non-numeric start value from
        ' ListView4 raises an exception here.
        Chrono.Text -= 1

        ' The comparison also converts the text, so "0" matches. Timer1 is stopped inside this
        ' branch, so it runs once per question.
        If (Chrono.Text = 0) Then
            If (NiveauFait.SelectedIndex = 0) Then
                ReponseOk.Text = Tampon1Ok.Text
                ' Level 0 correction: one line with the student's answer and one with the expected
                ' answer, for example "...255m x 2 = 510m".
                EnonceFait.Text = QuestionCercle.SubItems(9).Text & rayon & "m x " & 2 & " = " & Reponse.Text
                ReponseEnonce.Text = QuestionCercle.SubItems(10).Text & rayon & "m x " & 2 & " = " & ReponseOk.Text
            End If

            If (NiveauFait.SelectedIndex = 1) Then
                ReponseOk.Text = Tampon1Ok.Text
                ' Level 1 shows the diameter times pi, for example 510m x 3.14 = 1601.4m.
                EnonceFait.Text = QuestionCercle.SubItems(2).Text & diametre & "m x " & pi & " = " & Reponse.Text
                ReponseEnonce.Text = QuestionCercle.SubItems(3).Text & diametre & "m x " & pi & " = " & ReponseOk.Text
            End If

            If (NiveauFait.SelectedIndex = 2) Then
                ReponseOk.Text = Tampon1Ok.Text
                ' Level 2 shows the radius times the radius times pi.
                EnonceFait.Text = QuestionCercle.SubItems(5).Text & rayon & "m x " & rayon & "m x " & pi & " = " & Reponse.Text
                ReponseEnonce.Text = QuestionCercle.SubItems(6).Text & rayon & "m x " & rayon & "m x " & pi & " = " & ReponseOk.Text
            End If

            ' Without this stop the count would go to -1 and below, and this branch would not run
            ' again.
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' A time-out is scored with ListView4's second row, the same row C1DevoirConversion
            ' uses for a wrong answer.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Elapsed time is the start value minus what remains. Since nothing remains here,
            ' Temps equals the full allotted time; for example, 60 - 0 = 60.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Each saved row has 15 columns in this order: date, user, subject, lesson, level,
            ' statement, encrypted answer, encrypted expected answer, student line, correct line,
            ' observation, time, points, Reponse2 and Reponse2Ok. The file writer below reads
            ' columns 0 to 14 in the same order. Both branches build the same row.
            Dim li As ListViewItem
            Dim monTampon As ListViewItem
            If ListView1.Items.Count = 0 Then
                li = ListView1.Items.Add(DateDuJour.Text)
                li.SubItems.Add(NomUtilisateur.Text)
                li.SubItems.Add(MatiereFait.Text)
                li.SubItems.Add(LessonFait.Text)
                li.SubItems.Add(NiveauFait.Text)
                li.SubItems.Add(OperationFait.Text)

                ' The text is taken as UTF-8 and encrypted with DES, using an 8-byte key built
                ' from the constant string and the same bytes as IV, with the provider's default
                ' CBC mode and PKCS7 padding; the ciphertext is stored as Base64. Output is padded
                ' to the next multiple of 8 bytes, so "510m" (4 bytes) becomes 8 bytes and 12
                ' Base64 characters, and an empty answer still gives one 8-byte block.
                Dim reponseCode As Byte()
                Dim reponseOkCode As Byte()

                Dim tampon_reponse As String
                tampon_reponse = Reponse.Text
                reponseCode = System.Text.Encoding.UTF8.GetBytes(tampon_reponse)

                Dim reponseCle As Byte()
                reponseCle = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim monFournisseurChiffrement As New System.Security.Cryptography.DESCryptoServiceProvider()
                monFournisseurChiffrement.Key = reponseCle
                monFournisseurChiffrement.IV = reponseCle
                Dim monTransformChiffremen As System.Security.Cryptography.ICryptoTransform

                monTransformChiffremen = monFournisseurChiffrement.CreateEncryptor()
                Dim chiffre_reponse As Byte()
                chiffre_reponse = monTransformChiffremen.TransformFinalBlock(reponseCode, 0, reponseCode.Length)
                reponseCoder = System.Convert.ToBase64String(chiffre_reponse)

                li.SubItems.Add(reponseCoder)

                ' The expected answer goes through the same steps, so both columns decrypt with
                ' the same key, IV, mode and padding.
                Dim tampon_reponseOk As String
                tampon_reponseOk = ReponseOk.Text
                reponseOkCode = System.Text.Encoding.UTF8.GetBytes(tampon_reponseOk)

                Dim reponseOkCle As Byte()
                reponseOkCle = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim monFournisseurChiffrementOk As New System.Security.Cryptography.DESCryptoServiceProvider()
                monFournisseurChiffrementOk.Key = reponseOkCle
                monFournisseurChiffrementOk.IV = reponseOkCle
                Dim monTransformChiffremenOk As System.Security.Cryptography.ICryptoTransform

                monTransformChiffremenOk = monFournisseurChiffrementOk.CreateEncryptor()
                Dim chiffre_reponseOk As Byte()
                chiffre_reponseOk = monTransformChiffremenOk.TransformFinalBlock(reponseOkCode, 0, reponseOkCode.Length)
                reponseOkCoder = System.Convert.ToBase64String(chiffre_reponseOk)

                li.SubItems.Add(reponseOkCoder)

                li.SubItems.Add(EnonceFait.Text)
                li.SubItems.Add(ReponseEnonce.Text)
                li.SubItems.Add(Observation.Text)
                li.SubItems.Add(Temps.Text)
                li.SubItems.Add(Point.Text)
                li.SubItems.Add(Reponse2.Text)
                li.SubItems.Add(Reponse2Ok.Text)

                ' Setting the local to Nothing only drops the reference; the row stays in
                ' ListView1.
                li = Nothing
            Else
                ' Identical to the branch above, so the first row and later rows have the same
                ' layout.
                monTampon = ListView1.Items.Add(DateDuJour.Text)
                monTampon.SubItems.Add(NomUtilisateur.Text)
                monTampon.SubItems.Add(MatiereFait.Text)
                monTampon.SubItems.Add(LessonFait.Text)
                monTampon.SubItems.Add(NiveauFait.Text)
                monTampon.SubItems.Add(OperationFait.Text)

                Dim reponseCodeT As Byte()
                Dim reponseOkCodeT As Byte()

                Dim tampon_reponseT As String
                tampon_reponseT = Reponse.Text
                reponseCodeT = System.Text.Encoding.UTF8.GetBytes(tampon_reponseT)

                Dim reponseCleT As Byte()
                reponseCleT = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim monFournisseurChiffrementT As New System.Security.Cryptography.DESCryptoServiceProvider()
                monFournisseurChiffrementT.Key = reponseCleT
                monFournisseurChiffrementT.IV = reponseCleT
                Dim monTransformChiffremenT As System.Security.Cryptography.ICryptoTransform

                monTransformChiffremenT = monFournisseurChiffrementT.CreateEncryptor()
                Dim chiffre_reponseT As Byte()
                chiffre_reponseT = monTransformChiffremenT.TransformFinalBlock(reponseCodeT, 0, reponseCodeT.Length)
                reponseCoder = System.Convert.ToBase64String(chiffre_reponseT)

                monTampon.SubItems.Add(reponseCoder)

                Dim tampon_reponseOkT As String
                tampon_reponseOkT = ReponseOk.Text
                reponseOkCodeT = System.Text.Encoding.UTF8.GetBytes(tampon_reponseOkT)

                Dim reponseOkCleT As Byte()
                reponseOkCleT = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim monFournisseurChiffrementOkT As New System.Security.Cryptography.DESCryptoServiceProvider()
                monFournisseurChiffrementOkT.Key = reponseOkCleT
                monFournisseurChiffrementOkT.IV = reponseOkCleT
                Dim monTransformChiffremenOkT As System.Security.Cryptography.ICryptoTransform

                monTransformChiffremenOkT = monFournisseurChiffrementOkT.CreateEncryptor()
                Dim chiffre_reponseOkT As Byte()
                chiffre_reponseOkT = monTransformChiffremenOkT.TransformFinalBlock(reponseOkCodeT, 0, reponseOkCodeT.Length)
                reponseOkCoder = System.Convert.ToBase64String(chiffre_reponseOkT)

                monTampon.SubItems.Add(reponseOkCoder)

                monTampon.SubItems.Add(EnonceFait.Text)
                monTampon.SubItems.Add(ReponseEnonce.Text)
                monTampon.SubItems.Add(Observation.Text)
                monTampon.SubItems.Add(Temps.Text)
                monTampon.SubItems.Add(Point.Text)
                monTampon.SubItems.Add(Reponse2.Text)
                monTampon.SubItems.Add(Reponse2Ok.Text)

                monTampon = Nothing
            End If

            ' Prepares the header fields for the next round: the date is refreshed and the user
            ' name is copied from the Identification form's Login box.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            Reponse.Text = ""
            ReponseOk.Text = ""

            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reponse2.Text = ""

            Nombre1.Text = ""
            Nombre2.Text = ""

            ' The writer is opened without append, so each save overwrites the file with every row
            ' of ListView1 and the file mirrors the list. Fields are joined with '|', so a reader
            ' splitting on '|' gets 15 fields only when no field text contains '|'. Each row needs
            ' at least 15 columns, or SubItems(14) throws.
            Dim snpsht As New StreamWriter(textfile1)
            For Each lvi As ListViewItem In ListView1.Items
                snpsht.WriteLine(lvi.Text & "|" & lvi.SubItems(1).Text & "|" & lvi.SubItems(2).Text & "|" & lvi.SubItems(3).Text & "|" & lvi.SubItems(4).Text & "|" & lvi.SubItems(5).Text & "|" & lvi.SubItems(6).Text & "|" & lvi.SubItems(7).Text & "|" & lvi.SubItems(8).Text & "|" & lvi.SubItems(9).Text & "|" & lvi.SubItems(10).Text & "|" & lvi.SubItems(11).Text & "|" & lvi.SubItems(12).Text & "|" & lvi.SubItems(13).Text & "|" & lvi.SubItems(14).Text)
            Next
            snpsht.Close()

            ' These lines come after Reponse is cleared, because clearing it raises
            ' Reponse_TextChanged, which would otherwise leave BtnReponse enabled. BtnOperation is
            ' reopened so the next question can be drawn.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Any change to Reponse, typed or set in code, enables the answer button; the other handlers
    ''' disable it again afterwards where needed.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
