Partial Public Class PrimaireDevoirArticleGenre
    Inherits System.Windows.Forms.Form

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
    ''' ListView1 is the session history. Each row has 15 columns, and the whole list is written to
    ''' textfile1 after each checked answer.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Row 0 gives the observation and points for a correct answer and, in column 2, the time
    ''' allowed. Row 1 gives the observation and points for a wrong answer.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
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
    ''' <summary>
    ''' ListView6 is the question pool. Each row holds the columns for all three levels side by
    ''' side, and both methods below read them by index.
    ''' </summary>
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

     ''' <summary>
     ''' Choosing a level starts a timed question right away. The handler loads the allotted time
     ''' from ListView4, draws random numbers and row indexes, takes a random ListView6 row as the
     ''' question, and keeps that level's expected answer in Tampon1Ok for BtnReponse_Click. The
     ''' level list is then locked until an answer is checked, so BtnReponse_Click reads the same
     ''' level. Any change of SelectedIndex, including one made from code, runs this handler.
     ''' </summary>
     Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then

            Timer1.Start()
            ' Row 0, column 2 of ListView4 is the allotted time and is counted down in Chrono.
            ' BtnReponse_Click subtracts Chrono from this same cell to get Temps.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim DiviseurCode As Integer
            Randomize()
            ' DiviseurCode in 0..19 times Nombre2 in 1..100 gives Nombre1, with the text converted
            ' to a number for the product, e.g. 6 and 15 give 90.
            DiviseurCode = Int(20 * Rnd())
            Nombre2.Text = Int(100 * Rnd()) + 1
            Nombre1.Text = Nombre2.Text * DiviseurCode

            i = ListView5.Items.Count - 1
            ' y keeps the full count, so Int(y * Rnd()) covers every ListView6 row, e.g. 12 rows
            ' and Rnd = 0.99 give row 11.
            y = ListView6.Items.Count
            z = ListView7.Items.Count - 1
            ' DiviseurCode is overwritten only after Nombre1 has been computed, so the numbers
            ' already shown stay as they are.
            DiviseurCode = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1

            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1

            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1


            u = ListView16.Items.Count - 1
            d = ListView17.Items.Count - 1


            i = Int(i * Rnd())
            y = Int(y * Rnd())
            z = Int(z * Rnd())
            DiviseurCode = Int(DiviseurCode * Rnd())

            x = Int(x * Rnd())
            p = Int(p * Rnd())

            m = Int(m * Rnd())
            n = Int(n * Rnd())
            o = Int(o * Rnd())
            q = Int(q * Rnd())
            r = Int(r * Rnd())
            u = Int(u * Rnd())
            d = Int(d * Rnd())

            ' ListView6 must hold at least one row. Level 0 shows columns 10 and 11 and expects
            ' column 12.
            QuestionArticleGenre = ListView6.Items(y)
            OperationFait.Text = QuestionArticleGenre.SubItems(10).Text & QuestionArticleGenre.SubItems(11).Text

            Tampon1Ok.Text = QuestionArticleGenre.SubItems(12).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False

            ' BtnReponse stays disabled until the student types. BtnOperation and NiveauFait stay
            ' locked until BtnReponse_Click turns them back on.
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            Reste.Visible = False

            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        If NiveauFait.SelectedIndex = 1 Then


            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text


            Randomize()
            ' Levels 1 and 2 draw Nombre1 in 0..9999 with no link to Nombre2, which stays in
            ' 1..100.
            Nombre1.Text = Int(10000 * Rnd())
            Nombre2.Text = Int(100 * Rnd()) + 1


            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count
            z = ListView7.Items.Count - 1
            ' Levels 1 and 2 put the ListView8 index in k instead of DiviseurCode and leave d as
            ' it was.
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1

            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1

            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1


            i = Int(i * Rnd())
            y = Int(y * Rnd())
            z = Int(z * Rnd())
            k = Int(k * Rnd())

            x = Int(x * Rnd())
            p = Int(p * Rnd())

            m = Int(m * Rnd())
            n = Int(n * Rnd())
            o = Int(o * Rnd())
            q = Int(q * Rnd())
            r = Int(r * Rnd())
            u = Int(u * Rnd())

            QuestionArticleGenre = ListView6.Items(y)
            ' Level 1 shows columns 0 and 1 and expects column 2. BtnReponse_Click builds its
            ' statements from columns 3, 1 and 4.
            OperationFait.Text = QuestionArticleGenre.SubItems(0).Text & QuestionArticleGenre.SubItems(1).Text

            Tampon1Ok.Text = QuestionArticleGenre.SubItems(2).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            Reponse.Enabled = True
            ' Only level 1 shows and enables Reste.
            Reste.Visible = True
            Reste.Enabled = True
            masquer.Visible = False

          
            ' The buttons are made visible here but left disabled until an answer is entered and
            ' checked.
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
            Nombre1.Text = Int(10000 * Rnd())
            Nombre2.Text = Int(100 * Rnd()) + 1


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
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count - 1


            i = Int(i * Rnd())
            y = Int(y * Rnd())
            z = Int(z * Rnd())
            k = Int(k * Rnd())

            x = Int(x * Rnd())
            p = Int(p * Rnd())

            m = Int(m * Rnd())
            n = Int(n * Rnd())
            o = Int(o * Rnd())
            q = Int(q * Rnd())
            r = Int(r * Rnd())
            u = Int(u * Rnd())

            QuestionArticleGenre = ListView6.Items(y)
            ' Level 2 shows columns 5 and 6 and expects column 7, and its statements use columns
            ' 8, 6 and 9. Level 0 reads up to column 12, so each row needs at least 13 subitems.
            OperationFait.Text = QuestionArticleGenre.SubItems(5).Text & QuestionArticleGenre.SubItems(6).Text

            Tampon1Ok.Text = QuestionArticleGenre.SubItems(7).Text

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
    ''' These are random row indexes filled by Niveau_SelectedIndexChanged. y selects the ListView6
    ''' question row, and the others come from the counts of the other lists.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim z As Integer
    Dim p As Integer
    Dim q As Integer

    Dim k As Integer
    Dim m As Integer
    Dim n As Integer
    Dim o As Integer
    Dim x As Integer
    Dim r As Integer
    Dim u As Integer
    Dim d As Integer

    ''' <summary>
    ''' These hold the Base64 text of the student's answer and of the expected answer for the latest
    ''' record, and they keep their values between clicks.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String


    ''' <summary>
    ''' Checks the student's answer against the level's expected answer and shows success or
    ''' failure. It stops the countdown and fills in observation, points and time taken. It then
    ''' appends a 15-column record to ListView1, clears the page and rewrites textfile1 from the
    ''' whole list. A record is appended on every click, even when no level branch ran.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If NiveauFait.SelectedIndex = 0 Then


            ' ReponseOk is filled with the expected answer only once the check starts. Level 0's
            ' statement puts the answer before column 11 with one space, e.g. answer X and column
            ' 11 Y give "X Y".
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = Reponse.Text & " " & QuestionArticleGenre.SubItems(11).Text
            ReponseEnonce.Text = ReponseOk.Text & " " & QuestionArticleGenre.SubItems(11).Text

            ' The whole strings are compared, so an extra space makes the answer wrong. The = and
            ' <> tests are mutually exclusive because nothing between them changes either text.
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
                ' A correct answer takes observation and points from ListView4 row 0, and a wrong
                ' one takes them from row 1.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Both text cells are converted to numbers for the subtraction, e.g. an allotted
                ' 60 with 42 left on Chrono gives Temps = 18.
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


        If NiveauFait.SelectedIndex = 1 Then

            ReponseOk.Text = Tampon1Ok.Text
            ' Levels 1 and 2 place the answer after the row's statement columns. EnonceFait gets
            ' the student's answer and ReponseEnonce the expected one, so the two can be compared
            ' side by side.
            EnonceFait.Text = QuestionArticleGenre.SubItems(3).Text & QuestionArticleGenre.SubItems(1).Text & QuestionArticleGenre.SubItems(4).Text & Reponse.Text
            ReponseEnonce.Text = QuestionArticleGenre.SubItems(3).Text & QuestionArticleGenre.SubItems(1).Text & QuestionArticleGenre.SubItems(4).Text & ReponseOk.Text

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


        If NiveauFait.SelectedIndex = 2 Then

            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionArticleGenre.SubItems(8).Text & QuestionArticleGenre.SubItems(6).Text & QuestionArticleGenre.SubItems(9).Text & Reponse.Text
            ReponseEnonce.Text = QuestionArticleGenre.SubItems(8).Text & QuestionArticleGenre.SubItems(6).Text & QuestionArticleGenre.SubItems(9).Text & ReponseOk.Text

            ' ReponseOk was just copied from Tampon1Ok, so this test gives the same result as the
            ' other levels' test against Tampon1Ok.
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

        ' Both branches build the same row: date, user, subject, lesson, level, question,
        ' encrypted answer, encrypted expected answer, the two statements, observation, time,
        ' points, Reste and ResteOk. The writer below reads subitems 1 to 14 in this order.
        If ListView1.Items.Count = 0 Then
            Dim ListviewItem1 As ListViewItem

            ListviewItem1 = ListView1.Items.Add(DateDuJour.Text)
            ListviewItem1.SubItems.Add(NomUtilisateur.Text)
            ListviewItem1.SubItems.Add(MatiereFait.Text)
            ListviewItem1.SubItems.Add(LessonFait.Text)
            ListviewItem1.SubItems.Add(NiveauFait.Text)
            ListviewItem1.SubItems.Add(OperationFait.Text)

            'Reponse
            Dim eReponse As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            ' DES takes an 8-byte key and an 8-byte IV, and the same literal fills both. Its UTF-8
            ' form must therefore stay exactly 8 bytes, or setting Key throws.
            Dim Ekey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim salg As New System.Security.Cryptography.DESCryptoServiceProvider
            salg.Key = Ekey
            salg.IV = Ekey
            Dim Crypteur As System.Security.Cryptography.ICryptoTransform
            Crypteur = salg.CreateEncryptor()
            Dim Resultat As Byte()
            ' The final block is padded to a multiple of 8 bytes. A 5-byte answer becomes 8 bytes
            ' and 12 Base64 characters, and an 8-byte answer becomes 16 bytes and 24 characters.
            Resultat = Crypteur.TransformFinalBlock(eReponse, 0, eReponse.Length)
            reponseCoder = Convert.ToBase64String(Resultat)
            ListviewItem1.SubItems.Add(reponseCoder)


            ' ReponseOk
            Dim eReponseOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            ' A separate provider with the same key and IV encrypts the expected answer, so a
            ' correct answer and its expected text give identical Base64 values.
            Dim EkeyReponseOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim salg2 As New System.Security.Cryptography.DESCryptoServiceProvider
            salg2.Key = EkeyReponseOk
            salg2.IV = EkeyReponseOk
            Dim Crypteur2 As System.Security.Cryptography.ICryptoTransform
            Crypteur2 = salg2.CreateEncryptor()
            Dim ResultatReponseOk As Byte()
            ResultatReponseOk = Crypteur2.TransformFinalBlock(eReponseOk, 0, eReponseOk.Length)
            reponseOkCoder = Convert.ToBase64String(ResultatReponseOk)
            ListviewItem1.SubItems.Add(reponseOkCoder)

            ListviewItem1.SubItems.Add(EnonceFait.Text)
            ListviewItem1.SubItems.Add(ReponseEnonce.Text)

            ListviewItem1.SubItems.Add(Observation.Text)
            ListviewItem1.SubItems.Add(Temps.Text)
            ListviewItem1.SubItems.Add(Point.Text)

            ListviewItem1.SubItems.Add(Reste.Text)
            ListviewItem1.SubItems.Add(ResteOk.Text)


            ListviewItem1 = Nothing

        Else

            ' This branch builds the same layout as the first-row branch; only the local names
            ' differ.
            Dim ListviewItem2 As ListViewItem

            ListviewItem2 = ListView1.Items.Add(DateDuJour.Text)
            ListviewItem2.SubItems.Add(NomUtilisateur.Text)
            ListviewItem2.SubItems.Add(MatiereFait.Text)
            ListviewItem2.SubItems.Add(LessonFait.Text)
            ListviewItem2.SubItems.Add(NiveauFait.Text)
            ListviewItem2.SubItems.Add(OperationFait.Text)


            'Reponse
            Dim eReponse As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim Ekey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim salg As New System.Security.Cryptography.DESCryptoServiceProvider
            salg.Key = Ekey
            salg.IV = Ekey
            Dim Crypteur As System.Security.Cryptography.ICryptoTransform
            Crypteur = salg.CreateEncryptor()
            Dim Resultat As Byte()
            Resultat = Crypteur.TransformFinalBlock(eReponse, 0, eReponse.Length)
            reponseCoder = Convert.ToBase64String(Resultat)
            ListviewItem2.SubItems.Add(reponseCoder)


            ' ReponseOk
            Dim eReponseOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim EkeyReponseOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim salg2 As New System.Security.Cryptography.DESCryptoServiceProvider
            salg2.Key = EkeyReponseOk
            salg2.IV = EkeyReponseOk
            Dim Crypteur2 As System.Security.Cryptography.ICryptoTransform
            Crypteur2 = salg2.CreateEncryptor()
            Dim ResultatReponseOk As Byte()
            ResultatReponseOk = Crypteur2.TransformFinalBlock(eReponseOk, 0, eReponseOk.Length)
            reponseOkCoder = Convert.ToBase64String(ResultatReponseOk)
            ListviewItem2.SubItems.Add(reponseOkCoder)

            ListviewItem2.SubItems.Add(EnonceFait.Text)
            ListviewItem2.SubItems.Add(ReponseEnonce.Text)

            ListviewItem2.SubItems.Add(Observation.Text)
            ListviewItem2.SubItems.Add(Temps.Text)
            ListviewItem2.SubItems.Add(Point.Text)

            ListviewItem2.SubItems.Add(Reste.Text)
            ListviewItem2.SubItems.Add(ResteOk.Text)


            ListviewItem2 = Nothing
        End If

        ' The date is restamped and the user reloaded from Identification for the next record,
        ' while the answer fields are emptied. Chrono and ResteOk keep their values.
        DateDuJour.Text = Now
        NomUtilisateur.Text = Identification.Login.Text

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

        ' A StreamWriter opened without append overwrites textfile1, so each click rewrites the
        ' file from every row of ListView1.
        Dim creation0 As New System.IO.StreamWriter(textfile1)
        For Each LigneDevoir As ListViewItem In ListView1.Items

            ' Each line joins the item text and subitems 1 to 14 with '|'. Fields must not contain
            ' '|' for a line to split back into 15 fields; the Base64 fields never do.
            creation0.WriteLine(LigneDevoir.Text & "|" & LigneDevoir.SubItems(1).Text & "|" & LigneDevoir.SubItems(2).Text & "|" & _
                                LigneDevoir.SubItems(3).Text & "|" & LigneDevoir.SubItems(4).Text & "|" & LigneDevoir.SubItems(5).Text & "|" & _
                                LigneDevoir.SubItems(6).Text & "|" & LigneDevoir.SubItems(7).Text & "|" & LigneDevoir.SubItems(8).Text & "|" & _
                                LigneDevoir.SubItems(9).Text & "|" & LigneDevoir.SubItems(10).Text & "|" & LigneDevoir.SubItems(11).Text & "|" & _
                                LigneDevoir.SubItems(12).Text & "|" & LigneDevoir.SubItems(13).Text & "|" & LigneDevoir.SubItems(14).Text)
        Next

        creation0.Close()

        ' BtnReponse stays off until the next question, while the level branch above has already
        ' turned BtnOperation and NiveauFait back on.
        BtnReponse.Enabled = False

    End Sub

End Class
