Imports System
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports System.Security
Imports System.Convert
Partial Public Class PrimaryDevoirFuturSimpleIndicatif
    Inherits System.Windows.Forms.Form

    Dim d As Integer

    ''' <summary>
    ''' Counts Chrono down by one on each tick. When it reaches zero, it closes the question as not
    ''' answered in time: it builds the two statements, shows the timeout state, appends a result
    ''' row to ListView1 and rewrites textfile1 from the whole list.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is a string, so the subtraction and the comparison with 0 below rely on
        ' late-bound conversion; "5" becomes "4", and a non-numeric text would throw here.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' Level k (0 to 4) puts SubItems(4k+1) before the blank and SubItems(4k+3) after it;
            ' level 2 takes 9 and 11. EnonceFait fills the blank with the typed answer,
            ' ReponseEnonce with the expected one. Any other index leaves these fields unchanged,
            ' but a row is still logged below.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(1).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(3).Text
                ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(1).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(3).Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(5).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(7).Text
                ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(5).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(7).Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(9).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(11).Text
                ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(9).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(11).Text
            End If
            If NiveauFait.SelectedIndex = 3 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(13).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(15).Text
                ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(13).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(15).Text
            End If
            If NiveauFait.SelectedIndex = 4 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionFuturSimpleIndicatif.SubItems(17).Text & Reponse.Text & QuestionFuturSimpleIndicatif.SubItems(19).Text
                ReponseEnonce.Text = QuestionFuturSimpleIndicatif.SubItems(17).Text & ReponseOk.Text & QuestionFuturSimpleIndicatif.SubItems(19).Text
            End If
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' On timeout the remark and points come from ListView4 row 1, the same row used for a
            ' wrong answer.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            ' Elapsed count is the allotted value in ListView4 row 0, column 2, minus what
            ' remains; Chrono is 0 here, so an allotment of 30 logs 30.
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

            ' Both branches append one row of 15 columns in the same order. The writer below reads
            ' columns 1 to 14 by position, so adding or reordering a SubItems.Add call shifts
            ' every later field in the file, and such a change must be made in both branches.
            If ListView1.Items.Count = 0 Then

                Dim Data As ListViewItem
                Data = ListView1.Items.Add(DateDuJour.Text)
                Data.SubItems.Add(NomUtilisateur.Text)
                Data.SubItems.Add(MatiereFait.Text)
                Data.SubItems.Add(LessonFait.Text)
                Data.SubItems.Add(NiveauFait.Text)
                Data.SubItems.Add(OperationFait.Text)
                Dim Doc As Byte() = Nothing
                Dim str As String
                ' The typed answer is taken as UTF-8, encrypted with DES using the same 8-byte
                ' literal as key and IV, then stored as Base64. With the default PKCS7 padding, an
                ' empty or 3-byte answer gives one 8-byte block (12 Base64 characters) and an
                ' 8-byte answer gives two blocks (24 characters).
                Doc = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim provider1 As New DESCryptoServiceProvider
                provider1.Key = key
                provider1.IV = key
                Dim creator1 As ICryptoTransform
                creator1 = provider1.CreateEncryptor()
                str = System.Convert.ToBase64String(creator1.TransformFinalBlock(Doc, 0, Doc.Length))
                reponseCoder = str
                Data.SubItems.Add(reponseCoder)
                '!!! fin cryptage reponse
                Dim DocOk As Byte() = Nothing
                Dim strOk As String
                ' The expected answer is encrypted the same way into column 7, right after the
                ' typed answer in column 6.
                DocOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim provider3 As New DESCryptoServiceProvider
                provider3.Key = key2
                provider3.IV = key2
                Dim creator2 As ICryptoTransform
                creator2 = provider3.CreateEncryptor()
                strOk = System.Convert.ToBase64String(creator2.TransformFinalBlock(DocOk, 0, DocOk.Length))
                reponseOkCoder = strOk
                '!!! fin cryptage reponseOk
                Data.SubItems.Add(reponseOkCoder)
                Data.SubItems.Add(EnonceFait.Text)
                Data.SubItems.Add(ReponseEnonce.Text)
                Data.SubItems.Add(Observation.Text)
                Data.SubItems.Add(Temps.Text)
                Data.SubItems.Add(Point.Text)
                Data.SubItems.Add(Reste.Text)
                Data.SubItems.Add(ResteOk.Text)
                Data = Nothing
            Else


                Dim Data As ListViewItem
                Data = ListView1.Items.Add(DateDuJour.Text)
                Data.SubItems.Add(NomUtilisateur.Text)
                Data.SubItems.Add(MatiereFait.Text)
                Data.SubItems.Add(LessonFait.Text)
                Data.SubItems.Add(NiveauFait.Text)
                Data.SubItems.Add(OperationFait.Text)
                Dim Doc As Byte() = Nothing
                Dim str As String
                Doc = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim provider1 As New DESCryptoServiceProvider
                provider1.Key = key
                provider1.IV = key
                Dim creator1 As ICryptoTransform
                creator1 = provider1.CreateEncryptor()
                str = System.Convert.ToBase64String(creator1.TransformFinalBlock(Doc, 0, Doc.Length))
                reponseCoder = str
                Data.SubItems.Add(reponseCoder)
                '!!! fin cryptage reponse
                Dim DocOk As Byte() = Nothing
                Dim strOk As String
                DocOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim key2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim provider3 As New DESCryptoServiceProvider
                provider3.Key = key2
                provider3.IV = key2
                Dim creator2 As ICryptoTransform
                creator2 = provider3.CreateEncryptor()
                strOk = System.Convert.ToBase64String(creator2.TransformFinalBlock(DocOk, 0, DocOk.Length))
                reponseOkCoder = strOk
                '!!! fin cryptage reponseOk
                Data.SubItems.Add(reponseOkCoder)
                Data.SubItems.Add(EnonceFait.Text)
                Data.SubItems.Add(ReponseEnonce.Text)
                Data.SubItems.Add(Observation.Text)
                Data.SubItems.Add(Temps.Text)
                Data.SubItems.Add(Point.Text)
                Data.SubItems.Add(Reste.Text)
                Data.SubItems.Add(ResteOk.Text)
                Data = Nothing
            End If
            ' The fields are cleared only after the row has read them. The date and user are
            ' refilled so that the next row starts with current values.
            DateDuJour.Text = DateTime.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing Reponse raises Reponse_TextChanged, which enables BtnReponse, so the
            ' disable at the end of this block must stay after this line.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reste.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""
            ' This StreamWriter constructor overwrites textfile1, so the whole list is written out
            ' again each time. Each row becomes one line with its 15 fields joined by "|", and a
            ' field containing "|" adds extra separators to its line.
            Dim f As New IO.StreamWriter(textfile1)
            For Each Data As ListViewItem In ListView1.Items
                f.WriteLine(Data.Text & "|" & Data.SubItems(1).Text & "|" & Data.SubItems(2).Text & "|" & Data.SubItems(3).Text & "|" & Data.SubItems(4).Text & "|" & Data.SubItems(5).Text & "|" & Data.SubItems(6).Text & "|" & Data.SubItems(7).Text & "|" & Data.SubItems(8).Text & "|" & Data.SubItems(9).Text & "|" & Data.SubItems(10).Text & "|" & Data.SubItems(11).Text & "|" & Data.SubItems(12).Text & "|" & Data.SubItems(13).Text & "|" & Data.SubItems(14).Text)
            Next
            f.Close()
            ' This comes after the clearing above so that it undoes the enabling triggered by
            ' Reponse_TextChanged.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the answer box, including one made by code, enables the answer button.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
