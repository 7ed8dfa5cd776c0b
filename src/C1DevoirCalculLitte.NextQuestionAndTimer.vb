Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class C1DevoirCalculLitte
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a new random question for the level chosen in NiveauFait and starts its countdown.
    ''' Level 0 asks the user to reduce a four-term expression in x and y, level 1 to evaluate that
    ''' expression for given x and y, and level 2 to multiply two signed monomials. The expected
    ''' answer is written to the hidden Tampon1Ok, which Timer1_Tick copies to ReponseOk when time
    ''' runs out. Each level block uses only local variables, so nothing carries over between clicks
    ''' except the state of the controls.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        ' Each sign table holds "-" at index 0 and "+" at index 1, so a random 0/1 index picks a
        ' sign.
        Dim tableau_signe(2) As String
        Dim tableau_signe1(2) As String
        Dim tableau_signe2(2) As String
        Dim tableau_signe3(2) As String
        ' tableau_variable holds the letter that names the expression (P, Q or F) and is picked
        ' with a random index from 0 to 2.
        Dim tableau_variable(3) As String
        Dim tableau_signe_indice As Integer
        Dim tableau_signe1_indice As Integer
        Dim tableau_signe2_indice As Integer
        Dim tableau_variable_indice As Integer
        Dim tableau_nombre1_indice As Integer
        Dim tableau_nombre2_indice As Integer
        Dim tableau_nombre3_indice As Integer
        Dim tableau_nombre4_indice As Integer
        Dim tableau_nombre5_indice As Integer
        Dim tableau_nombre6_indice As Integer
        Dim tableau_nombre7_indice As Integer
        Dim nombre11 As String
        Dim nombre22 As String
        Dim nombre33 As String
        Dim nombre44 As String
        Dim terme1 As String
        Dim terme2 As String
        Dim nombre3 As String
        Dim nombre4 As String

        ' indice_conjugaise picks the sign of the fourth term from tableau_signe3.
        Dim indice_conjugaise As Integer
        If NiveauFait.SelectedIndex = 0 Then
            ' Timer1 starts before the question is built. The next line resets Chrono to the time
            ' limit read from ListView4 row 0, column 2, and Timer1_Tick counts that value down to
            ' zero.
            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' The tables are filled while every index variable is still 0, so "+ 0" and "+ 1"
            ' address slots 0 and 1. Filling them after the random draws below would shift where
            ' the signs are written.
            tableau_signe(tableau_signe_indice + 0) = "-"
            tableau_signe(tableau_signe_indice + 1) = "+"

            tableau_signe1(tableau_signe1_indice + 0) = "-"
            tableau_signe1(tableau_signe1_indice + 1) = "+"
            tableau_signe2(tableau_signe2_indice + 0) = "-"
            tableau_signe2(tableau_signe2_indice + 1) = "+"
            tableau_signe3(tableau_signe2_indice + 0) = "-"
            tableau_signe3(tableau_signe2_indice + 1) = "+"

            tableau_variable(tableau_variable_indice + 0) = "P"
            tableau_variable(tableau_variable_indice + 1) = "Q"
            tableau_variable(tableau_variable_indice + 2) = "F"

            Randomize()
            ' Rnd returns a value in [0, 1), so Int(50 * Rnd()) is a whole number from 0 to 49.
            ' The first four values are the absolute coefficients of the expression; numbers 5 and
            ' 6 become x and y at level 1.
            tableau_nombre1_indice = CInt(Int(50 * Rnd() + 0))
            tableau_nombre2_indice = CInt(Int(50 * Rnd() + 0))
            tableau_nombre3_indice = CInt(Int(50 * Rnd() + 0))
            tableau_nombre4_indice = CInt(Int(50 * Rnd() + 0))

            tableau_nombre5_indice = CInt(Int(50 * Rnd() + 0))
            tableau_nombre6_indice = CInt(Int(50 * Rnd() + 0))
            tableau_signe_indice = tableau_signe_indice + 1

            ' Int(2 * Rnd()) is 0 or 1, which selects "-" or "+" in the matching sign table.
            tableau_signe_indice = CInt(Int(2 * Rnd() + 0))

            tableau_signe1_indice = tableau_signe1_indice + 1

            tableau_signe1_indice = CInt(Int(2 * Rnd() + 0))

            tableau_signe2_indice = tableau_signe2_indice + 1

            tableau_signe2_indice = CInt(Int(2 * Rnd() + 0))

            indice_conjugaise = indice_conjugaise + 1

            indice_conjugaise = CInt(Int(2 * Rnd() + 0))


            tableau_variable_indice = tableau_variable_indice + 1
            ' Int(3 * Rnd()) is 0, 1 or 2, which selects P, Q or F.
            tableau_variable_indice = CInt(Int(3 * Rnd() + 0))

            ' The nombreNN strings are the displayed terms, with a space between the sign and the
            ' digits (for example "- 7"). The termeN and nombreN strings below carry the same sign
            ' joined to the digits (for example "-7") so that Int can convert them to numbers.
            nombre11 = tableau_signe(tableau_signe_indice) + tableau_nombre1_indice.ToString
            nombre22 = tableau_signe1(tableau_signe1_indice) + " " + tableau_nombre2_indice.ToString
            nombre33 = tableau_signe2(tableau_signe2_indice) + " " + tableau_nombre3_indice.ToString
            nombre44 = tableau_signe3(indice_conjugaise) + " " + tableau_nombre4_indice.ToString

            terme1 = tableau_signe(tableau_signe_indice) + tableau_nombre1_indice.ToString
            terme2 = tableau_signe1(tableau_signe1_indice) + tableau_nombre2_indice.ToString
            nombre3 = tableau_signe2(tableau_signe2_indice) + tableau_nombre3_indice.ToString
            nombre4 = tableau_signe3(indice_conjugaise) + tableau_nombre4_indice.ToString
            ' A positive leading coefficient is shown without its sign, so the text reads "P = 12x
            ' - 7y + 3x - 4y" rather than starting with "+12x". A negative one is shown with its
            ' sign, as in "P = -12x ...".
            If tableau_signe(tableau_signe_indice) = "+" Then
                TextBox1.Text = tableau_variable(tableau_variable_indice).ToString + " = " + tableau_nombre1_indice.ToString + "x " + nombre22.ToString + "y " + nombre33.ToString + "x " + nombre44.ToString + _
                "y"

            Else
                TextBox1.Text = tableau_variable(tableau_variable_indice).ToString + " = " + nombre11.ToString + "x " + nombre22.ToString + "y " + nombre33.ToString + "x " + nombre44.ToString + _
                "y"
            End If
            ' The question embeds TextBox1's expression. OperationFait is what Timer1_Tick logs as
            ' column 5 of the result row.
            OperationFait.Text = "Réduire l'expression de " + tableau_variable(tableau_variable_indice).ToString + _
            " Suivant : " + TextBox1.Text
            If tableau_signe(tableau_signe_indice) = "+" Then

            Else
            End If

            ' Int converts these signed strings to numbers, so Int("+12") is 12 and Int("-8") is
            ' -8. The x coefficient is terme1 + nombre3 and the y coefficient is terme2 + nombre4.
            ' When the y sum is negative, "x-" and its absolute value are written so the text
            ' never shows "+-". Example: "+12", "-5", "-8", "+3" give 7 and -5, which produces "P
            ' = 7x-5y". A y sum of 0 takes the Else branch and gives "P = 7x+0y".
            If Int(terme2) + Int(nombre4) < 0 Then
                Tampon1Ok.Text = _
                tableau_variable(tableau_variable_indice).ToString + " = " + (Int(terme1) + Int(nombre3)).ToString + "x-" + Math.Abs(Int(Int(terme2) + Int(nombre4))).ToString + "y"
            Else
                Tampon1Ok.Text = _
                tableau_variable(tableau_variable_indice).ToString + " = " + (Int(terme1) + Int(nombre3)).ToString + "x+" + Int(Int(terme2) + Int(nombre4)).ToString + "y"

            End If

            ' Clears the feedback left by the previous question: the result images and texts are
            ' hidden, the hidden buffers stay hidden and answer entry is enabled again.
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
            Reponse.Enabled = True
            ' The buttons are disabled after TextBox1 has been written, because writing TextBox1
            ' raises Reponse_TextChanged, which enables BtnReponse. BtnOperation stays off until
            ' Timer1_Tick re-enables it when time runs out. NiveauFait is locked so the level
            ' cannot change while a question is open.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        ' Level 1 draws the same kind of random expression as level 0 but asks for its numeric
        ' value at given x and y.
        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            tableau_signe(tableau_signe_indice + 0) = "-"
            tableau_signe(tableau_signe_indice + 1) = "+"

            tableau_signe1(tableau_signe1_indice + 0) = "-"
            tableau_signe1(tableau_signe1_indice + 1) = "+"
            tableau_signe2(tableau_signe2_indice + 0) = "-"
            tableau_signe2(tableau_signe2_indice + 1) = "+"
            tableau_signe3(tableau_signe2_indice + 0) = "-"
            tableau_signe3(tableau_signe2_indice + 1) = "+"

            tableau_variable(tableau_variable_indice + 0) = "P"
            tableau_variable(tableau_variable_indice + 1) = "Q"
            tableau_variable(tableau_variable_indice + 2) = "F"

            Randomize()


            tableau_nombre1_indice = CInt(Int(50 * Rnd() + 0))
            tableau_nombre2_indice = CInt(Int(50 * Rnd() + 0))
            tableau_nombre3_indice = CInt(Int(50 * Rnd() + 0))
            tableau_nombre4_indice = CInt(Int(50 * Rnd() + 0))

            tableau_nombre5_indice = CInt(Int(50 * Rnd() + 0))
            tableau_nombre6_indice = CInt(Int(50 * Rnd() + 0))


            tableau_signe_indice = tableau_signe_indice + 1

            tableau_signe_indice = CInt(Int(2 * Rnd() + 0))


            tableau_signe1_indice = tableau_signe1_indice + 1

            tableau_signe1_indice = CInt(Int(2 * Rnd() + 0))

            tableau_signe2_indice = tableau_signe2_indice + 1

            tableau_signe2_indice = CInt(Int(2 * Rnd() + 0))


            indice_conjugaise = indice_conjugaise + 1

            indice_conjugaise = CInt(Int(2 * Rnd() + 0))


            tableau_variable_indice = tableau_variable_indice + 1

            tableau_variable_indice = CInt(Int(3 * Rnd() + 0))


            nombre11 = tableau_signe(tableau_signe_indice) + tableau_nombre1_indice.ToString
            nombre22 = tableau_signe1(tableau_signe1_indice) + " " + tableau_nombre2_indice.ToString
            nombre33 = tableau_signe2(tableau_signe2_indice) + " " + tableau_nombre3_indice.ToString
            nombre44 = tableau_signe3(indice_conjugaise) + " " + tableau_nombre4_indice.ToString


            terme1 = tableau_signe(tableau_signe_indice) + tableau_nombre1_indice.ToString
            terme2 = tableau_signe1(tableau_signe1_indice) + tableau_nombre2_indice.ToString
            nombre3 = tableau_signe2(tableau_signe2_indice) + tableau_nombre3_indice.ToString
            nombre4 = tableau_signe3(indice_conjugaise) + tableau_nombre4_indice.ToString


            If tableau_signe(tableau_signe_indice) = "+" Then
                TextBox1.Text = tableau_variable(tableau_variable_indice).ToString + " = " + tableau_nombre1_indice.ToString + "x " + nombre22.ToString + "y " + nombre33.ToString + "x " + nombre44.ToString + _
                "y"

            Else
                TextBox1.Text = tableau_variable(tableau_variable_indice).ToString + " = " + nombre11.ToString + "x " + nombre22.ToString + "y " + nombre33.ToString + "x " + nombre44.ToString + _
                "y"

            End If
            ' x and y are nombre5 and nombre6, each from 0 to 49, and they are shown in the
            ' question text.
            OperationFait.Text = "Calculer la valeur de " + tableau_variable(tableau_variable_indice).ToString + " pour x = " + tableau_nombre5_indice.ToString + " et y = " + tableau_nombre6_indice.ToString + " : " + TextBox1.Text

            If Int(terme2) + Int(nombre4) < 0 Then

            ElseIf Int(terme2) + Int(nombre4) > 0 Then

            End If

            If Int(Int(terme2) + Int(nombre4)) < 0 Then


            Else

            End If

            ' The expected answer is a plain number: (terme1 + nombre3) * x + (terme2 + nombre4) *
            ' y. Example: coefficients "-3", "+5", "+4", "-6" with x = 10 and y = 7 give 2 * 10 +
            ' (-2) * 7 = 6. The numeric result is stored as the text "6" when it is assigned to
            ' Tampon1Ok.
            Tampon1Ok.Text = Int((Int(terme1) + Int(nombre3)) * tableau_nombre5_indice) + _
            Int(Int(Int(terme2) + Int(nombre4)) * tableau_nombre6_indice)

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            Reponse2.Enabled = True
            masquer.Visible = False
            ' Unlike level 0, this level also makes both buttons visible and clears Reponse2 and
            ' Reponse2Ok, which are logged as the last two columns of the result row.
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


        ' Level 2 multiplies a signed coefficient times a letter by a second signed coefficient.
        ' tableau_nombre7 decides whether the second factor uses the same letter or a different
        ' one.
        If NiveauFait.SelectedIndex = 2 Then


            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            tableau_signe(tableau_signe_indice + 0) = "-"
            tableau_signe(tableau_signe_indice + 1) = "+"
            tableau_signe1(tableau_signe1_indice + 0) = "-"
            tableau_signe1(tableau_signe1_indice + 1) = "+"
            tableau_signe2(tableau_signe2_indice + 0) = "-"
            tableau_signe2(tableau_signe2_indice + 1) = "+"
            tableau_signe3(tableau_signe2_indice + 0) = "-"
            tableau_signe3(tableau_signe2_indice + 1) = "+"

            tableau_variable(tableau_variable_indice + 0) = "P"
            tableau_variable(tableau_variable_indice + 1) = "Q"
            tableau_variable(tableau_variable_indice + 2) = "F"

            Randomize()

            tableau_nombre1_indice = CInt(Int(50 * Rnd() + 0))
            tableau_nombre2_indice = CInt(Int(50 * Rnd() + 0))
            tableau_nombre3_indice = CInt(Int(50 * Rnd() + 0))
            tableau_nombre4_indice = CInt(Int(50 * Rnd() + 0))

            tableau_nombre5_indice = CInt(Int(50 * Rnd() + 0))

            tableau_nombre6_indice = CInt(Int(50 * Rnd() + 0))


            tableau_signe_indice = tableau_signe_indice + 1

            tableau_signe_indice = CInt(Int(2 * Rnd() + 0))


            tableau_signe1_indice = tableau_signe1_indice + 1

            tableau_signe1_indice = CInt(Int(2 * Rnd() + 0))


            tableau_signe2_indice = tableau_signe2_indice + 1

            tableau_signe2_indice = CInt(Int(2 * Rnd() + 0))


            indice_conjugaise = indice_conjugaise + 1

            indice_conjugaise = CInt(Int(2 * Rnd() + 0))


            tableau_variable_indice = tableau_variable_indice + 1

            tableau_variable_indice = CInt(Int(3 * Rnd() + 0))

            tableau_nombre7_indice = tableau_nombre7_indice + 1

            ' A value of 1 produces "... a x (...)a" with an answer in a². A value of 0 produces
            ' "... a x (...)b" with an answer in ab.
            tableau_nombre7_indice = CInt(Int(2 * Rnd() + 0))


            nombre11 = tableau_signe(tableau_signe_indice) + tableau_nombre1_indice.ToString
            nombre22 = tableau_signe1(tableau_signe1_indice) + " " + tableau_nombre2_indice.ToString
            nombre33 = tableau_signe2(tableau_signe2_indice) + " " + tableau_nombre3_indice.ToString
            nombre44 = tableau_signe3(indice_conjugaise) + " " + tableau_nombre4_indice.ToString


            terme1 = tableau_signe(tableau_signe_indice) + tableau_nombre1_indice.ToString
            terme2 = tableau_signe1(tableau_signe1_indice) + tableau_nombre2_indice.ToString
            nombre3 = tableau_signe2(tableau_signe2_indice) + tableau_nombre3_indice.ToString
            nombre4 = tableau_signe3(indice_conjugaise) + tableau_nombre4_indice.ToString


            If tableau_nombre7_indice = 1 Then
                If tableau_signe(tableau_signe_indice) = "+" Then
                    ' The second factor keeps its sign inside parentheses, as in "Q = 6a x (-4)a".
                    ' A positive first factor again appears without "+".
                    TextBox1.Text = tableau_variable(tableau_variable_indice).ToString + " = " + tableau_nombre1_indice.ToString + "a x (" + terme2.ToString + ")a"
                Else
                    TextBox1.Text = tableau_variable(tableau_variable_indice).ToString + " = " + terme1.ToString + "a x (" + terme2.ToString + ")a"
                End If
                OperationFait.Text = "Réduire l'expression de " + tableau_variable(tableau_variable_indice).ToString + _
                " suivant :" + TextBox1.Text
                If tableau_signe(tableau_signe_indice) = "+" Then

                Else

                End If
                ' The answer is the product of the two signed coefficients. "-3" and "+4" give "F
                ' = -12a²", and a zero coefficient gives "F = 0a²".
                Tampon1Ok.Text = tableau_variable(tableau_variable_indice).ToString + " = " + (Int(terme1) * Int(terme2)).ToString + "a²"

            Else
                If tableau_signe(tableau_signe_indice) = "+" Then
                    TextBox1.Text = tableau_variable(tableau_variable_indice).ToString + " = " + tableau_nombre1_indice.ToString + "a x (" + terme2.ToString + ")b"
                Else
                    TextBox1.Text = tableau_variable(tableau_variable_indice).ToString + " = " + terme1.ToString + "a x (" + terme2.ToString + ")b"
                End If
                OperationFait.Text = "Réduire l'expression de " + tableau_variable(tableau_variable_indice).ToString + _
                " suivant : " + TextBox1.Text
                If tableau_signe(tableau_signe_indice) = "+" Then

                Else

                End If
                ' Same product with the suffix "ab": "+6" and "-4" give "P = -24ab".
                Tampon1Ok.Text = tableau_variable(tableau_variable_indice).ToString + " = " + (Int(terme1) * Int(terme2)).ToString + "ab"

            End If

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
    End Sub

    ''' <summary>
    ''' Runs on every Timer1 tick while a question is open and decrements the remaining time in
    ''' Chrono. When the count reaches 0, the question is recorded as failed, logged as a new
    ''' ListView1 row, the whole results file is rewritten and a new question can be started.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono holds the count as text. VB converts it to a number, subtracts 1 and converts the
        ' result back to text, which relies on the ListView4 limit being numeric.
        Chrono.Text = Chrono.Text - 1
        ' The test is for exactly 0, so the limit in ListView4 must be a positive whole number for
        ' the countdown to end here.
        If Chrono.Text = 0 Then
            ' For each level, the expected answer is copied into ReponseOk. The user's typed text
            ' goes to EnonceFait and the expected answer to ReponseEnonce, so both appear in the
            ' log. The three level blocks do the same thing.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ReponseOk.Text
            End If

            ' Stopping the timer first prevents further ticks. Observation and Point come from
            ' ListView4 row 1, the failure row. Temps is the time used, the limit minus the
            ' remaining count; here that equals the full limit because Chrono is 0, so a limit of
            ' 60 gives 60.
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            ' Both branches build the same 15-column row, and the order of the SubItems.Add calls
            ' fixes the column numbers that the file loop reads back. The columns are: 0 date, 1
            ' user, 2 subject, 3 lesson, 4 level, 5 question, 6 encrypted answer, 7 encrypted
            ' expected answer, then EnonceFait, ReponseEnonce, Observation, Temps, Point, Reponse2
            ' and Reponse2Ok.
            If ListView1.Items.Count = 0 Then
                Dim objListe As ListViewItem

                objListe = Me.ListView1.Items.Add(DateDuJour.Text)
                objListe.SubItems.Add(NomUtilisateur.Text)
                objListe.SubItems.Add(MatiereFait.Text)
                objListe.SubItems.Add(LessonFait.Text)
                objListe.SubItems.Add(NiveauFait.Text)
                objListe.SubItems.Add(OperationFait.Text)

                ' The typed answer is DES-encrypted with Key and IV both set from the UTF-8 bytes
                ' of the literal, and the result is Base64-encoded. DES accepts only an 8-byte
                ' key, so the literal must encode to 8 bytes. Base64 text contains no "|" and no
                ' line break, so it fits in one field of the file.
                Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim des As New DESCryptoServiceProvider()
                des.Key = key
                des.IV = key
                Dim encrypt As ICryptoTransform = des.CreateEncryptor()
                Dim result As Byte() = encrypt.TransformFinalBlock(data, 0, data.Length)
                reponseCoder = Convert.ToBase64String(result)
                objListe.SubItems.Add(reponseCoder)

                ' The expected answer is encrypted the same way and stored in column 7.
                Dim data1 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                Dim key1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim des1 As New DESCryptoServiceProvider()

                des1.Key = key1
                des1.IV = key1
                Dim encrypt1 As ICryptoTransform = des1.CreateEncryptor()
                Dim result1 As Byte() = encrypt1.TransformFinalBlock(data1, 0, data1.Length)
                reponseOkCoder = Convert.ToBase64String(result1)
                objListe.SubItems.Add(reponseOkCoder)

                objListe.SubItems.Add(EnonceFait.Text)
                objListe.SubItems.Add(ReponseEnonce.Text)
                objListe.SubItems.Add(Observation.Text)
                objListe.SubItems.Add(Temps.Text)
                objListe.SubItems.Add(Point.Text)
                objListe.SubItems.Add(Reponse2.Text)
                objListe.SubItems.Add(Reponse2Ok.Text)
                objListe = Nothing
            Else
                Dim objListe As ListViewItem
                objListe = Me.ListView1.Items.Add(DateDuJour.Text)
                objListe.SubItems.Add(NomUtilisateur.Text)
                objListe.SubItems.Add(MatiereFait.Text)
                objListe.SubItems.Add(LessonFait.Text)
                objListe.SubItems.Add(NiveauFait.Text)
                objListe.SubItems.Add(OperationFait.Text)
                Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                'Création d’un objet DES.
                Dim des As New DESCryptoServiceProvider()

                des.Key = key
                des.IV = key
                ' Création d’un encrypteur. 
                Dim encrypt As ICryptoTransform = des.CreateEncryptor()

                ' Encodage de la chaîne. 
                Dim result As Byte() = encrypt.TransformFinalBlock(data, 0, data.Length)


                reponseCoder = Convert.ToBase64String(result)

                objListe.SubItems.Add(reponseCoder)

                ' Récupération du data à vérifier.
                Dim data1 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                Dim key1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")


                Dim des1 As New DESCryptoServiceProvider()
                des1.Key = key1
                des1.IV = key1
                Dim encrypt1 As ICryptoTransform = des1.CreateEncryptor()
                Dim result1 As Byte() = encrypt1.TransformFinalBlock(data1, 0, data1.Length)
                reponseOkCoder = Convert.ToBase64String(result1)

                objListe.SubItems.Add(reponseOkCoder)
                objListe.SubItems.Add(EnonceFait.Text)
                objListe.SubItems.Add(ReponseEnonce.Text)
                objListe.SubItems.Add(Observation.Text)
                objListe.SubItems.Add(Temps.Text)
                objListe.SubItems.Add(Point.Text)
                objListe.SubItems.Add(Reponse2.Text)
                objListe.SubItems.Add(Reponse2Ok.Text)
                objListe = Nothing
            End If

            ' The fields are cleared only after the row has been added, because the row reads from
            ' them. DateDuJour and NomUtilisateur are refreshed for the next record.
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
            Nombre1.Text = ""
            Nombre2.Text = ""

            ' StreamWriter(path) overwrites textfile1, so every time-out rewrites all ListView1
            ' rows, one line per row, with the 15 fields joined by "|".
            Dim sw As New StreamWriter(textfile1)
            For Each iItem As ListViewItem In ListView1.Items
                sw.WriteLine(iItem.Text & "|" & _
                iItem.SubItems.Item(1).Text & "|" & _
                iItem.SubItems.Item(2).Text & "|" & _
                iItem.SubItems.Item(3).Text & "|" & _
                iItem.SubItems.Item(4).Text & "|" & _
                iItem.SubItems.Item(5).Text & "|" & _
                iItem.SubItems.Item(6).Text & "|" & _
                iItem.SubItems.Item(7).Text & "|" & _
                iItem.SubItems.Item(8).Text & "|" & _
                iItem.SubItems.Item(9).Text & "|" & _
                iItem.SubItems.Item(10).Text & "|" & _
                iItem.SubItems.Item(11).Text & "|" & _
                iItem.SubItems.Item(12).Text & "|" & _
                iItem.SubItems.Item(13).Text & "|" & _
                iItem.SubItems.Item(14).Text)
            Next
            ' Closing the writer flushes the buffered lines and releases the file before the next
            ' rewrite.
            sw.Close()
            BtnReponse.Enabled = False
            ' Re-enabling BtnOperation, together with NiveauFait above, lets the user start a new
            ' question.
            BtnOperation.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Enables the check button whenever TextBox1 or Reponse changes. This is why
    ''' BtnOperation_Click disables the button only after writing TextBox1.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, Reponse.TextChanged

        BtnReponse.Enabled = True
    End Sub

End Class
