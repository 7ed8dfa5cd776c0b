' Runs a timed counting exercise on a form with 23 coloured boxes: twenty named Fruit1 to Fruit20
' and three named FruitTombe1 to FruitTombe3. Loading the form or clicking BtnSuivant draws a new
' round: each box is randomly shown or hidden and, if shown, coloured lime green or orange. One of
' three questions is then picked (count all, count green, count orange), and its answer is stored
' in the hidden tampon1 label while a matching sound plays. BtnReponse compares the typed answer
' with that stored text. Timer1 counts Chrono down from 180 and ends the round as a failure if it
' reaches zero first.
Imports System.Media

Public Class MACompterCarre
    ''' <summary>
    ''' Prefix joined onto the three sound file paths below; it is read only when those fields are
    ''' initialized, during construction of the form.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' Presence draws for the 23 boxes, each 1 or 2, in the order a, b, c, d, f, g through x; 1
    ''' means the matching box is shown this round.
    ''' </summary>
    Dim a As Integer
    Dim b As Integer
    Dim c As Integer
    Dim d As Integer
    Dim f As Integer
    Dim g As Integer
    Dim h As Integer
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
    Dim u As Integer
    Dim v As Integer
    Dim w As Integer
    Dim x As Integer
    ''' <summary>
    ''' Colour draws, each 1 or 2, paired with the presence draws by letter (a with a1, x with x1);
    ''' 1 means lime green, 2 means orange.
    ''' </summary>
    Dim a1 As Integer
    Dim b1 As Integer
    Dim c1 As Integer
    Dim d1 As Integer
    Dim f1 As Integer
    Dim g1 As Integer
    Dim h1 As Integer
    Dim i1 As Integer
    Dim j1 As Integer
    Dim k1 As Integer
    Dim l1 As Integer
    Dim m1 As Integer
    Dim n1 As Integer
    Dim o1 As Integer
    Dim p1 As Integer
    Dim q1 As Integer
    Dim r1 As Integer
    Dim s1 As Integer
    Dim t1 As Integer
    Dim u1 As Integer
    Dim v1 As Integer
    Dim w1 As Integer
    Dim x1 As Integer
    ''' <summary>
    ''' Presence flags, 1 when box N is shown and 0 otherwise; their sum is the answer to "count
    ''' all".
    ''' </summary>
    Dim y1 As Integer
    Dim y2 As Integer
    Dim y3 As Integer
    Dim y4 As Integer
    Dim y5 As Integer
    Dim y6 As Integer
    Dim y7 As Integer
    Dim y8 As Integer
    Dim y9 As Integer
    Dim y10 As Integer
    Dim y11 As Integer
    Dim y12 As Integer
    Dim y13 As Integer
    Dim y14 As Integer
    Dim y15 As Integer
    Dim y16 As Integer
    Dim y17 As Integer
    Dim y18 As Integer
    Dim y19 As Integer
    Dim y20 As Integer
    Dim y21 As Integer
    Dim y22 As Integer
    Dim y23 As Integer
    ''' <summary>
    ''' Green flags, set to 1 only inside a shown box's branch, so each zN is at most yN and the
    ''' orange count (sum of y minus sum of z) is never negative.
    ''' </summary>
    Dim z1 As Integer
    Dim z2 As Integer
    Dim z3 As Integer
    Dim z4 As Integer
    Dim z5 As Integer
    Dim z6 As Integer
    Dim z7 As Integer
    Dim z8 As Integer
    Dim z9 As Integer
    Dim z10 As Integer
    Dim z11 As Integer
    Dim z12 As Integer
    Dim z13 As Integer
    Dim z14 As Integer
    Dim z15 As Integer
    Dim z16 As Integer
    Dim z17 As Integer
    Dim z18 As Integer
    Dim z19 As Integer
    Dim z20 As Integer
    Dim z21 As Integer
    Dim z22 As Integer
    Dim z23 As Integer
    ''' <summary>
    ''' Question type for the round: 1 counts all boxes, 2 green boxes, 3 orange boxes.
    ''' </summary>
    Dim question As Integer

    ''' <summary>
    ''' Starts the first round when the form loads. It resets the result display, draws the boxes
    ''' and picks the question. The y and z flags need no reset here because fields start at 0;
    ''' BtnSuivant must clear them explicitly before repeating the same steps.
    ''' </summary>
    Private Sub MACompterCarre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The countdown starts before the draw, so Timer1_Tick may begin decrementing Chrono as
        ' soon as its interval elapses.
        Timer1.Start()
        ' Timer1_Tick decrements this text and ends the round when it reaches 0, so 180 ticks are
        ' allowed per round.
        Chrono.Text = "180"
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' tampon1 holds the expected answer as text; it stays hidden until the answer is copied
        ' into ReponseOk1.
        tampon1.Visible = False
        tampon2.Visible = False
        Chrono.Visible = True
        tampon1.Text = ""
        Reponse.Text = ""
        tampon2.Text = ""
        ReponseOk1.Text = ""

        ' Seeds Rnd from the system timer so each run draws a different layout.
        Randomize()
        ' Rnd returns a value in [0, 1), so Int(2 * Rnd()) is 0 or 1 and the result is 1 or 2,
        ' each about half the time; for example, Rnd = 0.73 gives Int(1.46) + 1 = 2.
        a = CInt(Int(2 * Rnd() + 0) + 1)
        b = CInt(Int(2 * Rnd() + 0) + 1)
        c = CInt(Int(2 * Rnd() + 0) + 1)
        d = CInt(Int(2 * Rnd() + 0) + 1)
        f = CInt(Int(2 * Rnd() + 0) + 1)

        g = CInt(Int(2 * Rnd() + 0) + 1)
        h = CInt(Int(2 * Rnd() + 0) + 1)
        i = CInt(Int(2 * Rnd() + 0) + 1)
        j = CInt(Int(2 * Rnd() + 0) + 1)
        k = CInt(Int(2 * Rnd() + 0) + 1)

        l = CInt(Int(2 * Rnd() + 0) + 1)
        m = CInt(Int(2 * Rnd() + 0) + 1)
        n = CInt(Int(2 * Rnd() + 0) + 1)
        o = CInt(Int(2 * Rnd() + 0) + 1)
        p = CInt(Int(2 * Rnd() + 0) + 1)

        q = CInt(Int(2 * Rnd() + 0) + 1)
        r = CInt(Int(2 * Rnd() + 0) + 1)
        s = CInt(Int(2 * Rnd() + 0) + 1)
        t = CInt(Int(2 * Rnd() + 0) + 1)
        u = CInt(Int(2 * Rnd() + 0) + 1)

        v = CInt(Int(2 * Rnd() + 0) + 1)
        w = CInt(Int(2 * Rnd() + 0) + 1)
        x = CInt(Int(2 * Rnd() + 0) + 1)

        ' Colour draws are made for every box, including hidden ones; a hidden box's colour draw
        ' is simply never read.
        a1 = CInt(Int(2 * Rnd() + 0) + 1)
        b1 = CInt(Int(2 * Rnd() + 0) + 1)
        c1 = CInt(Int(2 * Rnd() + 0) + 1)
        d1 = CInt(Int(2 * Rnd() + 0) + 1)
        f1 = CInt(Int(2 * Rnd() + 0) + 1)

        g1 = CInt(Int(2 * Rnd() + 0) + 1)
        h1 = CInt(Int(2 * Rnd() + 0) + 1)
        i1 = CInt(Int(2 * Rnd() + 0) + 1)
        j1 = CInt(Int(2 * Rnd() + 0) + 1)
        k1 = CInt(Int(2 * Rnd() + 0) + 1)

        l1 = CInt(Int(2 * Rnd() + 0) + 1)
        m1 = CInt(Int(2 * Rnd() + 0) + 1)
        n1 = CInt(Int(2 * Rnd() + 0) + 1)
        o1 = CInt(Int(2 * Rnd() + 0) + 1)
        p1 = CInt(Int(2 * Rnd() + 0) + 1)

        q1 = CInt(Int(2 * Rnd() + 0) + 1)
        r1 = CInt(Int(2 * Rnd() + 0) + 1)
        s1 = CInt(Int(2 * Rnd() + 0) + 1)
        t1 = CInt(Int(2 * Rnd() + 0) + 1)
        u1 = CInt(Int(2 * Rnd() + 0) + 1)

        v1 = CInt(Int(2 * Rnd() + 0) + 1)
        w1 = CInt(Int(2 * Rnd() + 0) + 1)
        x1 = CInt(Int(2 * Rnd() + 0) + 1)

        ' Each block sets the box's visibility from its presence draw. Only a shown box sets its y
        ' flag and gets a colour, so hidden boxes add nothing to any count.
        If a = 1 Then
            Fruit1.Visible = True

            y1 = 1
            ' In a single-line If, both statements after Then run together. Green sets the colour
            ' and z1 = 1, while the Else branch only paints the box orange and leaves z1 at 0.
            If a1 = 1 Then Fruit1.BackColor = Color.LimeGreen : z1 = 1 Else Fruit1.BackColor = Color.Orange
        Else
            Fruit1.Visible = False
        End If

        If b = 1 Then
            Fruit2.Visible = True

            y2 = 1
            If b1 = 1 Then Fruit2.BackColor = Color.LimeGreen : z2 = 1 Else Fruit2.BackColor = Color.Orange
        Else
            Fruit2.Visible = False
        End If

        If c = 1 Then
            Fruit3.Visible = True

            y3 = 1
            If c1 = 1 Then Fruit3.BackColor = Color.LimeGreen : z3 = 1 Else Fruit3.BackColor = Color.Orange
        Else
            Fruit3.Visible = False
        End If

        If d = 1 Then
            Fruit4.Visible = True

            y4 = 1
            If d1 = 1 Then Fruit4.BackColor = Color.LimeGreen : z4 = 1 Else Fruit4.BackColor = Color.Orange
        Else
            Fruit4.Visible = False
        End If

        If f = 1 Then
            Fruit5.Visible = True

            y5 = 1
            If f1 = 1 Then Fruit5.BackColor = Color.LimeGreen : z5 = 1 Else Fruit5.BackColor = Color.Orange
        Else
            Fruit5.Visible = False
        End If

        If g = 1 Then
            Fruit6.Visible = True

            y6 = 1
            If g1 = 1 Then Fruit6.BackColor = Color.LimeGreen : z6 = 1 Else Fruit6.BackColor = Color.Orange
        Else
            Fruit6.Visible = False
        End If

        If h = 1 Then
            Fruit7.Visible = True

            y7 = 1
            If h1 = 1 Then Fruit7.BackColor = Color.LimeGreen : z7 = 1 Else Fruit7.BackColor = Color.Orange
        Else
            Fruit7.Visible = False
        End If

        If i = 1 Then
            Fruit8.Visible = True

            y8 = 1
            If i1 = 1 Then Fruit8.BackColor = Color.LimeGreen : z8 = 1 Else Fruit8.BackColor = Color.Orange
        Else
            Fruit8.Visible = False
        End If

        If j = 1 Then
            Fruit9.Visible = True

            y9 = 1
            If j1 = 1 Then Fruit9.BackColor = Color.LimeGreen : z9 = 1 Else Fruit9.BackColor = Color.Orange
        Else
            Fruit9.Visible = False
        End If

        If k = 1 Then
            Fruit10.Visible = True

            y10 = 1
            If k1 = 1 Then Fruit10.BackColor = Color.LimeGreen : z10 = 1 Else Fruit10.BackColor = Color.Orange
        Else
            Fruit10.Visible = False
        End If

        If l = 1 Then
            Fruit11.Visible = True

            y11 = 1
            If l1 = 1 Then Fruit11.BackColor = Color.LimeGreen : z11 = 1 Else Fruit11.BackColor = Color.Orange
        Else
            Fruit11.Visible = False
        End If

        If m = 1 Then
            Fruit12.Visible = True

            y12 = 1
            If m1 = 1 Then Fruit12.BackColor = Color.LimeGreen : z12 = 1 Else Fruit12.BackColor = Color.Orange
        Else
            Fruit12.Visible = False
        End If

        If n = 1 Then
            Fruit13.Visible = True

            y13 = 1
            If n1 = 1 Then Fruit13.BackColor = Color.LimeGreen : z13 = 1 Else Fruit13.BackColor = Color.Orange
        Else
            Fruit13.Visible = False
        End If

        If o = 1 Then
            Fruit14.Visible = True

            y14 = 1
            If o1 = 1 Then Fruit14.BackColor = Color.LimeGreen : z14 = 1 Else Fruit14.BackColor = Color.Orange
        Else
            Fruit14.Visible = False
        End If

        If p = 1 Then
            Fruit15.Visible = True

            y15 = 1
            If p1 = 1 Then Fruit15.BackColor = Color.LimeGreen : z15 = 1 Else Fruit15.BackColor = Color.Orange
        Else
            Fruit15.Visible = False
        End If

        If q = 1 Then
            Fruit16.Visible = True

            y16 = 1
            If q1 = 1 Then Fruit16.BackColor = Color.LimeGreen : z16 = 1 Else Fruit16.BackColor = Color.Orange
        Else
            Fruit16.Visible = False
        End If

        If r = 1 Then
            Fruit17.Visible = True

            y17 = 1
            If r1 = 1 Then Fruit17.BackColor = Color.LimeGreen : z17 = 1 Else Fruit17.BackColor = Color.Orange
        Else
            Fruit17.Visible = False
        End If

        If s = 1 Then
            Fruit18.Visible = True

            y18 = 1
            If s1 = 1 Then Fruit18.BackColor = Color.LimeGreen : z18 = 1 Else Fruit18.BackColor = Color.Orange
        Else
            Fruit18.Visible = False
        End If

        If t = 1 Then
            Fruit19.Visible = True

            y19 = 1
            If t1 = 1 Then Fruit19.BackColor = Color.LimeGreen : z19 = 1 Else Fruit19.BackColor = Color.Orange
        Else
            Fruit19.Visible = False
        End If

        If u = 1 Then
            Fruit20.Visible = True

            y20 = 1
            If u1 = 1 Then Fruit20.BackColor = Color.LimeGreen : z20 = 1 Else Fruit20.BackColor = Color.Orange
        Else
            Fruit20.Visible = False
        End If

        ' The three FruitTombe boxes count the same way as the Fruit boxes and fill flags 21 to
        ' 23.
        If v = 1 Then
            FruitTombe1.Visible = True

            y21 = 1
            If v1 = 1 Then FruitTombe1.BackColor = Color.LimeGreen : z21 = 1 Else FruitTombe1.BackColor = Color.Orange
        Else
            FruitTombe1.Visible = False
        End If

        If w = 1 Then
            FruitTombe2.Visible = True

            y22 = 1
            If w1 = 1 Then FruitTombe2.BackColor = Color.LimeGreen : z22 = 1 Else FruitTombe2.BackColor = Color.Orange
        Else
            FruitTombe2.Visible = False
        End If

        If x = 1 Then
            FruitTombe3.Visible = True

            y23 = 1
            If x1 = 1 Then FruitTombe3.BackColor = Color.LimeGreen : z23 = 1 Else FruitTombe3.BackColor = Color.Orange
        Else
            FruitTombe3.Visible = False
        End If

        ' Same 1-or-more formula, scaled by 3, so question is 1, 2 or 3 with roughly equal chance.
        question = CInt(Int(3 * Rnd() + 0) + 1)

        If question = 1 Then
            ' The integer sum is converted implicitly to text, since BtnReponse compares answers
            ' as strings. For example, 12 shown boxes store "12".
            tampon1.Text = CInt(y1 + y2 + y3 + y4 + y5 + y6 + y7 + y8 + y9 + y10 + y11 + y12 + y13 + y14 + y15 + y16 + y17 + y18 + y19 + y20 + y21 + y22 + y23)
            Enonce.Text = "Count all the squares"
            SonToutCompter.Play()
        ElseIf question = 2 Then
            ' Counts only the green boxes, because z flags are set solely in the green branch of
            ' shown boxes.
            tampon1.Text = CInt(z1 + z2 + z3 + z4 + z5 + z6 + z7 + z8 + z9 + z10 + z11 + z12 + z13 + z14 + z15 + z16 + z17 + z18 + z19 + z20 + z21 + z22 + z23)
            Enonce.Text = "Count the green squares"
            SonCouleurVert.Play()
        ElseIf question = 3 Then
            ' Orange is derived as shown minus green rather than tracked separately. For example,
            ' 12 shown and 5 green stores "7".
            tampon1.Text = CInt((y1 + y2 + y3 + y4 + y5 + y6 + y7 + y8 + y9 + y10 + y11 + y12 + y13 + y14 + y15 + y16 + y17 + y18 + y19 + y20 + y21 + y22 + y23) - (z1 + z2 + z3 + z4 + z5 + z6 + z7 + z8 + z9 + z10 + z11 + z12 + z13 + z14 + z15 + z16 + z17 + z18 + z19 + z20 + z21 + z22 + z23))
            Enonce.Text = "Count the orange squares"
            SonCouleurOrange.Play()
        End If
    End Sub

    ''' <summary>
    ''' Declared without a type, so each player is an Object and Play is resolved late-bound;
    ''' SoundPlayer.Play starts playback without blocking the form. These initializers run before
    ''' Load, so the players already exist when Load plays one.
    ''' </summary>
    Private SonCouleurVert = New SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS ANGLAIS\count green squares.wav")
    Private SonCouleurOrange = New SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS ANGLAIS\count oranges squares.wav")
    Private SonToutCompter = New SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS ANGLAIS\count all squares.wav")

    ''' <summary>
    ''' Starts a new round: it clears the flags, resets the display and timer, then draws boxes and
    ''' a question exactly as Load does.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        ' The y and z flags must be cleared first, because the draw blocks only ever set them to
        ' 1. Without this, a box shown last round and hidden now would still add 1. For example,
        ' 10 shown last round and 8 now could leave a stale total above 8.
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

        ' Restarts the countdown, which BtnReponse or Timer1_Tick stopped at the end of the
        ' previous round.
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

        ' Re-opens the answer box that BtnReponse or the time-out disabled; BtnReponse also uses
        ' this flag as its guard, so without it no answer would be accepted in the new round.
        Reponse.Enabled = True
        ' Reseeds from the timer before redrawing.
        Randomize()
        ' Same draw as in MACompterCarre_Load; the order of the If blocks below maps each value to
        ' its box.
        a = CInt(Int(2 * Rnd() + 0) + 1)
        b = CInt(Int(2 * Rnd() + 0) + 1)
        c = CInt(Int(2 * Rnd() + 0) + 1)
        d = CInt(Int(2 * Rnd() + 0) + 1)
        f = CInt(Int(2 * Rnd() + 0) + 1)

        g = CInt(Int(2 * Rnd() + 0) + 1)
        h = CInt(Int(2 * Rnd() + 0) + 1)
        i = CInt(Int(2 * Rnd() + 0) + 1)
        j = CInt(Int(2 * Rnd() + 0) + 1)
        k = CInt(Int(2 * Rnd() + 0) + 1)

        l = CInt(Int(2 * Rnd() + 0) + 1)
        m = CInt(Int(2 * Rnd() + 0) + 1)
        n = CInt(Int(2 * Rnd() + 0) + 1)
        o = CInt(Int(2 * Rnd() + 0) + 1)
        p = CInt(Int(2 * Rnd() + 0) + 1)

        q = CInt(Int(2 * Rnd() + 0) + 1)
        r = CInt(Int(2 * Rnd() + 0) + 1)
        s = CInt(Int(2 * Rnd() + 0) + 1)
        t = CInt(Int(2 * Rnd() + 0) + 1)
        u = CInt(Int(2 * Rnd() + 0) + 1)

        v = CInt(Int(2 * Rnd() + 0) + 1)
        w = CInt(Int(2 * Rnd() + 0) + 1)
        x = CInt(Int(2 * Rnd() + 0) + 1)

        a1 = CInt(Int(2 * Rnd() + 0) + 1)
        b1 = CInt(Int(2 * Rnd() + 0) + 1)
        c1 = CInt(Int(2 * Rnd() + 0) + 1)
        d1 = CInt(Int(2 * Rnd() + 0) + 1)
        f1 = CInt(Int(2 * Rnd() + 0) + 1)

        g1 = CInt(Int(2 * Rnd() + 0) + 1)
        h1 = CInt(Int(2 * Rnd() + 0) + 1)
        i1 = CInt(Int(2 * Rnd() + 0) + 1)
        j1 = CInt(Int(2 * Rnd() + 0) + 1)
        k1 = CInt(Int(2 * Rnd() + 0) + 1)

        l1 = CInt(Int(2 * Rnd() + 0) + 1)
        m1 = CInt(Int(2 * Rnd() + 0) + 1)
        n1 = CInt(Int(2 * Rnd() + 0) + 1)
        o1 = CInt(Int(2 * Rnd() + 0) + 1)
        p1 = CInt(Int(2 * Rnd() + 0) + 1)

        q1 = CInt(Int(2 * Rnd() + 0) + 1)
        r1 = CInt(Int(2 * Rnd() + 0) + 1)
        s1 = CInt(Int(2 * Rnd() + 0) + 1)
        t1 = CInt(Int(2 * Rnd() + 0) + 1)
        u1 = CInt(Int(2 * Rnd() + 0) + 1)

        v1 = CInt(Int(2 * Rnd() + 0) + 1)
        w1 = CInt(Int(2 * Rnd() + 0) + 1)
        x1 = CInt(Int(2 * Rnd() + 0) + 1)

        If a = 1 Then
            Fruit1.Visible = True

            y1 = 1
            If a1 = 1 Then Fruit1.BackColor = Color.LimeGreen : z1 = 1 Else Fruit1.BackColor = Color.Orange
        Else
            Fruit1.Visible = False
        End If

        If b = 1 Then
            Fruit2.Visible = True

            y2 = 1
            If b1 = 1 Then Fruit2.BackColor = Color.LimeGreen : z2 = 1 Else Fruit2.BackColor = Color.Orange
        Else
            Fruit2.Visible = False
        End If

        If c = 1 Then
            Fruit3.Visible = True

            y3 = 1
            If c1 = 1 Then Fruit3.BackColor = Color.LimeGreen : z3 = 1 Else Fruit3.BackColor = Color.Orange
        Else
            Fruit3.Visible = False
        End If

        If d = 1 Then
            Fruit4.Visible = True

            y4 = 1
            If d1 = 1 Then Fruit4.BackColor = Color.LimeGreen : z4 = 1 Else Fruit4.BackColor = Color.Orange
        Else
            Fruit4.Visible = False
        End If

        If f = 1 Then
            Fruit5.Visible = True

            y5 = 1
            If f1 = 1 Then Fruit5.BackColor = Color.LimeGreen : z5 = 1 Else Fruit5.BackColor = Color.Orange
        Else
            Fruit5.Visible = False
        End If

        If g = 1 Then
            Fruit6.Visible = True

            y6 = 1
            If g1 = 1 Then Fruit6.BackColor = Color.LimeGreen : z6 = 1 Else Fruit6.BackColor = Color.Orange
        Else
            Fruit6.Visible = False
        End If

        If h = 1 Then
            Fruit7.Visible = True

            y7 = 1
            If h1 = 1 Then Fruit7.BackColor = Color.LimeGreen : z7 = 1 Else Fruit7.BackColor = Color.Orange
        Else
            Fruit7.Visible = False
        End If

        If i = 1 Then
            Fruit8.Visible = True

            y8 = 1
            If i1 = 1 Then Fruit8.BackColor = Color.LimeGreen : z8 = 1 Else Fruit8.BackColor = Color.Orange
        Else
            Fruit8.Visible = False
        End If

        If j = 1 Then
            Fruit9.Visible = True

            y9 = 1
            If j1 = 1 Then Fruit9.BackColor = Color.LimeGreen : z9 = 1 Else Fruit9.BackColor = Color.Orange
        Else
            Fruit9.Visible = False
        End If

        If k = 1 Then
            Fruit10.Visible = True

            y10 = 1
            If k1 = 1 Then Fruit10.BackColor = Color.LimeGreen : z10 = 1 Else Fruit10.BackColor = Color.Orange
        Else
            Fruit10.Visible = False
        End If

        If l = 1 Then
            Fruit11.Visible = True

            y11 = 1
            If l1 = 1 Then Fruit11.BackColor = Color.LimeGreen : z11 = 1 Else Fruit11.BackColor = Color.Orange
        Else
            Fruit11.Visible = False
        End If

        If m = 1 Then
            Fruit12.Visible = True

            y12 = 1
            If m1 = 1 Then Fruit12.BackColor = Color.LimeGreen : z12 = 1 Else Fruit12.BackColor = Color.Orange
        Else
            Fruit12.Visible = False
        End If

        If n = 1 Then
            Fruit13.Visible = True

            y13 = 1
            If n1 = 1 Then Fruit13.BackColor = Color.LimeGreen : z13 = 1 Else Fruit13.BackColor = Color.Orange
        Else
            Fruit13.Visible = False
        End If

        If o = 1 Then
            Fruit14.Visible = True

            y14 = 1
            If o1 = 1 Then Fruit14.BackColor = Color.LimeGreen : z14 = 1 Else Fruit14.BackColor = Color.Orange
        Else
            Fruit14.Visible = False
        End If

        If p = 1 Then
            Fruit15.Visible = True

            y15 = 1
            If p1 = 1 Then Fruit15.BackColor = Color.LimeGreen : z15 = 1 Else Fruit15.BackColor = Color.Orange
        Else
            Fruit15.Visible = False
        End If

        If q = 1 Then
            Fruit16.Visible = True

            y16 = 1
            If q1 = 1 Then Fruit16.BackColor = Color.LimeGreen : z16 = 1 Else Fruit16.BackColor = Color.Orange
        Else
            Fruit16.Visible = False
        End If

        If r = 1 Then
            Fruit17.Visible = True

            y17 = 1
            If r1 = 1 Then Fruit17.BackColor = Color.LimeGreen : z17 = 1 Else Fruit17.BackColor = Color.Orange
        Else
            Fruit17.Visible = False
        End If

        If s = 1 Then
            Fruit18.Visible = True

            y18 = 1
            If s1 = 1 Then Fruit18.BackColor = Color.LimeGreen : z18 = 1 Else Fruit18.BackColor = Color.Orange
        Else
            Fruit18.Visible = False
        End If

        If t = 1 Then
            Fruit19.Visible = True

            y19 = 1
            If t1 = 1 Then Fruit19.BackColor = Color.LimeGreen : z19 = 1 Else Fruit19.BackColor = Color.Orange
        Else
            Fruit19.Visible = False
        End If

        If u = 1 Then
            Fruit20.Visible = True

            y20 = 1
            If u1 = 1 Then Fruit20.BackColor = Color.LimeGreen : z20 = 1 Else Fruit20.BackColor = Color.Orange
        Else
            Fruit20.Visible = False
        End If

        If v = 1 Then
            FruitTombe1.Visible = True

            y21 = 1
            If v1 = 1 Then FruitTombe1.BackColor = Color.LimeGreen : z21 = 1 Else FruitTombe1.BackColor = Color.Orange
        Else
            FruitTombe1.Visible = False
        End If

        If w = 1 Then
            FruitTombe2.Visible = True

            y22 = 1
            If w1 = 1 Then FruitTombe2.BackColor = Color.LimeGreen : z22 = 1 Else FruitTombe2.BackColor = Color.Orange
        Else
            FruitTombe2.Visible = False
        End If

        If x = 1 Then
            FruitTombe3.Visible = True

            y23 = 1
            If x1 = 1 Then FruitTombe3.BackColor = Color.LimeGreen : z23 = 1 Else FruitTombe3.BackColor = Color.Orange
        Else
            FruitTombe3.Visible = False
        End If
        ' A fresh question is drawn each round, independent of the previous one.
        question = CInt(Int(3 * Rnd() + 0) + 1)

        If question = 1 Then
            tampon1.Text = CInt(y1 + y2 + y3 + y4 + y5 + y6 + y7 + y8 + y9 + y10 + y11 + y12 + y13 + y14 + y15 + y16 + y17 + y18 + y19 + y20 + y21 + y22 + y23)
            Enonce.Text = "Count all the squares"
            SonToutCompter.Play()
        ElseIf question = 2 Then
            tampon1.Text = CInt(z1 + z2 + z3 + z4 + z5 + z6 + z7 + z8 + z9 + z10 + z11 + z12 + z13 + z14 + z15 + z16 + z17 + z18 + z19 + z20 + z21 + z22 + z23)
            Enonce.Text = "Count the green squares"
            SonCouleurVert.Play()
        ElseIf question = 3 Then
            tampon1.Text = CInt((y1 + y2 + y3 + y4 + y5 + y6 + y7 + y8 + y9 + y10 + y11 + y12 + y13 + y14 + y15 + y16 + y17 + y18 + y19 + y20 + y21 + y22 + y23) - (z1 + z2 + z3 + z4 + z5 + z6 + z7 + z8 + z9 + z10 + z11 + z12 + z13 + z14 + z15 + z16 + z17 + z18 + z19 + z20 + z21 + z22 + z23))
            Enonce.Text = "Count the orange squares"
            SonCouleurOrange.Play()
        End If
    End Sub

    ''' <summary>
    ''' Checks the typed answer once per round. It stops the countdown, reveals the expected answer
    ''' in ReponseOk1, and shows either the found or the missed picture and text.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' Reponse is disabled after one check or after the time-out, so this guard blocks a second
        ' attempt in the same round. It also blocks a late answer after Timer1_Tick ends the
        ' round.
        If Not Reponse.Enabled Then Exit Sub
        Reponse.Enabled = False
        ' Copies the expected count into the visible result label, so the player sees the correct
        ' number whether they were right or wrong.
        ReponseOk1.Text = tampon1.Text


        ' The comparison is on text, not numbers, so an answer must match exactly. For example,
        ' "07" or "7 " does not equal "7" and counts as a miss.
        If Reponse.Text = ReponseOk1.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
        End If


        ' This is the complement of the test above, so exactly one of the two outcome displays is
        ' shown; TempsFini is hidden in both because time did not run out.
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
    ''' Runs on each Timer1 interval and ends the round as a failure when Chrono reaches zero.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Relies on implicit text-to-number conversion: "180" becomes 180, minus 1, then is
        ' written back as "179".
        Chrono.Text -= 1
        ' The text is converted back to a number for this comparison, so the round ends on the
        ' 180th tick after each start.
        If Chrono.Text = 0 Then
            ' Time-out shows the miss display plus TempsFini and disables Reponse. That makes
            ' BtnReponse exit at its guard for the rest of the round.
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            ' The expected answer is revealed just as it is after a submitted answer.
            ReponseOk1.Text = tampon1.Text
        End If
    End Sub

    ''' <summary>
    ''' Closes the exercise by disposing the form, which removes it and releases its controls and
    ''' components, including Timer1.
    ''' </summary>
    Private Sub BtnQuitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuitter.Click
        Me.Dispose()
    End Sub
End Class
