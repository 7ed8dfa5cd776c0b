Imports System.IO

Partial Public Class PrimaryDevoirCommerce
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each Timer1 tick and counts Chrono down by one through VB's implicit conversion
    ''' between its text and a number, so Chrono must hold a whole number. Nothing else happens
    ''' until the count is exactly 0. Then the attempt is recorded as timed out: the statements are
    ''' built, the missed state is shown, a history row is added and textfile1 is rewritten. A count
    ''' that starts at 0 or below never equals 0 on a tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            ' Levels 0 to 5 each take a statement prefix from a column of PrimaryQuestionCommerce
            ' (7, 9, 11, 13, 15, then 17 or 18), followed by their own operands. EnonceFait ends
            ' with what the student typed, and ReponseEnonce ends with the expected value copied
            ' from Tampon1Ok. Any other level index leaves both statements unchanged.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' For example, quantite 4 and PA 250 give the prefix, then "4 x 250F = ", then the
                ' typed answer.
                EnonceFait.Text = PrimaryQuestionCommerce.SubItems(7).Text & quantite & " x " & PA & "F = " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionCommerce.SubItems(7).Text & quantite & " x " & PA & "F = " & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = PrimaryQuestionCommerce.SubItems(9).Text & FD1 & "F + " & FD2 & "F = " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionCommerce.SubItems(9).Text & FD1 & "F + " & FD2 & "F = " & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = PrimaryQuestionCommerce.SubItems(11).Text & PrixAchat & "F + " & FraisDivers & "F = " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionCommerce.SubItems(11).Text & PrixAchat & "F + " & FraisDivers & "F = " & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 3 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = PrimaryQuestionCommerce.SubItems(13).Text & quantite & " - " & QuantiteGate & " = " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionCommerce.SubItems(13).Text & quantite & " - " & QuantiteGate & " = " & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 4 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = PrimaryQuestionCommerce.SubItems(15).Text & QuantiteRestant & " x " & PV & "F = " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionCommerce.SubItems(15).Text & QuantiteRestant & " x " & PV & "F = " & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 5 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' Puts the larger amount first so the subtraction stays positive. PrixVente 900
                ' and PrixRevient 700 use column 17 and read "900F - 700F". When PrixVente is not
                ' greater, equal values included, column 18 is used with PrixRevient first.
                If PrixVente > PrixRevient Then
                    EnonceFait.Text = PrimaryQuestionCommerce.SubItems(17).Text & PrixVente & "F - " & PrixRevient & "F = " & Reponse.Text
                    ReponseEnonce.Text = PrimaryQuestionCommerce.SubItems(17).Text & PrixVente & "F - " & PrixRevient & "F = " & ReponseOk.Text
                Else
                    EnonceFait.Text = PrimaryQuestionCommerce.SubItems(18).Text & PrixRevient & "F - " & PrixVente & "F = " & Reponse.Text
                    ReponseEnonce.Text = PrimaryQuestionCommerce.SubItems(18).Text & PrixRevient & "F - " & PrixVente & "F = " & ReponseOk.Text
                End If
            End If

            ' Stopping the timer here makes the timeout path run once per question. The answer box
            ' is locked and the level list reopened, so only a new question can follow.
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Row 1 of ListView4 supplies the observation, points and time limit for a missed
            ' attempt. Chrono is 0 at this point, so Temps is the full limit from column 2, for
            ' example 60 - 0 = 60.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(1).SubItems(2).Text - Chrono.Text


            'copier vers la fenetre Historique de la classe
            If ListView1.Items.Count = 0 Then
                ' Both branches build the same 15-column row. The columns are date, user, subject,
                ' lesson, level, operation, encoded typed answer, encoded expected answer, the two
                ' statements, observation, time, points, Reponse2 and Reponse2Ok. The save loop
                ' reads columns 0 to 14 by position, so this order must stay in step with it.
                Dim iteml = ListView1.Items.Add(DateDuJour.Text)
                iteml.SubItems.Add(NomUtilisateur.Text)
                iteml.SubItems.Add(MatiereFait.Text)
                iteml.SubItems.Add(LessonFait.Text)
                iteml.SubItems.Add(NiveauFait.Text)
                iteml.SubItems.Add(OperationFait.Text)

                ' The typed answer is stored encoded. Its UTF-8 bytes are encrypted with DES,
                ' using the same 8-byte UTF-8 string as key and IV (8 bytes is the DES key size).
                ' The cipher bytes are then turned into Base64 text so they fit in a cell and a
                ' text line.
                Dim clearReponse As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim clearKey1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des As New Security.Cryptography.DESCryptoServiceProvider
                des.Key = clearKey1
                des.IV = clearKey1
                Dim Transform As Security.Cryptography.ICryptoTransform = des.CreateEncryptor
                Dim EncReponse As Byte() = Transform.TransformFinalBlock(clearReponse, 0, clearReponse.Length)

                reponseCoder = Convert.ToBase64String(EncReponse)

                iteml.SubItems.Add(reponseCoder)

                ' The expected answer gets the same encoding through its own provider and
                ' transform, and the result is kept in reponseOkCoder.
                Dim clearReponseOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim clearKey2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des2 As New Security.Cryptography.DESCryptoServiceProvider
                des2.Key = clearKey2
                des2.IV = clearKey2
                Dim Transform2 As Security.Cryptography.ICryptoTransform = des2.CreateEncryptor
                Dim EncReponseOk As Byte() = Transform2.TransformFinalBlock(clearReponseOk, 0, clearReponseOk.Length)

                reponseOkCoder = Convert.ToBase64String(EncReponseOk)
                iteml.SubItems.Add(reponseOkCoder)

                iteml.SubItems.Add(EnonceFait.Text)
                iteml.SubItems.Add(ReponseEnonce.Text)
                iteml.SubItems.Add(Observation.Text)
                iteml.SubItems.Add(Temps.Text)
                iteml.SubItems.Add(Point.Text)
                iteml.SubItems.Add(Reponse2.Text)
                iteml.SubItems.Add(Reponse2Ok.Text)
                iteml = Nothing
            Else

                Dim iteml1 = ListView1.Items.Add(DateDuJour.Text)
                iteml1.SubItems.Add(NomUtilisateur.Text)
                iteml1.SubItems.Add(MatiereFait.Text)
                iteml1.SubItems.Add(LessonFait.Text)
                iteml1.SubItems.Add(NiveauFait.Text)
                iteml1.SubItems.Add(OperationFait.Text)

                Dim clearReponse1 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim clearKey11 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des11 As New Security.Cryptography.DESCryptoServiceProvider
                des11.Key = clearKey11
                des11.IV = clearKey11
                Dim Transform11 As Security.Cryptography.ICryptoTransform = des11.CreateEncryptor
                Dim EncReponse1 As Byte() = Transform11.TransformFinalBlock(clearReponse1, 0, clearReponse1.Length)

                reponseCoder = Convert.ToBase64String(EncReponse1)

                iteml1.SubItems.Add(reponseCoder)
                Dim clearReponseOk1 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim clearKey21 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des21 As New Security.Cryptography.DESCryptoServiceProvider
                des21.Key = clearKey21
                des21.IV = clearKey21
                Dim Transform21 As Security.Cryptography.ICryptoTransform = des21.CreateEncryptor
                Dim EncReponseOk1 As Byte() = Transform21.TransformFinalBlock(clearReponseOk1, 0, clearReponseOk1.Length)

                reponseOkCoder = Convert.ToBase64String(EncReponseOk1)
                iteml1.SubItems.Add(reponseOkCoder)

                iteml1.SubItems.Add(EnonceFait.Text)
                iteml1.SubItems.Add(ReponseEnonce.Text)
                iteml1.SubItems.Add(Observation.Text)
                iteml1.SubItems.Add(Temps.Text)
                iteml1.SubItems.Add(Point.Text)
                iteml1.SubItems.Add(Reponse2.Text)
                iteml1.SubItems.Add(Reponse2Ok.Text)
                iteml1 = Nothing
            End If

            'supprimer les reponses avant de refaire le nouveau devoir
            DateDuJour.Text = System.DateTime.Now
            ' Together with the date line above, this clears the form for the next question. It
            ' comes after the row is built, and the row keeps its own text, so clearing these
            ' fields does not alter it.
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' If Reponse held text, clearing it raises Reponse_TextChanged, which enables
            ' BtnReponse. The disable at the end of this block has to stay after this line.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reponse2.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""

            'sauvegarder les données au fur et à mesure
            Dim file As New System.IO.StreamWriter(textfile1)
            ' Rewrites textfile1 from all of ListView1 on every timeout, so the file mirrors the
            ' list. Each row becomes one line of 15 fields joined by "|". A field that itself
            ' contains "|" would split into extra fields when read back, and a row with fewer than
            ' 15 columns throws here.
            For Each item As ListViewItem In ListView1.Items
                file.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)

            Next
            ' Closing flushes the buffered lines to the file and releases it for the next rewrite.
            file.Close()
            ' The answer button stays off until Reponse changes again, leaving the operation
            ' button as the way forward.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer box enables the answer button, including the clear after a timeout.
    ''' Code that clears Reponse must therefore disable the button afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
