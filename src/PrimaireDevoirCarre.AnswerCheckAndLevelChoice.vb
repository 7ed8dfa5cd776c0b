Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class PrimaireDevoirCarre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Side length of the square for levels 0 and 1, drawn from 5 to 1004. BtnReponse_Click reuses
    ''' it to build the statements.
    ''' </summary>
    Dim c As Integer
    ''' <summary>
    ''' Perimeter given at level 2, from 5 to 1004; the expected answer is this value divided by 4.
    ''' </summary>
    Dim Peri As Integer
    ''' <summary>
    ''' Index bounds redrawn each time a level is chosen, each as Int(bound * Rnd()).
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim z As Integer
    Dim p As Integer
    Dim q As Integer
    Dim k As Integer
    Dim m As Integer
    Dim n As Integer
    Dim x As Integer
    Dim u As Integer
    ''' <summary>
    ''' Last Base64 strings of the typed and expected answers, overwritten on each save.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String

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
    ''' <summary>
    ''' Tampon1Ok holds the expected answer while a question is open and is kept hidden so the
    ''' learner cannot read it.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Choosing a level starts a square question at once. It starts the countdown, draws a number,
    ''' stores the expected answer in Tampon1Ok and composes the question from a random ListView15
    ''' name and a random ListView13 row. NiveauFait stays locked until BtnReponse_Click releases
    ''' it. Setting SelectedIndex from code starts a question the same way.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then

            Timer1.Start()
            ' Row 0, column 2 of ListView4 is the starting number of seconds, also used later to
            ' compute the time spent.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Int(1000 * Rnd()) is 0 to 999, so c runs from 5 to 1004 and is never below 5.
            c = Int(1000 * (Rnd() + 0)) + 5
            ' Level 0 asks for the perimeter: c = 12 gives "48m". The unit is part of the expected
            ' text, so the typed answer must include it to match.
            Tampon1Ok.Text = c * 4 & "m"
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            ' o and r take the full count rather than Count - 1, so Int(o * Rnd()) covers every
            ' row index: with 4 rows it gives 0 to 3. An empty list gives 0, and Items(0) throws.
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
            QuestionChamp = ListView13.Items(o)
            Nom = ListView15.Items(r)
            ' The question joins the name, column 2, the side with its unit, and column 3 of the
            ' ListView13 row. Concatenation adds no spaces, so the column texts must carry their
            ' own.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionChamp.SubItems(2).Text & c & "m" & QuestionChamp.SubItems(3).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Nombre2.Visible = True
            ' The answer buffers are hidden before the question is shown.
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' NiveauFait stays locked during the question; BtnReponse_Click re-enables it once the
            ' answer is judged.
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start() 'on dmrre le chrono
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            c = Int(1000 * (Rnd() + 0)) + 5
            ' Level 1 asks for the area: c = 12 gives "144m²", including the superscript two,
            ' which must be typed exactly.
            Tampon1Ok.Text = c * c & "m²"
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
            QuestionChamp = ListView13.Items(o)
            Nom = ListView15.Items(r)
            ' Same layout as level 0, but with column 5 as the closing text.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionChamp.SubItems(2).Text & c & "m" & QuestionChamp.SubItems(5).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            Reponse2.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start() 'on dmrre le chrono
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Level 2 gives the perimeter and asks for the side.
            Peri = Int(1000 * (Rnd() + 0)) + 5
            ' Math.Round(Peri / 4, 2) keeps at most two decimals: Peri 13 gives 3.25 and Peri 10
            ' gives 2.5. The number is turned into text with the current culture, so the decimal
            ' separator the learner must type, point or comma, depends on it.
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
            QuestionChamp = ListView13.Items(o)
            Nom = ListView15.Items(r)
            ' Columns 7 and 8 frame the perimeter for this level.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionChamp.SubItems(7).Text & Peri & "m" & QuestionChamp.SubItems(8).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Judges the typed answer against the expected one by exact text comparison, shows the result,
    ''' records it in ListView1 and rewrites textfile1. Each level block sets the remark, points and
    ''' time; the shared checks after them re-enable BtnOperation and NiveauFait.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If NiveauFait.SelectedIndex = 0 Then
            ' ReponseOk is filled first because the statements and the shared checks below compare
            ' against it.
            ReponseOk.Text = Tampon1Ok.Text
            ' Column 4 introduces the worked statement: with c = 12 and the answer "48m", it ends
            ' "12m x 4 = 48m". ReponseEnonce uses column 10 and the expected answer.
            EnonceFait.Text = QuestionChamp.SubItems(4).Text & c & "m x 4 = " & Reponse.Text
            ReponseEnonce.Text = QuestionChamp.SubItems(10).Text & c & "m x 4 = " & ReponseOk.Text
            ' The comparison is literal and case-sensitive: "48 m" or "48" does not match "48m".
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop() 'si reponse juste , on arrete tout!!
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Nombre2.Visible = True
                ' Row 0 of ListView4 gives the remark and points for a right answer; row 1 gives
                ' those for a wrong one.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' CDbl converts both texts, so a start of 60 with 45 left records 15 seconds.
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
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
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
            End If
        End If

        If NiveauFait.SelectedIndex = 1 Then 'si le niveau est 1
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 1 statements repeat the side twice, e.g. "12m x 12m = 144m²".
            EnonceFait.Text = QuestionChamp.SubItems(6).Text & c & "m x " & c & "m = " & Reponse.Text
            ReponseEnonce.Text = QuestionChamp.SubItems(11).Text & c & "m x " & c & "m = " & ReponseOk.Text
            If Reponse.Text = Tampon1Ok.Text Then 'si c'est trouve
                Timer1.Stop() 'si reponse juste , on arrete tout!!
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
            End If
            If Reponse.Text <> Tampon1Ok.Text Then 'c'est rate
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
            End If
        End If

        If NiveauFait.SelectedIndex = 2 Then 'si le niveau est 2
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 2 statements show the division, e.g. "13m/4 = 3.25m".
            EnonceFait.Text = QuestionChamp.SubItems(9).Text & Peri & "m/4 = " & Reponse.Text
            ReponseEnonce.Text = QuestionChamp.SubItems(12).Text & Peri & "m/4 = " & ReponseOk.Text
            ' Compares with ReponseOk, which equals Tampon1Ok after the assignment above, so the
            ' test matches the other levels.
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop() 'si reponse juste , on arrete tout!!
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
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
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
            End If
        End If
        ' This shared check repeats the outcome display for every level and also re-enables
        ' BtnOperation and NiveauFait, which the level blocks leave disabled.
        If (Reponse.Text = ReponseOk.Text) Then 'si reponse juste , on arrete tout!!
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
        End If
        If (Reponse.Text <> ReponseOk.Text) Then 'dabord si reponse fausse 
            Timer1.Stop() 'on arrete tout
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
            Reponse.Enabled = False
        End If
        'on passe maintenant à la sauvegarde
        If ListView1.Items.Count = 0 Then ' si la listview du bas est vide
            ' Both branches append one 15-cell row: date, user, subject, lesson, level, question,
            ' coded answer, coded expected answer, both statements, remark, time, points, Reponse2
            ' and Reponse2Ok.
            Dim lvItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text) 'on ajoute une ligne dans la liste
            ' ajoute les sous-éléments 
            lvItem.SubItems.Add(NomUtilisateur.Text) 'on ajoute donc les sous-items
            lvItem.SubItems.Add(MatiereFait.Text)
            lvItem.SubItems.Add(LessonFait.Text)
            lvItem.SubItems.Add(NiveauFait.Text)
            lvItem.SubItems.Add(OperationFait.Text)

            ' on va coder notre réponse
            Dim reponseByte As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            ' DES, in its default CBC mode with PKCS7 padding, needs an 8-byte key and IV. The
            ' eight-character ASCII string gives exactly 8 UTF-8 bytes and serves as both.
            Dim cleByte As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim desCrypto As New DESCryptoServiceProvider()
            desCrypto.Key = cleByte
            desCrypto.IV = cleByte
            ' Crytage vers string
            Dim crypteurDES As ICryptoTransform = desCrypto.CreateEncryptor
            Dim reponseCrypte As Byte() = crypteurDES.TransformFinalBlock(reponseByte, 0, reponseByte.Length)
            ' A 3-byte answer such as "48m" pads to one 8-byte block, giving a 12-character Base64
            ' string with no '|' in it.
            reponseCoder = Convert.ToBase64String(reponseCrypte)
            lvItem.SubItems.Add(reponseCoder)

            ' On va coder la réponse juste
            Dim reponseByte1 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            ' A separate provider with the same key and IV codes the expected answer, so identical
            ' texts give identical strings.
            Dim cleByte1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim desCrypto1 As New DESCryptoServiceProvider()
            desCrypto1.Key = cleByte1
            desCrypto1.IV = cleByte1
            ' Crytage vers string
            Dim crypteurDES1 As ICryptoTransform = desCrypto1.CreateEncryptor
            Dim reponseCrypte1 As Byte() = crypteurDES1.TransformFinalBlock(reponseByte1, 0, reponseByte1.Length)
            reponseOkCoder = Convert.ToBase64String(reponseCrypte1)
            lvItem.SubItems.Add(reponseOkCoder)
            lvItem.SubItems.Add(EnonceFait.Text)
            lvItem.SubItems.Add(ReponseEnonce.Text)
            lvItem.SubItems.Add(Observation.Text)
            lvItem.SubItems.Add(Temps.Text)
            lvItem.SubItems.Add(Point.Text)
            lvItem.SubItems.Add(Reponse2.Text)
            lvItem.SubItems.Add(Reponse2Ok.Text)
            lvItem = Nothing
        Else
            ' Same row layout and coding as the branch above.
            Dim lvItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text) 'on ajoute une ligne dans la liste
            ' ajoute les sous-éléments 
            lvItem.SubItems.Add(NomUtilisateur.Text) 'on ajoute donc les sous-items
            lvItem.SubItems.Add(MatiereFait.Text)
            lvItem.SubItems.Add(LessonFait.Text)
            lvItem.SubItems.Add(NiveauFait.Text)
            lvItem.SubItems.Add(OperationFait.Text)

            ' on va coder notre réponse
            Dim reponseByte As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim cleByte As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim desCrypto As New DESCryptoServiceProvider()
            desCrypto.Key = cleByte
            desCrypto.IV = cleByte
            ' Crytage vers string
            Dim crypteurDES As ICryptoTransform = desCrypto.CreateEncryptor
            Dim reponseCrypte As Byte() = crypteurDES.TransformFinalBlock(reponseByte, 0, reponseByte.Length)
            reponseCoder = Convert.ToBase64String(reponseCrypte)
            lvItem.SubItems.Add(reponseCoder)

            ' On va coder la réponse juste
            Dim reponseByte1 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim cleByte1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim desCrypto1 As New DESCryptoServiceProvider()
            desCrypto1.Key = cleByte1
            desCrypto1.IV = cleByte1
            ' Crytage vers string
            Dim crypteurDES1 As ICryptoTransform = desCrypto1.CreateEncryptor
            Dim reponseCrypte1 As Byte() = crypteurDES1.TransformFinalBlock(reponseByte1, 0, reponseByte1.Length)
            reponseOkCoder = Convert.ToBase64String(reponseCrypte1)
            lvItem.SubItems.Add(reponseOkCoder)
            lvItem.SubItems.Add(EnonceFait.Text)
            lvItem.SubItems.Add(ReponseEnonce.Text)
            lvItem.SubItems.Add(Observation.Text)
            lvItem.SubItems.Add(Temps.Text)
            lvItem.SubItems.Add(Point.Text)
            lvItem.SubItems.Add(Reponse2.Text)
            lvItem.SubItems.Add(Reponse2Ok.Text)
            lvItem = Nothing
        End If
        ' With the row stored, the date is refreshed and the user name is reread from the
        ' Identification form for the next record.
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
        Reponse2Ok.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' This constructor overwrites textfile1, so the file is rebuilt from all ListView1 rows,
        ' one '|'-separated line of 15 fields per row.
        Dim file As New System.IO.StreamWriter(textfile1)
        For Each itm As ListViewItem In ListView1.Items
            file.WriteLine(itm.Text & "|" & itm.SubItems(1).Text & "|" & itm.SubItems(2).Text & "|" & itm.SubItems(3).Text & "|" & itm.SubItems(4).Text & "|" & itm.SubItems(5).Text & "|" & itm.SubItems(6).Text & "|" & itm.SubItems(7).Text & "|" & itm.SubItems(8).Text & "|" & itm.SubItems(9).Text & "|" & itm.SubItems(10).Text & "|" & itm.SubItems(11).Text & "|" & itm.SubItems(12).Text & "|" & itm.SubItems(13).Text & "|" & itm.SubItems(14).Text)
        Next
        ' Close flushes the buffered lines and releases the file.
        file.Close()
        ' With BtnReponse off, a second click cannot add another row for the same question.
        BtnReponse.Enabled = False
    End Sub
End Class
