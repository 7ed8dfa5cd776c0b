Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class FC1DevoirDroiteSegment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drives the countdown and the answer-button state for the quiz form. Timer1_Tick lowers
    ''' Chrono by one per tick. At 0 it scores the question as a timeout, appends the same 15-column
    ''' log row as BtnReponse_Click and rewrites textfile1. Reponse_TextChanged enables BtnReponse
    ''' on any change to the answer boxes, so submission waits for an edit.
    ''' </summary>
    Private d As Integer

    Private item4 As ListViewItem

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono.Text is converted to a number, reduced by 1 and written back as text, so it must
        ' hold a number: with 3 left, three ticks reach 0.
        Chrono.Text -= 1

        ' Tests for exactly 0, and the timer is stopped at once, so the timeout path runs once per
        ' countdown.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' Same closing steps as a submission, with the outcome fixed to the wrong-answer row
            ' of ListView4.
            ReponseOk.Text = Tampon1Ok.Text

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

            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 here, so the logged time equals the full allowance: an allowance of 60
            ' logs 60.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches append identical rows, encrypting Reponse and ReponseOk with the same
            ' key and IV as BtnReponse_Click, so the stored Base64 matches across both paths.
            If ListView1.Items.Count = 0 Then
                Dim item3 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                item3.SubItems.Add(NomUtilisateur.Text)
                item3.SubItems.Add(MatiereFait.Text)
                item3.SubItems.Add(LessonFait.Text)
                item3.SubItems.Add(NiveauFait.Text)
                item3.SubItems.Add(OperationFait.Text)

                Dim clearreponse As [Byte]() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As [Byte]() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tripleDESo As New DESCryptoServiceProvider()
                tripleDESo.Key = key
                tripleDESo.IV = key
                Dim doc1 As ICryptoTransform = tripleDESo.CreateEncryptor()
                Dim reponseBuffer1 As [Byte]() = doc1.TransformFinalBlock(clearreponse, 0, clearreponse.Length)
                reponseCoder = Convert.ToBase64String(reponseBuffer1)

                item3.SubItems.Add(reponseCoder)

                Dim clearreponseOk As [Byte]() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim keyOk As [Byte]() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tripleDESoOk As New DESCryptoServiceProvider()
                tripleDESoOk.Key = keyOk
                tripleDESoOk.IV = keyOk
                Dim docOk As ICryptoTransform = tripleDESoOk.CreateEncryptor()
                Dim reponseBuffer1Ok As [Byte]() = docOk.TransformFinalBlock(clearreponseOk, 0, clearreponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(reponseBuffer1Ok)

                item3.SubItems.Add(reponseOkCoder)

                item3.SubItems.Add(EnonceFait.Text)
                item3.SubItems.Add(ReponseEnonce.Text)
                item3.SubItems.Add(Observation.Text)
                item3.SubItems.Add(Temps.Text)
                item3.SubItems.Add(Point.Text)
                item3.SubItems.Add(Reste.Text)
                item3.SubItems.Add(ResteOk.Text)
                item3 = Nothing
            Else
                Dim item44 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                item44.SubItems.Add(NomUtilisateur.Text)
                item44.SubItems.Add(MatiereFait.Text)
                item44.SubItems.Add(LessonFait.Text)
                item44.SubItems.Add(NiveauFait.Text)
                item44.SubItems.Add(OperationFait.Text)

                Dim clearreponse As [Byte]() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As [Byte]() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tripleDESo As New DESCryptoServiceProvider()
                tripleDESo.Key = key
                tripleDESo.IV = key
                Dim doc1 As ICryptoTransform = tripleDESo.CreateEncryptor()
                Dim reponseBuffer1 As [Byte]() = doc1.TransformFinalBlock(clearreponse, 0, clearreponse.Length)
                reponseCoder = Convert.ToBase64String(reponseBuffer1)

                item44.SubItems.Add(reponseCoder)

                Dim clearreponseOk As [Byte]() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim keyOk As [Byte]() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim tripleDESoOk As New DESCryptoServiceProvider()
                tripleDESoOk.Key = keyOk
                tripleDESoOk.IV = keyOk
                Dim docOk As ICryptoTransform = tripleDESoOk.CreateEncryptor()
                Dim reponseBuffer1Ok As [Byte]() = docOk.TransformFinalBlock(clearreponseOk, 0, clearreponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(reponseBuffer1Ok)

                item44.SubItems.Add(reponseOkCoder)

                item44.SubItems.Add(EnonceFait.Text)
                item44.SubItems.Add(ReponseEnonce.Text)
                item44.SubItems.Add(Observation.Text)
                item44.SubItems.Add(Temps.Text)
                item44.SubItems.Add(Point.Text)
                item44.SubItems.Add(Reste.Text)
                item44.SubItems.Add(ResteOk.Text)
                item44 = Nothing
            End If

            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing Reponse re-enables BtnReponse through Reponse_TextChanged when it held
            ' text, which is why BtnReponse is disabled only afterwards.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""

            ' écrire les résultats et le tableau de bord dans un fichier
            Dim sw As StreamWriter = New StreamWriter(textfile1)

            Dim items4 As ListViewItem
            For Each items4 In ListView1.Items
                sw.WriteLine(items4.Text + "|" + items4.SubItems(1).Text + "|" + items4.SubItems(2).Text + "|" + items4.SubItems(3).Text + "|" + items4.SubItems(4).Text + "|" + items4.SubItems(5).Text + "|" + items4.SubItems(6).Text + "|" + items4.SubItems(7).Text + "|" + items4.SubItems(8).Text + "|" + items4.SubItems(9).Text + "|" + items4.SubItems(10).Text + "|" + items4.SubItems(11).Text + "|" + items4.SubItems(12).Text + "|" + items4.SubItems(13).Text + "|" + items4.SubItems(14).Text)
            Next


            sw.Close()

            BtnReponse.Enabled = False
            ' Leaves only BtnOperation to continue, as after a submission.
            BtnOperation.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Shared by AnglesA, AnglesB, AnglesC and Reponse. Any change enables submission, including a
    ''' change made by code when a field is cleared.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnglesC.TextChanged, AnglesB.TextChanged, AnglesA.TextChanged, Reponse.TextChanged

        BtnReponse.Enabled = True

    End Sub

End Class
