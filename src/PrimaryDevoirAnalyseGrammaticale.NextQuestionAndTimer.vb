Partial Public Class PrimaryDevoirAnalyseGrammaticale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts one timed question for the level chosen in NiveauFait. Each of the three level blocks
    ''' starts the countdown, draws the numbers and a question row from ListView5, resets the result
    ''' display and locks the controls until Timer1_Tick ends the round. The blocks are separate
    ''' Ifs, not ElseIf, so when no level is selected (SelectedIndex -1) the click does nothing.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        '----------------------------------------------------------------------------------> Création des objets pour les opérations de calculs----------------------------------------------------------------------------------
        If NiveauFait.SelectedIndex = 0 Then
            ' The timer starts before Chrono is filled; this works because a tick is only handled
            ' after this handler returns, and by then Chrono holds the allotted time.
            Timer1.Start()
            ' The allotted time comes from row 0, column 2 of ListView4, so ListView4 must contain
            ' that row before any question can start. Timer1_Tick counts this value down and later
            ' subtracts from it to get the time used.
            Chrono.Text = ListView4.Items(0).SubItems.Item(2).Text
            Randomize()
            Dim multiplicateur As Integer
            ' Int of 20 times a value in [0,1) gives a whole multiplier from 0 to 19.
            multiplicateur = Int(20 * (Rnd() + 0))
            ' Nombre2 runs from 1 to 100; the +1 keeps it from ever being zero.
            Nombre2.Text = CStr(Int(100 * (Rnd() + 0)) + 1)
            Nombre1.Text = CDbl(Nombre2.Text) * multiplicateur
            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            multiplicateur = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1
            d = ListView17.Items.Count - 1
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            multiplicateur = Int(multiplicateur * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            d = Int(d * (Rnd() + 0))
            ' The chosen row is kept in QuestionLettreMot because Timer1_Tick reads its statement
            ' column when time runs out. At this level, column 0 is the question, column 1 the
            ' expected answer and column 2 the statement prefix.
            QuestionLettreMot = ListView5.Items(i)
            OperationFait.Text = QuestionLettreMot.SubItems(0).Text
            ' The expected answer stays in Tampon1Ok and is copied into ReponseOk only when the
            ' time is up, so it stays hidden while the pupil answers.
            Tampon1Ok.Text = QuestionLettreMot.SubItems(1).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' NiveauFait stays locked while the question runs, because Timer1_Tick chooses the
            ' statement column by reading the current SelectedIndex.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' At this level the remainder field is hidden, because the two numbers divide exactly.
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            ' Clearing a non-empty Reponse raises Reponse_TextChanged, which enables BtnReponse
            ' again.
            Reponse.Text = ""
            Reste.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems.Item(2).Text
            Randomize()
            ' At this level and the next, Nombre1 is any whole number from 0 to 9999, so the
            ' division can leave a remainder.
            Nombre1.Text = CStr(Int(10000 * (Rnd() + 0)))
            Nombre2.Text = CStr(Int(100 * (Rnd() + 0)) + 1)
            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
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
            ' At this level the question, answer and statement prefix come from columns 3, 4 and 5
            ' of the same ListView5 row.
            QuestionLettreMot = ListView5.Items(i)
            OperationFait.Text = QuestionLettreMot.SubItems(3).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(4).Text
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
            ' Only this level shows Reste, so the pupil can type the remainder.
            Reste.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems.Item(2).Text
            Randomize()
            Nombre1.Text = CStr(Int(10000 * (Rnd() + 0)))
            Nombre2.Text = CStr(Int(100 * (Rnd() + 0)) + 1)
            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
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
            QuestionLettreMot = ListView5.Items(i)
            ' At the third level the question text joins column 7 and then column 6, the expected
            ' answer is column 8 and the prefix is column 9.
            OperationFait.Text = QuestionLettreMot.SubItems(7).Text & QuestionLettreMot.SubItems(6).Text
            Tampon1Ok.Text = QuestionLettreMot.SubItems(8).Text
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
    ''' Each tick subtracts 1 from Chrono.Text, which goes through Visual Basic's implicit
    ''' string-to-number conversion. When it reaches 0, the timer stops, the correction is shown, a
    ''' 15-cell result row is added to ListView1 and the whole list is written to textfile1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '-------------------------------------------------------------------------------------> CODE POUR FAIRE FONCTIONNER LE CHRONO
        '----------------------------------------------------------------------------------> On enlève 1 à chaque TICK de la TIMER, il a pour vitesse, ici, une seconde
        Chrono.Text -= 1
        ' The comparison is numeric, so "0" matches, and the block runs once because the timer is
        ' stopped right after.
        If Chrono.Text = 0 Then
            '-------------------------------------------------------------------------------> Chrono.Text détermine le temps attribué au calcul
            Timer1.Stop()
            ' The statement prefix column follows the level that was chosen: column 2, 5 or 9.
            ' These are the same columns that the click handler paired with the question.
            If NiveauFait.SelectedIndex = 0 Then
                '---------------------------------------------------------------------------------> Le temps est écoulé, on arrête la minuteur
                ReponseOk.Text = Tampon1Ok.Text
                ' EnonceFait puts the prefix in front of the pupil's answer, and ReponseEnonce
                ' puts the same prefix in front of the expected answer, so the two sentences can
                ' be compared side by side.
                EnonceFait.Text = (QuestionLettreMot.SubItems.Item(2).Text) & Reponse.Text
                ReponseEnonce.Text = (QuestionLettreMot.SubItems.Item(2).Text) & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                '---------------------------------------------------------------------------------> Le temps est écoulé, on arrête la minuteur
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = (QuestionLettreMot.SubItems.Item(5).Text) & Reponse.Text
                ReponseEnonce.Text = (QuestionLettreMot.SubItems.Item(5).Text) & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                '---------------------------------------------------------------------------------> Le temps est écoulé, on arrête la minuteur
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = (QuestionLettreMot.SubItems.Item(9).Text) & Reponse.Text
                ReponseEnonce.Text = (QuestionLettreMot.SubItems.Item(9).Text) & ReponseOk.Text
            End If
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' The observation and points come from row 1 of ListView4, so that list needs at least
            ' two rows.
            Observation.Text = ListView4.Items(1).SubItems.Item(0).Text
            Point.Text = ListView4.Items(1).SubItems.Item(1).Text
            ' The time used is the starting time minus what is left. Since Chrono is 0 here, a
            ' start of 30 gives 30.
            Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text
            If ListView1.Items.Count = 0 Then
                Dim lv1titem2 As ListViewItem = _
                ListView1.Items.Add(DateDuJour.Text)
                lv1titem2.SubItems.Add(NomUtilisateur.Text)
                lv1titem2.SubItems.Add(MatiereFait.Text)
                lv1titem2.SubItems.Add(LessonFait.Text)
                lv1titem2.SubItems.Add(NiveauFait.Text)
                lv1titem2.SubItems.Add(OperationFait.Text)
                '----------------------------------------------> CODE POUR FAIRE ÉCRIRE LA CORRECTION DANS LE FICHIER .INI
                Dim reponseCodage As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                ' This string encodes to 8 bytes in UTF-8, which is the key size DES needs. The
                ' same bytes are set as both Key and IV.
                Dim reponsekey() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()
                des.Key = reponsekey
                des.IV = reponsekey
                Dim trans1 As System.Security.Cryptography.ICryptoTransform = des.CreateEncryptor()
                ' TransformFinalBlock pads the answer to a whole 8-byte block with the provider's
                ' default padding and encrypts it with the default CBC mode. A 3-byte answer such
                ' as "125" becomes 8 bytes, which is 12 Base64 characters. An empty answer also
                ' becomes one block.
                Dim ReponseEnfin As Byte() = trans1.TransformFinalBlock(reponseCodage, 0, reponseCodage.Length)
                ' Base64 turns the encrypted bytes into text that can sit in a ListView cell and
                ' on a line of the text file.
                reponseCoder = System.Convert.ToBase64String(ReponseEnfin)
                lv1titem2.SubItems.Add(reponseCoder)
                ' The expected answer is encrypted the same way. With a fixed key and IV, equal
                ' answers always give the same Base64 text.
                Dim reponseOkCodage As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim reponseOkkey() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des2 As New System.Security.Cryptography.DESCryptoServiceProvider()
                des2.Key = reponseOkkey
                des2.IV = reponseOkkey
                Dim trans2 As System.Security.Cryptography.ICryptoTransform = des2.CreateEncryptor()
                Dim ReponseOkEnfin As Byte() = trans2.TransformFinalBlock(reponseOkCodage, 0, reponseOkCodage.Length)
                reponseOkCoder = System.Convert.ToBase64String(ReponseOkEnfin)
                lv1titem2.SubItems.Add(reponseOkCoder)
                lv1titem2.SubItems.Add(EnonceFait.Text)
                lv1titem2.SubItems.Add(ReponseEnonce.Text)
                lv1titem2.SubItems.Add(Observation.Text)
                lv1titem2.SubItems.Add(Temps.Text)
                lv1titem2.SubItems.Add(Point.Text)
                lv1titem2.SubItems.Add(Reste.Text)
                lv1titem2.SubItems.Add(ResteOk.Text)
                '---------------------------------------------------------------> CONFIGURATION POUR ÉCRIRE DANS LE FICHIER .ini
                lv1titem2 = Nothing
            Else
                Dim lv1titem As ListViewItem = _
                ListView1.Items.Add(DateDuJour.Text)
                lv1titem.SubItems.Add(NomUtilisateur.Text)
                lv1titem.SubItems.Add(MatiereFait.Text)
                lv1titem.SubItems.Add(LessonFait.Text)
                lv1titem.SubItems.Add(NiveauFait.Text)
                lv1titem.SubItems.Add(OperationFait.Text)
                '----------------------------------------------> CODE POUR FAIRE ÉCRIRE LA CORRECTION DANS LE FICHIER .INI
                Dim reponseCodage As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                ' The same encryption as the first branch, applied to this branch's row.
                Dim reponsekey() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()
                des.Key = reponsekey
                des.IV = reponsekey
                Dim trans1 As System.Security.Cryptography.ICryptoTransform = des.CreateEncryptor()
                Dim ReponseEnfin As Byte() = trans1.TransformFinalBlock(reponseCodage, 0, reponseCodage.Length)
                reponseCoder = System.Convert.ToBase64String(ReponseEnfin)
                lv1titem.SubItems.Add(reponseCoder)
                Dim reponseOkCodage As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim reponseOkkey() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des2 As New System.Security.Cryptography.DESCryptoServiceProvider()
                des2.Key = reponseOkkey
                des2.IV = reponseOkkey
                Dim trans2 As System.Security.Cryptography.ICryptoTransform = des2.CreateEncryptor()
                Dim ReponseOkEnfin As Byte() = trans2.TransformFinalBlock(reponseOkCodage, 0, reponseOkCodage.Length)
                reponseOkCoder = System.Convert.ToBase64String(ReponseOkEnfin)
                lv1titem.SubItems.Add(reponseOkCoder)
                lv1titem.SubItems.Add(EnonceFait.Text)
                lv1titem.SubItems.Add(ReponseEnonce.Text)
                lv1titem.SubItems.Add(Observation.Text)
                lv1titem.SubItems.Add(Temps.Text)
                lv1titem.SubItems.Add(Point.Text)
                lv1titem.SubItems.Add(Reste.Text)
                lv1titem.SubItems.Add(ResteOk.Text)
                '---------------------------------------------------------------> CONFIGURATION POUR ÉCRIRE DANS LE FICHIER .ini
                lv1titem = Nothing
            End If
            ' The date and user name are refreshed for the next row. These fields are read only
            ' after the current row has already copied them.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            ' The question fields are cleared only after their values have been copied into the
            ' ListView1 row.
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
            '-------> FERME LA TIMER QUI DÉTRMINE LE TEMPS ATTRIBUE, EFFACE LES DONNEES 
            Dim sw As IO.StreamWriter
            ' The writer is opened without append, so the file is rewritten each time with every
            ' row of ListView1, not just the new one.
            sw = New IO.StreamWriter(textfile1)
            ' Each row becomes one line of 15 cells joined by "|". A "|" inside any cell would
            ' shift the columns of that line for anything that splits on it.
            For Each ListViewItem As ListViewItem In ListView1.Items
                '----------------------------------------------------------------------------> CODE POUR FAIRE ÉCRIRE DANS LE FICHIER .INI
                sw.WriteLine(ListViewItem.Text & "|" & ListViewItem.SubItems(1).Text & "|" & ListViewItem.SubItems(2).Text & "|" & ListViewItem.SubItems(3).Text & "|" & ListViewItem.SubItems(4).Text & "|" & ListViewItem.SubItems(5).Text & "|" & ListViewItem.SubItems(6).Text & "|" & ListViewItem.SubItems(7).Text & "|" & ListViewItem.SubItems(8).Text & "|" & ListViewItem.SubItems(9).Text & "|" & ListViewItem.SubItems(10).Text & "|" & ListViewItem.SubItems(11).Text & "|" & ListViewItem.SubItems(12).Text & "|" & ListViewItem.SubItems(13).Text & "|" & ListViewItem.SubItems(14).Text)
            Next
            ' Closing the writer flushes the lines and releases the file before the next round.
            sw.Close()
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Any change to the answer text enables BtnReponse, including a change made by the code and
    ''' not by typing.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
