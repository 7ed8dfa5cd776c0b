Imports System.Security.Cryptography
Imports System.IO
Imports System.Text

Partial Public Class FC1DevoirAngle
    Inherits System.Windows.Forms.Form

    Dim item4 As ListViewItem

    ''' <summary>
    ''' Runs on each Timer1 tick and counts Chrono down by one. When it reaches zero, the exercise
    ''' counts as failed: the expected answer and a worked formula are shown, a 15-column record is
    ''' added to ListView1, the fields are cleared and textfile1 is rewritten from the whole list.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds the count as text. VB converts it to a number, subtracts one and writes it
        ' back as text, so it must always contain a number or this line throws.
        Chrono.Text -= 1
        ' Only the tick that brings the count to exactly 0 does the timeout work. Timer1.Stop
        ' below keeps later ticks from running it again.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' The Indice texts choose which formula to show. The tested pairs exclude each other,
            ' so at most one block runs. With any other combination, ReponseOk, EnonceFait and
            ' ReponseEnonce keep their earlier text. Each test is evaluated in turn and And does
            ' not short-circuit, so every Indice text must convert to a number.
            If Indice1.Text = 0 And Indice2.Text = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ' In the right-angle case the missing angle is 90 minus the known one. For
                ' example, with angleB = 35 the text reads "90° - 35° = " followed by Tampon1Ok's
                ' text. The result is copied, not computed here.
                ReponseEnonce.Text = "the angle C meaures : " & 90 & "° - " & angleB & "° = " & ReponseOk.Text
            End If
            If Indice1.Text = 0 And Indice2.Text = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = "the angle B measures : " & 90 & "° - " & angleC & "° = " & ReponseOk.Text
            End If
            If Indice1.Text = 1 And Indice3.Text = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ' In the triangle case the third angle is 180 minus the sum of the other two. With
                ' angleA = 50 and angleB = 60 the text shows "180° - (50° + 60°)" before the
                ' stored answer.
                ReponseEnonce.Text = "the angle C measures : " & 180 & "° - (" & angleA & "° + " & angleB & "°)  = " & ReponseOk.Text
            End If
            If Indice1.Text = 1 And Indice3.Text = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = "the angle B measures : " & 180 & "° - (" & angleA & "° + " & angleC & "°)  = " & ReponseOk.Text
            End If
            If Indice1.Text = 1 And Indice3.Text = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = "the angle A meaures : " & 180 & "° - (" & angleB & "° + " & angleC & "°)  = " & ReponseOk.Text
            End If
            If Indice1.Text = 2 And Indice4.Text = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ' In these cases a part of angle BAE is BAE minus its other parts, and BAE is the
                ' sum of its parts.
                ReponseEnonce.Text = "Mes(CAE) =  " & angleBAE & "° - " & angleBAC & "°  = " & ReponseOk.Text
            End If
            If Indice1.Text = 2 And Indice4.Text = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = "Mes(BAE) =  " & angleBAC & "° + " & angleCAE & "°  = " & ReponseOk.Text
            End If
            If Indice1.Text = 2 And Indice4.Text = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = "Mes(CAD) =  " & angleBAE & "° - (" & angleBAC & "° + " & angleDAE & "°) = " & ReponseOk.Text
            End If
            If Indice1.Text = 2 And Indice4.Text = 3 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = "Mes(BAE) =  " & angleBAC & "° + " & angleCAD & "° + " & angleDAE & "° = " & ReponseOk.Text
            End If
            If Indice1.Text = 2 And Indice4.Text = 4 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = "Mes(DAE) =  " & angleBAE & "° - (" & angleCAD & "° + " & angleBAC & "°) = " & ReponseOk.Text
            End If
            ' A timeout always shows the failure picture and the time-over label, whichever
            ' formula was chosen.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Row 1 of ListView4 gives the failure observation and points. Column 2 of row 0 holds
            ' the starting count, and since Chrono is 0 here, Temps equals that count, for example
            ' 60 - 0 = 60.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches build the same row. The write loop below reads SubItems(1) to
            ' SubItems(14), so each row needs exactly these fourteen subitems after the date, in
            ' this order.
            If ListView1.Items.Count = 0 Then
                Dim itemX1 As ListViewItem
                itemX1 = ListView1.Items.Add(DateDuJour.Text)
                itemX1.SubItems.Add(NomUtilisateur.Text)
                itemX1.SubItems.Add(MatiereFait.Text)
                itemX1.SubItems.Add(LessonFait.Text)
                itemX1.SubItems.Add(NiveauFait.Text)
                itemX1.SubItems.Add(OperationFait.Text)
                ' DEBUT CRYPTAGE REPONSE 

                ' get the byte values
                Dim UTF8 As Text.Encoding = System.Text.Encoding.UTF8
                ' The answer is encrypted with DES, using the 8 UTF-8 bytes of the same string as
                ' both key and IV. DES needs an 8-byte key. With the provider's default CBC mode
                ' and PKCS7 padding, even an empty answer yields one 8-byte block, which becomes
                ' 12 Base64 characters.
                Dim byteValue() As Byte = UTF8.GetBytes(Reponse.Text)
                Dim byteKey() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                ' create a crypto service provider
                Dim DES As New DESCryptoServiceProvider
                DES.Key = byteKey
                DES.IV = byteKey
                Dim ICT1 As ICryptoTransform = DES.CreateEncryptor
                Dim ctCrypteValue1() As Byte = ICT1.TransformFinalBlock(byteValue, 0, byteValue.Length)
                ' Base64 uses only letters, digits, +, / and =, so the encrypted fields never
                ' contain the | separator of the file.
                reponseCoder = Convert.ToBase64String(ctCrypteValue1)
                itemX1.SubItems.Add(reponseCoder)

                ' Cryptage réponse correcte
                ' get the byte values
                Dim UTF8O As Text.Encoding = System.Text.Encoding.UTF8
                ' The expected answer goes through the same encoding, key and IV, so identical
                ' texts give identical Base64 strings.
                Dim byteValueO() As Byte = UTF8.GetBytes(ReponseOk.Text)
                Dim byteKeyO() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                ' create a crypto service provider
                Dim DESO As New DESCryptoServiceProvider
                DESO.Key = byteKeyO
                DESO.IV = byteKeyO
                Dim ICTO As ICryptoTransform = DESO.CreateEncryptor
                Dim ctCrypteValueO() As Byte = ICTO.TransformFinalBlock(byteValueO, 0, byteValueO.Length)
                reponseOkCoder = Convert.ToBase64String(ctCrypteValueO)
                itemX1.SubItems.Add(reponseOkCoder)

                ' FIN CRYPTAGE REPONSE
                itemX1.SubItems.Add(EnonceFait.Text)
                itemX1.SubItems.Add(ReponseEnonce.Text)
                itemX1.SubItems.Add(Observation.Text)
                itemX1.SubItems.Add(Temps.Text)
                itemX1.SubItems.Add(Point.Text)
                ' Reste and ResteOk fill columns 13 and 14.
                itemX1.SubItems.Add(Reste.Text)
                itemX1.SubItems.Add(ResteOk.Text)
                itemX1 = Nothing
            Else

                ' This branch repeats the one above, so a change to the row layout has to be made
                ' in both.
                Dim itemX1 As ListViewItem
                itemX1 = ListView1.Items.Add(DateDuJour.Text)
                itemX1.SubItems.Add(NomUtilisateur.Text)
                itemX1.SubItems.Add(MatiereFait.Text)
                itemX1.SubItems.Add(LessonFait.Text)
                itemX1.SubItems.Add(NiveauFait.Text)
                itemX1.SubItems.Add(OperationFait.Text)
                ' DEBUT CRYPTAGE REPONSE 

                ' get the byte values
                Dim UTF4 As Text.Encoding = System.Text.Encoding.UTF8
                Dim byteValue4() As Byte = UTF4.GetBytes(Reponse.Text)
                Dim byteKey4() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                ' create a crypto service provider
                Dim DES4 As New DESCryptoServiceProvider
                DES4.Key = byteKey4
                DES4.IV = byteKey4
                Dim ICT4 As ICryptoTransform = DES4.CreateEncryptor
                Dim ctCrypteValue4() As Byte = ICT4.TransformFinalBlock(byteValue4, 0, byteValue4.Length)
                reponseCoder = Convert.ToBase64String(ctCrypteValue4)
                itemX1.SubItems.Add(reponseCoder)

                ' Cryptage réponse correcte
                ' get the byte values
                Dim UTF5 As Text.Encoding = System.Text.Encoding.UTF8
                Dim byteValue5() As Byte = UTF5.GetBytes(ReponseOk.Text)
                Dim byteKey5() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")

                ' create a crypto service provider
                Dim DES5 As New DESCryptoServiceProvider
                DES5.Key = byteKey5
                DES5.IV = byteKey5
                Dim ICT5 As ICryptoTransform = DES5.CreateEncryptor
                Dim ctCrypteValue5() As Byte = ICT5.TransformFinalBlock(byteValue5, 0, byteValue5.Length)
                reponseOkCoder = Convert.ToBase64String(ctCrypteValue5)
                itemX1.SubItems.Add(reponseOkCoder)

                ' FIN CRYPTAGE REPONSE
                itemX1.SubItems.Add(EnonceFait.Text)
                itemX1.SubItems.Add(ReponseEnonce.Text)
                itemX1.SubItems.Add(Observation.Text)
                itemX1.SubItems.Add(Temps.Text)
                itemX1.SubItems.Add(Point.Text)
                itemX1.SubItems.Add(Reste.Text)
                itemX1.SubItems.Add(ResteOk.Text)
                itemX1 = Nothing
            End If
            ' The fields are reset for the next record. The date becomes the current time as text,
            ' and the user name is read again from the Identification form's Login control.
            DateDuJour.Text = Date.Now()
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

            ' A StreamWriter created from a path overwrites textfile1. The file is therefore
            ' rewritten from the full ListView1 list, one line of 15 |-separated fields per row.
            Dim fichier As New StreamWriter(textfile1)
            For Each itemFichier As ListViewItem In Me.ListView1.Items
                fichier.WriteLine(itemFichier.Text & "|" & itemFichier.SubItems(1).Text & "|" & itemFichier.SubItems(2).Text & "|" & itemFichier.SubItems(3).Text & "|" & itemFichier.SubItems(4).Text & "|" & itemFichier.SubItems(5).Text & "|" & itemFichier.SubItems(6).Text & "|" & itemFichier.SubItems(7).Text & "|" & itemFichier.SubItems(8).Text & "|" & itemFichier.SubItems(9).Text & "|" & itemFichier.SubItems(10).Text & "|" & itemFichier.SubItems(11).Text & "|" & itemFichier.SubItems(12).Text & "|" & itemFichier.SubItems(13).Text & "|" & itemFichier.SubItems(14).Text)
            Next
            ' Close flushes the buffered lines; without it, the file can be left short.
            fichier.Close()
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Any change to the angle, Indice or answer boxes re-enables BtnReponse, including changes
    ''' made by code. Timer1_Tick clears Reponse before it disables BtnReponse, so the button ends
    ''' up disabled there.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnglesC.TextChanged, AnglesB.TextChanged, AnglesA.TextChanged, AnglesB2.TextChanged, AnglesA2.TextChanged, AnglesC2.TextChanged, Indice1.TextChanged, Indice2.TextChanged, Indice3.TextChanged, Indice4.TextChanged, Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub
End Class
