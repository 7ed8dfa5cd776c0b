Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class PrimaireDevoirMultiplication
    Inherits System.Windows.Forms.Form

    ' gestion des nouvelles questions

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        '**lancement du chronometre

        Chrono.Text -= 1

        ' Chrono holds the remaining count as text, and the line above lowers it by one on each
        ' tick through implicit numeric conversion. This branch runs when the count reaches zero
        ' and stops the timer, so a maximum of 30 gives 30 ticks before the timeout is recorded.
        If Chrono.Text = 0 Then
            Timer1.Stop()

            ' The timeout is graded as a miss: the miss picture and the time-up label are shown,
            ' the answer box is locked, and the level list is reopened so a new question can be
            ' started.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' Observation and points come from row 1 of ListView4, the row used for a wrong
            ' answer, while column 2 of row 0 holds the maximum time.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Elapsed time is the maximum minus what remains. Chrono is zero here, so the full
            ' maximum is recorded, e.g. 30 - 0 = 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            ' Val reads the leading number of each operand and gives 0 when there is none, so 12
            ' and 7 give 84 and an empty operand gives 0.
            ReponseOk.Text = Val(Nombre1.Text) * Val(Nombre2.Text)

            If NiveauFait.SelectedIndex = 0 Then
                EnonceFait.Text = Nombre1.Text & " x " & Nombre2.Text & " = " & Reponse.Text
                ReponseEnonce.Text = Nombre1.Text & " x " & Nombre2.Text & " = " & ReponseOk.Text
            End If

            ' Levels 1 and 2 wrap the operation in text from the current question row: a prefix
            ' before the first operand, and a suffix after the second operand and again after the
            ' answer. So prefix P and suffix S give "P12 x 7S = 84S". Level 1 reads columns 4 and
            ' 5 of QuestionMultiplication, and level 2 reads columns 3 and 4 of
            ' QuestionMultiplicationN3.
            If NiveauFait.SelectedIndex = 1 Then
                EnonceFait.Text = QuestionMultiplication.SubItems(4).Text & Nombre1.Text & " x " & Nombre2.Text & QuestionMultiplication.SubItems(5).Text & " = " & Reponse.Text & QuestionMultiplication.SubItems(5).Text
                ReponseEnonce.Text = QuestionMultiplication.SubItems(4).Text & Nombre1.Text & " x " & Nombre2.Text & QuestionMultiplication.SubItems(5).Text & " = " & ReponseOk.Text & QuestionMultiplication.SubItems(5).Text
            End If

            If NiveauFait.SelectedIndex = 2 Then
                EnonceFait.Text = QuestionMultiplicationN3.SubItems(3).Text & Nombre1.Text & " x " & Nombre2.Text & QuestionMultiplicationN3.SubItems(4).Text & " = " & Reponse.Text & QuestionMultiplicationN3.SubItems(4).Text
                ReponseEnonce.Text = QuestionMultiplicationN3.SubItems(3).Text & Nombre1.Text & " x " & Nombre2.Text & QuestionMultiplicationN3.SubItems(4).Text & " = " & ReponseOk.Text & QuestionMultiplicationN3.SubItems(4).Text
            End If


            ' Both branches add the same 15-column row: date, user, subject, lesson, level,
            ' operation, encrypted answer, encrypted expected result, statement, expected
            ' statement, observation, time, points, Reponse2 and Reponse2Ok. The save loop below
            ' reads columns 0 to 14 by position.
            If ListView1.Items.Count = 0 Then

                Dim newitem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

                newitem.SubItems.Add(NomUtilisateur.Text)
                newitem.SubItems.Add(MatiereFait.Text)
                newitem.SubItems.Add(LessonFait.Text)
                newitem.SubItems.Add(NiveauFait.Text)
                newitem.SubItems.Add(OperationFait.Text)

                ' Codage de la réponse
                Dim Messagetocodereponse As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                ' DES needs an 8-byte key and an 8-byte IV; the fixed literal encodes to 8 UTF-8
                ' bytes and serves as both.
                Dim Clecodagereponse As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim newDESCSPreponse As New DESCryptoServiceProvider
                newDESCSPreponse.Key = Clecodagereponse
                newDESCSPreponse.IV = Clecodagereponse

                Dim newICTreponse = newDESCSPreponse.CreateEncryptor

                ' TransformFinalBlock pads to whole 8-byte blocks, so an answer such as "84"
                ' becomes 8 bytes and 12 Base64 characters, and an empty answer still gives one
                ' padded block.
                Dim codageReponse As Byte() = newICTreponse.TransformFinalBlock(Messagetocodereponse, 0, Messagetocodereponse.Length)

                reponseCoder = Convert.ToBase64String(codageReponse)
                newitem.SubItems.Add(reponseCoder)

                'Codage de la reponse juste

                Dim Messagetocoderesultat As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOK.Text)
                Dim Clecodageresultat As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim newDESCSPresultat As New DESCryptoServiceProvider
                newDESCSPresultat.Key = Clecodageresultat
                newDESCSPresultat.IV = Clecodageresultat

                Dim newICTresultat = newDESCSPresultat.CreateEncryptor

                Dim codageresultat As Byte() = newICTresultat.TransformFinalBlock(Messagetocoderesultat, 0, Messagetocoderesultat.Length)

                reponseOkCoder = Convert.ToBase64String(codageresultat)
                newitem.SubItems.Add(reponseOkCoder)


                newitem.SubItems.Add(EnonceFait.Text)
                newitem.SubItems.Add(ReponseEnonce.Text)
                newitem.SubItems.Add(Observation.Text)
                newitem.SubItems.Add(Temps.Text)
                newitem.SubItems.Add(Point.Text)
                newitem.SubItems.Add(Reponse2.Text)
                newitem.SubItems.Add(Reponse2Ok.Text)

                newitem = Nothing
            Else

                Dim newitem As ListViewItem = ListView1.Items.Add(DateDuJour.Text)

                newitem.SubItems.Add(NomUtilisateur.Text)
                newitem.SubItems.Add(MatiereFait.Text)
                newitem.SubItems.Add(LessonFait.Text)
                newitem.SubItems.Add(NiveauFait.Text)
                newitem.SubItems.Add(OperationFait.Text)


                ' Codage de la réponse
                Dim Messagetocodereponse As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim Clecodagereponse As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim newDESCSPreponse As New DESCryptoServiceProvider
                newDESCSPreponse.Key = Clecodagereponse
                newDESCSPreponse.IV = Clecodagereponse

                Dim newICTreponse = newDESCSPreponse.CreateEncryptor

                Dim codageReponse As Byte() = newICTreponse.TransformFinalBlock(Messagetocodereponse, 0, Messagetocodereponse.Length)

                reponseCoder = Convert.ToBase64String(codageReponse)
                newitem.SubItems.Add(reponseCoder)

                'Codage de la reponse juste

                Dim Messagetocoderesultat As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOK.Text)
                Dim Clecodageresultat As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim newDESCSPresultat As New DESCryptoServiceProvider
                newDESCSPresultat.Key = Clecodageresultat
                newDESCSPresultat.IV = Clecodageresultat

                Dim newICTresultat = newDESCSPresultat.CreateEncryptor

                Dim codageresultat As Byte() = newICTresultat.TransformFinalBlock(Messagetocoderesultat, 0, Messagetocoderesultat.Length)

                reponseOkCoder = Convert.ToBase64String(codageresultat)
                newitem.SubItems.Add(reponseOkCoder)

                newitem.SubItems.Add(EnonceFait.Text)
                newitem.SubItems.Add(ReponseEnonce.Text)
                newitem.SubItems.Add(Observation.Text)
                newitem.SubItems.Add(Temps.Text)
                newitem.SubItems.Add(Point.Text)
                newitem.SubItems.Add(Reponse2.Text)
                newitem.SubItems.Add(Reponse2Ok.Text)

                newitem = Nothing
            End If


            ' réinitialisation de l'interface
            DateDuJour.Text = Date.Now
            ' The date stamp is refreshed after the row is added, so the next row carries this
            ' moment. The user name is copied back from the Login field of the Identification
            ' form.
            NomUtilisateur.Text = Identification.Login.Text


            OperationFait.Text = ""
            ' When Reponse held text, clearing it raises TextChanged, which re-enables BtnReponse;
            ' the button is therefore disabled again below, after all the clearing.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

            ' sauvegarde en txt de la listview

            Dim sw As New StreamWriter(textfile1)
            ' The whole list is rewritten on every timeout, one line per row with 15 fields joined
            ' by '|'. This StreamWriter overwrites the file, and a row with fewer than 15 subitems
            ' makes SubItems(14) throw.
            For Each lvItem As System.Windows.Forms.ListViewItem In Me.ListView1.Items
                sw.WriteLine(lvItem.Text & "|" & lvItem.SubItems(1).Text & "|" & lvItem.SubItems(2).Text & "|" &
            lvItem.SubItems(3).Text & "|" & lvItem.SubItems(4).Text & "|" &
            lvItem.SubItems(5).Text & "|" & lvItem.SubItems(6).Text & "|" &
            lvItem.SubItems(7).Text & "|" & lvItem.SubItems(8).Text & "|" &
            lvItem.SubItems(9).Text & "|" & lvItem.SubItems(10).Text & "|" &
            lvItem.SubItems(11).Text & "|" & lvItem.SubItems(12).Text & "|" &
            lvItem.SubItems(13).Text & "|" & lvItem.SubItems(14).Text)
            Next
            ' Close flushes the buffered lines to the file and releases it for the next rewrite.
            sw.Close()



            ' réinitialiser le bouton
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Any change to the answer box, including one made by code, enables the submit button.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
