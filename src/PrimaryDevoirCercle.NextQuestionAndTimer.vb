Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

Partial Public Class PrimaryDevoirCercle
    Inherits System.Windows.Forms.Form

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ReponseOk stays empty while a question is open; it receives the expected answer from
    ''' Tampon1Ok only when the countdown runs out, and that text is what gets encrypted into the
    ''' saved history row as the correct answer.
    ''' </summary>
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Timer1 drives the countdown. BtnOperation starts it, each Tick lowers Chrono by one, and the
    ''' tick that brings Chrono to zero stops it, closes the round and saves the row.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' EnonceFait and ReponseEnonce hold the same worked statement twice, one ending with the
    ''' student's answer and one ending with the expected answer; both are stored as plain text in
    ''' the history row.
    ''' </summary>
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents Temps As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Tampon1Ok holds the expected answer with its unit for the selected level. It is set when the
    ''' question is drawn and kept hidden until the countdown expires.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Reponse2Ok is cleared at question start only for levels 1 and 2, but it is written as the
    ''' last column of every saved row.
    ''' </summary>
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    'DECLARATION VARIABLES******************************************************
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
    ''' <summary>
    ''' Base64 text of the encrypted student answer and the encrypted expected answer, rebuilt each
    ''' time a row is saved.
    ''' </summary>
    Dim reponseCoder, reponseOkCoder As String
    ''' <summary>
    ''' Circle measures of the open question. All of them derive from rayon, with pi fixed at 3.14
    ''' in BtnOperation_Click, and Timer1_Tick reuses them to write the worked statements.
    ''' </summary>
    Dim peri As Double
    Dim rayon As Double
    Dim diametre As Double
    Dim pi As Double

    '***************************************************************************
    '***************************************************************************
    '*                                                                         *
    '*         BTN OPERATION POUR CHOIX DU NIVEAU INFERIEUR PRIMAIRE           *
    '*                                                                         *
    '***************************************************************************
    '***************************************************************************

    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        '*******************************************************************
        '           OPERATION SELECTION AVEC JEU DE LISTVIEW               *
        '*******************************************************************
        If NiveauFait.SelectedIndex = 0 Then
            ' Level 0 asks for the diameter. This local k hides the field k inside the block, so
            ' the k drawn below changes only this local and the field keeps its value.
            Dim k As Integer

            ' The countdown starts before the question is shown. Chrono is reset on the next line,
            ' so the first tick always decrements the configured start value.
            Timer1.Start()

            ' The start value comes from row 0, column 2 of ListView4. Timer1_Tick subtracts the
            ' remaining Chrono from this same cell to get the elapsed count, so both places must
            ' read the same cell.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            '*******************************************************************
            '           OPERATION SELECTION AVEC JEU DE LISTVIEW               *
            '*******************************************************************
            '------------------------------------------------------------------
            '-------------------Choix aléatoire du rayon-----------------------
            '------------------------------------------------------------------
            Randomize() 'on prend un départ aléatoire

            ' Rnd returns a value in [0, 1), so Int(1000 * Rnd()) is 0 to 999, and the radius is a
            ' whole number from 5 to 1004 metres. Example: Rnd = 0.25 gives 250 + 5 = 255.
            rayon = Int(1000 * Rnd() + 0) + 5

            ' All three measures are computed even though only the diameter becomes this level's
            ' answer. Continuing the example with radius 255: diameter 510, perimeter 510 x 3.14 =
            ' 1601.4, and area 255 x 255 x 3.14 = 204178.5.
            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi

            ' With radius 255 this stores "510m". The number is turned into text with the current
            ' culture's number formatting.
            Tampon1Ok.Text = diametre & "m"

            i = ListView5.Items.Count - 1
            ' y and r take the full item count. Because Rnd stays below 1, Int(count * Rnd())
            ' further down gives an index from 0 to count-1, so any row of ListView6 or ListView15
            ' can be picked. An empty list would give index 0, and Items(0) would then throw.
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


            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            k = Int(k * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)

            ' The drawn ListView6 row supplies the wording. For level 0, columns 7 and 8 frame the
            ' radius in the question, and columns 9 and 10 start the statements that Timer1_Tick
            ' writes when time runs out.
            PrimaryQuestionCercle = ListView6.Items(y)
            Nom = ListView15.Items(r)

            ' The question reads as column 0 of the drawn name row, then the level's lead-in
            ' column, then the radius with "m", then the closing column. Example: "...255m...".
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCercle.SubItems(7).Text & rayon & "m" & PrimaryQuestionCercle.SubItems(8).Text
            ' Hides the found/missed/time-out result panel left over from the previous round.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False

            ' Locks the buttons and the level list while the question is open. Timer1_Tick reads
            ' NiveauFait.SelectedIndex to choose the statement columns, so changing the level
            ' mid-question would mix one level's question with another level's statement.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            NiveauFait.Enabled = False
            ' Reponse2 is enabled but hidden, so circle questions are answered through the Reponse
            ' box alone.
            Reponse2.Visible = False
            Chrono.Visible = True
            ' The holding boxes stay hidden so the expected answer is not on screen while the
            ' student works.
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False


            ReponseOk.Text = ""
            ' BtnReponse is disabled earlier in this block. If Reponse still holds text, clearing
            ' it here raises TextChanged, and Reponse_TextChanged enables BtnReponse again.
            Reponse.Text = ""
            Reponse2.Text = ""


        End If
        ' Level 1 asks for the perimeter. The draw is the same as level 0, but the expected answer
        ' is the perimeter. Here k is the field, because no local k is declared in this block.
        If NiveauFait.SelectedIndex = 1 Then
            '*******************************************************************
            '           OPERATION SELECTION AVEC JEU DE LISTVIEW               *
            '*******************************************************************

            'DEPART**************************************************************************************************
            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            '*******************************************************************
            '           OPERATION SELECTION AVEC JEU DE LISTVIEW               *
            '*******************************************************************
            '------------------------------------------------------------------
            '-------------------Choix aléatoire du rayon-----------------------
            '------------------------------------------------------------------


            Randomize() 'on prend un départ aléatoire

            rayon = Int(1000 * Rnd() + 0) + 5

            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi

            ' With radius 255 this stores "1601.4m". Because of the 3.14 factor the perimeter
            ' often has a decimal part, and the culture decides whether the decimal mark is a
            ' point or a comma.
            Tampon1Ok.Text = peri & "m"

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


            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            k = Int(k * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)

            PrimaryQuestionCercle = ListView6.Items(y)
            Nom = ListView15.Items(r)

            ' Level 1 frames the radius with columns 0 and 1; its timeout statements use columns 2
            ' and 3.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCercle.SubItems(0).Text & rayon & "m" & PrimaryQuestionCercle.SubItems(1).Text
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
            ' Levels 1 and 2 also clear Reponse2Ok here.
            Reponse2Ok.Text = ""

        End If
        ' Level 2 asks for the area, with the expected answer in square metres.
        If NiveauFait.SelectedIndex = 2 Then
            '*******************************************************************
            '           OPERATION SELECTION AVEC JEU DE LISTVIEW               *
            '*******************************************************************

            'DEPART**************************************************************************************************
            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            '*******************************************************************
            '           OPERATION SELECTION AVEC JEU DE LISTVIEW               *
            '*******************************************************************
            '------------------------------------------------------------------
            '-------------------Choix aléatoire du rayon-----------------------
            '------------------------------------------------------------------


            Randomize() 'on prend un départ aléatoire

            rayon = Int(1000 * Rnd() + 0) + 5

            pi = 3.14
            diametre = rayon * 2
            peri = diametre * pi
            surface = rayon * rayon * pi

            ' With radius 255 this stores "204178.5m²".
            Tampon1Ok.Text = surface & "m²"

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


            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            k = Int(k * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)

            PrimaryQuestionCercle = ListView6.Items(y)
            Nom = ListView15.Items(r)

            ' Level 2 frames the radius with columns 0 and 4; its timeout statements use columns 5
            ' and 6.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCercle.SubItems(0).Text & rayon & "m" & PrimaryQuestionCercle.SubItems(4).Text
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

    '***************************************************************************
    '***************************************************************************
    '*                                                                         *
    '*                  TIMER POUR LA REPONSE LE CHRONO                        *
    '*                                                                         *
    '***************************************************************************
    '***************************************************************************

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds text. Late binding converts it to a number, subtracts one and writes the
        ' result back, so "60" becomes "59". Text that is not numeric makes the conversion throw.
        Chrono.Text -= 1
        ' The comparison is numeric. The round closes on the tick that reaches exactly zero, and
        ' the timer is stopped inside this block, so it does not fire again.
        If Chrono.Text = 0 Then

            ' The expected answer is copied out only at timeout. With radius 255, EnonceFait reads
            ' "...255m x 2 = " followed by whatever the student typed, and ReponseEnonce ends with
            ' "510m".
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = PrimaryQuestionCercle.SubItems(9).Text & rayon & "m x " & 2 & " = " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionCercle.SubItems(10).Text & rayon & "m x " & 2 & " = " & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 1 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' Example: "510m x 3.14 = 1601.4m". pi is concatenated with the same culture
                ' formatting as the answer.
                EnonceFait.Text = PrimaryQuestionCercle.SubItems(2).Text & diametre & "m x " & pi & " = " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionCercle.SubItems(3).Text & diametre & "m x " & pi & " = " & ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 2 Then
                ReponseOk.Text = Tampon1Ok.Text
                ' Example: "255m x 255m x 3.14 = 204178.5m²".
                EnonceFait.Text = PrimaryQuestionCercle.SubItems(5).Text & rayon & "m x " & rayon & "m x " & pi & " = " & Reponse.Text
                ReponseEnonce.Text = PrimaryQuestionCercle.SubItems(6).Text & rayon & "m x " & rayon & "m x " & pi & " = " & ReponseOk.Text
            End If

            ' Stopping the timer here keeps further ticks from pushing Chrono below zero after the
            ' round is recorded.
            Timer1.Stop()

            ' A timeout shows the missed image together with the time-out label instead of the
            ' missed text.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            Reponse.Enabled = False
            NiveauFait.Enabled = True

            ' A timeout is scored like a wrong answer: the observation and the points come from
            ' row 1 of ListView4.
            Observation.Text = ListView4.Items(1).SubItems(0).Text
            Point.Text = ListView4.Items(1).SubItems(1).Text

            ' Elapsed count is the start value minus the remaining count. At timeout Chrono is 0,
            ' so Temps equals the full start value, for example "60".
            Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text

            ' Both branches add the same fifteen columns in the same order: date, user, subject,
            ' lesson, level name, question, encrypted answer, encrypted expected answer, both
            ' statements, observation, time, points, Reponse2 and Reponse2Ok. The file loop below
            ' reads them by these positions.
            If ListView1.Items.Count = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)

                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    Dim byteText As Byte()
                    ' DES is used with both key and IV taken from the UTF-8 bytes of one fixed
                    ' 8-character literal, which fits the 8-byte DES key size. TransformFinalBlock
                    ' pads to whole 8-byte blocks, so "510" becomes 8 bytes, or 12 Base64
                    ' characters. The Base64 form keeps the result storable as a text column.
                    byteText = Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim byteCle As Byte()
                    byteCle = Encoding.UTF8.GetBytes("abcde123")
                    Dim codage As New DESCryptoServiceProvider
                    codage.Key = byteCle
                    codage.IV = byteCle
                    Dim cryptage As ICryptoTransform = codage.CreateEncryptor
                    Dim tabByte() As Byte
                    tabByte = cryptage.TransformFinalBlock(byteText, 0, byteText.Length)
                    reponseCoder = Convert.ToBase64String(tabByte)

                    .SubItems.Add(reponseCoder)

                    Dim byteTextok As Byte()
                    ' The expected answer is encrypted the same way, with a new provider built
                    ' from the same key and IV.
                    byteTextok = Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim byteCleok As Byte()
                    byteCleok = Encoding.UTF8.GetBytes("abcde123")
                    Dim codageok As New DESCryptoServiceProvider
                    codageok.Key = byteCleok
                    codageok.IV = byteCleok
                    Dim cryptageok As ICryptoTransform = codageok.CreateEncryptor
                    Dim tabByteok() As Byte
                    tabByteok = cryptageok.TransformFinalBlock(byteTextok, 0, byteTextok.Length)
                    reponseOkCoder = Convert.ToBase64String(tabByteok)

                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)

                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reponse2.Text)
                    .SubItems.Add(Reponse2Ok.Text)
                End With
            Else
                ' This branch builds the same fifteen-column layout; its column order must stay
                ' identical to the first branch and to the indexes written to the file.
                With ListView1.Items.Add(DateDuJour.Text)

                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)
                    Dim byteText As Byte()
                    byteText = Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim byteCle As Byte()
                    byteCle = Encoding.UTF8.GetBytes("abcde123")
                    Dim codage As New DESCryptoServiceProvider
                    codage.Key = byteCle
                    codage.IV = byteCle
                    Dim cryptage As ICryptoTransform = codage.CreateEncryptor
                    Dim tabByte() As Byte
                    tabByte = cryptage.TransformFinalBlock(byteText, 0, byteText.Length)
                    reponseCoder = Convert.ToBase64String(tabByte)

                    .SubItems.Add(reponseCoder)

                    Dim byteTextok As Byte()
                    byteTextok = Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim byteCleok As Byte()
                    byteCleok = Encoding.UTF8.GetBytes("abcde123")
                    Dim codageok As New DESCryptoServiceProvider
                    codageok.Key = byteCleok
                    codageok.IV = byteCleok
                    Dim cryptageok As ICryptoTransform = codageok.CreateEncryptor
                    Dim tabByteok() As Byte
                    tabByteok = cryptageok.TransformFinalBlock(byteTextok, 0, byteTextok.Length)
                    reponseOkCoder = Convert.ToBase64String(tabByteok)

                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    .SubItems.Add(Reponse2.Text)
                    .SubItems.Add(Reponse2Ok.Text)

                End With
            End If

            ' The date and the user are reset after the row is added, so they stamp the next saved
            ' row; the row just added keeps the values from the previous reset.
            DateDuJour.Text = DateTime.Now()
            NomUtilisateur.Text = Identification.Login.Text

            ' Clearing Reponse raises TextChanged whenever it held text, which enables BtnReponse.
            ' The disable at the end of this block must therefore stay after these clears.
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

            Dim sw As System.IO.StreamWriter

            ' A StreamWriter opened with only a path overwrites textfile1, so every save rewrites
            ' the whole ListView1 history rather than appending one line.
            sw = New System.IO.StreamWriter(textfile1)

            ' Each line joins the item text and subitems 1 through 14 with "|". A row with fewer
            ' than fifteen columns throws here, and a "|" inside any field would shift the columns
            ' when the line is split back.
            For Each itm As ListViewItem In ListView1.Items
                'si vous rajoutez un champ, il faut le rajouter ici
                sw.WriteLine(itm.Text + "|" + itm.SubItems(1).Text + "|" + itm.SubItems(2).Text + "|" + itm.SubItems(3).Text + "|" + itm.SubItems(4).Text + "|" + itm.SubItems(5).Text + "|" + itm.SubItems(6).Text + "|" + itm.SubItems(7).Text + "|" + itm.SubItems(8).Text + "|" + itm.SubItems(9).Text + "|" + itm.SubItems(10).Text + "|" + itm.SubItems(11).Text + "|" + itm.SubItems(12).Text + "|" + itm.SubItems(13).Text + "|" + itm.SubItems(14).Text)
            Next

            ' Close flushes the buffered lines to disk and releases the file.
            sw.Close()


            ' The round is over: the student can draw a new question but cannot submit until
            ' Reponse is edited again.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True

        End If
    End Sub

    '***************************************************************************
    '***************************************************************************
    '*                                                                         *
    '*                  ACTIVATION DU BOUTON REPONSE                           *
    '*                                                                         *
    '***************************************************************************
    '***************************************************************************

    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        ' Any change to Reponse enables submission, including changes made by code. The clears
        ' done elsewhere in this form must be followed by an explicit disable if the button is to
        ' stay off.
        BtnReponse.Enabled = True
    End Sub
End Class
