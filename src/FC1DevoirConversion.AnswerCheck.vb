Imports System.Text
Imports System.Windows
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Math
Imports System
Imports System.Threading
Imports System.IO.Path
Imports System.IO
Imports System.Security
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices

Partial Public Class FC1DevoirConversion
    Inherits System.Windows.Forms.Form

    Private reponseCoder As String
    Private reponseOkCoder As String
    Private item4 As ListViewItem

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


    ''' <summary>
    ''' Each of the three level branches checks the answer by exact text comparison with the
    ''' expected number followed by the target unit, with no space. For example, if Tampon1Ok holds
    ''' "300" and Nombre2 holds "mm", only "300mm" counts. Answers such as "300 mm" or "0300mm"
    ''' fail. Decimal answers must use the same separator that the level setup wrote for the current
    ''' culture.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If NiveauFait.SelectedIndex = 0 Then
            ' ReponseOk keeps the full expected text, for example "0.005" + "m" gives "0.005m".
            ' The closing check and the encrypted column below both read it.
            ReponseOk.Text = (Tampon1Ok.Text) + (Nombre2.Text)
            ' EnonceFait pairs the question with the student's answer, and ReponseEnonce pairs it
            ' with the correct one. Both go into the saved row.
            EnonceFait.Text = (Nombre1.Text) + (" = ") + (Reponse.Text)
            ReponseEnonce.Text = (Nombre1.Text) + (" = ") + (ReponseOk.Text)
            ' This test and the next one are exact opposites, so exactly one of them runs. Both
            ' stop the timer and lock the answer boxes.
            If Reponse.Text = Tampon1Ok.Text + Nombre2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Nombre2.Visible = True
                ' ListView4 row 0 supplies the message (column 0) and points (column 1) for a
                ' correct answer, and row 1 supplies them for a wrong one. ListView4 therefore
                ' needs two rows, and row 0 needs three columns.
                Observation.Text = (ListView4.Items(0).SubItems(0).Text)
                Point.Text = (ListView4.Items(0).SubItems(1).Text)
                ' The level setup copies the same cell into Chrono when the round starts, so this
                ' difference is how far Chrono has moved since then. For example, 60 - 42 = 18.
                ' The Double becomes text through implicit conversion.
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
            End If
            If Reponse.Text <> Tampon1Ok.Text + Nombre2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = (ListView4.Items(1).SubItems(0).Text)
                Point.Text = (ListView4.Items(1).SubItems(1).Text)
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
            End If
        End If

        ' Mass level, with the same check and display as the length level.
        If NiveauFait.SelectedIndex = 1 Then
            ReponseOk.Text = (Tampon1Ok.Text) + (Nombre2.Text)
            EnonceFait.Text = (Nombre1.Text) + (" = ") + (Reponse.Text)
            ReponseEnonce.Text = (Nombre1.Text) + (" = ") + (ReponseOk.Text)
            If Reponse.Text = Tampon1Ok.Text + Nombre2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = (ListView4.Items(0).SubItems(0).Text)
                Point.Text = (ListView4.Items(0).SubItems(1).Text)
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
            End If
            If Reponse.Text <> Tampon1Ok.Text + Nombre2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = (ListView4.Items(1).SubItems(0).Text)
                Point.Text = (ListView4.Items(1).SubItems(1).Text)
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
            End If
        End If

        ' Capacity level, with the same check and display.
        If NiveauFait.SelectedIndex = 2 Then
            ReponseOk.Text = (Tampon1Ok.Text) + (Nombre2.Text)
            EnonceFait.Text = (Nombre1.Text) + (" = ") + (Reponse.Text)
            ReponseEnonce.Text = (Nombre1.Text) + (" = ") + (ReponseOk.Text)
            If Reponse.Text = Tampon1Ok.Text + Nombre2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = (ListView4.Items(0).SubItems(0).Text)
                Point.Text = (ListView4.Items(0).SubItems(1).Text)
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
            End If
            If Reponse.Text <> Tampon1Ok.Text + Nombre2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Observation.Text = (ListView4.Items(1).SubItems(0).Text)
                Point.Text = (ListView4.Items(1).SubItems(1).Text)
                Temps.Text = CDbl(ListView4.Items(0).SubItems(2).Text) - CDbl(Chrono.Text)
            End If
        End If

        ' ReponseOk already holds the same expected text as the branches above, so this repeats
        ' their verdict. What it adds is turning BtnOperation and NiveauFait back on, because the
        ' level setup turned them off, and a new round can only be chosen after this. It runs
        ' whatever the selected index is.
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
        End If
        ' Each submission adds one row. The row holds the item text plus fourteen subitems, so
        ' indices 0 to 14 exist, and the file loop below reads all fifteen. Either branch builds
        ' the same columns in the same order.
        If ListView1.Items.Count = 0 Then
            Dim item1 As ListViewItem
            item1 = ListView1.Items.Add(DateDuJour.Text)
            item1.SubItems.Add(NomUtilisateur.Text)
            item1.SubItems.Add(MatiereFait.Text)
            item1.SubItems.Add(LessonFait.Text)
            item1.SubItems.Add(NiveauFait.Text)
            item1.SubItems.Add(OperationFait.Text)
            ' The student's answer is encrypted with DES before it is stored. DES takes an 8-byte
            ' key and IV, and the same bytes serve as both. TransformFinalBlock pads the input, so
            ' even an empty answer yields one 8-byte block.
            Dim messageACoder As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desCryptoServiceProvider1 As DESCryptoServiceProvider = New DESCryptoServiceProvider
            desCryptoServiceProvider1.Key = key
            desCryptoServiceProvider1.IV = key
            Dim cryptoTransform As ICryptoTransform = desCryptoServiceProvider1.CreateEncryptor()
            Dim coderReponse As Byte() = cryptoTransform.TransformFinalBlock(messageACoder, 0, messageACoder.Length)
            ' Base64 turns the cipher bytes into text that fits a ListView cell and a line of the
            ' file. The Base64 alphabet has no "|", so these columns cannot clash with the field
            ' separator.
            reponseCoder = (Convert.ToBase64String(coderReponse))
            item1.SubItems.Add(reponseCoder)
            ' The expected answer is encrypted the same way into the next column. With the same
            ' key and IV, equal plain texts give equal Base64 text.
            Dim messageACoder1 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desCryptoServiceProvider2 As DESCryptoServiceProvider = New DESCryptoServiceProvider
            desCryptoServiceProvider2.Key = key1
            desCryptoServiceProvider2.IV = key1
            Dim cryptoTransform1 As ICryptoTransform = desCryptoServiceProvider2.CreateEncryptor()
            Dim coderReponse1 As Byte() = cryptoTransform1.TransformFinalBlock(messageACoder1, 0, messageACoder1.Length)
            reponseOkCoder = (Convert.ToBase64String(coderReponse1))
            item1.SubItems.Add(reponseOkCoder)
            ' The remaining columns are stored as plain text, in the order the file writer below
            ' expects.
            item1.SubItems.Add(EnonceFait.Text)
            item1.SubItems.Add(ReponseEnonce.Text)
            item1.SubItems.Add(Observation.Text)
            item1.SubItems.Add(Temps.Text)
            item1.SubItems.Add(Point.Text)
            item1.SubItems.Add(Reponse2.Text)
            item1.SubItems.Add(Reponse2Ok.Text)
            item1 = Nothing
        Else
            Dim item1 As ListViewItem
            item1 = ListView1.Items.Add(DateDuJour.Text)
            item1.SubItems.Add(NomUtilisateur.Text)
            item1.SubItems.Add(MatiereFait.Text)
            item1.SubItems.Add(LessonFait.Text)
            item1.SubItems.Add(NiveauFait.Text)
            item1.SubItems.Add(OperationFait.Text)

            Dim messageACoder As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desCryptoServiceProvider1 As DESCryptoServiceProvider = New DESCryptoServiceProvider
            desCryptoServiceProvider1.Key = key
            desCryptoServiceProvider1.IV = key
            Dim cryptoTransform As ICryptoTransform = desCryptoServiceProvider1.CreateEncryptor()
            Dim coderReponse As Byte() = cryptoTransform.TransformFinalBlock(messageACoder, 0, messageACoder.Length)
            reponseCoder = (Convert.ToBase64String(coderReponse))
            item1.SubItems.Add(reponseCoder)
            Dim messageACoder1 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim key1 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desCryptoServiceProvider2 As DESCryptoServiceProvider = New DESCryptoServiceProvider
            desCryptoServiceProvider2.Key = key1
            desCryptoServiceProvider2.IV = key1
            Dim cryptoTransform1 As ICryptoTransform = desCryptoServiceProvider2.CreateEncryptor()
            Dim coderReponse1 As Byte() = cryptoTransform1.TransformFinalBlock(messageACoder1, 0, messageACoder1.Length)
            reponseOkCoder = (Convert.ToBase64String(coderReponse1))
            item1.SubItems.Add(reponseOkCoder)
            item1.SubItems.Add(EnonceFait.Text)
            item1.SubItems.Add(ReponseEnonce.Text)
            item1.SubItems.Add(Observation.Text)
            item1.SubItems.Add(Temps.Text)
            item1.SubItems.Add(Point.Text)
            item1.SubItems.Add(Reponse2.Text)
            item1.SubItems.Add(Reponse2Ok.Text)
            item1 = Nothing
        End If
        ' The reset must come after the row is built, because the row reads these same fields. The
        ' date and user name are refreshed for the next row, and the user name is taken from the
        ' login field of the Identification form.
        DateDuJour.Text = (Date.Now)
        NomUtilisateur.Text = (Identification.Login.Text)
        OperationFait.Text = ("")
        Reponse.Text = ("")
        ReponseOk.Text = ("")
        EnonceFait.Text = ("")
        ReponseEnonce.Text = ("")
        Observation.Text = ("")
        Point.Text = ("")
        Reponse2.Text = ("")
        Reponse2Ok.Text = ("")
        Nombre1.Text = ("")
        Nombre2.Text = ("")
        ' StreamWriter with only a path replaces the file instead of appending to it. Because
        ' every row of ListView1 is rewritten on each submission, the file always mirrors the
        ' whole list.
        Dim writer As StreamWriter = New StreamWriter(textfile1)
        ' Each row becomes one line of fifteen fields separated by "|". A row with fewer than
        ' fifteen columns makes SubItems(14) throw.
        For Each item4 As ListViewItem In ListView1.Items

            writer.WriteLine(item4.Text & "|" &
                             item4.SubItems(1).Text & "|" &
                             item4.SubItems(2).Text & "|" &
                             item4.SubItems(3).Text & "|" &
                             item4.SubItems(4).Text & "|" &
                             item4.SubItems(5).Text & "|" &
                             item4.SubItems(6).Text & "|" &
                             item4.SubItems(7).Text & "|" &
                             item4.SubItems(8).Text & "|" &
                             item4.SubItems(9).Text & "|" &
                             item4.SubItems(10).Text & "|" &
                             item4.SubItems(11).Text & "|" &
                             item4.SubItems(12).Text & "|" &
                             item4.SubItems(13).Text & "|" &
                             item4.SubItems(14).Text)

        Next item4
        ' Closing flushes the buffered lines to textfile1 and releases the file for the next
        ' submission.
        writer.Close()
        ' Disabling the button keeps a second click from adding a duplicate row for a round that
        ' has already been scored and reset.
        BtnReponse.Enabled = False


    End Sub

End Class
