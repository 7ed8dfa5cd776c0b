Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class C1DevoirDroiteSegment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts the exercise timer down one unit per tick and, on reaching zero, closes the attempt
    ''' as missed. It shows the missed state and takes the remark and points from row 1 of
    ''' ListView4. It appends a 15-column row to ListView1 with both answers DES-encrypted, clears
    ''' the inputs and rewrites textfile1 from every row. Reponse_TextChanged re-enables the answer
    ''' button on any input change, so the button must be disabled after the inputs are cleared.
    ''' </summary>
    Private d As Integer
    ''' <summary>
    ''' Set on timeout to row 1 of ListView4, the row whose remark and points are given for a missed
    ''' attempt.
    ''' </summary>
    Private item4 As ListViewItem


    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds the count as text; the subtraction converts it to a number and back, so
        ' "30" becomes "29". The test below is numeric, and stopping the timer there means the
        ' timeout branch runs once.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ReponseOk.Text = Tampon1Ok.Text
            ' Only when k is zero are the typed answer and the expected answer copied into the two
            ' statement fields that go into the log row.
            If k = 0 Then
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ReponseOk.Text
            End If
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            item4 = ListView4.Items(1)

            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text

            ' Time used is the allowed time in row 0 of ListView4 minus what is left; on timeout
            ' Chrono is 0, so an allowed 60 gives 60.
            Temps.Text = (ListView4.Items(0).SubItems(2).Text) - Chrono.Text

            ' Both branches add the same row; the write loop reads indexes 0 to 14, so the row
            ' must keep these 15 columns, ending with Reste and ResteOk.
            If ListView1.Items.Count = 0 Then

                Dim item2 As ListViewItem
                item2 = ListView1.Items.Add(DateDuJour.Text)
                item2.SubItems.Add(NomUtilisateur.Text)
                item2.SubItems.Add(MatiereFait.Text)
                item2.SubItems.Add(LessonFait.Text)
                item2.SubItems.Add(NiveauFait.Text)
                item2.SubItems.Add(OperationFait.Text)

                Dim essai As Byte()
                essai = Encoding.UTF8.GetBytes(Reponse.Text)
                ' The 8-character string yields the 8 bytes DES needs and serves as both key and
                ' IV. With the default CBC mode and PKCS7 padding, a 2-byte answer becomes one
                ' 8-byte block, or 12 Base64 characters, and an empty answer still gives one
                ' padding block.
                Dim ClePrive As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim fournisseur As New DESCryptoServiceProvider
                fournisseur.Key = ClePrive
                fournisseur.IV = ClePrive
                Dim encryption As ICryptoTransform = fournisseur.CreateEncryptor
                Dim resultat As Byte()
                resultat = encryption.TransformFinalBlock(essai, 0, essai.Length)
                reponseCoder = Convert.ToBase64String(resultat)
                item2.SubItems.Add(reponseCoder)

                Dim essaiOk As Byte()
                essaiOk = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim ClePriveOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim fournisseurOk As New DESCryptoServiceProvider
                fournisseurOk.Key = ClePriveOk
                fournisseurOk.IV = ClePriveOk
                Dim encryptionOk As ICryptoTransform = fournisseurOk.CreateEncryptor
                Dim resultatOk As Byte()
                resultatOk = encryptionOk.TransformFinalBlock(essaiOk, 0, essaiOk.Length)
                reponseOkCoder = Convert.ToBase64String(resultatOk)
                item2.SubItems.Add(reponseOkCoder)

                item2.SubItems.Add(EnonceFait.Text)
                item2.SubItems.Add(ReponseEnonce.Text)
                item2.SubItems.Add(Observation.Text)
                item2.SubItems.Add(Temps.Text)
                item2.SubItems.Add(Point.Text)
                item2.SubItems.Add(Reste.Text)
                item2.SubItems.Add(ResteOk.Text)

                item2 = Nothing
            Else

                Dim item3 As ListViewItem
                item3 = ListView1.Items.Add(DateDuJour.Text)
                item3.SubItems.Add(NomUtilisateur.Text)
                item3.SubItems.Add(MatiereFait.Text)
                item3.SubItems.Add(LessonFait.Text)
                item3.SubItems.Add(NiveauFait.Text)
                item3.SubItems.Add(OperationFait.Text)

                Dim essai As Byte()
                essai = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim ClePrive As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim fournisseur As New DESCryptoServiceProvider
                fournisseur.Key = ClePrive
                fournisseur.IV = ClePrive
                Dim encryption As ICryptoTransform = fournisseur.CreateEncryptor
                Dim resultat As Byte()
                resultat = encryption.TransformFinalBlock(essai, 0, essai.Length)
                reponseCoder = Convert.ToBase64String(resultat)
                item3.SubItems.Add(reponseCoder)

                Dim essaiOk As Byte()
                essaiOk = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim ClePriveOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim fournisseurOk As New DESCryptoServiceProvider
                fournisseurOk.Key = ClePriveOk
                fournisseurOk.IV = ClePriveOk
                Dim encryptionOk As ICryptoTransform = fournisseurOk.CreateEncryptor
                Dim resultatOk As Byte()
                resultatOk = encryptionOk.TransformFinalBlock(essaiOk, 0, essaiOk.Length)
                reponseOkCoder = Convert.ToBase64String(resultatOk)
                item3.SubItems.Add(reponseOkCoder)
                item3.SubItems.Add(EnonceFait.Text)
                item3.SubItems.Add(ReponseEnonce.Text)
                item3.SubItems.Add(Observation.Text)
                item3.SubItems.Add(Temps.Text)
                item3.SubItems.Add(Point.Text)
                item3.SubItems.Add(Reste.Text)
                item3.SubItems.Add(ResteOk.Text)
                item3 = Nothing

            End If

            ' The date becomes the current time as text and the user name is reread from the
            ' Identification form's login box, ready for the next attempt.
            DateDuJour.Text = DateTime.Now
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
            ' This StreamWriter constructor overwrites textfile1, so each save rewrites the file
            ' from the whole ListView1.
            Dim sw As New StreamWriter(textfile1)
            Dim item As ListViewItem

            For Each item In ListView1.Items
                sw.WriteLine(item.Text + "|" + item.SubItems(1).Text + "|" + item.SubItems(2).Text + "|" + item.SubItems(3).Text + "|" + item.SubItems(4).Text + "|" + item.SubItems(5).Text + "|" + item.SubItems(6).Text + "|" + item.SubItems(7).Text + "|" + item.SubItems(8).Text + "|" + item.SubItems(9).Text + "|" + item.SubItems(10).Text + "|" + item.SubItems(11).Text + "|" + item.SubItems(12).Text + "|" + item.SubItems(13).Text + "|" + item.SubItems(14).Text)
            Next

            sw.Close()
            ' Disabled only after Reponse was cleared, because clearing it raises
            ' Reponse_TextChanged, which would otherwise leave the button enabled.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True


        End If

    End Sub

    ''' <summary>
    ''' Any edit in the answer box or the three angle boxes makes the answer button usable again.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnglesC.TextChanged, AnglesB.TextChanged, AnglesA.TextChanged, Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub


End Class
