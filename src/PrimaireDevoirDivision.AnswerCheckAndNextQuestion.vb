Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Partial Public Class PrimaireDevoirDivision
    Inherits System.Windows.Forms.Form

    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    Dim reponseCoder As String
    Dim reponseOkCoder As String

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ReponseOk.Text = Int(Nombre1.Text) \ Int(Nombre2.Text)

        If NiveauFait.SelectedIndex = 0 Then
            EnonceFait.Text = Nombre1.Text + " : " + Nombre2.Text + " = " + Reponse.Text
            ReponseEnonce.Text = Nombre1.Text + " : " + Nombre2.Text + " = " + ReponseOk.Text
        End If

        If NiveauFait.SelectedIndex = 1 Then
            EnonceFait.Text = QuestionDivision.SubItems(4).Text + Nombre1.Text + " : " + Nombre2.Text + QuestionDivision.SubItems(5).Text + " = " + Reponse.Text + QuestionDivision.SubItems(5).Text
            ReponseEnonce.Text = QuestionDivision.SubItems(4).Text + Nombre1.Text + " : " + Nombre2.Text + QuestionDivision.SubItems(5).Text + " = " + ReponseOk.Text + QuestionDivision.SubItems(5).Text
        End If

        If NiveauFait.SelectedIndex = 2 Then
            EnonceFait.Text = QuestionDivisionN3.SubItems(3).Text + Nombre1.Text + " : " + Nombre2.Text + QuestionDivisionN3.SubItems(4).Text + " = " + Reponse.Text + QuestionDivisionN3.SubItems(4).Text
            ReponseEnonce.Text = QuestionDivisionN3.SubItems(3).Text + Nombre1.Text + " : " + Nombre2.Text + QuestionDivisionN3.SubItems(4).Text + " = " + ReponseOk.Text + QuestionDivisionN3.SubItems(4).Text
        End If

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
            Observation.Text = ListView4.Items(0).SubItems(0).Text
            Point.Text = ListView4.Items(0).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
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
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        End If

        If ListView1.Items.Count = 0 Then
            Dim LVITITem As ListViewItem
            LVITITem = ListView1.Items.Add(DateDuJour.Text)
            LVITITem.SubItems.Add(NomUtilisateur.Text)
            LVITITem.SubItems.Add(MatiereFait.Text)
            LVITITem.SubItems.Add(LessonFait.Text)
            LVITITem.SubItems.Add(NiveauFait.Text)
            LVITITem.SubItems.Add(OperationFait.Text)

            Dim KeyBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim InputByteArray As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim key As New DESCryptoServiceProvider
            key.Key = InputByteArray
            key.IV = InputByteArray
            Dim ct As ICryptoTransform = key.CreateEncryptor
            Dim Result As Byte() = ct.TransformFinalBlock(KeyBytes, 0, KeyBytes.Length)
            reponseCoder = Convert.ToBase64String(Result)
            LVITITem.SubItems.Add(reponseCoder)

            Dim KeyBytesOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim InputByteArrayOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim keyOk As New DESCryptoServiceProvider
            keyOk.Key = InputByteArrayOk
            keyOk.IV = InputByteArrayOk
            Dim ctOk As ICryptoTransform = keyOk.CreateEncryptor
            Dim ResultOk As Byte() = ctOk.TransformFinalBlock(KeyBytesOk, 0, KeyBytesOk.Length)
            reponseOkCoder = Convert.ToBase64String(ResultOk)
            LVITITem.SubItems.Add(reponseOkCoder)

            LVITITem.SubItems.Add(EnonceFait.Text)
            LVITITem.SubItems.Add(ReponseEnonce.Text)
            LVITITem.SubItems.Add(Observation.Text)
            LVITITem.SubItems.Add(Temps.Text)
            LVITITem.SubItems.Add(Point.Text)
            LVITITem.SubItems.Add(Reponse2.Text)
            LVITITem.SubItems.Add(Reponse2Ok.Text)

            LVITITem = Nothing
        Else
            Dim LVITITem As ListViewItem

            LVITITem = ListView1.Items.Add(DateDuJour.Text)
            LVITITem.SubItems.Add(NomUtilisateur.Text)
            LVITITem.SubItems.Add(MatiereFait.Text)
            LVITITem.SubItems.Add(LessonFait.Text)
            LVITITem.SubItems.Add(NiveauFait.Text)
            LVITITem.SubItems.Add(OperationFait.Text)

            Dim KeyBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim InputByteArray As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim key As New DESCryptoServiceProvider
            key.Key = InputByteArray
            key.IV = InputByteArray
            Dim ct As ICryptoTransform = key.CreateEncryptor
            Dim Result As Byte() = ct.TransformFinalBlock(KeyBytes, 0, KeyBytes.Length)
            reponseCoder = Convert.ToBase64String(Result)
            LVITITem.SubItems.Add(reponseCoder)

            Dim KeyBytesOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim InputByteArrayOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim keyOk As New DESCryptoServiceProvider
            keyOk.Key = InputByteArrayOk
            keyOk.IV = InputByteArrayOk
            Dim ctOk As ICryptoTransform = keyOk.CreateEncryptor
            Dim ResultOk As Byte() = ctOk.TransformFinalBlock(KeyBytesOk, 0, KeyBytesOk.Length)
            reponseOkCoder = Convert.ToBase64String(ResultOk)
            LVITITem.SubItems.Add(reponseOkCoder)

            LVITITem.SubItems.Add(EnonceFait.Text)
            LVITITem.SubItems.Add(ReponseEnonce.Text)
            LVITITem.SubItems.Add(Observation.Text)
            LVITITem.SubItems.Add(Temps.Text)
            LVITITem.SubItems.Add(Point.Text)
            LVITITem.SubItems.Add(Reponse2.Text)
            LVITITem.SubItems.Add(Reponse2Ok.Text)

            LVITITem = Nothing
        End If
        DateDuJour.Text = DateTime.Now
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

        Dim chemin As String = textfile1
        Dim fichier As StreamWriter = New StreamWriter(chemin)
        Dim LVI As ListViewItem
        For Each LVI In ListView1.Items
            fichier.WriteLine(LVI.Text & "|" & LVI.SubItems(1).Text & "|" & LVI.SubItems(2).Text & "|" & LVI.SubItems(3).Text & "|" & LVI.SubItems(4).Text & "|" & LVI.SubItems(5).Text & "|" & LVI.SubItems(6).Text & "|" & LVI.SubItems(7).Text & "|" & LVI.SubItems(8).Text & "|" & LVI.SubItems(9).Text & "|" & LVI.SubItems(10).Text & "|" & LVI.SubItems(11).Text & "|" & LVI.SubItems(12).Text & "|" & LVI.SubItems(13).Text & "|" & LVI.SubItems(14).Text)
        Next
        fichier.Close()
        BtnReponse.Enabled = False
    End Sub

    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click


        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre2.Text = Int(9 * Rnd()) + 1
            Nombre1.Text = Nombre2.Text * Int(10 * Rnd())
            i = ListView5.Items.Count() ' retourne le nombre d'enregistrement de la premiere ListView
            y = ListView6.Items.Count() ' retourne le nombre d'enregistrement de la deuxieme ListView
            z = ListView7.Items.Count() ' retourne le nombre d'enregistrement de la troisieme ListView
            k = ListView8.Items.Count() ' retourne le nombre d'enregistrement de la quatirieme ListView
            x = ListView9.Items.Count() ' retourne le nombre d'enregistrement de la cinquieme ListView
            p = ListView10.Items.Count() ' retourne le nombre d'enregistrement de la six ListView
            m = ListView11.Items.Count() ' retourne le nombre d'enregistrement de la sept ListView
            n = ListView12.Items.Count() ' retourne le nombre d'enregistrement de la huit ListView
            o = ListView13.Items.Count() - 1 ' retourne le nombre d'enregistrement de la neuf ListView
            q = ListView14.Items.Count() - 1 ' retourne le nombre d'enregistrement de la dix ListView
            r = ListView15.Items.Count() - 1 ' retourne le nombre d'enregistrement de la onze ListView
            u = ListView16.Items.Count() ' retourne le nombre d'enregistrement de la douze ListView
            i = Int(i * Rnd()) ' choisit au hasard un des trois enregistrements
            y = Int(y * Rnd()) ' choisit au hasard un des trois enregistrements
            z = Int(z * Rnd()) ' choisit au hasard un des trois enregistrements
            k = Int(k * Rnd()) ' choisit au hasard un des trois enregistrements
            x = Int(x * Rnd()) ' choisit au hasard un des trois enregistrements
            p = Int(p * Rnd()) ' choisit au hasard un des trois enregistrements
            m = Int(m * Rnd()) ' choisit au hasard un des trois enregistrements
            n = Int(n * Rnd()) ' choisit au hasard un des trois enregistrements
            o = Int(o * Rnd()) ' choisit au hasard un des trois enregistrements
            q = Int(q * Rnd()) ' choisit au hasard un des trois enregistrements
            r = Int(r * Rnd()) ' choisit au hasard un des trois enregistrements
            u = Int(u * Rnd()) ' choisit au hasard un des trois enregistrements
            QuestionAddition = ListView5.Items.Item(i) ' affecte l'enregistrement choisit à la variable
            QuestionAdditionN3 = ListView6.Items.Item(y) ' affecte l'enregistrement choisit à la variable
            QuestionMultiplication = ListView7.Items.Item(z) ' affecte l'enregistrement choisit à la variable
            QuestionMultiplicationN3 = ListView8.Items.Item(k) ' affecte l'enregistrement choisit à la variable
            QuestionSoustraction = ListView9.Items.Item(x) ' affecte l'enregistrement choisit à la variable
            QuestionSoustractionN3 = ListView10.Items.Item(p) ' affecte l'enregistrement choisit à la variable
            QuestionDivision = ListView11.Items.Item(m) ' affecte l'enregistrement choisit à la variable
            QuestionDivisionN3 = ListView12.Items.Item(n) ' affecte l'enregistrement choisit à la variable
            Nom = ListView16.Items.Item(u) ' affecte l'enregistrement choisit à la variable
            OperationFait.Text = QuestionDivision.SubItems(0).Text + Nombre1.Text + " : " + Nombre2.Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre2.Text = Int(9 * Rnd()) + 2
            Nombre1.Text = Nombre2.Text * (Int(100 * Rnd()) + 10)
            i = ListView5.Items.Count() ' retourne le nombre d'enregistrement de la premiere ListView
            y = ListView6.Items.Count() ' retourne le nombre d'enregistrement de la deuxieme ListView
            z = ListView7.Items.Count() ' retourne le nombre d'enregistrement de la troisieme ListView
            k = ListView8.Items.Count() ' retourne le nombre d'enregistrement de la quatirieme ListView
            x = ListView9.Items.Count() ' retourne le nombre d'enregistrement de la cinquieme ListView
            p = ListView10.Items.Count() ' retourne le nombre d'enregistrement de la six ListView
            m = ListView11.Items.Count() ' retourne le nombre d'enregistrement de la sept ListView
            n = ListView12.Items.Count() ' retourne le nombre d'enregistrement de la huit ListView
            o = ListView13.Items.Count() - 1 ' retourne le nombre d'enregistrement de la neuf ListView
            q = ListView14.Items.Count() - 1 ' retourne le nombre d'enregistrement de la dix ListView
            r = ListView15.Items.Count() - 1 ' retourne le nombre d'enregistrement de la onze ListView
            u = ListView16.Items.Count() ' retourne le nombre d'enregistrement de la douze ListView
            i = Int(i * Rnd()) ' choisit au hasard un des trois enregistrements
            y = Int(y * Rnd()) ' choisit au hasard un des trois enregistrements
            z = Int(z * Rnd()) ' choisit au hasard un des trois enregistrements
            k = Int(k * Rnd()) ' choisit au hasard un des trois enregistrements
            x = Int(x * Rnd()) ' choisit au hasard un des trois enregistrements
            p = Int(p * Rnd()) ' choisit au hasard un des trois enregistrements
            m = Int(m * Rnd()) ' choisit au hasard un des trois enregistrements
            n = Int(n * Rnd()) ' choisit au hasard un des trois enregistrements
            o = Int(o * Rnd()) ' choisit au hasard un des trois enregistrements
            q = Int(q * Rnd()) ' choisit au hasard un des trois enregistrements
            r = Int(r * Rnd()) ' choisit au hasard un des trois enregistrements
            u = Int(u * Rnd()) ' choisit au hasard un des trois enregistrements
            QuestionAddition = ListView5.Items.Item(i) ' affecte l'enregistrement choisit à la variable
            QuestionAdditionN3 = ListView6.Items.Item(y) ' affecte l'enregistrement choisit à la variable
            QuestionMultiplication = ListView7.Items.Item(z) ' affecte l'enregistrement choisit à la variable
            QuestionMultiplicationN3 = ListView8.Items.Item(k) ' affecte l'enregistrement choisit à la variable
            QuestionSoustraction = ListView9.Items.Item(x) ' affecte l'enregistrement choisit à la variable
            QuestionSoustractionN3 = ListView10.Items.Item(p) ' affecte l'enregistrement choisit à la variable
            QuestionDivision = ListView11.Items.Item(m) ' affecte l'enregistrement choisit à la variable
            QuestionDivisionN3 = ListView12.Items.Item(n) ' affecte l'enregistrement choisit à la variable
            Nom = ListView16.Items.Item(u) ' affecte l'enregistrement choisit à la variable
            OperationFait.Text = Nom.SubItems(0).Text + QuestionDivision.SubItems(1).Text + Nombre1.Text + QuestionDivision.SubItems(2).Text + Nombre2.Text + QuestionDivision.SubItems(3).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre2.Text = Int(20 * Rnd()) + 2
            Nombre1.Text = Nombre2.Text * (Int(1000 * Rnd()) + 100)
            i = ListView5.Items.Count() ' retourne le nombre d'enregistrement de la premiere ListView
            y = ListView6.Items.Count() ' retourne le nombre d'enregistrement de la deuxieme ListView
            z = ListView7.Items.Count() ' retourne le nombre d'enregistrement de la troisieme ListView
            k = ListView8.Items.Count() ' retourne le nombre d'enregistrement de la quatirieme ListView
            x = ListView9.Items.Count() ' retourne le nombre d'enregistrement de la cinquieme ListView
            p = ListView10.Items.Count() ' retourne le nombre d'enregistrement de la six ListView
            m = ListView11.Items.Count() ' retourne le nombre d'enregistrement de la sept ListView
            n = ListView12.Items.Count() ' retourne le nombre d'enregistrement de la huit ListView
            o = ListView13.Items.Count() - 1 ' retourne le nombre d'enregistrement de la neuf ListView
            q = ListView14.Items.Count() - 1 ' retourne le nombre d'enregistrement de la dix ListView
            r = ListView15.Items.Count() - 1 ' retourne le nombre d'enregistrement de la onze ListView
            u = ListView16.Items.Count() ' retourne le nombre d'enregistrement de la douze ListView
            i = Int(i * Rnd()) ' choisit au hasard un des trois enregistrements
            y = Int(y * Rnd()) ' choisit au hasard un des trois enregistrements
            z = Int(z * Rnd()) ' choisit au hasard un des trois enregistrements
            k = Int(k * Rnd()) ' choisit au hasard un des trois enregistrements
            x = Int(x * Rnd()) ' choisit au hasard un des trois enregistrements
            p = Int(p * Rnd()) ' choisit au hasard un des trois enregistrements
            m = Int(m * Rnd()) ' choisit au hasard un des trois enregistrements
            n = Int(n * Rnd()) ' choisit au hasard un des trois enregistrements
            o = Int(o * Rnd()) ' choisit au hasard un des trois enregistrements
            q = Int(q * Rnd()) ' choisit au hasard un des trois enregistrements
            r = Int(r * Rnd()) ' choisit au hasard un des trois enregistrements
            u = Int(u * Rnd()) ' choisit au hasard un des trois enregistrements
            QuestionAddition = ListView5.Items.Item(i) ' affecte l'enregistrement choisit à la variable
            QuestionAdditionN3 = ListView6.Items.Item(y) ' affecte l'enregistrement choisit à la variable
            QuestionMultiplication = ListView7.Items.Item(z) ' affecte l'enregistrement choisit à la variable
            QuestionMultiplicationN3 = ListView8.Items.Item(k) ' affecte l'enregistrement choisit à la variable
            QuestionSoustraction = ListView9.Items.Item(x) ' affecte l'enregistrement choisit à la variable
            QuestionSoustractionN3 = ListView10.Items.Item(p) ' affecte l'enregistrement choisit à la variable
            QuestionDivision = ListView11.Items.Item(m) ' affecte l'enregistrement choisit à la variable
            QuestionDivisionN3 = ListView12.Items.Item(n) ' affecte l'enregistrement choisit à la variable
            Nom = ListView16.Items.Item(u) ' affecte l'enregistrement choisit à la variable
            OperationFait.Text = Nom.SubItems(0).Text + QuestionDivisionN3.SubItems(0).Text + Nombre1.Text + QuestionDivisionN3.SubItems(1).Text + Nombre2.Text + QuestionDivisionN3.SubItems(2).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub
End Class
