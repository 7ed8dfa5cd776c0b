Option Explicit On

Partial Public Class PrimaryDevoirAntoSynoHomo
    Inherits System.Windows.Forms.Form

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' Timer1_Tick drives the countdown. It is started for each new question, and in this file it
    ''' is stopped only when the count reaches zero.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Holds the remaining count as text. Timer1_Tick decrements it once per tick, and the time
    ''' used is later computed as the starting value minus this text.
    ''' </summary>
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Result history. One row is appended per finished question, and then the whole list is
    ''' rewritten to the file at textfile1.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Settings table read by position. Row 0 column 2 gives the starting countdown value. Row 1
    ''' columns 0 and 1 give the observation and points recorded when time runs out.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    Friend WithEvents ResteOk As System.Windows.Forms.TextBox
    Friend WithEvents Reste As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Question bank. Each row carries one block of sub-items per level: 0–4, 5–10 and 11–16 as
    ''' read here. So every row needs at least 17 sub-items.
    ''' </summary>
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Random row index into ListView5, overwritten on every new question.
    ''' </summary>
    Dim i As Integer
    Dim d As Integer
    ''' <summary>
    ''' Base64 text of the encrypted typed answer from the last recorded row; reponseOkCoder holds
    ''' the same for the expected answer.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String


    ''' <summary>
    ''' Starts a timed question for the level chosen in NiveauFait. It resets the countdown, loads a
    ''' random ListView5 row into QuestionAntoSynoHomo, shows its prompt and keeps the expected
    ''' answer in Tampon1Ok. It also locks the level and both buttons until Timer1_Tick ends the
    ''' round. With no level selected (index -1), none of the three blocks runs and nothing changes.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click 'création opération mathématique niveau

        Dim Q As Integer
        ' The three level blocks differ only in the number ranges, the sub-item columns read and
        ' whether Reste is shown, so an edit to one usually has to be mirrored in the others.
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Rnd returns a value in [0,1), so Q is 0..19 and Nombre2 is 1..100.
            Q = Int(20 * Rnd())
            Nombre2.Text = Int(100 * Rnd()) + 1
            ' Both operands are converted from text, so Nombre1 is always an exact multiple of
            ' Nombre2. For example, Q = 7 and Nombre2 = 42 give 294, and Q = 0 gives 0.
            Nombre1.Text = Nombre2.Text * Q
            i = ListView5.Items.Count
            ' Truncating Count * Rnd gives 0..Count-1, so every row can be picked. With an empty
            ' ListView5 this is 0, and Items(0) throws ArgumentOutOfRangeException.
            i = Int(i * Rnd())
            QuestionAntoSynoHomo = ListView5.Items(i)
            ' The level 0 prompt is sub-items 0 and 1 joined; sub-item 4 is the expected answer,
            ' held in Tampon1Ok until the round ends.
            OperationFait.Text = QuestionAntoSynoHomo.SubItems(0).Text & QuestionAntoSynoHomo.SubItems(1).Text
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(4).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' BtnReponse stays disabled until Reponse_TextChanged sees typing. BtnOperation and
            ' NiveauFait stay disabled so the question and level cannot change mid-round.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reste.Enabled = True
            NiveauFait.Enabled = False
            ' Reste is hidden at levels 0 and 2 and shown only at level 1.
            Reste.Visible = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' At levels 1 and 2, Nombre1 is drawn independently in 0..9999, so unlike level 0 it
            ' need not be a multiple of Nombre2.
            Nombre1.Text = Int(10000 * Rnd())
            Nombre2.Text = Int(100 * Rnd()) + 1
            i = ListView5.Items.Count
            i = Int(i * Rnd())
            QuestionAntoSynoHomo = ListView5.Items(i)
            ' Level 1 reads prompt sub-items 5, 6 and 7 and expected answer 10.
            OperationFait.Text = QuestionAntoSynoHomo.SubItems(5).Text & QuestionAntoSynoHomo.SubItems(6).Text & QuestionAntoSynoHomo.SubItems(7).Text
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(10).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Enabled = True
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            Reste.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Nombre1.Text = Int(10000 * Rnd())
            Nombre2.Text = Int(100 * Rnd()) + 1
            i = ListView5.Items.Count
            i = Int(i * Rnd())
            QuestionAntoSynoHomo = ListView5.Items(i)
            ' Level 2 reads prompt sub-items 11, 12 and 13 and expected answer 16.
            OperationFait.Text = QuestionAntoSynoHomo.SubItems(11).Text & QuestionAntoSynoHomo.SubItems(12).Text & QuestionAntoSynoHomo.SubItems(13).Text
            Tampon1Ok.Text = QuestionAntoSynoHomo.SubItems(16).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Enabled = True
            Reste.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Counts Chrono down once per tick. At zero it stops the timer, fills in the expected answer
    ''' and both full statements for the level, and marks the round as missed. It then appends a
    ''' result row to ListView1, clears the round's fields and rewrites the whole history file.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick 'controle du temps

        ' Late-bound arithmetic: the text is converted to a number, decremented and stored back as
        ' text. Chrono must hold a numeric string, or this throws InvalidCastException.
        Chrono.Text -= 1
        ' The comparison is numeric, so a countdown started at "30" ends on the 30th tick.
        If Chrono.Text = 0 Then 'si le temps s'est écoulé 
            Timer1.Stop()
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' EnonceFait holds the statement completed with the typed answer, and
                ' ReponseEnonce the same statement completed with the expected one. Level 0 uses
                ' sub-items 2, 1 and 3 as the statement parts.
                EnonceFait.Text = QuestionAntoSynoHomo.SubItems(2).Text & QuestionAntoSynoHomo.SubItems(1).Text & QuestionAntoSynoHomo.SubItems(3).Text & Reponse.Text
                ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(2).Text & QuestionAntoSynoHomo.SubItems(1).Text & QuestionAntoSynoHomo.SubItems(3).Text & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' Level 1 statement parts are sub-items 8, 6 and 9.
                EnonceFait.Text = QuestionAntoSynoHomo.SubItems(8).Text & QuestionAntoSynoHomo.SubItems(6).Text & QuestionAntoSynoHomo.SubItems(9).Text & Reponse.Text
                ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(8).Text & QuestionAntoSynoHomo.SubItems(6).Text & QuestionAntoSynoHomo.SubItems(9).Text & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' Level 2 statement parts are sub-items 14, 12 and 15.
                EnonceFait.Text = QuestionAntoSynoHomo.SubItems(14).Text & QuestionAntoSynoHomo.SubItems(12).Text & QuestionAntoSynoHomo.SubItems(15).Text & Reponse.Text
                ReponseEnonce.Text = QuestionAntoSynoHomo.SubItems(14).Text & QuestionAntoSynoHomo.SubItems(12).Text & QuestionAntoSynoHomo.SubItems(15).Text & ReponseOk.Text
            End If
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' Only Reponse is locked and NiveauFait reopened here; BtnOperation is re-enabled at
            ' the very end, after the row is saved.
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' A timeout records the observation and points from ListView4 row 1.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Time used is start minus remaining. Because Chrono is 0 here, this equals the full
            ' starting value, e.g. "30" - "0" = 30.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
            'on remplie le listview1

            If ListView1.Items.Count = 0 Then
                'Déclarer un variable message une instance  de la classe ListViewItem:
                Dim message As ListViewItem = _
                ListView1.Items.Add(DateDuJour.Text)
                ' The sub-item order fixes the file columns. The item text is DateDuJour, then: 1
                ' NomUtilisateur, 2 MatiereFait, 3 LessonFait, 4 NiveauFait, 5 OperationFait, 6
                ' encrypted Reponse, 7 encrypted ReponseOk, 8 EnonceFait, 9 ReponseEnonce, 10
                ' Observation, 11 Temps, 12 Point, 13 Reste, 14 ResteOk.
                message.SubItems.Add(NomUtilisateur.Text)
                message.SubItems.Add(MatiereFait.Text)
                message.SubItems.Add(LessonFait.Text)
                message.SubItems.Add(NiveauFait.Text)
                message.SubItems.Add(OperationFait.Text)

                ' The typed answer is UTF-8 encoded and DES-encrypted with the same fixed byte
                ' array as both Key and IV. DES accepts only an 8-byte key, so the literal must
                ' encode to exactly 8 bytes or the Key assignment throws.
                Dim rd As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim abcd As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim dsp As New System.Security.Cryptography.DESCryptoServiceProvider
                dsp.Key = abcd
                dsp.IV = abcd
                Dim ct As System.Security.Cryptography.ICryptoTransform = dsp.CreateEncryptor

                ' The provider defaults to CBC mode with PKCS7 padding, so the output is the input
                ' rounded up to the next multiple of 8 bytes. A 5-byte answer gives 8 bytes (12
                ' Base64 characters), and even an empty answer gives one 8-byte block.
                Dim bm As Byte() = ct.TransformFinalBlock(rd, 0, rd.Length)
                reponseCoder = Convert.ToBase64String(bm)

                message.SubItems.Add(reponseCoder)


                ' The expected answer goes through identical encryption, so equal answers produce
                ' equal Base64 strings in columns 6 and 7.
                Dim rd2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim abcd2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim dsp2 As New System.Security.Cryptography.DESCryptoServiceProvider
                dsp2.Key = abcd2
                dsp2.IV = abcd2
                Dim ct2 As System.Security.Cryptography.ICryptoTransform = dsp2.CreateEncryptor

                Dim bm2 As Byte() = ct2.TransformFinalBlock(rd2, 0, rd2.Length)
                reponseOkCoder = Convert.ToBase64String(bm2)

                message.SubItems.Add(reponseOkCoder)


                message.SubItems.Add(EnonceFait.Text)
                message.SubItems.Add(ReponseEnonce.Text)
                message.SubItems.Add(Observation.Text)
                message.SubItems.Add(Temps.Text)
                message.SubItems.Add(Point.Text)
                message.SubItems.Add(Reste.Text)
                message.SubItems.Add(ResteOk.Text)

                ' This only releases the local reference; the item stays in ListView1.
                message = Nothing
            Else
                ' This branch builds the same row as the empty-list branch, so a row is appended
                ' either way, and any column change must be made in both.
                Dim message_1 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                message_1.SubItems.Add(NomUtilisateur.Text)
                message_1.SubItems.Add(MatiereFait.Text)
                message_1.SubItems.Add(LessonFait.Text)
                message_1.SubItems.Add(NiveauFait.Text)
                message_1.SubItems.Add(OperationFait.Text)

                Dim rd As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                Dim abcd As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim dsp As New System.Security.Cryptography.DESCryptoServiceProvider
                dsp.Key = abcd
                dsp.IV = abcd
                Dim ct As System.Security.Cryptography.ICryptoTransform = dsp.CreateEncryptor

                Dim bm As Byte() = ct.TransformFinalBlock(rd, 0, rd.Length)
                reponseCoder = Convert.ToBase64String(bm)

                message_1.SubItems.Add(reponseCoder)


                Dim rd2 As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim abcd2 As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")

                Dim dsp2 As New System.Security.Cryptography.DESCryptoServiceProvider
                dsp2.Key = abcd2
                dsp2.IV = abcd2
                Dim ct2 As System.Security.Cryptography.ICryptoTransform = dsp2.CreateEncryptor

                Dim bm2 As Byte() = ct2.TransformFinalBlock(rd2, 0, rd2.Length)
                reponseOkCoder = Convert.ToBase64String(bm2)

                message_1.SubItems.Add(reponseOkCoder)
                message_1.SubItems.Add(EnonceFait.Text)
                message_1.SubItems.Add(ReponseEnonce.Text)
                message_1.SubItems.Add(Observation.Text)
                message_1.SubItems.Add(Temps.Text)
                message_1.SubItems.Add(Point.Text)
                message_1.SubItems.Add(Reste.Text)
                message_1.SubItems.Add(ResteOk.Text)

                message_1 = Nothing
            End If

            ' Runs only after the row has copied these values, so nothing recorded is lost.
            ' DateDuJour is restamped with the current time for the next row.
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

            ' Opening with this constructor truncates the file, so after the loop it contains
            ' exactly the rows of ListView1, one line each.
            Dim file As New System.IO.StreamWriter(textfile1)
            For Each Item As ListViewItem In ListView1.Items
                ' Fifteen fields are joined with '|' and no escaping, so a '|' inside any field
                ' changes how many parts the line splits into.
                file.WriteLine(Item.Text & "|" & Item.SubItems(1).Text & "|" & Item.SubItems(2).Text & "|" & Item.SubItems(3).Text & "|" & Item.SubItems(4).Text & "|" & Item.SubItems(5).Text & "|" & Item.SubItems(6).Text & "|" & Item.SubItems(7).Text & "|" & Item.SubItems(8).Text & "|" & Item.SubItems(9).Text & "|" & Item.SubItems(10).Text & "|" & Item.SubItems(11).Text & "|" & Item.SubItems(12).Text & "|" & Item.SubItems(13).Text & "|" & Item.SubItems(14).Text)
            Next
            ' Closing flushes the buffered lines and releases the file; without it the file can
            ' stay partial and locked.
            file.Close()
            ' Placed after Reponse.Text is cleared, because that clearing raises
            ' Reponse_TextChanged, which enables BtnReponse.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to Reponse.Text enables BtnReponse, including clearing by the other handlers, so
    ''' code that must leave it disabled sets Enabled after changing the text.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True

    End Sub


End Class
