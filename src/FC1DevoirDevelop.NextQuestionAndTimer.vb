Partial Public Class FC1DevoirDevelop
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a random exercise for the level chosen in NiveauFait, shows it in OperationFait,
    ''' stores the expected answer in the hidden Tampon1Ok, and starts the countdown. Only level
    ''' indexes 0 and 1 are handled; any other selection leaves the form unchanged.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        ' SigneA to SigneD hold signed coefficients as text, such as "-3" or "+7", and level 1
        ' uses them both to display and to compute.
        Dim SigneA As String
        Dim SigneB As String
        Dim SigneC As String
        Dim SigneD As String
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer
        Dim o As Integer
        Dim p As Integer
        Dim q As Integer
        Dim r As Integer
        Dim s As Integer
        Dim t As Integer
        Dim v As Integer
        Dim x As String
        Dim y As String
        Dim z As String
        Dim zz As String
        Dim ag As Integer
        Dim ah As Integer
        Dim ai As Integer
        Dim aj As Integer
        ' The al to ap tables hold two sign strings each and aq holds three letters, all filled
        ' below.
        Dim al(2) As String
        Dim am(2) As String
        Dim an(2) As String
        Dim ao(2) As String
        Dim ap(2) As String
        Dim aq(3) As String

        ' Level 0 offers three special products in the single variable a.
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' The countdown starts from the value in column 2 of the first row of ListView4, and
            ' Timer1_Tick decrements it.
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()

            ' The index variables are still 0 at this point, so each table gets "-" in slot 0 and
            ' "+" in slot 1. The random 0 or 1 indexes chosen later then select one sign.
            al(s + 0) = "-"
            al(s + 1) = "+"
            am(ag + 0) = "-"
            am(ag + 1) = "+"
            an(ah + 0) = "-"
            an(ah + 1) = "+"
            ao(v + 0) = "-"
            ao(v + 1) = "+"
            ap(ai + 0) = "-"
            ap(ai + 1) = "+"

            aq(t + 0) = "P"
            aq(t + 1) = "Q"
            aq(t + 2) = "F"

            Randomize()

            ' Int(20 * Rnd()) + 1 gives 1 to 20 and Int(10 * Rnd()) + 1 gives 1 to 10, so no
            ' coefficient is ever zero.
            i = Int(20 * Rnd() + 0) + 1
            j = Int(10 * Rnd() + 0) + 1
            k = Int(10 * Rnd() + 0) + 1
            l = Int(10 * Rnd() + 0) + 1

            m = Int(20 * Rnd() + 0) * 2 + 1
            n = Int(10 * Rnd() + 0) + 1


            s = s + 1
            ' Each increment is overwritten on the next line, so every index ends as a random 0 or
            ' 1 that picks "-" or "+" from its table.
            s = Int(2 * Rnd() + 0)
            ag = ag + 1
            ag = Int(2 * Rnd() + 0)
            v = v + 1
            v = Int(2 * Rnd() + 0)
            ah = ah + 1
            ah = Int(2 * Rnd() + 0)
            aj = aj + 1
            aj = Int(2 * Rnd() + 0)

            ' t is 1, 2 or 3 with equal chance, and it picks which of the three patterns below is
            ' asked.
            t = Int(3 * Rnd() + 0) + 1

            x = al(s) & i.ToString
            y = am(ag) & " " & j.ToString
            z = an(ah) & " " & k.ToString
            zz = ao(aj) & " " & l.ToString
            SigneA = al(s) & i.ToString
            SigneB = am(ag) & j.ToString
            SigneC = an(ah) & k.ToString
            SigneD = ao(aj) & l.ToString
            ' For example, i = 3 and j = 4 gives "(3a - 4)(3a + 4)" with the expected answer
            ' "9a²-16".
            If t = 1 Then
                Me.OperationFait.Text = "(" & i.ToString & "a" & " - " & j.ToString & ")(" & i.ToString & "a" & " + " & j.ToString & ")"
                Me.Tampon1Ok.Text = (i * i).ToString & "a²" & "-" & (j * j).ToString
            End If
            If t = 2 Then
                ' For example, i = 3 and j = 4 gives "(3a - 4)²" with the expected answer
                ' "9a²-24a+16".
                Me.OperationFait.Text = "(" & i.ToString & "a" & " - " & j.ToString & ")²"

                Me.Tampon1Ok.Text = (i * i).ToString & "a²" & "-" & (2 * i * j).ToString & "a" & "+" & (j * j).ToString
            End If


            If t = 3 Then
                ' For example, i = 2 and j = 5 gives "(2a + 5)²" with the expected answer
                ' "4a²+20a+25".
                Me.OperationFait.Text = "(" & i.ToString & "a" & " + " & j.ToString & ")²"
                Me.Tampon1Ok.Text = (i * i).ToString & "a²" & "+" & (2 * i * j).ToString & "a" & "+" & (j * j).ToString
            End If
            ' Hides the previous feedback and keeps Tampon1Ok hidden while the timer runs.
            ' BtnOperation and NiveauFait stay disabled until Timer1_Tick re-enables them at zero.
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

            ReponseOk.Text = ""
            Reponse.Text = ""
        End If





        ' Level 1 uses signed coefficients, either to multiply two binomials in a and b or to
        ' distribute a factor over a binomial.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items.Item(0).SubItems(2).Text
            Randomize()

            al(s + 0) = "-"
            al(s + 1) = "+"
            am(ag + 0) = "-"
            am(ag + 1) = "+"
            an(ah + 0) = "-"
            an(ah + 1) = "+"
            ao(v + 0) = "-"
            ao(v + 1) = "+"
            ap(ai + 0) = "-"
            ap(ai + 1) = "+"

            aq(t + 0) = "P"
            aq(t + 1) = "Q"
            aq(t + 2) = "F"

            Randomize()

            i = Int(20 * Rnd() + 0) + 1
            j = Int(10 * Rnd() + 0) + 1
            k = Int(10 * Rnd() + 0) + 1
            l = Int(10 * Rnd() + 0) + 1

            m = Int(20 * Rnd() + 0) * 2 + 1
            n = Int(10 * Rnd() + 0) + 1


            s = s + 1
            s = Int(2 * Rnd() + 0)
            ag = ag + 1
            ag = Int(2 * Rnd() + 0)
            v = v + 1
            v = Int(2 * Rnd() + 0)
            ah = ah + 1
            ah = Int(2 * Rnd() + 0)
            aj = aj + 1
            aj = Int(2 * Rnd() + 0)

            t = Int(3 * Rnd() + 0) + 1

            x = al(s) & i.ToString
            y = am(ag) & " " & j.ToString
            z = an(ah) & " " & k.ToString
            zz = ao(aj) & " " & l.ToString
            SigneA = al(s) & i.ToString
            SigneB = am(ag) & j.ToString
            SigneC = an(ah) & k.ToString
            SigneD = ao(aj) & l.ToString

            If t = 1 Then
                ' The sign strings are multiplied directly, and VB converts "-3" or "+4" to
                ' numbers. For example, A = "-3", B = "+4", C = "-2", D = "+5" displays "(-3a
                ' +4b)(-2a +5b)". That gives a² coefficient 6, ab coefficient -15 - 8 = -23 and b²
                ' coefficient 20, so the line with middle < 0 and b² > 0 yields "6a²-23ab+20b²".
                Me.OperationFait.Text = "(" & SigneA.ToString & "a" & " " & SigneB.ToString & "b" & ")" & "(" & SigneC.ToString & "a" & " " & SigneD.ToString & "b" & ") "
                ' These six tests choose how the terms are joined. A negative product already
                ' carries its own minus sign, so "+" is inserted only before a positive one. The
                ' ab term is dropped when its coefficient is 0, as with A = -2, B = 2, C = 3, D =
                ' 3. The b² product can never be 0 because both factors are at least 1 in
                ' magnitude.
                If (SigneA * SigneD) + (SigneB * SigneC) < 0 And (SigneB * SigneD) < 0 Then Me.Tampon1Ok.Text = (SigneA * SigneC).ToString & "a²" & (SigneA * SigneD + SigneB * SigneC).ToString & "ab" & (SigneB * SigneD).ToString & "b²"
                If (SigneA * SigneD) + (SigneB * SigneC) > 0 And (SigneB * SigneD) > 0 Then Me.Tampon1Ok.Text = (SigneA * SigneC).ToString & "a²+" & (SigneA * SigneD + SigneB * SigneC).ToString & "ab+" & (SigneB * SigneD).ToString & "b²"
                If (SigneA * SigneD) + (SigneB * SigneC) > 0 And (SigneB * SigneD) < 0 Then Me.Tampon1Ok.Text = (SigneA * SigneC).ToString & "a²+" & (SigneA * SigneD + SigneB * SigneC).ToString & "ab" & (SigneB * SigneD).ToString & "b²"
                If (SigneA * SigneD) + (SigneB * SigneC) < 0 And (SigneB * SigneD) > 0 Then Me.Tampon1Ok.Text = (SigneA * SigneC).ToString & "a²" & (SigneA * SigneD + SigneB * SigneC).ToString & "ab+" & (SigneB * SigneD).ToString & "b²"
                If (SigneA * SigneD) + (SigneB * SigneC) = 0 And (SigneB * SigneD) < 0 Then Me.Tampon1Ok.Text = (SigneA * SigneC).ToString & "a²" & (SigneB * SigneD).ToString & "b²"
                If (SigneA * SigneD) + (SigneB * SigneC) = 0 And (SigneB * SigneD) > 0 Then Me.Tampon1Ok.Text = (SigneA * SigneC).ToString & "a²+" & (SigneB * SigneD).ToString & "b²"

            End If
            If t = 2 Then
                ' For example, A = "-3", C = "-2", D = "+5" displays "-3(-2a +5b)" and expects
                ' "6a-15b".
                Me.OperationFait.Text = SigneA.ToString & "(" & SigneC.ToString & "a" & " " & SigneD.ToString & "b" & ")"
                If SigneA * SigneD < 0 Then Me.Tampon1Ok.Text = (SigneA * SigneC).ToString & "a" & (SigneA * SigneD).ToString & "b"
                If SigneA * SigneD > 0 Then Me.Tampon1Ok.Text = (SigneA * SigneC).ToString & "a+" & (SigneA * SigneD).ToString & "b"
            End If


            If t = 3 Then
                ' This is the same distribution with a as the outer factor. For example, A = "-3",
                ' C = "-2", D = "+5" displays "-3a(-2a +5)" and expects "6a²-15a". SigneA * SigneD
                ' is never 0, so one of the two lines always sets the answer.
                Me.OperationFait.Text = SigneA.ToString & "a(" & SigneC.ToString & "a" & " " & SigneD.ToString & ")"
                If SigneA * SigneD < 0 Then Me.Tampon1Ok.Text = (SigneA * SigneC).ToString & "a²" & (SigneA * SigneD).ToString & "a"
                If SigneA * SigneD > 0 Then Me.Tampon1Ok.Text = (SigneA * SigneC).ToString & "a²+" & (SigneA * SigneD).ToString & "a"
            End If
            ' Unlike level 0, this also clears Reponse2 and Reponse2Ok and forces both buttons to
            ' be visible.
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
    ''' Runs the countdown. When it reaches zero, it records the attempt as a new row of ListView1,
    ''' rewrites the whole list to textfile1, and prepares the form for the next question.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The label text is converted to a number, decremented, and written back as text.
        Chrono.Text -= 1

        ' The attempt is closed only when the value reaches exactly 0.
        If Chrono.Text = 0 Then
            If NiveauFait.SelectedIndex = 0 Then
                ' ReponseOk and ReponseEnonce receive the expected answer, and EnonceFait receives
                ' what the student typed. Both levels copy the same fields.
                Me.ReponseOk.Text = Me.Tampon1Ok.Text
                Me.EnonceFait.Text = Me.Reponse.Text
                Me.ReponseEnonce.Text = Me.ReponseOk.Text
            End If

            If NiveauFait.SelectedIndex = 1 Then
                Me.ReponseOk.Text = Me.Tampon1Ok.Text
                Me.EnonceFait.Text = Me.Reponse.Text
                Me.ReponseEnonce.Text = Me.ReponseOk.Text

            End If
            ' The timer is stopped before the record is written, so no further tick can decrement
            ' past zero or record the attempt twice.
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            NiveauFait.Enabled = True
            ' The remark and the score come from the second row of ListView4.
            Me.Observation.Text = Me.ListView4.Items.Item(1).SubItems(0).Text
            Me.Point.Text = Me.ListView4.Items.Item(1).SubItems(1).Text
            ' Chrono is 0 here, so the elapsed time equals the full start value; a start of 60
            ' gives 60 - 0 = 60.
            Me.Temps.Text = Me.ListView4.Items.Item(0).SubItems(2).Text - Me.Chrono.Text


            ' Both branches append one row with the same fifteen columns: the item text plus
            ' fourteen subitems, in the order the file loop below writes them.
            If Me.ListView1.Items.Count = 0 Then
                With Me.ListView1.Items.Add(Me.DateDuJour.Text)
                    .SubItems.Add(Me.NomUtilisateur.Text)
                    .SubItems.Add(Me.MatiereFait.Text)
                    .SubItems.Add(Me.LessonFait.Text)
                    .SubItems.Add(Me.NiveauFait.Text)
                    .SubItems.Add(Me.OperationFait.Text)

                    'Encrypt Me.Reponse.Text
                    Dim chainebyte() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    ' The student's answer is encoded as UTF-8 and DES-encrypted, with the same
                    ' eight bytes used as key and IV. It is stored as Base64 in column 6, so only
                    ' the encrypted form reaches the list and the file.
                    Dim Key() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim sechainechiffree() As Byte
                    Dim jeton As New System.Security.Cryptography.DESCryptoServiceProvider
                    jeton.Key = Key
                    jeton.IV = Key
                    Dim ceryptage As System.Security.Cryptography.ICryptoTransform = jeton.CreateEncryptor
                    'chiffrement
                    sechainechiffree = ceryptage.TransformFinalBlock(chainebyte, 0, chainebyte.Length)
                    reponseCoder = System.Convert.ToBase64String(sechainechiffree)
                    .SubItems.Add(reponseCoder)

                    'Encrypt Me.ReponseOk.Text
                    Dim chainebyte2() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    ' The expected answer goes through the same steps with its own provider
                    ' instance and ends up in column 7.
                    Dim Key2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim sechainechiffree2() As Byte
                    Dim jeton2 As New System.Security.Cryptography.DESCryptoServiceProvider
                    jeton2.Key = Key2
                    jeton2.IV = Key2
                    Dim ceryptage2 As System.Security.Cryptography.ICryptoTransform = jeton2.CreateEncryptor
                    'chiffrement
                    sechainechiffree2 = ceryptage2.TransformFinalBlock(chainebyte2, 0, chainebyte2.Length)
                    reponseOkCoder = System.Convert.ToBase64String(sechainechiffree2)
                    .SubItems.Add(reponseOkCoder)

                    ' Columns 8 to 14 hold the plain-text statement copy, expected answer, remark,
                    ' elapsed time, score and the two secondary answer fields.
                    .SubItems.Add(Me.EnonceFait.Text)
                    .SubItems.Add(Me.ReponseEnonce.Text)
                    .SubItems.Add(Me.Observation.Text)
                    .SubItems.Add(Me.Temps.Text)
                    .SubItems.Add(Me.Point.Text)
                    .SubItems.Add(Me.Reponse2.Text)
                    .SubItems.Add(Me.Reponse2Ok.Text)

                End With
            Else
                ' This branch uses the same record layout as the one above, so existing rows and
                ' the new row share a single format.
                With Me.ListView1.Items.Add(Me.DateDuJour.Text)
                    .SubItems.Add(Me.NomUtilisateur.Text)
                    .SubItems.Add(Me.MatiereFait.Text)
                    .SubItems.Add(Me.LessonFait.Text)
                    .SubItems.Add(Me.NiveauFait.Text)
                    .SubItems.Add(Me.OperationFait.Text)

                    'Encrypt Me.Reponse.Text
                    Dim chainebyte() As Byte = System.Text.Encoding.UTF8.GetBytes(Reponse.Text)
                    Dim Key() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim sechainechiffree() As Byte
                    Dim jeton As New System.Security.Cryptography.DESCryptoServiceProvider
                    jeton.Key = Key
                    jeton.IV = Key
                    Dim ceryptage As System.Security.Cryptography.ICryptoTransform = jeton.CreateEncryptor
                    'chiffrement
                    sechainechiffree = ceryptage.TransformFinalBlock(chainebyte, 0, chainebyte.Length)
                    reponseCoder = System.Convert.ToBase64String(sechainechiffree)
                    .SubItems.Add(reponseCoder)

                    'Encrypt Me.ReponseOk.Text
                    Dim chainebyte2() As Byte = System.Text.Encoding.UTF8.GetBytes(ReponseOk.Text)
                    Dim Key2() As Byte = System.Text.Encoding.UTF8.GetBytes("abcde123")
                    Dim sechainechiffree2() As Byte
                    Dim jeton2 As New System.Security.Cryptography.DESCryptoServiceProvider
                    jeton2.Key = Key2
                    jeton2.IV = Key2
                    Dim ceryptage2 As System.Security.Cryptography.ICryptoTransform = jeton2.CreateEncryptor
                    'chiffrement
                    sechainechiffree2 = ceryptage2.TransformFinalBlock(chainebyte2, 0, chainebyte2.Length)
                    reponseOkCoder = System.Convert.ToBase64String(sechainechiffree2)
                    .SubItems.Add(reponseOkCoder)

                    .SubItems.Add(Me.EnonceFait.Text)
                    .SubItems.Add(Me.ReponseEnonce.Text)
                    .SubItems.Add(Me.Observation.Text)
                    .SubItems.Add(Me.Temps.Text)
                    .SubItems.Add(Me.Point.Text)
                    .SubItems.Add(Me.Reponse2.Text)
                    .SubItems.Add(Me.Reponse2Ok.Text)

                End With
            End If
            ' Refreshes the date stamp, takes the user name from the Identification form's login
            ' field, and clears the question and answer fields for the next attempt.
            Me.DateDuJour.Text = Date.Now
            Me.NomUtilisateur.Text = Identification.Login.Text
            Me.OperationFait.Text = ""
            ' Clearing Reponse raises TextChanged if it held text, and that handler re-enables
            ' BtnReponse. For this reason the button is disabled again only after these resets.
            Me.Reponse.Text = ""
            Me.ReponseOk.Text = ""
            Me.EnonceFait.Text = ""
            Me.ReponseEnonce.Text = ""
            Me.Observation.Text = ""
            Me.Point.Text = ""
            Me.Reponse2.Text = ""
            Me.Nombre1.Text = ""
            Me.Nombre2.Text = ""

            ' Opening the StreamWriter on textfile1 overwrites the file, so the whole list is
            ' rewritten as one pipe-joined line per row. Every row must have at least fifteen
            ' columns, or reading SubItems(14) throws.
            Dim FileEleve As New IO.StreamWriter(textfile1)
            For Each ligne1 As ListViewItem In Me.ListView1.Items
                FileEleve.WriteLine(ligne1.Text & "|" & ligne1.SubItems(1).Text & "|" & ligne1.SubItems(2).Text & "|" & ligne1.SubItems(3).Text & "|" & ligne1.SubItems(4).Text & "|" & ligne1.SubItems(5).Text & "|" & ligne1.SubItems(6).Text & "|" & ligne1.SubItems(7).Text & "|" & ligne1.SubItems(8).Text & "|" & ligne1.SubItems(9).Text & "|" & ligne1.SubItems(10).Text & "|" & ligne1.SubItems(11).Text & "|" & ligne1.SubItems(12).Text & "|" & ligne1.SubItems(13).Text & "|" & ligne1.SubItems(14).Text)

            Next
            FileEleve.Close()

            ' BtnReponse stays disabled until the student types again, and BtnOperation is
            ' re-enabled so the next question can be drawn.
            BtnReponse.Enabled = False
            BtnOperation.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Any change to Reponse, including one made from code, enables BtnReponse.
    ''' </summary>
    Private Sub Reponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reponse.TextChanged
        Me.BtnReponse.Enabled = True
    End Sub

End Class
