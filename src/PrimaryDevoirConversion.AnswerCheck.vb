Partial Public Class PrimaryDevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Base64 of the encrypted typed answer, refilled on each check just before it goes into the
    ''' history row.
    ''' </summary>
    Dim reponseCoder As String
    ''' <summary>
    ''' Base64 of the encrypted expected answer, filled the same way.
    ''' </summary>
    Dim reponseOkCoder As String
    Dim item4 As ListViewItem

    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' History of attempts. Each check adds one 15-column row, and the whole list is written to
    ''' textfile1 after every check.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Handles the answer button. For levels 0 to 2, the expected answer is the number in Tampon1Ok
    ''' (prepared when the level was chosen) joined to the target unit in Nombre2, and the typed
    ''' text must match it exactly. The verdict sets the images, observation, points and time used.
    ''' Then one row is added to ListView1, the form is cleared and textfile1 is rewritten. The
    ''' timer stops in every outcome.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        '-------------------------- CORRECTION NIVEAU 1 -----------------------------------
        '-------------------------- CORRECTION NIVEAU 1 -----------------------------------

        If NiveauFait.SelectedIndex = 0 Then
            ' For example, 12 km to m gives Tampon1Ok "12000" and Nombre2 "m", so ReponseOk is
            ' "12000m". Typing "12000 m" or "12000" is judged wrong because the whole text is
            ' compared.
            ReponseOk.Text = Tampon1Ok.Text & Nombre2.Text
            EnonceFait.Text = Nombre1.Text & " = " & Reponse.Text
            ReponseEnonce.Text = Nombre1.Text & " = " & ReponseOk.Text
            ' This test and the <> test below are complementary, so exactly one of the two blocks
            ' runs.
            If Reponse.Text = Tampon1Ok.Text & Nombre2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Nombre2.Visible = True
                ' Row 0 of ListView4 gives the observation and points for a right answer. Its
                ' column 2 is the value Chrono started from, so Temps is the time used: a limit of
                ' 60 with 45 left gives 15. Chrono must still hold a number here, or the
                ' subtraction throws.
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

            If Reponse.Text <> Tampon1Ok.Text & Nombre2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                ' A wrong answer takes its observation and points from row 1. The time used is
                ' still measured from row 0's limit, the value Chrono was started from.
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            End If

        End If
        '-------------------------- CORRECTION NIVEAU 2 -----------------------------------
        '-------------------------- CORRECTION NIVEAU 2 -----------------------------------
        If NiveauFait.SelectedIndex = 1 Then
            ' Mass questions are checked the same way, and the expected text ends with a gram
            ' unit, for example "5000g".
            ReponseOk.Text = Tampon1Ok.Text & Nombre2.Text
            EnonceFait.Text = Nombre1.Text & " = " & Reponse.Text
            ReponseEnonce.Text = Nombre1.Text & " = " & ReponseOk.Text
            If Reponse.Text = Tampon1Ok.Text & Nombre2.Text Then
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

            If Reponse.Text <> Tampon1Ok.Text & Nombre2.Text Then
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

        '-------------------------- CORRECTION NIVEAU 3 -----------------------------------
        '-------------------------- CORRECTION NIVEAU 3 -----------------------------------
        If NiveauFait.SelectedIndex = 2 Then
            ' Capacity questions use the same check. Decimal results keep the format they got when
            ' Tampon1Ok was filled, so for 40 cl to l the student must type 0.4 with the current
            ' culture's decimal separator, followed by "l".
            ReponseOk.Text = Tampon1Ok.Text & Nombre2.Text
            EnonceFait.Text = Nombre1.Text & " = " & Reponse.Text
            ReponseEnonce.Text = Nombre1.Text & " = " & ReponseOk.Text
            If Reponse.Text = Tampon1Ok.Text & Nombre2.Text Then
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

            If Reponse.Text <> Tampon1Ok.Text & Nombre2.Text Then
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

        '-------------------------- CORRECTION AVEC POINT AU CLAVIER -----------------------------------
        '-------------------------- CORRECTION AVEC POINT AU CLAVIER -----------------------------------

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

        ' Exactly one of this block and the one above runs, so the form always ends in a result
        ' state.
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


        ' Both branches add the same 15-column row. Its order must match the save loop, which
        ' reads columns 0 to 14 by position: six context fields, the two encoded answers, the two
        ' statements, observation, time, points, then Reponse2 and Reponse2Ok.
        If ListView1.Items.Count = 0 Then
            Dim row As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            row.SubItems.Add(NomUtilisateur.Text)
            row.SubItems.Add(MatiereFait.Text)
            row.SubItems.Add(LessonFait.Text)
            row.SubItems.Add(NiveauFait.Text)
            row.SubItems.Add(OperationFait.Text)

            ' Encodes the typed answer in three steps: UTF-8 bytes, then DES with the same 8-byte
            ' UTF-8 string as key and IV, then Base64 so the cipher bytes become text. With the
            ' default padding, an empty answer still yields one 8-byte block, which is 12 Base64
            ' characters.
            Dim text = Reponse.Text
            Dim keyCoder() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim textCoder() = System.Text.Encoding.UTF8.GetBytes(text)
            Dim DesCoder As New System.Security.Cryptography.DESCryptoServiceProvider()
            DesCoder.Key = keyCoder
            DesCoder.IV = keyCoder
            Dim transformCoder As System.Security.Cryptography.ICryptoTransform = DesCoder.CreateEncryptor()
            Dim resultCoder As Byte() = transformCoder.TransformFinalBlock(textCoder, 0, textCoder.Length)

            reponseCoder = Convert.ToBase64String(resultCoder)

            row.SubItems.Add(reponseCoder)


            ' The expected answer is encoded the same way through its own provider, and the result
            ' is kept in reponseOkCoder.
            Dim text2 = ReponseOk.Text
            Dim keyCoder2() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim textCoder2() = System.Text.Encoding.UTF8.GetBytes(text2)
            Dim DesCoder2 As New System.Security.Cryptography.DESCryptoServiceProvider()
            DesCoder2.Key = keyCoder2
            DesCoder2.IV = keyCoder2
            Dim transformCoder2 As System.Security.Cryptography.ICryptoTransform = DesCoder2.CreateEncryptor()
            Dim resultCoder2 As Byte() = transformCoder2.TransformFinalBlock(textCoder2, 0, textCoder2.Length)

            reponseOkCoder = Convert.ToBase64String(resultCoder2)
            row.SubItems.Add(reponseOkCoder)


            ' The statements, observation, time and points come from the verdict blocks above, so
            ' the row must be built after them.
            row.SubItems.Add(EnonceFait.Text)
            row.SubItems.Add(ReponseEnonce.Text)
            row.SubItems.Add(Observation.Text)
            row.SubItems.Add(Temps.Text)
            row.SubItems.Add(Point.Text)

            ' Reponse2 and Reponse2Ok fill columns 13 and 14 as they stand, even on the capacity
            ' level, where Reponse2 is hidden.
            row.SubItems.Add(Reponse2.Text)
            row.SubItems.Add(Reponse2Ok.Text)


            row = Nothing
        Else
            ' Builds the same row as the branch above, for when the history already has rows.
            Dim row As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            row.SubItems.Add(NomUtilisateur.Text)
            row.SubItems.Add(MatiereFait.Text)
            row.SubItems.Add(LessonFait.Text)
            row.SubItems.Add(NiveauFait.Text)
            row.SubItems.Add(OperationFait.Text)

            Dim text3 = Reponse.Text
            Dim keyCoder3() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim textCoder3() = System.Text.Encoding.UTF8.GetBytes(text3)
            Dim DesCoder3 As New System.Security.Cryptography.DESCryptoServiceProvider()
            DesCoder3.Key = keyCoder3
            DesCoder3.IV = keyCoder3
            Dim transformCoder3 As System.Security.Cryptography.ICryptoTransform = DesCoder3.CreateEncryptor()
            Dim resultCoder3 As Byte() = transformCoder3.TransformFinalBlock(textCoder3, 0, textCoder3.Length)

            reponseCoder = Convert.ToBase64String(resultCoder3)
            row.SubItems.Add(reponseCoder)

            Dim text4 = ReponseOk.Text
            Dim keyCoder4() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim textCoder4() = System.Text.Encoding.UTF8.GetBytes(text4)
            Dim DesCoder4 As New System.Security.Cryptography.DESCryptoServiceProvider()
            DesCoder4.Key = keyCoder4
            DesCoder4.IV = keyCoder4
            Dim transformCoder4 As System.Security.Cryptography.ICryptoTransform = DesCoder4.CreateEncryptor()
            Dim resultCoder4 As Byte() = transformCoder4.TransformFinalBlock(textCoder4, 0, textCoder4.Length)

            reponseOkCoder = Convert.ToBase64String(resultCoder4)
            row.SubItems.Add(reponseOkCoder)

            row.SubItems.Add(EnonceFait.Text)
            row.SubItems.Add(ReponseEnonce.Text)
            row.SubItems.Add(Observation.Text)
            row.SubItems.Add(Temps.Text)
            row.SubItems.Add(Point.Text)

            row.SubItems.Add(Reponse2.Text)
            row.SubItems.Add(Reponse2Ok.Text)

            row = Nothing


        End If

        ' Clears the form for the next question only after the row is built, since the row keeps
        ' its own text. DateDuJour gets the current date and time through implicit conversion to
        ' text, and NomUtilisateur is refilled from Identification.Login.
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
        Reponse2Ok.Text = ""
        Nombre1.Text = ""
        Nombre2.Text = ""

        Dim file As IO.StreamWriter
        ' Rewrites textfile1 from all of ListView1 after each check instead of appending, so the
        ' file matches the list. Each row becomes one line of 15 fields joined by "|". A field
        ' containing "|" would split into extra fields when read back, and a row with fewer than
        ' 15 columns throws.
        file = New IO.StreamWriter(textfile1)
        For Each item As ListViewItem In ListView1.Items
            file.WriteLine(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text & "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text & "|" & item.SubItems(8).Text & "|" & item.SubItems(9).Text & "|" & item.SubItems(10).Text & "|" & item.SubItems(11).Text & "|" & item.SubItems(12).Text & "|" & item.SubItems(13).Text & "|" & item.SubItems(14).Text)
        Next
        ' Closing flushes the buffered lines and releases the file for the next rewrite.
        file.Close()


        ' Disabled last, after Reponse was cleared, so a second click cannot log another row for
        ' the same, now empty, form.
        BtnReponse.Enabled = False


    End Sub



End Class
