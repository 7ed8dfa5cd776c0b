Imports System
Imports System.IO
Imports System.Drawing
Imports System.Text
Imports System.Math
Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirRectangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts one timed rectangle exercise whose kind follows NiveauFait. Index 0 is the perimeter,
    ''' with the answer (L + l) x 2. Index 1 is the area, L x l. Index 2 gives the perimeter and
    ''' length and asks for the width, (P/2) - L. Each branch draws the sides, stores the expected
    ''' answer in the hidden Tampon1Ok, builds the question text and locks the controls. Timer1_Tick
    ''' later reads Tampon1Ok, Longueur, Largeur, Peri and PrimaryQuestionRectangle to write the
    ''' correction, so those must be set here before the timer's first tick.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If (NiveauFait.SelectedIndex = 0) Then
            Dim k0 As Integer
            ' The countdown starts from the value in row 0, column 2 of ListView4. Timer1_Tick
            ' subtracts elapsed time from that same cell, so the two must stay in step.
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            ' Randomize reseeds Rnd from the system timer, so each click draws different
            ' dimensions.
            Randomize()
            ' Int(25 * Rnd) gives 0..24, so lon is 10..34. Int(200 * Rnd) gives 0..199, so lar is
            ' 35..234. Because lar always exceeds lon, Largeur = lar - lon is at least 1 and
            ' smaller than Longueur. For example, lon = 20 and lar = 100 give Longueur 120 and
            ' Largeur 80.
            lon = Int(25 * (Rnd() + 0)) + 10
            lar = Int(200 * (Rnd() + 0)) + 35
            Longueur = (lar + lon).ToString
            Largeur = (lar - lon).ToString
            ' Tampon1Ok holds the expected answer with its unit. It stays hidden and is copied
            ' into ReponseOk only when the countdown ends.
            Tampon1Ok.Text = ((Longueur + Largeur) * 2) & "m"
            ' Each counter starts at a row count and is then scaled by Rnd to a random row index.
            ' Only i (ListView5, the question wording) and r (ListView15, the opening phrase) are
            ' used afterwards here.
            i = ListView5.Items.Count ' périmètre
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k0 = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1
            'Génération d'une valeur aléatoire i
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k0 = Int(k0 * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            ' Se positionner sur l’élément i de la ListView
            PrimaryQuestionRectangle = ListView5.Items(i)
            Nom = ListView15.Items(r)
            ' The question joins the opening phrase, the wording fragments and the two side
            ' lengths, each followed by "m".
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionRectangle.SubItems(0).Text & Longueur & "m" & PrimaryQuestionRectangle.SubItems(1).Text & Largeur & "m" & PrimaryQuestionRectangle.SubItems(2).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' BtnOperation is disabled so a new question cannot replace the running one.
            ' NiveauFait is locked because Timer1_Tick picks its correction branch from
            ' SelectedIndex, and a change mid-question would pair the wrong formula with these
            ' values. BtnReponse stays off until Reponse_TextChanged turns it on.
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
            ' The previous answer, the expected answer and both input boxes are cleared so nothing
            ' from the last exercise shows through.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If
        If (NiveauFait.SelectedIndex = 1) Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            lon = Int(25 * (Rnd() + 0)) + 10
            lar = Int(200 * (Rnd() + 0)) + 35
            Longueur = (lar + lon).ToString
            Largeur = (lar - lon).ToString
            ' At the area level, multiplying the two side lengths gives the expected answer, with
            ' the unit m². With Longueur 120 and Largeur 80, Tampon1Ok reads 9600m².
            Tampon1Ok.Text = ((Longueur * Largeur) & "m²")
            i = ListView5.Items.Count ' périmètre
            y = ListView6.Items.Count - 1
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
            'Génération d'une valeur aléatoire i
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
            ' Se positionner sur l’élément i de la ListView
            PrimaryQuestionRectangle = ListView5.Items(i)
            Nom = ListView15.Items(r)
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionRectangle.SubItems(0).Text & Longueur & "m" & PrimaryQuestionRectangle.SubItems(1).Text & Largeur & "m" & PrimaryQuestionRectangle.SubItems(5).Text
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
        If (NiveauFait.SelectedIndex = 2) Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            lon = Int(25 * (Rnd() + 0)) + 10
            lar = Int(200 * (Rnd() + 0)) + 35
            Longueur = (lar + lon).ToString
            Largeur = (lar - lon).ToString
            ' At this level the question gives the perimeter Peri and the length, and the expected
            ' answer is the width, Largeur. Peri is kept so the correction can show (Peri/2) -
            ' Longueur.
            Peri = (Longueur + Largeur) * 2
            Tampon1Ok.Text = (Largeur) & "m"
            i = ListView5.Items.Count ' périmètre
            y = ListView6.Items.Count - 1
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
            'Génération d'une valeur aléatoire i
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
            ' Se positionner sur l’élément i de la ListView
            PrimaryQuestionRectangle = ListView5.Items(i)
            Nom = ListView15.Items(r)
            ' At this level the question shows Peri and Longueur, taken from columns 8, 12 and 9
            ' instead of the side-length wording.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionRectangle.SubItems(8).Text & Peri & "m" & PrimaryQuestionRectangle.SubItems(12).Text & Longueur & "m" & PrimaryQuestionRectangle.SubItems(9).Text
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
    ''' Runs on every timer tick. It decrements the countdown in Chrono and, when it reaches 0, ends
    ''' the exercise. It reveals the expected answer and writes both the pupil's statement and the
    ''' corrected statement for the current level. It then appends a result row to ListView1 and
    ''' rewrites the whole of ListView1 to textfile1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is a string. VB converts it to a number for the subtraction and back to text
        ' for the assignment and the comparison with 0.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            If (NiveauFait.SelectedIndex = 0) Then
                ' Every level reveals Tampon1Ok. The levels differ only in the ListView5 columns
                ' and in the formula spelled out in the two statements.
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = PrimaryQuestionRectangle.SubItems(3).Text & "(" & Longueur & "m + " & Largeur & "m) x 2 = " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionRectangle.SubItems(4).Text & "(" & Longueur & "m + " & Largeur & "m) x 2 = " & ReponseOk.Text
            End If
            If (NiveauFait.SelectedIndex = 1) Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = PrimaryQuestionRectangle.SubItems(6).Text & Longueur & "m x " & Largeur & "m = " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionRectangle.SubItems(7).Text & Longueur & "m x " & Largeur & "m = " & ReponseOk.Text
            End If
            If (NiveauFait.SelectedIndex = 2) Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = PrimaryQuestionRectangle.SubItems(10).Text & "(" & Peri & "m/2) - " & Longueur & "m = " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionRectangle.SubItems(11).Text & "(" & Peri & "m/2) - " & Longueur & "m = " & ReponseOk.Text
            End If

            ' The timer is stopped before anything else touches the UI, so this block cannot run a
            ' second time for the same question.
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' ListView4 row 1 supplies the observation text and the points recorded for a
            ' timed-out answer.
            Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
            ' Time spent is the starting value minus what remains on Chrono. Because this block
            ' only runs at 0, it equals the full allotted time.
            Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text
            If ListView1.Items.Count = 0 Then
                ' Each result row has the item text plus 14 sub-items, in this order: date, user,
                ' subject, lesson, level, question, encoded answer, encoded expected answer, pupil
                ' statement, corrected statement, observation, time, points, and the second answer
                ' with its expected value. The export loop below reads indices 1 through 14, so
                ' this layout and the loop must change together.
                Dim newItem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                newItem.SubItems.Add(NomUtilisateur.Text)
                newItem.SubItems.Add(MatiereFait.Text)
                newItem.SubItems.Add(LessonFait.Text)
                newItem.SubItems.Add(NiveauFait.Text)
                newItem.SubItems.Add(OperationFait.Text)
                Dim tampon1 As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim cle1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                ' DES takes a 64-bit key and IV, and the same byte array fills both. The same
                ' input therefore always produces the same Base64 text. The pupil's answer and the
                ' expected answer are each encrypted this way before being stored in the row.
                Dim dec As New DESCryptoServiceProvider()
                dec.Key = cle1 : dec.IV = cle1
                Dim enc As ICryptoTransform = dec.CreateEncryptor()
                ' et ici tu chiffres le tableau d'octets et tu récupères le résultat dans un autre tableau d'octets
                Dim retu1 As Byte() = enc.TransformFinalBlock(tampon1, 0, tampon1.Length)
                ' Base64 turns the encrypted bytes into text that fits a ListView cell and a
                ' pipe-separated line. The padded cipher block output never contains "|".
                reponseCoder = Convert.ToBase64String(retu1)
                newItem.SubItems.Add(reponseCoder)
                Dim tampon11 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cle11 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim dec1 As New DESCryptoServiceProvider()
                dec1.Key = cle11 : dec1.IV = cle11
                Dim enc1 As ICryptoTransform = dec1.CreateEncryptor()
                ' et ici tu chiffres le tableau d'octets et tu récupères le résultat dans un autre tableau d'octets
                Dim retu11 As Byte() = enc1.TransformFinalBlock(tampon11, 0, tampon11.Length)
                reponseOkCoder = Convert.ToBase64String(retu11)
                newItem.SubItems.Add(reponseOkCoder)
                newItem.SubItems.Add(EnonceFait.Text)
                newItem.SubItems.Add(ReponseEnonce.Text)
                newItem.SubItems.Add(Observation.Text)
                newItem.SubItems.Add(Temps.Text)
                newItem.SubItems.Add(Point.Text)
                newItem.SubItems.Add(Reponse2.Text)
                newItem.SubItems.Add(Reponse2Ok.Text)
                newItem = Nothing
            Else
                Dim newItem1 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                newItem1.SubItems.Add(NomUtilisateur.Text)
                newItem1.SubItems.Add(MatiereFait.Text)
                newItem1.SubItems.Add(LessonFait.Text)
                newItem1.SubItems.Add(NiveauFait.Text)
                newItem1.SubItems.Add(OperationFait.Text)
                Dim tampon2 As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim cle2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim dec2 As New DESCryptoServiceProvider()
                dec2.Key = cle2 : dec2.IV = cle2
                Dim enc2 As ICryptoTransform = dec2.CreateEncryptor()
                ' et ici tu chiffres le tableau d'octets et tu récupères le résultat dans un autre tableau d'octets
                Dim retu2 As Byte() = enc2.TransformFinalBlock(tampon2, 0, tampon2.Length)
                reponseCoder = Convert.ToBase64String(retu2)
                newItem1.SubItems.Add(reponseCoder)
                Dim tampon22 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cle22 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim dec22 As New DESCryptoServiceProvider()
                dec22.Key = cle22 : dec22.IV = cle22
                Dim enc22 As ICryptoTransform = dec22.CreateEncryptor()
                ' et ici tu chiffres le tableau d'octets et tu récupères le résultat dans un autre tableau d'octets
                Dim retu22 As Byte() = enc22.TransformFinalBlock(tampon22, 0, tampon22.Length)
                reponseOkCoder = Convert.ToBase64String(retu22)
                newItem1.SubItems.Add(reponseOkCoder)
                newItem1.SubItems.Add(EnonceFait.Text)
                newItem1.SubItems.Add(ReponseEnonce.Text)
                newItem1.SubItems.Add(Observation.Text)
                newItem1.SubItems.Add(Temps.Text)
                newItem1.SubItems.Add(Point.Text)
                newItem1.SubItems.Add(Reponse2.Text)
                newItem1.SubItems.Add(Reponse2Ok.Text)
                newItem1 = Nothing
            End If
            ' vider textbox
            DateDuJour.Text = DateTime.Now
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
            ' exporter les données du ListView dans un fichier .txt
            Dim fichier1 As New StreamWriter(textfile1)
            For Each item11 As ListViewItem In ListView1.Items
                fichier1.WriteLine(item11.Text & "|" & item11.SubItems(1).Text & "|" & item11.SubItems(2).Text & "|" & item11.SubItems(3).Text & "|" & item11.SubItems(4).Text & "|" & item11.SubItems(5).Text & "|" & item11.SubItems(6).Text & "|" & item11.SubItems(7).Text & "|" & item11.SubItems(8).Text & "|" & item11.SubItems(9).Text & "|" & item11.SubItems(10).Text & "|" & item11.SubItems(11).Text & "|" & item11.SubItems(12).Text & "|" & item11.SubItems(13).Text & "|" & item11.SubItems(14).Text)
            Next
            ' Closing flushes and releases textfile1. If it were skipped, lines could be lost and
            ' the next export could fail on the open file.
            fichier1.Close()
            BtnReponse.Enabled = False
            ' Only the end of the countdown re-enables BtnOperation, so a new question can only be
            ' started after the previous one has been recorded.
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Typing in Reponse enables BtnReponse. BtnOperation_Click disables it when a question starts,
    ''' so the pupil can submit only after entering something.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
