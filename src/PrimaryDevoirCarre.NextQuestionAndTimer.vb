Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class PrimaryDevoirCarre
    Inherits System.Windows.Forms.Form

    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If NiveauFait.SelectedIndex = 0 Then ' mode facile
            ' The countdown starts here. Timer1_Tick subtracts one from Chrono on each tick and
            ' closes the round when Chrono reaches 0.
            Timer1.Start()
            ' The starting time comes from column 2 of the first ListView4 row. The same cell is
            ' read again to compute elapsed time, so it must hold a whole number.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Randomize seeds Rnd from the system timer, so each question draws different values.
            Randomize()
            ' Rnd returns a value in [0, 1), so c ranges from 5 to 1004. For example, Rnd = 0.007
            ' gives Int(7) + 5 = 12.
            c = (Int(1000 * (Rnd() + 0)) + 5) 'longueur du carré
            ' The easy level expects the perimeter, kept as text with its unit. c = 12 gives
            ' "48m", and the learner's entry is compared against this exact text.
            Tampon1Ok.Text = (c * 4) & "m"
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            Dim j As Integer
            j = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            ' ListView13 is counted without subtracting 1. The scaled draw below therefore reaches
            ' every row index from 0 to Count - 1.
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            j = Int(j * (Rnd() + 0))

            x = Int(x * (Rnd() + 0))

            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            ' With o equal to the row count and Rnd below 1, the result stays in range. For 5 rows
            ' and Rnd = 0.93, Int(4.65) = 4, the last row.
            o = Int(o * (Rnd() + 0))

            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))

            u = Int(u * (Rnd() + 0))
            ' The chosen row is kept because Timer1_Tick reads its statement columns 4, 6, 9, 10,
            ' 11 and 12 when time runs out. Every ListView13 row therefore needs at least 13
            ' columns.
            PrimaryQuestionChamp = ListView13.Items.Item(o)
            ' r was drawn from the full ListView15 count, so any name row can open the question
            ' sentence.
            Nom = ListView15.Items.Item(r)
            ' The easy sentence is built from the name, template column 2, the side length with
            ' "m", then template column 3.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionChamp.SubItems(2).Text & c & "m" & PrimaryQuestionChamp.SubItems(3).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' Locking the start button and the level list keeps c, Peri and the chosen rows tied
            ' to this one question until the round is closed.
            BtnOperation.Enabled = False ' validation de l'opération pour effectuer le calcul
            BtnReponse.Enabled = False ' validation du resultat
            Reponse.Enabled = True
            Reponse2.Enabled = True
            NiveauFait.Enabled = False ' choix du niveau de difficulté
            Reponse2.Visible = False
            Chrono.Visible = True
            Tampon1Ok.Visible = False ' conserve la reponse possible 
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False ' sauvegarde la proprièté
            TamponGrand.Visible = False ' sauvegrade la fonction grand
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""

        End If

        If NiveauFait.SelectedIndex = 1 Then ' mode moyen
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            c = (Int(1000 * (Rnd() + 0)) + 5) 'longueur du carré
            ' The medium level expects the area. c = 12 gives "144m²", so the learner must also
            ' type the superscript two of the unit for the texts to match.
            Tampon1Ok.Text = (c * c) & "m²"
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count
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
            PrimaryQuestionChamp = ListView13.Items.Item(o)
            Nom = ListView15.Items.Item(r)
            ' The medium level reuses the easy template column 2 but closes the sentence with
            ' column 5.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionChamp.SubItems(2).Text & c & "m" & PrimaryQuestionChamp.SubItems(5).Text ' affichage de a question
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            masquer.Visible = False
            BtnOperation.Enabled = False ' validation de l'opération pour effectuer le calcul
            BtnReponse.Enabled = False ' validation du resultat
            NiveauFait.Enabled = False ' choix du niveau de difficulté
            Chrono.Visible = True
            Reponse2.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

        ' The expert level reverses the task: it gives the perimeter and expects the side length.
        If NiveauFait.SelectedIndex = 2 Then ' mode de difficulté expert
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Peri follows the same draw as c, from 5 to 1004 metres.
            Peri = (Int(1000 * (Rnd() + 0)) + 5) 'perimetre du carre
            ' The side is Peri / 4 rounded to two decimals. Peri = 10 gives 2.5, and VB turns the
            ' number into text with the current culture's decimal separator, so the expected
            ' string follows that culture.
            Tampon1Ok.Text = Math.Round(Peri / 4, 2) & "m"
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count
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
            PrimaryQuestionChamp = ListView13.Items.Item(o)
            Nom = ListView15.Items.Item(r)
            ' The expert sentence wraps the perimeter with template columns 7 and 8 instead of 2
            ' and 3.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionChamp.SubItems(7).Text & Peri & "m" & PrimaryQuestionChamp.SubItems(8).Text ' affichage de a question
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False ' validation de l'opération pour effectuer le calcul
            BtnReponse.Enabled = False ' validation du resultat
            NiveauFait.Enabled = False ' choix du niveau de difficulté
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' This runs on every Timer1 tick while a question is open. On the tick that brings Chrono to
    ''' zero, it reveals the expected answer, scores the round as missed, appends a record to
    ''' ListView1, rewrites the history file and unlocks the next question.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text holds a number as text. The late-bound subtraction converts it, removes one,
        ' and stores the result back as text.
        Chrono.Text -= 1
        ' The comparison is numeric, so "0" matches. Because the timer is stopped inside this
        ' block, the countdown does not continue below zero.
        If Chrono.Text = 0 Then
            If NiveauFait.SelectedIndex = 0 Then
                ' On timeout the expected answer is copied to ReponseOk. The record can then show
                ' it beside whatever the learner had typed, even if that is empty.
                ReponseOk.Text = Tampon1Ok.Text
                ' EnonceFait repeats the operation with the learner's text, and ReponseEnonce
                ' repeats it with the expected text. For c = 12 the expected line ends "12m x 4 =
                ' 48m".
                EnonceFait.Text = PrimaryQuestionChamp.SubItems(4).Text & c & "m" & " " & "x" & " " & "4 " & "=" & " " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionChamp.SubItems(10).Text & c & "m" & " " & "x" & " " & "4 " & "=" & " " & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' The area statement multiplies the side by itself. For c = 12 the expected line
                ' ends "12m x 12m = 144m²".
                EnonceFait.Text = PrimaryQuestionChamp.SubItems(6).Text & c & "m" & " " & "x" & " " & c & "m" & " " & "= " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionChamp.SubItems(11).Text & c & "m" & " " & "x" & " " & c & "m" & " " & "= " & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' The expert statement divides the perimeter by four. For Peri = 10 the expected
                ' line ends "10m/4 = 2.5m", with the separator as formatted above.
                EnonceFait.Text = PrimaryQuestionChamp.SubItems(9).Text & Peri & "m/4" & " " & "= " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionChamp.SubItems(12).Text & Peri & "m/4" & " " & "= " & ReponseOk.Text

            End If
            ' Stopping here ends the countdown, so Chrono stays at zero for the elapsed-time
            ' calculation below.
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True

            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False ' champ reponse 
            NiveauFait.Enabled = True
            ' A timeout always scores with the second ListView4 row, taking its observation from
            ' column 0 and its points from column 1.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Elapsed time is the starting value minus the remaining value. Chrono is 0 here, so
            ' Temps equals the full starting time.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches append the same row. It holds date, user, subject, lesson, level and
            ' question, then the encrypted learner and expected answers, the two statements,
            ' observation, time, points and the two secondary answer fields, for fifteen columns
            ' in all.
            If (ListView1.Items.Count = 0) Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)
                    Dim bytes1 As Byte()
                    ' The learner's answer is stored encrypted. Its UTF-8 bytes pass through DES,
                    ' and the cipher bytes are kept as Base64, so any reader of this column must
                    ' decrypt with the same key and IV.
                    bytes1 = Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim key As Byte()
                    ' DES takes an 8-byte key. These eight ASCII characters encode to exactly
                    ' eight UTF-8 bytes, and the same array is reused as the 8-byte IV.
                    key = Encoding.UTF8.GetBytes("abcde123")
                    Dim DCProvider1 As New DESCryptoServiceProvider
                    DCProvider1.Key = key
                    DCProvider1.IV = key
                    Dim ITransform1 As ICryptoTransform
                    ITransform1 = DCProvider1.CreateEncryptor
                    Dim rs1() As Byte
                    ' TransformFinalBlock applies the provider's default padding, so even an empty
                    ' answer produces one full 8-byte block.
                    rs1 = ITransform1.TransformFinalBlock(bytes1, 0, bytes1.Length)
                    reponseCoder = Convert.ToBase64String(rs1)
                    .SubItems.Add(reponseCoder)
                    Dim bytes2 As Byte()
                    ' The expected answer goes through the same encryption. The learner and
                    ' expected columns are therefore decoded the same way.
                    bytes2 = Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim key2 As Byte()
                    key2 = Encoding.UTF8.GetBytes("abcde123")
                    Dim DCProvider2 As New DESCryptoServiceProvider
                    DCProvider2.Key = key2
                    DCProvider2.IV = key2
                    Dim ITransform2 As ICryptoTransform
                    ITransform2 = DCProvider2.CreateEncryptor
                    Dim rs2() As Byte
                    rs2 = ITransform2.TransformFinalBlock(bytes2, 0, bytes2.Length)
                    reponseOkCoder = Convert.ToBase64String(rs2)
                    .SubItems.Add(reponseOkCoder)
                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reponse2.Text)
                    .SubItems.Add(Reponse2Ok.Text)
                End With
            Else
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)
                    Dim bytes1 As Byte()
                    bytes1 = Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim key As Byte()
                    key = Encoding.UTF8.GetBytes("abcde123")
                    Dim DCProvider1 As New DESCryptoServiceProvider
                    DCProvider1.Key = key
                    DCProvider1.IV = key
                    Dim ITransform1 As ICryptoTransform
                    ITransform1 = DCProvider1.CreateEncryptor
                    Dim rs1() As Byte
                    rs1 = ITransform1.TransformFinalBlock(bytes1, 0, bytes1.Length)
                    reponseCoder = Convert.ToBase64String(rs1)
                    .SubItems.Add(reponseCoder)
                    Dim bytes2 As Byte()
                    bytes2 = Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim key2 As Byte()
                    key2 = Encoding.UTF8.GetBytes("abcde123")
                    Dim DCProvider2 As New DESCryptoServiceProvider
                    DCProvider2.Key = key2
                    DCProvider2.IV = key2
                    Dim ITransform2 As ICryptoTransform
                    ITransform2 = DCProvider2.CreateEncryptor
                    Dim rs2() As Byte
                    rs2 = ITransform2.TransformFinalBlock(bytes2, 0, bytes2.Length)
                    reponseOkCoder = Convert.ToBase64String(rs2)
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
            ' Fields are reset for the next record. The date is refreshed, and the user name is
            ' read again from the login form.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' If Reponse held text, clearing it raises Reponse_TextChanged, which enables
            ' BtnReponse. The button is therefore disabled again only after this reset.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reponse2.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""
            ' Constructing the StreamWriter from a path overwrites textfile1, so the whole
            ' ListView1 history is rewritten on every timeout. Each row must carry at least
            ' fifteen columns, or reading column 14 throws.
            Dim sw As New StreamWriter(textfile1)
            For Each Item As ListViewItem In ListView1.Items
                ' Fields are joined with "|". A "|" inside any value, such as a question text,
                ' would add an extra field to that line.
                sw.WriteLine(Item.Text & "|" & Item.SubItems(1).Text & "|" & Item.SubItems(2).Text & "|" & Item.SubItems(3).Text & "|" & Item.SubItems(4).Text & "|" & Item.SubItems(5).Text & "|" & Item.SubItems(6).Text & "|" & Item.SubItems(7).Text & "|" & Item.SubItems(8).Text & "|" & Item.SubItems(9).Text & "|" & Item.SubItems(10).Text & "|" & Item.SubItems(11).Text & "|" & Item.SubItems(12).Text & "|" & Item.SubItems(13).Text & "|" & Item.SubItems(14).Text)
            Next
            ' Close flushes the buffered lines to disk and releases the file for the next rewrite.
            sw.Close()
            ' The answer button stays off until new text is typed. BtnOperation becomes available
            ' to start the next question, and NiveauFait was re-enabled above.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer box, including one made from code, makes the answer button
    ''' available.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
