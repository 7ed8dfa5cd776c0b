Imports system
Imports system.drawing
Imports Microsoft.visualbasic
Imports system.io
Imports system.Security.Cryptography
Imports System.Text
Imports System.Runtime.InteropServices

Partial Public Class PrimaireDevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each Timer1 interval while a question is open. It counts Chrono down by one. When
    ''' the count reaches zero it closes the question as failed, appends a result row to ListView1,
    ''' clears the inputs and rewrites the whole list to textfile1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono holds a number as text. The subtraction converts it to a number and the
        ' assignment stores it back as text, so "15" becomes "14".
        Chrono.Text = Chrono.Text - 1

        ' The text is converted for the comparison, so this is true once the count reaches 0. A
        ' non-numeric Chrono text raises InvalidCastException here.
        If Chrono.Text = 0 Then

            ' Stopping the timer ends the countdown, so Chrono stays at 0 while the timeout screen
            ' is shown.
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' A timeout takes its remark from column 0 and its points from column 1 of ListView4
            ' row 1.
            Observation.Text = ListView4.Items(1).SubItems(0).Text 'Observation volontairement faux
            Point.Text = ListView4.Items(1).SubItems(1).Text 'Point volontairement faux
            ' Column 2 of row 0 is the starting count. Chrono is 0 here, so Temps equals the full
            ' allowance, for example 30 - 0 = 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both operands are String, so + concatenates them. A Tampon1Ok of "12" and a Nombre2
            ' of "5" give "125".
            ReponseOk.Text = Tampon1Ok.Text + Nombre2.Text

            ' The three level branches build the same two strings. A SelectedIndex outside 0 to 2,
            ' such as -1 when nothing is selected, leaves EnonceFait and ReponseEnonce with their
            ' previous text.
            If NiveauFait.SelectedIndex = 0 Then
                EnonceFait.Text = Nombre1.Text & " = " & Reponse.Text
                ReponseEnonce.Text = Nombre1.Text & " = " & ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 1 Then
                EnonceFait.Text = Nombre1.Text & " = " & Reponse.Text
                ReponseEnonce.Text = Nombre1.Text & " = " & ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 2 Then
                EnonceFait.Text = Nombre1.Text & " = " & Reponse.Text
                ReponseEnonce.Text = Nombre1.Text & " = " & ReponseOk.Text
            End If

            ' Both branches append the same 15-column row: the date as item text plus 14 subitems.
            ' That order must match the 15 fields written back to textfile1 below.
            If ListView1.Items.Count = 0 Then

                Dim lvt As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                lvt.SubItems.Add(NomUtilisateur.Text)
                lvt.SubItems.Add(MatiereFait.Text)
                lvt.SubItems.Add(LessonFait.Text)
                lvt.SubItems.Add(NiveauFait.Text)
                lvt.SubItems.Add(OperationFait.Text)
                ' The given answer is UTF-8 encoded and DES-encrypted, using the same fixed
                ' eight-byte literal as both key and IV. DES accepts no other key or IV size, so
                ' the literal must stay eight bytes.
                Dim tabBytesDeLaChaineDeCaracteres As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim m_leKey As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim zaTripleDES As System.Security.Cryptography.DESCryptoServiceProvider = New System.Security.Cryptography.DESCryptoServiceProvider()
                zaTripleDES.Key = m_leKey
                zaTripleDES.IV = m_leKey
                Dim ze_Encrypt As ICryptoTransform = zaTripleDES.CreateEncryptor()
                ' TransformFinalBlock pads the input to whole 8-byte blocks. A 5-byte answer
                ' becomes 8 cipher bytes and 12 Base64 characters, and a 9-byte answer becomes 16
                ' bytes and 24 characters.
                Dim tabBytesDuTexteCrypte As Byte() = ze_Encrypt.TransformFinalBlock(tabBytesDeLaChaineDeCaracteres, 0, tabBytesDeLaChaineDeCaracteres.Length)
                ' Because the key and IV are fixed, the same answer text gives the same Base64
                ' string on every run.
                reponseCoder = Convert.ToBase64String(tabBytesDuTexteCrypte)
                lvt.SubItems.Add(reponseCoder)

                ' The expected answer goes through the same steps and fills column 7, after the
                ' given answer in column 6.
                Dim tabBytesDeLaChaineDeCaracteres2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim m_leKey2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim zaTripleDES2 As System.Security.Cryptography.DESCryptoServiceProvider = New System.Security.Cryptography.DESCryptoServiceProvider()
                zaTripleDES2.Key = m_leKey2
                zaTripleDES2.IV = m_leKey2
                Dim ze_Encrypt2 As ICryptoTransform = zaTripleDES2.CreateEncryptor()
                Dim tabBytesDuTexteCrypte2 As Byte() = ze_Encrypt2.TransformFinalBlock(tabBytesDeLaChaineDeCaracteres2, 0, tabBytesDeLaChaineDeCaracteres2.Length)
                reponseOkCoder = Convert.ToBase64String(tabBytesDuTexteCrypte2)
                lvt.SubItems.Add(reponseOkCoder)

                lvt.SubItems.Add(EnonceFait.Text)
                lvt.SubItems.Add(ReponseEnonce.Text)
                lvt.SubItems.Add(Observation.Text)
                lvt.SubItems.Add(Temps.Text)
                lvt.SubItems.Add(Point.Text)
                ' Columns 13 and 14 come from Reponse2 and Reponse2Ok. Only Reponse2 is reset
                ' afterwards, so Reponse2Ok's text carries into the next row.
                lvt.SubItems.Add(Reponse2.Text)
                lvt.SubItems.Add(Reponse2Ok.Text)

                lvt = Nothing

            Else

                Dim lvt As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                lvt.SubItems.Add(NomUtilisateur.Text)
                lvt.SubItems.Add(MatiereFait.Text)
                lvt.SubItems.Add(LessonFait.Text)
                lvt.SubItems.Add(NiveauFait.Text)
                lvt.SubItems.Add(OperationFait.Text)
                Dim tabBytesDeLaChaineDeCaracteres As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                Dim m_leKey As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim zaTripleDES As System.Security.Cryptography.DESCryptoServiceProvider = New System.Security.Cryptography.DESCryptoServiceProvider()
                zaTripleDES.Key = m_leKey
                zaTripleDES.IV = m_leKey
                Dim ze_Encrypt As ICryptoTransform = zaTripleDES.CreateEncryptor()
                Dim tabBytesDuTexteCrypte As Byte() = ze_Encrypt.TransformFinalBlock(tabBytesDeLaChaineDeCaracteres, 0, tabBytesDeLaChaineDeCaracteres.Length)
                reponseCoder = Convert.ToBase64String(tabBytesDuTexteCrypte)
                lvt.SubItems.Add(reponseCoder)

                Dim tabBytesDeLaChaineDeCaracteres2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim m_leKey2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim zaTripleDES2 As System.Security.Cryptography.DESCryptoServiceProvider = New System.Security.Cryptography.DESCryptoServiceProvider()
                zaTripleDES2.Key = m_leKey2
                zaTripleDES2.IV = m_leKey2
                Dim ze_Encrypt2 As ICryptoTransform = zaTripleDES2.CreateEncryptor()
                Dim tabBytesDuTexteCrypte2 As Byte() = ze_Encrypt2.TransformFinalBlock(tabBytesDeLaChaineDeCaracteres2, 0, tabBytesDeLaChaineDeCaracteres2.Length)
                reponseOkCoder = Convert.ToBase64String(tabBytesDuTexteCrypte2)
                lvt.SubItems.Add(reponseOkCoder)

                lvt.SubItems.Add(EnonceFait.Text)
                lvt.SubItems.Add(ReponseEnonce.Text)
                lvt.SubItems.Add(Observation.Text)
                lvt.SubItems.Add(Temps.Text)
                lvt.SubItems.Add(Point.Text)
                lvt.SubItems.Add(Reponse2.Text)
                lvt.SubItems.Add(Reponse2Ok.Text)

                lvt = Nothing

            End If


            ' Prepares for the next question. The date label is refreshed so the next row gets a
            ' new timestamp, while subject, lesson and level are kept.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing Reponse when it held text fires Reponse_TextChanged, which enables
            ' BtnReponse. The disable at the end of this block therefore has to stay after this
            ' line.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reponse2.Text = ""
            Nombre1.Text = ""
            Nombre2.Text = ""


            'sauvegarder la listview
            Dim f1 As New StreamWriter(textfile1)
            Dim itm As ListViewItem
            ' StreamWriter(textfile1) replaces the file's contents, so every row in ListView1 is
            ' rewritten on each save. Each row needs at least 15 columns, or SubItems(14) throws.
            For Each itm In ListView1.Items
                ' Fields are joined with "|". A "|" inside any field would shift the columns for a
                ' reader that splits these lines on "|".
                f1.WriteLine(itm.Text & "|" & _
                itm.SubItems(1).Text & "|" & _
                itm.SubItems(2).Text & "|" & _
                itm.SubItems(3).Text & "|" & _
                itm.SubItems(4).Text & "|" & _
                itm.SubItems(5).Text & "|" & _
                itm.SubItems(6).Text & "|" & _
                itm.SubItems(7).Text & "|" & _
                itm.SubItems(8).Text & "|" & _
                itm.SubItems(9).Text & "|" & _
                itm.SubItems(10).Text & "|" & _
                itm.SubItems(11).Text & "|" & _
                itm.SubItems(12).Text & "|" & _
                itm.SubItems(13).Text & "|" & _
                itm.SubItems(14).Text)
            Next
            ' Close flushes the buffered lines to textfile1.
            f1.Close()

            ' BtnOperation is left as the way to request the next question.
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
