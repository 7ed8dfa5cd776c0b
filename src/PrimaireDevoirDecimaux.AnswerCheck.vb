Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaireDevoirDecimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the Base64 text of the learner's encrypted answer from the latest click of BtnReponse.
    ''' Each click overwrites it before it is stored as the seventh column of the new ListView1 row.
    ''' </summary>
    Dim reponseCoder As String
    ''' <summary>
    ''' Same as reponseCoder, but for the expected answer, which lands in the eighth column ("Bonne
    ''' réponse").
    ''' </summary>
    Dim reponseOkCoder As String

    ''' <summary>
    ''' Hidden label whose text becomes the row's "Nom" column. After each answer it is reloaded
    ''' from Identification.Login.Text, ready for the next row.
    ''' </summary>
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    ''' <summary>
    ''' Disabled combo boxes whose text fills the "Matière" and "Leçon" columns of each result row.
    ''' </summary>
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Hidden label feeding the row's first column. It is refreshed with Date.Now only after the
    ''' row is added, so each row carries the value it held before the click, not the time of the
    ''' current click.
    ''' </summary>
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    ''' <summary>
    ''' Receives the statement completed with the learner's answer or answers. It is rebuilt per
    ''' level when grading and stored unencrypted as the "Enoncé" column.
    ''' </summary>
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' The same statement completed with the expected answer or answers, stored as the "Reponse
    ''' Enonce" column.
    ''' </summary>
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Accumulates one 15-column row per answered question. The whole list, not just the new row,
    ''' is written to textfile1 after every answer.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Observation, Point and Temps are filled from ListView4 when grading, then copied into the
    ''' last columns of the row.
    ''' </summary>
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Grades the typed answer for the level selected in NiveauFait (index 0, 1 or 2) and shows the
    ''' success or failure picture and text. It then appends a result row to ListView1 with both
    ''' answers DES-encrypted, clears the question fields and rewrites textfile1. Comparisons are
    ''' exact string matches, so "0,5" and "0.5", or a stray space, count as different. Any other
    ''' index skips all three level blocks, leaving ReponseOk, Observation and Point as the previous
    ''' click left them.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click



        ' début de la correction des réponses pour le niveau I

        If NiveauFait.SelectedIndex = 0 Then

            ' Level 0 has two expected parts, read from Tampon1Ok and Tampon2Ok. They are copied
            ' into the answer boxes so the statement and the stored row can show them.
            ReponseOk.Text = Tampon1Ok.Text
            Reponse2Ok.Text = Tampon2Ok.Text
            Reponse2.Visible = True

            ' Plain concatenation without spaces: with SubItems(2) "A", answer "x", SubItems(3)
            ' "B" and second answer "y", the statement reads "AxBy".
            EnonceFait.Text = QuestionNombreDecimal.SubItems(2).Text + Reponse.Text + QuestionNombreDecimal.SubItems(3).Text + Reponse2.Text
            ReponseEnonce.Text = QuestionNombreDecimal.SubItems(2).Text + ReponseOk.Text + QuestionNombreDecimal.SubItems(3).Text + Reponse2Ok.Text

            ' The four If blocks cover the four right/wrong combinations of the two parts. Their
            ' conditions exclude each other, so exactly one runs, and only the case where both
            ' parts are right counts as found.
            If Reponse.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then

                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                ' Disabling both boxes stops the learner from editing the answer once it has been
                ' graded.
                Reponse.Enabled = False
                Reponse2.Enabled = False


                ' Row 0 of ListView4 supplies the success observation (column 0) and the points
                ' (column 1).
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' The "-" makes Visual Basic convert both strings to numbers: a budget of "60" and
                ' a Chrono of "45" give 15. Text that is not a number, such as Chrono's initial
                ' text "Chrono", throws InvalidCastException.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            End If

            ' Both parts wrong: row 1 of ListView4 gives the failure observation and points.
            If Reponse.Text <> Tampon1Ok.Text And Reponse2.Text <> Tampon2Ok.Text Then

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
                ' The time budget is always read from row 0, whatever the outcome.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            End If

            ' A right first part with a wrong second part still counts as a failure, with the same
            ' row-1 values.
            If Reponse.Text = Tampon1Ok.Text And Reponse2.Text <> Tampon2Ok.Text Then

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

            ' A right second part with a wrong first part is handled the same way.
            If Reponse.Text <> Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then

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


        ' début de la correction des réponses pour le niveau II

        If NiveauFait.SelectedIndex = 1 Then

            ' Level 1 has a single expected answer. Reponse2 is hidden, but its text, if any,
            ' still goes to the "Reste" column.
            ReponseOk.Text = Tampon1Ok.Text
            Reponse2.Visible = False
            ' Builds a spaced equation from Nombre1, Signe, Nombre2 and the answer, for example
            ' "2,5 + 1,25 = 3,75".
            EnonceFait.Text = Nombre1.Text & " " & Signe.Text & " " & Nombre2.Text & " = " & Reponse.Text
            ReponseEnonce.Text = Nombre1.Text & " " & Signe.Text & " " & Nombre2.Text & " = " & ReponseOk.Text

            ' The two blocks are complementary, so exactly one of them sets the feedback and the
            ' score.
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


        ' début de la correction des réponses pour le niveau III

        If NiveauFait.SelectedIndex = 2 Then

            ' Level 2 hides Reponse itself and compares against ReponseOk. ReponseOk was just
            ' copied from Tampon1Ok, so the test is the same as comparing with Tampon1Ok.
            ReponseOk.Text = Tampon1Ok.Text
            Reponse.Visible = False
            ' The statement prefix comes from SubItems(6) of QuestionNombreDecimal, with the
            ' answer appended directly.
            EnonceFait.Text = QuestionNombreDecimal.SubItems(6).Text + Reponse.Text
            ReponseEnonce.Text = QuestionNombreDecimal.SubItems(6).Text + ReponseOk.Text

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

        ' Repeats the success display for levels 1 and 2 only. For level 0, a right first part
        ' alone must not show success, because the second part may be wrong.
        If Reponse.Text = ReponseOk.Text And NiveauFait.SelectedIndex <> 0 Then

            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False

        End If

        ' This block has no level guard. For level 0 it fires when the first part is wrong,
        ' reapplying the failure display the level block already set. For other indexes it
        ' compares against the stale ReponseOk.
        If Reponse.Text <> ReponseOk.Text Then

            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
        ' Re-enabling the next-question button and the level selector lets a new question be drawn
        ' once this one is graded.
        BtnOperation.Enabled = True
        NiveauFait.Enabled = True

        ' Conversion et sauvegarde de la réponse cryptée de l'apprenant
        If ListView1.Items.Count = 0 Then
            ' The item text and the 14 subitems added below must stay in this order. It matches
            ' ListView1's 15 columns and the SubItems(1) to SubItems(14) read when writing the
            ' file. Both branches of the If build the same row.
            Dim I1 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            I1.SubItems.Add(NomUtilisateur.Text)
            I1.SubItems.Add(MatiereFait.Text)
            I1.SubItems.Add(LessonFait.Text)
            I1.SubItems.Add(NiveauFait.Text)
            I1.SubItems.Add(OperationFait.Text)

            ' convertion de la réponse de l'apprenant avant ajout dans sa fiche résultat
            Dim Chaine As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            ' The 8-character literal gives 8 UTF-8 bytes, the key and block size DES requires.
            ' The same bytes also serve as the IV, so equal answers always encrypt to equal text.
            Dim Key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

            ' Initialisation du cryptage DES:
            Dim des As New DESCryptoServiceProvider()

            ' Clé
            des.Key = Key

            ' Vecteur de chiffrement d'initialisation
            des.IV = Key

            ' Cryptage
            Dim encryptor As ICryptoTransform = des.CreateEncryptor()
            ' With the default CBC mode and PKCS7 padding, the output is rounded up to the next
            ' multiple of 8 bytes. A 4-byte answer such as "3,75" gives 8 bytes (12 Base64
            ' characters), an 8-byte answer gives 16, and an empty answer gives 8 bytes of padding
            ' alone.
            Dim Crypted As Byte() = encryptor.TransformFinalBlock(Chaine, 0, Chaine.Length)

            ' Base64 uses only letters, digits, "+", "/" and "=", so the stored value never
            ' contains the "|" used as the field separator in textfile1.
            reponseCoder = Convert.ToBase64String(Crypted)
            I1.SubItems.Add(reponseCoder)

            ' convertion de la réponse attendue avant ajout dans la fiche résultat de l'apprenant
            Dim ChaineOk As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            ' The expected answer is encrypted with an identical key and IV, so a right answer
            ' produces the same stored text in both answer columns.
            Dim KeyOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

            ' Initialisation du cryptage DES:
            Dim desOk As New DESCryptoServiceProvider()

            ' Clé
            desOk.Key = KeyOk

            ' Vecteur de chiffrement d'initialisation
            desOk.IV = KeyOk

            ' Cryptage
            Dim encryptorOk As ICryptoTransform = desOk.CreateEncryptor()
            Dim CryptedOk As Byte() = encryptorOk.TransformFinalBlock(ChaineOk, 0, ChaineOk.Length)

            reponseOkCoder = Convert.ToBase64String(CryptedOk)
            I1.SubItems.Add(reponseOkCoder)

            ' The statements, observation, time and points are stored as plain text.
            I1.SubItems.Add(EnonceFait.Text)
            I1.SubItems.Add(ReponseEnonce.Text)
            I1.SubItems.Add(Observation.Text)
            I1.SubItems.Add(Temps.Text)
            I1.SubItems.Add(Point.Text)
            ' Reponse2 and Reponse2Ok fill the "Reste" and "ResteOk" columns. For levels 1 and 2
            ' they hold whatever text those boxes still contain.
            I1.SubItems.Add(Reponse2.Text)
            I1.SubItems.Add(Reponse2Ok.Text)
            ' Only the local reference is dropped; the item stays in ListView1.
            I1 = Nothing
        Else
            ' Same row layout and encryption as the first branch.
            Dim I As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            I.SubItems.Add(NomUtilisateur.Text)
            I.SubItems.Add(MatiereFait.Text)
            I.SubItems.Add(LessonFait.Text)
            I.SubItems.Add(NiveauFait.Text)
            I.SubItems.Add(OperationFait.Text)

            ' convertion de la réponse de l'apprenant avant ajout dans sa fiche résultat
            Dim Chaine As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim Key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

            ' Initialisation du cryptage DES:
            Dim des As New DESCryptoServiceProvider()

            ' Clé
            des.Key = Key

            ' Vecteur de chiffrement d'initialisation
            des.IV = Key

            ' Cryptage
            Dim encryptor As ICryptoTransform = des.CreateEncryptor()
            Dim Crypted As Byte() = encryptor.TransformFinalBlock(Chaine, 0, Chaine.Length)

            reponseCoder = Convert.ToBase64String(Crypted)
            I.SubItems.Add(reponseCoder)

            ' convertion de la réponse attendue avant ajout dans la fiche résultat de l'apprenant
            Dim ChaineOk As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim KeyOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

            ' Initialisation du cryptage DES:
            Dim desOk As New DESCryptoServiceProvider()

            ' Clé
            desOk.Key = KeyOk

            ' Vecteur de chiffrement d'initialisation
            desOk.IV = KeyOk

            ' Cryptage
            Dim encryptorOk As ICryptoTransform = desOk.CreateEncryptor()
            Dim CryptedOk As Byte() = encryptorOk.TransformFinalBlock(ChaineOk, 0, ChaineOk.Length)

            reponseOkCoder = Convert.ToBase64String(CryptedOk)
            I.SubItems.Add(reponseOkCoder)

            I.SubItems.Add(EnonceFait.Text)
            I.SubItems.Add(ReponseEnonce.Text)
            I.SubItems.Add(Observation.Text)
            I.SubItems.Add(Temps.Text)
            I.SubItems.Add(Point.Text)
            I.SubItems.Add(Reponse2.Text)
            I.SubItems.Add(Reponse2Ok.Text)
            I = Nothing
        End If

        ' Date.Now is turned into text using the current culture, and this stamp is used by the
        ' next row.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Chrono and Temps are not cleared here. Temps is recomputed by each graded level block
        ' before it is stored.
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

        ' Vidange des données de la ListView1 vers la fiche individuelle de l'enfant dans le répertoire des données 
        Dim W As New StreamWriter(textfile1) ' Déclaration du fichier dans lequel on écrit
        ' StreamWriter given a path overwrites the file, so each click rewrites every row as one
        ' line of 15 pipe-separated fields. Every row must therefore carry at least 15 subitems,
        ' as the rows added above do.
        For Each itemD As ListViewItem In ListView1.Items
            W.WriteLine(itemD.Text + "|" + itemD.SubItems(1).Text + "|" + itemD.SubItems(2).Text + "|" + itemD.SubItems(3).Text + "|" + itemD.SubItems(4).Text + "|" + itemD.SubItems(5).Text + "|" + itemD.SubItems(6).Text + "|" + itemD.SubItems(7).Text + "|" + itemD.SubItems(8).Text + "|" + itemD.SubItems(9).Text + "|" + itemD.SubItems(10).Text + "|" + itemD.SubItems(11).Text + "|" + itemD.SubItems(12).Text + "|" + itemD.SubItems(13).Text + "|" + itemD.SubItems(14).Text)
        Next
        ' Close flushes the buffered lines to disk.
        W.Close()


        ' Disabling the button means each question is graded and logged once. This handler never
        ' re-enables it.
        BtnReponse.Enabled = False

    End Sub



End Class
