Imports System.IO
Imports System.Security.Cryptography

Partial Public Class PrimaireDevoirPresentSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts down the question timer once per tick and, when it reaches zero, closes the current
    ''' question. At that point it builds the pupil's sentence and the expected sentence from the
    ''' question row and the selected group, records them with both answers encrypted in a new
    ''' ListView1 row, and rewrites the results file from every row in ListView1. It relies on
    ''' Niveau_SelectedIndexChanged having set QuestionPresentSimpleIndicatif, Tampon1Ok and Chrono
    ''' first, and on ListView4 holding at least two rows from OptionResultat.txt. Typing in Reponse
    ''' enables the answer button.
    ''' </summary>
    Dim d As Integer


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono holds the seconds left as text, so the subtraction and the next comparison rely
        ' on implicit conversion and throw if the text is not numeric. Only an exact zero ends the
        ' question.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' For group n, the typed answer is placed between columns 4n+1 and 4n+3, taking the
            ' place of the displayed middle column 4n+2. For example, index 2 gives column 9, then
            ' the answer, then column 11. ReponseEnonce builds the same sentence with the expected
            ' answer kept in Tampon1Ok.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(1).Text + Reponse.Text + QuestionPresentSimpleIndicatif.SubItems(3).Text
                ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(1).Text + ReponseOk.Text + QuestionPresentSimpleIndicatif.SubItems(3).Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(5).Text + Reponse.Text + QuestionPresentSimpleIndicatif.SubItems(7).Text
                ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(5).Text + ReponseOk.Text + QuestionPresentSimpleIndicatif.SubItems(7).Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(9).Text + Reponse.Text + QuestionPresentSimpleIndicatif.SubItems(11).Text
                ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(9).Text + ReponseOk.Text + QuestionPresentSimpleIndicatif.SubItems(11).Text
            End If
            If NiveauFait.SelectedIndex = 3 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(13).Text + Reponse.Text + QuestionPresentSimpleIndicatif.SubItems(15).Text
                ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(13).Text + ReponseOk.Text + QuestionPresentSimpleIndicatif.SubItems(15).Text
            End If
            If NiveauFait.SelectedIndex = 4 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPresentSimpleIndicatif.SubItems(17).Text + Reponse.Text + QuestionPresentSimpleIndicatif.SubItems(19).Text
                ReponseEnonce.Text = QuestionPresentSimpleIndicatif.SubItems(17).Text + ReponseOk.Text + QuestionPresentSimpleIndicatif.SubItems(19).Text
            End If

            ' This path runs only on time-out and compares no answer, so it always shows
            ' ImageRater and TempsFini.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            Reponse.Enabled = False
            ' Re-enabling the group list lets the next pick start a new question.
            NiveauFait.Enabled = True

            ' The second row of OptionResultat.txt supplies the observation and the points, so it
            ' needs at least two fields.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text

            ' Chrono is zero here, so Temps equals the full starting value. For example, a start
            ' of 60 gives 60.
            Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)

            ' Both branches add the same 15-column row: the date text plus 14 subitems, matching
            ' the indices 0 to 14 that the write loop below reads.
            If ListView1.Items.Count = 0 Then
                Dim ProduitParUnDevoir2 As System.Windows.Forms.ListViewItem

                ProduitParUnDevoir2 = ListView1.Items.Add(DateDuJour.Text)
                ProduitParUnDevoir2.SubItems.Add(NomUtilisateur.Text)
                ProduitParUnDevoir2.SubItems.Add(MatiereFait.Text)
                ProduitParUnDevoir2.SubItems.Add(LessonFait.Text)
                ProduitParUnDevoir2.SubItems.Add(NiveauFait.Text)
                ProduitParUnDevoir2.SubItems.Add(OperationFait.Text)



                ' The typed answer is encrypted with DES from a fixed eight-character key. Its
                ' UTF-8 bytes are exactly the 8 bytes DES needs and also serve as the IV.
                ' TransformFinalBlock pads the last block, and the ciphertext is stored as Base64.
                Dim toEncryptArrayOpe() As Byte
                toEncryptArrayOpe = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                Dim byKey() As Byte
                byKey = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim TripleDesOpe As New Security.Cryptography.DESCryptoServiceProvider
                TripleDesOpe.Key = byKey
                TripleDesOpe.IV = byKey

                Dim cTransformOpe As Security.Cryptography.ICryptoTransform
                cTransformOpe = TripleDesOpe.CreateEncryptor
                Dim resultArrayOpe() As Byte
                resultArrayOpe = cTransformOpe.TransformFinalBlock(toEncryptArrayOpe, 0, toEncryptArrayOpe.Length)
                reponseCoder = Convert.ToBase64String(resultArrayOpe)

                ProduitParUnDevoir2.SubItems.Add(reponseCoder)

                ' The expected answer goes through the same DES and Base64 steps before it is
                ' stored next to the typed one.
                Dim toEncryptArrayOpeOk() As Byte
                toEncryptArrayOpeOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                Dim byKeyOk() As Byte
                byKeyOk = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim TripleDesOpeOk As New Security.Cryptography.DESCryptoServiceProvider
                TripleDesOpeOk.Key = byKeyOk
                TripleDesOpeOk.IV = byKeyOk

                Dim cTransformOpeOk As Security.Cryptography.ICryptoTransform
                cTransformOpeOk = TripleDesOpeOk.CreateEncryptor
                Dim resultArrayOpeOk() As Byte
                resultArrayOpeOk = cTransformOpeOk.TransformFinalBlock(toEncryptArrayOpeOk, 0, toEncryptArrayOpeOk.Length)
                reponseOkCoder = Convert.ToBase64String(resultArrayOpeOk)

                ProduitParUnDevoir2.SubItems.Add(reponseOkCoder)


                ProduitParUnDevoir2.SubItems.Add(EnonceFait.Text)
                ProduitParUnDevoir2.SubItems.Add(ReponseEnonce.Text)
                ProduitParUnDevoir2.SubItems.Add(Observation.Text)

                ProduitParUnDevoir2.SubItems.Add(Temps.Text)
                ProduitParUnDevoir2.SubItems.Add(Point.Text)
                ProduitParUnDevoir2.SubItems.Add(Reste.Text)
                ProduitParUnDevoir2.SubItems.Add(ResteOk.Text)

                ' This clears only the local reference, and the row stays in ListView1.
                ProduitParUnDevoir2 = Nothing
            Else
                Dim ProduitParUnDevoir3 As System.Windows.Forms.ListViewItem
                ProduitParUnDevoir3 = ListView1.Items.Add(DateDuJour.Text)
                ProduitParUnDevoir3.SubItems.Add(NomUtilisateur.Text)
                ProduitParUnDevoir3.SubItems.Add(MatiereFait.Text)
                ProduitParUnDevoir3.SubItems.Add(LessonFait.Text)
                ProduitParUnDevoir3.SubItems.Add(NiveauFait.Text)
                ProduitParUnDevoir3.SubItems.Add(OperationFait.Text)

                Dim toEncryptArrayOpe() As Byte
                toEncryptArrayOpe = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)

                Dim byKey() As Byte
                byKey = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim TripleDesOpe As New Security.Cryptography.DESCryptoServiceProvider
                TripleDesOpe.Key = byKey
                TripleDesOpe.IV = byKey

                Dim cTransformOpe As Security.Cryptography.ICryptoTransform
                cTransformOpe = TripleDesOpe.CreateEncryptor
                Dim resultArrayOpe() As Byte
                resultArrayOpe = cTransformOpe.TransformFinalBlock(toEncryptArrayOpe, 0, toEncryptArrayOpe.Length)
                reponseCoder = Convert.ToBase64String(resultArrayOpe)

                ProduitParUnDevoir3.SubItems.Add(reponseCoder)

                Dim toEncryptArrayOpeOk() As Byte
                toEncryptArrayOpeOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)

                Dim byKeyOk() As Byte
                byKeyOk = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim TripleDesOpeOk As New Security.Cryptography.DESCryptoServiceProvider
                TripleDesOpeOk.Key = byKeyOk
                TripleDesOpeOk.IV = byKeyOk

                Dim cTransformOpeOk As Security.Cryptography.ICryptoTransform
                cTransformOpeOk = TripleDesOpeOk.CreateEncryptor
                Dim resultArrayOpeOk() As Byte
                resultArrayOpeOk = cTransformOpeOk.TransformFinalBlock(toEncryptArrayOpeOk, 0, toEncryptArrayOpeOk.Length)
                reponseOkCoder = Convert.ToBase64String(resultArrayOpeOk)

                ProduitParUnDevoir3.SubItems.Add(reponseOkCoder)

                ProduitParUnDevoir3.SubItems.Add(EnonceFait.Text)
                ProduitParUnDevoir3.SubItems.Add(ReponseEnonce.Text)
                ProduitParUnDevoir3.SubItems.Add(Observation.Text)

                ProduitParUnDevoir3.SubItems.Add(Temps.Text)
                ProduitParUnDevoir3.SubItems.Add(Point.Text)
                ProduitParUnDevoir3.SubItems.Add(Reste.Text)
                ProduitParUnDevoir3.SubItems.Add(ResteOk.Text)

                ProduitParUnDevoir3 = Nothing
            End If
            ' The header is refreshed so the next recorded row gets its own timestamp.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing Reponse raises Reponse_TextChanged, which enables BtnReponse. The disable
            ' at the end of this block has to come after this line.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""
            ' The StreamWriter overwrites the file named by textfile1, so the file ends up with
            ' exactly the rows in ListView1. Any row loaded at startup with fewer than 15 fields
            ' makes SubItems throw in this loop.
            Dim ecriture As New StreamWriter(textfile1)
            For Each eachproduit As ListViewItem In ListView1.Items
                ecriture.WriteLine(eachproduit.Text + "|" + eachproduit.SubItems(1).Text + "|" + eachproduit.SubItems(2).Text + "|" + eachproduit.SubItems(3).Text + "|" + eachproduit.SubItems(4).Text + "|" + eachproduit.SubItems(5).Text + "|" + eachproduit.SubItems(6).Text + "|" + eachproduit.SubItems(7).Text + "|" + eachproduit.SubItems(8).Text + "|" + eachproduit.SubItems(9).Text + "|" + eachproduit.SubItems(10).Text + "|" + eachproduit.SubItems(11).Text + "|" + eachproduit.SubItems(12).Text + "|" + eachproduit.SubItems(13).Text + "|" + eachproduit.SubItems(14).Text)
            Next
            ecriture.Close()
            ' After a time-out, only BtnOperation is left available.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' This event fires on any change, including the programmatic clears elsewhere, so BtnReponse
    ''' is enabled even when the box has just been emptied.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
