Imports System.Text
Imports System.IO
Imports System.Security.Cryptography


Partial Public Class PrimaryDevoirRectangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the Base64 of the encrypted given answer from the latest check; reponseOkCoder holds
    ''' the same for the expected answer. Both are overwritten on each click and added to the record
    ''' row.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String

    ''' <summary>
    ''' Nombre1 is cleared after each record. EnonceFait and ReponseEnonce receive the given and
    ''' correct statements, and Observation, Point and Temps receive the outcome written into the
    ''' row.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Checks the pupil's answer for the level in NiveauFait, shows success or failure, appends a
    ''' 15-column record to ListView1 and rewrites textfile1. Each level block builds the given and
    ''' correct statements, then takes the observation and points from row 0 of ListView4 on success
    ''' or row 1 on failure. The shared block after the levels repeats the outcome display and
    ''' re-enables BtnOperation and NiveauFait. That block also runs when no level is selected.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 0 is a perimeter: the prefix, then (Longueur m + Largeur m) x 2 = answer.
            ' Longueur 8, Largeur 5 and answer 26 read (8m + 5m) x 2 = 26. Column 3 of
            ' PrimaryQuestionRectangle prefixes the given statement and column 4 the correct one.
            EnonceFait.Text = PrimaryQuestionRectangle.SubItems(3).Text & "(" & Longueur & "m + " & Largeur & "m" & ")" & " x 2 = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionRectangle.SubItems(4).Text & "(" & Longueur & "m + " & Largeur & "m" & ")" & " x 2 = " & ReponseOk.Text

            ' The match is an exact string comparison, so 026 or a trailing space does not equal
            ' 26.
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ' Only a correct level-0 answer makes Nombre2 visible.
                Nombre2.Visible = True
                Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems(1).Text
                ' Time taken is the start count in row 0, column 2 of ListView4 minus what is left
                ' in Chrono; a start of 60 with 42 left gives 18.
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            End If

            ' The two conditions are complementary, so exactly one of the two outcome blocks runs.
            If Reponse.Text <> Tampon1Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 1 is an area: the prefix, then Longueur m x Largeur m = answer, with columns 6
            ' and 7 as the given and correct prefixes.
            EnonceFait.Text = PrimaryQuestionRectangle.SubItems(6).Text & Longueur & "m x " & Largeur & "m = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionRectangle.SubItems(7).Text & Longueur & "m x " & Largeur & "m = " & ReponseOk.Text

            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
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
                Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            End If

        End If

        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 2 finds a side from the perimeter: the prefix, then (Peri m/2) - Longueur m =
            ' answer, with columns 10 and 11 as prefixes. Peri 26 and Longueur 8 read (26m/2) - 8m
            ' = followed by the answer.
            EnonceFait.Text = PrimaryQuestionRectangle.SubItems(10).Text & "(" & Peri & "m/2) - " & Longueur & "m = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionRectangle.SubItems(11).Text & "(" & Peri & "m/2) - " & Longueur & "m = " & ReponseOk.Text

            ' Compares against ReponseOk, which was just copied from Tampon1Ok, so the test
            ' matches the other levels.
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = ListView4.Items.Item(0).SubItems(0).Text
                Point.Text = ListView4.Items.Item(0).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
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
                Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
                Point.Text = ListView4.Items.Item(1).SubItems(1).Text
                Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            End If
        End If

        ' Runs after the level blocks whatever the level. Once a level has been handled, ReponseOk
        ' equals Tampon1Ok, so the same outcome is shown again and the next question is unlocked.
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
        End If

        ' Both branches build the same row. Here the last two columns hold Reponse2 and
        ' Reponse2Ok. Answers are encrypted with DES under one 8-byte key used as both Key and IV
        ' and kept as Base64, so any answer of 1 to 7 bytes becomes one 8-byte block and 12
        ' characters.
        If ListView1.Items.Count = 0 Then
            Dim itema As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            itema.SubItems.Add(NomUtilisateur.Text)
            itema.SubItems.Add(MatiereFait.Text)
            itema.SubItems.Add(LessonFait.Text)
            itema.SubItems.Add(NiveauFait.Text)
            itema.SubItems.Add(OperationFait.Text)
            Dim sourceBuffer As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim myKey As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim myDES As New DESCryptoServiceProvider
            myDES.Key = myKey
            myDES.IV = myKey
            Dim myEncryptor As ICryptoTransform = myDES.CreateEncryptor
            Dim destinationBuffer As Byte() = myEncryptor.TransformFinalBlock(sourceBuffer, 0, sourceBuffer.Length)
            reponseCoder = System.Convert.ToBase64String(destinationBuffer)
            itema.SubItems.Add(reponseCoder)
            ' myDES2 reuses myKey, so the expected answer is encrypted the same way and equal
            ' answers give equal Base64.
            Dim source2Buffer As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim myDES2 As New DESCryptoServiceProvider
            myDES2.Key = myKey
            myDES2.IV = myKey
            Dim myEncryptor2 As ICryptoTransform = myDES2.CreateEncryptor
            Dim destination2Buffer As Byte() = myEncryptor2.TransformFinalBlock(source2Buffer, 0, source2Buffer.Length)
            reponseOkCoder = System.Convert.ToBase64String(destination2Buffer)
            itema.SubItems.Add(reponseOkCoder)
            itema.SubItems.Add(EnonceFait.Text)
            itema.SubItems.Add(ReponseEnonce.Text)
            itema.SubItems.Add(Observation.Text)
            itema.SubItems.Add(Temps.Text)
            itema.SubItems.Add(Point.Text)
            itema.SubItems.Add(Reponse2.Text)
            itema.SubItems.Add(Reponse2Ok.Text)
            itema = Nothing
        Else
            Dim itemb As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            itemb.SubItems.Add(NomUtilisateur.Text)
            itemb.SubItems.Add(MatiereFait.Text)
            itemb.SubItems.Add(LessonFait.Text)
            itemb.SubItems.Add(NiveauFait.Text)
            itemb.SubItems.Add(OperationFait.Text)
            Dim sourceBuffer As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim myKey As Byte() = Encoding.UTF8.GetBytes("abcde123")
            Dim myDES As New DESCryptoServiceProvider
            myDES.Key = myKey
            myDES.IV = myKey
            Dim myEncryptor As ICryptoTransform = myDES.CreateEncryptor
            Dim destinationBuffer As Byte() = myEncryptor.TransformFinalBlock(sourceBuffer, 0, sourceBuffer.Length)
            reponseCoder = System.Convert.ToBase64String(destinationBuffer)
            itemb.SubItems.Add(reponseCoder)
            Dim source2Buffer As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim myDES2 As New DESCryptoServiceProvider
            myDES2.Key = myKey
            myDES2.IV = myKey
            Dim myEncryptor2 As ICryptoTransform = myDES2.CreateEncryptor
            Dim destination2Buffer As Byte() = myEncryptor2.TransformFinalBlock(source2Buffer, 0, source2Buffer.Length)
            reponseOkCoder = System.Convert.ToBase64String(destination2Buffer)
            itemb.SubItems.Add(reponseOkCoder)
            itemb.SubItems.Add(EnonceFait.Text)
            itemb.SubItems.Add(ReponseEnonce.Text)
            itemb.SubItems.Add(Observation.Text)
            itemb.SubItems.Add(Temps.Text)
            itemb.SubItems.Add(Point.Text)
            itemb.SubItems.Add(Reponse2.Text)
            itemb.SubItems.Add(Reponse2Ok.Text)
            itemb = Nothing
        End If

        ' Resets the fields for the next question, stamping the current time and copying the user
        ' name from the Login box of the Identification form.
        DateDuJour.Text = Date.Now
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
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' Opening the StreamWriter on the path overwrites textfile1. The loop then writes every
        ' ListView1 row as 15 '|'-separated columns, so after each check the file holds the whole
        ' list.
        Dim writer As New System.IO.StreamWriter(textfile1)
        For Each lvi As ListViewItem In ListView1.Items
            writer.WriteLine(lvi.Text & "|" & lvi.SubItems(1).Text & "|" & lvi.SubItems(2).Text & "|" & lvi.SubItems(3).Text _
            & "|" & lvi.SubItems(4).Text & "|" & lvi.SubItems(5).Text & "|" & lvi.SubItems(6).Text & "|" & lvi.SubItems(7).Text _
                & "|" & lvi.SubItems(8).Text & "|" & lvi.SubItems(9).Text & "|" & lvi.SubItems(10).Text & "|" & lvi.SubItems(11).Text _
                & "|" & lvi.SubItems(12).Text & "|" & lvi.SubItems(13).Text & "|" & lvi.SubItems(14).Text)
        Next
        writer.Close()
        ' Submitting again needs a new question, which BtnOperation, re-enabled above, starts.
        BtnReponse.Enabled = False
    End Sub

End Class
