' Runs a timed counting exercise: each round randomly shows some of 23 squares, colours each shown
' square green or orange, and asks, on screen and by sound, for the count of all, green or orange
' squares. The form's Load handler and BtnSuivant_Click build a round with the same steps, keeping
' per-square 0/1 flags in the y and z fields and placing the expected count in the hidden tampon1
' label. Timer1 counts Chrono down from 30. BtnReponse_Click compares the typed answer with
' tampon1 as text, while reaching zero marks the round lost. Both endings stop the timer and
' disable Reponse, which only BtnSuivant_Click re-enables, so each round accepts one answer.
Imports System.Windows.Forms.LinkLabel

''' <summary>
''' Keeps all round state in fields shared by the four handlers, so one form instance runs one round
''' at a time and each new round overwrites the last.
''' </summary>
Public Class MFCompterCarre
    ''' <summary>
    ''' Never assigned in this class, so it is still Nothing when the sound paths below are built.
    ''' Concatenating Nothing yields an empty string, so each path begins with "\SYVEBEX" and resolves
    ''' from the root of the current drive.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' Presence rolls, one per square, each 1 or 2, where 1 shows the square. The 23 names run from
    ''' a to x without e, and pair in order with Fruit1 to Fruit20 and then FruitTombe1 to
    ''' FruitTombe3.
    ''' </summary>
    Dim a, b, c, d, f, g, h, i, j, k, l, m, n, o, p, q, r, s, t, u, v, w, x As Integer
    ''' <summary>
    ''' a1 to x1 are the matching colour rolls, where 1 means green. y1 to y23 become 1 for each
    ''' shown square and z1 to z23 become 1 for each shown green square, otherwise they stay 0. A z
    ''' flag is only set inside the branch that sets its y flag, so each z is at most its y and the
    ''' orange count, all y minus all z, is never negative.
    ''' </summary>
    Dim a1, b1, c1, d1, f1, g1, h1, i1, j1, k1, l1, m1, n1, o1, p1, q1, r1, s1, t1, u1, v1, w1, x1, y1, y2, y3, y4, y5, y6, y7, y8, y9, y10, y11, y12, y13, y14, y15, y16, y17, y18, y19, y20, y21, y22, y23, z1, z2, z3, z4, z5, z6, z7, z8, z9, z10, z11, z12, z13, z14, z15, z16, z17, z18, z19, z20, z21, z22, z23 As Integer
    ''' <summary>
    ''' Kind of question for the round: 1 asks for all shown squares, 2 for the green ones, 3 for
    ''' the orange ones.
    ''' </summary>
    Dim question As Integer

    ''' <summary>
    ''' The three players are built once with the form and reused for every round. Each is played
    ''' only for its matching question kind.
    ''' </summary>
    Dim SonCouleurVert = New System.Media.SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS FRANCAIS\compte les carrés verts.wav")
    Dim SonCouleurOrange = New System.Media.SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS FRANCAIS\compte les carrés oranges.wav")
    Dim SonToutCompter = New System.Media.SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS FRANCAIS\compte tous les carrés.wav")

    ''' <summary>
    ''' Sets up the first round when the form opens. The y and z flags start at 0 as fresh Integer
    ''' fields, so this handler skips the reset that BtnSuivant_Click needs before repeating these
    ''' same steps.
    ''' </summary>
    Private Sub MFCompterCarre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The countdown starts before the squares are drawn. Chrono's "30" is the value that
        ' Timer1_Tick decrements.
        Timer1.Start()
        Chrono.Text = "30"
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' tampon1 carries the expected answer out of sight. The player sees it only when it is
        ' copied into ReponseOk1 after an answer or a timeout.
        tampon1.Visible = False
        tampon2.Visible = False
        Chrono.Visible = True
        tampon1.Text = ""
        Reponse.Text = ""
        tampon2.Text = ""
        ReponseOk1.Text = ""

        ' Randomize with no argument seeds Rnd from the system timer, so each opening of the form
        ' gives a different layout.
        Randomize()

        ' Rnd returns a value in [0, 1), so Int(2 * Rnd()) is 0 or 1 and each roll is 1 or 2 with
        ' even odds. For example, Rnd 0.73 gives Int(1.46) + 1 = 2, which hides the square. On
        ' average about half of the 23 squares are shown.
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

        ' Colour rolls use the same formula. A colour is rolled for every square, and the roll is
        ' ignored when that square ends up hidden.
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

        ' Each block handles one square. A presence roll of 1 shows it and sets its y flag; then a
        ' colour roll of 1 paints it LimeGreen and sets its z flag, otherwise it is painted
        ' Orange. A hidden square leaves both flags untouched and keeps whatever colour it had
        ' before.
        If a = 1 Then
            Fruit1.Visible = True
            y1 = 1
            If a1 = 1 Then
                Fruit1.BackColor = Color.LimeGreen
                z1 = 1
            Else
                Fruit1.BackColor = Color.Orange
            End If
        Else
            Fruit1.Visible = False
        End If
        If b = 1 Then
            Fruit2.Visible = True
            y2 = 1
            If b1 = 1 Then
                Fruit2.BackColor = Color.LimeGreen
                z2 = 1
            Else
                Fruit2.BackColor = Color.Orange
            End If
        Else
            Fruit2.Visible = False
        End If
        If c = 1 Then
            Fruit3.Visible = True
            y3 = 1
            If c1 = 1 Then
                Fruit3.BackColor = Color.LimeGreen
                z3 = 1
            Else
                Fruit3.BackColor = Color.Orange
            End If
        Else
            Fruit3.Visible = False
        End If
        If d = 1 Then
            Fruit4.Visible = True
            y4 = 1
            If d1 = 1 Then
                Fruit4.BackColor = Color.LimeGreen
                z4 = 1
            Else
                Fruit4.BackColor = Color.Orange
            End If
        Else
            Fruit4.Visible = False
        End If
        If f = 1 Then
            Fruit5.Visible = True
            y5 = 1
            If f1 = 1 Then
                Fruit5.BackColor = Color.LimeGreen
                z5 = 1
            Else
                Fruit5.BackColor = Color.Orange
            End If
        Else
            Fruit5.Visible = False
        End If
        If g = 1 Then
            Fruit6.Visible = True
            y6 = 1
            If g1 = 1 Then
                Fruit6.BackColor = Color.LimeGreen
                z6 = 1
            Else
                Fruit6.BackColor = Color.Orange
            End If
        Else
            Fruit6.Visible = False
        End If
        If h = 1 Then
            Fruit7.Visible = True
            y7 = 1
            If h1 = 1 Then
                Fruit7.BackColor = Color.LimeGreen
                z7 = 1
            Else
                Fruit7.BackColor = Color.Orange
            End If
        Else
            Fruit7.Visible = False
        End If
        If i = 1 Then
            Fruit8.Visible = True
            y8 = 1
            If i1 = 1 Then
                Fruit8.BackColor = Color.LimeGreen
                z8 = 1
            Else
                Fruit8.BackColor = Color.Orange
            End If
        Else
            Fruit8.Visible = False
        End If
        If j = 1 Then
            Fruit9.Visible = True
            y9 = 1
            If j1 = 1 Then
                Fruit9.BackColor = Color.LimeGreen
                z9 = 1
            Else
                Fruit9.BackColor = Color.Orange
            End If
        Else
            Fruit9.Visible = False
        End If
        If k = 1 Then
            Fruit10.Visible = True
            y10 = 1
            If k1 = 1 Then
                Fruit10.BackColor = Color.LimeGreen
                z10 = 1
            Else
                Fruit10.BackColor = Color.Orange
            End If
        Else
            Fruit10.Visible = False
        End If
        If l = 1 Then
            Fruit11.Visible = True
            y11 = 1
            If l1 = 1 Then
                Fruit11.BackColor = Color.LimeGreen
                z11 = 1
            Else
                Fruit11.BackColor = Color.Orange
            End If
        Else
            Fruit11.Visible = False
        End If
        If m = 1 Then
            Fruit12.Visible = True
            y12 = 1
            If m1 = 1 Then
                Fruit12.BackColor = Color.LimeGreen
                z12 = 1
            Else
                Fruit12.BackColor = Color.Orange
            End If
        Else
            Fruit12.Visible = False
        End If
        If n = 1 Then
            Fruit13.Visible = True
            y13 = 1
            If n1 = 1 Then
                Fruit13.BackColor = Color.LimeGreen
                z13 = 1
            Else
                Fruit13.BackColor = Color.Orange
            End If
        Else
            Fruit13.Visible = False
        End If
        If o = 1 Then
            Fruit14.Visible = True
            y14 = 1
            If o1 = 1 Then
                Fruit14.BackColor = Color.LimeGreen
                z14 = 1
            Else
                Fruit14.BackColor = Color.Orange
            End If
        Else
            Fruit14.Visible = False
        End If
        If p = 1 Then
            Fruit15.Visible = True
            y15 = 1
            If p1 = 1 Then
                Fruit15.BackColor = Color.LimeGreen
                z15 = 1
            Else
                Fruit15.BackColor = Color.Orange
            End If
        Else
            Fruit15.Visible = False
        End If
        If q = 1 Then
            Fruit16.Visible = True
            y16 = 1
            If q1 = 1 Then
                Fruit16.BackColor = Color.LimeGreen
                z16 = 1
            Else
                Fruit16.BackColor = Color.Orange
            End If
        Else
            Fruit16.Visible = False
        End If
        If r = 1 Then
            Fruit17.Visible = True
            y17 = 1
            If r1 = 1 Then
                Fruit17.BackColor = Color.LimeGreen
                z17 = 1
            Else
                Fruit17.BackColor = Color.Orange
            End If
        Else
            Fruit17.Visible = False
        End If
        If s = 1 Then
            Fruit18.Visible = True
            y18 = 1
            If s1 = 1 Then
                Fruit18.BackColor = Color.LimeGreen
                z18 = 1
            Else
                Fruit18.BackColor = Color.Orange
            End If
        Else
            Fruit18.Visible = False
        End If
        If t = 1 Then
            Fruit19.Visible = True
            y19 = 1
            If t1 = 1 Then
                Fruit19.BackColor = Color.LimeGreen
                z19 = 1
            Else
                Fruit19.BackColor = Color.Orange
            End If
        Else
            Fruit19.Visible = False
        End If
        If u = 1 Then
            Fruit20.Visible = True
            y20 = 1
            If u1 = 1 Then
                Fruit20.BackColor = Color.LimeGreen
                z20 = 1
            Else
                Fruit20.BackColor = Color.Orange
            End If
        Else
            Fruit20.Visible = False
        End If
        If v = 1 Then
            ' The three FruitTombe squares follow the same rule and count as squares 21 to 23 in
            ' every sum below.
            FruitTombe1.Visible = True
            y21 = 1
            If v1 = 1 Then
                FruitTombe1.BackColor = Color.LimeGreen
                z21 = 1
            Else
                FruitTombe1.BackColor = Color.Orange
            End If
        Else
            FruitTombe1.Visible = False
        End If
        If w = 1 Then
            FruitTombe2.Visible = True
            y22 = 1
            If w1 = 1 Then
                FruitTombe2.BackColor = Color.LimeGreen
                z22 = 1
            Else
                FruitTombe2.BackColor = Color.Orange
            End If
        Else
            FruitTombe2.Visible = False
        End If
        If x = 1 Then
            FruitTombe3.Visible = True
            y23 = 1
            If x1 = 1 Then
                FruitTombe3.BackColor = Color.LimeGreen
                z23 = 1
            Else
                FruitTombe3.BackColor = Color.Orange
            End If
        Else
            FruitTombe3.Visible = False
        End If

        ' Int(3 * Rnd()) is 0, 1 or 2, so question is 1, 2 or 3 with even odds. Exactly one branch
        ' below therefore runs, setting the expected answer, the prompt and the sound together.
        question = Int(3 * Rnd() + 0) + 1
        If question = 1 Then
            ' The Integer sum is turned into text on assignment, so with 14 squares shown the
            ' label holds "14".
            tampon1.Text = y1 + y2 + y3 + y4 + y5 + y6 + y7 + y8 + y9 + y10 + y11 + y12 + y13 + y14 + y15 + y16 + y17 + y18 + y19 + y20 + y21 + y22 + y23
            Enonce.Text = "Compte tous les Carrés"
            ' SoundPlayer.Play starts the sound without waiting for it to finish, so the countdown
            ' is already running while the instruction is heard.
            SonToutCompter.Play()
        ElseIf question = 2 Then
            ' Sums only the z flags, so squares that are shown but orange add nothing.
            tampon1.Text = z1 + z2 + z3 + z4 + z5 + z6 + z7 + z8 + z9 + z10 + z11 + z12 + z13 + z14 + z15 + z16 + z17 + z18 + z19 + z20 + z21 + z22 + z23
            Enonce.Text = "Compte les carrés verts"
            SonCouleurVert.Play()
        ElseIf question = 3 Then
            ' No orange flag is kept, so the orange count is taken as shown minus green: 14 shown
            ' with 6 green gives 8.
            tampon1.Text = (y1 + y2 + y3 + y4 + y5 + y6 + y7 + y8 + y9 + y10 + y11 + y12 + y13 + y14 + y15 + y16 + y17 + y18 + y19 + y20 + y21 + y22 + y23) - (z1 + z2 + z3 + z4 + z5 + z6 + z7 + z8 + z9 + z10 + z11 + z12 + z13 + z14 + z15 + z16 + z17 + z18 + z19 + z20 + z21 + z22 + z23)
            Enonce.Text = "Compter les carrés oranges"
            SonCouleurOrange.Play()
        End If
    End Sub

    ''' <summary>
    ''' Starts a new round by clearing the flags and then repeating the Load steps. Any change to
    ''' how a round is built must be made in both handlers to keep the first round and later rounds
    ''' alike.
    ''' </summary>
    Private Sub BtnSuivant_Click(sender As Object, e As EventArgs) Handles BtnSuivant.Click

        ' The flags must be cleared first because the drawing blocks below only ever set them to
        ' 1. Without this reset, a square shown last round and hidden now would still add 1 to
        ' every sum.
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

        ' The green flags are cleared for the same reason. A stale z flag would also make the
        ' orange count, y minus z, too small.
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

        ' Both answering and timing out stop the timer, so restarting it and resetting Chrono to
        ' 30 gives each round a fresh countdown.
        Timer1.Start()
        Chrono.Text = "30"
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
        ' Emptying ReponseOk1 hides the previous round's correct answer while the new round is
        ' played.
        ReponseOk1.Text = ""
        ' Re-enables the answer box that BtnReponse_Click or a timeout disabled. Without this, the
        ' guard in BtnReponse_Click would reject every answer from this round on.
        Reponse.Enabled = True

        ' Reseeding from the timer here means the new layout does not simply continue the previous
        ' Rnd sequence.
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

        If a = 1 Then
            Fruit1.Visible = True
            y1 = 1
            If a1 = 1 Then
                Fruit1.BackColor = Color.LimeGreen
                z1 = 1
            Else
                Fruit1.BackColor = Color.Orange
            End If
        Else
            Fruit1.Visible = False
        End If
        If b = 1 Then
            Fruit2.Visible = True
            y2 = 1
            If b1 = 1 Then
                Fruit2.BackColor = Color.LimeGreen
                z2 = 1
            Else
                Fruit2.BackColor = Color.Orange
            End If
        Else
            Fruit2.Visible = False
        End If
        If c = 1 Then
            Fruit3.Visible = True
            y3 = 1
            If c1 = 1 Then
                Fruit3.BackColor = Color.LimeGreen
                z3 = 1
            Else
                Fruit3.BackColor = Color.Orange
            End If
        Else
            Fruit3.Visible = False
        End If
        If d = 1 Then
            Fruit4.Visible = True
            y4 = 1
            If d1 = 1 Then
                Fruit4.BackColor = Color.LimeGreen
                z4 = 1
            Else
                Fruit4.BackColor = Color.Orange
            End If
        Else
            Fruit4.Visible = False
        End If
        If f = 1 Then
            Fruit5.Visible = True
            y5 = 1
            If f1 = 1 Then
                Fruit5.BackColor = Color.LimeGreen
                z5 = 1
            Else
                Fruit5.BackColor = Color.Orange
            End If
        Else
            Fruit5.Visible = False
        End If
        If g = 1 Then
            Fruit6.Visible = True
            y6 = 1
            If g1 = 1 Then
                Fruit6.BackColor = Color.LimeGreen
                z6 = 1
            Else
                Fruit6.BackColor = Color.Orange
            End If
        Else
            Fruit6.Visible = False
        End If
        If h = 1 Then
            Fruit7.Visible = True
            y7 = 1
            If h1 = 1 Then
                Fruit7.BackColor = Color.LimeGreen
                z7 = 1
            Else
                Fruit7.BackColor = Color.Orange
            End If
        Else
            Fruit7.Visible = False
        End If
        If i = 1 Then
            Fruit8.Visible = True
            y8 = 1
            If i1 = 1 Then
                Fruit8.BackColor = Color.LimeGreen
                z8 = 1
            Else
                Fruit8.BackColor = Color.Orange
            End If
        Else
            Fruit8.Visible = False
        End If
        If j = 1 Then
            Fruit9.Visible = True
            y9 = 1
            If j1 = 1 Then
                Fruit9.BackColor = Color.LimeGreen
                z9 = 1
            Else
                Fruit9.BackColor = Color.Orange
            End If
        Else
            Fruit9.Visible = False
        End If
        If k = 1 Then
            Fruit10.Visible = True
            y10 = 1
            If k1 = 1 Then
                Fruit10.BackColor = Color.LimeGreen
                z10 = 1
            Else
                Fruit10.BackColor = Color.Orange
            End If
        Else
            Fruit10.Visible = False
        End If
        If l = 1 Then
            Fruit11.Visible = True
            y11 = 1
            If l1 = 1 Then
                Fruit11.BackColor = Color.LimeGreen
                z11 = 1
            Else
                Fruit11.BackColor = Color.Orange
            End If
        Else
            Fruit11.Visible = False
        End If
        If m = 1 Then
            Fruit12.Visible = True
            y12 = 1
            If m1 = 1 Then
                Fruit12.BackColor = Color.LimeGreen
                z12 = 1
            Else
                Fruit12.BackColor = Color.Orange
            End If
        Else
            Fruit12.Visible = False
        End If
        If n = 1 Then
            Fruit13.Visible = True
            y13 = 1
            If n1 = 1 Then
                Fruit13.BackColor = Color.LimeGreen
                z13 = 1
            Else
                Fruit13.BackColor = Color.Orange
            End If
        Else
            Fruit13.Visible = False
        End If
        If o = 1 Then
            Fruit14.Visible = True
            y14 = 1
            If o1 = 1 Then
                Fruit14.BackColor = Color.LimeGreen
                z14 = 1
            Else
                Fruit14.BackColor = Color.Orange
            End If
        Else
            Fruit14.Visible = False
        End If
        If p = 1 Then
            Fruit15.Visible = True
            y15 = 1
            If p1 = 1 Then
                Fruit15.BackColor = Color.LimeGreen
                z15 = 1
            Else
                Fruit15.BackColor = Color.Orange
            End If
        Else
            Fruit15.Visible = False
        End If
        If q = 1 Then
            Fruit16.Visible = True
            y16 = 1
            If q1 = 1 Then
                Fruit16.BackColor = Color.LimeGreen
                z16 = 1
            Else
                Fruit16.BackColor = Color.Orange
            End If
        Else
            Fruit16.Visible = False
        End If
        If r = 1 Then
            Fruit17.Visible = True
            y17 = 1
            If r1 = 1 Then
                Fruit17.BackColor = Color.LimeGreen
                z17 = 1
            Else
                Fruit17.BackColor = Color.Orange
            End If
        Else
            Fruit17.Visible = False
        End If
        If s = 1 Then
            Fruit18.Visible = True
            y18 = 1
            If s1 = 1 Then
                Fruit18.BackColor = Color.LimeGreen
                z18 = 1
            Else
                Fruit18.BackColor = Color.Orange
            End If
        Else
            Fruit18.Visible = False
        End If
        If t = 1 Then
            Fruit19.Visible = True
            y19 = 1
            If t1 = 1 Then
                Fruit19.BackColor = Color.LimeGreen
                z19 = 1
            Else
                Fruit19.BackColor = Color.Orange
            End If
        Else
            Fruit19.Visible = False
        End If
        If u = 1 Then
            Fruit20.Visible = True
            y20 = 1
            If u1 = 1 Then
                Fruit20.BackColor = Color.LimeGreen
                z20 = 1
            Else
                Fruit20.BackColor = Color.Orange
            End If
        Else
            Fruit20.Visible = False
        End If
        If v = 1 Then
            FruitTombe1.Visible = True
            y21 = 1
            If v1 = 1 Then
                FruitTombe1.BackColor = Color.LimeGreen
                z21 = 1
            Else
                FruitTombe1.BackColor = Color.Orange
            End If
        Else
            FruitTombe1.Visible = False
        End If
        If w = 1 Then
            FruitTombe2.Visible = True
            y22 = 1
            If w1 = 1 Then
                FruitTombe2.BackColor = Color.LimeGreen
                z22 = 1
            Else
                FruitTombe2.BackColor = Color.Orange
            End If
        Else
            FruitTombe2.Visible = False
        End If
        If x = 1 Then
            FruitTombe3.Visible = True
            y23 = 1
            If x1 = 1 Then
                FruitTombe3.BackColor = Color.LimeGreen
                z23 = 1
            Else
                FruitTombe3.BackColor = Color.Orange
            End If
        Else
            FruitTombe3.Visible = False
        End If

        ' Same draw as at load: question is 1, 2 or 3 with even odds.
        question = Int(3 * Rnd() + 0) + 1
        If question = 1 Then
            tampon1.Text = y1 + y2 + y3 + y4 + y5 + y6 + y7 + y8 + y9 + y10 + y11 + y12 + y13 + y14 + y15 + y16 + y17 + y18 + y19 + y20 + y21 + y22 + y23
            Enonce.Text = "Compte tous les carrés"
            SonToutCompter.Play()
        ElseIf question = 2 Then
            tampon1.Text = z1 + z2 + z3 + z4 + z5 + z6 + z7 + z8 + z9 + z10 + z11 + z12 + z13 + z14 + z15 + z16 + z17 + z18 + z19 + z20 + z21 + z22 + z23
            Enonce.Text = "Compte les carrés verts"
            SonCouleurVert.Play()
        ElseIf question = 3 Then
            ' The orange count is again derived as shown minus green, which is only correct
            ' because the flags were cleared at the top of this handler.
            tampon1.Text = (y1 + y2 + y3 + y4 + y5 + y6 + y7 + y8 + y9 + y10 + y11 + y12 + y13 + y14 + y15 + y16 + y17 + y18 + y19 + y20 + y21 + y22 + y23) - (z1 + z2 + z3 + z4 + z5 + z6 + z7 + z8 + z9 + z10 + z11 + z12 + z13 + z14 + z15 + z16 + z17 + z18 + z19 + z20 + z21 + z22 + z23)
            Enonce.Text = "Compte les carrés oranges"
            SonCouleurOrange.Play()
        End If
    End Sub

    ''' <summary>
    ''' Accepts one answer per round and shows success or failure. In both cases it stops the
    ''' countdown and reveals the expected count.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click
        ' Reponse.Enabled doubles as the round's answered-or-expired flag. It is cleared here and
        ' on timeout, and set again only by BtnSuivant_Click.
        If Not Reponse.Enabled Then Exit Sub
        ' Locks the answer, so a later click does nothing.
        Reponse.Enabled = False
        ' Copying the expected count into ReponseOk1 shows the correct answer whatever the
        ' outcome.
        ReponseOk1.Text = tampon1.Text
        ' The comparison is between strings, not numbers, so the typed answer must match exactly.
        ' "8" against an expected "8" succeeds, while "08" or "8 " fails.
        If Reponse.Text = ReponseOk1.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If
        ' This condition is the exact opposite of the one above, so exactly one of the two blocks
        ' runs. Each block stops the timer, so a later tick cannot replace the result with a
        ' timeout.
        If Reponse.Text <> ReponseOk1.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs once per Timer1 interval while the timer is started, so a round lasts 30 intervals
    ''' unless an answer stops it sooner.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Chrono's text is converted to a number, decremented and written back as text, so "30"
        ' becomes "29". This works because Chrono is only ever set to "30" or to values produced
        ' here.
        Chrono.Text -= 1
        ' The text is compared with 0 as a number, which happens after 30 ticks. Stopping the
        ' timer at that point means the count never goes below 0.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' Disabling Reponse makes BtnReponse_Click ignore any late answer. TempsFini is the
            ' only thing that sets this loss apart from a wrong answer.
            Reponse.Enabled = False
            ' The expected count is revealed the same way as after an answer, so the player sees
            ' the correct total in either case.
            ReponseOk1.Text = tampon1.Text
        End If
    End Sub

    Private Sub BtnQuitter_Click(sender As Object, e As EventArgs) Handles BtnQuitter.Click
        ' Disposing the form closes its window and releases it. The round's state is not kept, and
        ' a disposed form cannot be shown again, so the exercise needs a new instance to run
        ' again.
        Dispose()
    End Sub


End Class
