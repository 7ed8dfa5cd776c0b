Imports System.IO
Imports System.Text
Imports System.Security.Cryptography


Partial Public Class PrimaryDevoirPasseSimpleIndicatif
    Inherits System.Windows.Forms.Form

    Dim d As Integer


    ''' <summary>
    ''' Each tick lowers Chrono by one. When it reaches zero, the handler shows the expected answer,
    ''' appends a result row to ListView1, rewrites the result file and clears the inputs.
    ''' Chrono.Text goes through late-bound conversion to a number and back, so a non-numeric value
    ''' throws InvalidCastException.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1

        ' The comparison is numeric, and only an exact 0 ends the question. A seed of 0 or below
        ' goes to -1 on the first tick and keeps counting down.
        If Chrono.Text = 0 Then
            Timer1.Stop()

            ' Each group copies the expected answer from Tampon1Ok, then builds two sentences from
            ' the same question row. Each sentence is the group's first prompt column, then an
            ' answer, then its third prompt column. For group 0 these are columns 1 and 3, so
            ' shared column 0 and the middle column 2 of the prompt are left out.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(1).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems(3).Text
                ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(1).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems(3).Text
            End If

            ' Group 1 puts the answers between columns 5 and 7, in place of column 6.
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(5).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems(7).Text
                ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(5).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems(7).Text
            End If

            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(9).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems(11).Text
                ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(9).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems(11).Text
            End If

            If NiveauFait.SelectedIndex = 3 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(13).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems(15).Text
                ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(13).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems(15).Text
            End If

            ' Group 4 reads columns 17 and 19, the highest indexes used in this handler.
            If NiveauFait.SelectedIndex = 4 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = QuestionPasseSimpleIndicatif.SubItems(17).Text + Reponse.Text + QuestionPasseSimpleIndicatif.SubItems(19).Text
                ReponseEnonce.Text = QuestionPasseSimpleIndicatif.SubItems(17).Text + ReponseOk.Text + QuestionPasseSimpleIndicatif.SubItems(19).Text
            End If

            ' Whatever was typed, a timeout always ends in the missed state, with ImageRater and
            ' TempsFini shown.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' Re-enabling the group list lets the next question start. Choosing the index already
            ' selected raises no SelectedIndexChanged, so a different group must be picked.
            NiveauFait.Enabled = True
            ' OptionResultat.txt needs a second line with at least two fields, or these reads
            ' throw ArgumentOutOfRangeException.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is 0 here, so Temps equals the seed from row 0, field 2. A seed of 30 gives
            ' 30 - 0 = 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches append the same 15-column row. The columns are: 0 date, 1 user, 2
            ' subject, 3 lesson, 4 group, 5 prompt, 6 encoded answer, 7 encoded expected answer, 8
            ' and 9 the two sentences, 10 observation, 11 time, 12 points, 13 Reste and 14
            ' ResteOk. The writer below reads exactly these indexes.
            If ListView1.Items.Count = 0 Then

                Dim FaitPasseSimpleIndicatif As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(NomUtilisateur.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(MatiereFait.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(LessonFait.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(NiveauFait.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(OperationFait.Text)

                'Réponse à cacher
                Dim essai As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                'Cryptage par clé
                Dim Key As Byte() = Encoding.UTF8.GetBytes("abcde123")
                ' The typed answer is encrypted with DES, using the same key bytes as both Key and
                ' IV, and stored as Base64. With key and IV fixed, the same answer text always
                ' gives the same string. reponseCoder is a form field and keeps the last value.
                Dim algotroptimal As New DESCryptoServiceProvider()
                algotroptimal.Key = Key
                algotroptimal.IV = Key
                Dim enc As ICryptoTransform = algotroptimal.CreateEncryptor()
                Dim sor As Byte() = enc.TransformFinalBlock(essai, 0, essai.Length)
                reponseCoder = Convert.ToBase64String(sor)
                FaitPasseSimpleIndicatif.SubItems.Add(reponseCoder)

                'Réponse corecte à cacher
                Dim essai2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                'Cryptage par clé
                Dim Key2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                ' The expected answer goes through the same transform, so a matching answer and
                ' expected answer produce equal Base64 strings in columns 6 and 7.
                Dim algotroptimal2 As New DESCryptoServiceProvider()
                algotroptimal2.Key = Key2
                algotroptimal2.IV = Key2
                Dim enc2 As ICryptoTransform = algotroptimal2.CreateEncryptor()
                Dim sor2 As Byte() = enc2.TransformFinalBlock(essai2, 0, essai2.Length)
                reponseOkCoder = Convert.ToBase64String(sor2)
                FaitPasseSimpleIndicatif.SubItems.Add(reponseOkCoder)

                FaitPasseSimpleIndicatif.SubItems.Add(EnonceFait.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(ReponseEnonce.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(Observation.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(Temps.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(Point.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(Reste.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(ResteOk.Text)
                ' This only drops the local reference, and the row stays in ListView1.
                FaitPasseSimpleIndicatif = Nothing
            Else

                Dim FaitPasseSimpleIndicatif As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(NomUtilisateur.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(MatiereFait.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(LessonFait.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(NiveauFait.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(OperationFait.Text)

                'Réponse à cacher
                Dim essai As Byte() = Encoding.UTF8.GetBytes(Reponse.Text)
                'Cryptage par clé
                Dim Key As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim algotroptimal As New DESCryptoServiceProvider()
                algotroptimal.Key = Key
                algotroptimal.IV = Key
                Dim enc As ICryptoTransform = algotroptimal.CreateEncryptor()
                Dim sor As Byte() = enc.TransformFinalBlock(essai, 0, essai.Length)
                reponseCoder = Convert.ToBase64String(sor)
                FaitPasseSimpleIndicatif.SubItems.Add(reponseCoder)

                'Réponse corecte à cacher
                Dim essai2 As Byte() = Encoding.UTF8.GetBytes(ReponseOk.Text)
                'Cryptage par clé
                Dim Key2 As Byte() = Encoding.UTF8.GetBytes("abcde123")
                Dim algotroptimal2 As New DESCryptoServiceProvider()
                algotroptimal2.Key = Key2
                algotroptimal2.IV = Key2
                Dim enc2 As ICryptoTransform = algotroptimal2.CreateEncryptor()
                Dim sor2 As Byte() = enc2.TransformFinalBlock(essai2, 0, essai2.Length)
                reponseOkCoder = Convert.ToBase64String(sor2)
                FaitPasseSimpleIndicatif.SubItems.Add(reponseOkCoder)

                FaitPasseSimpleIndicatif.SubItems.Add(EnonceFait.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(ReponseEnonce.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(Observation.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(Temps.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(Point.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(Reste.Text)
                FaitPasseSimpleIndicatif.SubItems.Add(ResteOk.Text)
                FaitPasseSimpleIndicatif = Nothing
            End If

            ' The timestamp is refreshed here so the next result row gets the time of that
            ' question, in the current culture's format.
            DateDuJour.Text = Date.Now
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

            ' A StreamWriter opened on a path overwrites the file, so each timeout rewrites it
            ' with every row in ListView1, including rows loaded at startup. Each row needs 15
            ' columns, or SubItems(14) throws. Loaded lines therefore need at least 15
            ' pipe-separated fields. A pipe inside a field adds fields when the file is read back.
            Dim writer1 As New StreamWriter(textfile1)
            For Each FaitPasseSimpleIndicatif As ListViewItem In ListView1.Items
                writer1.WriteLine(FaitPasseSimpleIndicatif.Text & "|" & FaitPasseSimpleIndicatif.SubItems(1).Text & "|" & FaitPasseSimpleIndicatif.SubItems(2).Text & "|" & FaitPasseSimpleIndicatif.SubItems(3).Text & "|" & FaitPasseSimpleIndicatif.SubItems(4).Text & "|" & FaitPasseSimpleIndicatif.SubItems(5).Text & "|" & FaitPasseSimpleIndicatif.SubItems(6).Text & "|" & FaitPasseSimpleIndicatif.SubItems(7).Text & "|" & FaitPasseSimpleIndicatif.SubItems(8).Text & "|" & FaitPasseSimpleIndicatif.SubItems(9).Text & "|" & FaitPasseSimpleIndicatif.SubItems(10).Text & "|" & FaitPasseSimpleIndicatif.SubItems(11).Text & "|" & FaitPasseSimpleIndicatif.SubItems(12).Text & "|" & FaitPasseSimpleIndicatif.SubItems(13).Text & "|" & FaitPasseSimpleIndicatif.SubItems(14).Text)


            Next
            writer1.Close()

            ' Clearing Reponse above fires Reponse_TextChanged, which enables BtnReponse. This
            ' line comes after the clearing, so the button ends up disabled.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Any change to Reponse enables the button, including changes made by code such as clearing
    ''' the box, so later code must disable it after such changes.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As System.Object, e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True

    End Sub

End Class
