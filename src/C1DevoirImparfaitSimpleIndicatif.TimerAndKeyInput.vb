Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class C1DevoirImparfaitSimpleIndicatif
    Inherits System.Windows.Forms.Form

    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox

    Private d As Integer

    'déclaration de deux variables de chaine de caractère ou string
    Private reponseCoder As String
    ''' <summary>
    ''' Holds the Base64 text of the most recent encrypted expected answer, as reponseCoder does for
    ''' the pupil's answer; each timeout overwrites both before they are copied into the new row.
    ''' </summary>
    Private reponseOkCoder As String

    ''' <summary>
    ''' Runs on every tick and counts Chrono down by converting its text to a number, subtracting 1
    ''' and writing it back. Nothing else happens until the count reaches zero. At zero the question
    ''' is recorded as missed, appended to ListView1 and written to the results file, and
    ''' BtnOperation is re-enabled.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' la valeur du temps est enlevée 1 par 1
        Chrono.Text -= 1

        ' Chrono's text is compared as a number. Stopping the timer here means this branch runs
        ' once per countdown.
        If Chrono.Text = 0 Then
            Timer1.Stop()

            ' Level index 0 to 4 reads the statement's two text pieces at subitems 4×index+1 and
            ' 4×index+3 and puts an answer between them; for index 2 these are subitems 9 and 11.
            ' EnonceFait gets the typed answer and ReponseEnonce the expected one. Any other
            ' index, including -1 for no selection, leaves both fields as they were.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(1).Text & Reponse.Text & QuestionImparfaitSimpleIndicatif.SubItems(3).Text
                ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(1).Text & ReponseOk.Text & QuestionImparfaitSimpleIndicatif.SubItems(3).Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(5).Text & Reponse.Text & QuestionImparfaitSimpleIndicatif.SubItems(7).Text
                ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(5).Text & ReponseOk.Text & QuestionImparfaitSimpleIndicatif.SubItems(7).Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(9).Text & Reponse.Text & QuestionImparfaitSimpleIndicatif.SubItems(11).Text
                ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(9).Text & ReponseOk.Text & QuestionImparfaitSimpleIndicatif.SubItems(11).Text
            End If
            If NiveauFait.SelectedIndex = 3 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(13).Text & Reponse.Text & QuestionImparfaitSimpleIndicatif.SubItems(15).Text
                ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(13).Text & ReponseOk.Text & QuestionImparfaitSimpleIndicatif.SubItems(15).Text
            End If
            If NiveauFait.SelectedIndex = 4 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionImparfaitSimpleIndicatif.SubItems(17).Text & Reponse.Text & QuestionImparfaitSimpleIndicatif.SubItems(19).Text
                ReponseEnonce.Text = QuestionImparfaitSimpleIndicatif.SubItems(17).Text & ReponseOk.Text & QuestionImparfaitSimpleIndicatif.SubItems(19).Text
            End If

            ' Shows the missed state: the time-out picture and label appear, the found ones are
            ' hidden, the answer box is locked and the level can be changed again.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Row 1 of ListView4 supplies the observation and points recorded for a question not
            ' answered in time.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' Elapsed time is the allotment in row 0, column 2 of ListView4 minus what is left.
            ' Chrono is 0 here, so an allotment of 30 records 30.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

            ' Both branches build the same 15-column row: date, user, subject, lesson, level,
            ' operation, encrypted answer, encrypted expected answer, the two statements,
            ' observation, time, points, Reste and ResteOk. The file writer below reads columns 0
            ' to 14, so every row in ListView1 must have at least 15 columns.
            If ListView1.Items.Count = 0 Then

                Dim MyItem As ListViewItem
                MyItem = ListView1.Items.Add(DateDuJour.Text)
                MyItem.SubItems.Add(NomUtilisateur.Text)
                MyItem.SubItems.Add(MatiereFait.Text)
                MyItem.SubItems.Add(LessonFait.Text)
                MyItem.SubItems.Add(NiveauFait.Text)
                MyItem.SubItems.Add(OperationFait.Text)

                ' DEBUT CODE CRYPTER
                ' créer un tableau octet de byte
                ' convertir un string en tableau octet en type UTF8
                Dim tableauOctetReponseAEncoder As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                ' The same 8 UTF-8 bytes serve as both Key and IV. DES accepts only 8-byte values,
                ' so a string encoding to another length makes these assignments throw.
                Dim cleSecreteReponseAEncoder As Byte() = Encoding.UTF8.GetBytes("abcde123")
                ' créer des types DES
                Dim algorithmeDESReponseAEncoder As New DESCryptoServiceProvider()
                algorithmeDESReponseAEncoder.Key = cleSecreteReponseAEncoder
                algorithmeDESReponseAEncoder.IV = cleSecreteReponseAEncoder

                ' With the provider's default CBC mode and PKCS7 padding, the output fills whole
                ' 8-byte blocks: a 5-byte answer gives 8 bytes and 12 Base64 characters, and an
                ' 8-byte answer gives 16 bytes. A fixed key and IV means equal answers always give
                ' equal ciphertext.
                Dim modifReponseAEncoder As ICryptoTransform = algorithmeDESReponseAEncoder.CreateEncryptor()
                ' Créer un tableau d'octets pour contenir le résultat de l'encodage
                Dim tableauOctetReponseEncoded As Byte() = modifReponseAEncoder.TransformFinalBlock(tableauOctetReponseAEncoder, 0, tableauOctetReponseAEncoder.Length)
                '    Convertir le tableau d'octets en chaîne 
                reponseCoder = Convert.ToBase64String(tableauOctetReponseEncoded)

                MyItem.SubItems.Add(reponseCoder)

                ' The expected answer is encrypted the same way with its own provider and stored
                ' next to the pupil's answer.
                Dim tableauOctetReponseOkAEncoder As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cleSecreteReponseOkAEncoder As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim algorithmeDESReponseOkAEncoder As New DESCryptoServiceProvider()
                algorithmeDESReponseOkAEncoder.Key = cleSecreteReponseOkAEncoder
                algorithmeDESReponseOkAEncoder.IV = cleSecreteReponseOkAEncoder
                Dim modifReponseOkAEncoder As ICryptoTransform = algorithmeDESReponseOkAEncoder.CreateEncryptor()
                Dim tableauOctetReponseOkEncoded As Byte() = modifReponseOkAEncoder.TransformFinalBlock(tableauOctetReponseOkAEncoder, 0, tableauOctetReponseOkAEncoder.Length)
                reponseOkCoder = Convert.ToBase64String(tableauOctetReponseOkEncoded)

                ' FIN CODE CRYPTER

                MyItem.SubItems.Add(reponseOkCoder)
                MyItem.SubItems.Add(EnonceFait.Text)
                MyItem.SubItems.Add(ReponseEnonce.Text)
                MyItem.SubItems.Add(Observation.Text)
                MyItem.SubItems.Add(Temps.Text)
                MyItem.SubItems.Add(Point.Text)
                MyItem.SubItems.Add(Reste.Text)
                MyItem.SubItems.Add(ResteOk.Text)

            Else

                Dim MyItem As ListViewItem
                MyItem = ListView1.Items.Add(DateDuJour.Text)
                MyItem.SubItems.Add(NomUtilisateur.Text)
                MyItem.SubItems.Add(MatiereFait.Text)
                MyItem.SubItems.Add(LessonFait.Text)
                MyItem.SubItems.Add(NiveauFait.Text)
                MyItem.SubItems.Add(OperationFait.Text)

                ' DEBUT CODE CRYPTER
                Dim mots22 As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim clef22 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim tdes22 As New DESCryptoServiceProvider()
                tdes22.Key = clef22
                tdes22.IV = clef22
                Dim des22 As ICryptoTransform = tdes22.CreateEncryptor()
                Dim codedMots22 As Byte() = des22.TransformFinalBlock(mots22, 0, mots22.Length)
                reponseCoder = Convert.ToBase64String(codedMots22)
                MyItem.SubItems.Add(reponseCoder)

                Dim mots44 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim clef44 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim tdes44 As New DESCryptoServiceProvider()
                tdes44.Key = clef44
                tdes44.IV = clef44
                Dim des44 As ICryptoTransform = tdes44.CreateEncryptor()
                Dim codedMots44 As Byte() = des44.TransformFinalBlock(mots44, 0, mots44.Length)
                reponseOkCoder = Convert.ToBase64String(codedMots44)

                ' FIN CODE CRYPTER

                MyItem.SubItems.Add(reponseOkCoder)
                MyItem.SubItems.Add(EnonceFait.Text)
                MyItem.SubItems.Add(ReponseEnonce.Text)
                MyItem.SubItems.Add(Observation.Text)
                MyItem.SubItems.Add(Temps.Text)
                MyItem.SubItems.Add(Point.Text)
                MyItem.SubItems.Add(Reste.Text)
                MyItem.SubItems.Add(ResteOk.Text)

            End If

            ' Fields are cleared only after the row has copied their text. The date and login are
            ' refreshed so the next record gets a new timestamp and the current user.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing a non-empty Reponse raises Reponse_TextChanged, which enables BtnReponse.
            ' The assignment at the end of this block disables it again, so that order must be
            ' kept.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""

            ' The writer is opened without append, so textfile1 is rewritten with every row of
            ' ListView1 on each record. Fields are joined with "|", the separator the loaders
            ' split on, so a "|" inside a field would shift the columns when the file is read
            ' back.
            Dim SW1 As StreamWriter = New StreamWriter(textfile1)
            For Each item As ListViewItem In ListView1.Items
                SW1.WriteLine(item.Text & "|" & item.SubItems.Item(1).Text & "|" & item.SubItems.Item(2).Text & "|" & item.SubItems.Item(3).Text & "|" & item.SubItems.Item(4).Text & "|" & item.SubItems.Item(5).Text & "|" & item.SubItems.Item(6).Text & "|" & item.SubItems.Item(7).Text & "|" & item.SubItems.Item(8).Text & "|" & item.SubItems.Item(9).Text & "|" & item.SubItems.Item(10).Text & "|" & item.SubItems.Item(11).Text & "|" & item.SubItems.Item(12).Text & "|" & item.SubItems.Item(13).Text & "|" & item.SubItems.Item(14).Text)
            Next
            SW1.Close()

            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Any change to Reponse, typed or set by code, enables BtnReponse. The text is not checked for
    ''' being empty.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
