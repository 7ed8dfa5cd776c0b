Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Partial Public Class PrimaireDevoirSoustraction
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads a pipe-delimited text file into ListView16 and returns True when the read finishes.
    ''' Each line becomes one row: its first field is the row text and the remaining fields become
    ''' subitems. Any exception, including one from opening a path that cannot be read, is swallowed
    ''' and gives False. Rows are appended, so a second call adds duplicates rather than replacing
    ''' earlier rows.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                Optional ByVal sSeperator As String = "|") As Boolean

        Dim tStr() As String, tArrayList As New ArrayList
        Dim bOK As Boolean = False
        Dim tItem As ListViewItem
        Dim sFile As StreamReader
        Dim tLine As String

        Try
            tLine = ""
            ' An empty path argument falls back to the textfile16 field. Nothing is substituted
            ' for a path that is merely wrong.
            If Len(sPath) = 0 Then
                sPath = Me.textfile16

            End If

            ' The separator argument is overwritten here, so splitting is on "|" whatever the
            ' caller passes.
            sSeperator = "|"

            ' The reader is opened before the existence check. A missing file makes this
            ' constructor throw, so control goes straight to the Catch and the function returns
            ' False.
            sFile = New StreamReader(sPath)

            If File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                ' a loop which loops over all lines
                Do
                    ' reads a line
                    tLine = sFile.ReadLine()
                    If tLine IsNot Nothing Then
                        ' else seperate every entry with the sSeperator, here |, and add it to the array
                        tStr = tLine.Split(CType(sSeperator, Char))
                        tItem = New ListViewItem(tStr)
                        ListView16.Items.Add(tItem)
                    End If

                Loop While tLine IsNot Nothing

                sFile.Close()
            End If
            ' Reached only if nothing above threw. An empty file still returns True and adds no
            ' rows.
            bOK = True

        Catch ex As Exception

        End Try

        Return bOK

    End Function
    ''' <summary>
    ''' Starts a new subtraction question for the chosen level (0, 1 or 2). It draws two numbers,
    ''' picks one random row from each question list, builds the prompt and resets the answer area.
    ''' It disables the level selector and both buttons, so another question cannot be started until
    ''' BtnReponse_Click re-enables the selector. Every list indexed with Items.Item (ListView5 to
    ''' ListView12 and ListView16) must hold at least one row, otherwise the call throws.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        ' Level 0: a is 0 to 9 and b is 10 to 59. The two numbers are b+a and b-a, so their
        ' difference is always 2a (0 to 18) and the second number is at least 1.
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' Row 0, column 2 of ListView4 holds the starting value for the chrono. The same cell
            ' is read again in BtnReponse_Click to compute Temps.
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            ' Rnd returns a value in [0, 1), so Int(10 * Rnd()) is 0 to 9. Worked example: a = 4
            ' and b = 30 show 34 and 26, and the expected answer is 8.
            Dim a As Integer = Int(10 * (Rnd() + 0))
            Dim b As Integer = Int(50 * (Rnd() + 0)) + 10
            Nombre1.Text = b + a
            Nombre2.Text = b - a

            ' The counts are turned into random row indices below. Int(count * Rnd()) lies between
            ' 0 and count - 1, so each pick is a valid index whenever the list is not empty.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            ' The local a is reused here as the ListView8 index. This is safe only because Nombre1
            ' and Nombre2 were already filled from it above.
            a = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            ' o, q and r use count - 1, so their range is 0 to count - 2. None of the three
            ' indexes a list in this handler.
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            a = Int(a * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            ' These selections stay in the shared fields. BtnReponse_Click reads
            ' QuestionSoustraction and QuestionSoustractionN3 from them later to build the
            ' statements, so they must not change between the two handlers.
            QuestionAddition = ListView5.Items.Item(i)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(a)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(p)
            QuestionDivision = ListView11.Items.Item(m)
            QuestionDivisionN3 = ListView12.Items.Item(n)
            Nom = ListView16.Items.Item(u)
            ' At level 0 the prompt is column 0 of the picked ListView5 row followed by "n1 - n2".
            OperationFait.Text = QuestionAddition.SubItems.Item(0).Text & Nombre1.Text & " - " & Nombre2.Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            Reponse.Enabled = True
            ' Both buttons start disabled, so nothing in this handler lets the answer be submitted
            ' right away.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' Locking the selector keeps the level fixed until the answer is checked, because
            ' BtnReponse_Click branches on the same SelectedIndex.
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            ' Level 1: a is 0 to 49 and b is 50 to 1049. The difference is again 2a (0 to 98), and
            ' the smaller number is at least 1.
            Dim a As Integer = Int(50 * (Rnd() + 0))
            Dim b As Integer = Int(1000 * (Rnd() + 0)) + 50
            Nombre1.Text = b + a
            Nombre2.Text = b - a

            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            a = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            a = Int(a * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            QuestionAddition = ListView5.Items.Item(i)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(a)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(p)
            QuestionDivision = ListView11.Items.Item(m)
            QuestionDivisionN3 = ListView12.Items.Item(n)
            Nom = ListView16.Items.Item(u)
            ' The level 1 prompt weaves the numbers between columns 1, 2 and 3 of the picked
            ' ListView9 row. That row must therefore have at least four columns.
            OperationFait.Text = QuestionSoustraction.SubItems.Item(1).Text & Nombre1.Text & QuestionSoustraction.SubItems.Item(2).Text & _
                Nombre2.Text & QuestionSoustraction.SubItems.Item(3).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text
            Randomize()
            ' Level 2: a is 50 to 99 and b is 100 to 10099. The answer 2a is always between 100
            ' and 198, and the smaller number is at least 1.
            Dim a As Integer = Int(50 * (Rnd() + 0)) + 50
            Dim b As Integer = Int(10000 * (Rnd() + 0)) + 100
            Nombre1.Text = b + a
            Nombre2.Text = b - a

            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            a = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            a = Int(a * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            QuestionAddition = ListView5.Items.Item(i)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(a)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(p)
            QuestionDivision = ListView11.Items.Item(m)
            QuestionDivisionN3 = ListView12.Items.Item(n)
            Nom = ListView16.Items.Item(u)
            ' The level 2 prompt starts with column 0 of the picked ListView16 row, then weaves
            ' the numbers between columns 0, 1 and 2 of the ListView10 row.
            OperationFait.Text = Nom.SubItems.Item(0).Text & QuestionSoustractionN3.SubItems.Item(0).Text & Nombre1.Text & _
                QuestionSoustractionN3.SubItems.Item(1).Text & Nombre2.Text & _
                QuestionSoustractionN3.SubItems.Item(2).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Checks the typed answer, shows the result and appends one 15-column record to ListView1. It
    ''' then clears the inputs and rewrites textfile1 with every row of ListView1. It depends on
    ''' Niveau_SelectedIndexChanged having set Nombre1, Nombre2 and the picked question rows for the
    ''' same SelectedIndex.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        ' The expected answer is recomputed from the displayed numbers, for example Int("34") -
        ' Int("26") gives "8".
        ReponseOk.Text = Int(Nombre1.Text) - Int(Nombre2.Text)
        If NiveauFait.SelectedIndex = 0 Then
            EnonceFait.Text = Nombre1.Text & " - " & Nombre2.Text & " = " & Reponse.Text
            ReponseEnonce.Text = Nombre1.Text & " - " & Nombre2.Text & " = " & ReponseOk.Text
        End If
        If NiveauFait.SelectedIndex = 1 Then
            ' The level 1 statements use column 4 as a prefix and column 5 as the suffix after
            ' each number. The ListView9 row must therefore have at least six columns.
            EnonceFait.Text = QuestionSoustraction.SubItems.Item(4).Text & Nombre1.Text & QuestionSoustraction.SubItems.Item(5).Text & " - " & _
            Nombre2.Text & QuestionSoustraction.SubItems.Item(5).Text & " = " & Reponse.Text & QuestionSoustraction.SubItems.Item(5).Text
            ReponseEnonce.Text = QuestionSoustraction.SubItems.Item(4).Text & Nombre1.Text & QuestionSoustraction.SubItems.Item(5).Text & _
                " - " & Nombre2.Text & QuestionSoustraction.SubItems.Item(5).Text & " = " & ReponseOk.Text & _
                QuestionSoustraction.SubItems.Item(5).Text
        End If
        If NiveauFait.SelectedIndex = 2 Then
            ' The level 2 statements use columns 3 and 4 of the ListView10 row in the same way.
            EnonceFait.Text = QuestionSoustractionN3.SubItems.Item(3).Text & Nombre1.Text & _
                QuestionSoustractionN3.SubItems.Item(4).Text & " - " & Nombre2.Text & _
                QuestionSoustractionN3.SubItems.Item(4).Text & " = " & Reponse.Text & QuestionSoustractionN3.SubItems.Item(4).Text
            ReponseEnonce.Text = QuestionSoustractionN3.SubItems.Item(3).Text & Nombre1.Text & _
                QuestionSoustractionN3.SubItems.Item(4).Text & " - " & Nombre2.Text & _
                QuestionSoustractionN3.SubItems.Item(4).Text & " = " & ReponseOk.Text & QuestionSoustractionN3.SubItems.Item(4).Text
        End If
        ' The comparison is between plain strings, so "08" or " 8" counts as wrong when the answer
        ' is 8. This block and the next one are exact opposites, so exactly one of them runs.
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
            ' On success, row 0 of ListView4 supplies the observation (column 0) and the points
            ' (column 1). On failure, the next block uses row 1 instead.
            Observation.Text = ListView4.Items.Item(0).SubItems.Item(0).Text
            Point.Text = ListView4.Items.Item(0).SubItems.Item(1).Text
            ' Temps is the starting value from row 0, column 2 minus the current chrono text. The
            ' failure branch also reads row 0 here, so both outcomes measure from the same start.
            Temps.Text = CDbl(ListView4.Items.Item(0).SubItems.Item(2).Text) - Chrono.Text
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
            Observation.Text = ListView4.Items.Item(1).SubItems.Item(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems.Item(1).Text
            Temps.Text = CDbl(ListView4.Items.Item(0).SubItems.Item(2).Text) - Chrono.Text
        End If
        Dim SW As StreamWriter
        Dim item6 As ListViewItem
        ' Both branches build an identical row. Its columns are: date, user, subject, lesson,
        ' level, prompt, encrypted answer, encrypted expected answer, statement with the typed
        ' answer, statement with the correct answer, observation, time, points, Reponse2 and
        ' Reponse2Ok.
        If ListView1.Items.Count = 0 Then
            item6 = ListView1.Items.Add(DateDuJour.Text)
            item6.SubItems.Add(NomUtilisateur.Text)
            item6.SubItems.Add(MatiereFait.Text)
            item6.SubItems.Add(LessonFait.Text)
            item6.SubItems.Add(NiveauFait.Text)
            item6.SubItems.Add(OperationFait.Text)
            ' The typed answer is encrypted with DES in its default mode and padding, then stored
            ' as Base64. DES needs an 8-byte key, and the 8-character ASCII text gives exactly 8
            ' UTF-8 bytes, which serve as both the key and the IV.
            Dim texteReponse As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim clefTexteReponse As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desTexteReponse As New System.Security.Cryptography.DESCryptoServiceProvider
            desTexteReponse.Key = clefTexteReponse
            desTexteReponse.IV = clefTexteReponse
            Dim tReponse As System.Security.Cryptography.ICryptoTransform = desTexteReponse.CreateEncryptor
            Dim textecrypteReponse As Byte() = tReponse.TransformFinalBlock(texteReponse, 0, texteReponse.Length)
            ' Because the padding fills whole 8-byte blocks, an empty answer still encrypts to one
            ' block, which is 12 Base64 characters.
            reponseCoder = System.Convert.ToBase64String(textecrypteReponse)
            item6.SubItems.Add(reponseCoder)
            Dim texteReponseOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim clefTexteReponseOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desTexteReponseOk As New System.Security.Cryptography.DESCryptoServiceProvider
            desTexteReponseOk.Key = clefTexteReponseOk
            desTexteReponseOk.IV = clefTexteReponseOk
            Dim tReponseOk As System.Security.Cryptography.ICryptoTransform = desTexteReponseOk.CreateEncryptor
            Dim textecrypteReponseOk As Byte() = tReponseOk.TransformFinalBlock(texteReponseOk, 0, texteReponseOk.Length)
            reponseOkCoder = System.Convert.ToBase64String(textecrypteReponseOk)
            item6.SubItems.Add(reponseOkCoder)
            item6.SubItems.Add(EnonceFait.Text)
            item6.SubItems.Add(ReponseEnonce.Text)
            item6.SubItems.Add(Observation.Text)
            item6.SubItems.Add(Temps.Text)
            item6.SubItems.Add(Point.Text)
            item6.SubItems.Add(Reponse2.Text)
            item6.SubItems.Add(Reponse2Ok.Text)
            item6 = Nothing
        Else
            ' This branch is identical to the one above. Both add the row at the end of ListView1.
            Dim item7 As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
            item7.SubItems.Add(NomUtilisateur.Text)
            item7.SubItems.Add(MatiereFait.Text)
            item7.SubItems.Add(LessonFait.Text)
            item7.SubItems.Add(NiveauFait.Text)
            item7.SubItems.Add(OperationFait.Text)
            Dim texteReponse As Byte() = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
            Dim clefTexteReponse As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desTexteReponse As New System.Security.Cryptography.DESCryptoServiceProvider
            desTexteReponse.Key = clefTexteReponse
            desTexteReponse.IV = clefTexteReponse
            Dim tReponse As System.Security.Cryptography.ICryptoTransform = desTexteReponse.CreateEncryptor
            Dim textecrypteReponse As Byte() = tReponse.TransformFinalBlock(texteReponse, 0, texteReponse.Length)
            reponseCoder = System.Convert.ToBase64String(textecrypteReponse)
            item7.SubItems.Add(reponseCoder)
            Dim texteReponseOk As Byte() = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
            Dim clefTexteReponseOk As Byte() = System.Text.Encoding.UTF8.GetBytes("abcde123")
            Dim desTexteReponseOk As New System.Security.Cryptography.DESCryptoServiceProvider
            desTexteReponseOk.Key = clefTexteReponseOk
            desTexteReponseOk.IV = clefTexteReponseOk
            Dim tReponseOk As System.Security.Cryptography.ICryptoTransform = desTexteReponseOk.CreateEncryptor
            Dim textecrypteReponseOk As Byte() = tReponseOk.TransformFinalBlock(texteReponseOk, 0, texteReponseOk.Length)
            reponseOkCoder = System.Convert.ToBase64String(textecrypteReponseOk)
            item7.SubItems.Add(reponseOkCoder)
            item7.SubItems.Add(EnonceFait.Text)
            item7.SubItems.Add(ReponseEnonce.Text)
            item7.SubItems.Add(Observation.Text)
            item7.SubItems.Add(Temps.Text)
            item7.SubItems.Add(Point.Text)
            item7.SubItems.Add(Reponse2.Text)
            item7.SubItems.Add(Reponse2Ok.Text)
            item7 = Nothing
        End If
        ' The date and user are refreshed only after the row is added. Each record therefore
        ' carries the values that were current when the previous answer was checked, or the
        ' initial ones for the first answer.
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
        ' The StreamWriter overwrites textfile1 and rewrites every row, not just the new one. A
        ' field containing "|" would shift the columns when the file is split on "|" again.
        SW = New StreamWriter(textfile1)
        For Each itemLigne As ListViewItem In ListView1.Items
            ' Subitems 1 to 14 are read, so every row in ListView1, including rows loaded from the
            ' file, needs at least 15 columns or this loop throws.
            SW.WriteLine(itemLigne.Text & "|" & itemLigne.SubItems.Item(1).Text & "|" & itemLigne.SubItems.Item(2).Text & "|" _
                             & itemLigne.SubItems.Item(3).Text & "|" & itemLigne.SubItems.Item(4).Text & "|" _
                             & itemLigne.SubItems.Item(5).Text & "|" & itemLigne.SubItems.Item(6).Text & "|" _
                             & itemLigne.SubItems.Item(7).Text & "|" & itemLigne.SubItems.Item(8).Text & "|" _
                             & itemLigne.SubItems.Item(9).Text & "|" & itemLigne.SubItems.Item(10).Text & "|" _
                             & itemLigne.SubItems.Item(11).Text & "|" & itemLigne.SubItems.Item(12).Text & "|" _
                             & itemLigne.SubItems.Item(13).Text & "|" & itemLigne.SubItems.Item(14).Text)
        Next
        SW.Close()
        ' Disabled again so the same question cannot be submitted twice. A new question comes from
        ' choosing a level, which the success and failure blocks above re-enabled.
        BtnReponse.Enabled = False
    End Sub
End Class
