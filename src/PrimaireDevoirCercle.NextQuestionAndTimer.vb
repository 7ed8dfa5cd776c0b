Imports System.IO
Imports System.Text
Imports System.Security.Cryptography


Partial Public Class PrimaireDevoirCercle
    Inherits System.Windows.Forms.Form

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Shows the expected answer once the question ends; Timer1_Tick copies it from Tampon1Ok, so
    ''' it is logged and encrypted next to the learner's answer.
    ''' </summary>
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives the elapsed time: the time limit read from ListView4 minus what is left on Chrono.
    ''' </summary>
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds the expected answer of the current question as text with its unit; BtnOperation_Click
    ''' fills it and keeps it hidden, and it is the only source ReponseOk is filled from.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Row indices drawn at random in BtnOperation_Click, one per list view; each is a row count
    ''' scaled by Rnd, which returns values from 0 up to but not including 1.
    ''' </summary>
    Dim i As Integer
    Dim z As Integer
    Dim p As Integer
    Dim q As Integer
    Dim k As Integer
    Dim m As Integer
    Dim n As Integer
    Dim o As Integer
    Dim x As Integer

    Dim u As Integer

    'Déclarer Variables question operatoire
 
    Dim reponseCoder As String
    ''' <summary>
    ''' Base64 text of the DES-encrypted expected answer, stored in the results row next to
    ''' reponseCoder.
    ''' </summary>
    Dim reponseOkCoder As String


    ''' <summary>
    ''' Geometry values of the current question; Timer1_Tick reuses rayon, diametre and pi to
    ''' rebuild the worked statement, so they must keep the values set when the question was drawn.
    ''' </summary>
    Dim peri As Double
    Dim rayon As Double
    Dim diametre As Double
    Dim pi As Double

    ''' <summary>
    ''' Draws a new circle question for the level chosen in NiveauFait, starts the countdown and
    ''' resets the answer area; the three level branches differ only in which value becomes the
    ''' expected answer and which QuestionCercle columns frame the question text.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        'niveau 1
        If NiveauFait.SelectedIndex = 0 Then

            ' The countdown starts before Chrono is loaded; the first Tick comes only after one
            ' timer interval, so Chrono already holds the limit by then.
            Timer1.Start()
            ' Time limit read from the third column of the first ListView4 row; Timer1_Tick
            ' subtracts one per tick and treats zero as time over.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            ' Reseeds Rnd from the system timer so each question draws a new sequence.
            Randomize()
            ' The radius is a whole number from 5 to 1004; for example, Rnd 0.2 gives Int(200) + 5
            ' = 205, so the diameter is 410, the perimeter is 410 × 3.14 and the area is 205 × 205
            ' × 3.14, about 131958.5.
            rayon = Int(1000 * (Rnd() + 0)) + 5
            ' Pi is fixed at 3.14, so every expected value uses that two-decimal pi rather than
            ' Math.PI.
            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            ' At level 1 the expected answer is the diameter followed by the unit, for example
            ' 410m for radius 205; the number is turned into text with the current culture's
            ' format.
            surface = rayon * rayon * pi
            '******************************************

            Tampon1Ok.Text = diametre & "m"
            '******************************************
            i = ListView5.Items.Count - 1

            ' Unlike most counts here, this one is not reduced by one, so Int(y * Rnd) can reach
            ' every row from 0 to Count − 1; with 4 rows and Rnd 0.9 it gives Int(3.6) = 3, the
            ' last row.
            y = ListView6.Items.Count

            z = ListView7.Items.Count - 1

            Dim k As Integer
            k = ListView8.Items.Count - 1

            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1

            m = ListView11.Items.Count - 1

            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1

            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count

            u = ListView16.Items.Count - 1

            ' With Count − 1 as the factor, these draws range from 0 to Count − 2; for 5 rows and
            ' Rnd 0.99, Int(4 × 0.99) = 3.
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))

            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))

            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))

            u = Int(u * (Rnd() + 0))

            '##################################################
            QuestionCercle = ListView6.Items(y)


            ' The random name row supplies the opening words of the question; r, like y, comes
            ' from the full count, so any row can be picked.
            Nom = ListView15.Items(r)

            ' Builds the question from the name, column 7 of the question row, the radius with its
            ' unit and column 8; level 2 uses columns 0 and 1 instead, and level 3 uses columns 0
            ' and 4.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionCercle.SubItems(7).Text & rayon & "m" & QuestionCercle.SubItems(8).Text

            ' Hides every result indicator from the previous question and locks NiveauFait and
            ' BtnOperation, so the level cannot change while the countdown runs.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            ' BtnReponse stays off until Reponse_TextChanged sees the learner type.
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Chrono.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False

            ' Clears the previous answers so the new question starts blank.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""

        End If

        'niveau 2
        If NiveauFait.SelectedIndex = 1 Then

            ' Level 2 asks for the perimeter: it makes the same draws as level 1, but Tampon1Ok
            ' receives diameter × 3.14, for example 410 × 3.14 for radius 205.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            rayon = Int(1000 * (Rnd() + 0)) + 5
            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi
            '******************************************

            Tampon1Ok.Text = peri & "m"
            '******************************************
            i = ListView5.Items.Count - 1

            y = ListView6.Items.Count

            z = ListView7.Items.Count - 1

            k = ListView8.Items.Count - 1

            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1

            m = ListView11.Items.Count - 1

            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1

            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count

            u = ListView16.Items.Count - 1

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))

            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))

            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))

            u = Int(u * (Rnd() + 0))

            '##################################################
            QuestionCercle = ListView6.Items(y)


            Nom = ListView15.Items(r)

            OperationFait.Text = Nom.SubItems(0).Text & QuestionCercle.SubItems(0).Text & rayon & "m" & QuestionCercle.SubItems(1).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            Reponse2.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""

            ' Levels 2 and 3 also clear Reponse2Ok, which level 1 leaves as it is.
            Reponse2Ok.Text = ""
        End If


        'niveau 3
        If NiveauFait.SelectedIndex = 2 Then

            ' Level 3 asks for the area, rayon × rayon × 3.14, written with the unit m².
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            rayon = Int(1000 * (Rnd() + 0)) + 5
            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi
            '******************************************

            Tampon1Ok.Text = surface & "m²"

            '******************************************
            i = ListView5.Items.Count - 1

            y = ListView6.Items.Count

            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1

            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1

            m = ListView11.Items.Count - 1

            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1

            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count

            u = ListView16.Items.Count - 1

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))

            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))

            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))

            u = Int(u * (Rnd() + 0))

            '##################################################
            QuestionCercle = ListView6.Items(y)


            Nom = ListView15.Items(r)

            OperationFait.Text = Nom.SubItems(0).Text & QuestionCercle.SubItems(0).Text & rayon & "m" & QuestionCercle.SubItems(4).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            Reponse2.Visible = False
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
    End Sub

    ''' <summary>
    ''' Counts Chrono down by one per tick; at zero it scores the question as failed, shows the
    ''' worked statement and the correct answer, appends a row to ListView1 and rewrites textfile1
    ''' with the whole list.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds text; the subtraction converts it to a number and the result back to text,
        ' so "30" becomes "29".
        Chrono.Text = Chrono.Text - 1
        ' Only the value 0 ends the question; the timer is stopped inside this block, so the count
        ' does not go below zero.
        If Chrono.Text = 0 Then
            If NiveauFait.SelectedIndex = 0 Then
                ' The expected answer is revealed at time-out, taken from the Tampon1Ok value that
                ' BtnOperation_Click set.
                ReponseOk.Text = Tampon1Ok.Text

                ' EnonceFait shows the worked statement ending in the learner's answer, and
                ' ReponseEnonce shows it ending in the correct one; for radius 205 at level 1 the
                ' second ends with 205m x 2 = 410m.
                EnonceFait.Text = QuestionCercle.SubItems(9).Text & rayon & "m" & " x " & 2 & " = " & Reponse.Text
                ReponseEnonce.Text = QuestionCercle.SubItems(10).Text & rayon & "m" & " x " & 2 & " = " & ReponseOk.Text

            End If


            If NiveauFait.SelectedIndex = 1 Then

                ReponseOk.Text = Tampon1Ok.Text

                ' Uses the diametre kept from the question, so for radius 205 the statement reads
                ' 410m x 3.14.
                EnonceFait.Text = QuestionCercle.SubItems(2).Text & diametre & "m" & " x " & pi & " = " & Reponse.Text
                ReponseEnonce.Text = QuestionCercle.SubItems(3).Text & diametre & "m" & " x " & pi & " = " & ReponseOk.Text

            End If


            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text

                ' For radius 205 the area statement reads 205m x 205m x 3.14 = followed by the
                ' answer.
                EnonceFait.Text = QuestionCercle.SubItems(5).Text & rayon & "m" & " x " & rayon & "m" & " x " & pi & " = " & Reponse.Text
                ReponseEnonce.Text = QuestionCercle.SubItems(6).Text & rayon & "m" & " x " & rayon & "m" & " x " & pi & " = " & ReponseOk.Text

            End If


            ' Ends the countdown; NiveauFait is unlocked here, but BtnOperation is re-enabled only
            ' at the end, after the row is saved.
            Timer1.Stop()
            ImageRater.Visible = True

            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            Reponse.Enabled = False
            NiveauFait.Enabled = True


            ' A time-out is graded with the second ListView4 row, taking its remark and its
            ' points.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text
            ' Chrono is zero here, so the elapsed time equals the full limit, for example 60 − 0 =
            ' 60.
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches append the same 15 columns: date, user, subject, lesson, level,
            ' question, encrypted answer, encrypted expected answer, the two statements, remark,
            ' time, points and the two second-answer fields.
            If ListView1.Items.Count = 0 Then

                Dim lvitem As ListViewItem

                lvitem = ListView1.Items.Add(DateDuJour.Text)
                '***********Cryptage Dechiffrage*******

                lvitem.SubItems.Add(NomUtilisateur.Text)

                lvitem.SubItems.Add(MatiereFait.Text)
                lvitem.SubItems.Add(LessonFait.Text)
                lvitem.SubItems.Add(NiveauFait.Text)
                lvitem.SubItems.Add(OperationFait.Text)


                Dim encode As Encoding
                Dim keyb As Byte()
                Dim inputb As Byte()

                Dim descsp As DESCryptoServiceProvider
                Dim desencode As ICryptoTransform
                Dim outputb As Byte()

                encode = Encoding.UTF8
                ' The fixed eight-character key gives eight UTF-8 bytes, which is the key and
                ' block size of DES, so the same bytes serve as both Key and IV.
                keyb = encode.GetBytes("abcde123")
                inputb = Encoding.UTF8.GetBytes(Reponse.Text)

                '' ON FAIT LE CRYPTAGE
                descsp = New DESCryptoServiceProvider
                descsp.Key = keyb
                descsp.IV = keyb
                desencode = descsp.CreateEncryptor
                ' TransformFinalBlock pads the text to a multiple of eight bytes before
                ' encrypting; for example, "410m" (4 bytes) becomes one 8-byte block, which is 12
                ' Base64 characters.
                outputb = desencode.TransformFinalBlock(inputb, 0, inputb.Length)
                reponseCoder = Convert.ToBase64String(outputb)


                '*************************
                lvitem.SubItems.Add(reponseCoder)

                'on crypte reponseOk
                Dim encodeok As Encoding
                Dim keybok As Byte()
                Dim inputbok As Byte()

                Dim descspok As DESCryptoServiceProvider
                Dim desencodeok As ICryptoTransform
                Dim outputbok As Byte()

                encodeok = Encoding.UTF8
                keybok = encodeok.GetBytes("abcde123")
                ' The expected answer is encrypted with the same key and IV, so equal answers
                ' produce equal Base64 text in the two columns.
                inputbok = Encoding.UTF8.GetBytes(ReponseOk.Text)

                '' ON FAIT LE CRYPTAGE
                descspok = New DESCryptoServiceProvider
                descspok.Key = keybok
                descspok.IV = keybok
                desencodeok = descspok.CreateEncryptor
                outputbok = desencodeok.TransformFinalBlock(inputbok, 0, inputbok.Length)
                reponseOkCoder = Convert.ToBase64String(outputbok)
                lvitem.SubItems.Add(reponseOkCoder)


                '**************Cryptage*******************

                lvitem.SubItems.Add(EnonceFait.Text)
                lvitem.SubItems.Add(ReponseEnonce.Text)
                lvitem.SubItems.Add(Observation.Text)
                lvitem.SubItems.Add(Temps.Text)
                lvitem.SubItems.Add(Point.Text)

                lvitem.SubItems.Add(Reponse2.Text)
                lvitem.SubItems.Add(Reponse2Ok.Text)
            Else


                Dim lvitem1 As ListViewItem


                ' Same row layout and encryption as the first branch.
                lvitem1 = ListView1.Items.Add(DateDuJour.Text)
                lvitem1.SubItems.Add(NomUtilisateur.Text)
                lvitem1.SubItems.Add(MatiereFait.Text)
                lvitem1.SubItems.Add(LessonFait.Text)
                lvitem1.SubItems.Add(NiveauFait.Text)
                lvitem1.SubItems.Add(OperationFait.Text)


                Dim encode1 As Encoding
                Dim keyb1 As Byte()

                Dim inputb1 As Byte()
                Dim descsp1 As DESCryptoServiceProvider
                Dim desencode1 As ICryptoTransform
                Dim outputb1 As Byte()

                encode1 = Encoding.UTF8
                keyb1 = encode1.GetBytes("abcde123")
                inputb1 = Encoding.UTF8.GetBytes(Reponse.Text)

                '' ON FAIT LE CRYPTAGE
                descsp1 = New DESCryptoServiceProvider
                descsp1.Key = keyb1
                descsp1.IV = keyb1
                desencode1 = descsp1.CreateEncryptor
                outputb1 = desencode1.TransformFinalBlock(inputb1, 0, inputb1.Length)
                reponseCoder = Convert.ToBase64String(outputb1)


                lvitem1.SubItems.Add(reponseCoder)

                '******************************************************
                ''ON CHIFFRE LA REPONSE OK
                Dim encode1ok As Encoding
                Dim keyb1ok As Byte()

                Dim inputb1ok As Byte()
                Dim descsp1ok As DESCryptoServiceProvider
                Dim desencode1ok As ICryptoTransform
                Dim outputb1ok As Byte()

                encode1ok = Encoding.UTF8
                keyb1ok = encode1ok.GetBytes("abcde123")
                inputb1ok = Encoding.UTF8.GetBytes(ReponseOk.Text)

                '' ON FAIT LE CRYPTAGE1Ok
                descsp1ok = New DESCryptoServiceProvider
                descsp1ok.Key = keyb1ok
                descsp1ok.IV = keyb1ok
                desencode1ok = descsp1ok.CreateEncryptor
                outputb1ok = desencode1ok.TransformFinalBlock(inputb1ok, 0, inputb1ok.Length)
                reponseOkCoder = Convert.ToBase64String(outputb1ok)
                lvitem1.SubItems.Add(reponseOkCoder)

                '************************'*
                lvitem1.SubItems.Add(EnonceFait.Text)
                lvitem1.SubItems.Add(ReponseEnonce.Text)
                lvitem1.SubItems.Add(Observation.Text)
                lvitem1.SubItems.Add(Temps.Text)

                lvitem1.SubItems.Add(Point.Text)
                lvitem1.SubItems.Add(Reponse2.Text)
                lvitem1.SubItems.Add(Reponse2Ok.Text)
            End If


            ' Prepares the header fields for the next row: the current date and time, and the user
            ' name from the Identification form's Login box.
            DateDuJour.Text = Date.Now

            NomUtilisateur.Text = My.Forms.Identification.Login.Text

            ' Clearing Reponse raises its TextChanged handler, which enables BtnReponse; that is
            ' why BtnReponse is disabled only after these clears.
            OperationFait.Text = ""
            Reponse.Text = ""
            ReponseOk.Text = ""
            EnonceFait.Text = ""
            ReponseEnonce.Text = ""

            Observation.Text = ""
            Point.Text = ""
            Reponse2.Text = ""

            Nombre1.Text = ""
            Nombre2.Text = ""


            ' This constructor replaces the file, and the loop writes every row of ListView1, so
            ' after each time-out the file holds the whole list as '|'-separated lines.
            Dim fichier1 As New IO.StreamWriter(textfile1)
            For Each lv1 As ListViewItem In Me.ListView1.Items
                ' Each line holds columns 0 to 14, the 15 columns added above; a row with fewer
                ' sub-items would throw here.
                fichier1.WriteLine(lv1.Text & "|" & _
                                  lv1.SubItems(1).Text & "|" & _
                                  lv1.SubItems(2).Text & "|" & _
                                  lv1.SubItems(3).Text & "|" & _
                                  lv1.SubItems(4).Text & "|" & _
                                  lv1.SubItems(5).Text & "|" & _
                                  lv1.SubItems(6).Text & "|" & _
                                  lv1.SubItems(7).Text & "|" & _
                                  lv1.SubItems(8).Text & "|" & _
                                  lv1.SubItems(9).Text & "|" & _
                                  lv1.SubItems(10).Text & "|" & _
                                  lv1.SubItems(11).Text & "|" & _
                                  lv1.SubItems(12).Text & "|" & _
                                  lv1.SubItems(13).Text & "|" & _
                                  lv1.SubItems(14).Text)
            Next
            ' Close flushes the buffered text to disk.
            fichier1.Close()

            BtnReponse.Enabled = False
            ' Re-enables BtnOperation so the next question can be drawn.
            BtnOperation.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Any change to Reponse, whether typing or clearing, enables the answer button.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True

    End Sub

End Class
