Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class C1DevoirSymetrieDroite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the countdown and answer-box input for the same quiz form. Each Timer1 tick lowers
    ''' Chrono by one. At zero the question is scored as failed using outcome row 1, and a 15-column
    ''' record with DES-encrypted answers is appended to ListView1, built the same way as
    ''' BtnReponse_Click builds it. The results file is then rewritten from ListView1 and
    ''' BtnOperation opens the next question, while any edit in the answer boxes enables BtnReponse.
    ''' </summary>
    Dim d As Integer
    ''' <summary>
    ''' Set to the timeout outcome row, ListView4 row 1, when the countdown ends.
    ''' </summary>
    Dim item4 As ListViewItem

    ''' <summary>
    ''' Only acts when the count reaches zero; every other tick just lowers Chrono.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' This relies on implicit conversion: the text is parsed as a number, lowered by one and
        ' written back, so "30" becomes "29". Non-numeric text throws InvalidCastException.
        Chrono.Text -= 1
        ' Only an exact 0 triggers the timeout. A limit of 0 or less in ListView4 would pass zero
        ' on the first tick, and this branch would not run.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ReponseOk.Text = Tampon1Ok.Text

            ' Same k test as in BtnReponse_Click: while k is 0, the typed and expected answers are
            ' copied into the record fields.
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
            ' A timeout is scored with outcome row 1, the same row a wrong answer uses.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 here, so the recorded time equals the full limit, for example 60 - 0 =
            ' 60.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text


            If ListView1.Items.Count = 0 Then

                Dim itemfaitA As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                itemfaitA.SubItems.Add(NomUtilisateur.Text)
                itemfaitA.SubItems.Add(MatiereFait.Text)
                itemfaitA.SubItems.Add(LessonFait.Text)
                itemfaitA.SubItems.Add(NiveauFait.Text)
                itemfaitA.SubItems.Add(OperationFait.Text)

                ' ASCIIEncoding.UTF8 is the shared UTF-8 encoding. The bytes and the DES setup
                ' match BtnReponse_Click, so stored answers read the same way in both paths.
                Dim reponseClaire() As Byte = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
                Dim MotDePasse() As Byte = ASCIIEncoding.UTF8.GetBytes("abcde123")
                Dim DESprovider As New DESCryptoServiceProvider
                DESprovider.Key = MotDePasse
                DESprovider.IV = MotDePasse
                Dim EncryptageDES As ICryptoTransform = DESprovider.CreateEncryptor
                Dim reponseEncryptee() As Byte = EncryptageDES.TransformFinalBlock(reponseClaire, 0, reponseClaire.Length)
                reponseCoder = Convert.ToBase64String(reponseEncryptee)
                itemfaitA.SubItems.Add(reponseCoder)

                Dim reponseOkClaire() As Byte = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
                Dim MotDePasse2() As Byte = ASCIIEncoding.UTF8.GetBytes("abcde123")
                Dim DESprovider2 As New DESCryptoServiceProvider
                DESprovider2.Key = MotDePasse2
                DESprovider2.IV = MotDePasse2
                Dim EncryptageDES2 As ICryptoTransform = DESprovider2.CreateEncryptor
                Dim reponseOkEncryptee() As Byte = EncryptageDES2.TransformFinalBlock(reponseOkClaire, 0, reponseOkClaire.Length)
                reponseOkCoder = Convert.ToBase64String(reponseOkEncryptee)
                itemfaitA.SubItems.Add(reponseOkCoder)

                itemfaitA.SubItems.Add(EnonceFait.Text)
                itemfaitA.SubItems.Add(ReponseEnonce.Text)
                itemfaitA.SubItems.Add(Observation.Text)
                itemfaitA.SubItems.Add(Temps.Text)
                itemfaitA.SubItems.Add(Point.Text)
                itemfaitA.SubItems.Add(Reste.Text)
                itemfaitA.SubItems.Add(ResteOk.Text)
                itemfaitA = Nothing
            Else
                ' Identical row to the other branch; the Count test does not change the content.
                Dim itemfaitA As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                itemfaitA.SubItems.Add(NomUtilisateur.Text)
                itemfaitA.SubItems.Add(MatiereFait.Text)
                itemfaitA.SubItems.Add(LessonFait.Text)
                itemfaitA.SubItems.Add(NiveauFait.Text)
                itemfaitA.SubItems.Add(OperationFait.Text)

                Dim reponseClaire() As Byte = ASCIIEncoding.UTF8.GetBytes(Reponse.Text)
                Dim MotDePasse() As Byte = ASCIIEncoding.UTF8.GetBytes("abcde123")
                Dim DESprovider As New DESCryptoServiceProvider
                DESprovider.Key = MotDePasse
                DESprovider.IV = MotDePasse
                Dim EncryptageDES As ICryptoTransform = DESprovider.CreateEncryptor
                Dim reponseEncryptee() As Byte = EncryptageDES.TransformFinalBlock(reponseClaire, 0, reponseClaire.Length)
                reponseCoder = Convert.ToBase64String(reponseEncryptee)
                itemfaitA.SubItems.Add(reponseCoder)

                Dim reponseOkClaire() As Byte = ASCIIEncoding.UTF8.GetBytes(ReponseOk.Text)
                Dim MotDePasse2() As Byte = ASCIIEncoding.UTF8.GetBytes("abcde123")
                Dim DESprovider2 As New DESCryptoServiceProvider
                DESprovider2.Key = MotDePasse2
                DESprovider2.IV = MotDePasse2
                Dim EncryptageDES2 As ICryptoTransform = DESprovider2.CreateEncryptor
                Dim reponseOkEncryptee() As Byte = EncryptageDES2.TransformFinalBlock(reponseOkClaire, 0, reponseOkClaire.Length)
                reponseOkCoder = Convert.ToBase64String(reponseOkEncryptee)
                itemfaitA.SubItems.Add(reponseOkCoder)

                itemfaitA.SubItems.Add(EnonceFait.Text)
                itemfaitA.SubItems.Add(ReponseEnonce.Text)
                itemfaitA.SubItems.Add(Observation.Text)
                itemfaitA.SubItems.Add(Temps.Text)
                itemfaitA.SubItems.Add(Point.Text)
                itemfaitA.SubItems.Add(Reste.Text)
                itemfaitA.SubItems.Add(ResteOk.Text)
                itemfaitA = Nothing
            End If


            ' The record is already added, so these resets do not affect it.
            DateDuJour.Text = DateTime.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing a non-empty Reponse raises TextChanged and re-enables BtnReponse, so the
            ' later disable must stay after this.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""

            ' The file is overwritten with every row of ListView1. Each row needs at least 15
            ' columns or the SubItems reads throw.
            Dim sw As New StreamWriter(textfile1)
            For Each itemfait As ListViewItem In ListView1.Items
                sw.WriteLine(itemfait.Text & "|" & itemfait.SubItems(1).Text & "|" & itemfait.SubItems(2).Text & "|" & itemfait.SubItems(3).Text & "|" & itemfait.SubItems(4).Text & "|" & itemfait.SubItems(5).Text & "|" & itemfait.SubItems(6).Text & "|" & itemfait.SubItems(7).Text & "|" & itemfait.SubItems(8).Text & "|" & itemfait.SubItems(9).Text & "|" & itemfait.SubItems(10).Text & "|" & itemfait.SubItems(11).Text & "|" & itemfait.SubItems(12).Text & "|" & itemfait.SubItems(13).Text & "|" & itemfait.SubItems(14).Text)
            Next

            sw.Close()

            BtnReponse.Enabled = False
            ' Only BtnOperation stays usable, so the next step is drawing a new question.
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any text change in the three angle boxes or Reponse enables submission. This includes
    ''' programmatic changes such as clearing a field.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnglesC.TextChanged, AnglesB.TextChanged, AnglesA.TextChanged, Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
