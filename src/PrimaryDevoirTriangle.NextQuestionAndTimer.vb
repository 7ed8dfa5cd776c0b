Partial Public Class PrimaryDevoirTriangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a new timed triangle question for the level chosen in NiveauFait. Each of the three
    ''' blocks draws random sides and a height and stores the expected answer in Tampon1Ok. It
    ''' builds the statement in OperationFait from text fragments of one random ListView10 row,
    ''' prefixed by a random ListView15 entry, and resets the answer widgets. Timer1_Tick later
    ''' reads cote1, cote2, cote3, hauteur, peri and PrimaryQuestionTriangle, so these shared fields
    ''' must be set here before the timer reaches zero.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOperation.Click

        ' Level 1 (index 0): the expected answer is the perimeter.
        If NiveauFait.SelectedIndex = 0 Then

            ' The timer is started before Chrono is filled, but the first tick only comes after
            ' the interval, so Chrono already holds the time limit by then.
            Timer1.Start()

            ' The time limit, in ticks, is the third column of the first ListView4 row.
            ' Timer1_Tick later subtracts from the same value to get the time taken.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim De1 As Integer
            Dim De2 As Integer
            Dim De3 As Integer
            Dim De4 As Integer

            Dim moy As Integer

            ' Reseeds Rnd from the system timer so successive questions differ.
            Randomize()

            ' Rnd() is in [0,1), so Int((n+1)*Rnd()) gives 0..n. De1 is 0..14, De2 is 0..9 and De3
            ' is 0..4.
            De1 = Int((14 - 0 + 1) * Rnd()) + 0
            De2 = Int((9 - 0 + 1) * Rnd()) + 0
            De3 = Int((4 - 0 + 1) * Rnd()) + 0

            ' moy is 20..69. It is the common base the three sides are built around.
            moy = Int((69 - 20 + 1) * Rnd()) + 20

            ' Side ranges follow from the draws: cote1 is 10..73, cote2 is 15..73 and cote3 is
            ' 5..58. Example: moy=30, De1=4, De2=2, De3=1 gives 24, 27 and 16.
            cote1 = moy - 10 + De1
            cote2 = moy - 5 + De2
            cote3 = moy - 15 + De3

            ' The height is 5..504 and is only used by the area question.
            hauteur = Int(500 * Rnd()) + 5

            ' With the example sides, peri = 24+27+16 = 67.
            peri = cote1 + cote2 + cote3

            ' The area uses cote1 as the base. An odd product leaves .5, for example 25×101/2 =
            ' 1262.5, and Math.Round keeps two decimals.
            surface = Math.Round(cote1 * hauteur / 2, 2)

            cote3 = peri - (cote1 + cote2)

            ' Tampon1Ok holds the expected answer text, unit included. Timer1_Tick copies it into
            ' ReponseOk when time runs out.
            Tampon1Ok.Text = peri & "m"

            ' Upper bounds for random row indexes. p and r use the full Count, so Int(Count*Rnd())
            ' lands in 0..Count-1.
            i = ListView5.Items.Count() - 1
            y = ListView6.Items.Count() - 1
            z = ListView7.Items.Count() - 1
            De4 = ListView8.Items.Count() - 1
            x = ListView9.Items.Count() - 1
            p = ListView10.Items.Count()
            m = ListView11.Items.Count() - 1
            n = ListView12.Items.Count() - 1
            o = ListView13.Items.Count() - 1
            q = ListView14.Items.Count() - 1
            r = ListView15.Items.Count()
            u = ListView16.Items.Count() - 1

            ' Each bound is scaled by a Rnd() in [0,1) and truncated. For example, p with 5 rows
            ' gives 0..4.
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            De4 = Int(De4 * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            ' An empty ListView10 or ListView15 makes Items(0) throw here, so both lists must hold
            ' at least one row before a question starts.
            PrimaryQuestionTriangle = ListView10.Items(p)
            Nom = ListView15.Items(r)

            ' Level 1 statement: name, fragment in column 0, the three sides, then the closing
            ' fragment in column 3.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionTriangle.SubItems(0).Text & cote1 & "m; " & cote2 & "m; " & cote3 & "m" & PrimaryQuestionTriangle.SubItems(3).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' Both buttons and the level list are locked while the clock runs. Timer1_Tick
            ' re-enables NiveauFait and BtnOperation when time is up.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            ' The level stays fixed until the timeout, because Timer1_Tick branches on
            ' NiveauFait.SelectedIndex to rebuild the matching formula.
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Chrono.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            ReponseOk.Text = ""

            ' Clearing the answer raises Reponse.TextChanged if it held text, and that handler
            ' re-enables BtnReponse.
            Reponse.Text = ""
            Reponse2.Text = ""

        End If

        ' Level 2 (index 1): the same draws as level 1, but the expected answer is the area.
        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim De1 As Integer
            Dim De2 As Integer
            Dim De3 As Integer

            Dim moy As Integer

            Randomize()

            De1 = Int((14 - 0 + 1) * Rnd()) + 0
            De2 = Int((9 - 0 + 1) * Rnd()) + 0
            De3 = Int((4 - 0 + 1) * Rnd()) + 0

            moy = Int((69 - 20 + 1) * Rnd()) + 20

            cote1 = moy - 10 + De1
            cote2 = moy - 5 + De2
            cote3 = moy - 15 + De3

            hauteur = Int(500 * Rnd()) + 5

            peri = cote1 + cote2 + cote3

            surface = Math.Round(cote1 * hauteur / 2, 2)

            cote3 = peri - (cote1 + cote2)

            ' The area is shown with m². Example: cote1=24, hauteur=100 gives 1200m².
            Tampon1Ok.Text = surface & "m²"

            i = ListView5.Items.Count() - 1
            y = ListView6.Items.Count() - 1
            z = ListView7.Items.Count() - 1
            k = ListView8.Items.Count() - 1
            x = ListView9.Items.Count() - 1
            p = ListView10.Items.Count()
            m = ListView11.Items.Count() - 1
            n = ListView12.Items.Count() - 1
            o = ListView13.Items.Count() - 1
            q = ListView14.Items.Count() - 1
            r = ListView15.Items.Count()
            u = ListView16.Items.Count() - 1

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

            PrimaryQuestionTriangle = ListView10.Items(p)
            Nom = ListView15.Items(r)
            ' The area statement uses columns 1, 2 and 6 of the chosen row, with the height and
            ' cote1 as the base.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionTriangle.SubItems(1).Text & hauteur & "m" & PrimaryQuestionTriangle.SubItems(2).Text & cote1 & "m" & PrimaryQuestionTriangle.SubItems(6).Text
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

        ' Level 3 (index 2): the expected answer is the third side, given the perimeter and the
        ' other two sides.
        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim De1 As Integer
            Dim De2 As Integer
            Dim De3 As Integer

            Dim moy As Integer

            Randomize()

            De1 = Int((14 - 0 + 1) * Rnd()) + 0
            De2 = Int((9 - 0 + 1) * Rnd()) + 0
            De3 = Int((4 - 0 + 1) * Rnd()) + 0

            moy = Int((69 - 20 + 1) * Rnd()) + 20

            cote1 = moy - 10 + De1
            cote2 = moy - 5 + De2
            cote3 = moy - 15 + De3

            hauteur = Int(500 * Rnd()) + 5

            peri = cote1 + cote2 + cote3

            surface = Math.Round(cote1 * hauteur / 2, 2)

            cote3 = peri - (cote1 + cote2)

            ' Because peri already includes cote3, peri-(cote1+cote2) equals cote3. With the
            ' example values, 67-(24+27) = 16.
            Tampon1Ok.Text = cote3 & "m"

            i = ListView5.Items.Count() - 1
            y = ListView6.Items.Count() - 1
            z = ListView7.Items.Count() - 1
            k = ListView8.Items.Count() - 1
            x = ListView9.Items.Count() - 1
            p = ListView10.Items.Count()
            m = ListView11.Items.Count() - 1
            n = ListView12.Items.Count() - 1
            o = ListView13.Items.Count() - 1
            q = ListView14.Items.Count() - 1
            r = ListView15.Items.Count()
            u = ListView16.Items.Count() - 1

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

            PrimaryQuestionTriangle = ListView10.Items(p)
            Nom = ListView15.Items(r)
            ' This statement reads columns 9, 13 and 10. ListView10 rows must therefore have at
            ' least 14 subitems for this level.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionTriangle.SubItems(9).Text & cote1 & "m; " & cote2 & "m" & PrimaryQuestionTriangle.SubItems(13).Text & peri & "m" & PrimaryQuestionTriangle.SubItems(10).Text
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
    ''' On each tick, counts Chrono down by one. At zero it records the question, the given and
    ''' expected answers (both DES-encrypted), the worked formulas, the observation, the time and
    ''' the points as a new ListView1 row. It then rewrites textfile1 from every ListView1 row and
    ''' resets the form for the next question.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Chrono.Text is a string, so this relies on implicit numeric conversion. Non-numeric text
        ' throws InvalidCastException.
        Chrono.Text -= 1

        ' This compares numerically after conversion, so "0" matches.
        If Chrono.Text = 0 Then

            If NiveauFait.SelectedIndex = 0 Then 'niveau 1

                ' The expected answer is always taken from Tampon1Ok, whatever the level.
                ReponseOk.Text = Tampon1Ok.Text
                ' EnonceFait shows the formula with the pupil's answer. ReponseEnonce shows the
                ' same formula with the expected one. Example: the sides 24, 27 and 16 give "24m +
                ' 27m + 16m = 67m" in ReponseEnonce.
                EnonceFait.Text = PrimaryQuestionTriangle.SubItems(4).Text & cote1 & "m + " & cote2 & "m + " & cote3 & "m = " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionTriangle.SubItems(5).Text & cote1 & "m + " & cote2 & "m + " & cote3 & "m = " & ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 1 Then 'niveau 2

                ReponseOk.Text = Tampon1Ok.Text
                ' The area formula is written as (base x height)/2 with cote1 as the base,
                ' matching how surface was computed.
                EnonceFait.Text = PrimaryQuestionTriangle.SubItems(7).Text & "(" & cote1 & "m x " & hauteur & "m)/" & 2 & " = " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionTriangle.SubItems(8).Text & "(" & cote1 & "m x " & hauteur & "m)/" & 2 & " = " & ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 2 Then 'niveau 3

                ReponseOk.Text = Tampon1Ok.Text
                ' Both lines use column 12 as the prefix, unlike levels 1 and 2, which use
                ' separate columns.
                EnonceFait.Text = PrimaryQuestionTriangle.SubItems(12).Text & peri & "m - (" & cote1 & "m + " & cote2 & "m) = " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionTriangle.SubItems(12).Text & peri & "m - (" & cote1 & "m + " & cote2 & "m) = " & ReponseOk.Text

            End If

            ' Stopping here keeps further ticks from counting Chrono below zero after the result
            ' is saved.
            Timer1.Stop()

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' Unlocks the level choice that BtnOperation_Click locked for the question.
            NiveauFait.Enabled = True

            ' The observation and points come from the second ListView4 row, columns 0 and 1.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Time used = limit minus remaining ticks. Since Chrono is 0 here, this equals the
            ' limit, for example 60 − 0 = 60.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches add the same 15-column row: the date as item text, then 14 subitems in
            ' the order the writer below reads back.
            If ListView1.Items.Count = 0 Then

                Dim listing As ListViewItem
                listing = Me.ListView1.Items.Add(DateDuJour.Text)

                listing.SubItems.Add(NomUtilisateur.Text)
                listing.SubItems.Add(MatiereFait.Text)
                listing.SubItems.Add(LessonFait.Text)
                listing.SubItems.Add(NiveauFait.Text)
                listing.SubItems.Add(OperationFait.Text)

                'cryptograhie reponse

                Dim bytekey10() As Byte
                Dim toencrypt10() As Byte
                Dim ciphertext10() As Byte

                ' DESCryptoServiceProvider defaults to CBC mode with PKCS7 padding, so output
                ' length is the input rounded up to the next 8-byte block.
                Dim des114 As New Security.Cryptography.DESCryptoServiceProvider
                Dim wdesEncrypt14 As System.Security.Cryptography.ICryptoTransform

                toencrypt10 = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                ' The literal is 8 ASCII characters, so UTF-8 gives the 8 bytes DES needs. The
                ' same bytes serve as both key and IV.
                bytekey10 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                des114.Key = bytekey10
                des114.IV = bytekey10
                wdesEncrypt14 = des114.CreateEncryptor

                ' An empty answer still yields one full padding block: 0 bytes becomes 8 bytes of
                ' ciphertext, then 12 Base64 characters.
                ciphertext10 = wdesEncrypt14.TransformFinalBlock(toencrypt10, 0, toencrypt10.Length)
                ' Base64 turns the binary ciphertext into text, so it can sit in a ListView cell
                ' and a pipe-separated line.
                Me.reponseCoder = Convert.ToBase64String(ciphertext10)

                listing.SubItems.Add(reponseCoder)

                'cryptograhie reponseOk

                Dim bytekey21() As Byte
                Dim toencrypt21() As Byte
                Dim ciphertext21() As Byte

                Dim des214 As New Security.Cryptography.DESCryptoServiceProvider
                Dim wdesEncrypt24 As System.Security.Cryptography.ICryptoTransform

                ' The expected answer is encrypted the same way, with the same key and IV, into
                ' reponseOkCoder.
                toencrypt21 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                bytekey21 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                des214.Key = bytekey21
                des214.IV = bytekey21
                wdesEncrypt24 = des214.CreateEncryptor

                ciphertext21 = wdesEncrypt24.TransformFinalBlock(toencrypt21, 0, toencrypt21.Length)
                Me.reponseOkCoder = Convert.ToBase64String(ciphertext21)

                listing.SubItems.Add(reponseOkCoder)

                ' Subitems 8 to 12 hold the two formulas, the observation, the time and the
                ' points.
                listing.SubItems.Add(EnonceFait.Text)
                listing.SubItems.Add(ReponseEnonce.Text)
                listing.SubItems.Add(Observation.Text)
                listing.SubItems.Add(Temps.Text)
                listing.SubItems.Add(Point.Text)

                ' Subitems 13 and 14 keep the Reponse2 and Reponse2Ok texts, so every row has the
                ' 14 subitems the writer indexes.
                listing.SubItems.Add(Reponse2.Text)

                listing.SubItems.Add(Reponse2Ok.Text)
                listing = Nothing

            Else
                ' Same row layout as the first branch. Rows added elsewhere must also have 14
                ' subitems, or the writer loop throws on SubItems(14).
                Dim listing As ListViewItem
                listing = Me.ListView1.Items.Add(DateDuJour.Text)
                listing.SubItems.Add(NomUtilisateur.Text)
                listing.SubItems.Add(MatiereFait.Text)
                listing.SubItems.Add(LessonFait.Text)
                listing.SubItems.Add(NiveauFait.Text)
                listing.SubItems.Add(OperationFait.Text)

                'cryptograhie reponse

                Dim bytekey10() As Byte
                Dim toencrypt10() As Byte
                Dim ciphertext10() As Byte

                Dim des114 As New Security.Cryptography.DESCryptoServiceProvider
                Dim wdesEncrypt14 As System.Security.Cryptography.ICryptoTransform

                toencrypt10 = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                bytekey10 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                des114.Key = bytekey10
                des114.IV = bytekey10
                wdesEncrypt14 = des114.CreateEncryptor

                ciphertext10 = wdesEncrypt14.TransformFinalBlock(toencrypt10, 0, toencrypt10.Length)
                Me.reponseCoder = Convert.ToBase64String(ciphertext10)

                listing.SubItems.Add(reponseCoder)

                'cryptograhie reponseOk

                Dim bytekey21() As Byte
                Dim toencrypt21() As Byte
                Dim ciphertext21() As Byte

                Dim des214 As New Security.Cryptography.DESCryptoServiceProvider
                Dim wdesEncrypt24 As System.Security.Cryptography.ICryptoTransform

                toencrypt21 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                bytekey21 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                des214.Key = bytekey21
                des214.IV = bytekey21
                wdesEncrypt24 = des214.CreateEncryptor

                ciphertext21 = wdesEncrypt24.TransformFinalBlock(toencrypt21, 0, toencrypt21.Length)
                Me.reponseOkCoder = Convert.ToBase64String(ciphertext21)

                listing.SubItems.Add(reponseOkCoder)
                listing.SubItems.Add(EnonceFait.Text)
                listing.SubItems.Add(ReponseEnonce.Text)
                listing.SubItems.Add(Observation.Text)
                listing.SubItems.Add(Temps.Text)
                listing.SubItems.Add(Point.Text)

                listing.SubItems.Add(Reponse2.Text)

                listing.SubItems.Add(Reponse2Ok.Text)
                listing = Nothing

            End If

            ' Prepares the date and user for the next row. The user name is read from the
            ' Identification form's Login field.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = My.Forms.Identification.Login.Text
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

            ' The StreamWriter constructor overwrites textfile1, so the whole list is written
            ' again on every timeout.
            Dim writer As New System.IO.StreamWriter(textfile1)
            For Each listing As ListViewItem In ListView1.Items
                ' One line per row: the item text and subitems 1 to 14 joined by "|", in the same
                ' column order as the row was built.
                writer.WriteLine(listing.Text & "|" & listing.SubItems(1).Text & "|" & listing.SubItems(2).Text & "|" & listing.SubItems(3).Text & "|" & listing.SubItems(4).Text & "|" & listing.SubItems(5).Text & "|" & listing.SubItems(6).Text & "|" & listing.SubItems(7).Text & "|" & listing.SubItems(8).Text & "|" & listing.SubItems(9).Text & "|" & listing.SubItems(10).Text & "|" & listing.SubItems(11).Text & "|" & listing.SubItems(12).Text & "|" & listing.SubItems(13).Text & "|" & listing.SubItems(14).Text)
            Next
            writer.Close()

            ' This follows the clearing of Reponse.Text above. That clearing may have fired
            ' TextChanged and re-enabled BtnReponse, so the button is disabled again here.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True


        End If

    End Sub

    ''' <summary>
    ''' Any change to the answer text, including clearing it in code, enables the answer button.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True

    End Sub

End Class
