Imports System.IO
Imports System.Security.Cryptography

Partial Public Class PrimaireDevoirAddition
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks a typed addition answer and deals the next question. BtnOperation_Click starts the
    ''' countdown from the allowance in ListView4 and draws two operands (0–24 at levels 1 and 2,
    ''' 1000–10999 at level 3). It also picks a random row from each question list, which
    ''' BtnReponse_Click then uses to word the statement. BtnReponse_Click computes the expected sum
    ''' and compares it with the typed answer as text. It shows feedback with points from ListView4
    ''' row 0 for a correct answer or row 1 for a wrong one. It then appends a 15-field record with
    ''' both answers DES-encrypted to ListView1 and rewrites textfile1. BtnOperation_Click must run
    ''' first, since it fills the operands and question rows that BtnReponse_Click reads.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String

    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' Int converts each text to a number and truncates it, so "7" and "12" give "19". An empty
        ' operand throws InvalidCastException.
        ReponseOk.Text = Int(Nombre1.Text) + Int(Nombre2.Text)
        ' SelectedIndex picks the wording: 0, 1 and 2 are the three levels. At -1, with nothing
        ' selected, no branch runs and the statements keep their previous text.
        If NiveauFait.SelectedIndex = 0 Then
            EnonceFait.Text = Nombre1.Text + " + " + Nombre2.Text + " = " + Reponse.Text
            ReponseEnonce.Text = Nombre1.Text + " + " + Nombre2.Text + " = " + ReponseOk.Text
        End If
        If NiveauFait.SelectedIndex = 1 Then
            ' Level 2 puts field 4 of the addition row before the first number and field 5 after
            ' each number and after the answer, so the row needs at least six fields.
            EnonceFait.Text = QuestionAddition.SubItems(4).Text + Nombre1.Text + QuestionAddition.SubItems(5).Text + " + " + Nombre2.Text + QuestionAddition.SubItems(5).Text + " = " + Reponse.Text + QuestionAddition.SubItems(5).Text
            ReponseEnonce.Text = QuestionAddition.SubItems(4).Text + Nombre1.Text + QuestionAddition.SubItems(5).Text + " + " + Nombre2.Text + QuestionAddition.SubItems(5).Text + " = " + ReponseOk.Text + QuestionAddition.SubItems(5).Text
        End If
        If NiveauFait.SelectedIndex = 2 Then
            ' Level 3 does the same with fields 3 and 4 of the level-3 addition row.
            EnonceFait.Text = QuestionAdditionN3.SubItems(3).Text + Nombre1.Text + QuestionAdditionN3.SubItems(4).Text + " + " + Nombre2.Text + QuestionAdditionN3.SubItems(4).Text + " = " + Reponse.Text + QuestionAdditionN3.SubItems(4).Text
            ReponseEnonce.Text = QuestionAdditionN3.SubItems(3).Text + Nombre1.Text + QuestionAdditionN3.SubItems(4).Text + " + " + Nombre2.Text + QuestionAdditionN3.SubItems(4).Text + " = " + ReponseOk.Text + QuestionAdditionN3.SubItems(4).Text
        End If
        ' The comparison is between strings, so "07" against "7", or an answer with a space around
        ' it, counts as wrong.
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
            ' Row 0 of ListView4 supplies the observation and points for a correct answer.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Column 2 of row 0 is the allowance that BtnOperation_Click loaded into Chrono, so
            ' the difference is the time used. For example, 30 - 18 gives 12.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If
        ' This test is the exact opposite of the one above, so exactly one of the two blocks runs.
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
            ' Row 1 of ListView4 supplies the observation and points for a wrong answer.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If


        ' Both branches add the same record, so the item count does not change its content.
        If ListView1.Items.Count = 0 Then
            Dim elv1 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            elv1.SubItems.Add(NomUtilisateur.Text)
            elv1.SubItems.Add(MatiereFait.Text)
            elv1.SubItems.Add(LessonFait.Text)
            elv1.SubItems.Add(NiveauFait.Text)
            elv1.SubItems.Add(OperationFait.Text)

            Dim reponseaCrypter As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            ' The literal encodes to 8 bytes, the key size DES requires, and the same bytes are
            ' also used as the IV.
            Dim key1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES1 As New DESCryptoServiceProvider
            DES1.Key = key1
            DES1.IV = key1
            Dim transform1 As ICryptoTransform = DES1.CreateEncryptor

            ' TransformFinalBlock pads the input and returns the encrypted bytes, so an empty
            ' answer still yields one 8-byte block.
            Dim originalReponse As Byte() = transform1.TransformFinalBlock(reponseaCrypter, 0, reponseaCrypter.Length)

            ' Base64 keeps the ciphertext free of line breaks and '|', so it fits in one field of
            ' the text file.
            reponseCoder = Convert.ToBase64String(originalReponse)
            elv1.SubItems.Add(reponseCoder)

            ' The expected answer is encrypted the same way, which gives equal ciphertext for
            ' equal answers.
            Dim reponseaCrypterOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key1Ok As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES1Ok As New DESCryptoServiceProvider
            DES1Ok.Key = key1Ok
            DES1Ok.IV = key1Ok
            Dim transform1Ok As ICryptoTransform = DES1Ok.CreateEncryptor

            Dim originalReponseOk As Byte() = transform1Ok.TransformFinalBlock(reponseaCrypterOk, 0, reponseaCrypterOk.Length)

            reponseOkCoder = Convert.ToBase64String(originalReponseOk)
            elv1.SubItems.Add(reponseOkCoder)

            elv1.SubItems.Add(EnonceFait.Text)
            elv1.SubItems.Add(ReponseEnonce.Text)
            elv1.SubItems.Add(Observation.Text)
            elv1.SubItems.Add(Temps.Text)
            elv1.SubItems.Add(Point.Text)
            ' Fields 13 and 14 take the Reponse2 pair, which completes the 15 fields that the
            ' writer below reads.
            elv1.SubItems.Add(Reponse2.Text)
            elv1.SubItems.Add(Reponse2Ok.Text)
            elv1 = Nothing
        Else
            ' Same 15-field layout as the first branch.
            Dim elv2 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            elv2.SubItems.Add(NomUtilisateur.Text)
            elv2.SubItems.Add(MatiereFait.Text)
            elv2.SubItems.Add(LessonFait.Text)
            elv2.SubItems.Add(NiveauFait.Text)
            elv2.SubItems.Add(OperationFait.Text)

            Dim reponseaCrypter As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES1 As New DESCryptoServiceProvider
            DES1.Key = key1
            DES1.IV = key1
            Dim transform1 As ICryptoTransform = DES1.CreateEncryptor

            Dim originalReponse As Byte() = transform1.TransformFinalBlock(reponseaCrypter, 0, reponseaCrypter.Length)

            reponseCoder = Convert.ToBase64String(originalReponse)
            elv2.SubItems.Add(reponseCoder)

            Dim reponseaCrypterOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key1Ok As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim DES1Ok As New DESCryptoServiceProvider
            DES1Ok.Key = key1Ok
            DES1Ok.IV = key1Ok
            Dim transform1Ok As ICryptoTransform = DES1Ok.CreateEncryptor

            Dim originalReponseOk As Byte() = transform1Ok.TransformFinalBlock(reponseaCrypterOk, 0, reponseaCrypterOk.Length)

            reponseOkCoder = Convert.ToBase64String(originalReponseOk)
            elv2.SubItems.Add(reponseOkCoder)

            elv2.SubItems.Add(EnonceFait.Text)
            elv2.SubItems.Add(ReponseEnonce.Text)
            elv2.SubItems.Add(Observation.Text)
            elv2.SubItems.Add(Temps.Text)
            elv2.SubItems.Add(Point.Text)
            elv2.SubItems.Add(Reponse2.Text)
            elv2.SubItems.Add(Reponse2Ok.Text)
            elv2 = Nothing
        End If

        ' These reset values are used by the next record, and the date is formatted with the
        ' current culture.
        DateDuJour.Text = Date.Now
        ' This reads the login text from the default instance of the Identification form.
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

        ' This StreamWriter overload replaces the file, so the whole list is written again on each
        ' answer.
        Dim ecritureNiveau As New IO.StreamWriter(textfile1)
        Dim item1 As ListViewItem
        For Each item1 In ListView1.Items
            ' Fields are joined with '|' as they stand. A reader that splits on '|' only finds the
            ' same 15 columns if no field contains that character.
            ecritureNiveau.WriteLine(item1.Text + "|" + item1.SubItems(1).Text + "|" + item1.SubItems(2).Text + "|" + item1.SubItems(3).Text + "|" + item1.SubItems(4).Text + "|" + item1.SubItems(5).Text + "|" + item1.SubItems(6).Text + "|" + item1.SubItems(7).Text + "|" + item1.SubItems(8).Text + "|" + item1.SubItems(9).Text + "|" + item1.SubItems(10).Text + "|" + item1.SubItems(11).Text + "|" + item1.SubItems(12).Text + "|" + item1.SubItems(13).Text + "|" + item1.SubItems(14).Text)
        Next
        ecritureNiveau.Close()

        ' After an answer, only BtnOperation_Click (enabled above) can move on to the next
        ' question.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' The three level branches differ only in operand range and in how OperationFait is worded.
    ''' With no level selected, nothing happens.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If NiveauFait.SelectedIndex = 0 Then
            ' Ticks run on the UI thread only after this handler returns, so Chrono is set before
            ' the first tick can lower it.
            Timer1.Start()
            ' Column 2 of ListView4 row 0 is the allowance in ticks, which BtnReponse_Click later
            ' uses to compute Temps.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

            ' Randomize seeds Rnd from the system timer, so each question gets a new sequence.
            Randomize()
            ' Rnd returns a value in [0, 1), so Int(25 * Rnd()) gives 0 to 24. For example, 0.999
            ' gives 24.975, which truncates to 24.
            Nombre1.Text = Int((25 - 0 + 0) * (Rnd() + 0))
            Nombre2.Text = Int((25 - 0 + 0) * (Rnd() + 0))

            ' The counts become upper bounds: i to n and u allow indices 0 to count-1, while o, q
            ' and r use count-1, so their range stops one lower.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count


            ' Scaling by Rnd and truncating gives a row index. For example, a count of 5 with Rnd
            ' 0.61 gives 3.05, which truncates to 3. An empty list gives index 0, and Items(0)
            ' then throws.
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

            ' Every question slot is redrawn here, not only the addition rows.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' Level 1 prefixes field 0 of the addition row to "a + b".
            OperationFait.Text = QuestionAddition.SubItems(0).Text + Nombre1.Text + " + " + Nombre2.Text
        End If

        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

            Randomize()
            Nombre1.Text = Int((25 - 0 + 0) * (Rnd() + 0))
            Nombre2.Text = Int((25 - 0 + 0) * (Rnd() + 0))

            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count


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

            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' Level 2 places fields 1, 2 and 3 of the addition row around the two numbers.
            OperationFait.Text = QuestionAddition.SubItems(1).Text + Nombre1.Text + QuestionAddition.SubItems(2).Text + Nombre2.Text + QuestionAddition.SubItems(3).Text
        End If

        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

            Randomize()
            ' (10000 - 1000 + 1000) is 10000, so Int(10000 * Rnd()) gives 0 to 9999, and adding
            ' 1000 gives 1000 to 10999.
            Nombre1.Text = Int((10000 - 1000 + 1000) * (Rnd() + 0)) + 1000
            Nombre2.Text = Int((10000 - 1000 + 1000) * (Rnd() + 0)) + 1000

            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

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

            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' Level 3 starts with field 0 of the drawn Nom row, then places fields 0, 1 and 2 of
            ' the level-3 addition row around the two numbers.
            OperationFait.Text = Nom.SubItems(0).Text + QuestionAdditionN3.SubItems(0).Text + Nombre1.Text + QuestionAdditionN3.SubItems(1).Text + Nombre2.Text + QuestionAdditionN3.SubItems(2).Text
        End If

    End Sub

End Class
