Imports System
Imports System.Text
Imports System.Security.Cryptography
Imports System.IO
Partial Public Class PrimaireDevoirCommerce
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts the timer down once per tick and, when it reaches zero, closes the current question
    ''' built by BtnOperation_Click, so that handler must run first to set QuestionCommerce and the
    ''' shared numbers read here. At zero it reveals the expected answer kept in Tampon1Ok, writes
    ''' the worked calculation twice (once ending with the pupil's answer, once with the expected
    ''' one) and stops the timer. It then appends a record to ListView1 with both answers
    ''' DES-encrypted and Base64-encoded, clears the answer fields and rewrites textfile1 from every
    ''' ListView1 row. Finally it lets the pupil change level and generate a new question.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds a number as text, so -= converts it, subtracts one and stores the result
        ' back as text; starting from 60, the zero branch runs on the sixtieth tick.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' Template subitems 7, 9, 11, 13, 15 and 17 or 18 start the worked line for each
                ' level, so rows need at least 19 subitems; quantite 500 and PA 40 give "... 500 x
                ' 40F = " followed by the answer, which is 20000F for ReponseEnonce.
                EnonceFait.Text = QuestionCommerce.SubItems(7).Text & quantite & " x " & PA & "F = " & Reponse.Text
                ReponseEnonce.Text = QuestionCommerce.SubItems(7).Text & quantite & " x " & PA & "F = " & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionCommerce.SubItems(9).Text & FD1 & "F + " & FD2 & "F = " & Reponse.Text
                ReponseEnonce.Text = QuestionCommerce.SubItems(9).Text & FD1 & "F + " & FD2 & "F = " & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionCommerce.SubItems(11).Text & PrixAchat & "F + " & FraisDivers & "F = " & Reponse.Text
                ReponseEnonce.Text = QuestionCommerce.SubItems(11).Text & PrixAchat & "F + " & FraisDivers & "F = " & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 3 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' The counting level writes its working without "F", matching Tampon1Ok, for
                ' example "... 500 - 50 = 450".
                EnonceFait.Text = QuestionCommerce.SubItems(13).Text & quantite & " - " & QuantiteGate & " = " & Reponse.Text
                ReponseEnonce.Text = QuestionCommerce.SubItems(13).Text & quantite & " - " & QuantiteGate & " = " & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 4 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionCommerce.SubItems(15).Text & QuantiteRestant & " x " & PV & "F = " & Reponse.Text
                ReponseEnonce.Text = QuestionCommerce.SubItems(15).Text & QuantiteRestant & " x " & PV & "F = " & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 5 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' This uses the same test as BtnOperation_Click, so equal totals take the loss
                ' wording from SubItem 18 and show "= 0F".
                If PrixVente > PrixRevient Then
                    EnonceFait.Text = QuestionCommerce.SubItems(17).Text & PrixVente & "F - " & PrixRevient & "F = " & Reponse.Text
                    ReponseEnonce.Text = QuestionCommerce.SubItems(17).Text & PrixVente & "F - " & PrixRevient & "F = " & ReponseOk.Text
                Else
                    EnonceFait.Text = QuestionCommerce.SubItems(18).Text & PrixRevient & "F - " & PrixVente & "F = " & Reponse.Text
                    ReponseEnonce.Text = QuestionCommerce.SubItems(18).Text & PrixRevient & "F - " & PrixVente & "F = " & ReponseOk.Text
                End If
            End If
            ' Stopping here keeps the zero branch from running again for the same question.
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' Row 1 of ListView4 gives the observation, the points and the starting time. Chrono
            ' is zero at this point, so Temps equals the full starting value, for example 60 - 0 =
            ' 60.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(1).SubItems(2).Text - Chrono.Text

            ' Both branches add the same 15 columns in the same order, indexes 0 to 14, which the
            ' file writer below reads back by position.
            If ListView1.Items.Count = 0 Then
                Dim lst As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                lst.SubItems.Add(NomUtilisateur.Text)
                lst.SubItems.Add(MatiereFait.Text)
                lst.SubItems.Add(LessonFait.Text)
                lst.SubItems.Add(NiveauFait.Text)
                lst.SubItems.Add(OperationFait.Text)

                Dim ToEncode_Array1() As Byte
                ' DES accepts only an 8-byte key, so the key text must encode to exactly 8 UTF-8
                ' bytes. The same bytes also serve as the IV. Base64 output uses no "|", so it
                ' cannot split a line in the saved file.
                ToEncode_Array1 = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim TDESkey1() As Byte
                TDESkey1 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objDESprovider1 As New System.Security.Cryptography.DESCryptoServiceProvider
                objDESprovider1.Key = TDESkey1
                objDESprovider1.IV = TDESkey1
                Dim Crypto1 As System.Security.Cryptography.ICryptoTransform
                Crypto1 = objDESprovider1.CreateEncryptor()
                Dim Results1() As Byte
                Results1 = Crypto1.TransformFinalBlock(ToEncode_Array1, 0, ToEncode_Array1.Length)
                reponseCoder = Convert.ToBase64String(Results1)
                lst.SubItems.Add(reponseCoder)

                Dim ToEncode_Array2() As Byte
                ' The expected answer is encrypted the same way with its own provider, so the
                ' record holds both answers in the same encoded form.
                ToEncode_Array2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim TDESkey2() As Byte
                TDESkey2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objDESprovider2 As New System.Security.Cryptography.DESCryptoServiceProvider
                objDESprovider2.Key = TDESkey2
                objDESprovider2.IV = TDESkey2
                Dim Crypto2 As System.Security.Cryptography.ICryptoTransform
                Crypto2 = objDESprovider2.CreateEncryptor()
                Dim Results2() As Byte
                Results2 = Crypto2.TransformFinalBlock(ToEncode_Array2, 0, ToEncode_Array2.Length)
                reponseOkCoder = Convert.ToBase64String(Results2)
                lst.SubItems.Add(reponseOkCoder)

                lst.SubItems.Add(EnonceFait.Text)
                lst.SubItems.Add(ReponseEnonce.Text)
                lst.SubItems.Add(Observation.Text)
                lst.SubItems.Add(Temps.Text)
                lst.SubItems.Add(Point.Text)
                lst.SubItems.Add(Reponse2.Text)
                lst.SubItems.Add(Reponse2Ok.Text)
                lst = Nothing
            Else
                Dim lst As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                lst.SubItems.Add(NomUtilisateur.Text)
                lst.SubItems.Add(MatiereFait.Text)
                lst.SubItems.Add(LessonFait.Text)
                lst.SubItems.Add(NiveauFait.Text)
                lst.SubItems.Add(OperationFait.Text)

                Dim ToEncode_Array1() As Byte
                ToEncode_Array1 = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim TDESkey1() As Byte
                TDESkey1 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objDESprovider1 As New System.Security.Cryptography.DESCryptoServiceProvider
                objDESprovider1.Key = TDESkey1
                objDESprovider1.IV = TDESkey1
                Dim Crypto1 As System.Security.Cryptography.ICryptoTransform
                Crypto1 = objDESprovider1.CreateEncryptor()
                Dim Results1() As Byte
                Results1 = Crypto1.TransformFinalBlock(ToEncode_Array1, 0, ToEncode_Array1.Length)
                reponseCoder = Convert.ToBase64String(Results1)
                lst.SubItems.Add(reponseCoder)

                Dim ToEncode_Array2() As Byte
                ToEncode_Array2 = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim TDESkey2() As Byte
                TDESkey2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objDESprovider2 As New System.Security.Cryptography.DESCryptoServiceProvider
                objDESprovider2.Key = TDESkey2
                objDESprovider2.IV = TDESkey2
                Dim Crypto2 As System.Security.Cryptography.ICryptoTransform
                Crypto2 = objDESprovider2.CreateEncryptor()
                Dim Results2() As Byte
                Results2 = Crypto2.TransformFinalBlock(ToEncode_Array2, 0, ToEncode_Array2.Length)
                reponseOkCoder = Convert.ToBase64String(Results2)
                lst.SubItems.Add(reponseOkCoder)

                lst.SubItems.Add(EnonceFait.Text)
                lst.SubItems.Add(ReponseEnonce.Text)
                lst.SubItems.Add(Observation.Text)
                lst.SubItems.Add(Temps.Text)
                lst.SubItems.Add(Point.Text)
                lst.SubItems.Add(Reponse2.Text)
                lst.SubItems.Add(Reponse2Ok.Text)
                lst = Nothing
            End If

            ' The date and user are refreshed for the next record, and the user name is read from
            ' the Login field of the Identification form.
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
            Nombre1.Text = ""
            Nombre2.Text = ""

            Dim ecrire As StreamWriter
            ' This StreamWriter constructor overwrites the file, so each time the whole of
            ' ListView1 is saved again, one line per record with 15 fields joined by "|".
            ecrire = New StreamWriter(textfile1)
            For Each zz As ListViewItem In ListView1.Items
                ecrire.WriteLine(zz.Text & "|" & zz.SubItems(1).Text & "|" & zz.SubItems(2).Text & "|" & zz.SubItems(3).Text & "|" & zz.SubItems(4).Text & "|" & zz.SubItems(5).Text & "|" & zz.SubItems(6).Text & "|" & zz.SubItems(7).Text & "|" & zz.SubItems(8).Text & "|" & zz.SubItems(9).Text & "|" & zz.SubItems(10).Text & "|" & zz.SubItems(11).Text & "|" & zz.SubItems(12).Text & "|" & zz.SubItems(13).Text & "|" & zz.SubItems(14).Text)
            Next
            ecrire.Close()

            ' This must come after the clearing above, because emptying a non-empty Reponse raises
            ' TextChanged, which turns BtnReponse back on. BtnOperation is re-enabled here because
            ' BtnOperation_Click left it disabled.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Any change to Reponse enables the answer button, including the change made when Reponse is
    ''' cleared to "" from a non-empty value. Callers that want the button off must disable it after
    ''' clearing the field.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
