Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class C1DevoirCarre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' c is the side of the square (levels 0 and 1) and Peri is its perimeter (level 2).
    ''' Niveau_SelectedIndexChanged draws them, and BtnReponse_Click writes them into the statement
    ''' texts, so they must keep their values between the two handlers.
    ''' </summary>
    Dim c As Integer
    Dim Peri As Integer
    ''' <summary>
    ''' i, y, z, k, x, p, m, n, q and u receive random row indices for ListView5 to ListView16 on
    ''' each new question.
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
    ''' These hold the Base64 DES ciphertexts of the last typed answer and the last expected answer
    ''' added to the log.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String

    ''' <summary>
    ''' Tampon1Ok holds the hidden expected answer and ReponseOk receives it at check time.
    ''' EnonceFait and ReponseEnonce hold the user's statement and the correct one. Observation,
    ''' Point and Temps hold the result values taken from ListView4.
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
    ''' Choosing a level immediately starts a new question. It draws a random measure, writes the
    ''' expected answer to Tampon1Ok and picks a question template from ListView13 and a name from
    ''' ListView15. It then builds OperationFait from them, clears the old feedback and starts the
    ''' countdown. BtnReponse_Click later reads the c, Peri and QuestionChamp values set here.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()

            ' Int(1000 * Rnd()) is 0 to 999, so c ranges from 5 to 1004. Level 0 asks for the
            ' perimeter, so c = 37 gives "148m".
            c = CInt(Int(1000 * (Rnd() + 0)) + 5)
            Tampon1Ok.Text = c * 4 & "m"

            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            ' o and r use Count rather than Count - 1 because Int(Count * Rnd()) is at most Count
            ' - 1 when Rnd is below 1, so every row can be picked. If ListView13 or ListView15 is
            ' empty, the Items access below throws.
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

            ' QuestionChamp's columns supply the wording for each level: 2 and 3 for the level 0
            ' question, 2 and 5 for level 1, 7 and 8 for level 2. Columns 4/10, 6/11 and 9/12 feed
            ' the user and correct statements in BtnReponse_Click.
            QuestionChamp = ListView13.Items(o)
            Nom = ListView15.Items(r)

            ' The question text is the name, the template prefix, the side followed by "m", then
            ' the template suffix.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionChamp.SubItems(2).Text & c & "m" & QuestionChamp.SubItems(3).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Nombre2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False

            ' NiveauFait stays locked until BtnReponse_Click re-enables it, so the level cannot be
            ' switched while a question is open.
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True


            ReponseOk.Text = ""
            Reponse.Text = ""

        End If


        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()


            '----- mesure du coté

            c = CInt(Int(1000 * (Rnd() + 0)) + 5)
            ' Level 1 asks for the area: c = 37 gives "1369m²". The largest value, 1004 * 1004 =
            ' 1008016, fits in an Integer.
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
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()


            ' Level 2 gives the perimeter and asks for the side. Peri = 37 gives "9.25m" and Peri
            ' = 38 gives "9.5m", because the Double becomes text without trailing zeros and uses
            ' the current culture's decimal separator. The user must type exactly that text.
            Peri = CInt(Int(1000 * (Rnd() + 0)) + 5)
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
    ''' Checks the typed answer against the expected text, shows success or failure and writes the
    ''' worked statements. It then appends a row to ListView1 and rewrites the results file. The
    ''' level blocks set the result fields, and the common block after them re-enables BtnOperation
    ''' and NiveauFait.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click



        If NiveauFait.SelectedIndex = 0 Then

            ' ReponseOk must be set here because the common check further down compares against
            ' it.
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionChamp.SubItems(4).Text & c & "m x 4 = " & Reponse.Text

            ReponseEnonce.Text = QuestionChamp.SubItems(10).Text & c & "m x 4 = " & ReponseOk.Text


            ' The comparison is exact text, so "148 m" or "148" does not match "148m".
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

                ' ListView4 row 0 holds the success observation and points, and row 1 holds the
                ' failure ones. Row 0, column 2 is the time limit, so Temps is the limit minus the
                ' remaining count: a limit of 60 with Chrono at 45 gives 15.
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

                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
        End If

        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text

            ' The statement reads as the template text followed by "37m x 37m = " and the answer.
            EnonceFait.Text = QuestionChamp.SubItems(6).Text & c & "m x " & c & "m = " & Reponse.Text

            ReponseEnonce.Text = QuestionChamp.SubItems(11).Text & c & "m x " & c & "m = " & ReponseOk.Text

            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False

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

                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
        End If


        If NiveauFait.SelectedIndex = 2 Then

            ReponseOk.Text = Tampon1Ok.Text
            ' The statement shows the perimeter divided by 4, for example "38m/4 = 9.5m".
            EnonceFait.Text = QuestionChamp.SubItems(9).Text & Peri & "m/4 = " & Reponse.Text

            ReponseEnonce.Text = QuestionChamp.SubItems(12).Text & Peri & "m/4 = " & ReponseOk.Text

            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False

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

                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
        End If


        ' This block runs for every level after the level blocks. It re-enables BtnOperation and
        ' NiveauFait so a new question can be chosen.
        If Reponse.Text = ReponseOk.Text Then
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
        If Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True

            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
            Reponse.Enabled = False

        End If


        ' Both branches add the same 15-column row. The column order must match the writer loop at
        ' the end, from date at column 0 to Reponse2Ok at column 14.
        If ListView1.Items.Count = 0 Then
            Dim Item10 As ListViewItem
            Item10 = ListView1.Items.Add(DateDuJour.Text)

            Item10.SubItems.Add(NomUtilisateur.Text)
            Item10.SubItems.Add(MatiereFait.Text)
            Item10.SubItems.Add(LessonFait.Text)

            Item10.SubItems.Add(NiveauFait.Text)
            Item10.SubItems.Add(OperationFait.Text)

            ' Code Reponse

            Dim DES1 As DESCryptoServiceProvider
            Dim cle1() As Byte
            Dim ICryptoT1 As ICryptoTransform
            Dim reponseChiffre() As Byte
            Dim reponseClair() As Byte


            ' The typed answer is encrypted with DES, with Key and IV both taken from the UTF-8
            ' bytes of the literal, and Base64 turns it into text. Base64 keeps the ciphertext
            ' free of "|" and line breaks, so it fits in one field of the file.
            reponseClair = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
            cle1 = UTF8Encoding.UTF8.GetBytes("abcde123")
            DES1 = New DESCryptoServiceProvider()


            DES1.Key = cle1
            DES1.IV = cle1


            ICryptoT1 = DES1.CreateEncryptor()

            reponseChiffre = ICryptoT1.TransformFinalBlock(reponseClair, 0, reponseClair.Length)
            reponseCoder = Convert.ToBase64String(reponseChiffre)
            Item10.SubItems.Add(reponseCoder)


            ' Code ReponseOk


            Dim DES2 As DESCryptoServiceProvider
            Dim cle2() As Byte
            Dim ICryptoT2 As ICryptoTransform
            Dim reponseOkChiffre() As Byte
            Dim reponseOkClair() As Byte

            ' The expected answer is encrypted the same way and goes into column 7.
            reponseOkClair = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
            cle2 = UTF8Encoding.UTF8.GetBytes("abcde123")
            DES2 = New DESCryptoServiceProvider()


            DES2.Key = cle2
            DES2.IV = cle2


            ICryptoT2 = DES2.CreateEncryptor()

            reponseOkChiffre = ICryptoT2.TransformFinalBlock(reponseOkClair, 0, reponseOkClair.Length)
            reponseOkCoder = Convert.ToBase64String(reponseOkChiffre)
            Item10.SubItems.Add(reponseOkCoder)


            Item10.SubItems.Add(EnonceFait.Text)
            Item10.SubItems.Add(ReponseEnonce.Text)

            Item10.SubItems.Add(Observation.Text)
            Item10.SubItems.Add(Temps.Text)

            Item10.SubItems.Add(Point.Text)

            Item10.SubItems.Add(Reponse2.Text)
            Item10.SubItems.Add(Reponse2Ok.Text)


        Else

            Dim Item11 As ListViewItem

            Item11 = ListView1.Items.Add(DateDuJour.Text)

            Item11.SubItems.Add(NomUtilisateur.Text)
            Item11.SubItems.Add(MatiereFait.Text)
            Item11.SubItems.Add(LessonFait.Text)

            Item11.SubItems.Add(NiveauFait.Text)
            Item11.SubItems.Add(OperationFait.Text)


            ' Code Reponse


            Dim DES1 As DESCryptoServiceProvider
            Dim cle1() As Byte
            Dim ICryptoT1 As ICryptoTransform
            Dim reponseChiffre() As Byte
            Dim reponseClair() As Byte


            reponseClair = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
            cle1 = UTF8Encoding.UTF8.GetBytes("abcde123")
            DES1 = New DESCryptoServiceProvider()


            DES1.Key = cle1
            DES1.IV = cle1


            ICryptoT1 = DES1.CreateEncryptor()

            reponseChiffre = ICryptoT1.TransformFinalBlock(reponseClair, 0, reponseClair.Length)
            reponseCoder = Convert.ToBase64String(reponseChiffre)
            Item11.SubItems.Add(reponseCoder)


            ' Code ReponseOk


            Dim DES2 As DESCryptoServiceProvider
            Dim cle2() As Byte
            Dim ICryptoT2 As ICryptoTransform
            Dim reponseOkChiffre() As Byte
            Dim reponseOkClair() As Byte


            reponseOkClair = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
            cle2 = UTF8Encoding.UTF8.GetBytes("abcde123")
            DES2 = New DESCryptoServiceProvider()


            DES2.Key = cle2
            DES2.IV = cle2


            ICryptoT2 = DES2.CreateEncryptor()

            reponseOkChiffre = ICryptoT2.TransformFinalBlock(reponseOkClair, 0, reponseOkClair.Length)
            reponseOkCoder = Convert.ToBase64String(reponseOkChiffre)
            Item11.SubItems.Add(reponseOkCoder)


            Item11.SubItems.Add(EnonceFait.Text)
            Item11.SubItems.Add(ReponseEnonce.Text)

            Item11.SubItems.Add(Observation.Text)
            Item11.SubItems.Add(Temps.Text)

            Item11.SubItems.Add(Point.Text)

            Item11.SubItems.Add(Reponse2.Text)
            Item11.SubItems.Add(Reponse2Ok.Text)

        End If

        ' The fields are cleared only after the row has been built from them. The date and user
        ' are refreshed for the next row.
        DateDuJour.Text = Now()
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

        ' StreamWriter(path) overwrites textfile1 with every ListView1 row, so the file always
        ' mirrors the whole list. Close flushes the buffered lines.
        Dim Sw As New StreamWriter(textfile1)

        For Each item As ListViewItem In ListView1.Items
            Sw.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
        Next
        Sw.Close()

        ' Disabling BtnReponse stops the same answer from being checked and logged twice.
        BtnReponse.Enabled = False


    End Sub


End Class
