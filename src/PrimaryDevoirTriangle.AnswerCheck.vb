Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class PrimaryDevoirTriangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Base64 DES ciphertexts of the last typed answer and the last expected answer. Each check
    ''' overwrites both before adding them to the record row.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' EnonceFait, ReponseEnonce, Observation, Point and Temps hold the texts that BtnReponse_Click
    ''' writes into each record.
    ''' </summary>
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Checks the answer for the selected triangle level and builds both the learner's statement
    ''' and the expected statement. It shows the verdict and score, then appends a 15-cell record
    ''' with both answers DES-encrypted and rewrites textfile1 from ListView1.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Level 0 is the perimeter. With cote1 = 3, cote2 = 4, cote3 = 5 and answer 12, the
        ' statement is the subitem 4 prefix followed by "3m + 4m + 5m = 12". The expected
        ' statement uses subitem 5 as its prefix.
        If NiveauFait.SelectedIndex = 0 Then

            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = PrimaryQuestionTriangle.SubItems(4).Text & cote1 & "m + " & cote2 & "m + " & cote3 & "m = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionTriangle.SubItems(5).Text & cote1 & "m + " & cote2 & "m + " & cote3 & "m = " & ReponseOk.Text


            '------------------------------------------------------------------------------------------------------------
            If Reponse.Text = Tampon1Ok.Text Then

                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                Reponse.Enabled = False
                Reponse2.Enabled = False
                Nombre2.Visible = True

                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text

                ' Elapsed time is the starting countdown minus what is left: 60 minus 42 gives 18.
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If

            If Reponse.Text <> Tampon1Ok.Text Then

                Timer1.Stop()

                ImageRater.Visible = True
                TexteRater.Visible = True

                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                Reponse.Enabled = False
                Reponse2.Enabled = False


                ' For a wrong answer, the observation and points come from ListView4 row 1.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text

                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
        End If

        ' Level 1 is the area, cote1 times hauteur divided by 2. cote1 = 6 and hauteur = 4 give
        ' "(6m x 4m)/2 = 12" after the subitem 7 prefix; subitem 8 is the prefix of the expected
        ' version. The 2 is joined as text and not computed.
        If NiveauFait.SelectedIndex = 1 Then

            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = PrimaryQuestionTriangle.SubItems(7).Text & "(" & cote1 & "m x " & hauteur & "m)/" & 2 & " = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionTriangle.SubItems(8).Text & "(" & cote1 & "m x " & hauteur & "m)/" & 2 & " = " & ReponseOk.Text

            '----------------------------------------------------------------------------------------------------------------

            If Reponse.Text = Tampon1Ok.Text Then

                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                Reponse.Enabled = False
                Reponse2.Enabled = False

                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text

                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If

            If Reponse.Text <> Tampon1Ok.Text Then

                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                Reponse.Enabled = False
                Reponse2.Enabled = False

                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text

                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If

        End If

        ' Level 2 asks for the missing side: the perimeter minus two known sides. peri = 12, cote1
        ' = 3 and cote2 = 4 give "12m - (3m + 4m) = 5". Both statements use subitem 12 as their
        ' prefix. This level compares against ReponseOk, which equals Tampon1Ok after the copy
        ' above.
        If NiveauFait.SelectedIndex = 2 Then

            ReponseOk.Text = Tampon1Ok.Text

            EnonceFait.Text = PrimaryQuestionTriangle.SubItems(12).Text & peri & "m - (" & cote1 & "m + " & cote2 & "m) = " & Reponse.Text
            ReponseEnonce.Text = PrimaryQuestionTriangle.SubItems(12).Text & peri & "m - (" & cote1 & "m + " & cote2 & "m) = " & ReponseOk.Text

            '------------------------------------------------------------------------------------------------------------

            If Reponse.Text = ReponseOk.Text Then

                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

                Reponse.Enabled = False
                Reponse2.Enabled = False

                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text

                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If

            If Reponse.Text <> ReponseOk.Text Then

                Timer1.Stop()

                ImageRater.Visible = True
                TexteRater.Visible = True

                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                Reponse.Enabled = False
                Reponse2.Enabled = False


                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text

                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            End If
        End If

        ' Runs for every level after the level block. It shows the verdict again and enables
        ' BtnOperation and NiveauFait for the next question. For an index outside 0 to 2,
        ' ReponseOk keeps its earlier text, and this test uses that value.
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

        ' The record row holds date, user, subject, lesson, level, operation, encrypted typed
        ' answer, encrypted expected answer, both statements, observation, time, points, Reponse2
        ' and Reponse2Ok. That is the 15 cells the save loop reads.
        If ListView1.Items.Count = 0 Then

            Dim item0 = ListView1.Items.Add(DateDuJour.Text)
            item0.SubItems.Add(NomUtilisateur.Text)
            item0.SubItems.Add(MatiereFait.Text)
            item0.SubItems.Add(LessonFait.Text)
            item0.SubItems.Add(NiveauFait.Text)
            item0.SubItems.Add(OperationFait.Text)

            ' Each answer is UTF-8 encoded and DES-encrypted with the same literal used as both
            ' key and IV. Equal texts therefore produce the same Base64 cell that
            ' PrimaryDevoirTICN2 writes.
            Dim toto1() As Byte
            Dim tata1() As Byte
            toto1 = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim Key1() As Byte = Encoding.UTF8.GetBytes("abcde123")
            Dim DES1 As New DESCryptoServiceProvider
            DES1.Key = Key1
            DES1.IV = Key1
            Dim encrypt1 As ICryptoTransform
            encrypt1 = DES1.CreateEncryptor()
            ' PKCS7 padding rounds up to 8-byte blocks, so an answer of "12" becomes 8 bytes, or
            ' 12 Base64 characters.
            tata1 = encrypt1.TransformFinalBlock(toto1, 0, toto1.Length)
            reponseCoder = Convert.ToBase64String(tata1)
            item0.SubItems.Add(reponseCoder)

            Dim toto2() As Byte
            Dim tata2() As Byte
            toto2 = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim Key2() As Byte = Encoding.UTF8.GetBytes("abcde123")
            Dim DES2 As New DESCryptoServiceProvider
            DES2.Key = Key2
            DES2.IV = Key2
            Dim encrypt2 As ICryptoTransform
            encrypt2 = DES2.CreateEncryptor()
            tata2 = encrypt2.TransformFinalBlock(toto2, 0, toto2.Length)
            reponseOkCoder = Convert.ToBase64String(tata2)
            item0.SubItems.Add(reponseOkCoder)

            item0.SubItems.Add(EnonceFait.Text)
            item0.SubItems.Add(ReponseEnonce.Text)
            item0.SubItems.Add(Observation.Text)
            item0.SubItems.Add(Temps.Text)
            item0.SubItems.Add(Point.Text)
            item0.SubItems.Add(Reponse2.Text)
            item0.SubItems.Add(Reponse2Ok.Text)
            item0 = Nothing

        Else

            ' Same layout as the branch above, appended after the rows already in ListView1.
            Dim item1 = ListView1.Items.Add(DateDuJour.Text)
            item1.SubItems.Add(NomUtilisateur.Text)
            item1.SubItems.Add(MatiereFait.Text)
            item1.SubItems.Add(LessonFait.Text)
            item1.SubItems.Add(NiveauFait.Text)
            item1.SubItems.Add(OperationFait.Text)

            Dim toto1() As Byte
            Dim tata1() As Byte
            toto1 = Encoding.UTF8.GetBytes(Reponse.Text)
            Dim Key1() As Byte = Encoding.UTF8.GetBytes("abcde123")
            Dim DES1 As New DESCryptoServiceProvider
            DES1.Key = Key1
            DES1.IV = Key1
            Dim encrypt1 As ICryptoTransform
            encrypt1 = DES1.CreateEncryptor()
            tata1 = encrypt1.TransformFinalBlock(toto1, 0, toto1.Length)
            reponseCoder = Convert.ToBase64String(tata1)
            item1.SubItems.Add(reponseCoder)

            Dim toto2() As Byte
            Dim tata2() As Byte
            toto2 = Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim Key2() As Byte = Encoding.UTF8.GetBytes("abcde123")
            Dim DES2 As New DESCryptoServiceProvider
            DES2.Key = Key2
            DES2.IV = Key2
            Dim encrypt2 As ICryptoTransform
            encrypt2 = DES2.CreateEncryptor()
            tata2 = encrypt2.TransformFinalBlock(toto2, 0, toto2.Length)
            reponseOkCoder = Convert.ToBase64String(tata2)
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

        ' Clears the attempt fields and stamps a new date, so the next record carries the time of
        ' its own attempt.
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
        Nombre1.Text = ""
        Nombre2.Text = ""

        ' The new StreamWriter overwrites textfile1. Every row is written with its cells joined by
        ' "|", so each row must have at least 15 cells or SubItems throws.
        Dim monFlux As StreamWriter
        monFlux = New StreamWriter(textfile1)

        For Each item As ListViewItem In ListView1.Items
            monFlux.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & _
            item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & _
            item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
        Next

        monFlux.Close()
        ' Disabled after saving, so another click on the same attempt cannot append a second
        ' record.
        BtnReponse.Enabled = False

    End Sub

End Class
