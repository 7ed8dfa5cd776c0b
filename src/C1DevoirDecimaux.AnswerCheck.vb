Imports System.IO
Imports System.Text
Imports System.Security.Cryptography


Partial Public Class C1DevoirDecimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Base64 text of the DES-encrypted typed answer from the most recent click. Each click
    ''' overwrites it before it is stored in column 6 of the new ListView1 row.
    ''' </summary>
    Dim reponseCoder As String
    ''' <summary>
    ''' Base64 text of the DES-encrypted expected answer (ReponseOk) from the most recent click,
    ''' stored in column 7 of the new row.
    ''' </summary>
    Dim reponseOkCoder As String

    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    ''' <summary>
    ''' Receives the question text with the pupil's own answers spliced in. It is saved to column 8
    ''' and then cleared.
    ''' </summary>
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Same question text as EnonceFait but with the expected answers, saved to column 9.
    ''' </summary>
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds every graded attempt, one row of 15 columns per attempt. The whole list is rewritten
    ''' to textfile1 after each click, so every row in it, including rows added elsewhere, must have
    ''' subitems 0 to 14.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Filled from column 0 of ListView4: row 0 on success, row 1 on failure.
    ''' </summary>
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives ListView4 row 0, column 2, minus Chrono, converted to numbers by late binding. For
    ''' example, 60 - 45 gives "15". Every branch uses row 0 for this value, whatever the outcome.
    ''' </summary>
    Friend WithEvents Temps As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Grades the current answer by level, shows the success or failure image and text, and stops
    ''' Timer1. It then appends a row to ListView1 with both answers encrypted, clears the inputs
    ''' for the next question and rewrites the whole list to disk. Outcome and display fields must
    ''' be set before the row is built, because the row reads them and the reset afterwards erases
    ''' them.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click

        ' Level 0 has two answer boxes. The expected values are copied from the Tampon buffers so
        ' that ReponseEnonce and the saved row show them.
        If NiveauFait.SelectedIndex = 0 Then
            ReponseOk.Text = Tampon1Ok.Text
            Reponse2Ok.Text = Tampon2Ok.Text
            Reponse2.Visible = True
            ' The statement is rebuilt as subitem 2, first answer, subitem 3, second answer. The
            ' second line does the same with the expected values.
            EnonceFait.Text = QuestionNombreDecimal.SubItems.Item(2).Text & Reponse.Text & QuestionNombreDecimal.SubItems.Item(3).Text & Reponse2.Text
            ReponseEnonce.Text = QuestionNombreDecimal.SubItems.Item(2).Text & ReponseOk.Text & QuestionNombreDecimal.SubItems.Item(3).Text & Reponse2Ok.Text

            ' Comparisons are on exact text, so "2,50" does not match "2,5" and a stray space also
            ' fails. Only this block, where both answers match, takes ListView4 row 0.
            If Reponse.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                '--------------Points------------------------
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                '------------Temps------------------------------ 
                Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)
            End If
            ' This block and the next two cover the remaining three mismatch combinations. Exactly
            ' one of the four blocks runs, and each of the three failure cases uses ListView4 row
            ' 1.
            If Reponse.Text <> Tampon1Ok.Text And Reponse2.Text <> Tampon2Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                '--------------Points------------------------
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                '------------Temps-----------------------
                Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)
            End If
            ' The first answer is right but the second is wrong. This still counts as a full
            ' failure with no partial credit.
            If Reponse.Text = Tampon1Ok.Text And Reponse2.Text <> Tampon2Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                '--------------Points------------------------
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                '------------Temps------------------------------ 
                Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)
            End If
            If Reponse.Text <> Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                '--------------Points------------------------
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                '------------Temps-----------------------------
                Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)
            End If
        End If
        '------------------------------------------------------------------------------------------------------
        '-----------------------------SECONDE QUESTION-----------------------

        If NiveauFait.SelectedIndex = 1 Then
            ' Level 1 uses a single answer, so Reponse2 is hidden. Reponse2Ok is not refreshed
            ' here and keeps whatever it held, normally "" after the reset at the end of the
            ' previous click.
            ReponseOk.Text = Tampon1Ok.Text
            Reponse2.Visible = False
            ' Builds "Nombre1 Signe Nombre2 = answer" with single spaces. For example, 1,5 + 2 =
            ' 3,5.
            EnonceFait.Text = Nombre1.Text & " " & Signe.Text & " " & Nombre2.Text & " = " & Reponse.Text
            ReponseEnonce.Text = Nombre1.Text & " " & Signe.Text & " " & Nombre2.Text & " = " & ReponseOk.Text
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                '--------------Points------------------------
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                '------------Temps------------------------------ 
                Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)
            ElseIf Reponse.Text <> Tampon1Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                '--------------Points------------------------
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                '------------Temps------------------------------ 
                Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)
            End If


        End If
        '------------------------------------------------------------------------------------------------------
        '-----------------------------TROISIEME QUESTION-----------------------
        If NiveauFait.SelectedIndex = 2 Then
            ' ReponseOk is set first, so the comparisons below against ReponseOk match against
            ' Tampon1Ok. At level 2, Reponse is hidden, but its text is still what gets graded.
            ReponseOk.Text = Tampon1Ok.Text
            Reponse.Visible = False
            EnonceFait.Text = QuestionNombreDecimal.SubItems.Item(6).Text & Reponse.Text
            ReponseEnonce.Text = QuestionNombreDecimal.SubItems.Item(6).Text & ReponseOk.Text

            If Reponse.Text = ReponseOk.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                '--------------Points------------------------
                Observation.Text = ListView4.Items(0).SubItems(0).Text
                Point.Text = ListView4.Items(0).SubItems(1).Text
                '------------Temps------------------------------ 
                Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)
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
                '--------------Points------------------------
                Observation.Text = ListView4.Items(1).SubItems(0).Text
                Point.Text = ListView4.Items(1).SubItems(1).Text
                '------------Temps------------------------------ 
                Temps.Text = (ListView4.Items(0).SubItems(2).Text - Chrono.Text)
            End If


        End If
        '------------------------------------------------------------------------------
        If Reponse.Text = ReponseOk.Text And NiveauFait.SelectedIndex <> 0 Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
        ' This check has no level condition. At level 0 it fires only when the first answer is
        ' wrong, a case already shown as a failure. It does not touch Reponse2.
        If Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False

        End If
        ' Re-enables choosing a new level and operation for the next question, while BtnReponse is
        ' disabled at the end.
        BtnOperation.Enabled = True
        NiveauFait.Enabled = True

        'Commencé l'encryptage
        If ListView1.Items.Count() = 0 Then
            Dim lv As ListViewItem
            lv = ListView1.Items.Add(DateDuJour.Text)
            lv.SubItems.Add(NomUtilisateur.Text)
            lv.SubItems.Add(MatiereFait.Text)
            lv.SubItems.Add(LessonFait.Text)
            lv.SubItems.Add(NiveauFait.Text)
            lv.SubItems.Add(OperationFait.Text)

            'crypatge
            'cryptage reponse
            Dim KeyReponse As String = "abcde123"
            ' The answer text is UTF-8 encoded and encrypted with DES. The 8 bytes of the key
            ' string serve as both Key and IV; DES needs exactly 8 bytes, so any other length
            ' throws when assigned.
            Dim DataReponse() As Byte = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
            Dim HashReponse() As Byte = UTF8Encoding.UTF8.GetBytes(KeyReponse)
            Dim TripleReponse As New DESCryptoServiceProvider
            TripleReponse.Key = HashReponse
            TripleReponse.IV = HashReponse

            Dim TransformReponse As ICryptoTransform = TripleReponse.CreateEncryptor
            ' With the provider's default CBC mode and PKCS7 padding, the output is padded to a
            ' multiple of 8 bytes. An empty or 3-byte answer gives one 8-byte block (12 Base64
            ' characters), and an 8-byte answer gives 16 bytes (24 characters).
            Dim DataSortieReponse() As Byte = TransformReponse.TransformFinalBlock(DataReponse, 0, DataReponse.Length)
            ' The same text always yields the same string, because the key and IV never change.
            ' Stored values can be decrypted with the same key and IV.
            reponseCoder = Convert.ToBase64String(DataSortieReponse, 0, DataSortieReponse.Length)
            lv.SubItems.Add(reponseCoder)

            'cryptage reponsesasie
            Dim KeyReponseOk As String = "abcde123"
            ' The expected answer is encrypted the same way, with an identical key and IV.
            Dim DataReponseOk() As Byte = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim HashReponseOk() As Byte = UTF8Encoding.UTF8.GetBytes(KeyReponseOk)
            Dim TripleReponseOk As New DESCryptoServiceProvider
            TripleReponseOk.Key = HashReponseOk
            TripleReponseOk.IV = HashReponseOk

            Dim TransformReponseOk As ICryptoTransform = TripleReponseOk.CreateEncryptor
            Dim DataSortieReponseOk() As Byte = TransformReponseOk.TransformFinalBlock(DataReponseOk, 0, DataReponseOk.Length)
            reponseOkCoder = Convert.ToBase64String(DataSortieReponseOk, 0, DataSortieReponseOk.Length)
            lv.SubItems.Add(reponseOkCoder)
            lv.SubItems.Add(EnonceFait.Text)
            lv.SubItems.Add(ReponseEnonce.Text)
            lv.SubItems.Add(Observation.Text)
            lv.SubItems.Add(Temps.Text)
            ' The second answers are stored unencrypted, in clear text, at level 0 and as whatever
            ' the boxes hold at other levels.
            lv.SubItems.Add(Point.Text)
            lv.SubItems.Add(Reponse2.Text)
            lv.SubItems.Add(Reponse2Ok.Text)
            lv = Nothing
        Else

            ' Identical to the empty-list branch. The row layout must stay the same in both so
            ' that the writer loop's column indexes stay valid.
            Dim litem As ListViewItem
            litem = ListView1.Items.Add(DateDuJour.Text)
            litem.SubItems.Add(NomUtilisateur.Text)
            litem.SubItems.Add(MatiereFait.Text)
            litem.SubItems.Add(LessonFait.Text)
            litem.SubItems.Add(NiveauFait.Text)
            litem.SubItems.Add(OperationFait.Text)

            'crypatge
            'cryptage reponse
            Dim KeyReponse As String = "abcde123"
            Dim DataReponse() As Byte = UTF8Encoding.UTF8.GetBytes(Reponse.Text)
            Dim HashReponse() As Byte = UTF8Encoding.UTF8.GetBytes(KeyReponse)
            Dim TripleReponse As New DESCryptoServiceProvider
            TripleReponse.Key = HashReponse
            TripleReponse.IV = HashReponse

            Dim TransformReponse As ICryptoTransform = TripleReponse.CreateEncryptor
            Dim DataSortieReponse() As Byte = TransformReponse.TransformFinalBlock(DataReponse, 0, DataReponse.Length)
            reponseCoder = Convert.ToBase64String(DataSortieReponse, 0, DataSortieReponse.Length)
            litem.SubItems.Add(reponseCoder)

            'cryptage reponsesasie
            Dim KeyReponseOk As String = "abcde123"
            Dim DataReponseOk() As Byte = UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim HashReponseOk() As Byte = UTF8Encoding.UTF8.GetBytes(KeyReponseOk)
            Dim TripleReponseOk As New DESCryptoServiceProvider
            TripleReponseOk.Key = HashReponseOk
            TripleReponseOk.IV = HashReponseOk

            Dim TransformReponseOk As ICryptoTransform = TripleReponseOk.CreateEncryptor
            Dim DataSortieReponseOk() As Byte = TransformReponseOk.TransformFinalBlock(DataReponseOk, 0, DataReponseOk.Length)
            reponseOkCoder = Convert.ToBase64String(DataSortieReponseOk, 0, DataSortieReponseOk.Length)
            litem.SubItems.Add(reponseOkCoder)
            litem.SubItems.Add(EnonceFait.Text)
            litem.SubItems.Add(ReponseEnonce.Text)
            litem.SubItems.Add(Observation.Text)
            litem.SubItems.Add(Temps.Text)
            litem.SubItems.Add(Point.Text)
            litem.SubItems.Add(Reponse2.Text)
            litem.SubItems.Add(Reponse2Ok.Text)
            litem = Nothing
        End If
        ' Prepares the date and user for the next row. Date.Now is converted to text in the
        ' current culture's format.
        DateDuJour.Text = Date.Now
        ' Reads the login text from the default instance of the Identification form.
        NomUtilisateur.Text = Identification.Login.Text
        OperationFait.Text = ""
        ' Clears the inputs only after the row has been built from them. Temps and Chrono are not
        ' reset here.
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

        '----------------------------Enregistrement dans un fichier txt-----------------------------------------
        Dim sWriter As StreamWriter
        ' The StreamWriter overwrites textfile1, so the file always mirrors the full list rather
        ' than being appended to.
        sWriter = New StreamWriter(textfile1)

        For Each item As ListViewItem In ListView1.Items
            ' Writes one line per row, with columns 0 to 14 joined by "|". A row with fewer than
            ' 15 subitems throws here, before Close is reached.
            sWriter.WriteLine(item.Text & "|" & item.SubItems.Item(1).Text & "|" & item.SubItems.Item(2).Text & "|" & item.SubItems.Item(3).Text & "|" & item.SubItems.Item(4).Text & "|" & item.SubItems.Item(5).Text & "|" & item.SubItems.Item(6).Text & "|" & item.SubItems.Item(7).Text & "|" & item.SubItems.Item(8).Text & "|" & item.SubItems.Item(9).Text & "|" & item.SubItems.Item(10).Text & "|" & item.SubItems.Item(11).Text & "|" & item.SubItems.Item(12).Text & "|" & item.SubItems.Item(13).Text & "|" & item.SubItems.Item(14).Text)
        Next
        sWriter.Close()
        ' Blocks a second submission of the same question. BtnReponse stays disabled until it is
        ' enabled again from outside this handler.
        BtnReponse.Enabled = False

    End Sub
End Class
