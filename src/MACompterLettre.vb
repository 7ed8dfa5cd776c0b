''' <summary>
''' Runs a timed letter-counting exercise. Each round randomly shows or hides 26 letter controls and
''' picks one of three questions: count all letters, only consonants, or only vowels. It stores the
''' expected count as text in the hidden tampon1 box and plays a matching audio prompt. The load
''' handler and the next button build a round the same way, but the next button first clears the
''' per-letter flags left from the previous round. A round ends when the answer button is clicked or
''' the timer reaches zero: both stop Timer1, disable Reponse and copy tampon1 into ReponseOk1, so
''' each round ends only once.
''' </summary>
Public Class MACompterLettre
    ''' <summary>
    ''' Base folder put in front of the audio paths below. The field initializers read it when the
    ''' form is constructed, so setting it later does not change the players.
    ''' </summary>
    Private chemin As String
    ''' <summary>
    ''' Random draws for the letter controls, each 1 or 2, where 1 shows the letter and 2 hides it.
    ''' E is driven by c1, Y by a1 and Z by b1, not by variables of the same name.
    ''' </summary>
    Dim a, b, c, d, f, g, h, i, j, k, l, m, n, o, p, q, r, s, t, u, v, w, x As Integer
    ''' <summary>
    ''' Drawn the same way as the single-letter variables; only a1, b1 and c1 feed the letter
    ''' blocks.
    ''' </summary>
    Dim a1, b1, c1, d1, f1, g1, h1, i1, j1, k1, l1, m1, n1, o1, p1, q1, r1, s1, t1, u1, v1, w1, x1 As Integer
    ''' <summary>
    ''' y1 to y26 hold 1 when the matching letter is shown this round, else 0, so their sum is the
    ''' total letter count.
    ''' </summary>
    Dim y1, y2, y3, y4, y5, y6, y7, y8, y9, y10, y11, y12, y13, y14, y15, y16, y17, y18, y19, y20 As Integer
    Dim y21, y22, y23, y24, y25, y26 As Integer
    ''' <summary>
    ''' z1 to z26 hold 1 only for a shown consonant. The vowels A, E, I, O, U and Y keep 0 even when
    ''' shown, so the y sum minus the z sum is the vowel count.
    ''' </summary>
    Dim z1, z2, z3, z4, z5, z6, z7, z8, z9, z10, z11, z12, z13, z14, z15, z16, z17, z18, z19, z20 As Integer
    Dim z21, z22, z23, z24, z25, z26 As Integer
    ''' <summary>
    ''' Question chosen for the round: 1 asks for all letters, 2 for consonants, 3 for vowels.
    ''' </summary>
    Dim question As Integer
    ''' <summary>
    ''' One spoken prompt per question kind; the round setup plays the one matching the chosen
    ''' question.
    ''' </summary>
    Dim SonConsonne = New System.Media.SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS ANGLAIS\count the consonants.wav")
    Dim SonVoyelle = New System.Media.SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS ANGLAIS\count the vowels.wav")
    Dim SonToutCompter = New System.Media.SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS ANGLAIS\count all the letters.wav")

    ''' <summary>
    ''' Sets up the first round. The y and z flags are not cleared here because they start at zero
    ''' on a new form.
    ''' </summary>
    Private Sub MACompterLettre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
        ' The countdown starts at 180 ticks; Timer1_Tick subtracts one per tick and ends the round
        ' at zero.
        Chrono.Text = "180"
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' tampon1 stays hidden because it holds the expected answer, which BtnReponse_Click and
        ' Timer1_Tick read at the end of a round.
        tampon1.Visible = False
        tampon2.Visible = False
        Reponse.Enabled = True
        Chrono.Visible = True
        tampon1.Text = ""
        Reponse.Text = ""
        tampon2.Text = ""
        ReponseOk1.Text = ""

        ' Randomize reseeds Rnd from the system timer, so each form instance gets a different
        ' layout.
        Randomize()
        ' Int(2 * Rnd() + 0) + 1 gives 1 or 2 with equal chance: Rnd is in [0, 1), so 2 * Rnd is
        ' in [0, 2) and Int gives 0 or 1. For example, Rnd = 0.73 gives Int(1.46) + 1 = 2, so that
        ' letter is hidden.
        a = Int(2 * Rnd() + 0) + 1
        b = Int(2 * Rnd() + 0) + 1
        c = Int(2 * Rnd() + 0) + 1
        d = Int(2 * Rnd() + 0) + 1
        f = Int(2 * Rnd() + 0) + 1
        g = Int(2 * Rnd() + 0) + 1
        h = Int(2 * Rnd() + 0) + 1
        i = Int(2 * Rnd() + 0) + 1
        j = Int(2 * Rnd() + 0) + 1
        k = Int(2 * Rnd() + 0) + 1
        l = Int(2 * Rnd() + 0) + 1
        m = Int(2 * Rnd() + 0) + 1
        n = Int(2 * Rnd() + 0) + 1
        o = Int(2 * Rnd() + 0) + 1
        p = Int(2 * Rnd() + 0) + 1
        q = Int(2 * Rnd() + 0) + 1
        r = Int(2 * Rnd() + 0) + 1
        s = Int(2 * Rnd() + 0) + 1
        t = Int(2 * Rnd() + 0) + 1
        u = Int(2 * Rnd() + 0) + 1
        v = Int(2 * Rnd() + 0) + 1
        w = Int(2 * Rnd() + 0) + 1
        x = Int(2 * Rnd() + 0) + 1
        a1 = Int(2 * Rnd() + 0) + 1
        b1 = Int(2 * Rnd() + 0) + 1
        c1 = Int(2 * Rnd() + 0) + 1
        d1 = Int(2 * Rnd() + 0) + 1
        f1 = Int(2 * Rnd() + 0) + 1
        g1 = Int(2 * Rnd() + 0) + 1
        h1 = Int(2 * Rnd() + 0) + 1
        i1 = Int(2 * Rnd() + 0) + 1
        j1 = Int(2 * Rnd() + 0) + 1
        k1 = Int(2 * Rnd() + 0) + 1
        l1 = Int(2 * Rnd() + 0) + 1
        m1 = Int(2 * Rnd() + 0) + 1
        n1 = Int(2 * Rnd() + 0) + 1
        o1 = Int(2 * Rnd() + 0) + 1
        p1 = Int(2 * Rnd() + 0) + 1
        q1 = Int(2 * Rnd() + 0) + 1
        r1 = Int(2 * Rnd() + 0) + 1
        s1 = Int(2 * Rnd() + 0) + 1
        t1 = Int(2 * Rnd() + 0) + 1
        u1 = Int(2 * Rnd() + 0) + 1
        v1 = Int(2 * Rnd() + 0) + 1
        w1 = Int(2 * Rnd() + 0) + 1
        x1 = Int(2 * Rnd() + 0) + 1

        ' Each block shows its letter when the draw is 1 and raises its y flag, raising z only for
        ' consonants. A hidden letter leaves both flags untouched, which means zero here only
        ' because the form is new.
        If (a = 1) Then
            LettreA.Visible = True
            y1 = 1
            z1 = 0
        Else
            LettreA.Visible = False
        End If

        If (b = 1) Then
            LettreB.Visible = True
            y2 = 1
            z2 = 1
        Else
            LettreB.Visible = False
        End If

        If (c = 1) Then
            LettreC.Visible = True
            y3 = 1
            z3 = 1
        Else
            LettreC.Visible = False
        End If

        If (d = 1) Then
            LettreD.Visible = True
            y4 = 1
            z4 = 1
        Else
            LettreD.Visible = False
        End If

        If (f = 1) Then
            LettreF.Visible = True
            y5 = 1
            z5 = 1
        Else
            LettreF.Visible = False
        End If

        If (g = 1) Then
            LettreG.Visible = True
            y6 = 1
            z6 = 1
        Else
            LettreG.Visible = False
        End If

        If (h = 1) Then
            LettreH.Visible = True
            y7 = 1
            z7 = 1
        Else
            LettreH.Visible = False
        End If

        If (i = 1) Then
            LettreI.Visible = True
            y8 = 1
            z8 = 0
        Else
            LettreI.Visible = False
        End If

        If (j = 1) Then
            LettreJ.Visible = True
            y9 = 1
            z9 = 1
        Else
            LettreJ.Visible = False
        End If

        If (k = 1) Then
            LettreK.Visible = True
            y10 = 1
            z10 = 1
        Else
            LettreK.Visible = False
        End If

        If (l = 1) Then
            LettreL.Visible = True
            y11 = 1
            z11 = 1
        Else
            LettreL.Visible = False
        End If

        If (m = 1) Then
            LettreM.Visible = True
            y12 = 1
            z12 = 1
        Else
            LettreM.Visible = False
        End If

        If (n = 1) Then
            LettreN.Visible = True
            y13 = 1
            z13 = 1
        Else
            LettreN.Visible = False
        End If

        If (o = 1) Then
            LettreO.Visible = True
            y14 = 1
            z14 = 0
        Else
            LettreO.Visible = False
        End If

        If (p = 1) Then
            LettreP.Visible = True
            y15 = 1
            z15 = 1
        Else
            LettreP.Visible = False
        End If

        If (q = 1) Then
            LettreQ.Visible = True
            y16 = 1
            z16 = 1
        Else
            LettreQ.Visible = False
        End If

        If (r = 1) Then
            LettreR.Visible = True
            y17 = 1
            z17 = 1
        Else
            LettreR.Visible = False
        End If

        If (s = 1) Then
            LettreS.Visible = True
            y18 = 1
            z18 = 1
        Else
            LettreS.Visible = False
        End If

        If (t = 1) Then
            LettreT.Visible = True
            y19 = 1
            z19 = 1
        Else
            LettreT.Visible = False
        End If

        If (u = 1) Then
            LettreU.Visible = True
            y20 = 1
            z20 = 0
        Else
            LettreU.Visible = False
        End If
        If (v = 1) Then
            LettreV.Visible = True
            y21 = 1
            z21 = 1
        Else
            LettreV.Visible = False
        End If
        If (w = 1) Then
            LettreW.Visible = True
            y22 = 1
            z22 = 1
        Else
            LettreW.Visible = False
        End If

        If (x = 1) Then
            LettreX.Visible = True
            y23 = 1
            z23 = 1
        Else
            LettreX.Visible = False
        End If

        ' Y is treated as a vowel (z24 = 0), so it is left out of the consonant count and included
        ' in the vowel count.
        If (a1 = 1) Then
            LettreY.Visible = True
            y24 = 1
            z24 = 0
        Else
            LettreY.Visible = False
        End If

        If (b1 = 1) Then
            LettreZ.Visible = True
            y25 = 1
            z25 = 1
        Else
            LettreZ.Visible = False
        End If

        ' E comes from c1 and fills slot 26 as a vowel.
        If (c1 = 1) Then
            LettreE.Visible = True
            y26 = 1
            z26 = 0
        Else
            LettreE.Visible = False
        End If

        ' The same scaling with 3 instead of 2 gives 1, 2 or 3, so exactly one of the branches
        ' below runs.
        question = Int(3 * Rnd() + 0) + 1
        If (question = 1) Then
            'Compter toutes les lettres
            tampon1.Text = y1 + y2 + y3 + y4 + y5 + y6 + y7 + y8 + y9 + y10 + y11 + y12 + y13 + _
                y14 + y15 + y16 + y17 + y18 + y19 + y20 + y21 + y22 + y23 + y24 + y25 + y26

            ' The integer sum was stored into tampon1.Text by implicit conversion to decimal text,
            ' which is the form the answer check compares against.
            Enonce.Text = "Count all the letters"
            SonToutCompter.Play()

        ElseIf (question = 2) Then
            'Compter uniquement les consonnes
            tampon1.Text = z1 + z2 + z3 + z4 + z5 + z6 + z7 + z8 + z9 + z10 + z11 + z12 + z13 + _
                z14 + z15 + z16 + z17 + z18 + z19 + z20 + z21 + z22 + z23 + z24 + z25 + z26

            Enonce.Text = "Count only the consonants"
            SonConsonne.Play()

        ElseIf (question = 3) Then
            'Compter uniquement les voyelles
            tampon1.Text = y1 + y2 + y3 + y4 + y5 + y6 + y7 + y8 + y9 + y10 + y11 + y12 + y13 + _
                y14 + y15 + y16 + y17 + y18 + y19 + y20 + y21 + y22 + y23 + y24 + y25 + y26 - (
                z1 + z2 + z3 + z4 + z5 + z6 + z7 + z8 + z9 + z10 + z11 + z12 + z13 + _
                z14 + z15 + z16 + z17 + z18 + z19 + z20 + z21 + z22 + z23 + z24 + z25 + z26)

            ' The vowel count is derived, not stored: each shown letter adds 1 to the y sum and
            ' each shown consonant adds 1 to the z sum. With A, B, E and T shown, the y sum is 4,
            ' the z sum is 2, and the answer is 2.
            Enonce.Text = "Count only the vowels"
            SonVoyelle.Play()

        End If
    End Sub

    ''' <summary>
    ''' Builds a new round with the same steps as the load handler, but clears every y and z flag
    ''' first. Without this, a letter shown last round and hidden now would still add 1 to the
    ''' counts.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        y1 = 0
        y2 = 0
        y3 = 0
        y4 = 0
        y5 = 0
        y6 = 0
        y7 = 0
        y8 = 0
        y9 = 0
        y10 = 0
        y11 = 0
        y12 = 0
        y13 = 0
        y14 = 0
        y15 = 0
        y16 = 0
        y17 = 0
        y18 = 0
        y19 = 0
        y20 = 0
        y21 = 0
        y22 = 0
        y23 = 0
        y24 = 0
        y25 = 0
        y26 = 0
        z1 = 0
        z2 = 0
        z3 = 0
        z4 = 0
        z5 = 0
        z6 = 0
        z7 = 0
        z8 = 0
        z9 = 0
        z10 = 0
        z11 = 0
        z12 = 0
        z13 = 0
        z14 = 0
        z15 = 0
        z16 = 0
        z17 = 0
        z18 = 0
        z19 = 0
        z20 = 0
        z21 = 0
        z22 = 0
        z23 = 0
        z24 = 0
        z25 = 0
        z26 = 0
        ' Restarts the countdown, which the previous round's answer or timeout stopped.
        Timer1.Start()
        Chrono.Text = "180"
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        tampon1.Visible = False
        tampon2.Visible = False
        Chrono.Visible = True
        tampon1.Text = ""
        Reponse.Text = ""
        tampon2.Text = ""
        ReponseOk1.Text = ""
        ' Re-enables the answer box, undoing the lock set when the previous round ended.
        Reponse.Enabled = True


        Randomize()
        a = Int(2 * Rnd() + 0) + 1
        b = Int(2 * Rnd() + 0) + 1
        c = Int(2 * Rnd() + 0) + 1
        d = Int(2 * Rnd() + 0) + 1
        f = Int(2 * Rnd() + 0) + 1
        g = Int(2 * Rnd() + 0) + 1
        h = Int(2 * Rnd() + 0) + 1
        i = Int(2 * Rnd() + 0) + 1
        j = Int(2 * Rnd() + 0) + 1
        k = Int(2 * Rnd() + 0) + 1
        l = Int(2 * Rnd() + 0) + 1
        m = Int(2 * Rnd() + 0) + 1
        n = Int(2 * Rnd() + 0) + 1
        o = Int(2 * Rnd() + 0) + 1
        p = Int(2 * Rnd() + 0) + 1
        q = Int(2 * Rnd() + 0) + 1
        r = Int(2 * Rnd() + 0) + 1
        s = Int(2 * Rnd() + 0) + 1
        t = Int(2 * Rnd() + 0) + 1
        u = Int(2 * Rnd() + 0) + 1
        v = Int(2 * Rnd() + 0) + 1
        w = Int(2 * Rnd() + 0) + 1
        x = Int(2 * Rnd() + 0) + 1
        a1 = Int(2 * Rnd() + 0) + 1
        b1 = Int(2 * Rnd() + 0) + 1
        c1 = Int(2 * Rnd() + 0) + 1
        d1 = Int(2 * Rnd() + 0) + 1
        f1 = Int(2 * Rnd() + 0) + 1
        g1 = Int(2 * Rnd() + 0) + 1
        h1 = Int(2 * Rnd() + 0) + 1
        i1 = Int(2 * Rnd() + 0) + 1
        j1 = Int(2 * Rnd() + 0) + 1
        k1 = Int(2 * Rnd() + 0) + 1
        l1 = Int(2 * Rnd() + 0) + 1
        m1 = Int(2 * Rnd() + 0) + 1
        n1 = Int(2 * Rnd() + 0) + 1
        o1 = Int(2 * Rnd() + 0) + 1
        p1 = Int(2 * Rnd() + 0) + 1
        q1 = Int(2 * Rnd() + 0) + 1
        r1 = Int(2 * Rnd() + 0) + 1
        s1 = Int(2 * Rnd() + 0) + 1
        t1 = Int(2 * Rnd() + 0) + 1
        u1 = Int(2 * Rnd() + 0) + 1
        v1 = Int(2 * Rnd() + 0) + 1
        w1 = Int(2 * Rnd() + 0) + 1
        x1 = Int(2 * Rnd() + 0) + 1
        ' From here the round is drawn exactly as in the load handler. The flag mapping, including
        ' Y and E as vowels, must stay identical in both places, or first and later rounds would
        ' count differently.
        If (a = 1) Then
            LettreA.Visible = True
            y1 = 1
            z1 = 0
        Else
            LettreA.Visible = False
        End If
        If (b = 1) Then
            LettreB.Visible = True
            y2 = 1
            z2 = 1
        Else
            LettreB.Visible = False
        End If
        If (c = 1) Then
            LettreC.Visible = True
            y3 = 1
            z3 = 1
        Else
            LettreC.Visible = False
        End If
        If (d = 1) Then
            LettreD.Visible = True
            y4 = 1
            z4 = 1
        Else
            LettreD.Visible = False
        End If
        If (f = 1) Then
            LettreF.Visible = True
            y5 = 1
            z5 = 1
        Else
            LettreF.Visible = False
        End If
        If (g = 1) Then
            LettreG.Visible = True
            y6 = 1
            z6 = 1
        Else
            LettreG.Visible = False
        End If
        If (h = 1) Then
            LettreH.Visible = True
            y7 = 1
            z7 = 1
        Else
            LettreH.Visible = False
        End If
        If (i = 1) Then
            LettreI.Visible = True
            y8 = 1
            z8 = 0
        Else
            LettreI.Visible = False
        End If
        If (j = 1) Then
            LettreJ.Visible = True
            y9 = 1
            z9 = 1
        Else
            LettreJ.Visible = False
        End If
        If (k = 1) Then
            LettreK.Visible = True
            y10 = 1
            z10 = 1
        Else
            LettreK.Visible = False
        End If
        If (l = 1) Then
            LettreL.Visible = True
            y11 = 1
            z11 = 1
        Else
            LettreL.Visible = False
        End If
        If (m = 1) Then
            LettreM.Visible = True
            y12 = 1
            z12 = 1
        Else
            LettreM.Visible = False
        End If
        If (n = 1) Then
            LettreN.Visible = True
            y13 = 1
            z13 = 1
        Else
            LettreN.Visible = False
        End If
        If (o = 1) Then
            LettreO.Visible = True
            y14 = 1
            z14 = 0
        Else
            LettreO.Visible = False
        End If
        If (p = 1) Then
            LettreP.Visible = True
            y15 = 1
            z15 = 1
        Else
            LettreP.Visible = False
        End If
        If (q = 1) Then
            LettreQ.Visible = True
            y16 = 1
            z16 = 1
        Else
            LettreQ.Visible = False
        End If
        If (r = 1) Then
            LettreR.Visible = True
            y17 = 1
            z17 = 1
        Else
            LettreR.Visible = False
        End If
        If (s = 1) Then
            LettreS.Visible = True
            y18 = 1
            z18 = 1
        Else
            LettreS.Visible = False
        End If
        If (t = 1) Then
            LettreT.Visible = True
            y19 = 1
            z19 = 1
        Else
            LettreT.Visible = False
        End If
        If (u = 1) Then
            LettreU.Visible = True
            y20 = 1
            z20 = 0
        Else
            LettreU.Visible = False
        End If
        If (v = 1) Then
            LettreV.Visible = True
            y21 = 1
            z21 = 1
        Else
            LettreV.Visible = False
        End If
        If (w = 1) Then
            LettreW.Visible = True
            y22 = 1
            z22 = 1
        Else
            LettreW.Visible = False
        End If
        If (x = 1) Then
            LettreX.Visible = True
            y23 = 1
            z23 = 1
        Else
            LettreX.Visible = False
        End If
        If (a1 = 1) Then
            LettreY.Visible = True
            y24 = 1
            z24 = 0
        Else
            LettreY.Visible = False
        End If
        If (b1 = 1) Then
            LettreZ.Visible = True
            y25 = 1
            z25 = 1
        Else
            LettreZ.Visible = False
        End If
        If (c1 = 1) Then
            LettreE.Visible = True
            y26 = 1
            z26 = 0
        Else
            LettreE.Visible = False
        End If
        ' Picks the question for the new round; the answer text and prompt follow the same three
        ' branches as in the load handler.
        question = Int(3 * Rnd() + 0) + 1
        If (question = 1) Then
            tampon1.Text = y1 + y2 + y3 + y4 + y5 + y6 + y7 + y8 + y9 + y10 + y11 + y12 + y13 + _
                y14 + y15 + y16 + y17 + y18 + y19 + y20 + y21 + y22 + y23 + y24 + y25 + y26
            Enonce.Text = "Count all the letters"
            SonToutCompter.Play()
        ElseIf (question = 2) Then
            tampon1.Text = z1 + z2 + z3 + z4 + z5 + z6 + z7 + z8 + z9 + z10 + z11 + z12 + z13 + _
                z14 + z15 + z16 + z17 + z18 + z19 + z20 + z21 + z22 + z23 + z24 + z25 + z26
            Enonce.Text = "Count only the consonants"
            SonConsonne.Play()
        ElseIf (question = 3) Then
            tampon1.Text = y1 + y2 + y3 + y4 + y5 + y6 + y7 + y8 + y9 + y10 + y11 + y12 + y13 + _
                y14 + y15 + y16 + y17 + y18 + y19 + y20 + y21 + y22 + y23 + y24 + y25 + y26 - (
                z1 + z2 + z3 + z4 + z5 + z6 + z7 + z8 + z9 + z10 + z11 + z12 + z13 + _
                z14 + z15 + z16 + z17 + z18 + z19 + z20 + z21 + z22 + z23 + z24 + z25 + z26)

            Enonce.Text = "Count only the vowels"
            SonVoyelle.Play()
        End If
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' Reponse is disabled after an answer or a timeout, so this guard makes extra clicks in
        ' the same round do nothing until the next button re-enables it.
        If Not Reponse.Enabled Then Exit Sub
        ' Locking the box before checking makes this click the round's only answer.
        Reponse.Enabled = False
        ' Copying the expected count into ReponseOk1 shows it to the user and gives the comparison
        ' its reference text.
        ReponseOk1.Text = tampon1.Text
        ' The comparison is on exact text, so an answer with spaces or a leading zero, such as 04
        ' for 4, is marked wrong.
        If (Reponse.Text = ReponseOk1.Text) Then
            ' Stopping the timer here keeps Timer1_Tick from later overwriting the result with the
            ' time-over notice.
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If

        ' This test is the exact opposite of the previous one, so one of the two outcomes always
        ' shows, and the other's controls are hidden.
        If (Reponse.Text <> ReponseOk1.Text) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Counts down the displayed value and, at zero, ends the round as a failure with the time-over
    ''' notice.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decreased and written back as text. Starting from
        ' 180, it reaches 0 after 180 ticks.
        Chrono.Text -= 1
        ' The comparison with 0 is numeric, so the round ends on the tick that writes 0.
        If (Chrono.Text = 0) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' Disabling Reponse makes BtnReponse_Click ignore any answer given after time is up.
            ' The expected count is then revealed, as it is after a wrong answer.
            Reponse.Enabled = False
            ReponseOk1.Text = tampon1.Text
        End If
    End Sub

End Class
