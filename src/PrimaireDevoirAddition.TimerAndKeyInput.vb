Imports System.IO
Imports System.Security.Cryptography

Partial Public Class PrimaireDevoirAddition
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds the countdown as text; VB turns it into a number for the subtraction and
        ' back into text on assignment, so it must always contain a number. For example, "10"
        ' becomes "9".
        Chrono.Text -= 1
        ' Only the tick that brings the count to zero does more than count down. Stopping the
        ' timer first keeps the count from going below zero while the time-out result is on
        ' screen.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' Answer typing and the level combo swap state here: the pupil can no longer type, but
            ' can pick a level again to get a new question.
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' A time-out is scored like a wrong answer, so observation and points come from row 1
            ' of ListView4. Row 0 holds the time limit in its third column.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' The expected sum is recomputed from the two operands, with Int dropping any
            ' fractional part. For example, "12" and "7" give 19.
            ReponseOk.Text = Int(Nombre1.Text) + Int(Nombre2.Text)
            ' Elapsed time is the limit minus what is left. Since Chrono is 0 here, it equals the
            ' full limit; a limit of 60 logs 60.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            'FACILE
            If NiveauFait.SelectedIndex = 0 Then
                ' Easy statements are plain sums. With operands 12 and 7 and a typed 18,
                ' EnonceFait shows "12 + 7 = 18" and ReponseEnonce shows "12 + 7 = 19".
                EnonceFait.Text = Nombre1.Text & " + " & Nombre2.Text & " = " & Reponse.Text
                ReponseEnonce.Text = Nombre1.Text & " + " & Nombre2.Text & " = " & ReponseOk.Text
            End If
            'MOYEN
            If NiveauFait.SelectedIndex = 1 Then
                ' Medium statements wrap the numbers with texts from the current QuestionAddition
                ' row. Column 4 goes before the first number, and column 5 goes after each number
                ' and after the answer.
                EnonceFait.Text = QuestionAddition.SubItems(4).Text & Nombre1.Text & QuestionAddition.SubItems(5).Text & " + " & Nombre2.Text & QuestionAddition.SubItems(5).Text & " = " & Reponse.Text & QuestionAddition.SubItems(5).Text
                ReponseEnonce.Text = QuestionAddition.SubItems(4).Text & Nombre1.Text & QuestionAddition.SubItems(5).Text & " + " & Nombre2.Text & QuestionAddition.SubItems(5).Text & " = " & ReponseOk.Text & QuestionAddition.SubItems(5).Text
            End If
            'DIFFICILE
            If NiveauFait.SelectedIndex = 2 Then
                ' Difficult statements are built the same way from QuestionAdditionN3, but with
                ' columns 3 and 4.
                EnonceFait.Text = QuestionAdditionN3.SubItems(3).Text & Nombre1.Text & QuestionAdditionN3.SubItems(4).Text & " + " & Nombre2.Text & QuestionAdditionN3.SubItems(4).Text & " = " & Reponse.Text & QuestionAdditionN3.SubItems(4).Text
                ReponseEnonce.Text = QuestionAdditionN3.SubItems(3).Text & Nombre1.Text & QuestionAdditionN3.SubItems(4).Text & " + " & Nombre2.Text & QuestionAdditionN3.SubItems(4).Text & " = " & ReponseOk.Text & QuestionAdditionN3.SubItems(4).Text
            End If
            'remplissage de la listview1
            If ListView1.Items.Count = 0 Then
                Dim item As ListViewItem
                ' Each history row starts with the date and gets fourteen sub-items in a fixed
                ' order. The file writer below reads them back by index 1 to 14, so the order and
                ' the count must stay in step.
                item = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)

                item.SubItems.Add(OperationFait.Text)
                ' The typed answer is stored encrypted. Its UTF-8 bytes are DES-encrypted with the
                ' same eight bytes as key and IV (DES needs exactly eight), and the cipher bytes
                ' are turned into Base64 so they fit in a text column. An empty answer still
                ' yields one padded block.
                Dim messagebinary As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim bkey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim symetric As New DESCryptoServiceProvider
                symetric.Key = bkey
                symetric.IV = bkey
                Dim encryptor As ICryptoTransform = symetric.CreateEncryptor()
                Dim bout As Byte() = encryptor.TransformFinalBlock(messagebinary, 0, messagebinary.Length)
                'on a une array byte sur bemessage on tronsforme avec un systeme en base 64 pour retrouver un texte
                reponseCoder = Convert.ToBase64String(bout)
                item.SubItems.Add(reponseCoder)


                ' The expected answer is encrypted the same way into the next column, so both
                ' values sit side by side in the row.
                Dim messagebinary2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim bkey2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim symetric2 As New DESCryptoServiceProvider
                symetric2.Key = bkey2
                symetric2.IV = bkey2
                Dim encryptor2 As ICryptoTransform = symetric2.CreateEncryptor()
                Dim bout2 As Byte() = encryptor2.TransformFinalBlock(messagebinary2, 0, messagebinary2.Length)
                'on a une array byte sur bemessage on tronsforme avec un systeme en base 64 pour retrouver un texte
                reponseOkCoder = Convert.ToBase64String(bout2)
                item.SubItems.Add(reponseOkCoder)

                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                ' Reponse2 and Reponse2Ok fill the last two columns, making fifteen fields with
                ' the date.
                item.SubItems.Add(Reponse2.Text)
                item.SubItems.Add(Reponse2Ok.Text)
                item = Nothing
            Else
                Dim item As ListViewItem
                ' This builds the same row layout as the branch above, so the file format is the
                ' same whether or not the list was empty.
                item = ListView1.Items.Add(DateDuJour.Text)
                item.SubItems.Add(NomUtilisateur.Text)
                item.SubItems.Add(MatiereFait.Text)
                item.SubItems.Add(LessonFait.Text)
                item.SubItems.Add(NiveauFait.Text)

                item.SubItems.Add(OperationFait.Text)
                Dim messagebinary As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim bkey As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim symetric As New DESCryptoServiceProvider
                symetric.Key = bkey
                symetric.IV = bkey
                Dim encryptor As ICryptoTransform = symetric.CreateEncryptor()
                Dim bout As Byte() = encryptor.TransformFinalBlock(messagebinary, 0, messagebinary.Length)
                'on a une array byte sur bemessage on tronsforme avec un systeme en base 64 pour retrouver un texte
                reponseCoder = Convert.ToBase64String(bout)
                item.SubItems.Add(reponseCoder)

                Dim messagebinary2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim bkey2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
                Dim symetric2 As New DESCryptoServiceProvider
                symetric2.Key = bkey2
                symetric2.IV = bkey2
                Dim encryptor2 As ICryptoTransform = symetric2.CreateEncryptor()
                Dim bout2 As Byte() = encryptor2.TransformFinalBlock(messagebinary2, 0, messagebinary2.Length)
                'on a une array byte sur bemessage on tronsforme avec un systeme en base 64 pour retrouver un texte
                reponseOkCoder = Convert.ToBase64String(bout2)
                item.SubItems.Add(reponseOkCoder)

                item.SubItems.Add(EnonceFait.Text)
                item.SubItems.Add(ReponseEnonce.Text)
                item.SubItems.Add(Observation.Text)
                item.SubItems.Add(Temps.Text)
                item.SubItems.Add(Point.Text)
                item.SubItems.Add(Reponse2.Text)
                item.SubItems.Add(Reponse2Ok.Text)
                item = Nothing
            End If

            'initialisation module
            DateDuJour.Text = DateTime.Now
            ' DateDuJour takes a fresh timestamp for the next row, and the user name is reloaded
            ' from the Login box of the Identification form.
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing Reponse raises Reponse_TextChanged, which enables BtnReponse. The disable
            ' near the end of this method must therefore come after this reset, or the button
            ' would be left active.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

            Dim monfichier As IO.StreamWriter
            ' The StreamWriter opens textfile1 without append. The file is therefore overwritten
            ' and refilled with every row of ListView1, one line of fifteen fields joined by "|".
            monfichier = New IO.StreamWriter(textfile1)
            '1_ outil: pour parcourir la ListView
            Dim Lignes As ListViewItem
            '2_ chaque ligne commence en debut de la liste
            For Each Lignes In ListView1.Items
                '3_ Insertion de la case concernée
                monfichier.WriteLine(Lignes.Text & "|" &
                                 Lignes.SubItems(1).Text & "|" &
                                 Lignes.SubItems(2).Text & "|" &
                                 Lignes.SubItems(3).Text & "|" &
                                 Lignes.SubItems(4).Text & "|" &
                                 Lignes.SubItems(5).Text & "|" &
                                 Lignes.SubItems(6).Text & "|" &
                                 Lignes.SubItems(7).Text & "|" &
                                 Lignes.SubItems(8).Text & "|" &
                                 Lignes.SubItems(9).Text & "|" &
                                 Lignes.SubItems(10).Text & "|" &
                                 Lignes.SubItems(11).Text & "|" &
                                 Lignes.SubItems(12).Text & "|" &
                                 Lignes.SubItems(13).Text & "|" &
                                 Lignes.SubItems(14).Text
                                 )
            Next
            ' Closing flushes the buffered lines; before this the file may be empty or only partly
            ' written.
            monfichier.Close()
            'fermeture des boutons(reponse et descente de bareme)
            BtnReponse.Enabled = False
            ' BtnOperation is re-enabled, while BtnReponse stays off until the answer box changes
            ' again.
            BtnOperation.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Any change to the answer box re-enables the answer button, including clearing it in code.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
