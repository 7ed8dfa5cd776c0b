Imports System.Windows.Forms
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class FC1DevoirNbreRelatif
    Inherits System.Windows.Forms.Form

    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox

    Dim reponseCoder As String
    Dim reponseOkCoder As String
    Dim d As Integer

#Region "bouton reponse"

    ''' <summary>
    ''' Grades the typed answer against the expected text in Tampon1Ok, fills in the feedback
    ''' fields, appends one row for the attempt to ListView1, clears the question fields and then
    ''' rewrites the whole ListView1 to textfile1. It expects a question to have been set up first
    ''' by the form's Load or by BtnOperation_Click, which fill Nombre1, Nombre2, Ordre and
    ''' Tampon1Ok.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click


        ' Copies the expected answer into ReponseOk so it can be shown in ReponseEnonce and saved
        ' in the row below.
        ReponseOk.Text = Tampon1Ok.Text
        ' --- Enregistrer les résultats sur une ligne du ListView1 -------------


        If Ordre.Text = 0 Then
            EnonceFait.Text = "(" & Nombre1.Text & ")  +  (" & Nombre2.Text & ") = " & Reponse.Text
            ReponseEnonce.Text = "(" & Nombre1.Text & ")  +  (" & Nombre2.Text & ") = " & ReponseOk.Text
        End If
        If Ordre.Text = 1 Then
            EnonceFait.Text = "(" & Nombre1.Text & ")  -  (" & Nombre2.Text & ") = " & Reponse.Text
            ReponseEnonce.Text = "(" & Nombre1.Text & ")  -  (" & Nombre2.Text & ") = " & ReponseOk.Text
        End If
        If Ordre.Text = 2 Then
            EnonceFait.Text = "(" & Nombre1.Text & ")  x  (" & Nombre2.Text & ") = " & Reponse.Text
            ReponseEnonce.Text = "(" & Nombre1.Text & ")  x  (" & Nombre2.Text & ") = " & ReponseOk.Text
        End If
        If Ordre.Text = 3 Then
            EnonceFait.Text = "(" & Nombre1.Text & ")  :  (" & Nombre2.Text & ") = " & Reponse.Text
            ReponseEnonce.Text = "(" & Nombre1.Text & ")  :  (" & Nombre2.Text & ") = " & ReponseOk.Text
        End If
        ' The check compares the text exactly, not the numbers. If the expected text is "-19",
        ' typing "-19" matches, but "- 19" or "-19.0" do not. For a division, the decimal
        ' separator must match the one the current culture produced.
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

            ' Row 0 of ListView4 holds the success observation, points and countdown start value,
            ' and row 1 holds the failure observation and points. OptionResultat.txt therefore
            ' needs at least two lines, and the first needs at least three fields.
            Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
            Point.Text = ListView4.Items.Item(0).SubItems(1).Text

            ' Time used is the countdown start value minus what is left in Chrono. For example, a
            ' start of 60 and a Chrono of 45 gives 15. Both texts must convert to numbers, or the
            ' subtraction throws.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

        End If

        ' This is the exact opposite of the test above, so exactly one of the two blocks runs on
        ' each click.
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
            NiveauFait.Enabled = True 'reactiver le combo pour le niveau selectionné'

            Reponse.Enabled = False

            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' The wrong-answer branch also reads the start value from row 0, because only that
            ' row's third field is used as the countdown start.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text



        End If

        ' Both branches add the same row of 15 fields: date, user, subject, lesson, level,
        ' question, encrypted typed answer, encrypted expected answer, graded statement, corrected
        ' statement, observation, time, points, Reste and ResteOk. The save loop below reads
        ' indexes 0 to 14 in that same order.
        If ListView1.Items.Count = 0 Then 'on vérifie si le listview est vide et la charge d'un compte'
            With ListView1.Items.Add(DateDuJour.Text) ' la date ajouté au listview1'
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)


                ' The typed answer is turned into UTF-8 bytes and encrypted with DES, using the
                ' same bytes as key and IV. DES needs an 8-byte key and IV, or the assignment
                ' throws. TransformFinalBlock pads the last block, so even an empty answer gives
                ' one 8-byte block.
                Dim reponseClair As Byte() = UTF8Encoding.UTF8.GetBytes(Reponse.Text) 'encryptage de An'
                Dim clef As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim codage As New DESCryptoServiceProvider
                codage.Key = clef
                codage.IV = clef
                Dim outil As ICryptoTransform = codage.CreateEncryptor
                Dim reponseCypher As Byte() = outil.TransformFinalBlock(reponseClair, 0, reponseClair.Length) ' fin encryptage de An'
                ' Base64 output uses only letters, digits, "+", "/" and "=". It can never hold the
                ' "|" field separator, so the saved line still splits into the same 15 fields.
                reponseCoder = Convert.ToBase64String(reponseCypher)
                .SubItems.Add(reponseCoder)
                ' The expected answer is encrypted the same way. Reading either field back needs
                ' the same key, IV and default DES mode.
                Dim reponseClairOk As Byte() = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text) 'encryptage de An'
                Dim clefOk As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim codageOk As New DESCryptoServiceProvider
                codageOk.Key = clefOk
                codageOk.IV = clefOk
                Dim outilOk As ICryptoTransform = codageOk.CreateEncryptor
                Dim reponseCypherOk As Byte() = outilOk.TransformFinalBlock(reponseClairOk, 0, reponseClairOk.Length) ' fin encryptage de An'
                reponseOkCoder = Convert.ToBase64String(reponseCypherOk)
                .SubItems.Add(reponseOkCoder)
                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)
            End With
        Else
            With ListView1.Items.Add(DateDuJour.Text) ' la date ajouté au listview1'
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)

                Dim reponseClair As Byte() = UTF8Encoding.UTF8.GetBytes(Reponse.Text) 'encryptage de An'
                Dim clef As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim codage As New DESCryptoServiceProvider
                codage.Key = clef
                codage.IV = clef
                Dim outil As ICryptoTransform = codage.CreateEncryptor
                Dim reponseCypher As Byte() = outil.TransformFinalBlock(reponseClair, 0, reponseClair.Length) ' fin encryptage de An'
                reponseCoder = Convert.ToBase64String(reponseCypher)
                .SubItems.Add(reponseCoder)

                Dim reponseClairOk As Byte() = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text) 'encryptage de An'
                Dim clefOk As Byte() = UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim codageOk As New DESCryptoServiceProvider
                codageOk.Key = clefOk
                codageOk.IV = clefOk
                Dim outilOk As ICryptoTransform = codageOk.CreateEncryptor
                Dim reponseCypherOk As Byte() = outilOk.TransformFinalBlock(reponseClairOk, 0, reponseClairOk.Length) ' fin encryptage de An'
                reponseOkCoder = Convert.ToBase64String(reponseCypherOk)
                .SubItems.Add(reponseOkCoder)
                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)

            End With
        End If

        ' Resets the form for the next attempt. The date is taken again from the clock, and the
        ' user name is copied again from the Identification form's Login box.
        DateDuJour.Text = DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""                        'effacer les ALE'
        Reponse.Text = ""
        ReponseOk.Text = ""                                   'effacer les ALE'
        EnonceFait.Text = ""
        ReponseEnonce.Text = ""
        Observation.Text = ""
        Point.Text = ""
        Reste.Text = ""

        Nombre1.Text = ""
        Nombre2.Text = ""


        ' Opening StreamWriter on a path replaces the file's content. Each click writes every row
        ' of ListView1 again, so the file matches the list. Every row must have at least 15
        ' fields, or SubItems(14) throws before the file is closed.
        Dim monfichier As StreamWriter = New StreamWriter(textfile1) 'sauvegarde'

        For Each colonnes As ListViewItem In ListView1.Items

            monfichier.WriteLine(colonnes.Text & "|" & colonnes.SubItems(1).Text & "|" & colonnes.SubItems(2).Text & "|" & colonnes.SubItems(3).Text _
                                 & "|" & colonnes.SubItems(4).Text & "|" & colonnes.SubItems(5).Text & "|" & colonnes.SubItems(6).Text _
                                 & "|" & colonnes.SubItems(7).Text & "|" & colonnes.SubItems(8).Text & "|" & colonnes.SubItems(9).Text _
                                 & "|" & colonnes.SubItems(10).Text & "|" & colonnes.SubItems(11).Text & "|" & colonnes.SubItems(12).Text _
                                 & "|" & colonnes.SubItems(13).Text & "|" & colonnes.SubItems(14).Text)

        Next colonnes      'sauvegarde'

        monfichier.Close()
        ' Disabling the button records one answer per question. BtnOperation, enabled in the
        ' grading branches above, is the way to the next question.
        BtnReponse.Enabled = False



    End Sub

#End Region

#Region "Bouton operation"
    ''' <summary>
    ''' Generates a new random question in the same way as the form's Load: it picks an operation,
    ''' two signed numbers and the expected result. It then locks the controls so that only the
    ''' answer box takes input, and restarts the countdown from the value in ListView4.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Timer1.Start()
        Chrono.Text = (ListView4.Items.Item(0).SubItems(2).Text)

        Dim Entier1, Decimal1 As Integer                                 'nombres de bases'
        Dim Operation1 As Integer
        Dim Nombre3, Nombre4 As Integer

        Randomize()
        ' Index 0 is "-" and index 1 is "+", so a random 0 or 1 picks either sign with equal odds.
        signe1(0) = "-" 'parenthese ouverte-' 'second signe disponible pour le nombre1'
        signe1(1) = "+" 'parenthese ouverte+' 'second signe disponible pour le nombre1'
        signe2(0) = "-" 'parenthese fermer-'
        signe2(1) = "+" 'parenthese fermer+'

        ' Rnd returns a value in [0, 1), so Int(4 * Rnd) gives 0, 1, 2 or 3, one per operation
        ' block below.
        Operation1 = Int(4 * (Rnd() + 0))      ' choix de l'opération '
        Entier1 = Int(10 * (Rnd() + 0)) + 2
        ' Whichever block runs sets i again to 0 or 1 before signe1(i) reads it.
        i = Int(10 * (Rnd() + 0)) + 2 ' a modifier si modifier les nombres 3 signes'

        If Operation1 = 0 Then
            Randomize()
            ' Nombre3 is 0 to 49 and Nombre4 is 1 to 50, so the second number, which becomes the
            ' divisor when Operation1 is 3, is never zero.
            Nombre3 = Int(50 * Rnd() + 0)                ' choix des nombres'
            Nombre4 = Int(50 * Rnd() + 0) + 1              ' choix des nombres'
            i = i + 1
            i = Int(2 * Rnd() + 0) 'définition du premier signe'
            y = y + 1
            y = Int(2 * Rnd() + 0) 'définition du deuxième signe'
            ' Joining the sign and the digits gives text such as "-7" or "+12". A value of 0 gives
            ' "-0" or "+0", both worth 0.
            a = signe1(i) + (Nombre3.ToString)         'composition définitive du nombre 1 avec signe'
            b = signe2(y) + (Nombre4.ToString)  'composition définitive du nombre 2 avec signe
            Nombre1.Text = (a.ToString)
            Nombre2.Text = (b.ToString)

            OperationFait.Text = "(" & Nombre1.Text & ")  +  (" & Nombre2.Text & ")" 'affichage énoncé'

            ' Int converts the signed text back to a number. For example, "-7" and "+12" give 5,
            ' stored as "5" with no plus sign. The sum lies between -99 and 99.
            Tampon1Ok.Text = CStr(Int(a) + Int(b))
            Ordre.Text = 0
        End If

        If Operation1 = 1 Then
            Randomize()
            Nombre3 = Int(50 * Rnd() + 0)                ' choix des nombres'
            Nombre4 = Int(50 * Rnd() + 0) + 1              ' choix des nombres'
            i = i + 1
            i = Int(2 * Rnd() + 0) 'définition du premier signe'
            y = y + 1
            y = Int(2 * Rnd() + 0) 'définition du deuxième signe'
            a = signe1(i) + (Nombre3.ToString)         'composition définitive du nombre 1 avec signe'
            b = signe2(y) + (Nombre4.ToString)  'composition définitive du nombre 2 avec signe
            Nombre1.Text = (a.ToString)
            Nombre2.Text = (b.ToString)

            OperationFait.Text = "(" & Nombre1.Text & ")  -  (" & Nombre2.Text & ")" 'affichage énoncé'

            ' For example, (-7) - (+12) gives -19. The result lies between -99 and 99.
            Tampon1Ok.Text = CStr(Int(a) - Int(b))
            Ordre.Text = 1
        End If

        If Operation1 = 2 Then
            Randomize()
            Nombre3 = Int(50 * Rnd() + 0)                ' choix des nombres'
            Nombre4 = Int(50 * Rnd() + 0) + 1              ' choix des nombres'
            i = i + 1
            i = Int(2 * Rnd() + 0) 'définition du premier signe'
            y = y + 1
            y = Int(2 * Rnd() + 0) 'définition du deuxième signe'
            a = signe1(i) + (Nombre3.ToString)         'composition définitive du nombre 1 avec signe'
            b = signe2(y) + (Nombre4.ToString)  'composition définitive du nombre 2 avec signe
            Nombre1.Text = (a.ToString)
            Nombre2.Text = (b.ToString)

            OperationFait.Text = "(" & Nombre1.Text & ")  x  (" & Nombre2.Text & ")" 'affichage énoncé'

            ' 49 x 50 with opposite signs sets the range of the product: -2450 to 2450.
            Tampon1Ok.Text = CStr(Int(a) * Int(b))
            Ordre.Text = 2
        End If

        If Operation1 = 3 Then
            Randomize()
            Nombre3 = Int(50 * Rnd() + 0)                ' choix des nombres'
            Nombre4 = Int(50 * Rnd() + 0) + 1              ' choix des nombres'
            i = i + 1
            i = Int(2 * Rnd() + 0) 'définition du premier signe'
            y = y + 1
            y = Int(2 * Rnd() + 0) 'définition du deuxième signe'
            a = signe1(i) + (Nombre3.ToString)         'composition définitive du nombre 1 avec signe'
            b = signe2(y) + (Nombre4.ToString)  'composition définitive du nombre 2 avec signe
            Nombre1.Text = (a.ToString)
            Nombre2.Text = (b.ToString)

            OperationFait.Text = "(" & Nombre1.Text & ")  :  (" & Nombre2.Text & ")" 'affichage énoncé'

            ' Both texts convert to Double before dividing, and the result is rounded to 2
            ' decimals. For example, (-7) : (+12) = -0.5833... gives "-0.58". Exact midpoints
            ' round to the even digit, and the text uses the current culture's decimal separator.
            Tampon1Ok.Text = CStr(Math.Round(a.ToString / b.ToString, 2))
            Ordre.Text = 3
        End If

        ' Hides the previous feedback, and the masquer box, before the new question is shown.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False

        ' BtnReponse also stays disabled here; nothing in this file enables it again.
        BtnOperation.Enabled = False 'aucune répétitions possible de la question'
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        Reste.Enabled = True
        NiveauFait.Enabled = False

        Reste.Visible = False
        Chrono.Visible = True

        ' Clears the previous expected and typed answers so that grading starts from the new
        ' question only.
        ReponseOk.Text = ""                                   'efface les résultats precedents'
        Reponse.Text = ""

        Reste.Text = ""                    'effacer les ALE'

    End Sub

#End Region

End Class
