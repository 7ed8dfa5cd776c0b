Partial Public Class FAutoEcole
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs when the course in ChoixCours changes. It builds that course's question texts, draws
    ''' one question number at random, and resets the answer area, the countdown and the result
    ''' displays. It then fills the three choices and the key for the drawn number. Branches exist
    ''' only for SelectedIndex 1, 2, 3, 4, 5, 7 and 8. Any other index only enables the two buttons,
    ''' and that includes -1, which WinForms reports when the selection is cleared. The question
    ''' arrays are locals declared inside each branch, so they are rebuilt on every change and keep
    ''' nothing from the previous question.
    ''' </summary>
    Private Sub ChoixCours_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixCours.SelectedIndexChanged

        ' Enabled before any course check, so both buttons end up enabled whatever index was
        ' picked. Courses 7 and 8 set them again further down, with the same result.
        BtnOperation.Enabled = True
        ' For SelectedIndex 0 and 6, which no branch below matches, these two assignments are all
        ' the handler does. The previous question text, the choices, the key in Tampon2Solution
        ' and the countdown text stay as they were, and only the two buttons change.
        BtnReponse.Enabled = True

        ' Course 1 covers vehicle parts and dashboard lights in entries 1 to 75, each shown with a
        ' picture. Entries 76 to 115 are text-only questions on upkeep, lights and fuel use.
        If (Me.ChoixCours.SelectedIndex = 1) Then
            ' dizaine is a local Integer with no initializer, so it is 0 on each call while x is
            ' being filled. Every x(dizaine + n) below therefore writes index n. The draw must
            ' stay after the filling: placed before it, each text would be stored at an offset of
            ' the drawn number instead of at its own index.
            Dim dizaine As Integer
            ' Upper bound 200 gives 201 slots, and the largest index written is 115. A question
            ' added past 200 would throw IndexOutOfRangeException at its assignment.
            Dim x(200), xx(200) As String

            ' Index 0 gets a prompt but is never shown. The draw below adds 1 to a value that
            ' starts at 0, so the lowest index Enonce can read is 1.
            x(dizaine + 0) = "Donner le nom de cet élément :"
            ' Entries 1 to 40 have the same prompt word for word. Editing one of them does not
            ' change which picture appears, because the numbered branch further down picks the
            ' picture, not this text.
            x(dizaine + 1) = "Donner le nom de cet élément :"
            x(dizaine + 2) = "Donner le nom de cet élément :"
            x(dizaine + 3) = "Donner le nom de cet élément :"
            x(dizaine + 4) = "Donner le nom de cet élément :"
            x(dizaine + 5) = "Donner le nom de cet élément :"
            x(dizaine + 6) = "Donner le nom de cet élément :"
            x(dizaine + 7) = "Donner le nom de cet élément :"
            x(dizaine + 8) = "Donner le nom de cet élément :"
            x(dizaine + 9) = "Donner le nom de cet élément :"
            x(dizaine + 10) = "Donner le nom de cet élément :"
            x(dizaine + 11) = "Donner le nom de cet élément :"
            x(dizaine + 12) = "Donner le nom de cet élément :"
            x(dizaine + 13) = "Donner le nom de cet élément :"
            x(dizaine + 14) = "Donner le nom de cet élément :"
            x(dizaine + 15) = "Donner le nom de cet élément :"
            x(dizaine + 16) = "Donner le nom de cet élément :"
            x(dizaine + 17) = "Donner le nom de cet élément :"
            x(dizaine + 18) = "Donner le nom de cet élément :"
            x(dizaine + 19) = "Donner le nom de cet élément :"
            x(dizaine + 20) = "Donner le nom de cet élément :"
            x(dizaine + 21) = "Donner le nom de cet élément :"
            x(dizaine + 22) = "Donner le nom de cet élément :"
            x(dizaine + 23) = "Donner le nom de cet élément :"
            x(dizaine + 24) = "Donner le nom de cet élément :"
            x(dizaine + 25) = "Donner le nom de cet élément :"
            x(dizaine + 26) = "Donner le nom de cet élément :"
            x(dizaine + 27) = "Donner le nom de cet élément :"
            x(dizaine + 28) = "Donner le nom de cet élément :"
            x(dizaine + 29) = "Donner le nom de cet élément :"
            x(dizaine + 30) = "Donner le nom de cet élément :"
            x(dizaine + 31) = "Donner le nom de cet élément :"
            x(dizaine + 32) = "Donner le nom de cet élément :"
            x(dizaine + 33) = "Donner le nom de cet élément :"
            x(dizaine + 34) = "Donner le nom de cet élément :"
            x(dizaine + 35) = "Donner le nom de cet élément :"
            x(dizaine + 36) = "Donner le nom de cet élément :"
            x(dizaine + 37) = "Donner le nom de cet élément :"
            x(dizaine + 38) = "Donner le nom de cet élément :"
            x(dizaine + 39) = "Donner le nom de cet élément :"
            x(dizaine + 40) = "Donner le nom de cet élément :"
            ' Entries 41 to 70 ask what a lit dashboard symbol means. Their choices describe a
            ' condition rather than name a part.
            x(dizaine + 41) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 42) = "Quand cet élément du tableau de bord est lumineux:"
            x(dizaine + 43) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 44) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 45) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 46) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 47) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 48) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 49) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 50) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 51) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 52) = "Quand cet élément du tableau de bord est lumineux:"
            x(dizaine + 53) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 54) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 55) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 56) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 57) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 58) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 59) = "Quand cet élément du tableau de bord est lumineux :"
            ' The 30 dashboard prompts from 41 to 70 are paired in the branches below with Image91
            ' to Image120. Those are 41 + 50 and 70 + 50, so the picture numbers follow the
            ' question numbers exactly.
            x(dizaine + 60) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 61) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 62) = "Quand cet élément du tableau de bord est lumineux:"
            x(dizaine + 63) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 64) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 65) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 66) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 67) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 68) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 69) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 70) = "Quand cet élément du tableau de bord est lumineux :"
            ' Entries 71 to 74 go back to naming a part. Entry 75 is the last one with a picture.
            x(dizaine + 71) = "Donner le nom de cet élément :"
            x(dizaine + 72) = "Donner le nom de cet élément :"
            x(dizaine + 73) = "Donner le nom de cet élément :"
            x(dizaine + 74) = "Donner le nom de cet élément :"
            ' Entry 75 asks about a use instead of asking for a name. Its branch below offers
            ' Impossible, Faux and Vrai rather than part names, so this is the one true-or-false
            ' question in the pictured range.
            x(dizaine + 75) = "Utilisé quand la batterie d'une voiture est déchargée :"
            ' From 76 on the questions are text only, and no Image control is made visible for
            ' them below.
            x(dizaine + 76) = "Les éléments suivants appartiennent à la partie extérieure d’un véhicule :"
            ' Several prompts from here on end with a trailing space, for example entries 77, 79
            ' and 80. Nothing trims x before it reaches Enonce.Text, so the space stays in the
            ' displayed text.
            x(dizaine + 77) = "Les éléments suivants appartiennent à la partie interne d’un véhicule : "
            x(dizaine + 78) = "Dans une voiture à cinq places, le nombre de ceintures de sécurité est :"
            x(dizaine + 79) = "Les témoins d’alarme ou d’alerte sont de couleurs : "
            x(dizaine + 80) = "Les témoins d’avertissement sont de couleurs : "
            x(dizaine + 81) = "Les témoins de signalisation sont de couleurs :"
            x(dizaine + 82) = "Lorsqu’un témoin d’alarme ou d’alerte est allumé, il faut : "
            x(dizaine + 83) = "Lorsqu’un témoin d’avertissement est allumé, on peut :"
            x(dizaine + 84) = "Les témoins sont en général :"
            x(dizaine + 85) = "Les indicateurs sont en général :"
            x(dizaine + 86) = "Pour un pneu en bon état, la rainure est de :"
            x(dizaine + 87) = "La vérification sous le véhicule se rapporte : "
            x(dizaine + 88) = "La vérification sous le capot se rapporte "
            x(dizaine + 89) = "Le contrôle au tableau de bord se rapporte au contrôle : "
            x(dizaine + 90) = "Pour un bon rapport de vitesse, en 1ère, la vitesse devrait être située : "
            x(dizaine + 91) = "Pour un bon rapport de vitesse, en 4ème, la vitesse devrait être située :"
            x(dizaine + 92) = "Les amortisseurs se remplacent tous les : "
            x(dizaine + 93) = "Les bougies se remplacent tous les :"
            x(dizaine + 94) = "Le liquide de direction se remplace après "
            x(dizaine + 95) = "Les facteurs pouvant augmenter la consommation en carburant sont :"
            x(dizaine + 96) = "Les éléments suivants sont obligatoires pour que le véhicule assure bien ses fonctions :"
            x(dizaine + 97) = "A défaut d’un bon compteur kilométrique, le conducteur doit : "
            x(dizaine + 98) = "Le climatiseur est obligatoire pour le bon fonctionnement d’un véhicule :"
            x(dizaine + 99) = "A l’approche d’un tunnel,  je dois allumer les feux de route même en journée : "
            x(dizaine + 100) = "Quand je fais une marche arrière, le feu suivant s’allume : "
            x(dizaine + 101) = "Après une crevaison à la tombée de la nuit, j’allume mes feux de :"
            x(dizaine + 102) = "A la rencontre d’une voiture venant en face, j’utilise le : "
            x(dizaine + 103) = "Quand j’appuie la pédale de frein, les feux suivants s’allument :"
            x(dizaine + 104) = "Les cataphotes sont des lumières rouges qui s’allument la nuit : "
            x(dizaine + 105) = "Quand le système de ventilation de fonctionne pas :"
            x(dizaine + 106) = "Il faut remplacer l’huile moteur après :"
            x(dizaine + 107) = "Il faut remplacer le filtre à air après :"
            x(dizaine + 108) = "Il faut remplacer la courroie d’alternateur après :"
            x(dizaine + 109) = "Il faut remplacer la courroie de distribution après : "
            x(dizaine + 110) = "Il faut remplacer le liquide de refroidissement après : "
            x(dizaine + 111) = "Il faut remplacer le liquide de direction après :"
            x(dizaine + 112) = "Il faut remplacer le liquide de frein après : "
            x(dizaine + 113) = "Il faut remplacer l'huile de la boîte de vitesse après :"
            x(dizaine + 114) = "Il faut remplacer la batterie après :"
            ' Entries 95 and 115 both ask which factors raise fuel use, in different wording. Each
            ' has its own key, "145" and "165", so the draw treats them as two separate questions,
            ' each with a 1 in 115 share.
            x(dizaine + 115) = "Les facteurs suivants augmentent la consommation du carburant:"


            xx(dizaine + 0) = "1"
            xx(dizaine + 1) = "2"
            xx(dizaine + 2) = "3"
            xx(dizaine + 3) = "4"
            xx(dizaine + 4) = "5"


            ' Randomize reseeds Rnd from the system timer on each course change, so the sequence
            ' of drawn questions differs from one run to the next.
            Randomize()
            ' Rnd returns a Single from 0 up to but not including 1. Int(115 * Rnd()) is therefore
            ' 0 to 114, and the + 1 shifts it to 1 to 115, one value for each branch below.
            ' Example: Rnd() = 0.5 gives Int(57.5) + 1 = 58, and Rnd() = 0.9999 gives
            ' Int(114.9885) + 1 = 115. The multiplier sets the highest question that can be drawn,
            ' so it has to grow with the question list.
            dizaine = Int((115 - 0) * Rnd() + 0) + 1

            ' The four result controls all start hidden for a new question.
            ImageRater.Visible = False
            ' These four result controls are hidden here, and no branch below shows them again. A
            ' verdict from the previous question therefore cannot stay on screen next to the new
            ' one, and they stay hidden until code elsewhere changes them.
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            ' Both buffers are emptied before the branches run, and the drawn question's key is
            ' then written into Tampon2Solution. Every value from 1 to 115 has a branch, so the
            ' key is always set again before the handler returns.
            Tampon1Solution.Text = ""
            Tampon2Solution.Text = ""
            ' Both buffers are hidden as well as emptied. The key written later in this call is
            ' held in Tampon2Solution.Text without being displayed.
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            ' Every property change in this handler runs on the UI thread inside one event. The
            ' form only repaints after the handler returns, so the user never sees a half-reset
            ' state between these assignments.
            Enonce.Visible = True
            ' Every course branch that runs hides masquer, so a new question never opens with it
            ' visible, whichever course was picked.
            masquer.Visible = False
            ' This course hides gains but leaves its text and the score as they were. Only courses
            ' 7 and 8 reset them.
            gains.Visible = False
            ' Start only enables the timer. If the timer is already running from an earlier
            ' question it keeps running, and the fresh countdown comes from the Chrono.Text
            ' assignment below, not from restarting the timer.
            Timer1.Start()
            ' This course's countdown starts at 180. Courses 2 to 5 use "30", and courses 7 and 8
            ' take TempsCompo. Chrono holds the count as text.
            Chrono.Text = "180"
            ' TempsFini is hidden in the same step as the countdown text is reset, so a new
            ' question does not open with it still showing from the previous one.
            TempsFini.Visible = False
            ' The enabling at the top of the handler does not affect whether the buttons are
            ' shown. Both Visible and Enabled are set so that a new question always has usable
            ' buttons.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' Clearing all three means no choice from the previous question stays selected.
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False
            ' Enabled so a choice can be made for the new question.
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            Choix.Visible = True
            ' Read after the draw, so it shows the text at the drawn index. With dizaine = 58 it
            ' shows x(58), one of the dashboard-light prompts.
            Enonce.Text = x(dizaine)
            ' For questions 1 to 75 the key written to Tampon2Solution is dizaine + 50, and the
            ' picture shown is the Image control numbered dizaine + 50. Question 1 gets key "51"
            ' and Image51, and question 75 gets "125" and Image125. This keeps these keys above
            ' the 1 to 50 range that the road-sign course writes with Image1 to Image50.
            If (dizaine = 1) Then
                ' Pictures shown for earlier draws are not hidden in this handler. BringToFront
                ' raises this one in its container's z-order, so it draws over any sibling picture
                ' still visible.
                Image51.Visible = True
                Image51.BringToFront()
                ' The key is a string literal typed into each branch, and nothing computes it from
                ' dizaine at run time. The question-plus-50 relation holds only as long as each
                ' literal is kept to it by hand: here 1 + 50 gives "51".
                Tampon2Solution.Text = "51"
                ' All three choice texts are overwritten in every branch from 1 to 115, so no
                ' choice wording from the previous draw can carry over into the new question.
                P1.Text = "La bougie"
                P2.Text = "L'alternateur et sa bobine"
                P3.Text = "Le radiateur"
            End If

            ' Reached when Rnd() falls from 1/115 (about 0.0087) to just under 2/115 (about
            ' 0.0174). Every question in this course has the same 1/115 share, roughly 0.87
            ' percent per draw. The bounds are approximate because Rnd and the product are Single
            ' values.
            If (dizaine = 2) Then
                Image52.Visible = True
                Image52.BringToFront()
                Tampon2Solution.Text = "52"
                P1.Text = "La bougie"
                P2.Text = "La batterie"
                P3.Text = "L'alternateur"
            End If

            ' Each question has its own If block rather than an ElseIf chain, so all 115
            ' comparisons run on every call. dizaine does not change inside any block, so exactly
            ' one of them matches and runs.
            If (dizaine = 3) Then
                Image53.Visible = True
                Image53.BringToFront()
                Tampon2Solution.Text = "53"
                P1.Text = "La batterie"
                P2.Text = "La bougie"
                P3.Text = "Les roues"
            End If

            ' Drawn for Rnd() from about 0.0261 (3/115) to just under 0.0348 (4/115). Then 4 + 50
            ' gives the key "54" and the picture Image54.
            If (dizaine = 4) Then
                Image54.Visible = True
                Image54.BringToFront()
                Tampon2Solution.Text = "54"
                P1.Text = "Une clé à bougie"
                P2.Text = "Une clé à roue"
                P3.Text = "Le marteau"
            End If

            If (dizaine = 5) Then
                Image55.Visible = True
                Image55.BringToFront()
                Tampon2Solution.Text = "55"
                P1.Text = "Le plein phare"
                P2.Text = "Le clignotant"
                P3.Text = "Le feu de recul"
            End If
            ' Question 6 is drawn for Rnd() from about 0.0435 to just under 0.0522, and shows
            ' Image56, the picture numbered 6 + 50.
            If (dizaine = 6) Then
                Image56.Visible = True
                Image56.BringToFront()
                Tampon2Solution.Text = "56"
                P1.Text = "Le capot"
                P2.Text = "Le toit"
                P3.Text = "Le coffre"
            End If

            If (dizaine = 7) Then
                Image57.Visible = True
                Image57.BringToFront()
                Tampon2Solution.Text = "57"
                P1.Text = "Commande éclairage"
                P2.Text = "Commande radio"
                P3.Text = "Commande d'air"
            End If

            If (dizaine = 8) Then
                Image58.Visible = True
                Image58.BringToFront()
                Tampon2Solution.Text = "58"
                P1.Text = "Commande d'air"
                P2.Text = "Commande radio"
                P3.Text = "Commande éclairage"
            End If

            ' Drawn for Rnd() from about 0.0696 to just under 0.0783. The three choices differ
            ' only in spelling and article, so on screen they are told apart mainly by their
            ' positions P1 to P3.
            If (dizaine = 9) Then
                Image59.Visible = True
                Image59.BringToFront()
                Tampon2Solution.Text = "59"
                P1.Text = "Le crick"
                P2.Text = "La cric"
                P3.Text = "Le cric"
            End If

            If (dizaine = 10) Then
                Image60.Visible = True
                Image60.BringToFront()
                Tampon2Solution.Text = "60"
                P1.Text = "Le levier"
                P2.Text = "Le porteur"
                P3.Text = "Le cric"
            End If

            ' Drawn for Rnd() from about 0.0870 to just under 0.0957. The key "61" and the picture
            ' Image61 both come from 11 + 50.
            If (dizaine = 11) Then
                Image61.Visible = True
                Image61.BringToFront()
                Tampon2Solution.Text = "61"
                P1.Text = "Débloguer le capot"
                P2.Text = "Débloguer le coffre"
                P3.Text = "Bloguer le capot"
            End If

            If (dizaine = 12) Then
                Image62.Visible = True
                Image62.BringToFront()
                Tampon2Solution.Text = "62"
                P1.Text = "L'enjoliveur"
                P2.Text = "La jante"
                P3.Text = "Le cerceau"
            End If

            If (dizaine = 13) Then
                Image63.Visible = True
                Image63.BringToFront()
                Tampon2Solution.Text = "63"
                P1.Text = "Essuie-glace"
                P2.Text = "Essuie-vitre"
                P3.Text = "Essuie-retroviseur"
            End If

            If (dizaine = 14) Then
                Image64.Visible = True
                Image64.BringToFront()
                Tampon2Solution.Text = "64"
                P1.Text = "Filtre à air"
                P2.Text = "Filtre à eau"
                P3.Text = "Radiateur"
            End If

            ' Drawn for Rnd() from about 0.1217 to just under 0.1304. This question shows Image65
            ' and writes "65". Its P1 text "Frein à main" comes back in questions 25 and 26 with
            ' other pictures.
            If (dizaine = 15) Then
                Image65.Visible = True
                Image65.BringToFront()
                Tampon2Solution.Text = "65"
                P1.Text = "Frein à main"
                P2.Text = "Levier de vitesse"
                P3.Text = "Frein à pieds"
            End If

            If (dizaine = 16) Then
                Image66.Visible = True
                Image66.BringToFront()
                Tampon2Solution.Text = "66"
                P1.Text = "Fuite d'air"
                P2.Text = "Fuite de liquide"
                P3.Text = "Fuite de gaz"
            End If

            If (dizaine = 17) Then
                Image67.Visible = True
                Image67.BringToFront()
                Tampon2Solution.Text = "67"
                P1.Text = "Feu de route"
                P2.Text = "Feu de brouillard"
                P3.Text = "Feu de croisement"
            End If

            ' Questions 17 and 18 use the same three choice texts in a different order. The
            ' picture (Image67 against Image68) and the key ("67" against "68") are what separate
            ' them. Question 18 is drawn for Rnd() from about 0.1478 to just under 0.1565.
            If (dizaine = 18) Then
                Image68.Visible = True
                Image68.BringToFront()
                Tampon2Solution.Text = "68"
                P1.Text = "Feu de route"
                P2.Text = "Feu de croisement"
                P3.Text = "Feu de brouillard"
            End If

            If (dizaine = 19) Then
                Image69.Visible = True
                Image69.BringToFront()
                Tampon2Solution.Text = "69"
                P1.Text = "Feu stop"
                P2.Text = "Feu de recul"
                P3.Text = "Feu de route"
            End If

            ' Question 20 reuses question 19's three choices with the first two swapped, and
            ' questions 21 and 22 keep its first two again. It is drawn for Rnd() from about
            ' 0.1652 to just under 0.1739.
            If (dizaine = 20) Then
                Image70.Visible = True
                Image70.BringToFront()
                Tampon2Solution.Text = "70"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "Feu de route"
            End If

            If (dizaine = 21) Then
                Image71.Visible = True
                Image71.BringToFront()
                Tampon2Solution.Text = "71"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "Feu de route ou plein phare"
            End If

            If (dizaine = 22) Then
                Image72.Visible = True
                Image72.BringToFront()
                Tampon2Solution.Text = "72"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "La veilleuse"
            End If

            ' Drawn for Rnd() from about 0.1913 up to just under 0.2. P2 ends with a trailing
            ' space, and the text is shown exactly as written.
            If (dizaine = 23) Then
                Image73.Visible = True
                Image73.BringToFront()
                Tampon2Solution.Text = "73"
                P1.Text = "Frein - embrayage - accélérateur"
                P2.Text = "Embrayage - accélérateur - frein "
                P3.Text = "Embrayage - frein - accélérateur"
            End If
            If (dizaine = 24) Then
                Image74.Visible = True
                Image74.BringToFront()
                Tampon2Solution.Text = "74"
                P1.Text = "Embrayage - accélérateur"
                P2.Text = "Accélérateur - frein "
                P3.Text = "Frein - accélérateur"
            End If
            If (dizaine = 25) Then
                Image75.Visible = True
                Image75.BringToFront()
                Tampon2Solution.Text = "75"
                P1.Text = "Frein à main"
                P2.Text = "Levier de vitesse automatique"
                P3.Text = "Levier de vitesse manuelle"
            End If
            ' Question 26 repeats question 25's three choice texts in another order, with its own
            ' picture Image76 and key "76". It is drawn for Rnd() from about 0.2174 to just under
            ' 0.2261.
            If (dizaine = 26) Then
                Image76.Visible = True
                Image76.BringToFront()
                Tampon2Solution.Text = "76"
                P1.Text = "Levier de vitesse automatique"
                P2.Text = "Frein à main"
                P3.Text = "Levier de vitesse manuelle"
            End If
            If (dizaine = 27) Then
                Image77.Visible = True
                Image77.BringToFront()
                Tampon2Solution.Text = "77"
                P1.Text = "Le moteur"
                P2.Text = "Le capot"
                P3.Text = "Le coffre"
            End If
            If (dizaine = 28) Then
                Image78.Visible = True
                Image78.BringToFront()
                Tampon2Solution.Text = "78"
                P1.Text = "Les pneus"
                P2.Text = "Les jantes"
                P3.Text = "Les roues"
            End If
            ' Drawn for Rnd() from about 0.2435 to just under 0.2522. It shows Image79 with key
            ' "79", that is 29 + 50. Its three choices match the part named in question 28, worded
            ' in the singular.
            If (dizaine = 29) Then
                Image79.Visible = True
                Image79.BringToFront()
                Tampon2Solution.Text = "79"
                P1.Text = "Une roue"
                P2.Text = "Une jante"
                P3.Text = "Un pneu"
            End If
            If (dizaine = 30) Then
                Image80.Visible = True
                Image80.BringToFront()
                Tampon2Solution.Text = "80"
                P1.Text = "Le radiateur"
                P2.Text = "Le filtre à air"
                P3.Text = "L'alternateur"
            End If
            If (dizaine = 31) Then
                Image81.Visible = True
                Image81.BringToFront()
                Tampon2Solution.Text = "81"
                P1.Text = "Le tuyau d'échappement"
                P2.Text = "Le réservoir"
                P3.Text = "Le carburant"
            End If
            If (dizaine = 32) Then
                Image82.Visible = True
                Image82.BringToFront()
                Tampon2Solution.Text = "82"
                P1.Text = "Débloquer le capot"
                P2.Text = "Débloquer le réservoir"
                P3.Text = "Débloquer le coffre"
            End If
            ' Questions 33 and 35 set the same three choice texts in the same order. Only the
            ' picture (Image83 against Image85) and the key ("83" against "85") differ. Question
            ' 33 is drawn for Rnd() from about 0.2783 to just under 0.2870.
            If (dizaine = 33) Then
                Image83.Visible = True
                Image83.BringToFront()
                Tampon2Solution.Text = "83"
                P1.Text = "Le rétroviseur interne"
                P2.Text = "Le rétroviseur externe"
                P3.Text = "Le pare brise"
            End If
            If (dizaine = 34) Then
                Image84.Visible = True
                Image84.BringToFront()
                Tampon2Solution.Text = "84"
                P1.Text = "Le rétroviseur externe"
                P2.Text = "Le rétroviseur interne"
                P3.Text = "Le miroir"
            End If
            If (dizaine = 35) Then
                Image85.Visible = True
                Image85.BringToFront()
                Tampon2Solution.Text = "85"
                P1.Text = "Le rétroviseur interne"
                P2.Text = "Le rétroviseur externe"
                P3.Text = "Le pare brise"
            End If
            If (dizaine = 36) Then
                Image86.Visible = True
                Image86.BringToFront()
                Tampon2Solution.Text = "86"
                P1.Text = "Huile de direction"
                P2.Text = "Huile de frein"
                P3.Text = "Huile moteur"
            End If
            ' Question 37 swaps the first two choices of question 36 and keeps the third. It is
            ' drawn for Rnd() from about 0.3130 to just under 0.3217.
            If (dizaine = 37) Then
                Image87.Visible = True
                Image87.BringToFront()
                Tampon2Solution.Text = "87"
                P1.Text = "Huile de frein"
                P2.Text = "Huile de direction"
                P3.Text = "Huile moteur"
            End If
            If (dizaine = 38) Then
                Image88.Visible = True
                Image88.BringToFront()
                Tampon2Solution.Text = "88"
                P1.Text = "Jauger l'huile moteur"
                P2.Text = "Jauger l'huile de frein"
                P3.Text = "Jauger l'huile d'embrayage"
            End If
            ' Drawn for Rnd() from about 0.3304 to just under 0.3391. Like question 38 it offers
            ' three gauge checks, with the first two swapped, and question 40 changes the set once
            ' more.
            If (dizaine = 39) Then
                Image89.Visible = True
                Image89.BringToFront()
                Tampon2Solution.Text = "89"
                P1.Text = "Jauger l'huile de frein"
                P2.Text = "Jauger l'huile moteur"
                P3.Text = "Jauger l'huile d'embrayage"
            End If
            If (dizaine = 40) Then
                Image90.Visible = True
                Image90.BringToFront()
                Tampon2Solution.Text = "90"
                P1.Text = "Jauger le liquide de refroidissement"
                P2.Text = "Jauger l'huile moteur"
                P3.Text = "Jauger l'huile de frein"
            End If

            ' Start of the dashboard-light group. Question 41 gets key "91" and Image91, following
            ' 41 + 50.
            If (dizaine = 41) Then
                Image91.Visible = True
                Image91.BringToFront()
                Tampon2Solution.Text = "91"
                P1.Text = "Les freins esont défectueux"
                P2.Text = "La bougie est défectueuse"
                P3.Text = "La batterie a un problème"
            End If

            ' Drawn for Rnd() from about 0.3565 to just under 0.3652. Image92 and key "92" come
            ' from 42 + 50, the second question of the dashboard-light group.
            If (dizaine = 42) Then
                Image92.Visible = True
                Image92.BringToFront()
                Tampon2Solution.Text = "92"
                P1.Text = "il signale une forte tension"
                P2.Text = "il signale une fuite d'eau"
                P3.Text = "il signale la pression d'huile moteur"
            End If

            If (dizaine = 43) Then
                Image93.Visible = True
                Image93.BringToFront()
                Tampon2Solution.Text = "93"
                P1.Text = "il signale la température d'huile de frein"
                P2.Text = "il signale la température d'huile moteur"
                P3.Text = "il signale la température du liquide de refroidissement"
            End If

            If (dizaine = 44) Then
                Image94.Visible = True
                Image94.BringToFront()
                Tampon2Solution.Text = "94"
                P1.Text = "il signale une défaillance des jantes"
                P2.Text = "il signale une défaillance des pneus"
                P3.Text = "il signale une défaillance des freins"
            End If

            ' Drawn for Rnd() from about 0.3826 to just under 0.3913. It shows Image95. The three
            ' choices name different parts of the car rather than different states of one part.
            If (dizaine = 45) Then
                Image95.Visible = True
                Image95.BringToFront()
                Tampon2Solution.Text = "95"
                P1.Text = "il signale une défaillance du volant"
                P2.Text = "il signale un problème des sièges"
                P3.Text = "il signale un problème de la ceinture de sécurité"
            End If

            If (dizaine = 46) Then
                Image96.Visible = True
                Image96.BringToFront()
                Tampon2Solution.Text = "96"
                P1.Text = "il indique une surchauffe du moteur"
                P2.Text = "il indique une surchauffe des freins"
                P3.Text = "il indique une surchauffe de l'eau"
            End If
            If (dizaine = 47) Then
                Image97.Visible = True
                Image97.BringToFront()
                Tampon2Solution.Text = "97"
                P1.Text = "Les feux de détresse sont allumés"
                P2.Text = "Les feux tricolores sont allumés"
                P3.Text = "Les feux de recul sont allumés"
            End If
            ' Drawn for Rnd() from about 0.4087 to just under 0.4174. Key "98" is 48 + 50, and two
            ' of the three choices describe the parking brake.
            If (dizaine = 48) Then
                Image98.Visible = True
                Image98.BringToFront()
                Tampon2Solution.Text = "98"
                P1.Text = "Le frein de parking est serré ou mal déssérré"
                P2.Text = "Le frein de parking est bien déssérré"
                P3.Text = "Les freins sont défectueux"
            End If
            If (dizaine = 49) Then
                Image99.Visible = True
                Image99.BringToFront()
                Tampon2Solution.Text = "99"
                P1.Text = "La pression d'un des pneus est faible"
                P2.Text = "La pression d'un des pneus est forte"
                P3.Text = "La pression d'huile moteur est forte"
            End If
            ' From question 50 on the keys have three characters: "100" here, up to "165" in this
            ' course. Question 50 is drawn for Rnd() from about 0.4261 to just under 0.4348.
            If (dizaine = 50) Then
                Image100.Visible = True
                Image100.BringToFront()
                Tampon2Solution.Text = "100"
                P1.Text = "Une portière est mal ou pas fermée"
                P2.Text = "Les portières sont bien fermées"
                P3.Text = "La voiture est automatique"
            End If
            If (dizaine = 51) Then
                Image101.Visible = True
                Image101.BringToFront()
                Tampon2Solution.Text = "101"
                P1.Text = "Le niveau d'huile de frein est bas"
                P2.Text = "Le niveau d'huile moteur est bas"
                P3.Text = "Le niveau d'huile moteur est haut"
            End If
            If (dizaine = 52) Then
                Image102.Visible = True
                Image102.BringToFront()
                Tampon2Solution.Text = "102"
                P1.Text = "L'une des ampoules est allumée"
                P2.Text = "L'une des ampoules est défaillante"
                P3.Text = "L'une des ampoules est éteinte"
            End If
            If (dizaine = 53) Then
                Image103.Visible = True
                Image103.BringToFront()
                Tampon2Solution.Text = "103"
                P1.Text = "Le système antiblocage des roues est bon"
                P2.Text = "Le système antiblocage des roues est défaillant"
                P3.Text = "Le système antilock des roues est défaillant"
            End If

            ' Drawn for Rnd() from about 0.4609 to just under 0.4696. Image104 is 54 + 50. P2 and
            ' P3 differ only in the state they give the airbag system.
            If (dizaine = 54) Then
                Image104.Visible = True
                Image104.BringToFront()
                Tampon2Solution.Text = "104"
                P1.Text = "Le système de gonflage est défaillant"
                P2.Text = "Le système airbag est défaillant"
                P3.Text = "Le système airbag est bon"
            End If

            If (dizaine = 55) Then
                Image105.Visible = True
                Image105.BringToFront()
                Tampon2Solution.Text = "105"
                P1.Text = "Le fonctionnement du système de désembuage avant"
                P2.Text = "Le fonctionnement du système de désembuage arrière"
                P3.Text = "Le système airbag est défaillant"
            End If

            If (dizaine = 56) Then
                Image106.Visible = True
                Image106.BringToFront()
                Tampon2Solution.Text = "106"
                P1.Text = "Le feu antibrouillard arrière est défaillant"
                P2.Text = "Le feu antibrouillard arrière est éteint"
                P3.Text = "Le feu antibrouillard arrière est allumé"
            End If
            ' Drawn for Rnd() from about 0.4870 to just under 0.4957. That interval sits just
            ' below the Rnd() = 0.5 case, which lands on question 58.
            If (dizaine = 57) Then
                Image107.Visible = True
                Image107.BringToFront()
                Tampon2Solution.Text = "107"
                P1.Text = "La défaillance du système d'assistance des freins"
                P2.Text = "La défaillance du système d'assistance de conduite"
                P3.Text = "La défaillance du système d'assistance de direction"
            End If

            If (dizaine = 58) Then
                Image108.Visible = True
                Image108.BringToFront()
                Tampon2Solution.Text = "108"
                P1.Text = "Le niveau de carburant bon"
                P2.Text = "Le système de carburant défectueux"
                P3.Text = "Le niveau de carburant bas"
            End If

            If (dizaine = 59) Then
                Image109.Visible = True
                Image109.BringToFront()
                Tampon2Solution.Text = "109"
                P1.Text = "La présence d'eau dans l'alternateur"
                P2.Text = "La présence d'eau dans le radiateur"
                P3.Text = "La présence d'eau dans le filtre à gazole"
            End If

            ' Drawn for Rnd() from about 0.5130 to just under 0.5217. Key "110" and Image110
            ' follow 60 + 50. P2 and P3 state opposite results of the same check.
            If (dizaine = 60) Then
                Image110.Visible = True
                Image110.BringToFront()
                Tampon2Solution.Text = "110"
                P1.Text = "Le moteur chauffe trop"
                P2.Text = "Le préchauffage est bon"
                P3.Text = "Le préchauffage n'est pas bon"
            End If

            If (dizaine = 61) Then
                Image111.Visible = True
                Image111.BringToFront()
                Tampon2Solution.Text = "111"
                P1.Text = "Le système de dépollution ne fonctionne pas correctement"
                P2.Text = "Le système de dépollution fonctionne parfaitement"
                P3.Text = "Le moteur est sale"
            End If

            If (dizaine = 62) Then
                Image112.Visible = True
                Image112.BringToFront()
                Tampon2Solution.Text = "112"
                P1.Text = "Le système antipatinage est défaillant"
                P2.Text = "Le système de freinage est défaillant"
                P3.Text = "Le système de freinage est bon"
            End If

            ' Question 63's P2 repeats question 62's P1 text, so the same wording shows up under
            ' two pictures. It is drawn for Rnd() from about 0.5391 to just under 0.5478.
            If (dizaine = 63) Then
                Image113.Visible = True
                Image113.BringToFront()
                Tampon2Solution.Text = "113"
                P1.Text = "Les plaquettes des freins avant sont usées"
                P2.Text = "Le système antipatinage est défaillant"
                P3.Text = "Le système des roues est défaillant"
            End If

            If (dizaine = 64) Then
                Image114.Visible = True
                Image114.BringToFront()
                Tampon2Solution.Text = "114"
                P1.Text = "Les clignotants sont allumés"
                P2.Text = "Les feux de recul sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If (dizaine = 65) Then
                Image115.Visible = True
                Image115.BringToFront()
                Tampon2Solution.Text = "115"
                P1.Text = "Les feux de croisement sont allumés"
                P2.Text = "Les feux de recul sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            ' Questions 64 to 68 share the pattern "Les feux ... sont allumés" and differ in one
            ' or two choices, so their pictures Image114 to Image118 carry most of the difference.
            ' Question 66 is drawn for Rnd() from about 0.5652 to just under 0.5739.
            If (dizaine = 66) Then
                Image116.Visible = True
                Image116.BringToFront()
                Tampon2Solution.Text = "116"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux de position sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If (dizaine = 67) Then
                Image117.Visible = True
                Image117.BringToFront()
                Tampon2Solution.Text = "117"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux de route sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If (dizaine = 68) Then
                Image118.Visible = True
                Image118.BringToFront()
                Tampon2Solution.Text = "118"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux antibrouillard avant sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            ' Drawn for Rnd() from about 0.5913 up to just under 0.6. It is the next-to-last
            ' question of the dashboard-light group, which ends at 70.
            If (dizaine = 69) Then
                Image119.Visible = True
                Image119.BringToFront()
                Tampon2Solution.Text = "119"
                P1.Text = "Le véhicule est débloqué"
                P2.Text = "Le véhicule ne peut pas démarrer"
                P3.Text = "Le véhicule chauffe"
            End If

            If (dizaine = 70) Then
                Image120.Visible = True
                Image120.BringToFront()
                Tampon2Solution.Text = "120"
                P1.Text = "La pression des pneus est basse"
                P2.Text = "Le système des freins est défaillant"
                P3.Text = "l'une des ampoules est défectueuse"
            End If
            ' The prompt for 71 asks for a name again, but the key rule stays the same: 71 + 50
            ' gives "121" and Image121. It is drawn for Rnd() from about 0.6087 to just under
            ' 0.6174.
            If (dizaine = 71) Then
                Image121.Visible = True
                Image121.BringToFront()
                Tampon2Solution.Text = "121"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le tachymètre"
                P3.Text = "Le compte tour"
            End If

            If (dizaine = 72) Then
                Image122.Visible = True
                Image122.BringToFront()
                Tampon2Solution.Text = "122"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le compte tour"
                P3.Text = "Le tachymètre"
            End If

            ' Questions 71 to 74 reuse the gauge names "Le niveau d'essence", "Le compte tour" and
            ' "Le tachymètre" in shifting positions. This one is drawn for Rnd() from about 0.6261
            ' to just under 0.6348.
            If (dizaine = 73) Then
                Image123.Visible = True
                Image123.BringToFront()
                Tampon2Solution.Text = "123"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le compte tour"
                P3.Text = "Le niveau de chauffage du moteur"
            End If

            If (dizaine = 74) Then
                Image124.Visible = True
                Image124.BringToFront()
                Tampon2Solution.Text = "124"
                P1.Text = "Le niveau de chauffage du moteur"
                P2.Text = "Le compte tour"
                P3.Text = "Le tableau de bord"
            End If
            ' Last question with a picture. Its key "125" is 75 + 50.
            If (dizaine = 75) Then
                Image125.Visible = True
                Image125.BringToFront()
                Tampon2Solution.Text = "125"
                P1.Text = "Impossible"
                P2.Text = "Faux"
                P3.Text = "Vrai"
            End If

            ' From 76 on no picture is shown, but the key still follows dizaine + 50. Question 76
            ' gets "126", and question 115 gets "165".
            If (dizaine = 76) Then
                ' No Image control is touched in this branch or in any later one in this course,
                ' so every picture keeps the visibility it already had while this text-only
                ' question is shown. Question 76 is drawn for Rnd() from about 0.6522 to just
                ' under 0.6609.
                Tampon2Solution.Text = "126"
                P1.Text = "Les roues – le capot  –  la plaque d’immatriculation"
                P2.Text = "Phare – le calandre – le tachymètre"
                P3.Text = "Enjoliveur  –  bouche d’aération – essuie glace"
            End If
            If (dizaine = 77) Then
                Tampon2Solution.Text = "127"
                P1.Text = "Le tableau de bord  -  les pédales – la colonne direction"
                P2.Text = "Les portes  –  les phares  –  la boîte à gants"
                P3.Text = "Commande de chauffage  -  poignet de porte – miroir"
            End If

            ' Drawn for Rnd() from about 0.6696 to just under 0.6783. The choices "5", "2" and "1"
            ' are plain text, and nothing here converts them to numbers.
            If (dizaine = 78) Then
                Tampon2Solution.Text = "128"
                P1.Text = "5"
                P2.Text = "2"
                P3.Text = "1"
            End If

            If (dizaine = 79) Then
                Tampon2Solution.Text = "129"
                P1.Text = "Rouge"
                P2.Text = "Orange"
                P3.Text = "Jaune"
            End If
            ' Drawn for Rnd() from about 0.6870 to just under 0.6957. P3 ends with a trailing
            ' space, which is kept as written. Questions 79 to 81 all offer colour lists.
            If (dizaine = 80) Then
                Tampon2Solution.Text = "130"
                P1.Text = "Tout ce sui suit"
                P2.Text = "Rouge"
                P3.Text = "Orange "
            End If

            If (dizaine = 81) Then
                Tampon2Solution.Text = "131"
                P1.Text = "Rouge – orange – verte – bleue "
                P2.Text = "Bleue – verte - orange"
                P3.Text = "Les deux"
            End If

            If (dizaine = 82) Then
                Tampon2Solution.Text = "132"
                P1.Text = "S’arrêter"
                P2.Text = "Continuer"
                P3.Text = "Ralentir"
            End If
            ' Question 83 swaps the first two choices of question 82 and changes the third. It is
            ' drawn for Rnd() from about 0.7130 to just under 0.7217.
            If (dizaine = 83) Then
                Tampon2Solution.Text = "133"
                P1.Text = "Continuer"
                P2.Text = "S’arrêter"
                P3.Text = "Stationner"
            End If
            If (dizaine = 84) Then
                Tampon2Solution.Text = "134"
                P1.Text = "Lumineux"
                P2.Text = "A aiguille"
                P3.Text = "Les deux"
            End If
            If (dizaine = 85) Then
                Tampon2Solution.Text = "135"
                P1.Text = "A aiguille"
                P2.Text = "Lumineux"
                P3.Text = "Les deux"
            End If
            ' Drawn for Rnd() from about 0.7391 to just under 0.7478. The three measurements
            ' differ only by unit or by one digit, so the exact string in each position matters.
            If (dizaine = 86) Then
                Tampon2Solution.Text = "136"
                P1.Text = "1.6mm"
                P2.Text = "1.6cm"
                P3.Text = "1.66mm"
            End If

            If (dizaine = 87) Then
                Tampon2Solution.Text = "137"
                P1.Text = "Au fuite ou dépôt d’huile sous le moteur"
                P2.Text = "Au niveau d’huile dans le moteur"
                P3.Text = "Au niveau de liquide de refroidissement"
            End If

            If (dizaine = 88) Then
                Tampon2Solution.Text = "138"
                P1.Text = "Niveau du liquide de la batterie et son état"
                P2.Text = "Au fuite d’huile sous la boite de vitesse"
                P3.Text = "Fuite carburant sous le réservoir"
            End If
            ' Drawn for Rnd() from about 0.7652 to just under 0.7739. Key "139" is 89 + 50. P1
            ' "Tout ce qui suit" points at the two choices below it.
            If (dizaine = 89) Then
                Tampon2Solution.Text = "139"
                P1.Text = "Tout ce qui suit"
                P2.Text = "Fonctionnement des indicateurs de changement de direction"
                P3.Text = "La température du moteur  qui est de 20 000°c"
            End If
            If (dizaine = 90) Then
                Tampon2Solution.Text = "140"
                P1.Text = "0-20km/h"
                P2.Text = "40-80km/h"
                P3.Text = "20-40km/h"
            End If

            If (dizaine = 91) Then
                Tampon2Solution.Text = "141"
                P1.Text = "60-80km/h"
                P2.Text = "0-20km/h"
                P3.Text = "40-60km/h"
            End If
            ' Drawn for Rnd() from about 0.7913 up to just under 0.8. The distances use a dot as a
            ' thousands separator inside plain text, so no number parsing or culture setting is
            ' involved.
            If (dizaine = 92) Then
                Tampon2Solution.Text = "142"
                P1.Text = "20.000km"
                P2.Text = "10.000km"
                P3.Text = "2.000km"
            End If

            If (dizaine = 93) Then
                Tampon2Solution.Text = "143"
                P1.Text = "15.000km"
                P2.Text = "30.000km"
                P3.Text = "7.000km"
            End If
            If (dizaine = 94) Then
                Tampon2Solution.Text = "144"
                P1.Text = "1 an"
                P2.Text = "3 ans"
                P3.Text = "2 ans"
            End If
            ' Drawn for Rnd() from about 0.8174 to just under 0.8261. This question and question
            ' 96 both put "Tout ce qui précède" in P1, pointing at the choices after it.
            If (dizaine = 95) Then
                Tampon2Solution.Text = "145"
                P1.Text = "Tout ce qui précède"
                P2.Text = "La mauvaise adaptation des vitesses à l’allure"
                P3.Text = "Le sous-gonflage des roues"
            End If
            If (dizaine = 96) Then
                Tampon2Solution.Text = "146"
                P1.Text = "Tout ce qui précède"
                P2.Text = "La ceinture de sécurité "
                P3.Text = "Le climatiseur"
            End If
            If (dizaine = 97) Then
                Tampon2Solution.Text = "147"
                P1.Text = "Rouler"
                P2.Text = "Aller au garage "
                P3.Text = "S’arrêter"
            End If
            ' Drawn for Rnd() from about 0.8435 to just under 0.8522. Questions 98, 99 and 104 all
            ' open with Vrai and Faux in P1 and P2 and differ only in P3.
            If (dizaine = 98) Then
                Tampon2Solution.Text = "148"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"
            End If
            If (dizaine = 99) Then
                Tampon2Solution.Text = "149"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Autre"
            End If
            ' Question 100 gets key "150", that is 100 + 50. It is drawn for Rnd() from about
            ' 0.8609 to just under 0.8696.
            If (dizaine = 100) Then
                Tampon2Solution.Text = "150"
                P1.Text = "Feu de position"
                P2.Text = "Feu de recul"
                P3.Text = "Feu de route"
            End If
            If (dizaine = 101) Then
                Tampon2Solution.Text = "151"
                P1.Text = "Détresse"
                P2.Text = "Position"
                P3.Text = "Croissement"
            End If
            If (dizaine = 102) Then
                Tampon2Solution.Text = "152"
                P1.Text = "Le feu de position"
                P2.Text = "Le feu de croissement"
                P3.Text = "Le feu de rencontre"
            End If
            ' Drawn for Rnd() from about 0.8870 to just under 0.8957, with key "153". Two of the
            ' three choices name the same lamps in different words.
            If (dizaine = 103) Then
                Tampon2Solution.Text = "153"
                P1.Text = "Les feux de recul"
                P2.Text = "Les feux stops"
                P3.Text = "Les feux de freins"
            End If
            If (dizaine = 104) Then
                Tampon2Solution.Text = "154"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Autre"
            End If
            If (dizaine = 105) Then
                Tampon2Solution.Text = "155"
                P1.Text = "Je m’arrête"
                P2.Text = "Je continue"
                P3.Text = "Je mets les feux de détresse"
            End If
            ' Drawn for Rnd() from about 0.9130 to just under 0.9217. From 106 to 114 every choice
            ' is a duration or a distance given as text.
            If (dizaine = 106) Then
                Tampon2Solution.Text = "156"
                P1.Text = "1 an"
                P2.Text = "8 mois"
                P3.Text = "6 mois"
            End If
            If (dizaine = 107) Then
                Tampon2Solution.Text = "157"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an "
            End If

            ' Questions 107 and 108 set identical choices, trailing spaces included, and 110 to
            ' 112 share another identical set. Only the prompt and the key ("157", "158", "160" to
            ' "162") tell them apart. Question 108 is drawn for Rnd() from about 0.9304 to just
            ' under 0.9391.
            If (dizaine = 108) Then
                Tampon2Solution.Text = "158"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an "
            End If

            If (dizaine = 109) Then
                Tampon2Solution.Text = "159"
                P1.Text = "8 mois "
                P2.Text = "1 an "
                P3.Text = "2 ans "
            End If
            ' Drawn for Rnd() from about 0.9478 to just under 0.9565. Unlike in 107 and 108, P3
            ' here has no trailing space.
            If (dizaine = 110) Then
                Tampon2Solution.Text = "160"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            If (dizaine = 111) Then
                Tampon2Solution.Text = "161"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            If (dizaine = 112) Then
                Tampon2Solution.Text = "162"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            ' Drawn for Rnd() from about 0.9739 to just under 0.9826, with key "163". All three
            ' distances end with a trailing space.
            If (dizaine = 113) Then
                Tampon2Solution.Text = "163"
                P1.Text = "10.000km "
                P2.Text = "20.000km "
                P3.Text = "60.000km "
            End If
            If (dizaine = 114) Then
                Tampon2Solution.Text = "164"
                P1.Text = "5 ans "
                P2.Text = "1 an "
                P3.Text = "2 ans "
            End If
            ' Last value the draw above can produce for this course. A question 116 would also
            ' need the multiplier raised from 115 to 116.
            If (dizaine = 115) Then
                Tampon2Solution.Text = "165"
                P1.Text = "La vitesse - les coups d’accélération brusque"
                P2.Text = "La résistance  de l’air - le sous-gonflage des roues"
                P3.Text = "Tout ce qui précède"
            End If
        End If

        'Signalisation verticale

        If (Me.ChoixCours.SelectedIndex = 2) Then
            ' Road-sign course: 50 questions, each with a picture. As in course 1, dizaine is 0
            ' while x is filled, so x(dizaine + n) writes index n.
            Dim dizaine As Integer
            ' Upper bound 100, and indexes 0 to 50 are written.
            Dim x(100) As String
            Dim xx(100) As String

            ' As in course 1, x(0) is filled but never shown, because the final + 1 of the draw
            ' keeps the lowest index at 1.
            x(dizaine + 0) = "Que signifie ce panneau :"
            x(dizaine + 1) = "Que signifie ce panneau :"
            x(dizaine + 2) = "Que signifie ce panneau :"
            x(dizaine + 3) = "Que signifie ce panneau :"
            x(dizaine + 4) = "Que signifie ce panneau :"
            x(dizaine + 5) = "Que signifie ce panneau :"
            x(dizaine + 6) = "Que signifie ce panneau :"
            x(dizaine + 7) = "Que signifie ce panneau :"
            x(dizaine + 8) = "Que signifie ce panneau :"
            x(dizaine + 9) = "Que signifie ce panneau :"
            x(dizaine + 10) = "Que signifie ce panneau :"
            x(dizaine + 11) = "Que signifie ce panneau :"
            x(dizaine + 12) = "Que signifie ce panneau :"
            x(dizaine + 13) = "Que signifie ce panneau :"
            x(dizaine + 14) = "Que signifie ce panneau :"
            x(dizaine + 15) = "Que signifie ce panneau :"
            ' Entries 16 to 21 state a sign category and ask whether it fits the sign shown. Their
            ' choices are true or false plus a third option, in an order that changes between
            ' questions.
            x(dizaine + 16) = "Ceci est un panneau d'obligation :"
            x(dizaine + 17) = "Ceci est un panneau d'obligation :"
            x(dizaine + 18) = "Ceci est un panneau de danger :"
            x(dizaine + 19) = "Ceci est un panneau de danger :"
            x(dizaine + 20) = "Ceci est un panneau d'interdiction :"
            x(dizaine + 21) = "Ceci est un panneau d'interdiction  :"
            ' From 22 on the generic meaning prompt comes back, so 16 to 21 are the only entries
            ' here whose prompt states a category for the sign.
            x(dizaine + 22) = "Que signifie ce panneau :"
            x(dizaine + 23) = "Que signifie ce panneau :"
            x(dizaine + 24) = "Que signifie ce panneau :"
            x(dizaine + 25) = "Que signifie ce panneau :"
            x(dizaine + 26) = "Que signifie ce panneau :"
            x(dizaine + 27) = "Que signifie ce panneau :"
            x(dizaine + 28) = "Que signifie ce panneau :"
            x(dizaine + 29) = "Que signifie ce panneau :"
            x(dizaine + 30) = "Que signifie ce panneau :"
            x(dizaine + 31) = "Que signifie ce panneau :"
            x(dizaine + 32) = "Que signifie ce panneau :"
            x(dizaine + 33) = "Que signifie ce panneau :"
            x(dizaine + 34) = "Que signifie ce panneau :"
            x(dizaine + 35) = "Que signifie ce panneau :"
            x(dizaine + 36) = "Que signifie ce panneau :"
            x(dizaine + 37) = "Que signifie ce panneau :"
            x(dizaine + 38) = "Que signifie ce panneau :"
            x(dizaine + 39) = "Que signifie ce panneau :"
            x(dizaine + 40) = "Que signifie ce panneau :"
            x(dizaine + 41) = "Que signifie ce panneau :"
            x(dizaine + 42) = "Que signifie ce panneau :"
            x(dizaine + 43) = "Que signifie ce panneau :"
            x(dizaine + 44) = "Que signifie ce panneau :"
            x(dizaine + 45) = "Que signifie ce panneau :"
            x(dizaine + 46) = "Que signifie ce panneau :"
            x(dizaine + 47) = "Que signifie ce panneau :"
            x(dizaine + 48) = "Que signifie ce panneau :"
            x(dizaine + 49) = "Que signifie ce panneau :"
            ' Entry 50 is both the highest index written and the highest value the draw below can
            ' produce, so every drawn index has a prompt.
            x(dizaine + 50) = "Que signifie ce panneau :"

            xx(dizaine + 0) = "1"
            xx(dizaine + 1) = "2"
            xx(dizaine + 2) = "3"
            xx(dizaine + 3) = "4"
            xx(dizaine + 4) = "5"


            ' Reseeds from the system timer, as in course 1.
            Randomize()
            ' Gives 1 to 50. Rnd() = 0.5 yields Int(25) + 1 = 26, and Rnd() = 0.99 yields
            ' Int(49.5) + 1 = 50.
            dizaine = Int((50 - 0) * Rnd() + 0) + 1

            ' The draw above uses Int, which rounds down: Int(49.5) is 49, and + 1 gives 50. CInt
            ' would round 49.5 to 50, and + 1 would then give 51, a value with no branch and an
            ' empty x(51). Int returns a whole-valued Single, so converting it to the Integer
            ' dizaine changes nothing.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            ' Tampon1Solution is emptied here and no branch of this handler writes it again. It
            ' reads "" after any course change until code elsewhere sets it, and only
            ' Tampon2Solution receives the new key.
            Tampon1Solution.Text = ""
            Tampon2Solution.Text = ""
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            Enonce.Visible = True
            masquer.Visible = False
            gains.Visible = False
            Timer1.Start()
            ' 30 for this course, against 180 for course 1.
            Chrono.Text = "30"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            Choix.Visible = True
            ' Most entries share the same prompt text, so the picture made visible below is what
            ' tells one question from another.
            Enonce.Text = x(dizaine)
            ' Here the key, the picture number and the question number are all the same. Question
            ' 1 shows Image1 and writes key "1", and question 50 shows Image50 and writes "50".
            If (dizaine = 1) Then
                Image1.Visible = True
                Image1.BringToFront()
                ' Keys "1" to "50" end just below course 1's first key "51". The offset of 50 in
                ' course 1 equals this course's question count, so this course and course 1 never
                ' write the same key.
                Tampon2Solution.Text = "1"
                P1.Text = "Obligation de tourner à gauche"
                P2.Text = "Danger de tourner à gauche"
                P3.Text = "Interdiction de tourner à gauche"
            End If

            ' Drawn for Rnd() from 0.02 to just under 0.04. Each road-sign question has a 1 in 50
            ' share, exactly 0.02 of the Rnd() range.
            If (dizaine = 2) Then
                Image2.Visible = True
                Image2.BringToFront()
                Tampon2Solution.Text = "2"
                P1.Text = "Interdiction de tourner à droite"
                P2.Text = "Obligation de tourner à droite"
                P3.Text = "Interdiction de tourner à gauche"
            End If

            If (dizaine = 3) Then
                Image3.Visible = True
                Image3.BringToFront()
                Tampon2Solution.Text = "3"
                P1.Text = "Obligation de contourner par la droite"
                P2.Text = "Obligation de tourner à droite"
                P3.Text = "Interdiction de tourner à gauche"
            End If

            ' Drawn for Rnd() from 0.06 to just under 0.08. Questions 3 and 4 share their first
            ' two choices, and only P3 changes.
            If (dizaine = 4) Then
                Image4.Visible = True
                Image4.BringToFront()
                Tampon2Solution.Text = "4"
                P1.Text = "Obligation de contourner par la droite"
                P2.Text = "Obligation de tourner à droite"
                P3.Text = "Obligation de contourner par la gauche"
            End If

            If (dizaine = 5) Then
                Image5.Visible = True
                Image5.BringToFront()
                Tampon2Solution.Text = "5"
                P1.Text = "Obligation de tourner à gauche à la prochaine intersection"
                P2.Text = "Interdiction de tourner à droite"
                P3.Text = "Obligation de contourner par la gauche"
            End If
            ' Question 6 keeps question 5's P2 and P3 and changes only P1. It is drawn for Rnd()
            ' from 0.10 to just under 0.12.
            If (dizaine = 6) Then
                Image6.Visible = True
                Image6.BringToFront()
                Tampon2Solution.Text = "6"
                P1.Text = "Obligation de tourner à droite à la prochaine intersection"
                P2.Text = "Interdiction de tourner à droite"
                P3.Text = "Obligation de contourner par la gauche"
            End If

            If (dizaine = 7) Then
                Image7.Visible = True
                Image7.BringToFront()
                Tampon2Solution.Text = "7"
                P1.Text = "Obligation de tourner à droite à la prochaine intersection"
                P2.Text = "Interdiction de tourner à droite"
                P3.Text = "Obligation d'aller tout droit ou tourner à droite"
            End If

            ' Drawn for Rnd() from 0.14 to just under 0.16. P1 repeats the text of questions 6 and
            ' 7, so the picture Image8 is what separates them.
            If (dizaine = 8) Then
                Image8.Visible = True
                Image8.BringToFront()
                Tampon2Solution.Text = "8"
                P1.Text = "Obligation de tourner à droite à la prochaine intersection"
                P2.Text = "Obligation d'aller tout droit ou tourner à gauche"
                P3.Text = "Interdiction de tourner à gauche"
            End If

            If (dizaine = 9) Then
                Image9.Visible = True
                Image9.BringToFront()
                Tampon2Solution.Text = "9"
                P1.Text = "Obligation de tourner à droite à la prochaine intersection"
                P2.Text = "Obligation d'aller à droite ou à gauche"
                P3.Text = "Interdiction de tourner à gauche"
            End If

            ' Drawn for Rnd() from 0.18 to just under 0.20. Question 12 below reuses two of these
            ' three texts.
            If (dizaine = 10) Then
                Image10.Visible = True
                Image10.BringToFront()
                Tampon2Solution.Text = "10"
                P1.Text = "Obligation de rouler au-moins à 30km/h"
                P2.Text = "Interdiction de rouler au-moins à 30km/h"
                P3.Text = "Intersection à 30m"
            End If

            If (dizaine = 11) Then
                Image11.Visible = True
                Image11.BringToFront()
                Tampon2Solution.Text = "11"
                P1.Text = "Obligation d'aller tout droit"
                P2.Text = "Interdiction d'aller tout droit"
                P3.Text = "Obligation de tourner"
            End If

            ' Drawn for Rnd() from 0.22 to just under 0.24. Its P2 is question 10's P1 word for
            ' word, now in the second position.
            If (dizaine = 12) Then
                Image12.Visible = True
                Image12.BringToFront()
                Tampon2Solution.Text = "12"
                P1.Text = "Fin obligation de rouler au-moins à 30km/h"
                P2.Text = "Obligation de rouler au-moins à 30km/h"
                P3.Text = "Intersection à plus de 30m"
            End If

            If (dizaine = 13) Then
                Image13.Visible = True
                Image13.BringToFront()
                Tampon2Solution.Text = "13"
                P1.Text = "Sortir d'aire piétonne"
                P2.Text = "Entrée d'aire piétonne"
                P3.Text = "Obliger aux piétons de circuler"
            End If

            ' Questions 13 to 15 follow one pattern: an end-of-zone text, a zone text and an
            ' obligation text. This one is drawn for Rnd() from 0.26 to just under 0.28.
            If (dizaine = 14) Then
                Image14.Visible = True
                Image14.BringToFront()
                Tampon2Solution.Text = "14"
                P1.Text = "Fin de chemin obligatoire pour cavaliers"
                P2.Text = "Chemin obligatoire pour cavaliers"
                P3.Text = "Obliger aux cavaliers de circuler"
            End If

            If (dizaine = 15) Then
                Image15.Visible = True
                Image15.BringToFront()
                Tampon2Solution.Text = "15"
                P1.Text = "Fin de piste ou de bande cyclable"
                P2.Text = "Piste ou de bande cyclable"
                P3.Text = "Obliger aux cyclistes de circuler"
            End If

            ' The answer choices for the category questions 16 to 21 start here, each paired with
            ' its sign picture.
            If (dizaine = 16) Then
                Image16.Visible = True
                Image16.BringToFront()
                Tampon2Solution.Text = "16"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Rien des deux"
            End If

            ' Question 17 moves Vrai to P3 and shortens the third option to "Rien", unlike
            ' questions 16, 18 and 19. It is drawn for Rnd() from 0.32 to just under 0.34.
            If (dizaine = 17) Then
                Image17.Visible = True
                Image17.BringToFront()
                Tampon2Solution.Text = "17"
                P1.Text = "Faux"
                P2.Text = "Rien"
                P3.Text = "Vrai"
            End If

            If (dizaine = 18) Then
                Image18.Visible = True
                Image18.BringToFront()
                Tampon2Solution.Text = "18"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Rien des deux"
            End If

            ' Questions 18 and 19 have the same prompt and the same choices in the same order.
            ' Only Image18 against Image19 and the key differ. Question 19 is drawn for Rnd() from
            ' 0.36 to just under 0.38.
            If (dizaine = 19) Then
                Image19.Visible = True
                Image19.BringToFront()
                Tampon2Solution.Text = "19"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Rien des deux"
            End If

            If (dizaine = 20) Then
                Image20.Visible = True
                Image20.BringToFront()
                Tampon2Solution.Text = "20"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Rien des deux"
            End If

            ' Questions 20 and 21 put Vrai first, while 16, 18 and 19 put it second. Question 21
            ' is drawn for Rnd() from 0.40 to just under 0.42.
            If (dizaine = 21) Then
                Image21.Visible = True
                Image21.BringToFront()
                Tampon2Solution.Text = "21"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Rien des deux"
            End If

            If (dizaine = 22) Then
                Image22.Visible = True
                Image22.BringToFront()
                Tampon2Solution.Text = "22"
                P1.Text = "Virage dangereux à droite"
                P2.Text = "Simple virage à droite"
                P3.Text = "Au virage tourner à droite"
            End If

            ' Questions 22 to 25 each pair a dangerous-bend text with a simple-bend text and a
            ' turning text for the same direction. This one is drawn for Rnd() from 0.44 to just
            ' under 0.46.
            If (dizaine = 23) Then
                Image23.Visible = True
                Image23.BringToFront()
                Tampon2Solution.Text = "23"
                P1.Text = "Virage dangereux à gauche"
                P2.Text = "Simple virage à gauche"
                P3.Text = "Au virage tourner à gauche"
            End If
            If (dizaine = 24) Then
                Image24.Visible = True
                Image24.BringToFront()
                Tampon2Solution.Text = "24"
                P1.Text = "Virage dangereux à droite puis à gauche"
                P2.Text = "Simple virage à droite puis à gauche"
                P3.Text = "Au virage tourner à droite puis à gauche"
            End If
            ' Drawn for Rnd() from 0.48 to just under 0.50, the interval just below the Rnd() =
            ' 0.5 case, which lands on question 26.
            If (dizaine = 25) Then
                Image25.Visible = True
                Image25.BringToFront()
                Tampon2Solution.Text = "25"
                P1.Text = "Virage dangereux à gauche puis à droite"
                P2.Text = "Simple virage à gauche puis à droite"
                P3.Text = "Au virage tourner à gauche puis à droite"
            End If
            If (dizaine = 26) Then
                Image26.Visible = True
                Image26.BringToFront()
                Tampon2Solution.Text = "26"
                P1.Text = "Route rétrécie"
                P2.Text = "Route barrée"
                P3.Text = "Route pointue"
            End If

            If (dizaine = 27) Then
                Image27.Visible = True
                Image27.BringToFront()
                Tampon2Solution.Text = "27"
                P1.Text = "Route rétrécie vers la droite"
                P2.Text = "Route rétrécie vers la gauche"
                P3.Text = "Route supprimer"
            End If
            ' Questions 28 and 29 share the same three choices with the last two swapped. Question
            ' 28 is drawn for Rnd() from 0.54 to just under 0.56.
            If (dizaine = 28) Then
                Image28.Visible = True
                Image28.BringToFront()
                Tampon2Solution.Text = "28"
                P1.Text = "Attention caillaisse"
                P2.Text = "Attention Ralentisseur"
                P3.Text = "Attention Dos d'âne"
            End If
            If (dizaine = 29) Then
                Image29.Visible = True
                Image29.BringToFront()
                Tampon2Solution.Text = "29"
                P1.Text = "Attention caillaisse"
                P2.Text = "Attention Dos d'âne"
                P3.Text = "Attention Ralentisseur"
            End If
            If (dizaine = 30) Then
                Image30.Visible = True
                Image30.BringToFront()
                Tampon2Solution.Text = "30"
                P1.Text = "Attention colline dangereuse"
                P2.Text = "Attention Route coupée"
                P3.Text = "Attention Route glissante"
            End If
            ' Question 31 uses question 27's three texts in a new order, with its own picture
            ' Image31. It is drawn for Rnd() from 0.60 to just under 0.62.
            If (dizaine = 31) Then
                Image31.Visible = True
                Image31.BringToFront()
                Tampon2Solution.Text = "31"
                P1.Text = "Route rétrécie vers la droite"
                P2.Text = "Route supprimer"
                P3.Text = "Route rétrécie vers la gauche"
            End If
            If (dizaine = 32) Then
                Image32.Visible = True
                Image32.BringToFront()
                Tampon2Solution.Text = "32"
                P1.Text = "Passage pour élève"
                P2.Text = "Passage pour voiture"
                P3.Text = "Passage pour piétons"
            End If
            ' Drawn for Rnd() from 0.64 to just under 0.66. P3 repeats question 32's P3 with
            ' "Attention" in front.
            If (dizaine = 33) Then
                Image33.Visible = True
                Image33.BringToFront()
                Tampon2Solution.Text = "33"
                P1.Text = "Attention passage pour parents et enfants"
                P2.Text = "Attention endroit fréquenté par les enfants"
                P3.Text = "Attention passage pour piétons"
            End If
            If (dizaine = 34) Then
                Image34.Visible = True
                Image34.BringToFront()
                Tampon2Solution.Text = "34"
                P1.Text = "Attention barrière pour élevage"
                P2.Text = "Attention passage à fonctionnement manuel"
                P3.Text = "Attention route barrée"
            End If
            If (dizaine = 35) Then
                Image35.Visible = True
                Image35.BringToFront()
                Tampon2Solution.Text = "35"
                P1.Text = "Attention passage à niveau"
                P2.Text = "Attention passage à niveau sans barrière"
                P3.Text = "Attention passage de train"
            End If
            ' Drawn for Rnd() from 0.70 to just under 0.72. Two of the three choices state that
            ' there is no danger, in different words.
            If (dizaine = 36) Then
                Image36.Visible = True
                Image36.BringToFront()
                Tampon2Solution.Text = "36"
                P1.Text = "Pas de danger"
                P2.Text = "Danger pouvant être précisé ou non"
                P3.Text = "Pas de risque"
            End If
            If (dizaine = 37) Then
                Image37.Visible = True
                Image37.BringToFront()
                Tampon2Solution.Text = "37"
                P1.Text = "Intersection de deux routes secondaires"
                P2.Text = "Intersection où vous êtes prioritaire"
                P3.Text = "Intersection de deux routes à grande circulation"
            End If
            If (dizaine = 38) Then
                Image38.Visible = True
                Image38.BringToFront()
                Tampon2Solution.Text = "38"
                P1.Text = "Interdit de doubler les véhicules"
                P2.Text = "Avoir la priorité par rapport au sens inverse"
                P3.Text = "Céder le passage à la circulation en sens inverse"
            End If
            ' Drawn for Rnd() from 0.76 to just under 0.78. It shows Image39 and writes key "39".
            If (dizaine = 39) Then
                Image39.Visible = True
                Image39.BringToFront()
                Tampon2Solution.Text = "39"
                P1.Text = "Sens de rotation"
                P2.Text = "Sens autoriser"
                P3.Text = "Sens interdit"
            End If
            If (dizaine = 40) Then
                Image40.Visible = True
                Image40.BringToFront()
                Tampon2Solution.Text = "40"
                P1.Text = "Interdit de tourner au rond point"
                P2.Text = "Circulation autorisée à tout véhicule dans les deux sens"
                P3.Text = "Circulation interdit à tout véhicule dans les deux sens"
            End If

            If (dizaine = 41) Then
                Image41.Visible = True
                Image41.BringToFront()
                Tampon2Solution.Text = "41"
                P1.Text = "Céder passage au transport de marchandises"
                P2.Text = "Priorité au transport de marchandises"
                P3.Text = "Interdiction au transport de marchandises de dépasser"
            End If

            ' Questions 42 and 43 each offer an access-forbidden text, an access-allowed text and
            ' a third option. Question 42 is drawn for Rnd() from 0.82 to just under 0.84.
            If (dizaine = 42) Then
                Image42.Visible = True
                Image42.BringToFront()
                Tampon2Solution.Text = "42"
                P1.Text = "Priorité aux véhicules à moteur"
                P2.Text = "Accès autorisé aux véhicules à moteur"
                P3.Text = "Accès interdit aux véhicules à moteur"
            End If

            If (dizaine = 43) Then
                Image43.Visible = True
                Image43.BringToFront()
                Tampon2Solution.Text = "43"
                P1.Text = "Accès interdit aux piétons"
                P2.Text = "Accès autorisé aux piétons"
                P3.Text = "Interdit de marcher ici"
            End If

            If (dizaine = 44) Then
                Image44.Visible = True
                Image44.BringToFront()
                Tampon2Solution.Text = "44"
                P1.Text = "Arrêt et stationnement interdits"
                P2.Text = "Arrêt et stationnement autorisés"
                P3.Text = "Arrêt interdit et stationnement autorisé"
            End If

            ' Question 45 reuses question 44's P3. It is drawn for Rnd() from 0.88 to just under
            ' 0.90.
            If (dizaine = 45) Then
                Image45.Visible = True
                Image45.BringToFront()
                Tampon2Solution.Text = "45"
                P1.Text = "Stationnement interdit"
                P2.Text = "Arrêt interdit"
                P3.Text = "Arrêt interdit et stationnement autorisé"
            End If

            If (dizaine = 46) Then
                Image46.Visible = True
                Image46.BringToFront()
                Tampon2Solution.Text = "46"
                P1.Text = "Limitation de vitesse à 70km/h"
                P2.Text = "Limitation de vitesse sur 70km"
                P3.Text = "Limitation de vitesse à plus de 70km/h"
            End If
            ' Questions 47 to 49 use the same length, width and height wording with different
            ' limits and orders, and the pictures Image47 to Image49 carry the figure. Question 47
            ' is drawn for Rnd() from 0.92 to just under 0.94.
            If (dizaine = 47) Then
                Image47.Visible = True
                Image47.BringToFront()
                Tampon2Solution.Text = "47"
                P1.Text = "Accès interdit aux véhicules long de plus de 10m"
                P2.Text = "Accès interdit aux véhicules large de plus de 10m"
                P3.Text = "Accès interdit aux véhicules haut de plus de 10m"
            End If
            If (dizaine = 48) Then
                Image48.Visible = True
                Image48.BringToFront()
                Tampon2Solution.Text = "48"
                P1.Text = "Accès interdit aux véhicules long de plus de 3,5m"
                P2.Text = "Accès interdit aux véhicules haut  de plus de 3,5m"
                P3.Text = "Accès interdit aux véhicules large de plus de 3,5m"
            End If
            If (dizaine = 49) Then
                Image49.Visible = True
                Image49.BringToFront()
                Tampon2Solution.Text = "49"
                P1.Text = "Accès interdit aux véhicules long de plus de 2,5m"
                P2.Text = "Accès interdit aux véhicules large de plus de 2,5m"
                P3.Text = "Accès interdit aux véhicules haut de plus de 2,5m"
            End If
            ' Highest value the draw can reach for this course.
            If (dizaine = 50) Then
                Image50.Visible = True
                Image50.BringToFront()
                ' Question 50 is drawn for Rnd() from 0.98 up to but not including 1. Its key "50"
                ' is the highest this course writes.
                Tampon2Solution.Text = "50"
                P1.Text = "Interdiction de tourner à droite"
                P2.Text = "Interdiction de faire demi-tour"
                P3.Text = "Interdiction de tourner à gauche"
            End If

        End If

        'Entrainement conduite
        If (Me.ChoixCours.SelectedIndex = 3) Then
            ' Driving-practice course. Its questions are text only, so no picture is made visible.
            Dim dizaine As Integer
            ' Unlike courses 1 and 2, filling starts at index 1, so index 0 stays Nothing. The
            ' draw never yields 0, so x(0) is never read.
            Dim x(100) As String
            Dim xx(100) As String

            ' With dizaine at 0 this writes x(1). The prompts fill 1 to 20, one for each value the
            ' draw below can produce.
            x(dizaine + 1) = "Une bonne position des mains au volant doit être :"
            x(dizaine + 2) = "Pour faire une marche arrière, la main au volant doit montrer : "
            x(dizaine + 3) = "Pour faire une marche arrière, le chauffeur doit être :"
            x(dizaine + 4) = "La pédale d’embrayage est située : "
            x(dizaine + 5) = "La pédale d’embrayage sert : "
            x(dizaine + 6) = "La pédale de frein sert :"
            x(dizaine + 7) = "La vitesse pour déplacer un véhicule est la : "
            x(dizaine + 8) = "La pédale d’accélération est située :"
            x(dizaine + 9) = "Patiner c’est : "
            x(dizaine + 10) = "Embrayer c’est :"
            x(dizaine + 11) = "Un arrêt est :"
            x(dizaine + 12) = "Faire un arrêt c’est : "
            x(dizaine + 13) = "Marquer un temps d’arrêt c’est:"
            x(dizaine + 14) = "Pendant le freinage les éléments suivant sont directement impliqués : "
            x(dizaine + 15) = "Le frein moteur c’est : "
            x(dizaine + 16) = "Le vaporlock est la conséquence d’une utilisation non prolongée des freins :"
            x(dizaine + 17) = "Lors d’un stationnement en épis, les véhicules sont en biais : "
            x(dizaine + 18) = "Lors d’un stationnement en bataille, les véhicules sont :"
            x(dizaine + 19) = "Lors d’un stationnement en créneau, les véhicules sont : "
            x(dizaine + 20) = "Un stationnement peut se faire :"

            xx(dizaine + 0) = "1"
            xx(dizaine + 1) = "2"
            xx(dizaine + 2) = "3"
            xx(dizaine + 3) = "4"
            xx(dizaine + 4) = "5"


            ' Reseeds from the system timer, as in the other courses.
            Randomize()
            ' Int(20 * Rnd()) + 1 gives 1 to 20. Rnd() = 0.5 yields Int(10) + 1 = 11. The
            ' multiplier sets the highest question that can be drawn.
            dizaine = Int((20 - 0) * Rnd() + 0) + 1

            ' In the draw above, the - 0 and + 0 terms leave the value unchanged: Int((20 - 0) *
            ' Rnd() + 0) is just Int(20 * Rnd()). Only the first number inside the parentheses
            ' sets how many questions can come up.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Text = ""
            Tampon2Solution.Text = ""
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            Enonce.Visible = True
            masquer.Visible = False
            gains.Visible = False
            Timer1.Start()
            ' Same 30 as the road-sign course.
            Chrono.Text = "30"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            Choix.Visible = True
            ' This course has no Image branches, so the prompt and the three choices make up the
            ' whole question. x(1) to x(20) cover every value the draw can produce.
            Enonce.Text = x(dizaine)
            ' Key equals the question number in this course, from "1" upward, with no offset.
            If (dizaine = 1) Then
                ' Course 3's keys are "1" to "20", the same strings course 2 writes for its first
                ' 20 signs. The key alone cannot say which course it came from.
                Tampon2Solution.Text = "1"
                P1.Text = "9h15"
                P2.Text = "10h10"
                P3.Text = "Les deux"
            End If
            ' Drawn for Rnd() from 0.05 to just under 0.10. Each of the 20 questions has a 1 in 20
            ' share of the range.
            If (dizaine = 2) Then
                Tampon2Solution.Text = "2"
                P1.Text = "9h15"
                P2.Text = "6h"
                P3.Text = "12h"
            End If

            If (dizaine = 3) Then
                Tampon2Solution.Text = "3"
                P1.Text = "Debout"
                P2.Text = "Assis"
                P3.Text = "De profil"
            End If

            If (dizaine = 4) Then
                Tampon2Solution.Text = "4"
                P1.Text = "A l'extrême droite"
                P2.Text = "Au milieu"
                P3.Text = "A l'extrême gauche"
            End If

            ' Drawn for Rnd() from 0.20 to just under 0.25. Questions 1, 5, 7 and 9 all offer "Les
            ' deux" as P3.
            If (dizaine = 5) Then
                Tampon2Solution.Text = "5"
                P1.Text = "Changer de vitesse"
                P2.Text = "A déplacer le véhicule"
                P3.Text = "Les deux"
            End If

            If (dizaine = 6) Then
                Tampon2Solution.Text = "6"
                P1.Text = "Tout ce qui suit"
                P2.Text = "A  ralentir le véhicule"
                P3.Text = "A immobiliser complètement le véhicule"
            End If
            If (dizaine = 7) Then
                Tampon2Solution.Text = "7"
                P1.Text = "1ère"
                P2.Text = "4ème"
                P3.Text = "Les deux"
            End If
            ' Drawn for Rnd() from 0.35 to just under 0.40. The three choices name the right, left
            ' and centre positions.
            If (dizaine = 8) Then
                Tampon2Solution.Text = "8"
                P1.Text = "A  droite"
                P2.Text = "A gauche"
                P3.Text = "Au centre"
            End If
            If (dizaine = 9) Then
                Tampon2Solution.Text = "9"
                P1.Text = "Appuyer la pédale d’embrayage à moitié"
                P2.Text = "Appuyer la pédale d’embrayage à fond"
                P3.Text = "Les deux"
            End If
            If (dizaine = 10) Then
                Tampon2Solution.Text = "10"
                P1.Text = "Lever progressivement le pied sur la pédale d’embrayage"
                P2.Text = "Appuyer la pédale d’embrayage à fond"
                P3.Text = "Débrayer"
            End If
            ' Questions 11 to 13 contrast prolonged, momentary, voluntary and involuntary stops.
            ' Question 11 is drawn for Rnd() from 0.50 to just under 0.55, which includes the
            ' Rnd() = 0.5 case.
            If (dizaine = 11) Then
                Tampon2Solution.Text = "11"
                P1.Text = "L'immobilisation prolongée d’un véhicule"
                P2.Text = "L’immobilisation momentanée d’un véhicule"
                P3.Text = "L’immobilisation involontaire d’un véhicule"
            End If
            If (dizaine = 12) Then
                Tampon2Solution.Text = "12"
                P1.Text = "Immobiliser  involontairement son véhicule"
                P2.Text = "Immobiliser  volontairement son véhicule"
                P3.Text = "Immobiliser brusquement son véhicule"
            End If
            If (dizaine = 13) Then
                Tampon2Solution.Text = "13"
                P1.Text = "Immobiliser volontairement son véhicule"
                P2.Text = "Immobiliser involontairement son véhicule"
                P3.Text = "Immobiliser brusquement son véhicule"
            End If
            ' Drawn for Rnd() from 0.65 to just under 0.70. The three lists differ in one or two
            ' dash-separated items.
            If (dizaine = 14) Then
                Tampon2Solution.Text = "14"
                P1.Text = "Plaquettes de frein – disques de frein – capot – plateaux"
                P2.Text = "Plaquettes de frein – disques de frein – garnitures– plateaux"
                P3.Text = "Plaquettes de frein – roue de secours – plateaux"
            End If
            If (dizaine = 15) Then
                Tampon2Solution.Text = "15"
                P1.Text = "Le ralentissement du véhicule en arrêtant le moteur"
                P2.Text = "Le ralentissement du véhicule suite à la rétrograde ou à la décélération"
                P3.Text = "Le ralentissement du véhicule par le moteur diesel"
            End If
            ' Questions 16 and 17 are true-or-false statements, and the position of "Vrai" differs
            ' between them.
            If (dizaine = 16) Then
                Tampon2Solution.Text = "16"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"
            End If
            If (dizaine = 17) Then
                Tampon2Solution.Text = "17"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Faux"
                P3.Text = "Vrai"
            End If
            ' Questions 18 and 19 share the parallel and perpendicular wordings in different
            ' positions. Question 18 is drawn for Rnd() from 0.85 to just under 0.90.
            If (dizaine = 18) Then
                Tampon2Solution.Text = "18"
                P1.Text = "Parallèles à la chaussée"
                P2.Text = "Alignés les uns derrières les autres"
                P3.Text = "Perpendiculaire à la chaussée"
            End If
            If (dizaine = 19) Then
                Tampon2Solution.Text = "19"
                P1.Text = "Alignés les uns à côté des autres"
                P2.Text = "Perpendiculaires à la chaussée"
                P3.Text = "Parallèles à la chaussée "
            End If
            ' Drawn for Rnd() from 0.95 up to but not including 1, the top of the 1 to 20 range.
            If (dizaine = 20) Then
                Tampon2Solution.Text = "20"
                P1.Text = "A un virage"
                P2.Text = "Devant l’hôpital"
                P3.Text = "A l’endroit non interdit"
            End If
        End If

        'Sécurité
        If (Me.ChoixCours.SelectedIndex = 4) Then
            ' Documents and insurance course: 30 text-only entries written from index 1. dizaine
            ' is 0 while they are filled.
            Dim x(100) As String
            ' Here dizaine is declared after x, unlike courses 1 to 3. The order has no effect,
            ' because dizaine is still 0 when the first x assignment reads it.
            Dim dizaine As Integer
            Dim xx(100) As String

            ' Prompts fill indexes 1 to 30 of an array sized 0 to 100. Indexes 31 to 100 stay
            ' Nothing and are never read, because the draw stops at 30.
            x(dizaine + 1) = "Le permis de conduire est une pièce du véhicule :"
            x(dizaine + 2) = "La carte de contribuable est obligatoire pour tous les véhicules : "
            x(dizaine + 3) = "Le certificat de visite technique atteste que :"
            x(dizaine + 4) = "La carte grise contient : "
            x(dizaine + 5) = "L’attestation d’assurance : "
            x(dizaine + 6) = "Un bon conducteur doit être :"
            x(dizaine + 7) = "Conduire avec un taux d’alcool compris entre 0.5g/litre et 0.8g/litre est : "
            x(dizaine + 8) = "Conduire avec un taux d’alcool à partir de 0.8g/litre est :"
            x(dizaine + 9) = "Un conducteur doit avoir une bonne acuité visuelle de : "
            x(dizaine + 10) = "Après avoir bu, un conducteur :"
            x(dizaine + 11) = "Il existe les permis :"
            x(dizaine + 12) = "Le permis B est destiné : "
            x(dizaine + 13) = "Le permis B a une validité de :"
            x(dizaine + 14) = "En zone CEMAC, un permis B avec une ancienneté de 1 an est requis pour le permis C : "
            x(dizaine + 15) = "La saisie du permis de conduire peut se faire : "
            x(dizaine + 16) = "La suspension  du permis de conduire :"
            x(dizaine + 17) = "Certains éléments du permis de conduire sont : "
            x(dizaine + 18) = "Pour composer le permis B, il faut d’abord avoir le permis A :"
            x(dizaine + 19) = "Le permis A concerne les : "
            x(dizaine + 20) = "Le permis T ou certificat de capacité s’obtient :"
            x(dizaine + 21) = "Toutes les assurances protègent  le véhicule et les passagers :"
            x(dizaine + 22) = "La responsabilité civile est une garantie qui prend en charge les dommages : "
            x(dizaine + 23) = "Même l’Etat est obligé de payer la responsabilité civile :"
            x(dizaine + 24) = "La durée minimum et maximum de l’assurance est de : "
            x(dizaine + 25) = "Le délai de déclaration d’un sinistre est de : "
            x(dizaine + 26) = "La zone CEMAC a une carte d’assurance internationale à responsabilité civile appelée :"
            x(dizaine + 27) = "En assurance, un département fait partie de la zone B : "
            x(dizaine + 28) = "L’assurance des véhicules personnels est de la catégorie :"
            x(dizaine + 29) = "La responsabilité civile ne couvre pas le conducteur et son véhicule en cas d’accident : "
            x(dizaine + 30) = "L’avenant est  :"

            xx(dizaine + 0) = "1"
            xx(dizaine + 1) = "2"
            xx(dizaine + 2) = "3"
            xx(dizaine + 3) = "4"
            xx(dizaine + 4) = "5"


            ' Reseeds from the system timer.
            Randomize()
            ' Int(30 * Rnd()) + 1 gives 1 to 30. Rnd() = 0.5 yields Int(15) + 1 = 16, and Rnd()
            ' = 0.99 yields Int(29.7) + 1 = 30.
            dizaine = Int((30 - 0) * Rnd() + 0) + 1

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Text = ""
            Tampon2Solution.Text = ""
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            Enonce.Visible = True
            masquer.Visible = False
            gains.Visible = False
            Timer1.Start()
            ' Same 30 as courses 2 and 3.
            Chrono.Text = "30"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            Choix.Visible = True
            Enonce.Text = x(dizaine)
            ' Key equals the question number here, as in course 3. These keys overlap the ones
            ' courses 3, 5 and 7 write, so a key alone does not say which course it came from.
            If (dizaine = 1) Then
                ' Keys "1" to "30" here are also the strings course 2 writes for its first 30
                ' signs.
                Tampon2Solution.Text = "1"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Autres"
            End If

            ' Questions 1 and 2 set identical choices in the same order, and only their prompts
            ' differ. Question 2 is drawn for Rnd() from about 0.0333 to just under 0.0667, and
            ' each of the 30 questions has a 1 in 30 share.
            If (dizaine = 2) Then
                Tampon2Solution.Text = "2"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Autres"
            End If


            If (dizaine = 3) Then
                Tampon2Solution.Text = "3"
                P1.Text = "Le véhicule est en bon état"
                P2.Text = "Le conducteur est en bon état"
                P3.Text = "Les deux"
            End If

            If (dizaine = 4) Then
                Tampon2Solution.Text = "4"
                P1.Text = "Les références du véhicule"
                P2.Text = "Les informations du chauffeur"
                P3.Text = "Le dossier du véhicule"
            End If
            ' Drawn for Rnd() from about 0.1333 to just under 0.1667. Here "Tout ce qui suit" sits
            ' in P1 and refers to the two choices below it.
            If (dizaine = 5) Then
                Tampon2Solution.Text = "5"
                P1.Text = "Tout ce qui suit"
                P2.Text = "Couvre le chauffeur en cas d’accident"
                P3.Text = "Couvre le véhicule en cas d’accident"
            End If

            If (dizaine = 6) Then
                Tampon2Solution.Text = "6"
                P1.Text = "Prudent – courtois et patient"
                P2.Text = "Prudent – presser et courtois"
                P3.Text = "Orgueilleux – patient et poli"
            End If
            If (dizaine = 7) Then
                Tampon2Solution.Text = "7"
                P1.Text = "Passible d’une contravention"
                P2.Text = "Un délit"
                P3.Text = "Les deux"
            End If

            ' Questions 7 and 8 offer the same three ideas with the first two swapped. Question 8
            ' is drawn for Rnd() from about 0.2333 to just under 0.2667.
            If (dizaine = 8) Then
                Tampon2Solution.Text = "8"
                P1.Text = "Un délit "
                P2.Text = "Une contravention"
                P3.Text = "Les deux"
            End If

            If (dizaine = 9) Then
                Tampon2Solution.Text = "9"
                P1.Text = "5/10 "
                P2.Text = "2/10"
                P3.Text = "4/10"
            End If
            If (dizaine = 10) Then
                Tampon2Solution.Text = "10"
                P1.Text = "Tout ce qui suit"
                P2.Text = "Voir moins bien sur les côtés"
                P3.Text = "A une très grande sensibilité à l’éblouissement"
            End If
            ' Drawn for Rnd() from about 0.3333 to just under 0.3667. P1 and P2 list licence
            ' letters as plain text.
            If (dizaine = 11) Then
                Tampon2Solution.Text = "11"
                P1.Text = "A, B, C, D, E seulement"
                P2.Text = "A, B, C, D, E, F, G"
                P3.Text = "De conduire, motos, taxis"
            End If
            If (dizaine = 12) Then
                Tampon2Solution.Text = "12"
                P1.Text = "Aux véhiculex de plus de 15 places"
                P2.Text = "Aux véhiculex de moins de 3,5 tonnes ou moins de 10 places"
                P3.Text = "Les deux"
            End If
            If (dizaine = 13) Then
                Tampon2Solution.Text = "13"
                P1.Text = "5 ans"
                P2.Text = "10 ans"
                P3.Text = "1 an"
            End If
            ' Drawn for Rnd() from about 0.4333 to just under 0.4667. It uses the same Faux, Vrai
            ' and ça dépend set as question 18, in a different order.
            If (dizaine = 14) Then
                Tampon2Solution.Text = "14"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"
            End If
            If (dizaine = 15) Then
                Tampon2Solution.Text = "15"
                P1.Text = "En roulant sur la route"
                P2.Text = "En cas de conduite avec un taux d’alcoolémie supérieure à 0.8g/l de sang"
                P3.Text = "Les deux"
            End If
            If (dizaine = 16) Then
                Tampon2Solution.Text = "16"
                P1.Text = "Refus de se soumettre aux vérifications d’alcoolémie"
                P2.Text = "Excès de vitesse"
                P3.Text = "Rien des deux"
            End If
            ' Drawn for Rnd() from about 0.5333 to just under 0.5667. The three long choices share
            ' most of their wording, so only one or two items tell them apart.
            If (dizaine = 17) Then
                Tampon2Solution.Text = "17"
                P1.Text = "Catégorie du permis – date de l’examen – date d’expiration – N° du véhicule"
                P2.Text = "Catégorie du permis – date de l’examen – date d’expiration – numéros du permis"
                P3.Text = "Numéro du permis  –  catégorie du permis  – frais d’examen –   lieu de l’examen "
            End If
            If (dizaine = 18) Then
                Tampon2Solution.Text = "18"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"
            End If
            If (dizaine = 19) Then
                Tampon2Solution.Text = "19"
                P1.Text = "Vélos et les motos"
                P2.Text = "Les motos"
                P3.Text = "Les cyclistes "
            End If
            ' Drawn for Rnd() from about 0.6333 to just under 0.6667. P2 writes the number with a
            ' leading zero, "02", as plain text.
            If (dizaine = 20) Then
                Tampon2Solution.Text = "20"
                P1.Text = "Pour conduire les camions"
                P2.Text = "02 ans après le permis B"
                P3.Text = "Les deux"
            End If
            If (dizaine = 21) Then
                Tampon2Solution.Text = "21"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"
            End If
            If (dizaine = 22) Then
                Tampon2Solution.Text = "22"
                P1.Text = "Matériels et corporels de tout le monde accidenté"
                P2.Text = "Matériels et corporels de l’assuré"
                P3.Text = "Matériels et corporels d’un tiers"
            End If
            ' Questions 21 and 23 set the same three texts in the same order. Question 23 is drawn
            ' for Rnd() from about 0.7333 to just under 0.7667.
            If (dizaine = 23) Then
                Tampon2Solution.Text = "23"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"
            End If
            If (dizaine = 24) Then
                Tampon2Solution.Text = "24"
                P1.Text = "3 et 9 mois"
                P2.Text = "6 et 12 mois"
                P3.Text = "2 et 12 mois"
            End If
            If (dizaine = 25) Then
                Tampon2Solution.Text = "25"
                P1.Text = "1 jours"
                P2.Text = "2 jours"
                P3.Text = "5 jours"
            End If
            ' Drawn for Rnd() from about 0.8333 to just under 0.8667. The choices are three card
            ' colours.
            If (dizaine = 26) Then
                Tampon2Solution.Text = "26"
                P1.Text = "Carte libre"
                P2.Text = "Carte verte"
                P3.Text = "Carte rose"
            End If
            If (dizaine = 27) Then
                Tampon2Solution.Text = "27"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Faux"
                P3.Text = "Vrai"
            End If
            If (dizaine = 28) Then
                Tampon2Solution.Text = "28"
                P1.Text = "3"
                P2.Text = "6"
                P3.Text = "1"
            End If
            ' Questions 27 and 29 share one choice order, with Faux in P2 and Vrai in P3, the
            ' reverse of 21 and 23. Question 29 is drawn for Rnd() from about 0.9333 to just under
            ' 0.9667.
            If (dizaine = 29) Then
                Tampon2Solution.Text = "29"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Faux"
                P3.Text = "Vrai"
            End If
            ' Drawn for Rnd() from about 0.9667 up to but not including 1, the last of the 30.
            If (dizaine = 30) Then
                Tampon2Solution.Text = "30"
                P1.Text = "Le document de l’assurance"
                P2.Text = "Celui qui est victime d’un accident"
                P3.Text = "Toute modification apportée sur le contrat initial"
            End If

        End If

        'Code de la route 1
        If (Me.ChoixCours.SelectedIndex = 5) Then
            ' Traffic rules and first-aid course, text only. These same 30 texts and their choices
            ' also open course 7.
            Dim x(100) As String
            Dim dizaine As Integer
            Dim xx(100) As String

            ' These prompts sit at the same indexes 1 to 30 as course 7's first block, so an edit
            ' to one entry here has a twin there that needs the same change.
            x(dizaine + 1) = "Le croisement est : :"
            x(dizaine + 2) = "Le dépassement est : "
            x(dizaine + 3) = "Un croisement de trafic est  :"
            x(dizaine + 4) = "Un croisement à l’indonésienne est  : "
            x(dizaine + 5) = "Comment faire un croisement en journée ? : "
            x(dizaine + 6) = "Comment faire un croisement pendant nuit ? :"
            x(dizaine + 7) = "Pendant un croisement sur une montée : "
            x(dizaine + 8) = "Il n’est pas conseillé de dépasser au virage parce que :"
            x(dizaine + 9) = "Pour dépasser, je peux franchir la ligne continue si aucune voiture ne vient en face : "
            x(dizaine + 10) = "Quand je suis sur le point d’être dépassé :"
            x(dizaine + 11) = "La conduite de nuit  est :"
            x(dizaine + 12) = "Le feu de route joue le même rôle que le feu de croisement : "
            x(dizaine + 13) = "La meilleure pratique pour bien conduire la nuit est :"
            x(dizaine + 14) = "Un cortège est : "
            x(dizaine + 15) = "En agglomération, l’usage du klaxon est formellement interdit : "
            x(dizaine + 16) = "La vitesse en agglomération est de 50km/h :"
            x(dizaine + 17) = "En cas de brouillard, "
            x(dizaine + 18) = "Une marre d’eau sur la chaussée peut :"
            x(dizaine + 19) = "En cas de forte collision la ceinture de sécurité : "
            x(dizaine + 20) = "En cas de brouillard j’utilise les feux de :"
            x(dizaine + 21) = "En cas d’accident, il faut utiliser la règle PAS qui signifie :"
            x(dizaine + 22) = "A défaut des triangles de présignalisation, après un accident, je peux utiliser : "
            x(dizaine + 23) = "Sur un lieu d’accident il faut déplacer rapidement les blessés :"
            x(dizaine + 24) = "En cas d’asphyxie d’une victime, il faut : "
            x(dizaine + 25) = "Lorsque la victime est inconsciente la mettre en position : "
            x(dizaine + 26) = "En cas d’hémorragie interne, on constate les signes :"
            x(dizaine + 27) = "En cas d’hémorragie interne, il faut donner l’eau à la victime pour le remonter : "
            x(dizaine + 28) = "En cas d’hémorragie externe :"
            x(dizaine + 29) = "En cas d’un mauvais fonctionnement du cœur, il faut : "
            x(dizaine + 30) = "L’alcootest est un :"

            xx(dizaine + 0) = "1"
            xx(dizaine + 1) = "2"
            xx(dizaine + 2) = "3"
            xx(dizaine + 3) = "4"
            xx(dizaine + 4) = "5"


            ' Reseeds from the system timer.
            Randomize()
            ' Int(30 * Rnd()) + 1 gives 1 to 30. Rnd() = 0.5 yields 16.
            dizaine = Int((30 - 0) * Rnd() + 0) + 1

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Text = ""
            Tampon2Solution.Text = ""
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            Enonce.Visible = True
            masquer.Visible = False
            gains.Visible = False
            Timer1.Start()
            ' Same 30 as courses 2 to 4.
            Chrono.Text = "30"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            Choix.Visible = True
            Enonce.Text = x(dizaine)
            ' Key equals the question number. Course 7 writes the same keys 1 to 30 for the same
            ' questions.
            If (dizaine = 1) Then
                ' Keys here run from "1" to "30". Course 7 writes identical keys for these same
                ' questions, and course 4 writes the same strings for different ones.
                Tampon2Solution.Text = "1"
                P1.Text = "La rencontre de deux véhicules circulant en sens opposé"
                P2.Text = "La rencontre de deux véhicules circulant dans le même sens"
                P3.Text = "La rencontre de deux véhicules circulant sur la même voie"
            End If

            If (dizaine = 2) Then
                Tampon2Solution.Text = "2"
                P1.Text = "Une manœuvre permettant de doubler le véhicule qui nous précède"
                P2.Text = "Une manœuvre permettant de dépasser le véhicule qui nous suit"
                P3.Text = "Une manœuvre permettant de doubler le véhicule qui nous dépasse"
            End If


            ' Drawn for Rnd() from about 0.0667 to just under 0.1. Questions 1, 3 and 4 all
            ' describe two vehicles meeting and differ in direction.
            If (dizaine = 3) Then
                Tampon2Solution.Text = "3"
                P1.Text = "La rencontre de deux véhicules, un allant à gauche et l’autre à droite"
                P2.Text = "Le croisement de deux véhicules chacun allant à gauche"
                P3.Text = "La rencontre de deux véhicules en sens opposé"
            End If

            If (dizaine = 4) Then
                Tampon2Solution.Text = "4"
                P1.Text = "La rencontre de deux véhicules par la droite chacun allant à sa gauche"
                P2.Text = "La rencontre de deux véhicules par la droite chacun allant à sa droite"
                P3.Text = "La rencontre de deux véhicules par la gauche chacun allant à sa gauche"
            End If
            If (dizaine = 5) Then
                Tampon2Solution.Text = "5"
                P1.Text = "Ralentir – serrer à droite"
                P2.Text = "Maintenir sa vitesse – être prudent"
                P3.Text = "Accélérer – serrer à droite"
            End If

            If (dizaine = 6) Then
                Tampon2Solution.Text = "6"
                P1.Text = "ralentir – serrer à droite – passer aux feux de croisement"
                P2.Text = "ralentir – serrer à droite – klaxonner"
                P3.Text = "ralentir – serrer à droite – éteindre les phares pour ne pas éblouir l’autre véhicule"
            End If
            ' Drawn for Rnd() from 0.2 to just under about 0.2333. P1 and P2 name the two vehicles
            ' on the slope in opposite roles.
            If (dizaine = 7) Then
                Tampon2Solution.Text = "7"
                P1.Text = "Le véhicule qui descend cède le passage"
                P2.Text = "Le véhicule qui monte cède le passage"
                P3.Text = "Le véhicule qui descend serre à gauche"
            End If

            If (dizaine = 8) Then
                Tampon2Solution.Text = "8"
                P1.Text = "La visibilité est réduite "
                P2.Text = "La route est glissante"
                P3.Text = "La route est étroite"
            End If

            If (dizaine = 9) Then
                Tampon2Solution.Text = "9"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"
            End If
            ' Drawn for Rnd() from 0.3 to just under about 0.3333. P1 and P3 differ only in the
            ' side named.
            If (dizaine = 10) Then
                Tampon2Solution.Text = "10"
                P1.Text = "Je ralentis et je serre à droite"
                P2.Text = "J’accélère pour vite avancer"
                P3.Text = "Je ralentis et je serre à gauche"
            End If
            If (dizaine = 11) Then
                Tampon2Solution.Text = "11"
                P1.Text = "Exceptionnelle à  cause des trous sur la route"
                P2.Text = "Exceptionnelle à  cause de la visibilité réduite"
                P3.Text = "Exceptionnelle à  cause des pleins phases"
            End If
            If (dizaine = 12) Then
                Tampon2Solution.Text = "12"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"
            End If
            If (dizaine = 13) Then
                Tampon2Solution.Text = "13"
                P1.Text = "L’utilisation des feux de croisement"
                P2.Text = "De bien adapter la vitesse à la visibilité"
                P3.Text = "De vite rouler pour bien arriver"
            End If
            ' Drawn for Rnd() from about 0.4333 to just under 0.4667. P2 repeats P1 and adds one
            ' clause.
            If (dizaine = 14) Then
                Tampon2Solution.Text = "14"
                P1.Text = "Un ensemble de plusieurs voitures allant dans le même sens"
                P2.Text = "Un ensemble de plusieurs voitures allant dans le même sens et ayant un même objectif"
                P3.Text = "Rien des deux"
            End If
            If (dizaine = 15) Then
                Tampon2Solution.Text = "15"
                P1.Text = "Vrai"
                P2.Text = "ça dépend des circonstances"
                P3.Text = "Faux"
            End If
            If (dizaine = 16) Then
                Tampon2Solution.Text = "16"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"
            End If
            ' Drawn for Rnd() from about 0.5333 to just under 0.5667. P3 "Rien des deux" refers to
            ' the two choices above it.
            If (dizaine = 17) Then
                Tampon2Solution.Text = "17"
                P1.Text = "Il faut allumer tous les feux"
                P2.Text = "il faut utiliser les feux de croisement"
                P3.Text = "Rien des deux"
            End If
            If (dizaine = 18) Then
                Tampon2Solution.Text = "18"
                P1.Text = "Ralentir le véhicule"
                P2.Text = "Faire dévier le véhicule"
                P3.Text = "Aider le conducteur"
            End If
            If (dizaine = 19) Then
                Tampon2Solution.Text = "19"
                P1.Text = "Nous coince dans le véhicule"
                P2.Text = "Nous maintient dans le véhicule"
                P3.Text = "Nous empêche de sortir "
            End If
            ' P1 and P3 start in lower case here, while course 7's copy of this question writes
            ' "Route" and "De recul", so the two courses show slightly different strings. Drawn
            ' for Rnd() from about 0.6333 to just under 0.6667.
            If (dizaine = 20) Then
                Tampon2Solution.Text = "20"
                P1.Text = "route"
                P2.Text = "Croisement"
                P3.Text = "de recul"
            End If
            If (dizaine = 21) Then
                Tampon2Solution.Text = "21"
                P1.Text = "Partir  - Après  - Secours"
                P2.Text = "Protéger  - Avant  - Secours"
                P3.Text = "Protéger – Alerter – Secourir"
            End If
            If (dizaine = 22) Then
                Tampon2Solution.Text = "22"
                P1.Text = "De grosses pierres "
                P2.Text = "Les troncs d’arbres"
                P3.Text = "Les touffes d’herbes"
            End If
            ' Drawn for Rnd() from about 0.7333 to just under 0.7667. Questions 23 and 27 set the
            ' same three choices in the same order.
            If (dizaine = 23) Then
                Tampon2Solution.Text = "23"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"
            End If
            If (dizaine = 24) Then
                Tampon2Solution.Text = "24"
                P1.Text = "Doubler ses habits pour le mettre au chaud"
                P2.Text = "Se regrouper autour d’elle pour le secourir"
                P3.Text = "Desserrer ses habits"
            End If
            If (dizaine = 25) Then
                Tampon2Solution.Text = "25"
                P1.Text = "Assise"
                P2.Text = "Couchée"
                P3.Text = "De choquer"
            End If
            ' Drawn for Rnd() from about 0.8333 to just under 0.8667. P3 "Les deux" covers the two
            ' lists above it.
            If (dizaine = 26) Then
                Tampon2Solution.Text = "26"
                P1.Text = "Transpiration et pouls instable"
                P2.Text = "Refroidissement des extrémités et soif"
                P3.Text = "Les deux"
            End If
            If (dizaine = 27) Then
                Tampon2Solution.Text = "27"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"
            End If

            If (dizaine = 28) Then
                Tampon2Solution.Text = "28"
                P1.Text = "Mettre la victime en position de choquer"
                P2.Text = "Laver la blessure avec de l’eau propre"
                P3.Text = "Faire une compression manuelle à proximité de la blessure"
            End If

            If (dizaine = 29) Then
                Tampon2Solution.Text = "29"
                P1.Text = "Libérer les voies aériennes"
                P2.Text = "Placer la victime en position de choquer"
                P3.Text = "Les deux"
            End If

            ' Drawn for Rnd() from about 0.9667 up to but not including 1, the top of this
            ' course's 1 to 30 range.
            If (dizaine = 30) Then
                Tampon2Solution.Text = "30"
                P1.Text = "Appareil qui permet de mesurer la quantité d'eau dans le sang"
                P2.Text = "Appareil qui affiche directement le taux d’alcool contenu dans l’air expiré"
                P3.Text = "Dispositif qui permet d’évaluer le taux d’alcool dans le sang."
            End If

        End If

        'Quiz général
        If (Me.ChoixCours.SelectedIndex = 7) Then
            ' General quiz. Entries 1 to 30 are course 5's texts, and entries 31 to 70 are course
            ' 1's text-only entries 76 to 115, renumbered by subtracting 45.
            Dim x(100) As String
            ' Course 1 holds the same 40 text-only questions at 76 to 115. This array stops at
            ' index 70, and its upper bound of 100 leaves room for 30 more entries.
            Dim dizaine As Integer
            Dim xx(100) As String

            ' Indexes 1 to 30 repeat course 5's prompts in order. With dizaine at 0, each
            ' x(dizaine + n) writes x(n).
            x(dizaine + 1) = "Le croisement est : :"
            x(dizaine + 2) = "Le dépassement est : "
            x(dizaine + 3) = "Un croisement de trafic est  :"
            x(dizaine + 4) = "Un croisement à l’indonésienne est  : "
            x(dizaine + 5) = "Comment faire un croisement en journée ? : "
            x(dizaine + 6) = "Comment faire un croisement pendant nuit ? :"
            x(dizaine + 7) = "Pendant un croisement sur une montée : "
            x(dizaine + 8) = "Il n’est pas conseillé de dépasser au virage parce que :"
            x(dizaine + 9) = "Pour dépasser, je peux franchir la ligne continue si aucune voiture ne vient en face : "
            x(dizaine + 10) = "Quand je suis sur le point d’être dépassé :"
            x(dizaine + 11) = "La conduite de nuit  est :"
            x(dizaine + 12) = "Le feu de route joue le même rôle que le feu de croisement : "
            x(dizaine + 13) = "La meilleure pratique pour bien conduire la nuit est :"
            x(dizaine + 14) = "Un cortège est : "
            x(dizaine + 15) = "En agglomération, l’usage du klaxon est formellement interdit : "
            x(dizaine + 16) = "La vitesse en agglomération est de 50km/h :"
            x(dizaine + 17) = "En cas de brouillard, "
            x(dizaine + 18) = "Une marre d’eau sur la chaussée peut :"
            x(dizaine + 19) = "En cas de forte collision la ceinture de sécurité : "
            x(dizaine + 20) = "En cas de brouillard j’utilise les feux de :"
            x(dizaine + 21) = "En cas d’accident, il faut utiliser la règle PAS qui signifie :"
            x(dizaine + 22) = "A défaut des triangles de présignalisation, après un accident, je peux utiliser : "
            x(dizaine + 23) = "Sur un lieu d’accident il faut déplacer rapidement les blessés :"
            x(dizaine + 24) = "En cas d’asphyxie d’une victime, il faut : "
            x(dizaine + 25) = "Lorsque la victime est inconsciente la mettre en position : "
            x(dizaine + 26) = "En cas d’hémorragie interne, on constate les signes :"
            x(dizaine + 27) = "En cas d’hémorragie interne, il faut donner l’eau à la victime pour le remonter : "
            x(dizaine + 28) = "En cas d’hémorragie externe :"
            x(dizaine + 29) = "En cas d’un mauvais fonctionnement du cœur, il faut : "
            x(dizaine + 30) = "L’alcootest est un :"

            ' Question 31 here is course 1's question 76, and question 70 is course 1's question
            ' 115, in the same order.
            x(dizaine + 31) = "Les éléments suivants appartiennent à la partie extérieure d’un véhicule :"
            x(dizaine + 32) = "Les éléments suivants appartiennent à la partie interne d’un véhicule : "
            x(dizaine + 33) = "Dans une voiture à cinq places, le nombre de ceintures de sécurité est :"
            x(dizaine + 34) = "Les témoins d’alarme ou d’alerte sont de couleurs : "
            x(dizaine + 35) = "Les témoins d’avertissement sont de couleurs : "
            x(dizaine + 36) = "Les témoins de signalisation sont de couleurs :"
            x(dizaine + 37) = "Lorsqu’un témoin d’alarme ou d’alerte est allumé, il faut : "
            x(dizaine + 38) = "Lorsqu’un témoin d’avertissement est allumé, on peut :"
            x(dizaine + 39) = "Les témoins sont en général :"
            x(dizaine + 40) = "Les indicateurs sont en général :"
            x(dizaine + 41) = "Pour un pneu en bon état, la rainure est de :"
            x(dizaine + 42) = "La vérification sous le véhicule se rapporte : "
            x(dizaine + 43) = "La vérification sous le capot se rapporte "
            x(dizaine + 44) = "Le contrôle au tableau de bord se rapporte au contrôle : "
            x(dizaine + 45) = "Pour un bon rapport de vitesse, en 1ère, la vitesse devrait être située : "
            x(dizaine + 46) = "Pour un bon rapport de vitesse, en 4ème, la vitesse devrait être située :"
            x(dizaine + 47) = "Les amortisseurs se remplacent tous les : "
            x(dizaine + 48) = "Les bougies se remplacent tous les :"
            x(dizaine + 49) = "Le liquide de direction se remplace après "
            x(dizaine + 50) = "Les facteurs pouvant augmenter la consommation en carburant sont :"
            x(dizaine + 51) = "Les éléments suivants sont obligatoires pour que le véhicule assure bien ses fonctions :"
            x(dizaine + 52) = "A défaut d’un bon compteur kilométrique, le conducteur doit : "
            x(dizaine + 53) = "Le climatiseur est obligatoire pour le bon fonctionnement d’un véhicule :"
            x(dizaine + 54) = "A l’approche d’un tunnel,  je dois allumer les feux de route même en journée : "
            x(dizaine + 55) = "Quand je fais une marche arrière, le feu suivant s’allume : "
            x(dizaine + 56) = "Après une crevaison à la tombée de la nuit, j’allume mes feux de :"
            x(dizaine + 57) = "A la rencontre d’une voiture venant en face, j’utilise le : "
            x(dizaine + 58) = "Quand j’appuie la pédale de frein, les feux suivants s’allument :"
            x(dizaine + 59) = "Les cataphotes sont des lumières rouges qui s’allument la nuit : "
            x(dizaine + 60) = "Quand le système de ventilation de fonctionne pas :"
            x(dizaine + 61) = "Il faut remplacer l’huile moteur après :"
            x(dizaine + 62) = "Il faut remplacer le filtre à air après :"
            x(dizaine + 63) = "Il faut remplacer la courroie d’alternateur après :"
            x(dizaine + 64) = "Il faut remplacer la courroie de distribution après : "
            x(dizaine + 65) = "Il faut remplacer le liquide de refroidissement après : "
            x(dizaine + 66) = "Il faut remplacer le liquide de direction après :"
            x(dizaine + 67) = "Il faut remplacer le liquide de frein après : "
            x(dizaine + 68) = "Il faut remplacer l'huile de la boîte de vitesse après :"
            x(dizaine + 69) = "Il faut remplacer la batterie après :"
            x(dizaine + 70) = "Les facteurs suivants augmentent la consommation du carburant:"

            xx(dizaine + 0) = "1"
            xx(dizaine + 1) = "2"
            xx(dizaine + 2) = "3"
            xx(dizaine + 3) = "4"
            xx(dizaine + 4) = "5"


            ' Reseeds from the system timer.
            Randomize()
            ' Int(70 * Rnd()) + 1 gives 1 to 70. Rnd() = 0.5 yields Int(35) + 1 = 36, and Rnd()
            ' = 0.99 yields Int(69.3) + 1 = 70.
            dizaine = Int((70 - 0) * Rnd() + 0) + 1

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Text = ""
            Tampon2Solution.Text = ""

            ' This course and course 8 restart scoring. score goes to 0, the question counter goes
            ' to 1, and gains is shown rather than hidden.
            gains.Text = "0"
            ' Set before gains is built below, so the display starts from 0 for this course rather
            ' than from any score left by an earlier course.
            score = 0
            gains.Visible = True

            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            Enonce.Visible = True
            masquer.Visible = False
            ' Start leaves an already-running timer running. What restarts the countdown here is
            ' the TempsCompo value copied into Chrono just after.
            Timer1.Start()
            ' The countdown comes from TempsCompo instead of a fixed value, and whatever it holds
            ' becomes Chrono's text.
            Chrono.Text = TempsCompo
            ' Set before gains is built, so the display counts the question now being shown.
            NbreQuestion = 1

            ' With score 0 and NbreQuestion 1 this gives "0/1", which replaces the "0" written a
            ' few lines above.
            gains.Text = score.ToString + "/" + NbreQuestion.ToString
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' Already enabled at the top of the handler. Setting them again here has the same
            ' effect.
            BtnOperation.Enabled = True
            BtnReponse.Enabled = True
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            Choix.Visible = True
            ' Set after the draw, so the prompt matches the branch chosen below.
            Enonce.Text = x(dizaine)

            ' Keys here are the local numbers 1 to 70. For entries 31 to 70 they differ from the
            ' keys 126 to 165 that course 1 writes for the same questions.
            If (dizaine = 1) Then
                ' Keys here are the numbers 1 to 70 as strings. For 1 to 30 they match course 5,
                ' and for 1 to 50 they are also the strings course 2 writes for its signs.
                Tampon2Solution.Text = "1"
                P1.Text = "La rencontre de deux véhicules circulant en sens opposé"
                P2.Text = "La rencontre de deux véhicules circulant dans le même sens"
                P3.Text = "La rencontre de deux véhicules circulant sur la même voie"
            End If

            ' Drawn for Rnd() from about 0.0143 to just under 0.0286. Each of the 70 questions has
            ' a 1 in 70 share.
            If (dizaine = 2) Then
                Tampon2Solution.Text = "2"
                P1.Text = "Une manœuvre permettant de doubler le véhicule qui nous précède"
                P2.Text = "Une manœuvre permettant de dépasser le véhicule qui nous suit"
                P3.Text = "Une manœuvre permettant de doubler le véhicule qui nous dépasse"
            End If


            If (dizaine = 3) Then
                Tampon2Solution.Text = "3"
                P1.Text = "La rencontre de deux véhicules, un allant à gauche et l’autre à droite"
                P2.Text = "Le croisement de deux véhicules chacun allant à gauche"
                P3.Text = "La rencontre de deux véhicules en sens opposé"
            End If

            If (dizaine = 4) Then
                Tampon2Solution.Text = "4"
                P1.Text = "La rencontre de deux véhicules par la droite chacun allant à sa gauche"
                P2.Text = "La rencontre de deux véhicules par la droite chacun allant à sa droite"
                P3.Text = "La rencontre de deux véhicules par la gauche chacun allant à sa gauche"
            End If
            If (dizaine = 5) Then
                Tampon2Solution.Text = "5"
                P1.Text = "Ralentir – serrer à droite"
                P2.Text = "Maintenir sa vitesse – être prudent"
                P3.Text = "Accélérer – serrer à droite"
            End If

            If (dizaine = 6) Then
                Tampon2Solution.Text = "6"
                P1.Text = "ralentir – serrer à droite – passer aux feux de croisement"
                P2.Text = "ralentir – serrer à droite – klaxonner"
                P3.Text = "ralentir – serrer à droite – éteindre les phares pour ne pas éblouir l’autre véhicule"
            End If
            ' Drawn for Rnd() from about 0.0857 up to just under 0.1. The choices match course 5's
            ' question 7.
            If (dizaine = 7) Then
                Tampon2Solution.Text = "7"
                P1.Text = "Le véhicule qui descend cède le passage"
                P2.Text = "Le véhicule qui monte cède le passage"
                P3.Text = "Le véhicule qui descend serre à gauche"
            End If

            If (dizaine = 8) Then
                Tampon2Solution.Text = "8"
                P1.Text = "La visibilité est réduite "
                P2.Text = "La route est glissante"
                P3.Text = "La route est étroite"
            End If

            If (dizaine = 9) Then
                Tampon2Solution.Text = "9"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"
            End If
            If (dizaine = 10) Then
                Tampon2Solution.Text = "10"
                P1.Text = "Je ralentis et je serre à droite"
                P2.Text = "J’accélère pour vite avancer"
                P3.Text = "Je ralentis et je serre à gauche"
            End If
            If (dizaine = 11) Then
                Tampon2Solution.Text = "11"
                P1.Text = "Exceptionnelle à  cause des trous sur la route"
                P2.Text = "Exceptionnelle à  cause de la visibilité réduite"
                P3.Text = "Exceptionnelle à  cause des pleins phases"
            End If
            ' Drawn for Rnd() from about 0.1571 to just under 0.1714. It uses the same Vrai, Faux
            ' and ça dépend set as course 5's question 12.
            If (dizaine = 12) Then
                Tampon2Solution.Text = "12"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"
            End If
            If (dizaine = 13) Then
                Tampon2Solution.Text = "13"
                P1.Text = "L’utilisation des feux de croisement"
                P2.Text = "De bien adapter la vitesse à la visibilité"
                P3.Text = "De vite rouler pour bien arriver"
            End If
            If (dizaine = 14) Then
                Tampon2Solution.Text = "14"
                P1.Text = "Un ensemble de plusieurs voitures allant dans le même sens"
                P2.Text = "Un ensemble de plusieurs voitures allant dans le même sens et ayant un même objectif"
                P3.Text = "Rien des deux"
            End If
            If (dizaine = 15) Then
                Tampon2Solution.Text = "15"
                P1.Text = "Vrai"
                P2.Text = "ça dépend des circonstances"
                P3.Text = "Faux"
            End If
            If (dizaine = 16) Then
                Tampon2Solution.Text = "16"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"
            End If
            If (dizaine = 17) Then
                Tampon2Solution.Text = "17"
                P1.Text = "Il faut allumer tous les feux"
                P2.Text = "il faut utiliser les feux de croisement"
                P3.Text = "Rien des deux"
            End If
            If (dizaine = 18) Then
                Tampon2Solution.Text = "18"
                P1.Text = "Ralentir le véhicule"
                P2.Text = "Faire dévier le véhicule"
                P3.Text = "Aider le conducteur"
            End If
            If (dizaine = 19) Then
                Tampon2Solution.Text = "19"
                P1.Text = "Nous coince dans le véhicule"
                P2.Text = "Nous maintient dans le véhicule"
                P3.Text = "Nous empêche de sortir "
            End If
            ' This copy writes "Route" and "De recul" with capitals, while course 5 writes them in
            ' lower case. It is drawn for Rnd() from about 0.2714 to just under 0.2857.
            If (dizaine = 20) Then
                Tampon2Solution.Text = "20"
                P1.Text = "Route"
                P2.Text = "Croisement"
                P3.Text = "De recul"
            End If
            If (dizaine = 21) Then
                Tampon2Solution.Text = "21"
                P1.Text = "Partir  - Après  - Secours"
                P2.Text = "Protéger  - Avant  - Secours"
                P3.Text = "Protéger – Alerter – Secourir"
            End If
            If (dizaine = 22) Then
                Tampon2Solution.Text = "22"
                P1.Text = "De grosses pierres "
                P2.Text = "Les troncs d’arbres"
                P3.Text = "Les touffes d’herbes"
            End If
            If (dizaine = 23) Then
                Tampon2Solution.Text = "23"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"
            End If
            If (dizaine = 24) Then
                Tampon2Solution.Text = "24"
                P1.Text = "Doubler ses habits pour le mettre au chaud"
                P2.Text = "Se regrouper autour d’elle pour le secourir"
                P3.Text = "Desserrer ses habits"
            End If
            If (dizaine = 25) Then
                Tampon2Solution.Text = "25"
                P1.Text = "Assise"
                P2.Text = "Couchée"
                P3.Text = "De choquer"
            End If
            ' Drawn for Rnd() from about 0.3571 to just under 0.3714. P3 "Les deux" covers P1 and
            ' P2.
            If (dizaine = 26) Then
                Tampon2Solution.Text = "26"
                P1.Text = "Transpiration et pouls instable"
                P2.Text = "Refroidissement des extrémités et soif"
                P3.Text = "Les deux"
            End If
            If (dizaine = 27) Then
                Tampon2Solution.Text = "27"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"
            End If

            If (dizaine = 28) Then
                Tampon2Solution.Text = "28"
                P1.Text = "Mettre la victime en position de choquer"
                P2.Text = "Laver la blessure avec de l’eau propre"
                P3.Text = "Faire une compression manuelle à proximité de la blessure"
            End If

            If (dizaine = 29) Then
                Tampon2Solution.Text = "29"
                P1.Text = "Libérer les voies aériennes"
                P2.Text = "Placer la victime en position de choquer"
                P3.Text = "Les deux"
            End If

            ' Question 30 is the last of the block copied from course 5. It is drawn for Rnd()
            ' from about 0.4143 to just under 0.4286.
            If (dizaine = 30) Then
                Tampon2Solution.Text = "30"
                P1.Text = "Appareil qui permet de mesurer la quantité d'eau dans le sang"
                P2.Text = "Appareil qui affiche directement le taux d’alcool contenu dans l’air expiré"
                P3.Text = "Dispositif qui permet d’évaluer le taux d’alcool dans le sang."
            End If

            ' From here the choices follow course 1's entries 76 onwards. This question matches
            ' course 1's question 76, which writes key "126" there.
            If (dizaine = 31) Then
                Tampon2Solution.Text = "31"
                P1.Text = "Les roues – le capot  –  la plaque d’immatriculation"
                P2.Text = "Phare – le calandre – le tachymètre"
                P3.Text = "Enjoliveur  –  bouche d’aération – essuie glace"
            End If
            ' Question 32 is course 1's question 77, where the key is "127". Here it is "32", that
            ' is 127 - 95. It is drawn for Rnd() from about 0.4429 to just under 0.4571.
            If (dizaine = 32) Then
                Tampon2Solution.Text = "32"
                P1.Text = "Le tableau de bord  -  les pédales – la colonne direction"
                P2.Text = "Les portes  –  les phares  –  la boîte à gants"
                P3.Text = "Commande de chauffage  -  poignet de porte – miroir"
            End If

            If (dizaine = 33) Then
                Tampon2Solution.Text = "33"
                P1.Text = "5"
                P2.Text = "2"
                P3.Text = "1"
            End If

            If (dizaine = 34) Then
                Tampon2Solution.Text = "34"
                P1.Text = "Rouge"
                P2.Text = "Orange"
                P3.Text = "Jaune"
            End If
            If (dizaine = 35) Then
                Tampon2Solution.Text = "35"
                P1.Text = "Tout ce sui suit"
                P2.Text = "Rouge"
                P3.Text = "Orange "
            End If

            ' Drawn for Rnd() from 0.5 up to about 0.5143, so the Rnd() = 0.5 case lands here.
            ' This is course 1's question 81 (36 + 45).
            If (dizaine = 36) Then
                Tampon2Solution.Text = "36"
                P1.Text = "Rouge – orange – verte – bleue "
                P2.Text = "Bleue – verte - orange"
                P3.Text = "Les deux"
            End If

            If (dizaine = 37) Then
                Tampon2Solution.Text = "37"
                P1.Text = "S’arrêter"
                P2.Text = "Continuer"
                P3.Text = "Ralentir"
            End If
            If (dizaine = 38) Then
                Tampon2Solution.Text = "38"
                P1.Text = "Continuer"
                P2.Text = "S’arrêter"
                P3.Text = "Stationner"
            End If
            If (dizaine = 39) Then
                Tampon2Solution.Text = "39"
                P1.Text = "Lumineux"
                P2.Text = "A aiguille"
                P3.Text = "Les deux"
            End If
            If (dizaine = 40) Then
                Tampon2Solution.Text = "40"
                P1.Text = "A aiguille"
                P2.Text = "Lumineux"
                P3.Text = "Les deux"
            End If
            ' Course 1's question 86, with key "136" there, corresponds to this question 41. It is
            ' drawn for Rnd() from about 0.5714 to just under 0.5857.
            If (dizaine = 41) Then
                Tampon2Solution.Text = "41"
                P1.Text = "1.6mm"
                P2.Text = "1.6cm"
                P3.Text = "1.66mm"
            End If

            If (dizaine = 42) Then
                Tampon2Solution.Text = "42"
                P1.Text = "Au fuite ou dépôt d’huile sous le moteur"
                P2.Text = "Au niveau d’huile dans le moteur"
                P3.Text = "Au niveau de liquide de refroidissement"
            End If

            If (dizaine = 43) Then
                Tampon2Solution.Text = "43"
                P1.Text = "Niveau du liquide de la batterie et son état"
                P2.Text = "Au fuite d’huile sous la boite de vitesse"
                P3.Text = "Fuite carburant sous le réservoir"
            End If
            If (dizaine = 44) Then
                Tampon2Solution.Text = "44"
                P1.Text = "Tout ce qui suit"
                P2.Text = "Fonctionnement des indicateurs de changement de direction"
                P3.Text = "La température du moteur  qui est de 20 000°c"
            End If
            If (dizaine = 45) Then
                Tampon2Solution.Text = "45"
                P1.Text = "0-20km/h"
                P2.Text = "40-80km/h"
                P3.Text = "20-40km/h"
            End If

            If (dizaine = 46) Then
                Tampon2Solution.Text = "46"
                P1.Text = "60-80km/h"
                P2.Text = "0-20km/h"
                P3.Text = "40-60km/h"
            End If
            ' Drawn for Rnd() from about 0.6571 to just under 0.6714. It matches course 1's
            ' question 92 (47 + 45), which writes key "142".
            If (dizaine = 47) Then
                Tampon2Solution.Text = "47"
                P1.Text = "20.000km"
                P2.Text = "10.000km"
                P3.Text = "2.000km"
            End If

            If (dizaine = 48) Then
                Tampon2Solution.Text = "48"
                P1.Text = "15.000km"
                P2.Text = "30.000km"
                P3.Text = "7.000km"
            End If
            If (dizaine = 49) Then
                Tampon2Solution.Text = "49"
                P1.Text = "1 an"
                P2.Text = "3 ans"
                P3.Text = "2 ans"
            End If
            If (dizaine = 50) Then
                Tampon2Solution.Text = "50"
                P1.Text = "Tout ce qui précède"
                P2.Text = "La mauvaise adaptation des vitesses à l’allure"
                P3.Text = "Le sous-gonflage des roues"
            End If
            If (dizaine = 51) Then
                Tampon2Solution.Text = "51"
                P1.Text = "Tout ce qui précède"
                P2.Text = "La ceinture de sécurité "
                P3.Text = "Le climatiseur"
            End If
            ' Drawn for Rnd() from about 0.7286 to just under 0.7429. It is course 1's question
            ' 97, which writes key "147" there.
            If (dizaine = 52) Then
                Tampon2Solution.Text = "52"
                P1.Text = "Rouler"
                P2.Text = "Aller au garage "
                P3.Text = "S’arrêter"
            End If
            If (dizaine = 53) Then
                Tampon2Solution.Text = "53"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"
            End If
            If (dizaine = 54) Then
                Tampon2Solution.Text = "54"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Autre"
            End If
            If (dizaine = 55) Then
                Tampon2Solution.Text = "55"
                P1.Text = "Feu de position"
                P2.Text = "Feu de recul"
                P3.Text = "Feu de route"
            End If
            If (dizaine = 56) Then
                Tampon2Solution.Text = "56"
                P1.Text = "Détresse"
                P2.Text = "Position"
                P3.Text = "Croissement"
            End If
            ' Drawn for Rnd() from 0.8 to just under about 0.8143. It is course 1's question 102.
            If (dizaine = 57) Then
                Tampon2Solution.Text = "57"
                P1.Text = "Le feu de position"
                P2.Text = "Le feu de croissement"
                P3.Text = "Le feu de rencontre"
            End If
            If (dizaine = 58) Then
                Tampon2Solution.Text = "58"
                P1.Text = "Les feux de recul"
                P2.Text = "Les feux stops"
                P3.Text = "Les feux de freins"
            End If
            If (dizaine = 59) Then
                Tampon2Solution.Text = "59"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Autre"
            End If
            If (dizaine = 60) Then
                Tampon2Solution.Text = "60"
                P1.Text = "Je m’arrête"
                P2.Text = "Je continue"
                P3.Text = "Je mets les feux de détresse"
            End If
            If (dizaine = 61) Then
                Tampon2Solution.Text = "61"
                P1.Text = "1 an"
                P2.Text = "8 mois"
                P3.Text = "6 mois"
            End If
            ' Questions 62 and 63 set identical choices, and so do 65 to 67, as in course 1's 107
            ' and 108 and 110 to 112. Question 62 is drawn for Rnd() from about 0.8714 to just
            ' under 0.8857.
            If (dizaine = 62) Then
                Tampon2Solution.Text = "62"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an "
            End If

            If (dizaine = 63) Then
                Tampon2Solution.Text = "63"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an "
            End If

            If (dizaine = 64) Then
                Tampon2Solution.Text = "64"
                P1.Text = "8 mois "
                P2.Text = "1 an "
                P3.Text = "2 ans "
            End If
            If (dizaine = 65) Then
                Tampon2Solution.Text = "65"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            If (dizaine = 66) Then
                Tampon2Solution.Text = "66"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            If (dizaine = 67) Then
                Tampon2Solution.Text = "67"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If

            ' Drawn for Rnd() from about 0.9571 to just under 0.9714. It is course 1's question
            ' 113.
            If (dizaine = 68) Then
                Tampon2Solution.Text = "68"
                P1.Text = "10.000km "
                P2.Text = "20.000km "
                P3.Text = "60.000km "
            End If
            If (dizaine = 69) Then
                Tampon2Solution.Text = "69"
                P1.Text = "5 ans "
                P2.Text = "1 an "
                P3.Text = "2 ans "
            End If

            ' Last entry in the list. The draw above stops at 69.
            If (dizaine = 70) Then
                ' The draw reaches 70 for Rnd() from about 0.9857 (69/70) up to 1. There Int gives
                ' 69 and the + 1 gives 70, so this branch runs in about 1 draw in 70.
                Tampon2Solution.Text = "70"
                P1.Text = "La vitesse - les coups d’accélération brusque"
                P2.Text = "La résistance  de l’air - le sous-gonflage des roues"
                P3.Text = "Tout ce qui précède"
            End If
        End If


        'Composition du moteur
        If (Me.ChoixCours.SelectedIndex = 8) Then
            ' Engine-parts course: the first 75 entries of course 1 with the same pictures and
            ' keys, scored like course 7. An edit to a question here needs the matching edit in
            ' course 1 to keep the two in step.
            Dim dizaine As Integer
            ' Upper bound 100, and indexes 0 to 75 are written.
            Dim x(100) As String
            Dim xx(100) As String

            ' Indexes 0 to 75 repeat course 1's prompts at the same indexes, so x(n) here and x(n)
            ' there show the same text for n from 1 to 75.
            x(dizaine + 0) = "Donner le nom de cet élément :"
            x(dizaine + 1) = "Donner le nom de cet élément :"
            x(dizaine + 2) = "Donner le nom de cet élément :"
            x(dizaine + 3) = "Donner le nom de cet élément :"
            x(dizaine + 4) = "Donner le nom de cet élément :"
            x(dizaine + 5) = "Donner le nom de cet élément :"
            x(dizaine + 6) = "Donner le nom de cet élément :"
            x(dizaine + 7) = "Donner le nom de cet élément :"
            x(dizaine + 8) = "Donner le nom de cet élément :"
            x(dizaine + 9) = "Donner le nom de cet élément :"
            x(dizaine + 10) = "Donner le nom de cet élément :"
            x(dizaine + 11) = "Donner le nom de cet élément :"
            x(dizaine + 12) = "Donner le nom de cet élément :"
            x(dizaine + 13) = "Donner le nom de cet élément :"
            x(dizaine + 14) = "Donner le nom de cet élément :"
            x(dizaine + 15) = "Donner le nom de cet élément :"
            x(dizaine + 16) = "Donner le nom de cet élément :"
            x(dizaine + 17) = "Donner le nom de cet élément :"
            x(dizaine + 18) = "Donner le nom de cet élément :"
            x(dizaine + 19) = "Donner le nom de cet élément :"
            x(dizaine + 20) = "Donner le nom de cet élément :"
            x(dizaine + 21) = "Donner le nom de cet élément :"
            x(dizaine + 22) = "Donner le nom de cet élément :"
            x(dizaine + 23) = "Donner le nom de cet élément :"
            x(dizaine + 24) = "Donner le nom de cet élément :"
            x(dizaine + 25) = "Donner le nom de cet élément :"
            x(dizaine + 26) = "Donner le nom de cet élément :"
            x(dizaine + 27) = "Donner le nom de cet élément :"
            x(dizaine + 28) = "Donner le nom de cet élément :"
            x(dizaine + 29) = "Donner le nom de cet élément :"
            x(dizaine + 30) = "Donner le nom de cet élément :"
            x(dizaine + 31) = "Donner le nom de cet élément :"
            x(dizaine + 32) = "Donner le nom de cet élément :"
            x(dizaine + 33) = "Donner le nom de cet élément :"
            x(dizaine + 34) = "Donner le nom de cet élément :"
            x(dizaine + 35) = "Donner le nom de cet élément :"
            x(dizaine + 36) = "Donner le nom de cet élément :"
            x(dizaine + 37) = "Donner le nom de cet élément :"
            x(dizaine + 38) = "Donner le nom de cet élément :"
            x(dizaine + 39) = "Donner le nom de cet élément :"
            x(dizaine + 40) = "Donner le nom de cet élément :"
            x(dizaine + 41) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 42) = "Quand cet élément du tableau de bord est lumineux:"
            x(dizaine + 43) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 44) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 45) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 46) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 47) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 48) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 49) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 50) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 51) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 52) = "Quand cet élément du tableau de bord est lumineux:"
            x(dizaine + 53) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 54) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 55) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 56) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 57) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 58) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 59) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 60) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 61) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 62) = "Quand cet élément du tableau de bord est lumineux:"
            x(dizaine + 63) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 64) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 65) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 66) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 67) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 68) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 69) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 70) = "Quand cet élément du tableau de bord est lumineux :"
            x(dizaine + 71) = "Donner le nom de cet élément :"
            x(dizaine + 72) = "Donner le nom de cet élément :"
            x(dizaine + 73) = "Donner le nom de cet élément :"
            x(dizaine + 74) = "Donner le nom de cet élément :"
            ' This is the last prompt written. The draw below can reach 75, so every drawn index
            ' has a prompt.
            x(dizaine + 75) = "Utilisé quand la batterie d'une voiture est déchargée :"

            xx(dizaine + 0) = "1"
            xx(dizaine + 1) = "2"
            xx(dizaine + 2) = "3"
            xx(dizaine + 3) = "4"
            xx(dizaine + 4) = "5"


            ' Reseeds from the system timer.
            Randomize()
            ' Int(75 * Rnd()) + 1 gives 1 to 75. Rnd() = 0.5 yields Int(37.5) + 1 = 38, and Rnd()
            ' = 0.99 yields Int(74.25) + 1 = 75.
            dizaine = Int((75 - 0) * Rnd() + 0) + 1


            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Text = ""
            Tampon2Solution.Text = ""
            ' Scoring restarts as in course 7, and gains ends up reading "0/1" once the counter is
            ' set below.
            gains.Text = "0"
            ' Set to 0 before gains is built below, giving "0/1" rather than a score carried over
            ' from an earlier course.
            score = 0
            gains.Visible = True
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            Enonce.Visible = True
            masquer.Visible = False
            Timer1.Start()
            ' The countdown comes from TempsCompo, as in course 7.
            Chrono.Text = TempsCompo
            NbreQuestion = 1

            ' With score 0 and NbreQuestion 1 this gives "0/1".
            gains.Text = score.ToString + "/" + NbreQuestion.ToString
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = True
            BtnReponse.Enabled = True
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            Choix.Visible = True
            ' Only x(1) to x(75) can be read here, so course 1's entries 76 to 115 have no
            ' counterpart in this course.
            Enonce.Text = x(dizaine)
            ' Same scheme as course 1: the key is dizaine + 50 and the picture is the Image
            ' control numbered dizaine + 50. Question 1 gets "51" and Image51.
            If (dizaine = 1) Then
                ' BringToFront below raises this picture over siblings left visible by earlier
                ' draws, as in course 1.
                Image51.Visible = True
                Image51.BringToFront()
                ' Keys "51" to "125" are the same strings course 1 writes for these questions, so
                ' the key alone does not tell course 1 from course 8.
                Tampon2Solution.Text = "51"
                P1.Text = "La bougie"
                P2.Text = "L'alternateur et sa bobine"
                P3.Text = "Le radiateur"
            End If

            ' Drawn for Rnd() from about 0.0133 to just under 0.0267. Each of the 75 questions has
            ' a 1 in 75 share here, larger than its 1 in 115 share in course 1.
            If (dizaine = 2) Then
                Image52.Visible = True
                Image52.BringToFront()
                Tampon2Solution.Text = "52"
                P1.Text = "La bougie"
                P2.Text = "La batterie"
                P3.Text = "L'alternateur"
            End If

            If (dizaine = 3) Then
                Image53.Visible = True
                Image53.BringToFront()
                Tampon2Solution.Text = "53"
                P1.Text = "La batterie"
                P2.Text = "La bougie"
                P3.Text = "Les roues"
            End If

            If (dizaine = 4) Then
                Image54.Visible = True
                Image54.BringToFront()
                Tampon2Solution.Text = "54"
                P1.Text = "Une clé à bougie"
                P2.Text = "Une clé à roue"
                P3.Text = "Le marteau"
            End If

            If (dizaine = 5) Then
                Image55.Visible = True
                Image55.BringToFront()
                Tampon2Solution.Text = "55"
                P1.Text = "Le plein phare"
                P2.Text = "Le clignotant"
                P3.Text = "Le feu de recul"
            End If
            If (dizaine = 6) Then
                Image56.Visible = True
                Image56.BringToFront()
                Tampon2Solution.Text = "56"
                P1.Text = "Le capot"
                P2.Text = "Le toit"
                P3.Text = "Le coffre"
            End If

            If (dizaine = 7) Then
                Image57.Visible = True
                Image57.BringToFront()
                Tampon2Solution.Text = "57"
                P1.Text = "Commande éclairage"
                P2.Text = "Commande radio"
                P3.Text = "Commande d'air"
            End If

            If (dizaine = 8) Then
                Image58.Visible = True
                Image58.BringToFront()
                Tampon2Solution.Text = "58"
                P1.Text = "Commande d'air"
                P2.Text = "Commande radio"
                P3.Text = "Commande éclairage"
            End If

            ' Drawn for Rnd() from about 0.1067 up to 0.12. The three choices differ only in
            ' spelling and article, as in course 1.
            If (dizaine = 9) Then
                Image59.Visible = True
                Image59.BringToFront()
                Tampon2Solution.Text = "59"
                P1.Text = "Le crick"
                P2.Text = "La cric"
                P3.Text = "Le cric"
            End If

            If (dizaine = 10) Then
                Image60.Visible = True
                Image60.BringToFront()
                Tampon2Solution.Text = "60"
                P1.Text = "Le levier"
                P2.Text = "Le porteur"
                P3.Text = "Le cric"
            End If

            If (dizaine = 11) Then
                Image61.Visible = True
                Image61.BringToFront()
                Tampon2Solution.Text = "61"
                P1.Text = "Débloguer le capot"
                P2.Text = "Débloguer le coffre"
                P3.Text = "Bloguer le capot"
            End If

            If (dizaine = 12) Then
                Image62.Visible = True
                Image62.BringToFront()
                Tampon2Solution.Text = "62"
                P1.Text = "L'enjoliveur"
                P2.Text = "La jante"
                P3.Text = "Le cerceau"
            End If

            If (dizaine = 13) Then
                Image63.Visible = True
                Image63.BringToFront()
                Tampon2Solution.Text = "63"
                P1.Text = "Essuie-glace"
                P2.Text = "Essuie-vitre"
                P3.Text = "Essuie-retroviseur"
            End If

            If (dizaine = 14) Then
                Image64.Visible = True
                Image64.BringToFront()
                Tampon2Solution.Text = "64"
                P1.Text = "Filtre à air"
                P2.Text = "Filtre à eau"
                P3.Text = "Radiateur"
            End If

            ' Drawn for Rnd() from about 0.1867 up to just under 0.2. It shows Image65 with key
            ' "65".
            If (dizaine = 15) Then
                Image65.Visible = True
                Image65.BringToFront()
                Tampon2Solution.Text = "65"
                P1.Text = "Frein à main"
                P2.Text = "Levier de vitesse"
                P3.Text = "Frein à pieds"
            End If

            If (dizaine = 16) Then
                Image66.Visible = True
                Image66.BringToFront()
                Tampon2Solution.Text = "66"
                P1.Text = "Fuite d'air"
                P2.Text = "Fuite de liquide"
                P3.Text = "Fuite de gaz"
            End If

            If (dizaine = 17) Then
                Image67.Visible = True
                Image67.BringToFront()
                Tampon2Solution.Text = "67"
                P1.Text = "Feu de route"
                P2.Text = "Feu de brouillard"
                P3.Text = "Feu de croisement"
            End If

            If (dizaine = 18) Then
                Image68.Visible = True
                Image68.BringToFront()
                Tampon2Solution.Text = "68"
                P1.Text = "Feu de route"
                P2.Text = "Feu de croisement"
                P3.Text = "Feu de brouillard"
            End If

            If (dizaine = 19) Then
                Image69.Visible = True
                Image69.BringToFront()
                Tampon2Solution.Text = "69"
                P1.Text = "Feu stop"
                P2.Text = "Feu de recul"
                P3.Text = "Feu de route"
            End If

            If (dizaine = 20) Then
                Image70.Visible = True
                Image70.BringToFront()
                Tampon2Solution.Text = "70"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "Feu de route"
            End If

            If (dizaine = 21) Then
                Image71.Visible = True
                Image71.BringToFront()
                Tampon2Solution.Text = "71"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "Feu de route ou plein phare"
            End If

            ' Drawn for Rnd() from 0.28 to just under about 0.2933. It shows Image72, that is 22 +
            ' 50.
            If (dizaine = 22) Then
                Image72.Visible = True
                Image72.BringToFront()
                Tampon2Solution.Text = "72"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "La veilleuse"
            End If

            If (dizaine = 23) Then
                Image73.Visible = True
                Image73.BringToFront()
                Tampon2Solution.Text = "73"
                P1.Text = "Frein - embrayage - accélérateur"
                P2.Text = "Embrayage - accélérateur - frein "
                P3.Text = "Embrayage - frein - accélérateur"
            End If
            If (dizaine = 24) Then
                Image74.Visible = True
                Image74.BringToFront()
                Tampon2Solution.Text = "74"
                P1.Text = "Embrayage - accélérateur"
                P2.Text = "Accélérateur - frein "
                P3.Text = "Frein - accélérateur"
            End If
            If (dizaine = 25) Then
                Image75.Visible = True
                Image75.BringToFront()
                Tampon2Solution.Text = "75"
                P1.Text = "Frein à main"
                P2.Text = "Levier de vitesse automatique"
                P3.Text = "Levier de vitesse manuelle"
            End If
            If (dizaine = 26) Then
                Image76.Visible = True
                Image76.BringToFront()
                Tampon2Solution.Text = "76"
                P1.Text = "Levier de vitesse automatique"
                P2.Text = "Frein à main"
                P3.Text = "Levier de vitesse manuelle"
            End If
            If (dizaine = 27) Then
                Image77.Visible = True
                Image77.BringToFront()
                Tampon2Solution.Text = "77"
                P1.Text = "Le moteur"
                P2.Text = "Le capot"
                P3.Text = "Le coffre"
            End If
            If (dizaine = 28) Then
                Image78.Visible = True
                Image78.BringToFront()
                Tampon2Solution.Text = "78"
                P1.Text = "Les pneus"
                P2.Text = "Les jantes"
                P3.Text = "Les roues"
            End If
            If (dizaine = 29) Then
                Image79.Visible = True
                Image79.BringToFront()
                Tampon2Solution.Text = "79"
                P1.Text = "Une roue"
                P2.Text = "Une jante"
                P3.Text = "Un pneu"
            End If
            ' Drawn for Rnd() from about 0.3867 to just under 0.4. Image80 is 30 + 50.
            If (dizaine = 30) Then
                Image80.Visible = True
                Image80.BringToFront()
                Tampon2Solution.Text = "80"
                P1.Text = "Le radiateur"
                P2.Text = "Le filtre à air"
                P3.Text = "L'alternateur"
            End If
            If (dizaine = 31) Then
                Image81.Visible = True
                Image81.BringToFront()
                Tampon2Solution.Text = "81"
                P1.Text = "Le tuyau d'échappement"
                P2.Text = "Le réservoir"
                P3.Text = "Le carburant"
            End If
            If (dizaine = 32) Then
                Image82.Visible = True
                Image82.BringToFront()
                Tampon2Solution.Text = "82"
                P1.Text = "Débloquer le capot"
                P2.Text = "Débloquer le réservoir"
                P3.Text = "Débloquer le coffre"
            End If
            If (dizaine = 33) Then
                Image83.Visible = True
                Image83.BringToFront()
                Tampon2Solution.Text = "83"
                P1.Text = "Le rétroviseur interne"
                P2.Text = "Le rétroviseur externe"
                P3.Text = "Le pare brise"
            End If
            If (dizaine = 34) Then
                Image84.Visible = True
                Image84.BringToFront()
                Tampon2Solution.Text = "84"
                P1.Text = "Le rétroviseur externe"
                P2.Text = "Le rétroviseur interne"
                P3.Text = "Le miroir"
            End If
            If (dizaine = 35) Then
                Image85.Visible = True
                Image85.BringToFront()
                Tampon2Solution.Text = "85"
                P1.Text = "Le rétroviseur interne"
                P2.Text = "Le rétroviseur externe"
                P3.Text = "Le pare brise"
            End If
            If (dizaine = 36) Then
                Image86.Visible = True
                Image86.BringToFront()
                Tampon2Solution.Text = "86"
                P1.Text = "Huile de direction"
                P2.Text = "Huile de frein"
                P3.Text = "Huile moteur"
            End If
            ' Drawn for Rnd() from 0.48 to just under about 0.4933. That interval sits just below
            ' the Rnd() = 0.5 case, which lands on question 38.
            If (dizaine = 37) Then
                Image87.Visible = True
                Image87.BringToFront()
                Tampon2Solution.Text = "87"
                P1.Text = "Huile de frein"
                P2.Text = "Huile de direction"
                P3.Text = "Huile moteur"
            End If
            If (dizaine = 38) Then
                Image88.Visible = True
                Image88.BringToFront()
                Tampon2Solution.Text = "88"
                P1.Text = "Jauger l'huile moteur"
                P2.Text = "Jauger l'huile de frein"
                P3.Text = "Jauger l'huile d'embrayage"
            End If
            If (dizaine = 39) Then
                Image89.Visible = True
                Image89.BringToFront()
                Tampon2Solution.Text = "89"
                P1.Text = "Jauger l'huile de frein"
                P2.Text = "Jauger l'huile moteur"
                P3.Text = "Jauger l'huile d'embrayage"
            End If
            If (dizaine = 40) Then
                Image90.Visible = True
                Image90.BringToFront()
                Tampon2Solution.Text = "90"
                P1.Text = "Jauger le liquide de refroidissement"
                P2.Text = "Jauger l'huile moteur"
                P3.Text = "Jauger l'huile de frein"
            End If

            ' Start of the dashboard-light group. Question 41 gets key "91" and Image91.
            If (dizaine = 41) Then
                Image91.Visible = True
                Image91.BringToFront()
                Tampon2Solution.Text = "91"
                P1.Text = "Les freins esont défectueux"
                P2.Text = "La bougie est défectueuse"
                P3.Text = "La batterie a un problème"
            End If

            ' Drawn for Rnd() from about 0.5467 to just under 0.56. It shows Image92 with key
            ' "92", as course 1 does.
            If (dizaine = 42) Then
                Image92.Visible = True
                Image92.BringToFront()
                Tampon2Solution.Text = "92"
                P1.Text = "il signale une forte tension"
                P2.Text = "il signale une fuite d'eau"
                P3.Text = "il signale la pression d'huile moteur"
            End If

            If (dizaine = 43) Then
                Image93.Visible = True
                Image93.BringToFront()
                Tampon2Solution.Text = "93"
                P1.Text = "il signale la température d'huile de frein"
                P2.Text = "il signale la température d'huile moteur"
                P3.Text = "il signale la température du liquide de refroidissement"
            End If

            If (dizaine = 44) Then
                Image94.Visible = True
                Image94.BringToFront()
                Tampon2Solution.Text = "94"
                P1.Text = "il signale une défaillance des jantes"
                P2.Text = "il signale une défaillance des pneus"
                P3.Text = "il signale une défaillance des freins"
            End If

            If (dizaine = 45) Then
                Image95.Visible = True
                Image95.BringToFront()
                Tampon2Solution.Text = "95"
                P1.Text = "il signale une défaillance du volant"
                P2.Text = "il signale un problème des sièges"
                P3.Text = "il signale un problème de la ceinture de sécurité"
            End If

            If (dizaine = 46) Then
                Image96.Visible = True
                Image96.BringToFront()
                Tampon2Solution.Text = "96"
                P1.Text = "il indique une surchauffe du moteur"
                P2.Text = "il indique une surchauffe des freins"
                P3.Text = "il indique une surchauffe de l'eau"
            End If
            ' Drawn for Rnd() from about 0.6133 to just under 0.6267. It shows Image97, that is 47
            ' + 50.
            If (dizaine = 47) Then
                Image97.Visible = True
                Image97.BringToFront()
                Tampon2Solution.Text = "97"
                P1.Text = "Les feux de détresse sont allumés"
                P2.Text = "Les feux tricolores sont allumés"
                P3.Text = "Les feux de recul sont allumés"
            End If
            If (dizaine = 48) Then
                Image98.Visible = True
                Image98.BringToFront()
                Tampon2Solution.Text = "98"
                P1.Text = "Le frein de parking est serré ou mal déssérré"
                P2.Text = "Le frein de parking est bien déssérré"
                P3.Text = "Les freins sont défectueux"
            End If
            If (dizaine = 49) Then
                Image99.Visible = True
                Image99.BringToFront()
                Tampon2Solution.Text = "99"
                P1.Text = "La pression d'un des pneus est faible"
                P2.Text = "La pression d'un des pneus est forte"
                P3.Text = "La pression d'huile moteur est forte"
            End If
            If (dizaine = 50) Then
                Image100.Visible = True
                Image100.BringToFront()
                Tampon2Solution.Text = "100"
                P1.Text = "Une portière est mal ou pas fermée"
                P2.Text = "Les portières sont bien fermées"
                P3.Text = "La voiture est automatique"
            End If
            If (dizaine = 51) Then
                Image101.Visible = True
                Image101.BringToFront()
                Tampon2Solution.Text = "101"
                P1.Text = "Le niveau d'huile de frein est bas"
                P2.Text = "Le niveau d'huile moteur est bas"
                P3.Text = "Le niveau d'huile moteur est haut"
            End If
            If (dizaine = 52) Then
                Image102.Visible = True
                Image102.BringToFront()
                Tampon2Solution.Text = "102"
                P1.Text = "L'une des ampoules est allumée"
                P2.Text = "L'une des ampoules est défaillante"
                P3.Text = "L'une des ampoules est éteinte"
            End If
            ' Drawn for Rnd() from about 0.6933 to just under 0.7067. P2 and P3 differ only in the
            ' name given to the braking system.
            If (dizaine = 53) Then
                Image103.Visible = True
                Image103.BringToFront()
                Tampon2Solution.Text = "103"
                P1.Text = "Le système antiblocage des roues est bon"
                P2.Text = "Le système antiblocage des roues est défaillant"
                P3.Text = "Le système antilock des roues est défaillant"
            End If

            If (dizaine = 54) Then
                Image104.Visible = True
                Image104.BringToFront()
                Tampon2Solution.Text = "104"
                P1.Text = "Le système de gonflage est défaillant"
                P2.Text = "Le système airbag est défaillant"
                P3.Text = "Le système airbag est bon"
            End If

            If (dizaine = 55) Then
                Image105.Visible = True
                Image105.BringToFront()
                Tampon2Solution.Text = "105"
                P1.Text = "Le fonctionnement du système de désembuage avant"
                P2.Text = "Le fonctionnement du système de désembuage arrière"
                P3.Text = "Le système airbag est défaillant"
            End If

            If (dizaine = 56) Then
                Image106.Visible = True
                Image106.BringToFront()
                Tampon2Solution.Text = "106"
                P1.Text = "Le feu antibrouillard arrière est défaillant"
                P2.Text = "Le feu antibrouillard arrière est éteint"
                P3.Text = "Le feu antibrouillard arrière est allumé"
            End If
            If (dizaine = 57) Then
                Image107.Visible = True
                Image107.BringToFront()
                Tampon2Solution.Text = "107"
                P1.Text = "La défaillance du système d'assistance des freins"
                P2.Text = "La défaillance du système d'assistance de conduite"
                P3.Text = "La défaillance du système d'assistance de direction"
            End If

            ' Drawn for Rnd() from 0.76 to just under about 0.7733. P1 and P3 state opposite fuel
            ' levels.
            If (dizaine = 58) Then
                Image108.Visible = True
                Image108.BringToFront()
                Tampon2Solution.Text = "108"
                P1.Text = "Le niveau de carburant bon"
                P2.Text = "Le système de carburant défectueux"
                P3.Text = "Le niveau de carburant bas"
            End If

            If (dizaine = 59) Then
                Image109.Visible = True
                Image109.BringToFront()
                Tampon2Solution.Text = "109"
                P1.Text = "La présence d'eau dans l'alternateur"
                P2.Text = "La présence d'eau dans le radiateur"
                P3.Text = "La présence d'eau dans le filtre à gazole"
            End If

            If (dizaine = 60) Then
                Image110.Visible = True
                Image110.BringToFront()
                Tampon2Solution.Text = "110"
                P1.Text = "Le moteur chauffe trop"
                P2.Text = "Le préchauffage est bon"
                P3.Text = "Le préchauffage n'est pas bon"
            End If

            If (dizaine = 61) Then
                Image111.Visible = True
                Image111.BringToFront()
                Tampon2Solution.Text = "111"
                P1.Text = "Le système de dépollution ne fonctionne pas correctement"
                P2.Text = "Le système de dépollution fonctionne parfaitement"
                P3.Text = "Le moteur est sale"
            End If

            If (dizaine = 62) Then
                Image112.Visible = True
                Image112.BringToFront()
                Tampon2Solution.Text = "112"
                P1.Text = "Le système antipatinage est défaillant"
                P2.Text = "Le système de freinage est défaillant"
                P3.Text = "Le système de freinage est bon"
            End If

            ' Drawn for Rnd() from about 0.8267 to just under 0.84. Its P2 repeats question 62's
            ' P1.
            If (dizaine = 63) Then
                Image113.Visible = True
                Image113.BringToFront()
                Tampon2Solution.Text = "113"
                P1.Text = "Les plaquettes des freins avant sont usées"
                P2.Text = "Le système antipatinage est défaillant"
                P3.Text = "Le système des roues est défaillant"
            End If

            If (dizaine = 64) Then
                Image114.Visible = True
                Image114.BringToFront()
                Tampon2Solution.Text = "114"
                P1.Text = "Les clignotants sont allumés"
                P2.Text = "Les feux de recul sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If (dizaine = 65) Then
                Image115.Visible = True
                Image115.BringToFront()
                Tampon2Solution.Text = "115"
                P1.Text = "Les feux de croisement sont allumés"
                P2.Text = "Les feux de recul sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If (dizaine = 66) Then
                Image116.Visible = True
                Image116.BringToFront()
                Tampon2Solution.Text = "116"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux de position sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If (dizaine = 67) Then
                Image117.Visible = True
                Image117.BringToFront()
                Tampon2Solution.Text = "117"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux de route sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            ' Drawn for Rnd() from about 0.8933 to just under 0.9067. It is the last of the "Les
            ' feux ... sont allumés" questions, with Image118.
            If (dizaine = 68) Then
                Image118.Visible = True
                Image118.BringToFront()
                Tampon2Solution.Text = "118"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux antibrouillard avant sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If (dizaine = 69) Then
                Image119.Visible = True
                Image119.BringToFront()
                Tampon2Solution.Text = "119"
                P1.Text = "Le véhicule est débloqué"
                P2.Text = "Le véhicule ne peut pas démarrer"
                P3.Text = "Le véhicule chauffe"
            End If

            If (dizaine = 70) Then
                Image120.Visible = True
                Image120.BringToFront()
                Tampon2Solution.Text = "120"
                P1.Text = "La pression des pneus est basse"
                P2.Text = "Le système des freins est défaillant"
                P3.Text = "l'une des ampoules est défectueuse"
            End If
            If (dizaine = 71) Then
                Image121.Visible = True
                Image121.BringToFront()
                Tampon2Solution.Text = "121"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le tachymètre"
                P3.Text = "Le compte tour"
            End If

            ' Drawn for Rnd() from about 0.9467 to just under 0.96. The same three gauge names
            ' come back in other positions in questions 71 to 74.
            If (dizaine = 72) Then
                Image122.Visible = True
                Image122.BringToFront()
                Tampon2Solution.Text = "122"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le compte tour"
                P3.Text = "Le tachymètre"
            End If

            If (dizaine = 73) Then
                Image123.Visible = True
                Image123.BringToFront()
                Tampon2Solution.Text = "123"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le compte tour"
                P3.Text = "Le niveau de chauffage du moteur"
            End If

            If (dizaine = 74) Then
                Image124.Visible = True
                Image124.BringToFront()
                Tampon2Solution.Text = "124"
                P1.Text = "Le niveau de chauffage du moteur"
                P2.Text = "Le compte tour"
                P3.Text = "Le tableau de bord"
            End If
            ' Last question in this course. Its key "125" is 75 + 50, matching course 1's question
            ' 75.
            If (dizaine = 75) Then
                ' Drawn for Rnd() from about 0.9867 (74/75) up to 1. This makes Image125 the
                ' highest picture number any course here makes visible.
                Image125.Visible = True
                Image125.BringToFront()
                Tampon2Solution.Text = "125"
                P1.Text = "Impossible"
                P2.Text = "Faux"
                P3.Text = "Vrai"
            End If

        End If
    End Sub

End Class
