Partial Public Class PrimaireDevoirSoustraction
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts one timed question for the level picked in NiveauFait. It draws two numbers whose
    ''' difference is the expected answer and picks a random row from each question list. It then
    ''' builds the question text in OperationFait and locks the level list until Timer1_Tick ends
    ''' the round. The three level blocks are separate If statements, so with nothing selected
    ''' (SelectedIndex -1) none of them runs and the click does nothing.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If NiveauFait.SelectedIndex = 0 Then ' niveau ' assez facile soustraction 
            ' The timer starts before Chrono is set, which works because Tick runs on the UI
            ' thread only after this handler returns. The start value is the third field of the
            ' first row of ListView4 and must be a whole number, since Timer1_Tick subtracts one
            ' from it on each tick.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems.Item(2).Text
            Dim f As Integer
            Dim g As Integer
            ' Randomize seeds Rnd from the system timer, so each click gives a different sequence.
            Randomize()
            ' f is 0 to 9 and g is 10 to 59, so Nombre2 = g - f is at least 1 and the answer
            ' Nombre1 - Nombre2 is 2f; f = 3, g = 20 gives 23 - 17 = 6.
            f = Int(10 * (Rnd() + 0))
            g = Int(50 * (Rnd() + 0)) + 10
            ' The Integer sums become decimal strings when assigned to Text.
            Nombre1.Text = g + f
            Nombre2.Text = g - f
            ' Each index is drawn as Int(count * Rnd()), and Rnd returns a value from 0 up to but
            ' not including 1, so the result runs from 0 to count - 1 (0 to 3 for four rows). An
            ' empty list gives 0, and indexing it throws ArgumentOutOfRangeException.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            ' f is no longer needed for the numbers, so it is reused as the ListView8 row index
            ' and the field k keeps its earlier value.
            f = ListView8.Items.Count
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
            f = Int(f * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            ' These fields keep the drawn rows after the handler ends, and Timer1_Tick reads
            ' QuestionSoustraction and QuestionSoustractionN3 again to build the statements.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(f)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)
            ' At this level only the first field of the drawn addition row is used, as a prefix
            ' before "Nombre1 - Nombre2".
            OperationFait.Text = QuestionAddition.SubItems.Item(0).Text & Nombre1.Text & " - " & Nombre2.Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            ' BtnReponse was disabled above, but clearing Reponse raises Reponse_TextChanged when
            ' the box held text, which enables BtnReponse again. If the box was already empty,
            ' BtnReponse stays disabled until the pupil types.
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems.Item(2).Text
            Dim f As Integer
            Dim g As Integer
            Randomize()
            ' At this level f is 0 to 49 and g is 50 to 1049, so Nombre2 is at least 1; f = 10, g
            ' = 300 gives 310 - 290 = 20.
            f = Int(50 * (Rnd() + 0))
            g = Int(1000 * (Rnd() + 0)) + 50
            Nombre1.Text = g + f
            Nombre2.Text = g - f
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            f = ListView8.Items.Count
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
            f = Int(f * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(f)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)
            ' Fields 1 to 3 of the drawn row surround the two numbers, so each line of
            ' QuestionSoustraction.txt needs at least four fields here and six for Timer1_Tick.
            OperationFait.Text = QuestionSoustraction.SubItems.Item(1).Text & Nombre1.Text & QuestionSoustraction.SubItems.Item(2).Text & _
            Nombre2.Text & QuestionSoustraction.SubItems.Item(3).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems.Item(2).Text
            Dim f As Integer
            Dim g As Integer
            Randomize()
            ' f is 50 to 99 and g is 100 to 10099, so Nombre2 is at least 1 and the answer 2f runs
            ' from 100 to 198.
            f = Int(50 * (Rnd() + 0)) + 50
            g = Int(10000 * (Rnd() + 0)) + 100
            Nombre1.Text = g + f
            Nombre2.Text = g - f
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            f = ListView8.Items.Count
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
            f = Int(f * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(f)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)
            ' The text starts with the first field of the drawn Nom row, then places fields 0 to 2
            ' of the QuestionSoustractionN3 row around the numbers. Timer1_Tick later reads fields
            ' 3 and 4 of that row, so QuestionSoustractionN3.txt lines need five fields.
            OperationFait.Text = Nom.SubItems.Item(0).Text & QuestionSoustractionN3.SubItems.Item(0).Text & Nombre1.Text & _
            QuestionSoustractionN3.SubItems.Item(1).Text & Nombre2.Text & QuestionSoustractionN3.SubItems.Item(2).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Counts Chrono down on each tick and, when it reaches zero, closes the round. It fills the
    ''' result fields from ListView4, builds the pupil's statement and the correct one, and adds one
    ''' row to ListView1. It then rewrites textfile1 with every row and enables BtnOperation for the
    ''' next question.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number by late binding, lowered by one and stored back as
        ' text, so "30" becomes "29"; text that isn't numeric throws InvalidCastException.
        Chrono.Text -= 1
        ' The string is compared as a number, so "0" matches.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Observation and Point come from the first two fields of the second row of ListView4,
            ' so OptionResultat.txt needs at least two lines.
            Observation.Text = ListView4.Items(1).SubItems.Item(0).Text
            Point.Text = ListView4.Items(1).SubItems.Item(1).Text
            ' Chrono is zero on this path, so Temps is the full starting value, for example 30 - 0
            ' = 30.
            Temps.Text = ListView4.Items(0).SubItems.Item(2).Text - Chrono.Text
            ' Val reads the leading number of each text, so 23 and 17 give "6", the value the
            ' pupil should have typed.
            ReponseOk.Text = Val(Nombre1.Text) - Val(Nombre2.Text)
            ' Replaces the question text from BtnOperation_Click with the bare operation, using
            ' Signe as the operator.
            OperationFait.Text = Nombre1.Text & " " & Signe.Text & " " & Nombre2.Text
            If NiveauFait.SelectedIndex = 0 Then
                ' EnonceFait holds the statement with the pupil's answer and ReponseEnonce the
                ' same statement with the correct one, so the two differ only after "=".
                EnonceFait.Text = Nombre1.Text & " - " & Nombre2.Text & " = " & Reponse.Text
                ReponseEnonce.Text = Nombre1.Text & " - " & Nombre2.Text & " = " & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ' Field 4 of the row is a prefix and field 5 follows each number and the result;
                ' with field 4 "A" and field 5 "u" this gives "A23u - 17u = 6u".
                EnonceFait.Text = QuestionSoustraction.SubItems.Item(4).Text & Nombre1.Text & QuestionSoustraction.SubItems.Item(5).Text & " - " & _
                Nombre2.Text & QuestionSoustraction.SubItems.Item(5).Text & " = " & Reponse.Text & QuestionSoustraction.SubItems.Item(5).Text
                ReponseEnonce.Text = QuestionSoustraction.SubItems.Item(4).Text & Nombre1.Text & QuestionSoustraction.SubItems.Item(5).Text & " - " & _
                Nombre2.Text & QuestionSoustraction.SubItems.Item(5).Text & " = " & ReponseOk.Text & QuestionSoustraction.SubItems.Item(5).Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ' Same pattern as level 1, but with fields 3 and 4 of the QuestionSoustractionN3
                ' row.
                EnonceFait.Text = QuestionSoustractionN3.SubItems.Item(3).Text & Nombre1.Text & QuestionSoustractionN3.SubItems.Item(4).Text & " - " & _
                Nombre2.Text & QuestionSoustractionN3.SubItems.Item(4).Text & " = " & Reponse.Text & QuestionSoustractionN3.SubItems.Item(4).Text
                ReponseEnonce.Text = QuestionSoustractionN3.SubItems.Item(3).Text & Nombre1.Text & QuestionSoustractionN3.SubItems.Item(4).Text & " - " & _
                 Nombre2.Text & QuestionSoustractionN3.SubItems.Item(4).Text & " = " & ReponseOk.Text & QuestionSoustractionN3.SubItems.Item(4).Text
            End If
            ' Both branches add the same 15-column row: the date text, then 14 subitems in the
            ' order the writer below saves them.
            If ListView1.Items.Count = 0 Then
                Dim x As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                x.SubItems.Add(NomUtilisateur.Text)
                x.SubItems.Add(MatiereFait.Text)
                x.SubItems.Add(LessonFait.Text)
                x.SubItems.Add(NiveauFait.Text)
                x.SubItems.Add(OperationFait.Text)

            
                ' cryptage de la réponse de l'élève
                Dim DuTexteEnByte1() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                ' DES takes an 8-byte key and IV, and this literal is 8 ASCII characters, so UTF-8
                ' gives exactly 8 bytes, which are used for both.
                Dim cleEnByte1() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim objDesCryptoServiceProv1 As New System.Security.Cryptography.DESCryptoServiceProvider()
                objDesCryptoServiceProv1.Key = cleEnByte1
                objDesCryptoServiceProv1.IV = cleEnByte1
                Dim Encrypteur1 As System.Security.Cryptography.ICryptoTransform = objDesCryptoServiceProv1.CreateEncryptor()
                ' With the default CBC mode and PKCS7 padding, the output is rounded up to the
                ' next multiple of 8 bytes, so a one-digit or empty answer gives one 8-byte block.
                Dim ResulCrypt1() As Byte = Encrypteur1.TransformFinalBlock(DuTexteEnByte1, 0, DuTexteEnByte1.Length)
                ' Base64 uses only letters, digits, "+", "/" and "=", so the coded value never
                ' contains the "|" that separates saved fields; 8 bytes become 12 characters.
                reponseCoder = Convert.ToBase64String(ResulCrypt1)
                x.SubItems.Add(reponseCoder)

                ' cryptage de la réponse juste
                Dim DuTexteEnByte2() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cleEnByte2() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim objDesCryptoServiceProv2 As New System.Security.Cryptography.DESCryptoServiceProvider()
                objDesCryptoServiceProv2.Key = cleEnByte2
                objDesCryptoServiceProv2.IV = cleEnByte2
                Dim Encrypteur2 As System.Security.Cryptography.ICryptoTransform = objDesCryptoServiceProv2.CreateEncryptor()
                Dim ResulCrypt2() As Byte = Encrypteur2.TransformFinalBlock(DuTexteEnByte2, 0, DuTexteEnByte2.Length)
                reponseOkCoder = Convert.ToBase64String(ResulCrypt2)
                x.SubItems.Add(reponseOkCoder)

                ' These texts are saved as they are, so none of them may contain "|" if the saved
                ' line is to split back into the same 15 fields.
                x.SubItems.Add(EnonceFait.Text)
                x.SubItems.Add(ReponseEnonce.Text)
                x.SubItems.Add(Observation.Text)
                x.SubItems.Add(Temps.Text)
                x.SubItems.Add(Point.Text)
                x.SubItems.Add(Reponse2.Text)
                x.SubItems.Add(Reponse2Ok.Text)
                x = Nothing
            Else

                Dim x As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
                x.SubItems.Add(NomUtilisateur.Text)
                x.SubItems.Add(MatiereFait.Text)
                x.SubItems.Add(LessonFait.Text)
                x.SubItems.Add(NiveauFait.Text)
                x.SubItems.Add(OperationFait.Text)
                ' cryptage de la réponse de l'élève
                Dim DuTexteEnByte1() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes(Reponse.Text)
                Dim cleEnByte1() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim objDesCryptoServiceProv1 As New System.Security.Cryptography.DESCryptoServiceProvider()
                objDesCryptoServiceProv1.Key = cleEnByte1
                objDesCryptoServiceProv1.IV = cleEnByte1
                Dim Encrypteur1 As System.Security.Cryptography.ICryptoTransform = objDesCryptoServiceProv1.CreateEncryptor()
                Dim ResulCrypt1() As Byte = Encrypteur1.TransformFinalBlock(DuTexteEnByte1, 0, DuTexteEnByte1.Length)
                reponseCoder = Convert.ToBase64String(ResulCrypt1)
                x.SubItems.Add(reponseCoder)

                ' cryptage de la réponse juste
                Dim DuTexteEnByte2() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes(ReponseOk.Text)
                Dim cleEnByte2() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes("abcde123")
                Dim objDesCryptoServiceProv2 As New System.Security.Cryptography.DESCryptoServiceProvider()
                objDesCryptoServiceProv2.Key = cleEnByte2
                objDesCryptoServiceProv2.IV = cleEnByte2
                Dim Encrypteur2 As System.Security.Cryptography.ICryptoTransform = objDesCryptoServiceProv2.CreateEncryptor()
                Dim ResulCrypt2() As Byte = Encrypteur2.TransformFinalBlock(DuTexteEnByte2, 0, DuTexteEnByte2.Length)
                reponseOkCoder = Convert.ToBase64String(ResulCrypt2)
                x.SubItems.Add(reponseOkCoder)


                x.SubItems.Add(EnonceFait.Text)
                x.SubItems.Add(ReponseEnonce.Text)
                x.SubItems.Add(Observation.Text)
                x.SubItems.Add(Temps.Text)
                x.SubItems.Add(Point.Text)
                x.SubItems.Add(Reponse2.Text)
                x.SubItems.Add(Reponse2Ok.Text)
                x = Nothing
            End If

            ' remettre a néant avant la suite
            DateDuJour.Text = Date.Now
            NomUtilisateur.Text = Identification.Login.Text
            OperationFait.Text = ""
            ' Clearing Reponse raises Reponse_TextChanged when it held text, which enables
            ' BtnReponse until the line near the end of this block disables it.
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""
            Observation.Text = ""
            Point.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

            ' The StreamWriter replaces textfile1 and writes every row of ListView1, including
            ' those loaded at startup, so the file grows by one line per finished round. Each row
            ' needs at least 15 columns, or SubItems.Item(14) throws ArgumentOutOfRangeException.
            Dim writer As New System.IO.StreamWriter(textfile1)
            For Each it As ListViewItem In ListView1.Items
                writer.WriteLine(it.Text & "|" & it.SubItems.Item(1).Text & "|" & it.SubItems.Item(2).Text & "|" & it.SubItems.Item(3).Text & "|" & _
                                 it.SubItems.Item(4).Text & "|" & it.SubItems.Item(5).Text & "|" & it.SubItems.Item(6).Text & "|" & it.SubItems.Item(7).Text & "|" & _
                                 it.SubItems.Item(8).Text & "|" & it.SubItems.Item(9).Text & "|" & it.SubItems.Item(10).Text & "|" & it.SubItems.Item(11).Text & "|" & _
                                 it.SubItems.Item(12).Text & "|" & it.SubItems.Item(13).Text & "|" & it.SubItems.Item(14).Text)
            Next

            writer.Close()
            BtnReponse.Enabled = False
            ' BtnOperation is enabled again only here, so a new question can start only after the
            ' countdown has ended.
            BtnOperation.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Any change to the answer, including clearing it from code, enables BtnReponse.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

End Class
