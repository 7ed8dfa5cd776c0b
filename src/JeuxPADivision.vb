''' <summary>
''' Runs a timed division drill on a form. The Niveau list picks one of three modes. Each pick, and
''' each press of BtnOperation, draws a new dividend into TextBox1 and a divisor into TextBox2, then
''' restarts a 180-step countdown in Chrono. BtnReponse works out the expected answer from those two
''' boxes and writes it to ReponseOk, and the remainder to ResteOk; it then compares the player's
''' text in Reponse and Reste with those values and shows the found or missed result. Timer1 counts
''' Chrono down and, on zero, shows the time-up state and locks the inputs. The handlers share state
''' only through control properties, so Chrono.Text, the operand boxes and Niveau.SelectedIndex must
''' stay in step across them.
''' </summary>
Public Class JeuxPADivision

    ''' <summary>
    ''' Puts the form in its idle state: result images and texts, the countdown and both buttons are
    ''' hidden, and masquer is shown until a mode is chosen.
    ''' </summary>
    Private Sub JeuxPADivision_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '*********************************************************************************************************************************************
        '*Propriétés de la Fenêtre*
        '**************************
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        BtnOperation.Visible = False
        BtnReponse.Visible = False
        Reponse.Enabled = True
        ResteOk.Visible = False
        Reste.Visible = False
        Reste.Enabled = True
        RaterReste.Visible = False
        Choix.Visible = False
        Choix.Visible = False

        '*Boite de Message du Niveau*
        '****************************
        Dim Choice As String = "Choice"
        Dim Quotien_Entier As String = "Whole Quotient"
        Dim Quotien_Entier_Et_Reste As String = "Whole Quotient and remains"
        Dim Quotien_Décimal As String = "Decimal quotient "
        ' The item order fixes the mode numbers the other handlers test: 0 is the placeholder, 1
        ' is whole quotient, 2 is quotient and remainder, 3 is decimal quotient.
        Niveau.Items.AddRange({Choice, Quotien_Entier, Quotien_Entier_Et_Reste, Quotien_Décimal})
        ' Setting the placeholder raises SelectedIndexChanged, but no branch there handles index
        ' 0, so nothing starts yet.
        Niveau.SelectedIndex = 0

    End Sub

    'Bouton "Mode Opération"
    '**********************
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Niveau.SelectedIndexChanged

        '*Celui du Niveau Quotien_Entier*
        '*******************************
        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "180"

            Dim RandomDiviseur As Integer
            Randomize()
            RandomDiviseur = Int(20 * (Rnd() + 0))
            TextBox2.Text = Int(100 * (Rnd() + 0)) + 1
            ' RandomDiviseur runs from 0 to 19 and the divisor from 1 to 100, so the dividend is
            ' always an exact multiple. For example, divisor 37 with RandomDiviseur 4 gives 148 ÷
            ' 37, answer 4; RandomDiviseur 0 gives 0 ÷ divisor, answer 0.
            TextBox1.Text = TextBox2.Text * RandomDiviseur

            '*Propriétés de la Fenêtre*
            '**************************
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            ResteOk.Visible = False
            Reste.Visible = False
            Reste.Enabled = True
            Choix.Visible = False
            RaterReste.Visible = False

            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
            ResteOk.Text = ""

        End If

        '*Celui du Niveau Quotien_Entier_Et_Reste*
        '*****************************************
        If Niveau.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "180"

            Randomize()
            ' The dividend runs from 0 to 9999 and the divisor from 1 to 100, so the division
            ' usually leaves a remainder, which this mode asks for in Reste.
            TextBox1.Text = Int(10000 * (Rnd() + 0))
            TextBox2.Text = Int(100 * (Rnd() + 0)) + 1

            '*Propriétés de la Fenêtre*
            '**************************
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ResteOk.Visible = True
            Reste.Visible = True
            Choix.Visible = False
            RaterReste.Visible = False

            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
            ResteOk.Text = ""

        End If

        '*Celui du Niveau Quotien_Décimal*
        '*********************************
        If Niveau.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = "180"

            Randomize()
            ' Same operand ranges as the remainder mode, but only the quotient rounded to three
            ' decimals is asked for, so the Reste boxes stay hidden.
            TextBox1.Text = Int(10000 * (Rnd() + 0))
            TextBox2.Text = Int(100 * (Rnd() + 0)) + 1


            '*Propriétés de la Fenêtre*
            '**************************
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reste.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ResteOk.Visible = False
            Reste.Visible = False
            Choix.Visible = False
            RaterReste.Visible = False

            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
            ResteOk.Text = ""


        End If

    End Sub

    'Bouton Répondre
    '***************
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' All three expected values are computed whatever the mode. For 1234 ÷ 56 = 22.0357…,
        ' Quotient is 22, ResteCalcule is 1234 − 56 × 22 = 2 and Decimal_1 is 22.036.
        Dim Quotient As Integer = Math.Truncate(Int(TextBox1.Text) / Int(TextBox2.Text))
        Dim ResteCalcule As Integer = TextBox1.Text - (TextBox2.Text * Quotient)
        Dim Decimal_1 As Double = Math.Round(Int(TextBox1.Text) / Int(TextBox2.Text), 3)

        If Niveau.SelectedIndex = 0 Then
            ' BtnReponse stays visible once a mode has been chosen, so this runs when the player
            ' goes back to the placeholder entry and answers.
            Choix.Visible = True
        End If


        If Niveau.SelectedIndex = 1 Then
            ' The mode 1 division is exact, so the Double result converts to whole-number text
            ' such as "4".
            ReponseOk.Text = TextBox1.Text / TextBox2.Text
        End If

        If Niveau.SelectedIndex = 2 Then
            ReponseOk.Text = Quotient.ToString
            ResteOk.Text = ResteCalcule.ToString
        End If

        If Niveau.SelectedIndex = 3 Then
            ' ToString uses the current culture's decimal separator and drops trailing zeros, so
            ' 100 ÷ 8 is expected as 12.5 written with that separator, not 12.500.
            ReponseOk.Text = Decimal_1.ToString
        End If
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub


        ' Verdicts compare text exactly, so an answer with spaces, a leading zero or another
        ' number format counts as wrong even when its value matches. Stopping Timer1 freezes
        ' Chrono, and disabling both boxes locks the answer until a new operation is drawn.
        If Niveau.SelectedIndex = 1 And Reponse.Text = ReponseOk.Text Then

            Timer1.Stop()

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reste.Enabled = False

        End If

        ' Mode 2 counts as found only when both the quotient text and the remainder text match.
        If Niveau.SelectedIndex = 2 And Reponse.Text = ReponseOk.Text And Reste.Text = ResteOk.Text Then

            Timer1.Stop()

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reste.Enabled = False

        End If

        If Niveau.SelectedIndex = 3 And Reponse.Text = ReponseOk.Text Then

            Timer1.Stop()

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reste.Enabled = False

        End If

        If Niveau.SelectedIndex = 1 And Reponse.Text <> ReponseOk.Text Then

            Timer1.Stop()

            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reste.Enabled = False

        End If

        ' A wrong quotient in mode 2 gives the plain miss result whatever the remainder is.
        If Niveau.SelectedIndex = 2 And Reponse.Text <> ReponseOk.Text Then

            Timer1.Stop()

            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reste.Enabled = False

        End If

        ' A right quotient with a wrong remainder shows the miss image with RaterReste instead of
        ' TexteRater, so the player sees that only the remainder failed.
        If Niveau.SelectedIndex = 2 And Reponse.Text = ReponseOk.Text And Reste.Text <> ResteOk.Text Then

            Timer1.Stop()

            ImageRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reste.Enabled = False
            RaterReste.Visible = True

        End If

        If Niveau.SelectedIndex = 3 And Reponse.Text <> ReponseOk.Text Then

            Timer1.Stop()

            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reste.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Draws a new operation in the current mode, using the same ranges as the selection handler.
    ''' Chrono's visibility and the Reste boxes' visibility stay as that handler set them; at index
    ''' 0 nothing happens.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        If Niveau.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "180"

            Dim RandomDiviseur As Integer
            Randomize()
            RandomDiviseur = Int(20 * (Rnd() + 0))
            TextBox2.Text = Int(100 * (Rnd() + 0)) + 1
            TextBox1.Text = TextBox2.Text * RandomDiviseur


            '*Propriétés de la Fenêtre*
            '**************************
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reste.Enabled = True
            RaterReste.Visible = False
            Choix.Visible = False

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
            ResteOk.Text = ""

        End If


        If Niveau.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            TextBox1.Text = Int(10000 * (Rnd() + 0))
            TextBox2.Text = Int(100 * (Rnd() + 0)) + 1

            '*Propriétés de la Fenêtre*
            '**************************
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reste.Enabled = True
            RaterReste.Visible = False
            Choix.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
            ResteOk.Text = ""

        End If

        If Niveau.SelectedIndex = 3 Then

            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            TextBox1.Text = Int(10000 * (Rnd() + 0))
            TextBox2.Text = Int(100 * (Rnd() + 0)) + 1

            '*Propriétés de la Fenêtre*
            '**************************
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reste.Enabled = True
            RaterReste.Visible = False
            Choix.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reste.Text = ""
            ResteOk.Text = ""


        End If


    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        ' Chrono.Text holds the remaining count as text and goes through implicit numeric
        ' conversion to lose one per tick.
        Chrono.Text = Chrono.Text - 1
        ' At zero the miss image and time-up text appear and both inputs lock. BtnReponse then
        ' still fills in the solution but gives no verdict, because it returns early while Chrono
        ' reads 0.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            Reste.Enabled = False
        End If

    End Sub


End Class
