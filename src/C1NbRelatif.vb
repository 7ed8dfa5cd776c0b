''' <summary>
''' Runs a timed quiz on signed integers. Each new problem pairs two random signed numbers with one
''' of four operators, shows the expression in TextBox1 and stores the expected answer as text in
''' the hidden TamponOk. Opening the form and pressing BtnOperation run the same steps: they restart
''' the count in Chrono at 180 and reset every result indicator. BtnReponse compares the typed text
''' with TamponOk and reveals the expected value. Each Timer1 tick counts Chrono down, and at zero
''' the answer box is locked and the timeout indicators are shown.
''' </summary>
Public Class C1NbRelatif

    ''' <summary>
    ''' Builds the first problem when the form opens. The body matches BtnOperation_Click, so the
    ''' two must change together to keep the first and later problems alike.
    ''' </summary>
    Private Sub C1NbRelatif_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        Dim Terme1 As String
        Dim Terme2 As String
        Dim Ntamp1 As Integer
        Dim Nbre1 As Integer
        Dim Nbre2 As Integer
        Dim ChiffeNegatif(2) As String
        Dim ChiffePositif(2) As String
        Dim EnsembleOperation(4) As String


        Timer1.Start()
        ' Chrono must hold a number as text, because Timer1_Tick does arithmetic on it.
        Chrono.Text = "180"


        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' TamponOk holds the expected answer and stays hidden until BtnReponse copies it into
        ' ReponseOk.
        TamponOk.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Chrono.Visible = True


        ReponseOk.Text = ""
        Reponse.Text = ""


        Randomize()
        ' Ntamp1 is still 0 here, so the signs fill indices 0 and 1, the only ones the random
        ' index below can reach.
        ChiffeNegatif(Ntamp1 + 0) = "-"
        ChiffeNegatif(Ntamp1 + 1) = "+"

        Dim Ntamp2 As Integer
        ChiffePositif(Ntamp2 + 0) = "-"
        ChiffePositif(Ntamp2 + 1) = "+"

        Dim Ntamp3 As Integer
        EnsembleOperation(Ntamp3 + 0) = "-"
        EnsembleOperation(Ntamp3 + 1) = "+"
        EnsembleOperation(Ntamp3 + 2) = "x"
        EnsembleOperation(Ntamp3 + 3) = ":"

        Randomize()
        ' Nbre1 falls in 0 to 49 and Nbre2 in 1 to 50, so the divisor is never zero.
        Nbre1 = CInt(Int(50 * Rnd() + 0))
        Nbre2 = CInt(Int(50 * Rnd() + 0) + 1)

        Ntamp1 = Ntamp1 + 1
        ' Int(2 * Rnd()) yields 0 or 1, choosing "-" or "+". Int(4 * Rnd()) below yields 0 to 3,
        ' choosing one of the four operators.
        Ntamp1 = CInt(Int(2 * Rnd() + 0))
        Ntamp2 = Ntamp2 + 1
        Ntamp2 = CInt(Int(2 * Rnd() + 0))
        Ntamp3 = Ntamp3 + 1
        Ntamp3 = CInt(Int(4 * Rnd() + 0))

        ' Each term keeps an explicit sign, e.g. "-12" and "+7", shown as "(-12) x (+7)".
        Terme1 = ChiffeNegatif(Ntamp1) & Nbre1.ToString
        Terme2 = ChiffePositif(Ntamp2) & Nbre2.ToString


        TextBox1.Text = "(" & Terme1.ToString & ") " & EnsembleOperation(Ntamp3).ToString & " (" & Terme2.ToString & ")"
        If EnsembleOperation(Ntamp3) = "+" Then
            ' Int turns the signed text into a number and the result is stored back as text, e.g.
            ' "-12" plus "+7" gives "-5".
            TamponOk.Text = Int(Terme1) + Int(Terme2)
        ElseIf EnsembleOperation(Ntamp3) = "-" Then
            TamponOk.Text = Int(Terme1) - Int(Terme2)
        ElseIf EnsembleOperation(Ntamp3) = "x" Then
            TamponOk.Text = Int(Terme1) * Int(Terme2)
        ElseIf EnsembleOperation(Ntamp3) = ":" Then
            ' The strings are converted implicitly and the quotient is rounded to two decimals,
            ' e.g. -12 / 7 = -1.714… gives -1.71. The decimal separator follows the current
            ' culture, and the player must type it the same way.
            TamponOk.Text = Math.Round(Terme1.ToString / Terme2.ToString, 2)
        End If

    End Sub

    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        ' The expected answer is revealed whether the guess is right or wrong.
        ReponseOk.Text = TamponOk.Text

        ' Comparison is exact text, so "+5" or "5.0" counts as wrong when the stored answer is
        ' "5".
        If Reponse.Text = TamponOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If

        ' This test is the exact opposite of the one above, so exactly one branch runs. Both stop
        ' Timer1 and lock Reponse.
        If Reponse.Text <> TamponOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Draws a fresh problem with the same ranges and signs as the form's Load handler.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click

        Dim Terme1 As String
        Dim Terme2 As String
        Dim Ntamp1 As Integer
        Dim Nbre1 As Integer
        Dim Nbre2 As Integer
        Dim ChiffeNegatif(2) As String
        Dim ChiffePositif(2) As String
        Dim EnsembleOperation(4) As String


        Timer1.Start()
        Chrono.Text = "180"


        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        TamponOk.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Chrono.Visible = True


        ReponseOk.Text = ""
        Reponse.Text = ""


        Randomize()
        ChiffeNegatif(Ntamp1 + 0) = "-"
        ChiffeNegatif(Ntamp1 + 1) = "+"

        Dim Ntamp2 As Integer
        ChiffePositif(Ntamp2 + 0) = "-"
        ChiffePositif(Ntamp2 + 1) = "+"

        Dim Ntamp3 As Integer
        EnsembleOperation(Ntamp3 + 0) = "-"
        EnsembleOperation(Ntamp3 + 1) = "+"
        EnsembleOperation(Ntamp3 + 2) = "x"
        EnsembleOperation(Ntamp3 + 3) = ":"

        Randomize()
        Nbre1 = CInt(Int(50 * Rnd() + 0))
        Nbre2 = CInt(Int(50 * Rnd() + 0) + 1)

        Ntamp1 = Ntamp1 + 1
        Ntamp1 = CInt(Int(2 * Rnd() + 0))
        Ntamp2 = Ntamp2 + 1
        Ntamp2 = CInt(Int(2 * Rnd() + 0))
        Ntamp3 = Ntamp3 + 1
        Ntamp3 = CInt(Int(4 * Rnd() + 0))

        Terme1 = ChiffeNegatif(Ntamp1) & Nbre1.ToString
        Terme2 = ChiffePositif(Ntamp2) & Nbre2.ToString


        TextBox1.Text = "(" & Terme1.ToString & ") " & EnsembleOperation(Ntamp3).ToString & " (" & Terme2.ToString & ")"
        If EnsembleOperation(Ntamp3) = "+" Then
            TamponOk.Text = Int(Terme1) + Int(Terme2)
        ElseIf EnsembleOperation(Ntamp3) = "-" Then
            TamponOk.Text = Int(Terme1) - Int(Terme2)
        ElseIf EnsembleOperation(Ntamp3) = "x" Then
            TamponOk.Text = Int(Terme1) * Int(Terme2)
        ElseIf EnsembleOperation(Ntamp3) = ":" Then
            ' This is the same two-decimal rounding as on opening, e.g. "+3" / "-8" gives -0.38.
            TamponOk.Text = Math.Round(Terme1.ToString / Terme2.ToString, 2)
        End If

    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' The text is converted to a number, decremented and written back, e.g. "180" becomes
        ' "179".
        Chrono.Text -= 1

        ' At zero TempsFini and the failure image appear, but TexteRater stays hidden. BtnReponse
        ' remains usable and still reveals the answer.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False

        End If

    End Sub
End Class
