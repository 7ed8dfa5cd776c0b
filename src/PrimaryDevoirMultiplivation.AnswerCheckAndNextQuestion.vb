Imports System.IO
Imports System.Text
Imports System.Security.Cryptography


Partial Public Class PrimaryDevoirMultiplivation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These hold the Base64 text of the last encrypted answer and the last encrypted expected
    ''' answer. Each save overwrites them just before adding them to the row.
    ''' </summary>
    Private reponseCoder As String
    Private reponseOkCoder As String

    ''' <summary>
    ''' These controls carry the fields of a result record. Their text is copied into each new
    ''' ListView1 row and from there into textfile1.
    ''' </summary>
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView1 holds every saved result in memory and is the only source for the file rewrite.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Checks the answer, shows the outcome, appends a row to ListView1 and rewrites textfile1. It
    ''' depends on Nombre1, Nombre2 and the template rows picked by the last BtnOperation_Click.
    ''' NiveauFait is disabled between the two clicks, so the level read here is the one the
    ''' question was built for.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Int converts each number text, and the product is written back as text. For example, 37
        ' and 142 give 5254. Non-numeric number boxes make the conversion throw.
        ReponseOk.Text = Int(Nombre1.Text) * Int(Nombre2.Text)

        If NiveauFait.SelectedIndex = 0 Then

            ' The level 0 statement is bare, e.g. "7 x 8 = 56", once with the pupil's answer and
            ' once with the expected one.
            EnonceFait.Text = Nombre1.Text & " x " & Nombre2.Text & " = " & Reponse.Text
            ReponseEnonce.Text = Nombre1.Text & " x " & Nombre2.Text & " = " & ReponseOk.Text

        End If

        If NiveauFait.SelectedIndex = 1 Then

            ' Level 1 wraps the sum with column 4 of the template row as prefix and column 5 as
            ' suffix. The suffix is repeated after the answer.
            EnonceFait.Text = PrimaryQuestionMultiplication.SubItems(4).Text & Nombre1.Text & " x " & Nombre2.Text & PrimaryQuestionMultiplication.SubItems(5).Text & " = " & Reponse.Text & PrimaryQuestionMultiplication.SubItems(5).Text
            ReponseEnonce.Text = PrimaryQuestionMultiplication.SubItems(4).Text & Nombre1.Text & " x " & Nombre2.Text & PrimaryQuestionMultiplication.SubItems(5).Text & " = " & ReponseOk.Text & PrimaryQuestionMultiplication.SubItems(5).Text

        End If

        If NiveauFait.SelectedIndex = 2 Then

            ' Level 2 does the same with columns 3 and 4 of the N3 template row.
            EnonceFait.Text = PrimaryQuestionMultiplicationN3.SubItems(3).Text & Nombre1.Text & " x " & Nombre2.Text & PrimaryQuestionMultiplicationN3.SubItems(4).Text & " = " & Reponse.Text & PrimaryQuestionMultiplicationN3.SubItems(4).Text
            ReponseEnonce.Text = PrimaryQuestionMultiplicationN3.SubItems(3).Text & Nombre1.Text & " x " & Nombre2.Text & PrimaryQuestionMultiplicationN3.SubItems(4).Text & " = " & ReponseOk.Text & PrimaryQuestionMultiplicationN3.SubItems(4).Text

        End If


        ' This is a plain string comparison: "5254" matches, but " 5254" or "05254" count as
        ' wrong. This If and the next test opposite conditions, so exactly one of them runs.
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

            ' Row 0 of ListView4 gives the success remark and points, and its column 2 holds the
            ' start time. Temps is the start minus the time remaining, e.g. 60 - 42 = 18.
            Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
            Point.Text = ListView4.Items.Item(0).SubItems(1).Text
            Temps.Text = (ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text)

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

            ' Row 1 gives the failure remark and points. The time is computed the same way as for
            ' a correct answer.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            Temps.Text = (ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text)

        End If


#Disable Warning BC42016 ' Conversion implicite de 'Object' en 'String'.
        ' Both branches append the same fifteen-column row. Here columns 13 and 14 come from
        ' Reponse2 and Reponse2Ok.
        If ListView1.Items.Count = 0 Then
            'création donnée
            Dim lvi As ListViewItem
            lvi = ListView1.Items.Add(DateDuJour.Text)
            lvi.SubItems.Add(NomUtilisateur.Text)
            lvi.SubItems.Add(MatiereFait.Text)
            lvi.SubItems.Add(LessonFait.Text)
            lvi.SubItems.Add(NiveauFait.Text)
            lvi.SubItems.Add(OperationFait.Text)

            'cryptage de la réponse finale 
            Dim donneesByte As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            ' DES needs an 8-byte Key and IV. The UTF-8 bytes of this text fill both, so text of
            ' another encoded length makes the assignments throw.
            Dim cleByte As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim desCryptage As New DESCryptoServiceProvider
            desCryptage.Key = cleByte
            desCryptage.IV = cleByte
            Dim tfCryptage = desCryptage.CreateEncryptor
            Dim resultatCryptage As Byte() = tfCryptage.TransformFinalBlock(donneesByte, 0, donneesByte.Length)
            ' Padding makes the ciphertext a whole number of 8-byte blocks. Base64 turns it into
            ' text for the list cell and the file.
            reponseCoder = Convert.ToBase64String(resultatCryptage)

            lvi.SubItems.Add(reponseCoder)

            'cryptage de la reponse ok 
            Dim donneesOkByte As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim cleOkByte As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim desOkCryptage As New DESCryptoServiceProvider
            desOkCryptage.Key = cleOkByte
            desOkCryptage.IV = cleOkByte
            Dim tfOkCryptage = desOkCryptage.CreateEncryptor
            Dim resultatOkCryptage As Byte() = tfOkCryptage.TransformFinalBlock(donneesOkByte, 0, donneesOkByte.Length)
            ' The expected answer uses the same key and IV, so equal answers give equal Base64
            ' text in columns 6 and 7.
            reponseOkCoder = Convert.ToBase64String(resultatOkCryptage)

            lvi.SubItems.Add(reponseOkCoder)

            lvi.SubItems.Add(EnonceFait.Text)
            lvi.SubItems.Add(ReponseEnonce.Text)
            lvi.SubItems.Add(Observation.Text)
            lvi.SubItems.Add(Temps.Text)
            lvi.SubItems.Add(Point.Text)
            lvi.SubItems.Add(Reponse2.Text)
            lvi.SubItems.Add(Reponse2Ok.Text)
            ' Dropping the local reference leaves the row in ListView1.
            lvi = Nothing
        Else
            Dim lvi2 As ListViewItem
            lvi2 = ListView1.Items.Add(DateDuJour.Text)
            lvi2.SubItems.Add(NomUtilisateur.Text)
            lvi2.SubItems.Add(MatiereFait.Text)
            lvi2.SubItems.Add(LessonFait.Text)
            lvi2.SubItems.Add(NiveauFait.Text)
            lvi2.SubItems.Add(OperationFait.Text)

            'cryptage de la réponse finale 
            Dim donneesByte As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim cleByte As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim desCryptage As New DESCryptoServiceProvider
            desCryptage.Key = cleByte
            desCryptage.IV = cleByte
            Dim tfCryptage = desCryptage.CreateEncryptor
            Dim resultatCryptage As Byte() = tfCryptage.TransformFinalBlock(donneesByte, 0, donneesByte.Length)
            reponseCoder = Convert.ToBase64String(resultatCryptage)

            lvi2.SubItems.Add(reponseCoder)

            'cryptage de la reponse ok 
            Dim donneesOkByte As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim cleOkByte As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim desOkCryptage As New DESCryptoServiceProvider
            desOkCryptage.Key = cleOkByte
            desOkCryptage.IV = cleOkByte
            Dim tfOkCryptage = desOkCryptage.CreateEncryptor
            Dim resultatOkCryptage As Byte() = tfOkCryptage.TransformFinalBlock(donneesOkByte, 0, donneesOkByte.Length)
            reponseOkCoder = Convert.ToBase64String(resultatOkCryptage)

            lvi2.SubItems.Add(reponseOkCoder)
            lvi2.SubItems.Add(EnonceFait.Text)
            lvi2.SubItems.Add(ReponseEnonce.Text)
            lvi2.SubItems.Add(Observation.Text)
            lvi2.SubItems.Add(Temps.Text)
            lvi2.SubItems.Add(Point.Text)
            lvi2.SubItems.Add(Reponse2.Text)
            lvi2.SubItems.Add(Reponse2Ok.Text)
            lvi2 = Nothing
        End If
#Enable Warning BC42016 ' Conversion implicite de 'Object' en 'String'.
        ' Resets the fields for the next record. DateDuJour becomes the timestamp that the next
        ' saved row will carry.
        DateDuJour.Text = System.DateTime.Now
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


        ' Given a path, the StreamWriter overwrites textfile1, so every save rewrites all rows
        ' rather than appending one.
        Dim sw As New StreamWriter(textfile1)
        For Each lvi As ListViewItem In ListView1.Items
            ' Writes one "|"-joined line per row. Reading SubItems 1 to 14 requires every row to
            ' keep all fifteen columns.
            sw.WriteLine(lvi.Text + "|" + lvi.SubItems.Item(1).Text + "|" + lvi.SubItems.Item(2).Text + "|" + lvi.SubItems.Item(3).Text + "|" + lvi.SubItems.Item(4).Text + "|" + lvi.SubItems.Item(5).Text + "|" + lvi.SubItems.Item(6).Text + "|" + lvi.SubItems.Item(7).Text + "|" + lvi.SubItems.Item(8).Text + "|" + lvi.SubItems.Item(9).Text + "|" + lvi.SubItems.Item(10).Text + "|" + lvi.SubItems.Item(11).Text + "|" + lvi.SubItems.Item(12).Text + "|" + lvi.SubItems.Item(13).Text + "|" + lvi.SubItems.Item(14).Text)
        Next
        sw.Close()


        ' Reponse was disabled above, so with BtnReponse off too, another save needs a new
        ' question from BtnOperation_Click.
        BtnReponse.Enabled = False

    End Sub

    ''' <summary>
    ''' Starts a question for the selected level. It seeds Rnd, draws the two numbers, picks a
    ''' random row from each question list, builds OperationFait and locks the level until the
    ''' answer is checked. Separate Ifs mean no selection (-1) does nothing.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click

        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            ' Level 0 numbers: each runs from 0 to 9.
            Nombre1.Text = Int(10 * (Rnd() + 0))
            Nombre2.Text = Int(10 * (Rnd() + 0))

            ' Counts without the minus one let Int(count * Rnd()) land on 0 to count-1. For
            ' example, 4 rows give 0 to 3.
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


            ' All nine picks happen at every level, so ListView5 to ListView12 and ListView16 must
            ' each hold a row, even though each level reads only one or two of them.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            PrimaryQuestionMultiplication = ListView7.Items(z)
            PrimaryQuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' The level 0 question is column 0 of the template row followed by "a x b".
            OperationFait.Text = PrimaryQuestionMultiplication.SubItems(0).Text + Nombre1.Text & " x " & Nombre2.Text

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
        End If


        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            Randomize()
            Nombre1.Text = Int(100 * (Rnd() + 0))
            ' Level 1 numbers: Nombre1 runs from 0 to 99 and Nombre2 from 100 to 199.
            Nombre2.Text = Int(100 * (Rnd() + 0)) + 100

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
            PrimaryQuestionMultiplication = ListView7.Items(z)
            PrimaryQuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' A name from ListView16 comes first, then columns 1, 2 and 3 of the template row
            ' around the two numbers. BtnReponse_Click later reads columns 4 and 5 of the same
            ' row.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionMultiplication.SubItems(1).Text & Nombre1.Text & PrimaryQuestionMultiplication.SubItems(2).Text & Nombre2.Text & PrimaryQuestionMultiplication.SubItems(3).Text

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

        End If

        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(100 * (Rnd() + 0))
            ' Level 2 numbers: Nombre1 runs from 0 to 99 and Nombre2 from 50000 to 149999, so the
            ' product reaches at most 99 × 149999 = 14849901.
            Nombre2.Text = Int(100000 * (Rnd() + 0)) + 50000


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
            PrimaryQuestionMultiplication = ListView7.Items(z)
            PrimaryQuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' Level 2 builds its question from columns 0 to 2 of the N3 row. BtnReponse_Click uses
            ' columns 3 and 4 of that same row for its statements.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionMultiplicationN3.SubItems(0).Text & Nombre1.Text & PrimaryQuestionMultiplicationN3.SubItems(1).Text & Nombre2.Text & PrimaryQuestionMultiplicationN3.SubItems(2).Text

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
        End If

    End Sub


End Class
