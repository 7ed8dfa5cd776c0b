''' <summary>
''' Runs a timed, randomly drawn quiz card on one form by toggling the visibility and stacking order
''' of controls placed in the designer. The Load handler covers the card area with the Masquer
''' panels. Each BtnSuivant click draws a number into i, uncovers the area, shows the question
''' controls for that number and restarts a countdown in Chrono driven by Timer1. BtnReponse reads
''' the same i to reveal the matching answer controls. Timer1_Tick counts Chrono down and shows
''' TempsFini at zero. BtnReponse must follow at least one BtnSuivant click, and the Load handler
''' hides it until then.
''' </summary>
Public Class BepcMathematique1
    ''' <summary>
    ''' Index of the drawn question, from 0 to 25, written only by BtnSuivant_Click and read by
    ''' BtnReponse_Click so that the answer shown matches the question on screen; it stays 0 until
    ''' the first draw.
    ''' </summary>
    Private i As Integer
    Private y As Integer

    ''' <summary>
    ''' Sets the start state: the chrono and the start button show, the answer button and the
    ''' time-up label stay hidden, and all six Masquer covers show.
    ''' </summary>
    Private Sub BepcMathematique1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = False
        TempsFini.Visible = False
        Masquer.Visible = True
        Masquer1.Visible = True
        Masquer2.Visible = True
        Masquer3.Visible = True
        Masquer4.Visible = True
        Masquer5.Visible = True
        ' BringToFront puts each control at the top of the z-order, so the cover called last ends
        ' up highest; these calls make the covers hide any question or answer controls placed
        ' under them.
        Masquer.BringToFront()
        Masquer1.BringToFront()
        Masquer2.BringToFront()
        Masquer3.BringToFront()
        Masquer4.BringToFront()
        Masquer5.BringToFront()
    End Sub

    ''' <summary>
    ''' Moves to a new question. It removes the main cover, puts the other five covers back on top,
    ''' resets and starts the countdown, then draws i and shows that question's controls.
    ''' </summary>
    Private Sub BtnSuivant_Click(sender As Object, e As EventArgs) Handles BtnSuivant.Click
        BtnSuivant.Text = "Suivant"
        Masquer.Visible = False
        Masquer1.Visible = True
        Masquer2.Visible = True
        Masquer3.Visible = True
        Masquer4.Visible = True
        Masquer5.Visible = True
        ' These calls come before the question's BringToFront below, so the chosen question's
        ' controls end up stacked above the covers that are still showing.
        Masquer1.BringToFront()
        Masquer2.BringToFront()
        Masquer3.BringToFront()
        Masquer4.BringToFront()
        Masquer5.BringToFront()
        BtnReponse.Visible = True
        ' The timer starts before Chrono is reset to "180", but ticks run on the UI thread after
        ' this handler returns, so the first tick always counts down from 180.
        Timer1.Start()
        Chrono.Text = "180"
        TempsFini.Visible = False
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        ' Seeds Rnd from the system timer, so each run draws a different sequence.
        Randomize()
        ' Rnd returns a value in [0, 1), so 26 * Rnd lies in [0, 26) and Int rounds it down to a
        ' whole number from 0 to 25, one for each If block below. For example, Rnd = 0.5 gives
        ' 13.0, which maps to Question14 and Question144.
        i = Int((26 * Rnd()) + 0)
        If i = 0 Then
            Question1.Visible = True
            Question1.BringToFront()
        End If
        If i = 1 Then
            Question2.Visible = True
            Question2.BringToFront()
        End If
        If i = 2 Then
            Question3.Visible = True
            Question3.BringToFront()
        End If
        If i = 3 Then
            Question4.Visible = True
            Question4.BringToFront()
        End If
        If i = 4 Then
            Question5.Visible = True
            Question5.BringToFront()
        End If
        If i = 5 Then
            Question6.Visible = True
            Question6.BringToFront()
        End If
        If i = 6 Then
            Question7.Visible = True
            Question7.BringToFront()
        End If
        If i = 7 Then
            Question8.Visible = True
            Question8.BringToFront()
        End If
        If i = 8 Then
            Question9.Visible = True
            Question9.BringToFront()
        End If
        If i = 9 Then
            Question10.Visible = True
            Question10.BringToFront()
        End If
        If i = 10 Then
            Question11.Visible = True
            Question11.BringToFront()
        End If
        If i = 11 Then
            Question12.Visible = True
            Question12.BringToFront()
        End If
        If i = 12 Then
            Question13.Visible = True
            Question13.BringToFront()
        End If
        ' Some questions are made of several controls, and each one needs its own Visible and
        ' BringToFront call; this one uses two.
        If i = 13 Then
            Question14.Visible = True
            Question14.BringToFront()
            Question144.Visible = True
            Question144.BringToFront()
        End If
        If i = 14 Then
            Question15.Visible = True
            Question15.BringToFront()
        End If
        If i = 15 Then
            Question16.Visible = True
            Question16.BringToFront()
        End If
        If i = 16 Then
            Question17.Visible = True
            Question17.BringToFront()
        End If
        If i = 17 Then
            Question18.Visible = True
            Question18.BringToFront()
            Question188.Visible = True
            Question188.BringToFront()
        End If
        If i = 18 Then
            Question19.Visible = True
            Question19.BringToFront()
        End If
        If i = 19 Then
            Question20.Visible = True
            Question20.BringToFront()
        End If
        If i = 20 Then
            Question21.Visible = True
            Question21.BringToFront()
            Question211.Visible = True
            Question211.BringToFront()
        End If
        If i = 21 Then
            Question22.Visible = True
            Question22.BringToFront()
            Question222.Visible = True
            Question222.BringToFront()
        End If
        If i = 22 Then
            Question23.Visible = True
            Question23.BringToFront()
        End If
        If i = 23 Then
            Question24.Visible = True
            Question24.BringToFront()
        End If
        If i = 24 Then
            Question25.Visible = True
            Question25.BringToFront()
        End If
        ' The last index, 25, shows three controls. A value of 26 cannot occur because Rnd never
        ' returns 1.
        If i = 25 Then
            Question26.Visible = True
            Question26.BringToFront()
            Question266.Visible = True
            Question266.BringToFront()
            Question2666.Visible = True
            Question2666.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Reveals the answer for the current i. Masquer4 is always removed first, so the answer
    ''' controls can show through that covered area.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click
        Masquer4.Visible = False
        If i = 0 Then
            Reponse1.Visible = True
            Reponse1.BringToFront()
        End If
        If i = 1 Then
            Reponse2.Visible = True
            Reponse22.Visible = True
            Reponse2.BringToFront()
            Reponse22.BringToFront()
        End If
        If i = 2 Then
            Reponse3.Visible = True
            Reponse33.Visible = True
            Reponse3.BringToFront()
            Reponse33.BringToFront()
            ' Only question index 2 also removes Masquer2, so its answer needs a second covered
            ' area opened.
            Masquer2.Visible = False
        End If
        If i = 3 Then
            Reponse4.Visible = True
            Reponse44.Visible = True
            Reponse4.BringToFront()
            Reponse44.BringToFront()
        End If
        If i = 4 Then
            Reponse5.Visible = True
            Reponse55.Visible = True
            Reponse5.BringToFront()
            Reponse55.BringToFront()
        End If
        If i = 5 Then
            Reponse6.Visible = True
            Reponse66.Visible = True
            Reponse6.BringToFront()
            Reponse66.BringToFront()
        End If
        If i = 6 Then
            Reponse7.Visible = True
            Reponse77.Visible = True
            Reponse7.BringToFront()
            Reponse77.BringToFront()
        End If
        If i = 7 Then
            Reponse8.Visible = True
            Reponse88.Visible = True
            Reponse8.BringToFront()
            Reponse88.BringToFront()
        End If
        If i = 8 Then
            Reponse9.Visible = True
            Reponse9.BringToFront()
        End If
        If i = 9 Then
            Reponse10.Visible = True
            Reponse100.Visible = True
            Reponse10.BringToFront()
            Reponse100.BringToFront()
        End If
        If i = 10 Then
            Reponse11.Visible = True
            Reponse111.Visible = True
            Reponse11.BringToFront()
            Reponse111.BringToFront()
        End If
        If i = 11 Then
            Reponse12.Visible = True
            Reponse122.Visible = True
            Reponse12.BringToFront()
            Reponse122.BringToFront()
        End If
        If i = 12 Then
            Reponse13.Visible = True
            Reponse133.Visible = True
            Reponse1333.Visible = True
            Reponse13.BringToFront()
            Reponse133.BringToFront()
            Reponse1333.BringToFront()
        End If
        If i = 13 Then
            Reponse14.Visible = True
            Reponse14.BringToFront()
        End If
        ' Index 14 has the largest answer, spread over five controls that are all shown and raised
        ' in this order, so the last one sits on top.
        If i = 14 Then
            Reponse15.Visible = True
            Reponse155.Visible = True
            Reponse1555.Visible = True
            Reponse15555.Visible = True
            Reponse155555.Visible = True
            Reponse15.BringToFront()
            Reponse155.BringToFront()
            Reponse1555.BringToFront()
            Reponse15555.BringToFront()
            Reponse155555.BringToFront()
        End If
        If i = 15 Then
            Reponse16.Visible = True
            Reponse16.BringToFront()
        End If
        If i = 16 Then
            Reponse17.Visible = True
            Reponse17.BringToFront()
            Reponse177.Visible = True
            Reponse177.BringToFront()
        End If
        If i = 17 Then
            Reponse18.Visible = True
            Reponse18.BringToFront()
            Reponse188.Visible = True
            Reponse188.BringToFront()
            Reponse1888.Visible = True
            Reponse1888.BringToFront()
        End If
        If i = 18 Then
            Reponse19.Visible = True
            Reponse19.BringToFront()
        End If
        If i = 19 Then
            Reponse20.Visible = True
            Reponse20.BringToFront()
            Reponse200.Visible = True
            Reponse200.BringToFront()
        End If
        If i = 20 Then

            Reponse21.Visible = True
            Reponse21.BringToFront()
            Reponse211.Visible = True
            Reponse211.BringToFront()
        End If
        If i = 21 Then
            ' For index 21 the answer controls carry an A suffix, so they are separate from
            ' Reponse22, which the index 1 block above uses.
            Reponse22A.Visible = True
            Reponse22A.BringToFront()
            Reponse222A.Visible = True
            Reponse222A.BringToFront()
        End If
        If i = 22 Then
            Reponse23.Visible = True
            Reponse23.BringToFront()
            Reponse233.Visible = True
            Reponse233.BringToFront()
        End If
        If i = 23 Then
            Reponse24.Visible = True
            Reponse24.BringToFront()
        End If
        If i = 24 Then
            Reponse25.Visible = True
            Reponse25.BringToFront()
        End If
        If i = 25 Then
            Reponse26.Visible = True
            Reponse26.BringToFront()
            Reponse266.Visible = True
            Reponse266.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Runs on each Timer1 interval and takes one step off the countdown; starting from "180",
    ''' TempsFini shows after 180 ticks.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Chrono.Text is a string. Visual Basic's late conversion turns it into a number,
        ' subtracts 1 and writes the result back as text, so "180" becomes "179".
        Chrono.Text -= 1
        ' The text is again converted to a number for this comparison. Stopping the timer here
        ' keeps the count from going below zero, and TempsFini then shows that time has run out.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
        End If
    End Sub
End Class
