''' <summary>
''' Runs a timed addition drill and appends each attempt to a shared log file. Picking a level calls
''' NouvelleOperation, which draws two numbers, resets the display and starts Timer1 from the time
''' limit in OptionResultat. An attempt ends either in BtnReponse_Click or when Timer1_Tick counts
''' down to zero. Both endings go through Resultat, which shows the observation and points and
''' appends one pipe-separated line whose two answers are first passed through Crypter.
''' </summary>
Public Class MaternelleDevoirAddition

    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt"
    ''' <summary>
    ''' These lists are read once, when the form is constructed, so a missing file makes
    ''' construction throw, and an open form does not see later edits.
    ''' </summary>
    Dim Matiere() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

    Private Sub MaternelleDevoirAddition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        BtnOperation.Visible = False
        BtnReponse.Visible = False
        Reponse.Enabled = True
        Niveau.Items.AddRange(New String() {"Choix", "1", "2", "3"})
        ' Setting index 0 raises SelectedIndexChanged, but NouvelleOperation returns at once for
        ' "Choix", so no number is drawn and the timer stays off until a level is picked.
        Niveau.SelectedIndex = 0
    End Sub

    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Niveau.SelectedIndexChanged
        NouvelleOperation()
    End Sub

    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        NouvelleOperation()
    End Sub

    ' tire une nouvelle opération au niveau choisi et relance le chronomètre
    ' avec le temps donné par OptionResultat
    Private Sub NouvelleOperation()
        If Niveau.SelectedIndex < 1 Then Exit Sub
        Dim nbre1, nbre2 As Integer
        Randomize()
        ' niveau 1 : nombres de 0 à 9, niveau 2 : de 0 à 19, niveau 3 : de 0 à 29
        nbre1 = Int(10 * Niveau.SelectedIndex * Rnd())
        ' Rnd is below 1, so level 3 tops out at 29: a draw of 0.85 gives Int(25.5) = 25.
        nbre2 = Int(10 * Niveau.SelectedIndex * Rnd())
        TextBox1.Text = nbre1
        TextBox2.Text = nbre2
        Chrono.Text = Split(OptionResultat(0), "|")(2)
        Timer1.Start()
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Chrono.Visible = True
        Observation.Text = ""
        Point.Text = ""
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reponse.Enabled = True
        ' This must come after clearing Reponse, because that clear can raise Reponse_TextChanged,
        ' which enables the button; swapping the two lines would allow an empty answer to be
        ' submitted.
        BtnReponse.Enabled = False
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Timer1.Stop()
        ReponseOk.Text = Int(TextBox1.Text) + Int(TextBox2.Text)
        ' This is a text comparison, so "05" or " 5" counts as wrong even when its value matches.
        If Reponse.Text = ReponseOk.Text Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            Resultat(0)
        Else
            ImageRater.Visible = True
            TexteRater.Visible = True
            Resultat(1)
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        ' Reaching zero is a timeout, logged as a wrong answer with TempsFini shown instead of
        ' TexteRater.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ReponseOk.Text = Int(TextBox1.Text) + Int(TextBox2.Text)
            ImageRater.Visible = True
            TempsFini.Visible = True
            Resultat(1)
        End If
    End Sub

    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

    ' observation et points de la ligne 0 (trouvé) ou 1 (raté) d'OptionResultat, temps utilisé,
    ' puis le devoir est ajouté à DevoirMaternelle.txt avec les deux réponses cryptées
    Private Sub Resultat(ByVal ligne As Integer)
        Dim operation As String = TextBox1.Text & " + " & TextBox2.Text
        ' The time used is the limit minus what is left: a limit of 30 with Chrono at 12 gives 18.
        Dim temps As Integer = CInt(Split(OptionResultat(0), "|")(2)) - CInt(Chrono.Text)
        Reponse.Enabled = False
        BtnReponse.Enabled = False
        Observation.Text = Split(OptionResultat(ligne), "|")(0)
        Point.Text = Split(OptionResultat(ligne), "|")(1)
        Dim ecrivain As New System.IO.StreamWriter(textfile1, True)
        ecrivain.WriteLine(Date.Now & "|" & Identification.Login.Text & "|" & Split(Matiere(0), "|")(0) & "|" & Split(Lecon(0), "|")(0) & "|" & Niveau.Text & "|" & operation & "|" _
            & Crypter(Reponse.Text) & "|" & Crypter(ReponseOk.Text) & "|" & operation & " = " & Reponse.Text & "|" & operation & " = " & ReponseOk.Text & "|" _
            & Observation.Text & "|" & temps & "|" & Point.Text & "||")
        ecrivain.Close()
    End Sub

    ' cryptage DES d'une réponse avec la clé des devoirs
    Private Function Crypter(ByVal reponse As String) As String
        Dim cle As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
        Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()
        des.Key = cle
        ' The key and IV are the same on every call, so equal answers always encrypt to equal text
        ' in the log.
        des.IV = cle
        Dim texte As Byte() = System.Text.Encoding.UTF8.GetBytes(reponse)
        ' With DES's default CBC mode and PKCS7 padding, a short answer such as "12" fills one
        ' 8-byte block, which becomes 12 Base64 characters.
        Return Convert.ToBase64String(des.CreateEncryptor().TransformFinalBlock(texte, 0, texte.Length))
    End Function
End Class
