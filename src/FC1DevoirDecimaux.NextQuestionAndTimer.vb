Imports System.IO
Imports System.Security.Cryptography

Partial Public Class FC1DevoirDecimaux
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds one timed question for the level chosen in NiveauFait (index 0, 1 or 2). It starts
    ''' the countdown and generates the numbers. It stores the expected answer in Tampon1Ok, and for
    ''' level 0 also in Tampon2Ok. It then picks random rows from the question lists and locks the
    ''' level selector and both buttons until the round ends.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If NiveauFait.SelectedIndex = 0 Then
            ' Chrono starts from column 2 of the first ListView4 row. Timer1_Tick counts it down
            ' and reads the same cell back to work out the time taken.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Dim y1, z1, y3 As Integer
            ' Rnd returns a value in [0, 1), so y1 runs from 0 to 99 and z1 from 1 to 50. The +1
            ' keeps the divisor from being zero.
            y1 = Int(100 * (Rnd() + 0))
            z1 = Int(50 * (Rnd() + 0)) + 1

            ' Level 0 asks for the integer part and the decimal part of y1/z1. For y1 = 17 and z1
            ' = 4, Nombre1 shows 4.25, Tampon1Ok gets 4 and Tampon2Ok gets 0.25.
            Nombre1.Text = Math.Round(y1 / z1, 3)
            Tampon1Ok.Text = Math.Floor(y1 / z1)
            ' Rounding again after the subtraction keeps the stored fraction to three decimals
            ' even when the floating-point difference carries extra digits.
            Tampon2Ok.Text = Math.Round((Math.Round(y1 / z1, 3)) - Math.Floor(y1 / z1), 3)

            ' From here y1 and z1 are reused as list sizes and then as row indices. The question
            ' numbers are already written to the text boxes, so overwriting these locals does not
            ' change the question.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            y3 = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            y1 = ListView11.Items.Count
            z1 = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            ' Int(count * Rnd) gives an index from 0 to count - 1. Every list read below must hold
            ' at least one row, since an empty list yields index 0 and Items.Item(0) then has no
            ' row to return.
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            y3 = Int(y3 * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            y1 = Int(y1 * (Rnd() + 0))
            z1 = Int(z1 * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            ' Each Question field keeps its chosen row for the whole round. QuestionNombreDecimal,
            ' taken from ListView13, also supplies the wording columns that Timer1_Tick uses to
            ' build the statements.
            QuestionAddition = ListView5.Items.Item(i)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(y3)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(p)
            QuestionDivision = ListView11.Items.Item(y1)
            QuestionDivisionN3 = ListView12.Items.Item(z1)
            QuestionNombreDecimal = ListView13.Items.Item(o)
            Nom = ListView16.Items.Item(u)

            ' Column 1 of the chosen ListView13 row is the prompt text placed before the number.
            OperationFait.Text = QuestionNombreDecimal.SubItems(1).Text + Nombre1.Text
            ' Clears the feedback from the previous round and locks BtnOperation and NiveauFait so
            ' the level cannot change while the countdown runs. BtnReponse stays off until
            ' Reponse_TextChanged sees typing.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            NiveauFait.Enabled = False
            ' Level 0 is the only level that shows Reponse2, the box for the decimal part.
            Reponse2.Visible = True
            Chrono.Visible = True
            Reponse2.Visible = True
            Reponse.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If

        ' Level 1 is an addition or a subtraction of two decimals, each a quotient rounded to
        ' three places.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Dim y1, z1, a, y2, z2, y3 As Integer
            y1 = Int(100 * (Rnd() + 0))
            z1 = Int(50 * (Rnd() + 0)) + 1
            y2 = Int(100 * (Rnd() + 0))
            z2 = Int(50 * (Rnd() + 0)) + 1
            ' y3 is a whole number from 0 to 4 that is added into the first operand.
            y3 = Int(5 * (Rnd() + 0))

            ' When one operand is numeric, VB's + converts y3.ToString back to a number. Nombre1
            ' therefore holds the numeric sum r1 + r2 + y3, where r1 and r2 are the rounded
            ' quotients, and Nombre2 repeats r2.
            Nombre1.Text = Math.Round(y1 / z1, 3) + Math.Round(y2 / z2, 3) + (y3.ToString)
            Nombre2.Text = Math.Round(y2 / z2, 3)

            ' a is 0 or 1 and picks addition or subtraction.
            a = Int(2 * (Rnd() + 0))

            If a = 0 Then
                ' The addition answer is the numeric sum of Nombre1's terms plus r2 again, that is
                ' Nombre1 + Nombre2.
                Tampon1Ok.Text = Math.Round(y1 / z1, 3) + Math.Round(y2 / z2, 3) + (y3.ToString) + Math.Round(y2 / z2, 3)
                Signe.Text = "+"
            Else
                ' Subtraction reads both text boxes back as numbers. Since Nombre1 already
                ' contains Nombre2, the difference is r1 + y3 and is never negative. Example: y1 =
                ' 30, z1 = 4, y2 = 10, z2 = 3 and y3 = 2 give Nombre1 of about 12.833, Nombre2 of
                ' 3.333 and Tampon1Ok of 9.5.
                Tampon1Ok.Text = Math.Round(Nombre1.Text - Nombre2.Text, 3)
                Signe.Text = "-"
            End If

            ' The operands are fixed now, so these locals become list sizes. k, x, y, z, r and u
            ' are not declared in this method and keep their values after it returns.
            a = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            z2 = ListView10.Items.Count
            y1 = ListView11.Items.Count
            z1 = ListView12.Items.Count
            y2 = ListView13.Items.Count
            y3 = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            a = Int(a * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            z2 = Int(z2 * (Rnd() + 0))
            y1 = Int(y1 * (Rnd() + 0))
            z1 = Int(z1 * (Rnd() + 0))
            y2 = Int(y2 * (Rnd() + 0))
            y3 = Int(y3 * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionAddition = ListView5.Items.Item(a)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(k)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(z2)
            QuestionDivision = ListView11.Items.Item(y1)
            QuestionDivisionN3 = ListView12.Items.Item(z1)
            QuestionNombreDecimal = ListView13.Items.Item(y2)
            Nom = ListView16.Items.Item(u)
            ' Column 0 of the ListView13 row is the prompt for this level, followed by the full
            ' operation.
            OperationFait.Text = QuestionNombreDecimal.SubItems(0).Text + Nombre1.Text + " " + Signe.Text + " " + Nombre2.Text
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
            ' Level 1 needs a single answer, so Reponse2 is hidden.
            Reponse2.Visible = False
            Reponse.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

        ' Level 2 asks which of two quotients is larger. Tampon1Ok gets Math.Max of the rounded
        ' values, for example 7.5 for 30/4 against 3.333 for 10/3.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Dim z1, a, y2, z2, b, c As Integer
            z1 = Int(100 * (Rnd() + 0))
            a = Int(50 * (Rnd() + 0)) + 1
            y2 = Int(100 * (Rnd() + 0))
            z2 = Int(50 * (Rnd() + 0)) + 1
            b = Int(5 * (Rnd() + 0))

            Nombre1.Text = Math.Round(z1 / a, 3)
            Nombre2.Text = Math.Round(y2 / z2, 3)
            Tampon1Ok.Text = Math.Max(Math.Round(z1 / a, 3), Math.Round(y2 / z2, 3))

            c = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            z2 = ListView10.Items.Count
            z1 = ListView11.Items.Count
            a = ListView12.Items.Count
            y2 = ListView13.Items.Count
            b = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            c = Int(c * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            z2 = Int(z2 * (Rnd() + 0))
            z1 = Int(z1 * (Rnd() + 0))
            a = Int(a * (Rnd() + 0))
            y2 = Int(y2 * (Rnd() + 0))
            b = Int(b * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionAddition = ListView5.Items.Item(c)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(k)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(z2)
            QuestionDivision = ListView11.Items.Item(z1)
            QuestionDivisionN3 = ListView12.Items.Item(a)
            QuestionNombreDecimal = ListView13.Items.Item(y2)
            Nom = ListView16.Items.Item(u)


            ' Columns 4 and 5 of the ListView13 row frame the two numbers in the question text.
            OperationFait.Text = QuestionNombreDecimal.SubItems(4).Text + Nombre1.Text + QuestionNombreDecimal.SubItems(5).Text + Nombre2.Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            Reponse2.Visible = False
            Reponse.Visible = True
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
    ''' Runs once per Timer1 interval while a question is open. When Chrono reaches 0 it closes the
    ''' round as not answered in time, appends a record to ListView1 and rewrites textfile1 with the
    ''' whole list.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono holds the remaining count as text, and VB converts it to a number both for this
        ' subtraction and for the comparison below.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' A time-out takes its observation and points from ListView4 row 1. As Chrono is 0
            ' here, Temps equals the full starting count.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' The expected answer is copied into ReponseOk so that the expected statement and the
            ' stored row can show it.
            ReponseOk.Text = Tampon1Ok.Text

            If NiveauFait.SelectedIndex = 0 Then
                Reponse2Ok.Text = Tampon2Ok.Text
                Reponse2.Visible = True
                ' Level 0 statements place wording columns 2 and 3 between the two parts.
                ' EnonceFait gets the student's version and ReponseEnonce the expected one.
                EnonceFait.Text = QuestionNombreDecimal.SubItems(2).Text + Reponse.Text + QuestionNombreDecimal.SubItems(3).Text + Reponse2.Text
                ReponseEnonce.Text = QuestionNombreDecimal.SubItems(2).Text + ReponseOk.Text + QuestionNombreDecimal.SubItems(3).Text + Reponse2Ok.Text

            End If

            If NiveauFait.SelectedIndex = 1 Then
                Reponse2.Visible = False
                ' Level 1 statements are the full operation followed by either the typed result or
                ' the expected result.
                EnonceFait.Text = Nombre1.Text + " " + Signe.Text + " " + Nombre2.Text + " = " + Reponse.Text
                ReponseEnonce.Text = Nombre1.Text + " " + Signe.Text + " " + Nombre2.Text + " = " + ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 2 Then
                Reponse.Visible = False
                ' Level 2 statements put wording column 6 before either the typed answer or the
                ' expected answer.
                EnonceFait.Text = QuestionNombreDecimal.SubItems(6).Text + Reponse.Text
                ReponseEnonce.Text = QuestionNombreDecimal.SubItems(6).Text + ReponseOk.Text
            End If


            ' Both branches append the same row: the date as the item text, followed by 14
            ' subitems. Their order must match the subitem indices 1 to 14 that are written to
            ' textfile1 below.
            If ListView1.Items.Count = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)


                    'coder recherche

                    Dim plaintextBytes() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    ' DES needs an 8-byte key, so the key string must encode to exactly 8 UTF-8
                    ' bytes, and the same bytes serve as the IV. With the provider's default CBC
                    ' mode and PKCS7 padding, the output is a whole number of 8-byte blocks. An
                    ' empty answer therefore still yields one block, which is a 12-character
                    ' Base64 string.
                    Dim key() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim des As DESCryptoServiceProvider = New DESCryptoServiceProvider()
                    des.Key = key
                    des.IV = key
                    Dim desencrypt As ICryptoTransform = des.CreateEncryptor()
                    Dim buffer() As Byte = desencrypt.TransformFinalBlock(plaintextBytes, 0, plaintextBytes.Length)
                    ' Base64 uses only letters, digits, '+', '/' and '=', so the encrypted columns
                    ' never contain the '|' separator used in textfile1.
                    reponseCoder = Convert.ToBase64String(buffer)
                    .SubItems.Add(reponseCoder)

                    ' The expected answer is encrypted the same way with the same key and IV, so
                    ' equal texts give equal Base64 strings.
                    Dim plaintextBytes2() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim key2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim des2 As DESCryptoServiceProvider = New DESCryptoServiceProvider()
                    des2.Key = key2
                    des2.IV = key2
                    Dim desencrypt2 As ICryptoTransform = des2.CreateEncryptor()
                    Dim buffer2() As Byte = desencrypt2.TransformFinalBlock(plaintextBytes2, 0, plaintextBytes2.Length)
                    reponseOkCoder = Convert.ToBase64String(buffer2)
                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    ' At levels 1 and 2, BtnOperation clears both boxes when the question starts,
                    ' so these two columns are empty there.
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

                    Dim plaintextBytes() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                    Dim des As New DESCryptoServiceProvider
                    des.Key = key
                    des.IV = key
                    Dim desencrypt As ICryptoTransform = des.CreateEncryptor
                    Dim buffer() As Byte = desencrypt.TransformFinalBlock(plaintextBytes, 0, plaintextBytes.Length)
                    reponseCoder = Convert.ToBase64String(buffer)
                    .SubItems.Add(reponseCoder)

                    Dim plaintextBytes2() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                    Dim des2 As New DESCryptoServiceProvider
                    des2.Key = key2
                    des2.IV = key2
                    Dim desencrypt2 As ICryptoTransform = des2.CreateEncryptor
                    Dim buffer2() As Byte = desencrypt2.TransformFinalBlock(plaintextBytes2, 0, plaintextBytes2.Length)
                    reponseOkCoder = Convert.ToBase64String(buffer2)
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

            ' Prepares the form for the next record: a fresh timestamp, the login name from the
            ' Identification form, and cleared fields.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = My.Forms.Identification.Login.Text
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

            Dim tw As StreamWriter
            ' StreamWriter(path) replaces textfile1, so every row of ListView1, old rows included,
            ' is written back each time. Each row therefore needs subitems 1 to 14.
            tw = New StreamWriter(textfile1)
            For Each item As ListViewItem In ListView1.Items
                tw.WriteLine(item.Text + "|" + item.SubItems(1).Text + "|" + item.SubItems(2).Text + "|" + item.SubItems(3).Text + "|" + item.SubItems(4).Text + "|" + item.SubItems(5).Text + "|" + item.SubItems(6).Text + "|" + item.SubItems(7).Text + "|" + item.SubItems(8).Text + "|" + item.SubItems(9).Text + "|" + item.SubItems(10).Text + "|" + item.SubItems(11).Text + "|" + item.SubItems(12).Text + "|" + item.SubItems(13).Text + "|" + item.SubItems(14).Text)
            Next
            tw.Close()
            ' If Reponse held text, clearing it above fires Reponse_TextChanged, which enables
            ' BtnReponse. That is why the button is disabled again here, after the reset.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Lets an answer be submitted only after the text in Reponse has been typed or changed.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
