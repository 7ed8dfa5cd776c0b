Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirCommerce
    Inherits System.Windows.Forms.Form

    Dim x As Integer
    ''' <summary>
    ''' These are the operands of the current commerce question. BtnReponse_Click reads them only to
    ''' rebuild each level's worked statement: PrixAchat and FraisDivers for level 2, PrixVente and
    ''' PrixRevient for level 5, and PV for level 4.
    ''' </summary>
    Dim PrixAchat As Integer
    Dim PV As Integer
    Dim FraisDivers As Integer
    Dim PrixVente As Integer
    Dim PrixRevient As Integer
    Dim BENEFICE, PERTE As Integer

    ''' <summary>
    ''' quantite is multiplied by PA in level 0 and has QuantiteGate subtracted from it in level 3.
    ''' </summary>
    Dim quantite As Integer

    Dim PA As Integer

    ''' <summary>
    ''' The two costs added together in level 1.
    ''' </summary>
    Dim FD1 As Integer
    Dim FD2 As Integer

    ''' <summary>
    ''' QuantiteGate is the amount subtracted in level 3; QuantiteRestant is multiplied by PV in
    ''' level 4.
    ''' </summary>
    Dim QuantiteGate As Integer
    Dim QuantiteRestant As Integer

    ''' <summary>
    ''' Base64 ciphertexts of the student answer and the expected answer for the row being saved.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' At the start of every level branch, ReponseOk receives the expected answer from Tampon1Ok.
    ''' It is then compared with Reponse and stored encrypted in the history row.
    ''' </summary>
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Timer1 is the countdown. Submitting an answer always stops it, whichever way the comparison
    ''' goes.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Tampon1Ok holds the expected answer text for the open question.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Reponse2Ok is saved as the last column of the row and is cleared after each submission.
    ''' </summary>
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Each level branch follows the same three steps: copy the expected answer, build both
        ' statements from the level's PrimaryQuestionCommerce column, then score the answer. Level
        ' 0 multiplies a quantity by a unit price.
        If NiveauFait.SelectedIndex = 0 Then  'Primaire Vente REviendeur
            ''''''''''''''''''''OPERATION COMMERCE VENTE de REVIENDEUR

            'REPONSE OK
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 0 uses column 7 for both statements. Example: quantite 12 and PA 250 give "12
            ' x 250F = " followed by the typed answer in EnonceFait, and by the expected answer in
            ' ReponseEnonce.
            EnonceFait.Text = PrimaryQuestionCommerce.SubItems.Item(7).Text & quantite & " x " & PA & "F = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionCommerce.SubItems.Item(7).Text & quantite & " x " & PA & "F = " & ReponseOk.Text

            ' This is an exact text comparison: any difference in spacing, decimal mark or unit
            ' text from Tampon1Ok counts as a miss.
            If Reponse.Text = Tampon1Ok.Text Then    'REPONSE TROUVE
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ' In the shown branches, only level 0 reveals Nombre2 on a correct answer.
                Nombre2.Visible = True
                ' A found answer takes its observation and points from row 0 of ListView4; a
                ' missed answer uses row 1.
                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
                ' Elapsed count is row 1, column 2 of ListView4 minus the remaining Chrono, with
                ' both texts converted to numbers by late binding. Example: 60 - 42 = 18.
                Temps.Text = ListView4.Items.Item(1).SubItems.Item(2).Text - Chrono.Text

            End If

            ' This condition is the exact negation of the one above, so exactly one of the two
            ' scoring blocks runs.
            If Reponse.Text <> Tampon1Ok.Text Then    'REPONSE RATER
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(1).SubItems.Item(2).Text - Chrono.Text
            End If

        End If

        If NiveauFait.SelectedIndex = 1 Then   'Primaire Frais Divers
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 1 uses column 9. Example: FD1 300 and FD2 450 give "300F + 450F = ".
            EnonceFait.Text = PrimaryQuestionCommerce.SubItems.Item(9).Text & FD1 & "F + " & FD2 & "F = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionCommerce.SubItems.Item(9).Text & FD1 & "F + " & FD2 & "F = " & ReponseOk.Text

            If Reponse.Text = Tampon1Ok.Text Then    'REPONSE TROUVE
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(1).SubItems.Item(2).Text - Chrono.Text

            End If

            If Reponse.Text <> Tampon1Ok.Text Then    'REPONSE RATER
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(1).SubItems.Item(2).Text - Chrono.Text
            End If

        End If

        ' Level 2 adds PrixAchat and FraisDivers and uses column 11. It compares against
        ' ReponseOk, which holds the same text just copied from Tampon1Ok.
        If NiveauFait.SelectedIndex = 2 Then  'Primaire Prix Achat
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = PrimaryQuestionCommerce.SubItems.Item(11).Text & PrixAchat & "F + " & FraisDivers & "F = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionCommerce.SubItems.Item(11).Text & PrixAchat & "F + " & FraisDivers & "F = " & ReponseOk.Text

            If Reponse.Text = ReponseOk.Text Then    'REPONSE TROUVE
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(1).SubItems.Item(2).Text - Chrono.Text

            End If

            If Reponse.Text <> ReponseOk.Text Then   'REPONSE RATER
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(1).SubItems.Item(2).Text - Chrono.Text
            End If

        End If

        If NiveauFait.SelectedIndex = 3 Then  'Primaire Gate Vendue
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 3 uses column 13 and carries no currency unit. Example: quantite 40 and
            ' QuantiteGate 7 give "40 - 7 = ".
            EnonceFait.Text = PrimaryQuestionCommerce.SubItems.Item(13).Text & quantite & " - " & QuantiteGate & " = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionCommerce.SubItems.Item(13).Text & quantite & " - " & QuantiteGate & " = " & ReponseOk.Text

            If Reponse.Text = ReponseOk.Text Then    'REPONSE TROUVE
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(1).SubItems.Item(2).Text - Chrono.Text

            End If

            If Reponse.Text <> ReponseOk.Text Then   'REPONSE RATER
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(1).SubItems.Item(2).Text - Chrono.Text
            End If

        End If

        If NiveauFait.SelectedIndex = 4 Then  'Primaire Prix de Vente Gate Restante
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 4 uses column 15. Example: QuantiteRestant 33 and PV 150 give "33 x 150F = ".
            EnonceFait.Text = PrimaryQuestionCommerce.SubItems.Item(15).Text & QuantiteRestant & " x " & PV & "F = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionCommerce.SubItems.Item(15).Text & QuantiteRestant & " x " & PV & "F = " & ReponseOk.Text


            If Reponse.Text = ReponseOk.Text Then    'REPONSE TROUVE
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(1).SubItems.Item(2).Text - Chrono.Text

            End If

            If Reponse.Text <> ReponseOk.Text Then   'REPONSE RATER
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(1).SubItems.Item(2).Text - Chrono.Text

            End If
        End If

        If NiveauFait.SelectedIndex = 5 Then  'Primaire Benefice/Deficit
            ReponseOk.Text = Tampon1Ok.Text

            ' The larger amount is always written first, so the subtraction in the statement is
            ' never negative. Example: PrixVente 1500 and PrixRevient 1200 use column 17 with
            ' "1500F - 1200F"; PrixVente 1000 uses column 18 with "1200F - 1000F". Equal prices
            ' take the column 18 branch.
            If PrixVente > PrixRevient Then
                EnonceFait.Text = PrimaryQuestionCommerce.SubItems.Item(17).Text & PrixVente & "F - " & PrixRevient & "F = " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionCommerce.SubItems.Item(17).Text & PrixVente & "F - " & PrixRevient & "F = " & ReponseOk.Text

            Else
                EnonceFait.Text = PrimaryQuestionCommerce.SubItems.Item(18).Text & PrixRevient & "F - " & PrixVente & "F = " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionCommerce.SubItems.Item(18).Text & PrixRevient & "F - " & PrixVente & "F = " & ReponseOk.Text
            End If

            If Reponse.Text = ReponseOk.Text Then    'REPONSE TROUVE
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(1).SubItems.Item(2).Text - Chrono.Text

            End If

            If Reponse.Text <> ReponseOk.Text Then   'REPONSE RATER
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
                Temps.Text = ListView4.Items.Item(1).SubItems.Item(2).Text - Chrono.Text

            End If

        End If

        ' This check runs after every level branch. It repeats the result display and re-enables
        ' BtnOperation and the level list. If SelectedIndex is outside 0 to 5, only this part
        ' runs: ReponseOk keeps its previous text, and Observation, Point and Temps are not set.
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            BtnOperation.Enabled = True  '************************************************ATTENTION!!!!
            NiveauFait.Enabled = True  '**********************************************************************
        End If

        ' This is the counterpart for a miss. It leaves the same controls re-enabled, so a new
        ' question can be drawn either way.
        If Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            BtnOperation.Enabled = True  '************************************************ATTENTION!!!!
            NiveauFait.Enabled = True  '***********************************************************************
            Reponse.Enabled = False
        End If

        ' Both branches add the same fifteen columns in the same order, and the file loop below
        ' reads them by position: date, user, subject, lesson, level, question, the two encrypted
        ' answers, the two statements, observation, time, points, Reponse2 and Reponse2Ok.
        If ListView1.Items.Count = 0 Then
            Dim Ligne As ListViewItem
            Ligne = ListView1.Items.Add(DateDuJour.Text) ' Accede a l'item 1
            Ligne.SubItems.Add(NomUtilisateur.Text)
            Ligne.SubItems.Add(MatiereFait.Text)
            Ligne.SubItems.Add(LessonFait.Text)
            Ligne.SubItems.Add(NiveauFait.Text)
            Ligne.SubItems.Add(OperationFait.Text)

            'CODE REPONSE ELEVE//
            Dim ASCIIBYTES() As Byte
            Dim reponseByte() As Byte
            Dim MaClesDe() As Byte
            ASCIIBYTES = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            ' Key and IV both come from the UTF-8 bytes of one fixed 8-character literal, which
            ' matches the 8-byte DES key size. The result is Base64 so it can sit in a text column
            ' of the file.
            MaClesDe = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim P As New System.Security.Cryptography.DESCryptoServiceProvider()
            P.Key = MaClesDe
            P.IV = MaClesDe
            Dim transformationDE As ICryptoTransform = P.CreateEncryptor
            ' Padding always adds to whole 8-byte blocks, so an empty answer still yields 8 bytes
            ' (12 Base64 characters), and "3000" yields the same length.
            reponseByte = transformationDE.TransformFinalBlock(ASCIIBYTES, 0, ASCIIBYTES.Length)
            reponseCoder = Convert.ToBase64String(reponseByte)
            Ligne.SubItems.Add(reponseCoder)

            Dim ASCIIBYTES2() As Byte
            Dim reponseByte2() As Byte
            Dim MaClesDE2() As Byte
            ' The expected answer is encrypted the same way, using a second provider.
            ASCIIBYTES2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            MaClesDE2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim P2 As New System.Security.Cryptography.DESCryptoServiceProvider()
            P2.Key = MaClesDE2
            P2.IV = MaClesDE2
            Dim transformationDE2 As ICryptoTransform = P2.CreateEncryptor
            reponseByte2 = transformationDE2.TransformFinalBlock(ASCIIBYTES2, 0, ASCIIBYTES2.Length)
            reponseOkCoder = Convert.ToBase64String(reponseByte2)
            Ligne.SubItems.Add(reponseOkCoder)

            Ligne.SubItems.Add(EnonceFait.Text)
            Ligne.SubItems.Add(ReponseEnonce.Text)
            Ligne.SubItems.Add(Observation.Text)
            Ligne.SubItems.Add(Temps.Text)
            Ligne.SubItems.Add(Point.Text)
            Ligne.SubItems.Add(Reponse2.Text)
            Ligne.SubItems.Add(Reponse2Ok.Text)
            ' Setting Ligne to Nothing only drops the local reference; the row stays in ListView1.
            Ligne = Nothing
        Else
            Dim W As ListViewItem
            ' This branch builds the same layout. Any new column has to be added in both branches
            ' and in the file loop.
            W = ListView1.Items.Add(DateDuJour.Text) ' Accede a l'item 1
            W.SubItems.Add(NomUtilisateur.Text)
            W.SubItems.Add(MatiereFait.Text)
            W.SubItems.Add(LessonFait.Text)
            W.SubItems.Add(NiveauFait.Text)
            W.SubItems.Add(OperationFait.Text)

            'CODE REPONSE ELEVE//
            Dim ASCIIBYTES() As Byte
            Dim reponseByte() As Byte
            Dim MaClesDe() As Byte
            ASCIIBYTES = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            MaClesDe = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim P As New System.Security.Cryptography.DESCryptoServiceProvider()
            P.Key = MaClesDe
            P.IV = MaClesDe
            Dim transformationDE As ICryptoTransform = P.CreateEncryptor
            reponseByte = transformationDE.TransformFinalBlock(ASCIIBYTES, 0, ASCIIBYTES.Length)
            reponseCoder = Convert.ToBase64String(reponseByte)
            W.SubItems.Add(reponseCoder)

            Dim ASCIIBYTES2() As Byte
            Dim reponseByte2() As Byte
            Dim MaClesDe2() As Byte
            ASCIIBYTES2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            MaClesDe2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim P2 As New System.Security.Cryptography.DESCryptoServiceProvider()
            P2.Key = MaClesDe2
            P2.IV = MaClesDe2
            Dim transformationDE2 As ICryptoTransform = P2.CreateEncryptor
            reponseByte2 = transformationDE2.TransformFinalBlock(ASCIIBYTES2, 0, ASCIIBYTES2.Length)
            reponseOkCoder = Convert.ToBase64String(reponseByte2)
            W.SubItems.Add(reponseOkCoder)

            W.SubItems.Add(EnonceFait.Text)
            W.SubItems.Add(ReponseEnonce.Text)
            W.SubItems.Add(Observation.Text)
            W.SubItems.Add(Temps.Text)
            W.SubItems.Add(Point.Text)
            W.SubItems.Add(Reponse2.Text)
            W.SubItems.Add(Reponse2Ok.Text)
            W = Nothing

        End If

        'RE-INITIALISATION PREPARATION POUR NOUVELLE OPERATION
        DateDuJour.Text = Date.Now
        ' The date was refreshed just above and the user name is refreshed here from the login
        ' form; both values stamp the next saved row, not the one just added.
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clears every per-question field so the next question starts from empty text boxes.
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

        ' Procédure de stockage des réponses //RE-ECRITURE DES REPONSES
        Dim writer As New StreamWriter(textfile1)
        ' The writer created just above overwrites textfile1, so every row of ListView1 is written
        ' again, each joined with "|" from the item text and subitems 1 to 14. A row with fewer
        ' than fifteen columns would throw here.
        For Each Monitem As ListViewItem In ListView1.Items
            writer.WriteLine(Monitem.Text & "|" & Monitem.SubItems.Item(1).Text & "|" & Monitem.SubItems.Item(2).Text & "|" & Monitem.SubItems.Item(3).Text & "|" _
            & Monitem.SubItems.Item(4).Text & "|" & Monitem.SubItems.Item(5).Text & "|" _
            & Monitem.SubItems.Item(6).Text & "|" & Monitem.SubItems.Item(7).Text & "|" _
            & Monitem.SubItems.Item(8).Text & "|" & Monitem.SubItems.Item(9).Text & "|" _
            & Monitem.SubItems.Item(10).Text & "|" & Monitem.SubItems.Item(11).Text & "|" _
            & Monitem.SubItems.Item(12).Text & "|" & Monitem.SubItems.Item(13).Text & "|" _
            & Monitem.SubItems.Item(14).Text)
        Next Monitem
        ' Close flushes the lines to disk and releases the file for the next save.
        writer.Close()


        ' Submission stays off until a new answer is typed. This line comes after the clears above
        ' so that it has the last word on the button's state.
        BtnReponse.Enabled = False

    End Sub

End Class
