Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirSoustraction
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nombre1 and Nombre2 hold the two operands as text. The answer check converts them back with
    ''' Int, so they must hold only numbers.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ReponseOk receives the computed difference and Reponse holds the pupil's answer, and the two
    ''' are compared as strings.
    ''' </summary>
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
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView1 holds the result rows. Each submit appends one row of fifteen fields and then
    ''' writes the whole list to textfile1.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView4 is read by fixed rows. Row 0 gives the success observation, the points and the
    ''' starting chrono value in columns 0 to 2, and row 1 gives the failure observation and points.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

#Region "Initialization"
    ''' <summary>
    ''' Holds the Base64 text of the encrypted pupil answer from the most recent submit, and is
    ''' overwritten on each submit.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String
    ''' <summary>
    ''' These shared index fields are set to random row indexes by the level handler, and Load reads
    ''' rows through them. Load reads through k, which this handler never sets, because it draws the
    ''' ListView8 index into its local a.
    ''' </summary>
    Dim i, y, z, p, q, k, m, n, o, x, r, u As Integer
    Dim item4 As ListViewItem
    ''' <summary>
    ''' Follows the same pattern as Fill_TreeView. It appends one ListView16 row for each line of
    ''' sPath, split on "|", and returns True only if the file was opened and read to the end. Any
    ''' exception is swallowed without a message and returns False. Rows are never cleared, so a
    ''' second call duplicates them.
    ''' </summary>
    Private Function Fill_TreeView16( _
        Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
        Optional ByVal sSeperator As String = "|") As Boolean
        'Load ListView16 from delimited file
        Dim aParts() As String
        Dim result As New ArrayList
        Dim fOK As Boolean = False
        Dim itm As ListViewItem
        Dim inFile As StreamReader
        Dim str As String
        Try
            str = ""
            ' Len returns 0 for both Nothing and "", so either one falls back to textfile16.
            If Len(sPath) = 0 Then sPath = textfile16
            ' The separator argument is overwritten, so splitting always uses "|" whatever the
            ' caller passes.
            sSeperator = "|"
            ' A missing file throws here, before the Exists check is reached, so the Catch returns
            ' False and leaves the list unchanged.
            inFile = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                ' str starts as "", so the loop runs at least once. ReadLine returns Nothing at
                ' the end of the file, and that ends the loop without adding a row.
                While str IsNot Nothing
                    str = inFile.ReadLine()
                    If Not str Is Nothing Then
                        ' CChar keeps only the first character of the separator. An empty line
                        ' becomes a row with blank text.
                        aParts = str.Split(CChar(sSeperator))
                        itm = New ListViewItem(aParts)
                        ListView16.Items.Add(itm)
                    End If
                End While
                inFile.Close()
            End If
            fOK = True
        Catch ex As Exception

        End Try
        Return fOK
    End Function
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        ' Index 0 is level 1 because Load adds "1", "2" and "3" in that order. Each block restarts
        ' the timer, draws new operands and question rows, and locks the level box until
        ' BtnReponse_Click unlocks it.
        If NiveauFait.SelectedIndex = 0 Then '''''''''''NIVEAU 1
            Timer1.Start()
            ' Chrono restarts from column 2 of ListView4's first row, which is the same value
            ' BtnReponse_Click subtracts from to get Temps.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim a, Nb2 As Integer
            Dim rndNumber1, rndNumber2 As Single
            ' Randomize seeds Rnd from the system timer, and Rnd returns a value in [0, 1).
            Randomize()
            ' Level 1 draws a in 0..9 and Nb2 in 10..59. Showing Nb2+a and Nb2-a makes the
            ' expected difference 2a, from 0 to 18, and keeps the second number at least 1. For
            ' example, a = 3 and Nb2 = 20 give 23 - 17 = 6.
            rndNumber1 = Int(10 * Rnd() + 0)
            a = rndNumber1
            rndNumber2 = Int(50 * Rnd() + 0) + 10
            Nb2 = rndNumber2
            ' The integer sums are converted to text implicitly when they are assigned to the text
            ' boxes.
            Nombre1.Text = Nb2 + a
            Nombre2.Text = Nb2 - a
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            ' a is reused here as ListView8's item count. The operands were already written to the
            ' text boxes, so they are not affected.
            a = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            ' o, q and r are drawn from one less than the count, and they are not used as indexes
            ' in this handler.
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            ' Int(count * Rnd()) gives an index from 0 to count-1, so a count of 5 gives 0 to 4.
            ' An empty list gives 0, and the row lookup below then throws.
            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            a = Int(a * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)

            'Affectation consigne niveau 1
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(a)
            PrimaryQuestionSoustraction = ListView9.Items(x)
            PrimaryQuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            ' The Nom row comes from ListView16, which Load fills from Nom.txt, and only the level
            ' 3 text uses its first field.
            Nom = ListView16.Items(u)
            ' The level 1 text is the first field of the drawn subtraction row, followed by the
            ' two operands around " - ".
            OperationFait.Text = PrimaryQuestionSoustraction.SubItems(0).Text + Nombre1.Text + " - " + Nombre2.Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            ' TempsFini is hidden again for the new exercise.
            TempsFini.Visible = False
            masquer.Visible = False
            Reponse.Enabled = True
            ' Both buttons stay disabled and the level box stays locked while the exercise runs.
            ' BtnReponse_Click re-enables BtnOperation and the level box.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If

        If NiveauFait.SelectedIndex = 1 Then '''''''''''NIVEAU 2
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim a, Nb2 As Integer
            Dim rndNumber1, rndNumber2 As Single
            Randomize()
            ' Level 2 draws a in 0..49 and Nb2 in 50..1049, so the difference ranges from 0 to 98.
            ' For example, a = 25 and Nb2 = 300 give 325 - 275 = 50.
            rndNumber1 = Int(50 * Rnd() + 0)
            a = rndNumber1
            rndNumber2 = Int(1000 * Rnd() + 0) + 50
            Nb2 = rndNumber2
            Nombre1.Text = Nb2 + a
            Nombre2.Text = Nb2 - a
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            a = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            a = Int(a * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)

            'Affectation consigne niveau 2
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(a)
            PrimaryQuestionSoustraction = ListView9.Items(x)
            PrimaryQuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' Fields 1, 2 and 3 of the drawn row surround the numbers, so that row needs at least
            ' four fields.
            OperationFait.Text = PrimaryQuestionSoustraction.SubItems(1).Text + Nombre1.Text + PrimaryQuestionSoustraction.SubItems(2).Text + Nombre2.Text + PrimaryQuestionSoustraction.SubItems(3).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            masquer.Visible = False
            ' Unlike level 1, levels 2 and 3 also make both buttons visible.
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

        If NiveauFait.SelectedIndex = 2 Then '''''''''''NIVEAU 3
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim a, Nb2 As Integer
            Dim rndNumber1, rndNumber2 As Single
            Randomize()
            ' Level 3 draws a in 50..99 and Nb2 in 100..10099, so the difference ranges from 100
            ' to 198. For example, a = 60 and Nb2 = 1000 give 1060 - 940 = 120.
            rndNumber1 = Int(50 * Rnd() + 0) + 50
            a = rndNumber1
            rndNumber2 = Int(10000 * Rnd() + 0) + 100
            Nb2 = rndNumber2
            Nombre1.Text = Nb2 + a
            Nombre2.Text = Nb2 - a
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            a = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            a = Int(a * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)


            'Affectation consigne niveau 3
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(a)
            PrimaryQuestionSoustraction = ListView9.Items(x)
            PrimaryQuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' The text starts with the drawn name, then places fields 0 to 2 of the ListView10 row
            ' around the numbers.
            OperationFait.Text = Nom.SubItems(0).Text + PrimaryQuestionSoustractionN3.SubItems(0).Text + Nombre1.Text + PrimaryQuestionSoustractionN3.SubItems(1).Text + Nombre2.Text + PrimaryQuestionSoustractionN3.SubItems(2).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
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


#End Region

    ''' <summary>
    ''' Computes the correct difference and builds the statement texts for the current level. It
    ''' then shows success or failure with the observation, points and time, appends one row with
    ''' both answers encrypted to ListView1, and rewrites the results file.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' Int converts each operand text to a number, so "23" and "17" give 6.
        ReponseOk.Text = Int(Nombre1.Text) - Int(Nombre2.Text)

        ' NiveauFait.Text is compared with integers, so the text is converted to a number. The
        ' level 2 and 3 blocks reuse the rows drawn by the level handler, so the statement fields
        ' match the operation that was shown.
        If NiveauFait.Text = 1 Then
            EnonceFait.Text = Nombre1.Text + " - " + Nombre2.Text + " = " + Reponse.Text
            ReponseEnonce.Text = Nombre1.Text + " - " + Nombre2.Text + " = " + ReponseOk.Text
        End If
        If NiveauFait.Text = 2 Then
            ' In the level 2 statement, field 4 is the prefix and field 5 follows each number as a
            ' unit, so the row needs at least six fields.
            EnonceFait.Text = PrimaryQuestionSoustraction.SubItems(4).Text + Nombre1.Text + PrimaryQuestionSoustraction.SubItems(5).Text + " - " + Nombre2.Text + PrimaryQuestionSoustraction.SubItems(5).Text + " = " + Reponse.Text + PrimaryQuestionSoustraction.SubItems(5).Text
            ReponseEnonce.Text = PrimaryQuestionSoustraction.SubItems(4).Text + Nombre1.Text + PrimaryQuestionSoustraction.SubItems(5).Text + " - " + Nombre2.Text + PrimaryQuestionSoustraction.SubItems(5).Text + " = " + ReponseOk.Text + PrimaryQuestionSoustraction.SubItems(5).Text
        End If
        If NiveauFait.Text = 3 Then
            ' The level 3 statement uses fields 3 and 4 of the ListView10 row, so that row needs
            ' at least five fields.
            EnonceFait.Text = PrimaryQuestionSoustractionN3.SubItems(3).Text + Nombre1.Text + PrimaryQuestionSoustractionN3.SubItems(4).Text + " - " + Nombre2.Text + PrimaryQuestionSoustractionN3.SubItems(4).Text + " = " + Reponse.Text + PrimaryQuestionSoustractionN3.SubItems(4).Text
            ReponseEnonce.Text = PrimaryQuestionSoustractionN3.SubItems(3).Text + Nombre1.Text + PrimaryQuestionSoustractionN3.SubItems(4).Text + " - " + Nombre2.Text + PrimaryQuestionSoustractionN3.SubItems(4).Text + " = " + ReponseOk.Text + PrimaryQuestionSoustractionN3.SubItems(4).Text
        End If

        ' This is a plain string comparison, so "06" or " 6" counts as wrong when the answer is 6.
        ' Reponse.Text does not change between the two checks, so exactly one of the two blocks
        ' runs.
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
            ' Row 0 of ListView4 gives the success observation and points.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            ' Temps is the starting value minus Chrono's current text, both converted to numbers.
            ' For example, 60 and 45 give 15.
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
            ' Row 1 of ListView4 gives the failure observation and points, so OptionResultat.txt
            ' needs at least two lines.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If

        ' Both branches add the same fifteen fields in the same order, and both encrypt Reponse
        ' and then ReponseOk. The file writer below reads the fields by position 0 to 14, so this
        ' order must be kept.
        If ListView1.Items.Count = 0 Then
            Dim item As ListViewItem
            'Création de la sauvegarde des elements avec chiffrement reponse
            item = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            ' These are the UTF-8 bytes of the pupil's answer.
            Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desc As System.Security.Cryptography.DESCryptoServiceProvider = New System.Security.Cryptography.DESCryptoServiceProvider()
            ' The same byte array is set as both the key and the IV. DESCryptoServiceProvider
            ' defaults to CBC mode with PKCS7 padding, so the output is made of whole 8-byte
            ' blocks.
            desc.Key = key
            desc.IV = key

            Dim des As System.Security.Cryptography.ICryptoTransform = desc.CreateEncryptor()
            'crypte la variable data
            Dim encodedData As Byte() = des.TransformFinalBlock(data, 0, data.Length)

            ' The one-character answer "6" pads to a single 8-byte block, which becomes 12 Base64
            ' characters. An empty answer still produces one full block of padding.
            reponseCoder = System.Convert.ToBase64String(encodedData)
            item.SubItems.Add(reponseCoder)

            ' The correct answer is encrypted the same way with the same key and IV, so equal
            ' answers give equal Base64 text.
            Dim dataOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim keyOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim descOk As System.Security.Cryptography.DESCryptoServiceProvider = New System.Security.Cryptography.DESCryptoServiceProvider()
            descOk.Key = keyOk
            descOk.IV = keyOk
            Dim desOk As System.Security.Cryptography.ICryptoTransform = descOk.CreateEncryptor()
            'crypte la variable data
            Dim encodedDataOk As Byte() = desOk.TransformFinalBlock(dataOk, 0, dataOk.Length)

            reponseOkCoder = System.Convert.ToBase64String(encodedDataOk)
            item.SubItems.Add(reponseOkCoder)
            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reponse2.Text)
            item.SubItems.Add(Reponse2Ok.Text)
            item = Nothing

        Else
            Dim item As ListViewItem
            'Création de la sauvegarde des elements avec chiffrement reponse
            item = ListView1.Items.Add(DateDuJour.Text)
            item.SubItems.Add(NomUtilisateur.Text)
            item.SubItems.Add(MatiereFait.Text)
            item.SubItems.Add(LessonFait.Text)
            item.SubItems.Add(NiveauFait.Text)
            item.SubItems.Add(OperationFait.Text)

            Dim dataOk As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim keyOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim descOk As System.Security.Cryptography.DESCryptoServiceProvider = New System.Security.Cryptography.DESCryptoServiceProvider()
            descOk.Key = keyOk
            descOk.IV = keyOk

            Dim desOk As System.Security.Cryptography.ICryptoTransform = descOk.CreateEncryptor()
            'crypte la variable data
            Dim encodedDataOk As Byte() = desOk.TransformFinalBlock(dataOk, 0, dataOk.Length)

            reponseCoder = System.Convert.ToBase64String(encodedDataOk)
            item.SubItems.Add(reponseCoder)

            Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desc As System.Security.Cryptography.DESCryptoServiceProvider = New System.Security.Cryptography.DESCryptoServiceProvider()
            desc.Key = key
            desc.IV = key
            Dim des As System.Security.Cryptography.ICryptoTransform = desc.CreateEncryptor()
            'crypte la variable data
            Dim encodedData As Byte() = des.TransformFinalBlock(data, 0, data.Length)

            reponseOkCoder = System.Convert.ToBase64String(encodedData)
            item.SubItems.Add(reponseOkCoder)
            item.SubItems.Add(EnonceFait.Text)
            item.SubItems.Add(ReponseEnonce.Text)
            item.SubItems.Add(Observation.Text)
            item.SubItems.Add(Temps.Text)
            item.SubItems.Add(Point.Text)
            item.SubItems.Add(Reponse2.Text)
            item.SubItems.Add(Reponse2Ok.Text)
            item = Nothing
        End If
        ' DateDuJour is reset to the current time for the next row, and NomUtilisateur is read
        ' again from Identification.Login.
        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' The fields are cleared after the row is saved, so the next exercise starts blank.
        OperationFait.Text = ""
        Reponse.Text = ""
        ReponseOk.Text = ""
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reponse2.Text = ""
        Reponse2Ok.Text = ""

        '-------------------------------------------------------------------------------------------------------
        '            Code permettant de sauvegarder le resultat des exercices 
        '        sous la forme : valeur1|valeur2|...|valeurN
        '-------------------------------------------------------------------------------------------------------
        Dim fichier As New System.IO.StreamWriter(textfile1)
        ' textfile1 is rewritten whole from ListView1 on each submit. Every row, including rows
        ' loaded at start, needs fifteen fields, or SubItems(14) throws. A "|" inside a field
        ' would become an extra column when the file is read back.
        For Each item As ListViewItem In ListView1.Items
            fichier.WriteLine(item.Text + "|" + item.SubItems(1).Text + "|" + item.SubItems(2).Text + "|" + item.SubItems(3).Text + "|" + item.SubItems(4).Text + "|" + item.SubItems(5).Text + "|" + item.SubItems(6).Text + "|" + item.SubItems(7).Text + "|" + item.SubItems(8).Text + "|" + item.SubItems(9).Text + "|" + item.SubItems(10).Text + "|" + item.SubItems(11).Text + "|" + item.SubItems(12).Text + "|" + item.SubItems(13).Text + "|" + item.SubItems(14).Text)

        Next
        fichier.Close()
        ' The answer button is disabled so that only one answer is saved per exercise, and the
        ' level handler keeps it disabled when a new exercise starts.
        BtnReponse.Enabled = False

    End Sub


End Class
