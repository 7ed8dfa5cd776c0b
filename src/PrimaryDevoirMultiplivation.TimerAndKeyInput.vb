Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirMultiplivation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chrono's text is the only countdown counter, dropping by one per tick; the rest of this
    ''' handler runs once, on the tick that brings it to exactly 0, and records the question as
    ''' missed.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' This relies on implicit string-number conversion: "12" becomes 11 and is written back as
        ' text, and a non-numeric Chrono text throws here.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' Re-enabling the level list lets Niveau_SelectedIndexChanged start the next question.
            NiveauFait.Enabled = True
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' Chrono is 0 here, so Temps equals the starting value from ListView4 row 0, column 2;
            ' a start of "60" gives 60.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text
            ' Val reads the leading number of each text, so 7 and 3 give the expected answer 21.
            ReponseOk.Text = Val(Nombre1.Text) * Val(Nombre2.Text)
            If NiveauFait.SelectedIndex = 0 Then
                ' At level 0 the pupil's line and the correct line differ only after "=", for
                ' example "7 x 3 = 20" and "7 x 3 = 21".
                EnonceFait.Text = Nombre1.Text + " x " + Nombre2.Text + " = " + Reponse.Text
                ReponseEnonce.Text = Nombre1.Text + " x " + Nombre2.Text + " = " + ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ' The ListView7 row picked for level 1 needs at least six columns; column 5 is
                ' placed both after the operation and after the answer.
                EnonceFait.Text = PrimaryQuestionMultiplication.SubItems(4).Text + Nombre1.Text + " x " + Nombre2.Text + PrimaryQuestionMultiplication.SubItems(5).Text + " = " + Reponse.Text + PrimaryQuestionMultiplication.SubItems(5).Text
                ReponseEnonce.Text = PrimaryQuestionMultiplication.SubItems(4).Text + Nombre1.Text + " x " + Nombre2.Text + PrimaryQuestionMultiplication.SubItems(5).Text + " = " + ReponseOk.Text + PrimaryQuestionMultiplication.SubItems(5).Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ' Level 2 uses the ListView8 row instead, which needs at least five columns.
                EnonceFait.Text = PrimaryQuestionMultiplicationN3.SubItems(3).Text + Nombre1.Text + " x " + Nombre2.Text + PrimaryQuestionMultiplicationN3.SubItems(4).Text + " = " + Reponse.Text + PrimaryQuestionMultiplicationN3.SubItems(4).Text
                ReponseEnonce.Text = PrimaryQuestionMultiplicationN3.SubItems(3).Text + Nombre1.Text + " x " + Nombre2.Text + PrimaryQuestionMultiplicationN3.SubItems(4).Text + " = " + ReponseOk.Text + PrimaryQuestionMultiplicationN3.SubItems(4).Text
            End If

            ' Both branches build the same 15-field row, so the count check does not change the
            ' result.
            If ListView1.Items.Count = 0 Then
                Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)
                ' The typed answer is DES-encrypted with key and IV both taken from the same
                ' string, then stored in Base64 as column 6. The string must encode to 8 bytes for
                ' DES, or setting Key throws. An empty answer still gives one padded block.
                Dim array As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des As New DESCryptoServiceProvider
                des.Key = key
                des.IV = key
                Dim desencrypt As ICryptoTransform = des.CreateEncryptor
                Dim arrayencrypt As Byte() = desencrypt.TransformFinalBlock(array, 0, array.Length)
                reponseCoder = Convert.ToBase64String(arrayencrypt)
                item.SubItems.Add(reponseCoder)

                ' The expected answer gets the same treatment and lands in column 7.
                Dim arrayok As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim keyok As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim desok As New DESCryptoServiceProvider
                desok.Key = keyok
                desok.IV = keyok
                Dim desencryptok As ICryptoTransform = desok.CreateEncryptor
                Dim arrayencryptok As Byte() = desencryptok.TransformFinalBlock(arrayok, 0, arrayok.Length)
                reponseOkCoder = Convert.ToBase64String(arrayencryptok)
                item.SubItems.Add(reponseOkCoder)

                ' Columns 8 to 14 follow in this order; the write loop below reads exactly
                ' subitems 1 to 14 after the row text.
                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reponse2.Text)
                item.SubItems.Add(Reponse2Ok.Text)
                item = Nothing
            Else
                Dim item As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)
                item.SubItems.Add(OperationFait.Text)
                Dim array As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim des As New DESCryptoServiceProvider
                des.Key = key
                des.IV = key
                Dim desencrypt As ICryptoTransform = des.CreateEncryptor
                Dim arrayencrypt As Byte() = desencrypt.TransformFinalBlock(array, 0, array.Length)
                reponseCoder = Convert.ToBase64String(arrayencrypt)
                item.SubItems.Add(reponseCoder)
                Dim arrayok As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim keyok As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim desok As New DESCryptoServiceProvider
                desok.Key = keyok
                desok.IV = keyok
                Dim desencryptok As ICryptoTransform = desok.CreateEncryptor
                Dim arrayencryptok As Byte() = desencryptok.TransformFinalBlock(arrayok, 0, arrayok.Length)
                reponseOkCoder = Convert.ToBase64String(arrayencryptok)
                item.SubItems.Add(reponseOkCoder)
                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reponse2.Text)
                item.SubItems.Add(Reponse2Ok.Text)
                item = Nothing
            End If

            ' A fresh date and the current login are set for the row that the next question will
            ' add.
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

            ' Opening the writer this way replaces textfile1, so all of ListView1 is rewritten
            ' each time, one "|"-separated line per row, the same layout the Fill_TreeView
            ' functions split. Any row with fewer than 15 fields makes the loop throw before the
            ' writer is closed.
            Dim writer As New StreamWriter(textfile1)
            For Each element As ListViewItem In ListView1.Items
                writer.WriteLine(element.Text + "|" + element.SubItems(1).Text + "|" + element.SubItems(2).Text + "|" + element.SubItems(3).Text + "|" + element.SubItems(4).Text + "|" + element.SubItems(5).Text + "|" + element.SubItems(6).Text + "|" + element.SubItems(7).Text + "|" + element.SubItems(8).Text + "|" + element.SubItems(9).Text + "|" + element.SubItems(10).Text + "|" + element.SubItems(11).Text + "|" + element.SubItems(12).Text + "|" + element.SubItems(13).Text + "|" + element.SubItems(14).Text)
            Next
            writer.Close()
            ' This comes after Reponse is cleared above, because clearing it raises
            ' Reponse_TextChanged, which would enable BtnReponse again.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer box enables BtnReponse, including a change to empty text, so code
    ''' that clears Reponse must disable the button afterwards.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As System.Object, e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
