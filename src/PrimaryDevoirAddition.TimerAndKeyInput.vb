Imports System.IO
Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirAddition
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called on each Timer1 tick, it lowers the countdown in Chrono by one, relying on implicit
    ''' conversion of its text to a number, so non-numeric text throws. When Chrono reaches 0, the
    ''' round ends. The results are shown, the statements for the chosen level are built, a row is
    ''' appended to ListView1, and every row of ListView1 is then rewritten to textfile1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'COMPTE A REBOURS DU CHRONO        
        Chrono.Text -= 1

        'CHRONO AFFICHE 0 IL SE PASSE CECI
        If Chrono.Text = 0 Then
            ' Stopping first means no later tick can take Chrono below 0.
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' This undoes the lock set by Niveau_SelectedIndexChanged, so the pupil can choose a
            ' level and start a new round.
            NiveauFait.Enabled = True
            ' ListView4 needs at least two rows here. Row 1 supplies the observation and the
            ' points, and row 0, column 2 holds the starting countdown value.
            Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
            ' Chrono is 0 at this point, so Temps always equals the starting value. For example, a
            ' start of "60" gives 60.
            Temps.Text = ListView4.Items.Item(0).SubItems.Item(2).Text - Chrono.Text

            ' Each level uses the same wording row that Niveau_SelectedIndexChanged picked.
            ' EnonceFait shows the pupil's answer (Reponse), and ReponseEnonce shows ReponseOk.
            If NiveauFait.SelectedIndex = 0 Then
                EnonceFait.Text = Nombre1.Text & " + " & Nombre2.Text & " = " & Reponse.Text
                ReponseEnonce.Text = Nombre1.Text & " + " & Nombre2.Text & " = " & ReponseOk.Text
            End If
            ' Level 1 reads columns 4 and 5, so every line of the ListView5 file needs at least
            ' six fields. With column 4 "X", column 5 "u", the numbers 7 and 12 and the answer 19,
            ' EnonceFait is "X7u + 12u = 19u".
            If NiveauFait.SelectedIndex = 1 Then
                EnonceFait.Text = PrimaryQuestionAddition.SubItems(4).Text & Nombre1.Text & PrimaryQuestionAddition.SubItems(5).Text & " + " & Nombre2.Text & PrimaryQuestionAddition.SubItems(5).Text & " = " & Reponse.Text & PrimaryQuestionAddition.SubItems(5).Text
                ReponseEnonce.Text = PrimaryQuestionAddition.SubItems(4).Text & Nombre1.Text & PrimaryQuestionAddition.SubItems(5).Text & " + " & Nombre2.Text & PrimaryQuestionAddition.SubItems(5).Text & " = " & ReponseOk.Text & PrimaryQuestionAddition.SubItems(5).Text
            End If
            ' Level 2 reads columns 3 and 4, so every line of the ListView6 file needs at least
            ' five fields.
            If NiveauFait.SelectedIndex = 2 Then
                EnonceFait.Text = PrimaryQuestionAdditionN3.SubItems(3).Text & Nombre1.Text & PrimaryQuestionAdditionN3.SubItems(4).Text & " + " & Nombre2.Text & PrimaryQuestionAdditionN3.SubItems(4).Text & " = " & Reponse.Text & PrimaryQuestionAdditionN3.SubItems(4).Text
                ReponseEnonce.Text = PrimaryQuestionAdditionN3.SubItems(3).Text & Nombre1.Text & PrimaryQuestionAdditionN3.SubItems(4).Text & " + " & Nombre2.Text & PrimaryQuestionAdditionN3.SubItems(4).Text & " = " & ReponseOk.Text & PrimaryQuestionAdditionN3.SubItems(4).Text
            End If

            ' LISTVIEW ADDITION   
            If ListView1.Items.Count = 0 Then
                ' Both branches build the same row: the item text plus 14 subitems, which is the
                ' 15 columns the write loop below reads.
                Dim items As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                items.SubItems.Add(NomUtilisateur.Text)
                items.SubItems.Add(MatiereFait.Text)
                items.SubItems.Add(LessonFait.Text)
                items.SubItems.Add(NiveauFait.Text)
                items.SubItems.Add(OperationFait.Text)

                'CODE 1ER RESULTAT
                Dim MonBloc As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                ' The key and the IV come from the same 8-character string, whose UTF-8 form is
                ' the 8 bytes DES expects. With the default CBC mode and PKCS7 padding, even an
                ' empty answer gives one 8-byte block, which is 12 Base64 characters.
                Dim ClefBloc As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objDES As New System.Security.Cryptography.DESCryptoServiceProvider
                objDES.Key = ClefBloc
                objDES.IV = ClefBloc
                Dim objDESEncrypt As ICryptoTransform = objDES.CreateEncryptor
                Dim MonBlocCrypter As Byte() = objDESEncrypt.TransformFinalBlock(MonBloc, 0, MonBloc.Length)
                reponseCoder = System.Convert.ToBase64String(MonBlocCrypter)
                items.SubItems.Add(reponseCoder)

                'CODE 2EME RESULTAT
                Dim MonBloc2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim ClefBloc2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objDES2 As New System.Security.Cryptography.DESCryptoServiceProvider
                objDES2.Key = ClefBloc2
                objDES2.IV = ClefBloc2
                Dim objDESEncrypt2 As ICryptoTransform = objDES2.CreateEncryptor
                Dim MonBlocCrypter2 As Byte() = objDESEncrypt2.TransformFinalBlock(MonBloc2, 0, MonBloc2.Length)
                reponseOkCoder = System.Convert.ToBase64String(MonBlocCrypter2)
                items.SubItems.Add(reponseOkCoder)

                items.SubItems.Add(EnonceFait.Text)
                items.SubItems.Add(ReponseEnonce.Text)
                items.SubItems.Add(Observation.Text)
                items.SubItems.Add(Temps.Text)
                items.SubItems.Add(Point.Text)
                items.SubItems.Add(Reponse2.Text)
                items.SubItems.Add(Reponse2Ok.Text)
                items = Nothing
            Else
                Dim items As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                items.SubItems.Add(NomUtilisateur.Text)
                items.SubItems.Add(MatiereFait.Text)
                items.SubItems.Add(LessonFait.Text)
                items.SubItems.Add(NiveauFait.Text)
                items.SubItems.Add(OperationFait.Text)

                'CODE 1ER RESULTAT
                Dim MonBloc As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim ClefBloc As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objDES As New System.Security.Cryptography.DESCryptoServiceProvider
                objDES.Key = ClefBloc
                objDES.IV = ClefBloc
                Dim objDESEncrypt As ICryptoTransform = objDES.CreateEncryptor
                Dim MonBlocCrypter As Byte() = objDESEncrypt.TransformFinalBlock(MonBloc, 0, MonBloc.Length)
                reponseCoder = System.Convert.ToBase64String(MonBlocCrypter)
                items.SubItems.Add(reponseCoder)

                'CODE 2EME RESULTAT
                Dim MonBloc2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim ClefBloc2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim objDES2 As New System.Security.Cryptography.DESCryptoServiceProvider
                objDES2.Key = ClefBloc2
                objDES2.IV = ClefBloc2
                Dim objDESEncrypt2 As ICryptoTransform = objDES2.CreateEncryptor
                Dim MonBlocCrypter2 As Byte() = objDESEncrypt2.TransformFinalBlock(MonBloc2, 0, MonBloc2.Length)
                reponseOkCoder = System.Convert.ToBase64String(MonBlocCrypter2)
                items.SubItems.Add(reponseOkCoder)

                items.SubItems.Add(EnonceFait.Text)
                items.SubItems.Add(ReponseEnonce.Text)
                items.SubItems.Add(Observation.Text)
                items.SubItems.Add(Temps.Text)
                items.SubItems.Add(Point.Text)
                items.SubItems.Add(Reponse2.Text)
                items.SubItems.Add(Reponse2Ok.Text)
                items = Nothing
            End If

            ' The fields are cleared only after the row has copied them. The date and user name
            ' are refreshed so they are ready for the next row.
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
            ' This writer does not append, so textfile1 is rebuilt from all of ListView1 each time
            ' a round ends. Every row must therefore have 15 columns, or SubItems throws in the
            ' loop.
            Dim sw As New StreamWriter(textfile1)

            Dim lst As ListViewItem
            For Each lst In ListView1.Items
                ' Each row becomes one line of 15 "|"-separated fields, the same layout the
                ' Fill_TreeView functions split.
                sw.WriteLine(lst.Text & "|" & lst.SubItems(1).Text & "|" & lst.SubItems(2).Text & "|" & lst.SubItems(3).Text & "|" & lst.SubItems(4).Text & "|" & lst.SubItems(5).Text _
                             & "|" & lst.SubItems(6).Text & "|" & lst.SubItems(7).Text & "|" & lst.SubItems(8).Text & "|" & lst.SubItems(9).Text & "|" & lst.SubItems(10).Text & "|" _
                            & lst.SubItems(11).Text & "|" & lst.SubItems(12).Text & "|" & lst.SubItems(13).Text & "|" & lst.SubItems(14).Text)
            Next
            sw.Close()

            ' The answer button is disabled only after Reponse was cleared above. The clearing
            ' fires Reponse_TextChanged, which would otherwise leave the button enabled.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' This runs on any change to Reponse's text, including changes made by code. Clearing Reponse
    ''' after BtnReponse is disabled therefore turns the button back on whenever the box held text.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
