Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class PrimaireDevoirAccords
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts the question timer down and, when it reaches zero, records the question as missed.
    ''' Timer1_Tick lowers Chrono once per tick. At zero it stops the timer, shows the failure
    ''' state, and takes the observation and points from row 1 of ListView4. It then appends a
    ''' 15-field record to ListView1, with the typed and expected answers DES-encrypted and
    ''' Base64-encoded, clears the inputs, and rewrites textfile1 from every row of ListView1.
    ''' Reponse_TextChanged re-enables the answer button whenever the typed answer changes. The code
    ''' reads class state that is set elsewhere (QuestionAccord, Tampon1Ok, ListView4) and needs it
    ''' in place before the countdown ends.
    ''' </summary>
    Private d As Integer
    Private reponseCoder As String
    Private reponseOkCoder As String

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' With late binding, the text is converted to a number, lowered by one and stored back as
        ' text, so "30" becomes "29". Text that is not numeric throws InvalidCastException here.
        Chrono.Text -= 1
        ' The comparison is numeric and matches exactly zero. Chrono must therefore hold a
        ' positive whole number when the timer starts, or the count passes zero without ever
        ' stopping.
        If Chrono.Text = 0 Then
            ' Stopping first keeps later ticks from driving Chrono below zero and from adding a
            ' second record for the same question.
            Timer1.Stop()
            ' The expected answer comes from Tampon1Ok, which must already be filled for the
            ' current question.
            ReponseOk.Text = Tampon1Ok.Text
            ' Fields 1 and 4 of the current question row wrap the answer, so that row needs at
            ' least five fields or SubItems throws.
            EnonceFait.Text = QuestionAccord.SubItems(1).Text + Reponse.Text + QuestionAccord.SubItems(4).Text
            ReponseEnonce.Text = QuestionAccord.SubItems(1).Text + ReponseOk.Text + QuestionAccord.SubItems(4).Text
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' Row 1 of ListView4 holds the observation and points used for a missed answer.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Column 2 of row 0 is the time allowance. Chrono is "0" at this point, so the elapsed
            ' time equals the full allowance, for example "30" - "0" gives 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            ' Both branches build the same record, so the item count does not change what is
            ' stored.
            If ListView1.Items.Count = 0 Then
                Dim Item As ListViewItem
                Item = ListView1.Items.Add(DateDuJour.Text)
                Item.SubItems.Add(NomUtilisateur.Text)
                Item.SubItems.Add(MatiereFait.Text)
                Item.SubItems.Add(LessonFait.Text)
                Item.SubItems.Add(NiveauFait.Text)
                Item.SubItems.Add(OperationFait.Text)
                ' DES takes an 8-byte key, and the literal encodes to 8 bytes in UTF-8. With the
                ' provider's default padding, an answer such as "12" fills one 8-byte block, which
                ' gives 12 Base64 characters. An empty answer still yields one block.
                Dim MsgReponse() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim KeyReponse() As Byte = Encoding.UTF8.GetBytes("abcde123")
                'création du service cryptage
                Dim DesReponse As New DESCryptoServiceProvider()
                'intialisation de la clef
                DesReponse.Key = KeyReponse
                ' The same bytes serve as both key and IV, so equal answers always give equal
                ' ciphertext.
                DesReponse.IV = KeyReponse
                'initialisation de l'encodage
                Dim desEncryptReponse As ICryptoTransform = DesReponse.CreateEncryptor()
                'encryptage
                Dim buffReponse() As Byte = desEncryptReponse.TransformFinalBlock(MsgReponse, 0, MsgReponse.Length)
                ' The field keeps the last encoded answer after this handler returns.
                reponseCoder = Convert.ToBase64String(buffReponse)
                Item.SubItems.Add(reponseCoder)
                ' The expected answer goes through the same scheme, so the two encoded values can
                ' be compared without decrypting them.
                Dim MsgReponseOk() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim KeyReponseOk() As Byte = Encoding.UTF8.GetBytes("abcde123")
                'création du service cryptage
                Dim DesReponseOk As New DESCryptoServiceProvider()
                'intialisation de la clef
                DesReponseOk.Key = KeyReponseOk
                DesReponseOk.IV = KeyReponseOk
                'initialisation de l'encodage
                Dim desEncryptReponseOk As ICryptoTransform = DesReponseOk.CreateEncryptor()
                'encryptage
                Dim buffReponseOk() As Byte = desEncryptReponseOk.TransformFinalBlock(MsgReponseOk, 0, MsgReponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(buffReponseOk)
                Item.SubItems.Add(reponseOkCoder)
                Item.SubItems.Add(EnonceFait.Text)
                Item.SubItems.Add(ReponseEnonce.Text)
                Item.SubItems.Add(Observation.Text)
                Item.SubItems.Add(Temps.Text)
                Item.SubItems.Add(Point.Text)
                Item.SubItems.Add(Reste.Text)
                Item.SubItems.Add(ResteOk.Text)
                ' This only drops the local reference; the row stays in ListView1.
                Item = Nothing
            Else
                ' Same record layout as the first branch, 15 fields in total.
                Dim Item As ListViewItem
                Item = ListView1.Items.Add(DateDuJour.Text)
                Item.SubItems.Add(NomUtilisateur.Text)
                Item.SubItems.Add(MatiereFait.Text)
                Item.SubItems.Add(LessonFait.Text)
                Item.SubItems.Add(NiveauFait.Text)
                Item.SubItems.Add(OperationFait.Text)

                ' ReponseCodage
                Dim MsgReponse() As Byte = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim KeyReponse() As Byte = Encoding.UTF8.GetBytes("abcde123")
                'création du service cryptage
                Dim DesReponse As New DESCryptoServiceProvider()
                'intialisation de la clef
                DesReponse.Key = KeyReponse
                DesReponse.IV = KeyReponse
                'initialisation de l'encodage
                Dim desEncryptReponse As ICryptoTransform = DesReponse.CreateEncryptor()
                'encryptage
                Dim buffReponse() As Byte = desEncryptReponse.TransformFinalBlock(MsgReponse, 0, MsgReponse.Length)
                reponseCoder = Convert.ToBase64String(buffReponse)
                Item.SubItems.Add(reponseCoder)

                ' ReponseOkCodage
                Dim MsgReponseOk() As Byte = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim KeyReponseOk() As Byte = Encoding.UTF8.GetBytes("abcde123")
                'création du service cryptage
                Dim DesReponseOk As New DESCryptoServiceProvider()
                'intialisation de la clef
                DesReponseOk.Key = KeyReponseOk
                DesReponseOk.IV = KeyReponseOk
                'initialisation de l'encodage
                Dim desEncryptReponseOk As ICryptoTransform = DesReponseOk.CreateEncryptor()
                'encryptage
                Dim buffReponseOk() As Byte = desEncryptReponseOk.TransformFinalBlock(MsgReponseOk, 0, MsgReponseOk.Length)
                reponseOkCoder = Convert.ToBase64String(buffReponseOk)
                Item.SubItems.Add(reponseOkCoder)
                Item.SubItems.Add(EnonceFait.Text)
                Item.SubItems.Add(ReponseEnonce.Text)

                Item.SubItems.Add(Observation.Text)
                Item.SubItems.Add(Temps.Text)
                Item.SubItems.Add(Point.Text)
                Item.SubItems.Add(Reste.Text)
                Item.SubItems.Add(ResteOk.Text)
                Item = Nothing
            End If
            ' These reset values are used by the next record, and the date is formatted with the
            ' current culture.
            DateDuJour.Text = DateTime.Now
            ' This reads the login text from the default instance of the Identification form.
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
            ' This StreamWriter overload replaces the file, so each call rewrites the whole list
            ' of records.
            Dim FileWriter As New StreamWriter(textfile1)
            For Each MySelection As ListViewItem In ListView1.Items
                ' Only field 8 has '|' replaced by a space, so the statement cannot add columns
                ' when the line is split on '|' again. Fields 0 to 14 match the layout built
                ' above.
                FileWriter.WriteLine(MySelection.Text & "|" & MySelection.SubItems(1).Text & "|" & MySelection.SubItems(2).Text & "|" & MySelection.SubItems(3).Text & "|" & MySelection.SubItems(4).Text & "|" & MySelection.SubItems(5).Text & "|" & MySelection.SubItems(6).Text & "|" & MySelection.SubItems(7).Text & "|" & MySelection.SubItems(8).Text.Replace("|", " ") & "|" & MySelection.SubItems(9).Text & "|" & MySelection.SubItems(10).Text & "|" & MySelection.SubItems(11).Text & "|" & MySelection.SubItems(12).Text & "|" & MySelection.SubItems(13).Text & "|" & MySelection.SubItems(14).Text)
            Next
            FileWriter.Close()
            ' This must come after Reponse is cleared, because clearing it raises
            ' Reponse_TextChanged, which enables the button again.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change enables the button, including clearing the text to an empty string.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As Object, e As EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
