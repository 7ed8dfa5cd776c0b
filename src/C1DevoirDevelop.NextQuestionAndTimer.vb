Partial Public Class C1DevoirDevelop
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Generates a new exercise for the selected level and stores its expected answer in the hidden
    ''' Tampon1Ok box. It then resets the feedback controls and starts the countdown that
    ''' Timer1_Tick ends. Level 0 draws one of three identities in a; level 1 draws one of three
    ''' expansions with signed coefficients. BtnOperation stays disabled until an attempt is
    ''' recorded.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        ' Sign tables: slot 0 holds "-" and slot 1 holds "+", so a random index of 0 or 1 picks
        ' the sign of one coefficient.
        Dim signeduplu1(2) As String
        Dim signeduplu2(2) As String
        Dim signeduplu3(2) As String
        Dim signeduplu4(2) As String
        Dim signeduplu5(2) As String
        Dim lettre(3) As String

        Dim resultsigneduplu As Integer
        Dim resultlettre As Integer
        Dim signeu1 As Integer
        Dim signeu2 As Integer
        Dim signeu3 As Integer
        Dim signeu4 As Integer
        Dim signeu5 As Integer
        Dim letter As Integer


        ' Level 0: identities in the single variable a, built only from u and v.
        If NiveauFait.SelectedIndex = 0 Then

            ' Chrono counts down from the time limit in row 0, column 2 of ListView4. Timer1_Tick
            ' subtracts 1 per tick and records a failed attempt when it reaches 0.
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            Randomize()
            ' The index locals still hold their default 0 here, so these lines fill slots 0 and 1
            ' before the random draw below chooses between them.
            signeduplu1(signeu1 + 0) = "-"
            signeduplu1(signeu1 + 1) = "+"
            signeduplu2(signeu2 + 0) = "-"
            signeduplu2(signeu2 + 1) = "+"
            signeduplu3(signeu3 + 0) = "-"
            signeduplu3(signeu3 + 1) = "+"
            signeduplu4(signeu4 + 0) = "-"
            signeduplu4(signeu4 + 1) = "+"
            signeduplu5(signeu5 + 0) = "-"
            signeduplu5(signeu5 + 1) = "+"
            lettre(resultlettre + 0) = "P"
            lettre(resultlettre + 1) = "Q"
            lettre(resultlettre + 2) = "F"

            Randomize()

            ' Int(20 * Rnd()) lies in 0..19, so u ranges over 1..20; the factor 10 gives 1..10 for
            ' v, w, x and z.
            Dim u As Integer = CInt(Int((20 * Rnd()) + 0) + 1)
            Dim v As Integer = CInt(Int((10 * Rnd()) + 0) + 1)
            Dim w As Integer = CInt(Int((10 * Rnd()) + 0) + 1)
            Dim x As Integer = CInt(Int((10 * Rnd()) + 0) + 1)
            Dim y As Integer = CInt(Int((20 * Rnd()) + 0) * 2 + 1)
            Dim z As Integer = CInt(Int((10 * Rnd()) + 0) + 1)

            signeu1 = signeu1 + 1
            ' Each draw sets the index to 0 or 1, choosing "-" or "+" from the matching sign
            ' table.
            signeu1 = CInt(Int((2 * Rnd()) + 0))
            signeu2 = signeu2 + 1
            signeu2 = CInt(Int((2 * Rnd()) + 0))
            signeu4 = signeu4 + 1
            signeu4 = CInt(Int((2 * Rnd()) + 0))
            signeu3 = signeu3 + 1
            signeu3 = CInt(Int((2 * Rnd()) + 0))
            resultsigneduplu = resultsigneduplu + 1
            resultsigneduplu = CInt(Int((2 * Rnd()) + 0))
            ' resultlettre is 1, 2 or 3 and selects which of the three exercise forms below is
            ' displayed.
            resultlettre = CInt(Int((3 * Rnd()) + 0) + 1)


            Dim Nombre1T1 As String = signeduplu1(signeu1) & u.ToString
            Dim Nombre2T2 As String = signeduplu2(signeu2) & " " & v.ToString
            Dim Nombre3T3 As String = signeduplu3(signeu3) & " " & w.ToString
            Dim Nombre4T4 As String = signeduplu4(resultsigneduplu) & " " & x.ToString
            Dim NombreSigne1 As String = signeduplu1(signeu1) & u.ToString
            Dim NombreSigne2 As String = signeduplu2(signeu2) & v.ToString
            Dim NombreSigne3 As String = signeduplu3(signeu3) & w.ToString
            Dim NombreSigne4 As String = signeduplu4(resultsigneduplu) & x.ToString


            If resultlettre = 1 Then
                ' Difference of squares: for u=3 and v=2 the prompt is "(3a - 2)(3a + 2)" and the
                ' expected answer is "9a²-4".
                OperationFait.Text = "(" & u.ToString & "a - " & v.ToString & ")(" & u.ToString & "a + " & v.ToString & ")"

                Tampon1Ok.Text = (u * u).ToString & "a²-" & (v * v).ToString
            End If
            If resultlettre = 2 Then
                ' Square of a difference: for u=3 and v=2 the expected answer is "9a²-12a+4", with
                ' the middle coefficient computed as 2·u·v.
                OperationFait.Text = "(" & u.ToString & "a - " & v.ToString & ")²"
                Tampon1Ok.Text = (u * u).ToString & "a²-" & (2 * u * v).ToString & "a+" & (v * v).ToString
            End If
            If resultlettre = 3 Then
                ' Square of a sum, with the same coefficients as the previous case but both signs
                ' "+": u=3 and v=2 give "9a²+12a+4".
                OperationFait.Text = "(" & u.ToString & "a + " & v.ToString & ")²"
                Tampon1Ok.Text = (u * u).ToString & "a²+" & (2 * u * v).ToString & "a+" & (v * v).ToString
            End If

            ' Hides the feedback from the previous attempt and locks the level choice and both
            ' buttons. Reponse_TextChanged re-enables BtnReponse once the student types.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Nombre2.Visible = True

            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False

            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True

            ' Clears the revealed answer and the entry box so the new attempt starts empty.
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        ' Level 1: products with signed integer coefficients in a and b.
        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text

            Randomize()
            signeduplu1(signeu1 + 0) = "-"
            signeduplu1(signeu1 + 1) = "+"
            signeduplu2(signeu2 + 0) = "-"
            signeduplu2(signeu2 + 1) = "+"
            signeduplu3(signeu3 + 0) = "-"
            signeduplu3(signeu3 + 1) = "+"
            signeduplu4(signeu4 + 0) = "-"
            signeduplu4(signeu4 + 1) = "+"
            signeduplu5(signeu5 + 0) = "-"
            signeduplu5(signeu5 + 1) = "+"
            lettre(resultlettre + 0) = "P"
            lettre(resultlettre + 1) = "Q"
            lettre(resultlettre + 2) = "F"

            Randomize()

            Dim u As Integer = CInt(Int((20 * Rnd()) + 0) + 1)
            Dim v As Integer = CInt(Int((10 * Rnd()) + 0) + 1)
            Dim w As Integer = CInt(Int((10 * Rnd()) + 0) + 1)
            Dim x As Integer = CInt(Int((10 * Rnd()) + 0) + 1)
            Dim y As Integer = CInt(Int((20 * Rnd()) + 0) * 2 + 1)
            Dim z As Integer = CInt(Int((10 * Rnd()) + 0) + 1)

            signeu1 = signeu1 + 1
            signeu1 = CInt(Int((2 * Rnd()) + 0))
            signeu2 = signeu2 + 1
            signeu2 = CInt(Int((2 * Rnd()) + 0))
            signeu4 = signeu4 + 1
            signeu4 = CInt(Int((2 * Rnd()) + 0))
            signeu3 = signeu3 + 1
            signeu3 = CInt(Int((2 * Rnd()) + 0))
            resultsigneduplu = resultsigneduplu + 1
            resultsigneduplu = CInt(Int((2 * Rnd()) + 0))
            resultlettre = CInt(Int((3 * Rnd()) + 0) + 1)


            ' NombreSigne strings carry an explicit sign, such as "-3" or "+4". The products below
            ' rely on late-bound conversion of these strings to numbers, which reads "+4" as 4.
            Dim Nombre1T1 As String = signeduplu1(signeu1) & u.ToString
            Dim Nombre2T2 As String = signeduplu2(signeu2) & " " & v.ToString
            Dim Nombre3T3 As String = signeduplu3(signeu3) & " " & w.ToString
            Dim Nombre4T4 As String = signeduplu4(resultsigneduplu) & " " & x.ToString
            Dim NombreSigne1 As String = signeduplu1(signeu1) & u.ToString
            Dim NombreSigne2 As String = signeduplu2(signeu2) & v.ToString
            Dim NombreSigne3 As String = signeduplu3(signeu3) & w.ToString
            Dim NombreSigne4 As String = signeduplu4(resultsigneduplu) & x.ToString

            If resultlettre = 1 Then
                ' Example: u=3 "-", v=2 "+", w=4 "+", x=5 "-" displays "(-3a +2b)(+4a -5b) ". The
                ' a² coefficient is -12, the ab coefficient is (-3)(-5)+(2)(4)=23, and the b²
                ' coefficient is -10. The case with a positive ab term and a negative b² term
                ' therefore produces "-12a²+23ab-10b²".
                OperationFait.Text = "(" & NombreSigne1.ToString & "a " & NombreSigne2.ToString & "b)(" & NombreSigne3.ToString & "a " & NombreSigne4.ToString & "b) "
                ' The four sign tests decide whether to insert "+" before the ab and b² terms,
                ' since a negative number already prints its own "-". The b² coefficient is a
                ' product of two values of at least 1 in size, so it is never 0. Together with the
                ' zero-ab case below, every outcome is covered.
                If NombreSigne1 * NombreSigne4 + NombreSigne2 * NombreSigne3 < 0 And NombreSigne2 * NombreSigne4 < 0 Then
                    Tampon1Ok.Text = (NombreSigne1 * NombreSigne3).ToString & "a²" & (NombreSigne1 * NombreSigne4 + NombreSigne2 * NombreSigne3).ToString & "ab" & (NombreSigne2 * NombreSigne4).ToString & "b²"
                End If
                If NombreSigne1 * NombreSigne4 + NombreSigne2 * NombreSigne3 > 0 And NombreSigne2 * NombreSigne4 > 0 Then
                    Tampon1Ok.Text = (NombreSigne1 * NombreSigne3).ToString & "a²+" & (NombreSigne1 * NombreSigne4 + NombreSigne2 * NombreSigne3).ToString & "ab+" & (NombreSigne2 * NombreSigne4).ToString & "b²"
                End If
                If NombreSigne1 * NombreSigne4 + NombreSigne2 * NombreSigne3 > 0 And NombreSigne2 * NombreSigne4 < 0 Then
                    Tampon1Ok.Text = (NombreSigne1 * NombreSigne3).ToString & "a²+" & (NombreSigne1 * NombreSigne4 + NombreSigne2 * NombreSigne3).ToString & "ab" & (NombreSigne2 * NombreSigne4).ToString & "b²"
                End If
                If NombreSigne1 * NombreSigne4 + NombreSigne2 * NombreSigne3 < 0 And NombreSigne2 * NombreSigne4 > 0 Then
                    Tampon1Ok.Text = (NombreSigne1 * NombreSigne3).ToString & "a²" & (NombreSigne1 * NombreSigne4 + NombreSigne2 * NombreSigne3).ToString & "ab+" & (NombreSigne2 * NombreSigne4).ToString & "b²"
                End If
                ' When the ab terms cancel, for example (+2a +3b)(+4a -6b) where 2·(-6)+3·4=0, the
                ' ab term is dropped and the result is "8a²-18b²".
                If NombreSigne1 * NombreSigne4 + NombreSigne2 * NombreSigne3 = 0 Then
                    Tampon1Ok.Text = (NombreSigne1 * NombreSigne3).ToString & "a²" & IIf(NombreSigne2 * NombreSigne4 > 0, "+", "") & (NombreSigne2 * NombreSigne4).ToString & "b²"
                End If
            End If

            If resultlettre = 2 Then
                ' Distribution of a number over a binomial: "-3(+4a -5b)" gives -12 for a and
                ' (-3)(-5)=15 for b, shown as "-12a+15b". No factor is 0, so exactly one of the
                ' two tests matches.
                OperationFait.Text = NombreSigne1.ToString & "(" & NombreSigne3.ToString & "a " & NombreSigne4.ToString & "b)"
                If NombreSigne1 * NombreSigne4 < 0 Then
                    Tampon1Ok.Text = (NombreSigne1 * NombreSigne3).ToString & "a" & (NombreSigne1 * NombreSigne4).ToString & "b"
                End If
                If NombreSigne1 * NombreSigne4 > 0 Then
                    Tampon1Ok.Text = (NombreSigne1 * NombreSigne3).ToString & "a+" & (NombreSigne1 * NombreSigne4).ToString & "b"
                End If
            End If

            If resultlettre = 3 Then
                ' Same distribution with a as the common factor: "+2a(+3a -4)" gives "6a²-8a".
                OperationFait.Text = NombreSigne1.ToString & "a(" & NombreSigne3.ToString & "a " & NombreSigne4.ToString & ")"
                If NombreSigne1 * NombreSigne4 < 0 Then
                    Tampon1Ok.Text = (NombreSigne1 * NombreSigne3).ToString & "a²" & (NombreSigne1 * NombreSigne4).ToString & "a"
                End If
                If NombreSigne1 * NombreSigne4 > 0 Then
                    Tampon1Ok.Text = (NombreSigne1 * NombreSigne3).ToString & "a²+" & (NombreSigne1 * NombreSigne4).ToString & "a"
                End If
            End If

            ' Resets the feedback controls and clears both answer pairs, so no text from the last
            ' attempt is logged with the new one.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            Reponse.Enabled = True
            Reponse2.Visible = False
            Reponse2.Enabled = True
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

    End Sub


    ''' <summary>
    ''' Countdown tick. When Chrono reaches 0, the attempt is scored as a failure, appended as a new
    ''' ListView1 row, and the whole log file is rewritten.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono.Text is a string, so the subtraction and the comparison with 0 rely on late-bound
        ' conversion; the box must hold a number.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then

            ' Both levels do the same thing: reveal the expected answer, then copy the student's
            ' text and the answer into the columns saved as statement and solution.
            If NiveauFait.SelectedIndex = 0 Then
                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ReponseOk.Text
            End If
            If NiveauFait.SelectedIndex = 1 Then

                ReponseOk.Text = Tampon1Ok.Text
                EnonceFait.Text = Reponse.Text
                ReponseEnonce.Text = ReponseOk.Text

            End If

            ' Stopping here prevents any further tick from decrementing past 0 while the attempt
            ' is recorded.
            Timer1.Stop()

            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' Row 1 of ListView4 holds the observation and points for a failed attempt. Temps is
            ' the time limit minus what remains, which at this point equals the full limit.
            Observation.Text = ListView4.Items.Item(1).SubItems(0).Text
            Point.Text = ListView4.Items.Item(1).SubItems(1).Text
            Temps.Text = ListView4.Items.Item(0).SubItems(2).Text - Chrono.Text

            ' Both branches add the same fifteen columns in the same order: the date as item text,
            ' then fourteen subitems that the save loop below reads by index 1 to 14.
            If ListView1.Items.Count = 0 Then
                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    Dim OctReponse() As Byte
                    Dim DesBufferReponse() As Byte
                    ' Encrypts the student's answer with DES, using one literal for both key and
                    ' IV, and stores it as Base64. With key and IV fixed, identical text always
                    ' produces the same stored string.
                    Dim AC As New System.Security.Cryptography.DESCryptoServiceProvider
                    Dim ECA As System.Security.Cryptography.ICryptoTransform
                    OctReponse = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    DesBufferReponse = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    AC.Key = DesBufferReponse
                    AC.IV = DesBufferReponse
                    ECA = AC.CreateEncryptor
                    Dim ChaineEnDES() As Byte
                    ChaineEnDES = ECA.TransformFinalBlock(OctReponse, 0, OctReponse.Length)
                    reponseCoder = System.Convert.ToBase64String(ChaineEnDES)
                    .SubItems.Add(reponseCoder)

                    ' Same encryption for the expected answer, which fills subitem 7 right after
                    ' the student's answer in subitem 6.
                    Dim OctReponseOk() As Byte
                    Dim DesBufferReponseOk() As Byte
                    Dim REC As New System.Security.Cryptography.DESCryptoServiceProvider
                    Dim RECA As System.Security.Cryptography.ICryptoTransform
                    OctReponseOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    DesBufferReponseOk = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    REC.Key = DesBufferReponseOk
                    REC.IV = DesBufferReponseOk
                    RECA = REC.CreateEncryptor
                    Dim ChaineEnDESReponse() As Byte
                    ChaineEnDESReponse = RECA.TransformFinalBlock(OctReponseOk, 0, OctReponseOk.Length)
                    reponseOkCoder = System.Convert.ToBase64String(ChaineEnDESReponse)
                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(EnonceFait.Text)
                    .SubItems.Add(ReponseEnonce.Text)
                    .SubItems.Add(Observation.Text)
                    .SubItems.Add(Temps.Text)
                    .SubItems.Add(Point.Text)
                    ' Subitems 13 and 14 hold the second answer pair and keep the row at the
                    ' fifteen columns the save loop reads.
                    .SubItems.Add(Reponse2.Text)
                    .SubItems.Add(Reponse2Ok.Text)
                End With
            Else


                With ListView1.Items.Add(DateDuJour.Text)
                    .SubItems.Add(NomUtilisateur.Text)
                    .SubItems.Add(MatiereFait.Text)
                    .SubItems.Add(LessonFait.Text)
                    .SubItems.Add(NiveauFait.Text)
                    .SubItems.Add(OperationFait.Text)

                    Dim OctReponse() As Byte
                    Dim DesBufferReponse() As Byte
                    Dim AC As New System.Security.Cryptography.DESCryptoServiceProvider
                    Dim ECA As System.Security.Cryptography.ICryptoTransform
                    OctReponse = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    DesBufferReponse = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    AC.Key = DesBufferReponse
                    AC.IV = DesBufferReponse
                    ECA = AC.CreateEncryptor
                    Dim ChaineEnDES() As Byte
                    ChaineEnDES = ECA.TransformFinalBlock(OctReponse, 0, OctReponse.Length)
                    reponseCoder = System.Convert.ToBase64String(ChaineEnDES)
                    .SubItems.Add(reponseCoder)

                    Dim OctReponseOk() As Byte
                    Dim DesBufferReponseOk() As Byte
                    Dim REC As New System.Security.Cryptography.DESCryptoServiceProvider
                    Dim RECA As System.Security.Cryptography.ICryptoTransform
                    OctReponseOk = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    DesBufferReponseOk = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    REC.Key = DesBufferReponseOk
                    REC.IV = DesBufferReponseOk
                    RECA = REC.CreateEncryptor
                    Dim ChaineEnDESReponse() As Byte
                    ChaineEnDESReponse = RECA.TransformFinalBlock(OctReponseOk, 0, OctReponseOk.Length)
                    reponseOkCoder = System.Convert.ToBase64String(ChaineEnDESReponse)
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


            ' Prepares the header fields for the next attempt: a new timestamp, and the user name
            ' taken from the Identification form's Login box.
            DateDuJour.Text = DateTime.Now


            NomUtilisateur.Text = My.Forms.Identification.Login.Text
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

            ' Opening the writer without append truncates textfile1. The loop therefore writes
            ' every row of ListView1, old and new, so the file stays complete.
            Dim textfileA As New System.IO.StreamWriter(textfile1)

            For Each lv As ListViewItem In ListView1.Items
                ' Fields are joined with "|", the character the loaders split on, so a "|" inside
                ' a field would add a column when the file is read back. Every item needs at least
                ' fifteen columns, or SubItems.Item(14) throws.
                textfileA.WriteLine(lv.Text & "|" & lv.SubItems.Item(1).Text & "|" & lv.SubItems.Item(2).Text & "|" & lv.SubItems.Item(3).Text & "|" & lv.SubItems.Item(4).Text & "|" & lv.SubItems.Item(5).Text & "|" & lv.SubItems.Item(6).Text & "|" & lv.SubItems.Item(7).Text & "|" & lv.SubItems.Item(8).Text & "|" & lv.SubItems.Item(9).Text & "|" & lv.SubItems.Item(10).Text & "|" & lv.SubItems.Item(11).Text & "|" & lv.SubItems.Item(12).Text & "|" & lv.SubItems.Item(13).Text & "|" & lv.SubItems.Item(14).Text)
            Next


            textfileA.Close()


            ' Only BtnOperation is left enabled, so the next step must be generating a new
            ' exercise.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If


    End Sub


    ''' <summary>
    ''' Any edit of the answer box, including one made by code, enables the answer button.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub


End Class
