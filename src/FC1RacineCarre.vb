''' <summary>
''' Runs a timed square-root drill on one form with four lessons picked from the choix list. Picking
''' a lesson, or clicking BtnOperation, draws random numbers and lays out the labels for that
''' lesson. It then puts the expected answer, as text, into the hidden-purpose boxes Tampon1 (and
''' Tampon2 for lesson 4), sets Chrono to 180 and starts Timer1. BtnReponse compares the typed
''' answer with those boxes and shows the success or failure visuals. Timer1_Tick counts Chrono down
''' and locks the inputs at zero. All state passes between handlers through control properties, not
''' fields.
''' </summary>
Public Class FC1RacineCarre

    ''' <summary>
    ''' Sets the form's starting look. Feedback pictures, texts, buffers and the countdown start
    ''' hidden, while both buttons and the two masks stay visible. It then fills the list. Selecting
    ''' entry 0 raises choix_SelectedIndexChanged, but index 0 matches none of its lesson branches,
    ''' so no exercise is drawn and Timer1 stays stopped until the user picks a lesson.
    ''' </summary>
    Private Sub FC1RacineCarre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The countdown only starts once a lesson is chosen. Each lesson choice or new exercise
        ' sets it back to 180.
        Chrono.Text = "180"
        ' Only BtnReponse and Timer1_Tick make these verdict and timeout controls visible again,
        ' so they must start hidden here.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        Tampon1.Visible = False
        Tampon2.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        ' The masks start shown. Each lesson branch hides masquer, and BtnReponse hides Masquer2
        ' when an answer is checked.
        masquer.Visible = True
        Masquer2.Visible = True
        signe11.Visible = False
        Chrono.Visible = False
        Tampon1.Text = ""
        Reponse.Text = ""
        ReponseOk5.Text = ""
        Tampon2.Text = ""
        NbrEntier1.Text = ""
        NbrEntier2.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""
        Dim c As String = "Choice"
        Dim a As String = "Square root : lesson 1"
        Dim b As String = "Square root : lesson 2"
        Dim d As String = "Square root : lesson 3"
        Dim f As String = "Square root : lesson 4"


        ' The list position is the lesson number. Every handler tests SelectedIndex against 1 to
        ' 4, so inserting or reordering entries changes which lesson each index builds.
        Me.choix.Items.AddRange(New String() {c, a, b, d, f})

        'Sélectionne le premier élément 
        Me.choix.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Builds a fresh exercise for the lesson just selected. Its locals are recreated on each call,
    ''' so I, J, K, L and iS start at 0 every time. The only results that outlive the call are the
    ''' control texts, above all Tampon1, Tampon2 and Chrono, which BtnReponse and Timer1_Tick read
    ''' later.
    ''' </summary>
    Private Sub choix_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles choix.SelectedIndexChanged

        ' Fonctionne sur les textes des lbl et txt....
        Dim A2, B2, C2, D2, F2, G2, H2, I2 As String

        Dim A3, B3, C3 As String()
        Dim A4 As String()
        Dim A1, B1, C1, D1 As Integer
        Dim Ordreaoperer(4 - 1) As String
        Dim LeTypeAeffectuer As Integer
        Dim I, J, K As Integer
        Dim [iS] As Integer
        ' Each sign array gets three slots, 0 to 2. The branches below fill only slots 0 and 1.
        ReDim A3(2)
        ReDim B3(2)
        ReDim C3(2)
        ReDim A4(2)
        Dim L, M, N As Integer
        ' Lesson 1 shows the square of a random whole number and expects its root.
        If choix.SelectedIndex = 1 Then

            ' Timer1 is started and Chrono reset to 180 together. The countdown therefore restarts
            ' from full even if a previous exercise was still running or had timed out.
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            ' signe11 is shown here and later set to "=", placing an equals sign next to the
            ' squared number.
            signe11.Visible = True
            ReponseOk5.Visible = True
            ReponseOk1.Visible = True
            NbrEntier2.Visible = False
            NbrEntier3.Visible = False
            signe22.Visible = False
            signe33.Visible = False
            signe44.Visible = False
            signe5.Visible = False
            signe6.Visible = False
            signe7.Visible = False
            signe8.Visible = False
            Signe9.Visible = False
            Racine2.Visible = False
            Racine3.Visible = False
            ReponseOk2.Visible = False
            ReponseOk22.Visible = False
            ReponseOk3.Visible = False
            ReponseOk33.Visible = False
            ReponseOk4.Visible = False
            ReponseOk44.Visible = False
            ReponseOk6.Visible = False
            ReponseOk66.Visible = False
            ReponseOk7.Visible = False
            ReponseOk77.Visible = False
            ReponseOk8.Visible = False
            ReponseOk88.Visible = False
            ReponseOk9.Visible = False
            ReponseOk10.Visible = False
            ReponseOk12.Visible = False
            Reponse2.Visible = False
            ReponseOk13.Visible = False
            Chrono.Visible = True

            ' Clears the buffers and answer boxes before refilling them. Without this, text typed
            ' for the previous exercise would still sit in Reponse when the new one is checked.
            Tampon1.Text = ""
            Reponse.Text = ""
            ReponseOk5.Text = ""
            Tampon2.Text = ""
            NbrEntier1.Text = ""
            NbrEntier2.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ' Randomize reseeds Rnd from the system timer, so repeated choices give different
            ' numbers. It is called again before the numbers are drawn.
            Randomize()
            'Etape  :1

            'Calcul de la racine
            '______________________________________

            A3(0 + I) = "-" : A3(1 + I) = "+"
            ' I, J and K are still 0 at this point, so each of A3, B3, C3 and A4 ends up as {"-",
            ' "+", Nothing}. An index of 0 picks minus and 1 picks plus.
            B3(0 + J) = "-" : B3(1 + J) = "+"
            C3(0 + K) = "-" : C3(1 + K) = "+"
            A4(0 + K) = "-" : A4(1 + K) = "+"

            ' Ordreaoperer receives "P", "Q" and "F" in slots 0 to 2. Slot 3 of its four slots
            ' stays Nothing.
            Ordreaoperer(0 + [iS]) = "P"
            Ordreaoperer(1 + [iS]) = "Q"
            Ordreaoperer(2 + [iS]) = "F"

            Randomize()

            'Etape  :2

            'Les nombres
            '_______________________________

            A1 = Int((49 - 0 + 1) * Rnd() + 0)
            ' Rnd returns a value in [0, 1). Int(50 * Rnd) therefore gives 0 to 49 for A1, C1 and
            ' D1, and Int(5 * Rnd) gives 0 to 4 for B1. Lesson 1 builds its exercise from A1
            ' alone.
            B1 = Int((4 - 0 + 1) * Rnd() + 0)
            C1 = Int((49 - 0 + 1) * Rnd() + 0)
            D1 = Int((49 - 0 + 1) * Rnd() + 0)


            'Etape  :3

            'Mise en place de la structure alphanumerique
            '____________________________________________________

            A2 = A3(I) + A1.ToString
            ' Each text joins a sign from the arrays with a number, with a space ("- 3") or
            ' without one ("-3"). With I, J, K and L all 0 in this lesson, every prefix is "-".
            B2 = B3(J) + " " + B1.ToString
            C2 = C3(K) + " " + C1.ToString
            D2 = A4(L) + " " + D1.ToString
            F2 = A3(I) + A1.ToString
            G2 = B3(J) + B1.ToString
            H2 = C3(K) + C1.ToString
            I2 = A4(L) + D1.ToString

            'Etape  :4

            'Mise en place de la structure alphanumerique
            '____________________________________________________


            NbrEntier1.Text = CStr(A1 * A1)

            'Etape  :5

            'Mise en place de la structure alphanumerique
            '____________________________________________________
            ReponseOk11.Text = NbrEntier1.Text
            ' NbrEntier1 and ReponseOk11 both show A1 squared. For example, A1 = 7 gives "49", and
            ' A1 = 0 gives "0".
            signe11.Text = "="
            ' The expected answer is the root as plain text; A1 = 7 stores "7". BtnReponse
            ' compares strings exactly, so "07" or " 7" would be marked wrong.
            Tampon1.Text = CStr(A1)
        End If

        ' Lesson 2 shows two perfect squares joined by a random sign. It expects the sum or
        ' difference of their roots.
        If choix.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            signe11.Visible = True
            ' Both sign labels are shown. Further down both receive the drawn sign, so the
            ' operator appears in two places on the form.
            signe44.Visible = True

            signe22.Visible = True
            NbrEntier2.Visible = True
            ReponseOk5.Visible = True
            ReponseOk12.Visible = True
            Signe9.Visible = True
            Reponse2.Visible = False
            NbrEntier3.Visible = False
            signe33.Visible = False
            signe5.Visible = False
            signe6.Visible = False
            signe7.Visible = False
            signe8.Visible = False

            ' Racine2 is shown for the second radical, which lesson 1 hides.
            Racine2.Visible = True
            Racine3.Visible = False




            ReponseOk1.Visible = False
            ReponseOk2.Visible = False
            ReponseOk22.Visible = False
            ReponseOk3.Visible = False
            ReponseOk33.Visible = False
            ReponseOk4.Visible = False
            ReponseOk44.Visible = False
            ReponseOk6.Visible = False
            ReponseOk66.Visible = False
            ReponseOk7.Visible = False
            ReponseOk77.Visible = False
            ReponseOk8.Visible = False
            ReponseOk88.Visible = False
            ReponseOk9.Visible = False
            ReponseOk10.Visible = False

            ReponseOk13.Visible = False
            Chrono.Visible = True
            ' Clears every buffer and answer box so nothing from the previous exercise can match
            ' the new expected value.
            Tampon1.Text = ""
            Reponse.Text = ""
            ReponseOk5.Text = ""
            Tampon2.Text = ""
            NbrEntier1.Text = ""
            NbrEntier2.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Randomize()
            'Etape  :1

            'Calcul de la racine
            '______________________________________

            A3(0 + I) = "-" : A3(1 + I) = "+"
            B3(0 + J) = "-" : B3(1 + J) = "+"
            C3(0 + K) = "-" : C3(1 + K) = "+"
            A4(0 + K) = "-" : A4(1 + K) = "+"

            Ordreaoperer(0 + [iS]) = "P"
            Ordreaoperer(1 + [iS]) = "Q"
            Ordreaoperer(2 + [iS]) = "F"

            Randomize()

            'Etape  :2

            'Les nombres
            '_______________________________

            A1 = Int((49 - 0 + 1) * Rnd() + 0)
            ' Unlike lesson 1, B1 now ranges over 0 to 49 because it is the second root.
            B1 = Int((49 - 0 + 1) * Rnd() + 0)
            C1 = Int((49 - 0 + 1) * Rnd() + 0)
            D1 = Int((49 - 0 + 1) * Rnd() + 0)

            I = Int((1 - 0 + 1) * Rnd() + 0)
            'Etape  :3

            'Mise en place de la structure alphanumerique
            '____________________________________________________

            A2 = A3(I) + A1.ToString
            B2 = B3(J) + " " + B1.ToString
            C2 = C3(K) + " " + C1.ToString
            D2 = A4(L) + " " + D1.ToString
            F2 = A3(I) + A1.ToString
            G2 = B3(J) + B1.ToString
            H2 = C3(K) + C1.ToString
            I2 = A4(L) + D1.ToString

            'Etape  :4

            'Mise en place de la structure alphanumerique
            '____________________________________________________


            NbrEntier1.Text = CStr(A1 * A1)
            ' Both radicands are squares of the drawn roots. For example, A1 = 5 and B1 = 3 show
            ' 25 and 9.
            NbrEntier2.Text = CStr(B1 * B1)

            'Etape  :5

            'Mise en place de la structure alphanumerique
            '____________________________________________________
            ReponseOk11.Text = CStr(A1)
            ' The roots themselves go into ReponseOk11 and ReponseOk5 as the worked step.
            ' ReponseOk5 was cleared just above, so the value here is the one that shows.
            ReponseOk5.Text = CStr(B1)
            Signe9.Text = "="
            ' The drawn sign is copied to both sign labels, so the operator shown always matches
            ' the one used to compute the expected answer below.
            signe44.Text = A3(I)
            signe11.Text = signe44.Text
            ' Computes the expected answer from the same sign. With A1 = 5 and B1 = 3, "-" gives
            ' "2" and "+" gives "8". With A1 = 3 and B1 = 5, "-" gives "-2", so the student must
            ' type the minus sign for it to match.
            If A3(I) = "-" Then
                Tampon1.Text = CStr(A1 - B1)
            Else
                Tampon1.Text = CStr(A1 + B1)

            End If

        End If
        ' Lesson 3 multiplies two radicands. If the product is a perfect square, the expected
        ' answer is its root; otherwise it is the product itself.
        If choix.SelectedIndex = 3 Then

            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            ' The worked-step labels ReponseOk1, ReponseOk2, ReponseOk22, ReponseOk3 and
            ' ReponseOk33 are shown. BtnReponse later writes this lesson's answer into
            ' ReponseOk33.
            ReponseOk1.Visible = True
            ReponseOk2.Visible = True
            ReponseOk22.Visible = True
            ReponseOk3.Visible = True
            ReponseOk33.Visible = True

            signe11.Visible = True
            signe44.Visible = True
            signe22.Visible = True
            NbrEntier2.Visible = True
            Reponse2.Visible = False
            NbrEntier3.Visible = False
            signe33.Visible = False
            signe5.Visible = False
            signe6.Visible = False
            signe7.Visible = False
            signe8.Visible = False
            Racine2.Visible = True
            Racine3.Visible = False
            ReponseOk4.Visible = False

            ReponseOk44.Visible = False
            ReponseOk6.Visible = False
            ReponseOk66.Visible = False
            ReponseOk7.Visible = False
            ReponseOk77.Visible = False
            ReponseOk8.Visible = False
            ReponseOk88.Visible = False
            ReponseOk9.Visible = False
            ReponseOk10.Visible = False
            ' ReponseOk5 and ReponseOk12 belong to lessons 1 and 2 and are hidden here.
            ' ReponseOk13 starts hidden and is shown below only for a perfect square.
            ReponseOk5.Visible = False
            ReponseOk12.Visible = False
            ReponseOk13.Visible = False
            Signe9.Visible = False
            Chrono.Visible = True
            Tampon1.Text = ""
            Reponse.Text = ""
            ReponseOk5.Text = ""
            Tampon2.Text = ""
            NbrEntier1.Text = ""
            NbrEntier2.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Randomize()
            'Etape  :1

            'Calcul de la racine
            '______________________________________

            A3(0 + I) = "-" : A3(1 + I) = "+"
            B3(0 + J) = "-" : B3(1 + J) = "+"
            C3(0 + K) = "-" : C3(1 + K) = "+"
            A4(0 + K) = "-" : A4(1 + K) = "+"

            Ordreaoperer(0 + [iS]) = "P"
            Ordreaoperer(1 + [iS]) = "Q"
            Ordreaoperer(2 + [iS]) = "F"

            Randomize()

            'Etape  :2

            'Les nombres
            '_______________________________

            A1 = Int((49 - 0 + 1) * Rnd() + 0)
            B1 = Int((49 - 0 + 1) * Rnd() + 0)
            C1 = Int((49 - 0 + 1) * Rnd() + 0)
            D1 = Int((49 - 0 + 1) * Rnd() + 0)
            I = Int((1 - 0 + 1) * Rnd() + 0)
            'Etape  :3

            'Mise en place de la structure alphanumerique
            '____________________________________________________

            A2 = A3(I) + A1.ToString
            B2 = B3(J) + " " + B1.ToString
            C2 = C3(K) + " " + C1.ToString
            D2 = A4(L) + " " + D1.ToString
            F2 = A3(I) + A1.ToString
            G2 = B3(J) + B1.ToString
            H2 = C3(K) + C1.ToString
            I2 = A4(L) + D1.ToString

            'Etape  :4

            'Mise en place de la structure alphanumerique
            '____________________________________________________

            NbrEntier1.Text = CStr(A1)
            ' The factors are shown as drawn, 0 to 49 each, in both the radicand labels and the
            ' worked-step labels.
            NbrEntier2.Text = CStr(B1)
            ReponseOk11.Text = CStr(A1)
            ReponseOk22.Text = CStr(B1)

            Signe9.Text = "="
            ' Both sign labels show the multiplication sign, overriding any sign text left from
            ' lesson 2.
            signe44.Text = "x"
            signe11.Text = "x"
            ' The raw product is stored first because the perfect-square test below reads it back
            ' from Tampon1.
            Tampon1.Text = CStr(A1 * B1)


            ' The root minus its rounded value is exactly 0 only when the product is a perfect
            ' square; products here are at most 49 x 49 = 2401. For example, 2 x 8 = 16 has root 4
            ' and 4 - 4 = 0. 2 x 3 = 6 has root about 2.449, which differs from 2. A factor of 0
            ' gives 0, which counts as a perfect square.
            If Math.Sqrt(Val(Tampon1.Text)) - Math.Round(Math.Sqrt(Val(Tampon1.Text))) = 0 Then
                ' CStr of a whole-valued Double gives text such as "4" with no decimal part, so it
                ' can equal a typed integer in BtnReponse.
                ReponseOk13.Text = CStr(Math.Sqrt(Val(Tampon1.Text)))
                ReponseOk13.Visible = True
                signe33.Visible = True
                Tampon1.Text = CStr(Math.Sqrt(Val(Tampon1.Text)))

            Else
                ReponseOk44.Visible = False
                ' The expected answer stays the product, so 2 x 3 expects "6".
                Tampon1.Text = CStr(A1 * B1)
            End If
        End If
        ' Lesson 4 asks for two answers, checked against Tampon1 and Tampon2. Its worked-step
        ' labels spell out the intermediate values.
        If choix.SelectedIndex = 4 Then

            Timer1.Start()
            ' Reponse2 must be re-enabled because Timer1_Tick disables it when time runs out. Only
            ' this lesson re-enables it.
            Reponse2.Enabled = True
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            ' Some controls are assigned twice in this branch, such as signe11, ReponseOk1,
            ' ReponseOk3 and ReponseOk33. The later assignment is the one that holds, so signe11
            ' ends hidden.
            signe11.Visible = True
            ReponseOk1.Visible = True
            Racine1.Visible = True
            Racine3.Visible = True
            NbrEntier1.Visible = True
            NbrEntier3.Visible = True
            ReponseOk1.Visible = True
            ReponseOk11.Visible = True

            ReponseOk6.Visible = True
            ReponseOk66.Visible = True
            ReponseOk2.Visible = True
            ReponseOk22.Visible = True

            ReponseOk7.Visible = True
            ReponseOk77.Visible = True
            ReponseOk3.Visible = True
            ReponseOk33.Visible = True

            ReponseOk8.Visible = True
            ReponseOk88.Visible = True
            ReponseOk4.Visible = True
            ReponseOk44.Visible = True

            ReponseOk9.Visible = True
            ReponseOk3.Visible = True
            ReponseOk33.Visible = True

            signe6.Visible = True
            signe7.Visible = True
            signe8.Visible = True
            Reponse2.Visible = True

            NbrEntier2.Visible = False
            signe22.Visible = False
            signe33.Visible = False
            signe44.Visible = False

            signe5.Visible = False
            Signe9.Visible = False
            signe11.Visible = False
            Racine2.Visible = False


            ReponseOk10.Visible = False
            ReponseOk12.Visible = False
            ReponseOk5.Visible = False
            ReponseOk13.Visible = False
            Chrono.Visible = True
            Tampon1.Text = ""
            Reponse.Text = ""
            ReponseOk5.Text = ""
            Tampon2.Text = ""
            NbrEntier1.Text = ""
            NbrEntier2.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Randomize()
            'Etape  :1

            'Calcul de la racine
            '______________________________________

            A3(0 + I) = "-" : A3(1 + I) = "+"
            B3(0 + J) = "-" : B3(1 + J) = "+"
            C3(0 + K) = "-" : C3(1 + K) = "+"
            A4(0 + K) = "-" : A4(1 + K) = "+"

            Ordreaoperer(0 + [iS]) = "P"
            Ordreaoperer(1 + [iS]) = "Q"
            Ordreaoperer(2 + [iS]) = "F"

            Randomize()

            'Etape  :2

            'Les nombres
            '_______________________________

            A1 = Int((49 - 0 + 1) * Rnd() + 0)
            B1 = Int((49 - 0 + 1) * Rnd() + 0)
            C1 = Int((49 - 0 + 1) * Rnd() + 0)
            D1 = Int((49 - 0 + 1) * Rnd() + 0)


            'Etape  :3

            'Mise en place de la structure alphanumerique
            '____________________________________________________

            A2 = A3(I) + A1.ToString
            B2 = B3(J) + " " + B1.ToString
            C2 = C3(K) + " " + C1.ToString
            D2 = A4(L) + " " + D1.ToString
            F2 = A3(I) + A1.ToString
            G2 = B3(J) + B1.ToString
            H2 = C3(K) + C1.ToString
            I2 = A4(L) + D1.ToString

            'Etape  :4

            'Mise en place de la structure alphanumerique
            '____________________________________________________


            NbrEntier1.Text = CStr(A1)
            ' The two radicands shown are A1 and B1 themselves, in NbrEntier1 and NbrEntier3.
            ' NbrEntier2 is hidden in this lesson.
            NbrEntier3.Text = CStr(B1)

            ' Fills the worked steps. For example, A1 = 3 and B1 = 5 give ReponseOk11 "3";
            ' ReponseOk66, ReponseOk22, ReponseOk77 and ReponseOk9 "5"; ReponseOk33 "3 x 5";
            ' ReponseOk88 "25"; and ReponseOk44 "15".
            ReponseOk11.Text = CStr(A1)
            ReponseOk66.Text = CStr(B1)
            ReponseOk22.Text = CStr(B1)
            ReponseOk77.Text = CStr(B1)
            ReponseOk33.Text = A1.ToString + " x " + B1.ToString
            ReponseOk88.Text = CStr(B1 * B1)
            ReponseOk44.Text = CStr(A1 * B1)
            ReponseOk9.Text = CStr(B1)

            ' With A1 = 3 and B1 = 5, the expected answers are "15" in Tampon1 and "5" in Tampon2.
            ' BtnReponse needs both to match.
            Tampon1.Text = CStr(A1 * B1)
            Tampon2.Text = CStr(B1)


        End If

    End Sub

    ''' <summary>
    ''' Checks the typed answer for the selected lesson and shows the verdict. With index 0 no
    ''' branch runs, so only Masquer2 and Reponse change.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Hiding Masquer2 uncovers the part of the form it sits over. Disabling Reponse stops the
        ' answer from being edited after it has been judged.
        Masquer2.Visible = False

        Reponse.Enabled = False
        ' The expected root is written into ReponseOk5 before the comparison, so it is displayed
        ' whether the answer was right or wrong.
        If choix.SelectedIndex = 1 Then

            'Etape  :  6

            ''Résultat
            '________________________________________
            ReponseOk5.Text = Tampon1.Text

            ''Mise en place de la structure alphanumerique
            '___________________________________________________________________

            If Reponse.Text = Tampon1.Text Then
                ' Timer1 is stopped on either verdict. Otherwise a later tick could reach zero and
                ' show TempsFini over the result. Only choix or BtnOperation restarts it.
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                ' Stoppe le chrono ....
            End If
            ' This test is the exact negation of the one above, so exactly one verdict is shown.
            ' The comparison is on text: an empty Reponse never matches, because Tampon1 always
            ' holds a number here.
            If Reponse.Text <> Tampon1.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                ' Stoppe le chrono ....
            End If
        End If
        ' For lesson 2 the expected answer goes into ReponseOk12. A negative result such as "-2"
        ' is shown and compared with its sign.
        If choix.SelectedIndex = 2 Then

            'Etape  :  6

            ''Résultat
            '________________________________________
            ReponseOk12.Text = Tampon1.Text

            ''Mise en place de la structure alphanumerique
            '___________________________________________________________________

            If Reponse.Text = Tampon1.Text Then
                ' Stops the countdown and shows the success picture and text, hiding the failure
                ' and timeout controls.
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                ' Stoppe le chrono ....
            End If
            ' Any other text, including a correct value typed as "+8" or with spaces, takes this
            ' failure branch.
            If Reponse.Text <> Tampon1.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                ' Stoppe le chrono ....
            End If
        End If
        ' In lesson 3, Tampon1 holds either the root of a perfect-square product or the product
        ' itself. That text is what ReponseOk33 displays and what the answer must equal.
        If choix.SelectedIndex = 3 Then

            'Etape  :  6

            ''Résultat
            '________________________________________
            ReponseOk33.Text = Tampon1.Text
            ''Mise en place de la structure alphanumerique
            '___________________________________________________________________

            If Reponse.Text = Tampon1.Text Then
                ' Right answer: the countdown stops and only the success controls stay visible.
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                ' Stoppe le chrono ....
            End If
            ' Wrong answer: the countdown stops and the failure picture and text appear instead.
            If Reponse.Text <> Tampon1.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

                ' Stoppe le chrono ....
            End If
        End If
        ' Rewrites ReponseOk44 and ReponseOk9 from the buffers, which hold the same product and B1
        ' that the lesson setup put there.
        If choix.SelectedIndex = 4 Then

            'Etape  :  6

            ''Résultat
            '________________________________________
            ReponseOk44.Text = Tampon1.Text
            ReponseOk9.Text = Tampon2.Text
            ''Mise en place de la structure alphanumerique
            '___________________________________________________________________

            If Reponse.Text = Tampon1.Text And Reponse2.Text = Tampon2.Text Then
                ' Both boxes must match. With expected "15" and "5", typing "15" and "5" succeeds.
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                ' Stoppe le chrono ....
            End If
            ' This Or is the complement of the And above, so one wrong box is enough for failure.
            ' For example, "15" and "4" against "15" and "5" fails.
            If Reponse.Text <> Tampon1.Text Or Reponse2.Text <> Tampon2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                ' Stoppe le chrono ....
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a new exercise for the lesson currently selected, using the same per-lesson steps as
    ''' choix_SelectedIndexChanged. With index 0 it does nothing. A change to how a lesson lays out
    ''' or computes its answer must be made in both handlers, or a new exercise would differ from
    ''' one obtained by picking the lesson.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        'Fonctionne sur les textes des lbl et txt....
        Dim A2, B2, C2, D2, F2, G2, H2, I2 As String

        Dim A3, B3, C3 As String()
        Dim A4 As String()
        Dim A1, B1, C1, D1 As Integer
        Dim Ordreaoperer(4 - 1) As String
        Dim LeTypeAeffectuer As Integer
        Dim I, J, K As Integer
        Dim [iS] As Integer
        ReDim A3(2)
        ReDim B3(2)
        ReDim C3(2)
        ReDim A4(2)
        Dim L, M, N As Integer
        ' Lesson 1 again: a square from 0 to 2401 is shown, and its root is expected.
        If choix.SelectedIndex = 1 Then

            ' Restarting here gives each new exercise a full 180-step countdown, even after a
            ' timeout or a checked answer.
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            signe11.Visible = True
            ReponseOk5.Visible = True
            ReponseOk1.Visible = True
            NbrEntier2.Visible = False
            NbrEntier3.Visible = False
            signe22.Visible = False
            signe33.Visible = False
            signe44.Visible = False
            signe5.Visible = False
            signe6.Visible = False
            signe7.Visible = False
            signe8.Visible = False
            Signe9.Visible = False
            Racine2.Visible = False
            Racine3.Visible = False
            ReponseOk2.Visible = False
            ReponseOk22.Visible = False
            ReponseOk3.Visible = False
            ReponseOk33.Visible = False
            ReponseOk4.Visible = False
            ReponseOk44.Visible = False
            ReponseOk6.Visible = False
            ReponseOk66.Visible = False
            ReponseOk7.Visible = False
            ReponseOk77.Visible = False
            ReponseOk8.Visible = False
            ReponseOk88.Visible = False
            ReponseOk9.Visible = False
            ReponseOk10.Visible = False
            ReponseOk12.Visible = False
            Reponse2.Visible = False
            ReponseOk13.Visible = False
            Chrono.Visible = True

            ' Reponse is cleared so the previous answer is not checked against the new expected
            ' value.
            Tampon1.Text = ""
            Reponse.Text = ""
            ReponseOk5.Text = ""
            Tampon2.Text = ""
            NbrEntier1.Text = ""
            NbrEntier2.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ' Reseeds Rnd, so clicking quickly still varies the numbers as the system timer
            ' advances.
            Randomize()
            'Etape  :1

            'Calcul de la racine
            '______________________________________

            A3(0 + I) = "-" : A3(1 + I) = "+"
            ' With I, J, K and L at 0, each array holds "-" at index 0 and "+" at index 1.
            B3(0 + J) = "-" : B3(1 + J) = "+"
            C3(0 + K) = "-" : C3(1 + K) = "+"
            A4(0 + K) = "-" : A4(1 + K) = "+"

            Ordreaoperer(0 + [iS]) = "P"
            Ordreaoperer(1 + [iS]) = "Q"
            Ordreaoperer(2 + [iS]) = "F"

            Randomize()

            'Etape  :2

            'Les nombres
            '_______________________________

            A1 = Int((49 - 0 + 1) * Rnd() + 0)
            ' B1 here is limited to 0 to 4. Only A1 reaches the exercise.
            B1 = Int((4 - 0 + 1) * Rnd() + 0)
            C1 = Int((49 - 0 + 1) * Rnd() + 0)
            D1 = Int((49 - 0 + 1) * Rnd() + 0)


            'Etape  :3

            'Mise en place de la structure alphanumerique
            '____________________________________________________

            A2 = A3(I) + A1.ToString
            B2 = B3(J) + " " + B1.ToString
            C2 = C3(K) + " " + C1.ToString
            D2 = A4(L) + " " + D1.ToString
            F2 = A3(I) + A1.ToString
            G2 = B3(J) + B1.ToString
            H2 = C3(K) + C1.ToString
            I2 = A4(L) + D1.ToString

            'Etape  :4

            'Mise en place de la structure alphanumerique
            '____________________________________________________


            NbrEntier1.Text = CStr(A1 * A1)

            'Etape  :5

            'Mise en place de la structure alphanumerique
            '____________________________________________________
            ReponseOk11.Text = NbrEntier1.Text
            ' For example, A1 = 12 shows "144" with an equals sign.
            signe11.Text = "="
            ' A1 = 12 expects the text "12".
            Tampon1.Text = CStr(A1)
        End If

        ' Lesson 2 again: roots A1 and B1, each 0 to 49, joined by a random sign.
        If choix.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            signe11.Visible = True
            signe44.Visible = True

            signe22.Visible = True
            NbrEntier2.Visible = True
            ReponseOk5.Visible = True
            ReponseOk12.Visible = True
            Signe9.Visible = True
            Reponse2.Visible = False
            NbrEntier3.Visible = False
            signe33.Visible = False
            signe5.Visible = False
            signe6.Visible = False
            signe7.Visible = False
            signe8.Visible = False

            Racine2.Visible = True
            Racine3.Visible = False




            ReponseOk1.Visible = False
            ReponseOk2.Visible = False
            ReponseOk22.Visible = False
            ReponseOk3.Visible = False
            ReponseOk33.Visible = False
            ReponseOk4.Visible = False
            ReponseOk44.Visible = False
            ReponseOk6.Visible = False
            ReponseOk66.Visible = False
            ReponseOk7.Visible = False
            ReponseOk77.Visible = False
            ReponseOk8.Visible = False
            ReponseOk88.Visible = False
            ReponseOk9.Visible = False
            ReponseOk10.Visible = False

            ReponseOk13.Visible = False
            Chrono.Visible = True
            Tampon1.Text = ""
            Reponse.Text = ""
            ReponseOk5.Text = ""
            Tampon2.Text = ""
            NbrEntier1.Text = ""
            NbrEntier2.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Randomize()
            'Etape  :1

            'Calcul de la racine
            '______________________________________

            A3(0 + I) = "-" : A3(1 + I) = "+"
            B3(0 + J) = "-" : B3(1 + J) = "+"
            C3(0 + K) = "-" : C3(1 + K) = "+"
            A4(0 + K) = "-" : A4(1 + K) = "+"

            Ordreaoperer(0 + [iS]) = "P"
            Ordreaoperer(1 + [iS]) = "Q"
            Ordreaoperer(2 + [iS]) = "F"

            Randomize()

            'Etape  :2

            'Les nombres
            '_______________________________

            A1 = Int((49 - 0 + 1) * Rnd() + 0)
            B1 = Int((49 - 0 + 1) * Rnd() + 0)
            C1 = Int((49 - 0 + 1) * Rnd() + 0)
            D1 = Int((49 - 0 + 1) * Rnd() + 0)

            I = Int((1 - 0 + 1) * Rnd() + 0)
            'Etape  :3

            'Mise en place de la structure alphanumerique
            '____________________________________________________

            A2 = A3(I) + A1.ToString
            B2 = B3(J) + " " + B1.ToString
            C2 = C3(K) + " " + C1.ToString
            D2 = A4(L) + " " + D1.ToString
            F2 = A3(I) + A1.ToString
            G2 = B3(J) + B1.ToString
            H2 = C3(K) + C1.ToString
            I2 = A4(L) + D1.ToString

            'Etape  :4

            'Mise en place de la structure alphanumerique
            '____________________________________________________


            NbrEntier1.Text = CStr(A1 * A1)
            ' For example, A1 = 9 and B1 = 4 show radicands 81 and 16.
            NbrEntier2.Text = CStr(B1 * B1)

            'Etape  :5

            'Mise en place de la structure alphanumerique
            '____________________________________________________
            ReponseOk11.Text = CStr(A1)
            ReponseOk5.Text = CStr(B1)
            Signe9.Text = "="
            signe44.Text = A3(I)
            signe11.Text = signe44.Text
            ' With A1 = 9 and B1 = 4, "-" expects "5" and "+" expects "13".
            If A3(I) = "-" Then
                Tampon1.Text = CStr(A1 - B1)
            Else
                Tampon1.Text = CStr(A1 + B1)

            End If

        End If
        ' Lesson 3 again: product of two factors, simplified to a root when it is a perfect
        ' square.
        If choix.SelectedIndex = 3 Then

            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            ReponseOk1.Visible = True
            ReponseOk2.Visible = True
            ReponseOk22.Visible = True
            ReponseOk3.Visible = True
            ReponseOk33.Visible = True

            signe11.Visible = True
            signe44.Visible = True
            signe22.Visible = True
            NbrEntier2.Visible = True
            Reponse2.Visible = False
            NbrEntier3.Visible = False
            signe33.Visible = False
            signe5.Visible = False
            signe6.Visible = False
            signe7.Visible = False
            signe8.Visible = False
            Racine2.Visible = True
            Racine3.Visible = False
            ReponseOk4.Visible = False

            ReponseOk44.Visible = False
            ReponseOk6.Visible = False
            ReponseOk66.Visible = False
            ReponseOk7.Visible = False
            ReponseOk77.Visible = False
            ReponseOk8.Visible = False
            ReponseOk88.Visible = False
            ReponseOk9.Visible = False
            ReponseOk10.Visible = False
            ReponseOk5.Visible = False
            ReponseOk12.Visible = False
            ReponseOk13.Visible = False
            Signe9.Visible = False
            Chrono.Visible = True
            Tampon1.Text = ""
            Reponse.Text = ""
            ReponseOk5.Text = ""
            Tampon2.Text = ""
            NbrEntier1.Text = ""
            NbrEntier2.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Randomize()
            'Etape  :1

            'Calcul de la racine
            '______________________________________

            A3(0 + I) = "-" : A3(1 + I) = "+"
            B3(0 + J) = "-" : B3(1 + J) = "+"
            C3(0 + K) = "-" : C3(1 + K) = "+"
            A4(0 + K) = "-" : A4(1 + K) = "+"

            Ordreaoperer(0 + [iS]) = "P"
            Ordreaoperer(1 + [iS]) = "Q"
            Ordreaoperer(2 + [iS]) = "F"

            Randomize()

            'Etape  :2

            'Les nombres
            '_______________________________

            A1 = Int((49 - 0 + 1) * Rnd() + 0)
            B1 = Int((49 - 0 + 1) * Rnd() + 0)
            C1 = Int((49 - 0 + 1) * Rnd() + 0)
            D1 = Int((49 - 0 + 1) * Rnd() + 0)
            I = Int((1 - 0 + 1) * Rnd() + 0)
            'Etape  :3

            'Mise en place de la structure alphanumerique
            '____________________________________________________

            A2 = A3(I) + A1.ToString
            B2 = B3(J) + " " + B1.ToString
            C2 = C3(K) + " " + C1.ToString
            D2 = A4(L) + " " + D1.ToString
            F2 = A3(I) + A1.ToString
            G2 = B3(J) + B1.ToString
            H2 = C3(K) + C1.ToString
            I2 = A4(L) + D1.ToString

            'Etape  :4

            'Mise en place de la structure alphanumerique
            '____________________________________________________

            NbrEntier1.Text = CStr(A1)
            NbrEntier2.Text = CStr(B1)
            ReponseOk11.Text = CStr(A1)
            ReponseOk22.Text = CStr(B1)

            Signe9.Text = "="
            signe44.Text = "x"
            signe11.Text = "x"
            ' For example, 3 x 12 = 36 is stored first; the test below may replace it with its
            ' root.
            Tampon1.Text = CStr(A1 * B1)


            ' 36 has root 6 exactly, so the expected answer becomes "6" and ReponseOk13 shows 6. 3
            ' x 5 = 15 has root about 3.873, so "15" stays expected.
            If Math.Sqrt(Val(Tampon1.Text)) - Math.Round(Math.Sqrt(Val(Tampon1.Text))) = 0 Then
                ReponseOk13.Text = CStr(Math.Sqrt(Val(Tampon1.Text)))
                ReponseOk13.Visible = True
                signe33.Visible = True
                Tampon1.Text = CStr(Math.Sqrt(Val(Tampon1.Text)))

            Else
                ReponseOk44.Visible = False
                Tampon1.Text = CStr(A1 * B1)
            End If

        End If
        ' Lesson 4 again: two expected answers, the product in Tampon1 and B1 in Tampon2.
        If choix.SelectedIndex = 4 Then

            Timer1.Start()
            ' Reponse2 may have been disabled by a timeout, so it is re-enabled for the new
            ' exercise.
            Reponse2.Enabled = True
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            ' signe11 is made visible here and hidden again further down, so it ends hidden.
            signe11.Visible = True
            ReponseOk1.Visible = True
            Racine1.Visible = True
            Racine3.Visible = True
            NbrEntier1.Visible = True
            NbrEntier3.Visible = True
            ReponseOk1.Visible = True
            ReponseOk11.Visible = True

            ReponseOk6.Visible = True
            ReponseOk66.Visible = True
            ReponseOk2.Visible = True
            ReponseOk22.Visible = True

            ReponseOk7.Visible = True
            ReponseOk77.Visible = True
            ReponseOk3.Visible = True
            ReponseOk33.Visible = True

            ReponseOk8.Visible = True
            ReponseOk88.Visible = True
            ReponseOk4.Visible = True
            ReponseOk44.Visible = True

            ReponseOk9.Visible = True
            ReponseOk3.Visible = True
            ReponseOk33.Visible = True

            signe6.Visible = True
            signe7.Visible = True
            signe8.Visible = True
            Reponse2.Visible = True

            NbrEntier2.Visible = False
            signe22.Visible = False
            signe33.Visible = False
            signe44.Visible = False

            signe5.Visible = False
            Signe9.Visible = False
            signe11.Visible = False
            Racine2.Visible = False


            ReponseOk10.Visible = False
            ReponseOk12.Visible = False
            ReponseOk5.Visible = False
            ReponseOk13.Visible = False
            Chrono.Visible = True
            Tampon1.Text = ""
            Reponse.Text = ""
            ReponseOk5.Text = ""
            Tampon2.Text = ""
            NbrEntier1.Text = ""
            NbrEntier2.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Randomize()
            'Etape  :1

            'Calcul de la racine
            '______________________________________

            A3(0 + I) = "-" : A3(1 + I) = "+"
            B3(0 + J) = "-" : B3(1 + J) = "+"
            C3(0 + K) = "-" : C3(1 + K) = "+"
            A4(0 + K) = "-" : A4(1 + K) = "+"

            Ordreaoperer(0 + [iS]) = "P"
            Ordreaoperer(1 + [iS]) = "Q"
            Ordreaoperer(2 + [iS]) = "F"

            Randomize()

            'Etape  :2

            'Les nombres
            '_______________________________

            A1 = Int((49 - 0 + 1) * Rnd() + 0)
            B1 = Int((49 - 0 + 1) * Rnd() + 0)
            C1 = Int((49 - 0 + 1) * Rnd() + 0)
            D1 = Int((49 - 0 + 1) * Rnd() + 0)


            'Etape  :3

            'Mise en place de la structure alphanumerique
            '____________________________________________________

            A2 = A3(I) + A1.ToString
            B2 = B3(J) + " " + B1.ToString
            C2 = C3(K) + " " + C1.ToString
            D2 = A4(L) + " " + D1.ToString
            F2 = A3(I) + A1.ToString
            G2 = B3(J) + B1.ToString
            H2 = C3(K) + C1.ToString
            I2 = A4(L) + D1.ToString

            'Etape  :4

            'Mise en place de la structure alphanumerique
            '____________________________________________________


            NbrEntier1.Text = CStr(A1)
            NbrEntier3.Text = CStr(B1)

            ' For example, A1 = 4 and B1 = 7 give ReponseOk33 "4 x 7", ReponseOk88 "49" and
            ' ReponseOk44 "28".
            ReponseOk11.Text = CStr(A1)
            ReponseOk66.Text = CStr(B1)
            ReponseOk22.Text = CStr(B1)
            ReponseOk77.Text = CStr(B1)
            ReponseOk33.Text = A1.ToString + " x " + B1.ToString
            ReponseOk88.Text = CStr(B1 * B1)
            ReponseOk44.Text = CStr(A1 * B1)
            ReponseOk9.Text = CStr(B1)

            ' With A1 = 4 and B1 = 7, the expected texts are "28" and "7".
            Tampon1.Text = CStr(A1 * B1)
            Tampon2.Text = CStr(B1)


        End If

    End Sub

    ''' <summary>
    ''' Counts down one step per tick. Chrono's text is the only store of the remaining count: the
    ''' decrement converts it to a number, subtracts 1 and writes it back, so "180" becomes "179".
    ''' This relies on implicit conversion, and non-numeric text in Chrono would raise a conversion
    ''' error.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Dès que le typechoix est sélectionné démarre le chrono
        'et stoppé dès que les activités seront terminées
        'Ou arrete le chrono ,si le reste de Chrono.test est di à 0
        Chrono.Text -= 1

        ' The comparison is numeric, and zero is reached after 180 ticks from the last reset.
        If Chrono.Text = 0 Then
            ' Stopping here keeps the count from going below zero and leaves the timeout display
            ' in place.
            Timer1.Stop()
            ' Timeout shows the failure picture with TempsFini but not TexteRater, so it can be
            ' told apart from a wrong answer.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' Disables every answer and result box so nothing more can be typed once time is up.
            ' Only a new lesson choice or BtnOperation re-enables Reponse and Reponse2.
            Reponse.Enabled = False
            ReponseOk5.Enabled = False
            ReponseOk12.Enabled = False
            ReponseOk33.Enabled = False
            Reponse2.Enabled = False

        End If
    End Sub
End Class
