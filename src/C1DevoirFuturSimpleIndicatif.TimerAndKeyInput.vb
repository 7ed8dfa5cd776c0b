Option Explicit On
Imports System.IO
Imports System.Math
Imports System.Security.Cryptography
Imports System.Text
Imports System.Convert
Partial Public Class C1DevoirFuturSimpleIndicatif
    Inherits System.Windows.Forms.Form

    Dim d As Integer

    ''' <summary>
    ''' Runs on each Timer1 tick and counts Chrono down by one. Only when it reaches 0 does it close
    ''' the question as failed by time-out, append a record for it to ListView1 and rewrite
    ''' textfile1 with every row.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' ***************   DECOMPTE DU CHRONO  *******************
        Chrono.Text -= 1
        ' This is a numeric comparison. If the countdown started at 0 or less, it goes below zero,
        ' this branch is never entered and nothing is recorded.
        If Chrono.Text = 0 Then
            ' Stopping first keeps later ticks from decrementing below zero or recording the same
            ' question a second time.
            Timer1.Stop()
            ' ******************   AFFICHER L'ENONCE COMPLET DANS LE RICHTEXTBOX  *********************
            If NiveauFait.SelectedIndex = 0 Then
                ' Each level index from 0 to 4 reads its own pair of QuestionFuturSimpleIndicatif
                ' sub-items as the text before and after the blank: index 0 uses 1 and 3, index 1
                ' uses 5 and 7, and so on up to index 4 with 17 and 19. The user's statement fills
                ' the blank with Reponse, and the reference statement fills it with the expected
                ' answer copied from Tampon1Ok. With no level selected (index -1), no block runs
                ' and these three fields keep their earlier values.
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(1).Text + Reponse.Text + QuestionFuturSimpleIndicatif.SubItems(3).Text
                ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(1).Text + ReponseOk.Text + QuestionFuturSimpleIndicatif.SubItems(3).Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(5).Text + Reponse.Text + QuestionFuturSimpleIndicatif.SubItems(7).Text
                ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(5).Text + ReponseOk.Text + QuestionFuturSimpleIndicatif.SubItems(7).Text
            End If
            ' For example, index 2 builds both statements from sub-items 9 and 11.
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(9).Text + Reponse.Text + QuestionFuturSimpleIndicatif.SubItems(11).Text
                ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(9).Text + ReponseOk.Text + QuestionFuturSimpleIndicatif.SubItems(11).Text
            End If
            If NiveauFait.SelectedIndex = 3 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(13).Text + Reponse.Text + QuestionFuturSimpleIndicatif.SubItems(15).Text
                ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(13).Text + ReponseOk.Text + QuestionFuturSimpleIndicatif.SubItems(15).Text
            End If
            If NiveauFait.SelectedIndex = 4 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(17).Text + Reponse.Text + QuestionFuturSimpleIndicatif.SubItems(19).Text
                ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(17).Text + ReponseOk.Text + QuestionFuturSimpleIndicatif.SubItems(19).Text
            End If
            ' ************************  AFFICHANGE DU PARTIAGE D'ENONE LIE A LA FIN DE SIMULATION DU CHRONO  *********
            ImageRater.Visible = True
            ' A time-out shows the failure image and the time-up label, hides the success
            ' indicators, locks the answer box and re-enables the level choice for the next
            ' question.
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Row 1 of ListView4 supplies the observation (column 0) and the points (column 1)
            ' recorded for a failed question.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Time spent is the limit in row 0, column 2 minus what remains. At time-out the
            ' remainder is 0, so a limit of 30 records 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            ' ***************   AJOUTER LES INFORMATIONS EN BD *******************
            If ListView1.Items.Count = 0 Then
                ' ***************   AJOUTER LES INFORMATIONS EN BD *******************
                With ListView1.Items.Add(DateDuJour.Text)
                    ' The row text is DateDuJour. These five sub-items, the two ciphertexts and
                    ' the seven result fields give 15 columns, indices 0 to 14, which the file
                    ' writer below reads by position.
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)
                    ' *************  CHIFFREMENT DE LA REPONSE UTILISATEUR
                    Dim reponseBytes() As Byte
                    ' The user's answer is taken as UTF-8 bytes, DES-encrypted and stored as
                    ' Base64, so this column holds only Base64 characters and never the pipe
                    ' separator used in the file.
                    reponseBytes = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                    ' DES needs exactly 8 bytes for both Key and IV. This fixed string encodes to
                    ' 8 UTF-8 bytes; any other length would make the assignments below throw.
                    Dim ClefBytes() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123") 'touche secrete
                    Dim FournisseurDES As New DESCryptoServiceProvider
                    FournisseurDES.Key = ClefBytes
                    FournisseurDES.IV = ClefBytes
                    Dim Chiffreur As ICryptoTransform = FournisseurDES.CreateEncryptor
                    ' With the provider's default CBC mode and PKCS7 padding, the output is a
                    ' whole number of 8-byte blocks. A 5-byte answer gives 8 bytes (12 Base64
                    ' characters), an empty answer also gives 8, and an 8-byte answer gives 16 (24
                    ' characters).
                    Dim reponseCoderBytes() As Byte =
                    Chiffreur.TransformFinalBlock(reponseBytes, 0, reponseBytes.Length)
                    reponseCoder = ToBase64String(reponseCoderBytes)
                    .SubItems.Add(reponseCoder)

                    ' *************  CHIFFREMENT DE LA REPONSE EXACTE
                    Dim reponseOkBytes() As Byte
                    ' The expected answer goes through the same encryption steps with an identical
                    ' key, producing the second ciphertext column.
                    reponseOkBytes = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim ClefBytes1() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123") 'touche secrete
                    Dim FournisseurDES1 As New DESCryptoServiceProvider
                    FournisseurDES1.Key = ClefBytes1
                    FournisseurDES1.IV = ClefBytes1
                    Dim Chiffreur1 As ICryptoTransform = FournisseurDES1.CreateEncryptor
                    Dim reponseOkCoderBytes() As Byte =
                    Chiffreur1.TransformFinalBlock(reponseOkBytes, 0, reponseOkBytes.Length)
                    reponseOkCoder = ToBase64String(reponseOkCoderBytes)
                    '******* fin chiffrement **********
                    .SubItems.Add(reponseOkCoder)
                    ' The remaining columns are stored as plain text, in the same order in which
                    ' the file line is written.
                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reste.Text)
                    .SubItems.Add(ResteOk.Text)
                End With
            Else
                ' ***************   AJOUTER LES MEMES ELEMENTS DANS UNE AUTRE LIGNE *******************
                With ListView1.Items.Add(DateDuJour.Text)
                    ' Builds the same 15-column row as the empty-list case and appends it after
                    ' the existing rows.
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)
                    ' *************  CHIFFREMENT DE LA REPONSE UTILISATEUR
                    Dim reponseBytes() As Byte
                    reponseBytes = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim ClefBytes() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123") 'touche secrete
                    Dim FournisseurDES As New DESCryptoServiceProvider
                    FournisseurDES.Key = ClefBytes
                    FournisseurDES.IV = ClefBytes
                    Dim Chiffreur As ICryptoTransform = FournisseurDES.CreateEncryptor
                    Dim reponseCoderBytes() As Byte =
                    Chiffreur.TransformFinalBlock(reponseBytes, 0, reponseBytes.Length)
                    reponseCoder = ToBase64String(reponseCoderBytes)
                    .SubItems.Add(reponseCoder)


                    ' *************  CHIFFREMENT DE LA REPONSE EXACTE
                    Dim reponseOkBytes() As Byte
                    reponseOkBytes = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim ClefBytes1() As Byte = UTF8Encoding.UTF8.GetBytes("abcde123") 'touche secrete
                    Dim FournisseurDES1 As New DESCryptoServiceProvider
                    FournisseurDES1.Key = ClefBytes1
                    FournisseurDES1.IV = ClefBytes1
                    Dim Chiffreur1 As ICryptoTransform = FournisseurDES1.CreateEncryptor
                    Dim reponseOkCoderBytes() As Byte =
                    Chiffreur1.TransformFinalBlock(reponseOkBytes, 0, reponseOkBytes.Length)
                    reponseOkCoder = ToBase64String(reponseOkCoderBytes)
                    '******* fin chiffrement **********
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

            ' The reset happens only after the record is built. The next row then gets a fresh
            ' timestamp and the current login.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing Reponse raises Reponse_TextChanged when the box held text, which re-enables
            ' BtnReponse; the explicit disable at the end of this branch undoes that.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""
            ' *************  ENREGISTRER LA LISTVIEW DANS LE FICHIER TEXTE   ******
            Dim Foutput = New StreamWriter(textfile1)
            ' textfile1 is opened for overwrite and receives every row of ListView1, one
            ' pipe-joined line of columns 0 to 14 per row. Any row with fewer than 15 columns
            ' raises an out-of-range error here.
            For Each item As ListViewItem In ListView1.Items
                Foutput.WriteLine(item.Text + "|" + item.SubItems(1).Text + "|" + item.SubItems(2).Text + "|" + item.SubItems(3).Text _
                                  + "|" + item.SubItems(4).Text + "|" + item.SubItems(5).Text + "|" + item.SubItems(6).Text _
                                  + "|" + item.SubItems(7).Text + "|" + item.SubItems(8).Text + "|" + item.SubItems(9).Text _
                                  + "|" + item.SubItems(10).Text + "|" + item.SubItems(11).Text + "|" + item.SubItems(12).Text _
                                  + "|" + item.SubItems(13).Text + "|" + item.SubItems(14).Text)

            Next
            Foutput.Close()
            ' *****************  DESACTIVER LE BOUTON REPONSE, ACTIVER UN NOUVEAU QUESTIONNAIRE   *************************
            BtnReponse.Enabled = False
            ' After a time-out, only the new-question button stays active.
            BtnOperation.Enabled = True
        End If
    End Sub

    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        ' Any edit enables answer submission, including clearing the box in code.
        BtnReponse.Enabled = True
    End Sub
End Class
