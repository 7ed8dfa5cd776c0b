Imports System.IO

Partial Public Class C1DevoirNbreRelatif
    Inherits System.Windows.Forms.Form

    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Base64 forms of the last encrypted pupil answer and expected answer; each submission
    ''' overwrites both before they go into the new row.
    ''' </summary>
    Private reponseCoder As String
    Private reponseOkCoder As String
    Private d As Integer


#Region "Bloc Commun"


    ''' <summary>
    ''' Handles a submitted answer. It builds the two statement texts and compares the entry with
    ''' Tampon1Ok, which BtnOperation_Click or the form's Load set. It then shows the found or
    ''' missed state, appends a row to ListView1, clears the fields and rewrites the results file.
    ''' Nombre1, Nombre2, Tampon1Ok and Ordre must already hold an exercise.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReponse.Click


        ' ****************************************  EXECUTION EXERCICE  ****************************************************************
        ReponseOk.Text = Tampon1Ok.Text

        ' Ordre holds 0 to 3 for +, -, x and :, set together with Tampon1Ok, and its text is
        ' converted to a number for each test. EnonceFait shows the entry and ReponseEnonce the
        ' expected value, such as "(-7)  +  (+12) = 5".
        If Ordre.Text = 0 Then
            EnonceFait.Text = "(" + Nombre1.Text + ")  +  " + "(" + Nombre2.Text + ")" + " = " + Reponse.Text
            ReponseEnonce.Text = "(" + Nombre1.Text + ")  +  " + "(" + Nombre2.Text + ")" + " = " + ReponseOk.Text


        End If

        If Ordre.Text = 1 Then
            EnonceFait.Text = "(" + Nombre1.Text + ")  -  " + "(" + Nombre2.Text + ")" + " = " + Reponse.Text
            ReponseEnonce.Text = "(" + Nombre1.Text + ")  -  " + "(" + Nombre2.Text + ")" + " = " + ReponseOk.Text

        End If
        If Ordre.Text = 2 Then
            EnonceFait.Text = "(" + Nombre1.Text + ")  x  " + "(" + Nombre2.Text + ")" + " = " + Reponse.Text
            ReponseEnonce.Text = "(" + Nombre1.Text + ")  x  " + "(" + Nombre2.Text + ")" + " = " + ReponseOk.Text
        End If
        If Ordre.Text = 3 Then
            EnonceFait.Text = "(" + Nombre1.Text + ")  :  " + "(" + Nombre2.Text + ")" + " = " + Reponse.Text
            ReponseEnonce.Text = "(" + Nombre1.Text + ")  :  " + "(" + Nombre2.Text + ")" + " = " + ReponseOk.Text
        End If

        ' This is a plain string comparison, so the entry must match character for character. "+5"
        ' or " 5" counts as missed when 5 is expected, and a quotient such as -0.58 must use the
        ' current culture's decimal separator.
        If Reponse.Text = Tampon1Ok.Text Then
            ' ****************************************** SECTION TROUVER **********************************************************

            Timer1.Stop()
            ' The found state is shown here; the restoration block repeats it and also unlocks
            ' BtnOperation and the level choice.
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False

            ' *********************************************  RESTAURATION ETAT INITIALE  ********************************************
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
            ' Row 0 of ListView4 gives the observation and points for a correct answer. Time is
            ' allotment minus remaining: 60 allotted with 42 left records 18.
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

        End If

        ' Neither text changes between the two tests, so exactly one branch runs.
        If Reponse.Text <> Tampon1Ok.Text Then
            ' ********************************************** SECTION RATER *************************************************************
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False

            ' ******************************************** RESTAURATION ETAT INITIAL **************************************************
            Reponse2.Enabled = False
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            BtnOperation.Enabled = True
            NiveauFait.Enabled = True
            Reponse.Enabled = False
            ' A miss takes observation and points from row 1, while the allotment still comes from
            ' row 0.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If

        ' ***********************************************  LISTING DES REPONSES ***************************************************

        If ListView1.Items.Count = 0 Then


            ' Items.Add returns the new row, and the With block appends 14 subitems to it in file
            ' column order. The writer below reads indexes 0 to 14.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)


                ' *******************************************  CODAGE MESSAGE  ************************************************************

                ' REPONSE //

                Dim ChaineOctet As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                ' These 8 UTF-8 bytes are both Key and IV. DES takes only 8-byte values, so
                ' another length would throw.
                Dim codeOctet As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")


                Dim reponseCodeService As New Security.Cryptography.DESCryptoServiceProvider()


                reponseCodeService.Key = codeOctet

                reponseCodeService.IV = codeOctet

                Dim codeIcryptTransform As Security.Cryptography.ICryptoTransform = reponseCodeService.CreateEncryptor


                ' Default CBC mode with PKCS7 padding fills whole 8-byte blocks: the 5-byte entry
                ' "-0.58" gives 8 bytes and 12 Base64 characters.
                Dim resultat As Byte() = codeIcryptTransform.TransformFinalBlock(ChaineOctet, 0, ChaineOctet.Length)

                reponseCoder = Convert.ToBase64String(resultat)

                .SubItems.Add(reponseCoder)

                ' REPONSE OK //
                Dim ChaineOctet2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                ' The expected value uses an identically built second provider, so equal texts
                ' always give equal Base64 strings.
                Dim codeOctet2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")


                Dim reponseOkCodeService As New Security.Cryptography.DESCryptoServiceProvider()


                reponseOkCodeService.Key = codeOctet2

                reponseOkCodeService.IV = codeOctet2

                Dim codeIcryptTransform2 As Security.Cryptography.ICryptoTransform = reponseOkCodeService.CreateEncryptor

                Dim resultat2 As Byte() = codeIcryptTransform2.TransformFinalBlock(ChaineOctet2, 0, ChaineOctet2.Length)

                reponseOkCoder = Convert.ToBase64String(resultat2)

                .SubItems.Add(reponseOkCoder)

                ' ******************************************** SUITE ********************************************************* 

                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                .SubItems.Add(Reste.Text)
                .SubItems.Add(ResteOk.Text)


            End With

        Else

            ' Same row as the empty-list branch.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)

                ' *******************************************  CODAGE MESSAGE  ************************************************************
                ' REPONSE //
                Dim ChaineOctet As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                Dim codeOctet As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")


                Dim reponseCodeService As New Security.Cryptography.DESCryptoServiceProvider()


                reponseCodeService.Key = codeOctet

                reponseCodeService.IV = codeOctet

                Dim codeIcryptTransform As Security.Cryptography.ICryptoTransform = reponseCodeService.CreateEncryptor


                Dim resultat As Byte() = codeIcryptTransform.TransformFinalBlock(ChaineOctet, 0, ChaineOctet.Length)

                reponseCoder = Convert.ToBase64String(resultat)

                .SubItems.Add(reponseCoder)

                ' REPONSE OK //
                Dim ChaineOctet2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                Dim codeOctet2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")


                Dim reponseOkCodeService As New Security.Cryptography.DESCryptoServiceProvider()


                reponseOkCodeService.Key = codeOctet2

                reponseOkCodeService.IV = codeOctet2

                Dim codeIcryptTransform2 As Security.Cryptography.ICryptoTransform = reponseOkCodeService.CreateEncryptor

                Dim resultat2 As Byte() = codeIcryptTransform2.TransformFinalBlock(ChaineOctet2, 0, ChaineOctet2.Length)

                reponseOkCoder = Convert.ToBase64String(resultat2)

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

        ' *********************************************  RESTAURATION ETAT INITIAUX TEXTE ***************************************
        DateDuJour.Text = Date.Now()
        ' Clearing happens only after the row has copied these fields. The date was just reset and
        ' the login is read again for the next record.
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

        ' *************************************************  CONSTRUCTION FICHIER  **********************************************

        Dim ecriture As New StreamWriter(textfile1)


        ' The writer overwrites textfile1, and each row becomes one line of columns 0 to 14 joined
        ' by "|". A row with fewer than 15 columns makes the indexing throw, and a "|" inside a
        ' field splits into extra columns on reload.
        For Each item As ListViewItem In ListView1.Items

            ecriture.WriteLine(item.Text + "|" + item.SubItems(1).Text + "|" + item.SubItems(2).Text + "|" + item.SubItems(3).Text + "|" + item.SubItems(4).Text + "|" + item.SubItems(5).Text + "|" + item.SubItems(6).Text + "|" + item.SubItems(7).Text + "|" + item.SubItems(8).Text + "|" + item.SubItems(9).Text + "|" + item.SubItems(10).Text + "|" + item.SubItems(11).Text + "|" + item.SubItems(12).Text + "|" + item.SubItems(13).Text + "|" + item.SubItems(14).Text)

        Next item

        ' Closing flushes the buffered lines to the file.
        ecriture.Close()

        BtnReponse.Enabled = False

    End Sub


#End Region

#Region "Bloc Elève"

#Region "Démarrer Execice"

    ''' <summary>
    ''' Starts a new exercise. It restarts the countdown, draws an operation and two signed
    ''' operands, and writes the statement to OperationFait. The expected result goes to Tampon1Ok
    ''' and its code to Ordre, which are what BtnReponse_Click later compares and formats.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        ' ***********************************************  DEMARRER EXERCICE  *****************************************************

        Timer1.Start()
        ' Chrono restarts from the same allotment used later to compute elapsed time.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Dim tirage As Integer
        Randomize()

        ' Only indexes 0 and 1 are filled. i and y are redrawn to 0 or 1 before use, which keeps
        ' them in range.
        signe1(0) = "-"
        signe1(1) = "+"

        signe2(0) = "-"
        signe2(1) = "+"

        ' Rnd returns a value in [0, 1), so tirage is 0 to 3 and exactly one block runs.
        tirage = Int(4 * (Rnd() + 0))     ' Générer un nombre aléatoire entre 0 et 3

        Dim TirageNombre1Ok As Integer = Int(10 * (Rnd() + 0)) + 2 ' Création tirage premier nombre

        ' Whichever block runs replaces this 2-to-11 value with 0 or 1 before i is used as an
        ' index.
        i = Int(10 * (Rnd() + 0)) + 2
        ' ****************************************************  AFFICHAGE EXERCICE + CALCUL  *******************************************************************


        If tirage = 0 Then
            'OPERATION AVEC ADDITION

            Randomize()

            ' nb1 runs 0 to 49 and nb2 1 to 50, so the division block never divides by zero.
            Dim nb1 As Integer = Int(50 * Rnd() + 0)
            Dim nb2 As Integer = Int(50 * Rnd() + 0) + 1

            i = i + 1
            i = Int(2 * Rnd() + 0)
            y = y + 1
            y = Int(2 * Rnd() + 0)

            ' Operands are text with a leading sign, such as "-7" and "+12". A zero first operand
            ' can appear as "-0" or "+0".
            a = signe1(i) + nb1.ToString
            b = signe2(y) + nb2.ToString

            Nombre1.Text = a.ToString
            Nombre2.Text = b.ToString

            OperationFait.Text = "(" + Nombre1.Text + ")  +  " + "(" + Nombre2.Text + ")"
            ' Int(CObj(...)) turns the signed text back into a number: "-7" and "+12" give 5.
            Tampon1Ok.Text = (Int(CObj(a)) + Int(CObj(b)))
            Ordre.Text = 0


        End If

        If tirage = 1 Then
            'OPERATION AVEC SOUSTRACTION

            Randomize()

            Dim nb1 As Integer = Int(50 * Rnd() + 0)
            Dim nb2 As Integer = Int(50 * Rnd() + 0) + 1

            i = i + 1
            i = Int(2 * Rnd() + 0)
            y = y + 1
            y = Int(2 * Rnd() + 0)

            a = signe1(i) + nb1.ToString
            b = signe2(y) + nb2.ToString

            Nombre1.Text = a.ToString
            Nombre2.Text = b.ToString

            OperationFait.Text = "(" + Nombre1.Text + ")  -  " + "(" + Nombre2.Text + ")"
            ' With the same operands the difference is -19.
            Tampon1Ok.Text = (Int(CObj(a)) - Int(CObj(b)))
            Ordre.Text = 1

        End If

        If tirage = 2 Then
            'OPERATION AVEC Multiplication
            ' *********************************************** CALCUL MATHEMATIQUE ***********************************************************************
            Randomize()

            Dim nb1 As Integer = Int(50 * Rnd() + 0)
            Dim nb2 As Integer = Int(50 * Rnd() + 0) + 1

            i = i + 1
            i = Int(2 * Rnd() + 0)
            y = y + 1
            y = Int(2 * Rnd() + 0)

            a = signe1(i) + nb1.ToString
            b = signe2(y) + nb2.ToString

            Nombre1.Text = a.ToString
            Nombre2.Text = b.ToString

            OperationFait.Text = "(" + Nombre1.Text + ")  x  " + "(" + Nombre2.Text + ")"
            ' "-7" times "+12" gives -84. The largest magnitude is 49 x 50 = 2450.
            Tampon1Ok.Text = (Int(CObj(a)) * Int(CObj(b)))
            Ordre.Text = 2

        End If

        If tirage = 3 Then
            'OPERATION AVEC DIVISION
            Randomize()

            Dim nb1 As Integer = Int(50 * Rnd() + 0)
            Dim nb2 As Integer = Int(50 * Rnd() + 0) + 1

            i = i + 1
            i = Int(2 * Rnd() + 0)
            y = y + 1
            y = Int(2 * Rnd() + 0)

            a = signe1(i) + nb1.ToString
            b = signe2(y) + nb2.ToString

            Nombre1.Text = a.ToString
            Nombre2.Text = b.ToString

            OperationFait.Text = "(" + Nombre1.Text + ")  :  " + "(" + Nombre2.Text + ")"
            ' Dividing the two strings converts them to Double. Math.Round rounds half to even at
            ' two places, so -7 and +12 give -0.58, stored with the current culture's decimal
            ' separator.
            Tampon1Ok.Text = Math.Round(a.ToString / b.ToString, 2)
            Ordre.Text = 3


        End If

        ' *********************************************  RESTAURATION ETAT INITIAL  ********************************************
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' Hiding the mask and the outcome pictures keeps the previous result from showing with the
        ' new exercise.
        masquer.Visible = False
        ' BtnReponse_Click re-enables this button in either outcome.
        BtnOperation.Enabled = False


        ' ********************************************  RESTAURATION ETAT INITIAL POUR LES RÉPONSES À COMPLETER ET À REMARQUER **********************
        BtnReponse.Enabled = False
        ' The answer box opens and the level choice stays locked during the exercise. ReponseOk is
        ' cleared here and refilled from Tampon1Ok on submission.
        Reponse.Enabled = True
        Reste.Enabled = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reste.Text = ""
    End Sub
#End Region

#End Region

End Class
