Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaryDevoirAddition
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The labels, combo boxes and text boxes declared here hold the values copied into each
    ''' history row. ListView1 holds the rows themselves.
    ''' </summary>
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' BtnReponse_Click appends to this list and writes it whole to textfile1.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    'ENCRYTER LA REPONSE ET LE RESULTAT
    Dim reponseCoder As String
    ''' <summary>
    ''' Each check overwrites these with the newest Base64 strings just before they are added to the
    ''' row.
    ''' </summary>
    Dim reponseOkCoder As String

    ''' <summary>
    ''' Computes the correct sum and builds the typed and expected sentences for the selected level.
    ''' It then scores the answer from ListView4, appends a 15-column row to ListView1 and rewrites
    ''' textfile1. The question rows it reads are the ones BtnOperation_Click drew for the current
    ''' question.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Int converts each number text and truncates it, then the sum is written back as text:
        ' "12" and "7" give "19". The sum is the same at every level; only the wording of the
        ' sentences differs.
        ReponseOk.Text = Int(Nombre1.Text) + Int(Nombre2.Text)

        ' Level 0 is a bare equation such as "12 + 7 = 19". With no level selected (index -1),
        ' none of the three blocks runs and both sentences keep the empty text left by the
        ' previous reset.
        If NiveauFait.SelectedIndex = 0 Then

            EnonceFait.Text = Nombre1.Text + " + " + Nombre2.Text + " = " + Reponse.Text
            ReponseEnonce.Text = Nombre1.Text + " + " + Nombre2.Text + " = " + ReponseOk.Text

        End If

        If NiveauFait.SelectedIndex = 1 Then

            ' Level 1 frames the numbers with fields 4 and 5 of the drawn addition row. Field 4
            ' opens the sentence, and field 5 follows each number and the answer.
            EnonceFait.Text = PrimaryQuestionAddition.SubItems(4).Text + Nombre1.Text + PrimaryQuestionAddition.SubItems(5).Text + " + " + Nombre2.Text + PrimaryQuestionAddition.SubItems(5).Text + " = " + Reponse.Text + PrimaryQuestionAddition.SubItems(5).Text
            ReponseEnonce.Text = PrimaryQuestionAddition.SubItems(4).Text + Nombre1.Text + PrimaryQuestionAddition.SubItems(5).Text + " + " + Nombre2.Text + PrimaryQuestionAddition.SubItems(5).Text + " = " + ReponseOk.Text + PrimaryQuestionAddition.SubItems(5).Text

        End If

        If NiveauFait.SelectedIndex = 2 Then

            ' Level 2 follows the same pattern with fields 3 and 4 of the row drawn from
            ' ListView6.
            EnonceFait.Text = PrimaryQuestionAdditionN3.SubItems(3).Text + Nombre1.Text + PrimaryQuestionAdditionN3.SubItems(4).Text + " + " + Nombre2.Text + PrimaryQuestionAdditionN3.SubItems(4).Text + " = " + Reponse.Text + PrimaryQuestionAdditionN3.SubItems(4).Text
            ReponseEnonce.Text = PrimaryQuestionAdditionN3.SubItems(3).Text + Nombre1.Text + PrimaryQuestionAdditionN3.SubItems(4).Text + " + " + Nombre2.Text + PrimaryQuestionAdditionN3.SubItems(4).Text + " = " + ReponseOk.Text + PrimaryQuestionAdditionN3.SubItems(4).Text

        End If

        ' The comparison is on text, so "019" or " 19" does not match "19" although the numbers
        ' are equal. The two tests are complements, so exactly one branch runs.
        If Reponse.Text = ReponseOk.Text Then

            ' A right answer stops the countdown and locks the answer box. It reopens both the
            ' next-question button and the level picker, so the learner may change level before
            ' the next question.
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True

            ' Temps is the limit in row 0, column 2 minus what is left on Chrono: 45 - 30 = 15.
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
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
            Reponse.Enabled = False

            ' A wrong answer takes its observation and points from row 1, but the limit still
            ' comes from row 0.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If

        'Début création de la première ligne dans la liste view 1 qui servira de ligne d'entete
        If ListView1.Items.Count = 0 Then

            ' Both branches build the same columns in the same order. The last two come from
            ' Reponse2 and Reponse2Ok, which every question start clears.
            Dim itemDetail = ListView1.Items.Add(DateDuJour.Text)
            itemDetail.SubItems.Add(NomUtilisateur.Text)
            itemDetail.SubItems.Add(MatiereFait.Text)
            itemDetail.SubItems.Add(LessonFait.Text)
            itemDetail.SubItems.Add(NiveauFait.Text)
            itemDetail.SubItems.Add(OperationFait.Text)

            'Encryter la première réponse
            Dim clearBytes1 As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            ' Key and IV are both the 8 bytes of the literal. With the default CBC mode and PKCS7
            ' padding, the ciphertext is the answer length rounded up to a multiple of 8: a
            ' 2-digit answer gives 8 bytes and a 12-character Base64 string.
            Dim Key1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim objDESCryptoServiceProvider1 As New DESCryptoServiceProvider()
            objDESCryptoServiceProvider1.Key = Key1
            objDESCryptoServiceProvider1.IV = Key1
            Dim objICryptoTransform1 As ICryptoTransform = objDESCryptoServiceProvider1.CreateEncryptor()
            Dim bytCryptedText1 As Byte() = objICryptoTransform1.TransformFinalBlock(clearBytes1, 0, clearBytes1.Length)

            reponseCoder = Convert.ToBase64String(bytCryptedText1)
            itemDetail.SubItems.Add(reponseCoder)

            'Encryter la réponse ok

            Dim clearBytes2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            ' The expected sum is encrypted with the same key and IV, so equal texts give equal
            ' strings in columns 6 and 7.
            Dim Key2 As Byte() = Encoding.UTF8.GetBytes("abcde123")

            Dim objDESCryptoServiceProvider2 As New DESCryptoServiceProvider()
            objDESCryptoServiceProvider2.Key = Key2
            objDESCryptoServiceProvider2.IV = Key2
            Dim objICryptoTransform2 As ICryptoTransform = objDESCryptoServiceProvider2.CreateEncryptor()
            Dim bytCryptedText2 As Byte() = objICryptoTransform2.TransformFinalBlock(clearBytes2, 0, clearBytes2.Length)

            reponseOkCoder = Convert.ToBase64String(bytCryptedText2)
            itemDetail.SubItems.Add(reponseOkCoder)

            itemDetail.SubItems.Add(EnonceFait.Text)
            itemDetail.SubItems.Add(ReponseEnonce.Text)
            itemDetail.SubItems.Add(Observation.Text)
            itemDetail.SubItems.Add(Temps.Text)
            itemDetail.SubItems.Add(Point.Text)
            itemDetail.SubItems.Add(Reponse2.Text)
            itemDetail.SubItems.Add(Reponse2Ok.Text)

            ' Dropping the local reference does not remove the item; ListView1 keeps it.
            itemDetail = Nothing

            'Création des lignes suivantes dans la liste view 1
        Else

            ' Same fifteen columns as the first-row branch, since the save loop reads them by
            ' position.
            Dim itemDetail2 = ListView1.Items.Add(DateDuJour.Text)
            itemDetail2.SubItems.Add(NomUtilisateur.Text)
            itemDetail2.SubItems.Add(MatiereFait.Text)
            itemDetail2.SubItems.Add(LessonFait.Text)
            itemDetail2.SubItems.Add(NiveauFait.Text)
            itemDetail2.SubItems.Add(OperationFait.Text)

            'Encryter la première réponse
            Dim clearBytes1 As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim Key1 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim objDESCryptoServiceProvider1 As New DESCryptoServiceProvider()
            objDESCryptoServiceProvider1.Key = Key1
            objDESCryptoServiceProvider1.IV = Key1
            Dim objICryptoTransform1 As ICryptoTransform = objDESCryptoServiceProvider1.CreateEncryptor()
            Dim bytCryptedText1 As Byte() = objICryptoTransform1.TransformFinalBlock(clearBytes1, 0, clearBytes1.Length)

            reponseCoder = Convert.ToBase64String(bytCryptedText1)
            itemDetail2.SubItems.Add(reponseCoder)

            'Encryter la réponse ok

            Dim clearBytes2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim Key2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim objDESCryptoServiceProvider2 As New DESCryptoServiceProvider()
            objDESCryptoServiceProvider2.Key = Key2
            objDESCryptoServiceProvider2.IV = Key2
            Dim objICryptoTransform2 As ICryptoTransform = objDESCryptoServiceProvider2.CreateEncryptor()
            Dim bytCryptedText2 As Byte() = objICryptoTransform2.TransformFinalBlock(clearBytes2, 0, clearBytes2.Length)

            reponseOkCoder = Convert.ToBase64String(bytCryptedText2)
            itemDetail2.SubItems.Add(reponseOkCoder)

            itemDetail2.SubItems.Add(EnonceFait.Text)
            itemDetail2.SubItems.Add(ReponseEnonce.Text)
            itemDetail2.SubItems.Add(Observation.Text)
            itemDetail2.SubItems.Add(Temps.Text)
            itemDetail2.SubItems.Add(Point.Text)
            itemDetail2.SubItems.Add(Reponse2.Text)
            itemDetail2.SubItems.Add(Reponse2Ok.Text)

            itemDetail2 = Nothing

        End If

        ' The date and user are refreshed so the next row carries the moment of its own check.
        ' My.Forms.Identification is the default instance of that form.
        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = My.Forms.Identification.Login.Text

        OperationFait.Text = ""
        ' Nombre1 and Nombre2 are not cleared here; BtnOperation_Click overwrites them when it
        ' draws the next question.
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reponse2.Text = ""
        Reponse2Ok.Text = ""

        'Sauvegarde automatique

        Dim objecritureEnonce As New System.IO.StreamWriter(textfile1)

        ' The writer was opened without append, so textfile1 is rewritten with every row in
        ' ListView1, fields joined by "|" in column order 0 to 14. A row with fewer than 15
        ' columns makes SubItems(14) throw.
        For Each item As ListViewItem In ListView1.Items
            objecritureEnonce.WriteLine(item.Text + "|" + item.SubItems(1).Text + "|" + item.SubItems(2).Text + "|" + item.SubItems(3).Text + "|" + _
             item.SubItems(4).Text + "|" + item.SubItems(5).Text + "|" + item.SubItems(6).Text + "|" + item.SubItems(7).Text + "|" + _
              item.SubItems(8).Text + "|" + item.SubItems(9).Text + "|" + item.SubItems(10).Text + "|" + item.SubItems(11).Text + "|" + _
               item.SubItems(12).Text + "|" + item.SubItems(13).Text + "|" + item.SubItems(14).Text)
        Next
        ' Closing flushes the buffered lines and releases the file before the next save reopens
        ' it.
        objecritureEnonce.Close()
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Starts a new question for the selected level: it resets the countdown and indicators, draws
    ''' two numbers and one random row from each question list, and builds the prompt. The three
    ''' level blocks differ in the number range and in which row fields frame the prompt. With no
    ''' level selected, nothing happens.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        If NiveauFait.SelectedIndex = 0 Then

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
            ' Int(25 * Rnd) gives 0 to 24, so Rnd = 0.5 gives 12. The value is stored as text and
            ' read back by BtnReponse_Click.
            Nombre1.Text = Int(25 * (Rnd() + 0))
            Nombre2.Text = Int(25 * (Rnd() + 0))

            ' Each count is scaled by Rnd below to give an index from 0 to Count - 1. o, q and r
            ' start from Count - 1, so their range is 0 to Count - 2; a list of 5 gives 0 to 3.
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

            ' With 6 rows and Rnd = 0.99, Int(5.94) = 5 picks the last row. An empty list gives 0,
            ' and the Items lookup below throws.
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

            ' A row is drawn from every question list whatever the level, so ListView5 to
            ' ListView12 and ListView16 must each hold at least one row.
            PrimaryQuestionAddition = ListView5.Items(i)
            PrimaryQuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' The level 0 prompt is field 0 of the addition row followed by the bare sum, ending
            ' in "12 + 7".
            OperationFait.Text = PrimaryQuestionAddition.SubItems(0).Text + Nombre1.Text + " + " + Nombre2.Text

        End If

        ' Level 1 repeats the level 0 setup with the same 0 to 24 number range; only the prompt
        ' differs.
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
            Nombre1.Text = Int(25 * (Rnd() + 0))
            Nombre2.Text = Int(25 * (Rnd() + 0))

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

            PrimaryQuestionAddition = ListView5.Items(i)
            PrimaryQuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' Level 1 interleaves fields 1, 2 and 3 of the addition row with the two numbers.
            ' BtnReponse_Click uses fields 4 and 5 of the same row for the stored sentences.
            OperationFait.Text = PrimaryQuestionAddition.SubItems(1).Text + Nombre1.Text + PrimaryQuestionAddition.SubItems(2).Text + Nombre2.Text + PrimaryQuestionAddition.SubItems(3).Text

        End If

        ' Level 2 repeats the setup with a wider number range and takes its wording from the
        ' ListView6 and ListView16 rows.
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
            ' Int(10000 * Rnd) + 1000 gives 1000 to 10999, so Rnd = 0.25 gives 2500 + 1000 = 3500.
            ' The sum then lies between 2000 and 21998.
            Nombre1.Text = Int(10000 * (Rnd() + 0)) + 1000
            Nombre2.Text = Int(10000 * (Rnd() + 0)) + 1000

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

            PrimaryQuestionAddition = ListView5.Items(i)
            PrimaryQuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' The prompt starts with field 0 of the ListView16 row, then interleaves fields 0, 1
            ' and 2 of the ListView6 row with the numbers. BtnReponse_Click reads fields 3 and 4
            ' of that same row.
            OperationFait.Text = Nom.SubItems(0).Text + PrimaryQuestionAdditionN3.SubItems(0).Text + Nombre1.Text + PrimaryQuestionAdditionN3.SubItems(1).Text + Nombre2.Text + PrimaryQuestionAdditionN3.SubItems(2).Text

        End If


    End Sub

End Class
