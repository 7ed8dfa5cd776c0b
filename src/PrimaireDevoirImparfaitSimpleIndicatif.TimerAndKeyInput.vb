Imports System.Security.Cryptography
Imports System.IO
Imports System.Text

Partial Public Class PrimaireDevoirImparfaitSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the pupil's sentence built when time runs out, with the typed answer in place of the
    ''' question's middle column.
    ''' </summary>
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Shows the same sentence with the expected answer in that place, so both can be compared side
    ''' by side.
    ''' </summary>
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Filled from the first field of the second line of OptionResultat.txt when the countdown
    ''' ends.
    ''' </summary>
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Not read or written anywhere in this class.
    ''' </summary>
    Dim d As Integer
    ''' <summary>
    ''' Holds the Base64 text of the last encrypted pupil answer. It is overwritten for each saved
    ''' row.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds the limit as text, so VB converts it to a number and back on each tick.
        ' Non-numeric text from OptionResultat.txt throws here. A limit of 0 or less goes negative
        ' and never equals 0, so the countdown never ends.
        Chrono.Text -= 1

        ' Reached once per question. Timer1 stops here and only the group handler starts it again.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' SubItems(2) is left out, so the answer replaces the second question column. Each
                ' group uses its own first and third question columns: 1 and 3, 5 and 7, 9 and 11,
                ' 13 and 15, 17 and 19.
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

            ' This path only handles a timeout, so the failure image and the time-up label are
            ' shown and the success ones are hidden.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' Unlocks the group list so the pupil can pick the next question.
            NiveauFait.Enabled = True
            ' The second line of OptionResultat.txt gives the timeout outcome: field 0 is the
            ' remark and field 1 the points.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text

            ' Chrono is 0 at this point, so Temps is the whole limit. With a limit of 30, Temps
            ' becomes 30 - 0 = 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches append the same 15-column row: date, user, subject, lesson, group,
            ' question, encrypted answer, encrypted expected answer, the two sentences, remark,
            ' time, points, Reste and ResteOk.
            If ListView1.Items.Count = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)


                    'reponse coder
                    Dim resteASV1 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    ' DES needs an 8-byte key. The same 8 UTF-8 bytes serve as both key and IV.
                    ' The cipher bytes are stored as Base64, which has no "|", so the field cannot
                    ' break the pipe-separated line when it is read back.
                    Dim resteASV2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim ProV1 As New System.Security.Cryptography.DESCryptoServiceProvider()
                    ProV1.Key = resteASV2
                    ProV1.IV = resteASV2
                    Dim transfoV1 As System.Security.Cryptography.ICryptoTransform
                    transfoV1 = ProV1.CreateEncryptor
                    Dim resteAHV1 As Byte() = transfoV1.TransformFinalBlock(resteASV1, 0, resteASV1.Length)
                    reponseCoder = System.Convert.ToBase64String(resteAHV1)
                    .SubItems.Add(reponseCoder)

                    'reponseOK coder
                    Dim resteASV3 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    ' Uses the same key and IV as the pupil answer, so both stored columns are
                    ' produced the same way.
                    Dim resteASV4 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim ProV2 As New System.Security.Cryptography.DESCryptoServiceProvider()
                    ProV2.Key = resteASV4
                    ProV2.IV = resteASV4
                    Dim transfoV2 As System.Security.Cryptography.ICryptoTransform
                    transfoV2 = ProV2.CreateEncryptor
                    Dim resteAHV2 As Byte() = transfoV2.TransformFinalBlock(resteASV3, 0, resteASV3.Length)
                    reponseOkCoder = System.Convert.ToBase64String(resteAHV2)
                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reste.Text)
                    .SubItems.Add(ResteOk.Text)
                End With

            Else
                ' Builds the same row as the branch above, column for column.
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    'reponse coder
                    Dim resteASV1 As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim resteASV2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim ProV1 As New System.Security.Cryptography.DESCryptoServiceProvider()
                    ProV1.Key = resteASV2
                    ProV1.IV = resteASV2
                    Dim transfoV1 As System.Security.Cryptography.ICryptoTransform
                    transfoV1 = ProV1.CreateEncryptor
                    Dim resteAHV1 As Byte() = transfoV1.TransformFinalBlock(resteASV1, 0, resteASV1.Length)
                    reponseCoder = System.Convert.ToBase64String(resteAHV1)
                    .SubItems.Add(reponseCoder)

                    'reponseOK coder
                    Dim resteASV3 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim resteASV4 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim ProV2 As New System.Security.Cryptography.DESCryptoServiceProvider()
                    ProV2.Key = resteASV4
                    ProV2.IV = resteASV4
                    Dim transfoV2 As System.Security.Cryptography.ICryptoTransform
                    transfoV2 = ProV2.CreateEncryptor
                    Dim resteAHV2 As Byte() = transfoV2.TransformFinalBlock(resteASV3, 0, resteASV3.Length)
                    reponseOkCoder = System.Convert.ToBase64String(resteAHV2)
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
            ' Resets the date, the user and the text fields so the next question starts with fresh
            ' values.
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
            ' Overwrites textfile1 with every row of ListView1, both the rows loaded at startup
            ' and the new ones. Each row must have 15 columns. A loaded line with fewer fields
            ' makes SubItems(14) throw and leaves the file cut short.
            Dim objWriter As New System.IO.StreamWriter(textfile1)
            For Each item As ListViewItem In ListView1.Items
                objWriter.WriteLine(item.Text & "|" & item.SubItems(1).Text _
                & "|" & item.SubItems(2).Text _
                & "|" & item.SubItems(3).Text _
                & "|" & item.SubItems(4).Text _
                & "|" & item.SubItems(5).Text _
                & "|" & item.SubItems(6).Text _
                & "|" & item.SubItems(7).Text _
                & "|" & item.SubItems(8).Text _
                & "|" & item.SubItems(9).Text _
                & "|" & item.SubItems(10).Text _
                & "|" & item.SubItems(11).Text _
                & "|" & item.SubItems(12).Text _
                & "|" & item.SubItems(13).Text _
                & "|" & item.SubItems(14).Text _
                 )

            Next
            ' Closing flushes the buffered lines. Without it the file could stay incomplete.
            objWriter.Close()
            ' This must come after Reponse is cleared above. Clearing it fires
            ' Reponse_TextChanged, which enables BtnReponse again.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    Private Sub Reponse_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged

        ' Any change to Reponse enables the answer button, including the clearing done by the
        ' group handler and by the timeout.
        BtnReponse.Enabled = True
    End Sub


End Class
