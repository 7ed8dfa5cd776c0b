Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class PrimaireDevoirTriangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grades the answer typed for the current triangle problem, then records the attempt and saves
    ''' it. The expected text in Tampon1Ok, set when a level is chosen, is compared as an exact
    ''' string with Reponse. The result labels and the scoring rows from ListView4 are shown, and a
    ''' new row is appended to ListView1. That row carries both answers DES-encrypted and
    ''' Base64-encoded, and ListView1 is then written back to textfile1 in full as pipe-separated
    ''' lines before the fields are cleared for the next problem.
    ''' </summary>
    Dim reponseCoder As String
    ''' <summary>
    ''' Together with reponseCoder, this keeps the Base64 ciphertext of the last recorded attempt,
    ''' and both are overwritten on every click.
    ''' </summary>
    Dim reponseOkCoder As String

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Observation, Point and Temps receive the remark, the score and the elapsed time that are
    ''' copied into the saved row.
    ''' </summary>
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    Private Sub BtnReponse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Each level block copies the expected text into ReponseOk and builds two copies of the
        ' worked statement, one ending with the typed answer and one with the expected answer. The
        ' comparison is exact and case-sensitive, so the unit counts: when "67m" is expected,
        ' typing "67" is graded wrong.
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            EnonceFait.Text = QuestionTriangle.SubItems(4).Text & (cote1) & "m + " & (cote2) & "m + " & (cote3) & "m = " & Reponse.Text
            ReponseEnonce.Text = QuestionTriangle.SubItems(5).Text & (cote1) & "m + " & (cote2) & "m + " & (cote3) & "m = " & ReponseOk.Text
            ' Row 0 of ListView4 supplies the remark and points for a correct answer, and row 1
            ' supplies those for a wrong one.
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
                Observation.Text = (ListView4.Items(0).SubItems(0).Text)
                Point.Text = (ListView4.Items(0).SubItems(1).Text)
                ' The subtraction converts both texts to numbers, so Temps holds the time used: a
                ' start value of 60 with 45 left on Chrono gives 15. Both branches take the start
                ' value from row 0.
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - Chrono.Text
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
                Point.Text = (ListView4.Items(1).SubItems(1).Text)
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)
            End If
        End If

        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' The area statement shows cote1 times hauteur divided by 2, the same formula that
            ' produced the expected surface.
            EnonceFait.Text = QuestionTriangle.SubItems(7).Text & "(" & (cote1) & "m x " & (hauteur) & "m)/" & (2) & " = " & Reponse.Text
            ReponseEnonce.Text = QuestionTriangle.SubItems(8).Text & "(" & (cote1) & "m x " & (hauteur) & "m)/" & (2) & " = " & ReponseOk.Text
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = (ListView4.Items(0).SubItems(0).Text)
                Point.Text = (ListView4.Items(0).SubItems(1).Text)
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - Chrono.Text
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
                Observation.Text = (ListView4.Items(1).SubItems(0).Text)
                Point.Text = (ListView4.Items(1).SubItems(1).Text)
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - (Chrono.Text)
            End If
        End If

        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = Tampon1Ok.Text
            ' Level 2 shows the perimeter minus the two known sides, and both statements take
            ' their wording from subitem 12.
            EnonceFait.Text = QuestionTriangle.SubItems(12).Text & (peri) & "m - (" & (cote1) & "m + " & (cote2) & "m) = " & Reponse.Text
            ReponseEnonce.Text = QuestionTriangle.SubItems(12).Text & (peri) & "m - (" & (cote1) & "m + " & (cote2) & "m) = " & ReponseOk.Text
            ' ReponseOk was just set to Tampon1Ok, so this test gives the same result as the
            ' comparisons in the other levels.
            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = (ListView4.Items(0).SubItems(0).Text)
                Point.Text = (ListView4.Items(0).SubItems(1).Text)
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - Chrono.Text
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
                Observation.Text = (ListView4.Items(1).SubItems(0).Text)
                Point.Text = (ListView4.Items(1).SubItems(1).Text)
                Temps.Text = (ListView4.Items(0).SubItems(2).Text) - Chrono.Text
            End If

        End If

        ' These two checks run after whichever level block ran and repeat the result display. They
        ' also re-enable BtnOperation and NiveauFait so that another exercise can start.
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

        ' Both branches build the same fifteen-column row: date, user, subject, lesson, level,
        ' problem text, the two encrypted answers, both statements, remark, time, points, Reponse2
        ' and Reponse2Ok. The write loop reads indexes 0 to 14, so every row of ListView1 needs at
        ' least fifteen fields, including rows that Load filled from a file.
        If ListView1.Items.Count = 0 Then
            Dim tp As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            tp.SubItems.Add(NomUtilisateur.Text)
            tp.SubItems.Add(MatiereFait.Text)
            tp.SubItems.Add(LessonFait.Text)
            tp.SubItems.Add(NiveauFait.Text)
            tp.SubItems.Add(OperationFait.Text)

            Dim clair2() As Byte
            ' The typed answer is encoded as UTF-8, encrypted with DES using the same 8-byte value
            ' as key and IV, and stored as Base64. DES pads to 8-byte blocks: "67m" is 3 bytes,
            ' fills one block and gives 12 Base64 characters. Because the key and IV are fixed,
            ' equal answers always give equal ciphertext.
            clair2 = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim cleu As Byte()
            cleu = Encoding.UTF8.GetBytes("abcde123")
            Dim des As New DESCryptoServiceProvider
            des.Key = cleu
            des.IV = cleu
            Dim coder As ICryptoTransform
            coder = des.CreateEncryptor
            Dim cipherBytes() As Byte
            cipherBytes = coder.TransformFinalBlock(clair2, 0, clair2.Length)
            reponseCoder = Convert.ToBase64String(cipherBytes)
            tp.SubItems.Add(reponseCoder)

            Dim clair2Ok() As Byte
            ' The expected answer goes through the same steps with a separate provider, so both
            ' columns can be compared as ciphertexts.
            clair2Ok = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim cleu2 As Byte()
            cleu2 = Encoding.UTF8.GetBytes("abcde123")
            Dim des2 As New DESCryptoServiceProvider
            des2.Key = cleu2
            des2.IV = cleu2
            Dim coder2 As ICryptoTransform
            coder2 = des2.CreateEncryptor
            Dim cipherBytes2() As Byte
            cipherBytes2 = coder2.TransformFinalBlock(clair2Ok, 0, clair2Ok.Length)
            reponseOkCoder = Convert.ToBase64String(cipherBytes2)
            tp.SubItems.Add(reponseOkCoder)

            tp.SubItems.Add(EnonceFait.Text)
            tp.SubItems.Add(ReponseEnonce.Text)
            tp.SubItems.Add(Observation.Text)
            tp.SubItems.Add(Temps.Text)
            tp.SubItems.Add(Point.Text)
            tp.SubItems.Add(Reponse2.Text)
            tp.SubItems.Add(Reponse2Ok.Text)
            tp = Nothing

        Else
            Dim tp As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            tp.SubItems.Add(NomUtilisateur.Text)
            tp.SubItems.Add(MatiereFait.Text)
            tp.SubItems.Add(LessonFait.Text)
            tp.SubItems.Add(NiveauFait.Text)
            tp.SubItems.Add(OperationFait.Text)

            Dim clair2() As Byte
            clair2 = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim cleu As Byte()
            cleu = Encoding.UTF8.GetBytes("abcde123")
            Dim des As New DESCryptoServiceProvider
            des.Key = cleu
            des.IV = cleu
            Dim coder As ICryptoTransform
            coder = des.CreateEncryptor
            Dim cipherBytes() As Byte
            cipherBytes = coder.TransformFinalBlock(clair2, 0, clair2.Length)
            reponseCoder = Convert.ToBase64String(cipherBytes)
            tp.SubItems.Add(reponseCoder)

            Dim clair2Ok() As Byte
            clair2Ok = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim cleu2 As Byte()
            cleu2 = Encoding.UTF8.GetBytes("abcde123")
            Dim des2 As New DESCryptoServiceProvider
            des2.Key = cleu2
            des2.IV = cleu2
            Dim coder2 As ICryptoTransform
            coder2 = des2.CreateEncryptor
            Dim cipherBytes2() As Byte
            cipherBytes2 = coder2.TransformFinalBlock(clair2Ok, 0, clair2Ok.Length)
            reponseOkCoder = Convert.ToBase64String(cipherBytes2)
            tp.SubItems.Add(reponseOkCoder)

            tp.SubItems.Add(EnonceFait.Text)
            tp.SubItems.Add(ReponseEnonce.Text)
            tp.SubItems.Add(Observation.Text)
            tp.SubItems.Add(Temps.Text)
            tp.SubItems.Add(Point.Text)
            tp.SubItems.Add(Reponse2.Text)
            tp.SubItems.Add(Reponse2Ok.Text)
            tp = Nothing
        End If

        ' The fields are cleared only after the row has been added, so the saved row keeps this
        ' attempt's values. DateDuJour takes the current date and time, converted with the current
        ' culture, for the next attempt.
        DateDuJour.Text = Date.Now()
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

        ' The StreamWriter overwrites textfile1, so all of ListView1 is rewritten on each click,
        ' one pipe-separated line per row. That is the format the fill functions split back into
        ' columns.
        Dim writer As New System.IO.StreamWriter(textfile1)
        For Each affichage As ListViewItem In ListView1.Items
            writer.WriteLine(affichage.Text & "|" & affichage.SubItems(1).Text & "|" & affichage.SubItems(2).Text & "|" & affichage.SubItems(3).Text & "|" & affichage.SubItems(4).Text & "|" & affichage.SubItems(5).Text & "|" & affichage.SubItems(6).Text & "|" & affichage.SubItems(7).Text & "|" & affichage.SubItems(8).Text & "|" & affichage.SubItems(9).Text & "|" & affichage.SubItems(10).Text & "|" & affichage.SubItems(11).Text & "|" & affichage.SubItems(12).Text & "|" & affichage.SubItems(13).Text & "|" & affichage.SubItems(14).Text)

        Next
        writer.Close()

        ' Disabling the button keeps the same attempt from being graded and saved twice.
        BtnReponse.Enabled = False

    End Sub

End Class
