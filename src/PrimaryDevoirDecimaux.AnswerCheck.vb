Imports System.Windows
Imports Microsoft.Win32
Imports System.IO
Imports System.Xml.Schema
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirDecimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grades the answer typed for the exercise that the level selection built, shows the success
    ''' or failure state, and logs the attempt. The expected values in Tampon1Ok and Tampon2Ok, the
    ''' operands, the sign and the chosen ListView13 item all come from the level handler, so that
    ''' handler must run before this click. Feedback text and points come from ListView4, where item
    ''' 0 serves a correct answer and item 1 a wrong one. Each attempt becomes a fifteen-column row
    ''' of ListView1, with both first answers DES-encrypted and Base64-encoded, and the whole list
    ''' is then written to textfile1.
    ''' </summary>
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds every logged attempt of the session, and each click writes all of its rows to the
    ''' results file.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    'coder reponse maths

    Dim reponseCoder As String
    ''' <summary>
    ''' reponseCoder and reponseOkCoder keep the Base64 text of the last encrypted answer and
    ''' expected answer, and each click overwrites them.
    ''' </summary>
    Dim reponseOkCoder As String

    'écrire fichier texte du tableau de résultats coder
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' Level 0 asks for a whole part and a decimal part, so both expected values are copied
        ' into the display boxes before the statements are built.
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            Reponse2Ok.Text = Tampon2Ok.Text
            Reponse2.Visible = True
            ' Columns 2 and 3 of the chosen ListView13 item frame the two values. EnonceFait holds
            ' the typed answers and ReponseEnonce the expected ones, and both are logged below.
            EnonceFait.Text = PrimaryQuestionNombreDecimal.SubItems(2).Text & Reponse.Text & PrimaryQuestionNombreDecimal.SubItems(3).Text & Reponse2.Text
            ReponseEnonce.Text = PrimaryQuestionNombreDecimal.SubItems(2).Text & ReponseOk.Text & PrimaryQuestionNombreDecimal.SubItems(3).Text & Reponse2Ok.Text

            ' Matching is plain text equality, so the typed text must have exactly the form of the
            ' text made from the rounded number. With an expected decimal part of 0.333, typing
            ' 0.3330 counts as wrong.
            If (Reponse.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text) Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ' ListView4 item 0 supplies the observation and points for a correct answer.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                ' Both texts are converted to numbers for the subtraction, so Chrono must hold a
                ' number. With 60 in ListView4 and 45 in Chrono, the recorded time is 15.
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)
            End If

            ' The four conditions cover every combination of the two parts, so exactly one of
            ' these blocks runs.
            If (Reponse.Text <> Tampon1Ok.Text And Reponse2.Text <> Tampon2Ok.Text) Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ' ListView4 item 1 supplies the observation and points for a wrong answer.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                ' Whatever the outcome, the starting time is read from item 0, column 2, the same
                ' value that the level handler put into Chrono.
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)
            End If

            ' A half-right answer is scored as a miss and uses ListView4 item 1, just like the
            ' case where both parts are wrong.
            If (Reponse.Text = Tampon1Ok.Text And Reponse2.Text <> Tampon2Ok.Text) Then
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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)
            End If

            If (Reponse.Text <> Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text) Then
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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)
            End If

        End If

        ' Level 1 has a single expected result, the sum or the difference, so the second box is
        ' hidden.
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            Reponse2.Visible = False
            ' The statement reads as operand, sign, operand and answer, for example "4.125 + 0.875
            ' = 5".
            EnonceFait.Text = Nombre1.Text & " " & Signe.Text & " " & Nombre2.Text & " = " & Reponse.Text
            ReponseEnonce.Text = Nombre1.Text & " " & Signe.Text & " " & Nombre2.Text & " = " & ReponseOk.Text

            If (Reponse.Text = Tampon1Ok.Text) Then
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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)
            End If

            If (Reponse.Text <> Tampon1Ok.Text) Then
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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)
            End If

        End If


        ' Level 2 asks for the larger number. Column 6 of the chosen ListView13 item prefixes the
        ' answer in both statements.
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            Reponse.Visible = False
            EnonceFait.Text = PrimaryQuestionNombreDecimal.SubItems(6).Text & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionNombreDecimal.SubItems(6).Text & ReponseOk.Text

            ' ReponseOk was just set from Tampon1Ok, so this compares against the same expected
            ' value that the other levels use.
            If (Reponse.Text = ReponseOk.Text) Then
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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)
            End If

            If (Reponse.Text <> ReponseOk.Text) Then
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
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)
            End If

        End If


        ' These checks run after the level blocks for every level. Level 0 is left out of the
        ' success case here because one matching box is not enough for it.
        If (Reponse.Text = ReponseOk.Text And NiveauFait.SelectedIndex <> 0) Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If

        ' For level 0 this shows the failure state again when the first part is wrong, which
        ' matches what the level-0 block has already set.
        If (Reponse.Text <> ReponseOk.Text) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
        ' The button and level list locked by the level handler are opened again so a new round
        ' can start.
        BtnOperation.Enabled = True
        NiveauFait.Enabled = True

        'ajout nouveau resultat cryptage

        If ListView1.Items.Count = 0 Then
            ' Each row has fifteen columns: date, user, subject, lesson, level, prompt, encrypted
            ' answer, encrypted expected answer, both statements, observation, time, points, and
            ' the second typed and expected parts.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)

                'coder la reponse
                Dim ReponseText As String = Reponse.Text
                ' The key text encodes to 8 UTF-8 bytes, the size DES requires. The same bytes
                ' also serve as the IV, so equal answer texts always give equal Base64 text.
                Dim Key1 As String = "abcde123" '8 caractères
                Dim KeyTab1 As Byte() = Encoding.UTF8.GetBytes(Key1)
                Dim ReponseTextTab As Byte() = Encoding.UTF8.GetBytes(ReponseText)
                Dim oDES As New DESCryptoServiceProvider()
                oDES.Key = KeyTab1
                oDES.IV = KeyTab1
                Dim CryptageS1 As ICryptoTransform
                CryptageS1 = oDES.CreateEncryptor()
                ' TransformFinalBlock pads to whole 8-byte blocks. A 5-byte answer such as 2.333
                ' becomes 8 bytes and 12 Base64 characters, and an empty answer still gives one
                ' block.
                Dim reponseCryptage As Byte() = CryptageS1.TransformFinalBlock(ReponseTextTab, 0, ReponseTextTab.Length)
                reponseCoder = Convert.ToBase64String(reponseCryptage)
                .SubItems.Add(reponseCoder)

                'coder la reponseOk
                Dim ReponseOkText As String = ReponseOk.Text
                ' The expected answer goes through the same key and IV, so its Base64 text equals
                ' the answer's whenever the two texts match.
                Dim Key2 As String = "abcde123" '8 caractères
                Dim KeyTab2 As Byte() = Encoding.UTF8.GetBytes(Key2)
                Dim ReponseOkTextTab As Byte() = Encoding.UTF8.GetBytes(ReponseOkText)
                Dim oDESOk As New DESCryptoServiceProvider()
                oDESOk.Key = KeyTab2
                oDESOk.IV = KeyTab2
                Dim CryptageSOk As ICryptoTransform
                CryptageSOk = oDESOk.CreateEncryptor()
                Dim reponseCryptageOk As Byte() = CryptageSOk.TransformFinalBlock(ReponseOkTextTab, 0, ReponseOkTextTab.Length)
                reponseOkCoder = Convert.ToBase64String(reponseCryptageOk)
                .SubItems.Add(reponseOkCoder)

                ' The remaining columns are stored as plain text, and the second answer parts are
                ' not encrypted.
                .SubItems.Add(EnonceFait.Text)
                .SubItems.Add(ReponseEnonce.Text)
                .SubItems.Add(Observation.Text)
                .SubItems.Add(Temps.Text)
                .SubItems.Add(Point.Text)
                .SubItems.Add(Reponse2.Text)
                .SubItems.Add(Reponse2Ok.Text)
            End With
        Else
            ' This row layout must match the first branch exactly, because the file writer reads
            ' fixed column positions.
            With ListView1.Items.Add(DateDuJour.Text)
                .SubItems.Add(NomUtilisateur.Text)
                .SubItems.Add(MatiereFait.Text)
                .SubItems.Add(LessonFait.Text)
                .SubItems.Add(NiveauFait.Text)
                .SubItems.Add(OperationFait.Text)

                'coder la reponse
                Dim ReponseText As String = Reponse.Text
                Dim Key1 As String = "abcde123" '8 caractères
                Dim KeyTab1 As Byte() = Encoding.UTF8.GetBytes(Key1)
                Dim ReponseTextTab As Byte() = Encoding.UTF8.GetBytes(ReponseText)
                Dim oDES As New DESCryptoServiceProvider()
                oDES.Key = KeyTab1
                oDES.IV = KeyTab1
                Dim CryptageS1 As ICryptoTransform
                CryptageS1 = oDES.CreateEncryptor()
                Dim reponseCryptage As Byte() = CryptageS1.TransformFinalBlock(ReponseTextTab, 0, ReponseTextTab.Length)
                reponseCoder = Convert.ToBase64String(reponseCryptage)
                .SubItems.Add(reponseCoder)

                'coder la reponseOk
                Dim ReponseOkText As String = ReponseOk.Text
                Dim Key2 As String = "abcde123" '8 caractères
                Dim KeyTab2 As Byte() = Encoding.UTF8.GetBytes(Key2)
                Dim ReponseOkTextTab As Byte() = Encoding.UTF8.GetBytes(ReponseOkText)
                Dim oDESOk As New DESCryptoServiceProvider()
                oDESOk.Key = KeyTab2
                oDESOk.IV = KeyTab2
                Dim CryptageSOk As ICryptoTransform
                CryptageSOk = oDESOk.CreateEncryptor()
                Dim reponseCryptageOk As Byte() = CryptageSOk.TransformFinalBlock(ReponseOkTextTab, 0, ReponseOkTextTab.Length)
                reponseOkCoder = Convert.ToBase64String(reponseCryptageOk)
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

        'vide les champs après le clique sur la réponse
        DateDuJour.Text = Date.Now
        ' The user name is refreshed from the login field of Identification.
        NomUtilisateur.Text = Identification.Login.Text
        ' The round's inputs are cleared only after the row has captured them. Clearing them
        ' earlier would log empty columns.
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

        'ecrire dans le fichier 

        Dim monFichier As StreamWriter = New StreamWriter(textfile1)
        For Each Item As ListViewItem In ListView1.Items
            ' Every row must have columns 0 through 14. A row with only 12 columns would throw at
            ' SubItems(12).
            monFichier.WriteLine(Item.Text & "|" & Item.SubItems(1).Text & "|" & Item.SubItems(2).Text & "|" & Item.SubItems(3).Text & "|" & Item.SubItems(4).Text & "|" & Item.SubItems(5).Text & "|" & Item.SubItems(6).Text & "|" & Item.SubItems(7).Text & "|" & Item.SubItems(8).Text & "|" & Item.SubItems(9).Text & "|" & Item.SubItems(10).Text & "|" & Item.SubItems(11).Text & "|" & Item.SubItems(12).Text & "|" & Item.SubItems(13).Text & "|" & Item.SubItems(14).Text)
        Next
        ' Close flushes the buffered lines to disk, and without it the last lines could be missing
        ' from the file.
        monFichier.Close()
        ' Disabling the answer button keeps a second click from logging this round again.
        BtnReponse.Enabled = False
    End Sub

End Class
