Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaireDevoirTriangle
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Starts one timed triangle exercise for the level chosen in NiveauFait (0 perimeter, 1 area,
    ''' 2 missing side). It draws random sides and a height, stores the expected answer in
    ''' Tampon1Ok, builds the question text from a random row of ListView10 and a random name from
    ''' ListView15, and locks the level and buttons until Timer1_Tick reaches zero. The three level
    ''' blocks differ only in the answer kept and the question wording.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        ' Long1..Long3 and Larg are the random pieces combined into the three sides, which are
        ' kept in the class-level fields cote1..cote3.
        Dim Long1, Long2, Long3, Larg, j As Integer

        If NiveauFait.SelectedIndex = 0 Then
            ' The countdown starts from the value in column 2 of ListView4's first row, and
            ' Timer1_Tick decrements it; Temps later measures elapsed time against this same cell.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text


            ' Randomize reseeds Rnd from the system timer, so each click gives a different
            ' triangle. Rnd returns a value in [0, 1), so Int(15 * Rnd()) lies in 0..14, Int(10 *
            ' Rnd()) in 0..9 and Int(5 * Rnd()) in 0..4.
            Randomize()
            Long1 = Int(15 * (Rnd() + 0))
            Long2 = Int(10 * (Rnd() + 0))
            Long3 = Int(5 * (Rnd() + 0))
            ' Larg is in 20..69, which keeps every side positive below: cote1 is 10..73, cote2 is
            ' 15..73 and cote3 is 5..58.
            Larg = Int(50 * (Rnd() + 0)) + 20

            ' Example: Larg = 30, Long1 = 4, Long2 = 2, Long3 = 1 gives cote1 = 24, cote2 = 27,
            ' cote3 = 16.
            cote1 = Larg - 10 + Long1
            cote2 = Larg - 5 + Long2
            cote3 = Larg - 15 + Long3

            ' The height is in 5..504 and is independent of the sides; only cote1 and hauteur feed
            ' the area.
            hauteur = Int(500 * (Rnd() + 0)) + 5

            ' With the example sides, peri = 24 + 27 + 16 = 67.
            peri = cote1 + cote2 + cote3
            ' The area is half of cote1 times hauteur, rounded to 2 decimals. With cote1 = 24 and
            ' hauteur = 100 it is 1200. An odd product keeps one decimal: cote1 = 25 and hauteur =
            ' 101 give 1262.5.
            surface = Math.Round((cote1 * hauteur) / 2, 2)
            ' This recomputes cote3 from the perimeter, which gives back the same value (67 - (24
            ' + 27) = 16). That keeps the side stated in level 2 consistent with peri.
            cote3 = peri - (cote1 + cote2)
            ' Tampon1Ok holds the expected answer while the question runs. Timer1_Tick copies it
            ' into ReponseOk when time is up. Level 0 expects the perimeter.
            Tampon1Ok.Text = peri & "m"
            ' Each index starts as the item count of one ListView. ListView10 and ListView15 use
            ' the full Count, so after scaling by Rnd their indices fall in 0..Count-1. The others
            ' use Count - 1, giving 0..Count-2.
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            j = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            ' Scaling by Rnd and truncating turns each count into a random row index; an empty
            ' list gives 0 here.
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            j = Int(j * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            ' QuestionTriangle stays in a shared field because Timer1_Tick reads its subitems 4,
            ' 5, 7, 8 and 12 to build the answer statements.
            QuestionTriangle = ListView10.Items(p)

            ' Nom supplies the name that opens every question sentence through its first column.
            Nom = ListView15.Items(r)


            ' Level 0 question: ListView10 columns 0 and 3 frame the three side lengths.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionTriangle.SubItems(0).Text & cote1 & "m; " & cote2 & "m; " & cote3 & "m" & QuestionTriangle.SubItems(3).Text
            ' The result images, texts and the answer stamps from a previous round are hidden, so
            ' only the new question and the countdown are visible.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' BtnOperation and NiveauFait stay disabled until Timer1_Tick finishes the round and
            ' re-enables them, so the level cannot change while the timer uses it. BtnReponse is
            ' re-enabled by Reponse_TextChanged once something is typed.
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
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""

        End If
        ' Level 1 (area) builds the triangle the same way but expects surface.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text


            Randomize()
            Long1 = Int(15 * (Rnd() + 0))
            Long2 = Int(10 * (Rnd() + 0))
            Long3 = Int(5 * (Rnd() + 0))
            Larg = Int(50 * (Rnd() + 0)) + 20

            cote1 = Larg - 10 + Long1
            cote2 = Larg - 5 + Long2
            cote3 = Larg - 15 + Long3

            hauteur = Int(500 * (Rnd() + 0)) + 5

            peri = cote1 + cote2 + cote3
            surface = Math.Round((cote1 * hauteur) / 2, 2)
            cote3 = peri - (cote1 + cote2)
            ' The expected area carries a square-metre unit, so the stored answer text is, for
            ' example, "1200m²".
            Tampon1Ok.Text = surface & "m²"

            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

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

            QuestionTriangle = ListView10.Items(p)

            Nom = ListView15.Items(r)


            ' Level 1 question: ListView10 columns 1, 2 and 6 surround the height and the base
            ' (cote1).
            OperationFait.Text = Nom.SubItems(0).Text & QuestionTriangle.SubItems(1).Text & hauteur & "m" & QuestionTriangle.SubItems(2).Text & cote1 & "m" & QuestionTriangle.SubItems(6).Text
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
            ' Reponse2Ok is cleared in levels 1 and 2, while level 0 hides the extra stamps
            ' (Tampon2Ok, TamponSolution, TamponGrand) instead.
            Reponse2Ok.Text = ""
        End If
        ' Level 2 (missing side) gives two sides and the perimeter and expects the third side.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text


            Randomize()
            Long1 = Int(15 * (Rnd() + 0))
            Long2 = Int(10 * (Rnd() + 0))
            Long3 = Int(5 * (Rnd() + 0))
            Larg = Int(50 * (Rnd() + 0)) + 20

            cote1 = Larg - 10 + Long1
            cote2 = Larg - 5 + Long2
            cote3 = Larg - 15 + Long3

            hauteur = Int(500 * (Rnd() + 0)) + 5

            peri = cote1 + cote2 + cote3
            surface = Math.Round((cote1 * hauteur) / 2, 2)
            cote3 = peri - (cote1 + cote2)
            ' With the example triangle the expected answer is 67 - (24 + 27) = "16m".
            Tampon1Ok.Text = cote3 & "m"
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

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

            QuestionTriangle = ListView10.Items(p)

            Nom = ListView15.Items(r)


            ' Level 2 question: ListView10 columns 9, 13 and 10 wrap cote1, cote2 and the
            ' perimeter.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionTriangle.SubItems(9).Text & cote1 & "m; " & cote2 & "m" & QuestionTriangle.SubItems(13).Text & peri & "m" & QuestionTriangle.SubItems(10).Text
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
    ''' Runs every timer interval while a question is open and handles only the timeout: at zero it
    ''' records the round as missed, writes the result row to ListView1, rewrites the history file
    ''' and unlocks the next question.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds the remaining time as text. This line and the comparison below depend on
        ' Visual Basic converting that text to a number and back.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then

            ' Each level writes two statements: EnonceFait shows the calculation with the user's
            ' typed answer, and ReponseEnonce shows the same calculation with the expected one
            ' from Tampon1Ok.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text


                EnonceFait.Text = QuestionTriangle.SubItems(4).Text & cote1 & "m + " & cote2 & "m + " & cote3 & "m = " & Reponse.Text
                ReponseEnonce.Text = QuestionTriangle.SubItems(5).Text & cote1 & "m + " & cote2 & "m + " & cote3 & "m = " & ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text


                ' Example for level 1: "(24m x 100m)/2 = " followed by the answer, after the
                ' wording from ListView10 column 7 or 8.
                EnonceFait.Text = QuestionTriangle.SubItems(7).Text & "(" & cote1 & "m x " & hauteur & "m)/" & 2 & " = " & Reponse.Text
                ReponseEnonce.Text = QuestionTriangle.SubItems(8).Text & "(" & cote1 & "m x " & hauteur & "m)/" & 2 & " = " & ReponseOk.Text
            End If

            ' Level 2 uses ListView10 column 12 for both statements; only the final value differs.
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text


                EnonceFait.Text = QuestionTriangle.SubItems(12).Text & peri & "m - (" & cote1 & "m + " & cote2 & "m) = " & Reponse.Text
                ReponseEnonce.Text = QuestionTriangle.SubItems(12).Text & peri & "m - (" & cote1 & "m + " & cote2 & "m) = " & ReponseOk.Text
            End If

            ' The timer stops before the result is recorded so that no further tick decrements
            ' Chrono below zero.
            Timer1.Stop()

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' The observation and the points for a timed-out answer come from the second row of
            ' ListView4.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Elapsed time is the start value minus what remains; since Chrono is 0 here, Temps
            ' equals the full time allowed.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches add the same 15-column record (the date plus 14 subitems), in the
            ' order the file writer below expects.
            If ListView1.Items.Count = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)
                    ' The typed answer is stored only in encrypted form: its UTF-8 bytes are
                    ' DES-encrypted with the key also used as IV, and the result is Base64-encoded
                    ' so it fits in a text column.
                    Dim ReponseEncodee As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim Key As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim des As New DESCryptoServiceProvider
                    des.Key = Key
                    des.IV = Key
                    Dim desencrypter As ICryptoTransform = des.CreateEncryptor
                    Dim reponseEncodee1 As Byte() = desencrypter.TransformFinalBlock(ReponseEncodee, 0, ReponseEncodee.Length)
                    reponseCoder = Convert.ToBase64String(reponseEncodee1)
                    .SubItems.Add(reponseCoder)

                    ' The expected answer goes through the same encryption into the next column.
                    ' Because the key and IV are the same, equal answers give equal Base64 text.
                    Dim ReponseOkEncodee As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim keyOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim desOk As New DESCryptoServiceProvider
                    desOk.Key = keyOk
                    desOk.IV = keyOk
                    Dim desencrypterOk As ICryptoTransform = desOk.CreateEncryptor
                    Dim reponseEncodeeOk As Byte() = desencrypterOk.TransformFinalBlock(ReponseOkEncodee, 0, ReponseOkEncodee.Length)
                    reponseOkCoder = Convert.ToBase64String(reponseEncodeeOk)
                    .SubItems.Add(reponseOkCoder)
                    ' The readable statements, observation, time, points and the second answer
                    ' fields follow the two encrypted columns.
                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reponse2.Text)
                    .SubItems.Add(Reponse2Ok.Text)
                End With
            Else
                ' Same record layout as the branch above, column for column.
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)
                    Dim ReponseEncodee As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim Key As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim des As New DESCryptoServiceProvider
                    des.Key = Key
                    des.IV = Key
                    Dim desencrypter As ICryptoTransform = des.CreateEncryptor
                    Dim reponseEncodee1 As Byte() = desencrypter.TransformFinalBlock(ReponseEncodee, 0, ReponseEncodee.Length)
                    reponseCoder = Convert.ToBase64String(reponseEncodee1)
                    .SubItems.Add(reponseCoder)

                    Dim ReponseOkEncodee As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim keyOk As Byte() = Encoding.UTF8.GetBytes("abcde123")
                    Dim desOk As New DESCryptoServiceProvider
                    desOk.Key = keyOk
                    desOk.IV = keyOk
                    Dim desencrypterOk As ICryptoTransform = desOk.CreateEncryptor
                    Dim reponseEncodeeOk As Byte() = desencrypterOk.TransformFinalBlock(ReponseOkEncodee, 0, ReponseOkEncodee.Length)
                    reponseOkCoder = Convert.ToBase64String(reponseEncodeeOk)
                    .SubItems.Add(reponseOkCoder)
                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reponse2.Text)
                    .SubItems.Add(Reponse2Ok.Text)
                End With
            End If

            ' The date and user name are refreshed for the next record, and the question and
            ' answer fields are emptied.
            DateDuJour.Text = Date.Now()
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

            ' StreamWriter with a path overwrites textfile1, so the whole ListView1 history is
            ' rewritten on every timeout rather than appended.
            Dim textWriter As New StreamWriter(textfile1)
            For Each itemX As ListViewItem In ListView1.Items
                ' Each row becomes one line of 15 fields joined by "|"; a "|" inside any text,
                ' such as a question, would add a field when the line is split again.
                textWriter.WriteLine(itemX.Text & "|" & itemX.SubItems(1).Text & "|" & itemX.SubItems(2).Text & "|" & itemX.SubItems(3).Text & "|" & itemX.SubItems(4).Text & "|" & itemX.SubItems(5).Text & "|" _
                                     & itemX.SubItems(6).Text & "|" & itemX.SubItems(7).Text & "|" & itemX.SubItems(8).Text & "|" & itemX.SubItems(9).Text & "|" & itemX.SubItems(10).Text & "|" _
                                     & itemX.SubItems(11).Text & "|" & itemX.SubItems(12).Text & "|" & itemX.SubItems(13).Text & "|" & itemX.SubItems(14).Text)
            Next
            textWriter.Close()

            ' This comes after Reponse.Text is cleared, because clearing a non-empty Reponse
            ' raises Reponse_TextChanged, which enables BtnReponse.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True


        End If
    End Sub


    ''' <summary>
    ''' Any change to the answer box, including one made by code, enables the answer button;
    ''' BtnOperation_Click and Timer1_Tick disable it afterwards where needed.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub


End Class
