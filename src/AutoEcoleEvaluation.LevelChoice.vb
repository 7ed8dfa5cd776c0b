Partial Public Class AutoEcoleEvaluation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the learner picks a topic in ChoixCours. It draws one random question for that
    ''' topic and lays out its statement, three choices, hidden key and, for some questions, a
    ''' picture. Indexes 1 to 5 are single topics, and 7 and 8 are full-exam modes that also reset
    ''' the score. Each topic is its own If, and SelectedIndex holds one value, so at most one block
    ''' runs per change.
    ''' </summary>
    Private Sub ChoixCours_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixCours.SelectedIndexChanged

        ' These two lines run for every index, including 0 and 6. Those have no block below, so
        ' for them this is the only effect and the screen keeps the previous question.
        BtnOperation.Enabled = True
        ' BtnReponse is enabled for every index, including 0 and 6. No block refills
        ' Tampon2Solution for those two indexes, so after such a change the buffer still holds the
        ' key left by the last question that was drawn, and that question is also still on screen.
        BtnReponse.Enabled = True

        'Si Tableau de bord à été choisi 

        If (ChoixCours.SelectedIndex = 1) Then

            'Déclaration des variables 

            Dim NbreTableauDeBord As Integer
            ' New String(200) gives 201 slots, indexes 0 to 200. Entries 0 to 115 are filled, so
            ' the array has room for more questions without resizing.
            Dim ConsigneTableauDeBord As String() = New String(200) {}
            ' SolutionTableaudeBord has the same 201 slots as the statement array, but only slots
            ' 0 to 4 are written below. The key for the drawn question is not read from this
            ' array: the matching branch writes it straight to Tampon2Solution as text.
            Dim SolutionTableaudeBord As String() = New String(200) {}

            ' NbreTableauDeBord is still 0 here (the Integer default), so NbreTableauDeBord + k is
            ' simply index k. The filling has to stay ahead of the draw below. After the draw the
            ' same expression would be shifted by the drawn number.
            ConsigneTableauDeBord(NbreTableauDeBord + 0) = "Donner le nom de cet élément :"
            ' Entries 0 to 40 all carry the same statement. For these questions, the picture and
            ' the three labels set by the matching branch are the only things that differ on
            ' screen, so a change to one question is made in its branch, not here.
            ConsigneTableauDeBord(NbreTableauDeBord + 1) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 2) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 3) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 4) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 5) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 6) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 7) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 8) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 9) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 10) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 11) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 12) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 13) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 14) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 15) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 16) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 17) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 18) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 19) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 20) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 21) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 22) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 23) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 24) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 25) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 26) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 27) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 28) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 29) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 30) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 31) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 32) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 33) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 34) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 35) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 36) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 37) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 38) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 39) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 40) = "Donner le nom de cet élément :"
            ' Entries 41 to 70 switch to a statement about a lit dashboard element. Their branches
            ' show Image91 to Image120, since each picture number is the draw plus 50, and the
            ' three labels describe what the lit element would signal.
            ConsigneTableauDeBord(NbreTableauDeBord + 41) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 42) = "Quand cet élément du tableau de bord est lumineux:"
            ConsigneTableauDeBord(NbreTableauDeBord + 43) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 44) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 45) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 46) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 47) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 48) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 49) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 50) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 51) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 52) = "Quand cet élément du tableau de bord est lumineux:"
            ConsigneTableauDeBord(NbreTableauDeBord + 53) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 54) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 55) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 56) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 57) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 58) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 59) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 60) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 61) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 62) = "Quand cet élément du tableau de bord est lumineux:"
            ConsigneTableauDeBord(NbreTableauDeBord + 63) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 64) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 65) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 66) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 67) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 68) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 69) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneTableauDeBord(NbreTableauDeBord + 70) = "Quand cet élément du tableau de bord est lumineux :"
            ' Entries 71 to 74 go back to naming an element. Their branches still show a picture,
            ' Image121 to Image124, so together with entry 75 they close the run of picture
            ' questions that starts at entry 1.
            ConsigneTableauDeBord(NbreTableauDeBord + 71) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 72) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 73) = "Donner le nom de cet élément :"
            ConsigneTableauDeBord(NbreTableauDeBord + 74) = "Donner le nom de cet élément :"
            ' Entry 75 is the last question with a picture: its branch shows Image125 and stores
            ' key "125". The same statement sits at entry 75 of ConsigneJeuEco in the index 8
            ' block, which copies entries 0 to 75 of this array at the same indexes.
            ConsigneTableauDeBord(NbreTableauDeBord + 75) = "Utilisé quand la batterie d'une voiture est déchargée :"
            ' Entries 76 to 115 each have their own statement and no picture. The index 7 block
            ' copies them as its entries 31 to 70 in the same order, so entry 76 here is entry 31
            ' there. A wording change here has to be repeated there for the two modes to show the
            ' same text.
            ConsigneTableauDeBord(NbreTableauDeBord + 76) = "Les éléments suivants appartiennent à la partie extérieure d’un véhicule :"
            ConsigneTableauDeBord(NbreTableauDeBord + 77) = "Les éléments suivants appartiennent à la partie interne d’un véhicule : "
            ConsigneTableauDeBord(NbreTableauDeBord + 78) = "Dans une voiture à cinq places, le nombre de ceintures de sécurité est :"
            ConsigneTableauDeBord(NbreTableauDeBord + 79) = "Les témoins d’alarme ou d’alerte sont de couleurs : "
            ConsigneTableauDeBord(NbreTableauDeBord + 80) = "Les témoins d’avertissement sont de couleurs : "
            ConsigneTableauDeBord(NbreTableauDeBord + 81) = "Les témoins de signalisation sont de couleurs :"
            ConsigneTableauDeBord(NbreTableauDeBord + 82) = "Lorsqu’un témoin d’alarme ou d’alerte est allumé, il faut : "
            ConsigneTableauDeBord(NbreTableauDeBord + 83) = "Lorsqu’un témoin d’avertissement est allumé, on peut :"
            ConsigneTableauDeBord(NbreTableauDeBord + 84) = "Les témoins sont en général :"
            ConsigneTableauDeBord(NbreTableauDeBord + 85) = "Les indicateurs sont en général :"
            ConsigneTableauDeBord(NbreTableauDeBord + 86) = "Pour un pneu en bon état, la rainure est de :"
            ConsigneTableauDeBord(NbreTableauDeBord + 87) = "La vérification sous le véhicule se rapporte : "
            ConsigneTableauDeBord(NbreTableauDeBord + 88) = "La vérification sous le capot se rapporte "
            ConsigneTableauDeBord(NbreTableauDeBord + 89) = "Le contrôle au tableau de bord se rapporte au contrôle : "
            ConsigneTableauDeBord(NbreTableauDeBord + 90) = "Pour un bon rapport de vitesse, en 1ère, la vitesse devrait être située : "
            ConsigneTableauDeBord(NbreTableauDeBord + 91) = "Pour un bon rapport de vitesse, en 4ème, la vitesse devrait être située :"
            ConsigneTableauDeBord(NbreTableauDeBord + 92) = "Les amortisseurs se remplacent tous les : "
            ConsigneTableauDeBord(NbreTableauDeBord + 93) = "Les bougies se remplacent tous les :"
            ConsigneTableauDeBord(NbreTableauDeBord + 94) = "Le liquide de direction se remplace après "
            ConsigneTableauDeBord(NbreTableauDeBord + 95) = "Les facteurs pouvant augmenter la consommation en carburant sont :"
            ConsigneTableauDeBord(NbreTableauDeBord + 96) = "Les éléments suivants sont obligatoires pour que le véhicule assure bien ses fonctions :"
            ConsigneTableauDeBord(NbreTableauDeBord + 97) = "A défaut d’un bon compteur kilométrique, le conducteur doit : "
            ConsigneTableauDeBord(NbreTableauDeBord + 98) = "Le climatiseur est obligatoire pour le bon fonctionnement d’un véhicule :"
            ConsigneTableauDeBord(NbreTableauDeBord + 99) = "A l’approche d’un tunnel,  je dois allumer les feux de route même en journée : "
            ConsigneTableauDeBord(NbreTableauDeBord + 100) = "Quand je fais une marche arrière, le feu suivant s’allume : "
            ConsigneTableauDeBord(NbreTableauDeBord + 101) = "Après une crevaison à la tombée de la nuit, j’allume mes feux de :"
            ConsigneTableauDeBord(NbreTableauDeBord + 102) = "A la rencontre d’une voiture venant en face, j’utilise le : "
            ConsigneTableauDeBord(NbreTableauDeBord + 103) = "Quand j’appuie la pédale de frein, les feux suivants s’allument :"
            ConsigneTableauDeBord(NbreTableauDeBord + 104) = "Les cataphotes sont des lumières rouges qui s’allument la nuit : "
            ConsigneTableauDeBord(NbreTableauDeBord + 105) = "Quand le système de ventilation de fonctionne pas :"
            ConsigneTableauDeBord(NbreTableauDeBord + 106) = "Il faut remplacer l’huile moteur après :"
            ConsigneTableauDeBord(NbreTableauDeBord + 107) = "Il faut remplacer le filtre à air après :"
            ConsigneTableauDeBord(NbreTableauDeBord + 108) = "Il faut remplacer la courroie d’alternateur après :"
            ConsigneTableauDeBord(NbreTableauDeBord + 109) = "Il faut remplacer la courroie de distribution après : "
            ConsigneTableauDeBord(NbreTableauDeBord + 110) = "Il faut remplacer le liquide de refroidissement après : "
            ConsigneTableauDeBord(NbreTableauDeBord + 111) = "Il faut remplacer le liquide de direction après :"
            ConsigneTableauDeBord(NbreTableauDeBord + 112) = "Il faut remplacer le liquide de frein après : "
            ConsigneTableauDeBord(NbreTableauDeBord + 113) = "Il faut remplacer l'huile de la boîte de vitesse après :"
            ConsigneTableauDeBord(NbreTableauDeBord + 114) = "Il faut remplacer la batterie après :"
            ' Entry 115 is the highest index the draw can return, because the multiplier below is
            ' 115. Slots 116 to 200 stay Nothing. A question added at 116 would need the
            ' multiplier raised to 116 and a branch testing for 116, otherwise it could never be
            ' drawn or could be drawn without choices.
            ConsigneTableauDeBord(NbreTableauDeBord + 115) = "Les facteurs suivants augmentent la consommation du carburant:"

            ' Slots 0 to 4 each get the text of their index plus one: slot 0 holds "1", slot 2
            ' holds "3" and slot 4 holds "5". The same five assignments appear in every topic
            ' block of this handler, each on that block's own solution array.
            SolutionTableaudeBord(NbreTableauDeBord + 0) = "1"
            SolutionTableaudeBord(NbreTableauDeBord + 1) = "2"
            SolutionTableaudeBord(NbreTableauDeBord + 2) = "3"
            SolutionTableaudeBord(NbreTableauDeBord + 3) = "4"
            SolutionTableaudeBord(NbreTableauDeBord + 4) = "5"


            'Génération aléatoire

            Randomize()
            ' Randomize() just above reseeds from the system timer on every change of topic. Rnd()
            ' returns a value in [0, 1), so 115 * Rnd() stays below 115. Int drops the fraction to
            ' give 0..114, and the + 1 shifts that to 1..115. Index 0 is never drawn, and the
            ' multiplier sets the highest index that can come up.
            NbreTableauDeBord = CInt(Int((115 * Rnd()) + 0) + 1)

            'Effacement de l'Image et des textes qui informent de la réponse
            ImageRater.Visible = False
            ' Hides the right/wrong feedback left over from the previous answer before the new
            ' question is shown.
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            ' Both buffers are emptied and kept hidden. Tampon2Solution is refilled by the branch
            ' matching the draw, so the key it holds is never visible to the learner.
            Tampon1Solution.Text = ""
            Tampon2Solution.Text = ""
            ' Tampon1Solution is emptied here and is not written again anywhere in this handler.
            ' After any topic change it holds an empty string until some other code fills it; only
            ' Tampon2Solution receives a key in the branches below.
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False

            ' Enonce is turned on here and its text is assigned a few lines further down, after
            ' the reset of the choices. Both steps run in the same call, so the statement text is
            ' replaced before the handler returns.
            Enonce.Visible = True
            ' Single-topic mode keeps no score, so gains is hidden. The full-exam blocks make it
            ' visible instead.
            masquer.Visible = False
            gains.Visible = False

            ' The countdown restarts at 30 for each new question, whether or not the previous one
            ' was answered.
            Timer1.Start()
            ' Chrono is written right after Timer1.Start in the same call. Whatever count the
            ' previous question left behind, the text the learner sees for the new question begins
            ' at "30" in every single-topic block.
            Chrono.Text = "30"
            ' TempsFini is hidden here so that a notice left from the previous question does not
            ' stay on screen over the new statement and its choices.
            TempsFini.Visible = False
            ' A button can only be clicked when it is both visible and enabled. The handler sets
            ' Enabled at its top for every index and sets Visible here, only in the blocks that
            ' actually draw a question.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' Unchecks and re-enables the three choices so the previous selection does not carry
            ' over and all three can be picked again.
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False

            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            ' The statement is read just below at the drawn index. The draw keeps that index
            ' between 1 and 115, all of which are filled.
            Choix.Visible = True

            'Mise en place de l'énoncé
            Enonce.Text = ConsigneTableauDeBord(NbreTableauDeBord)

            'Mise en place des choix
            If (NbreTableauDeBord = 1) Then
                ' Each branch only turns its own picture on. Pictures shown by earlier questions
                ' are not turned off in this handler, so BringToFront is what keeps the current
                ' one on top.
                Image51.Visible = True
                Image51.BringToFront()
                ' In this topic the key is the draw number plus 50. Draw 1 stores "51" and shows
                ' Image51, draw 75 stores "125" and shows Image125, and draw 115 stores "165".
                Tampon2Solution.Text = "51"
                ' Every branch writes all three labels, so no choice text from the previous
                ' question survives. A new branch must set P1, P2 and P3 itself; if one were left
                ' out, the earlier label would stay next to the new statement.
                P1.Text = "La bougie"
                P2.Text = "L'alternateur et sa bobine"
                P3.Text = "Le radiateur"

            End If

            ' Draw 2 shows Image52 and stores "52". The blocks are separate If statements rather
            ' than an ElseIf chain, so all 115 conditions are evaluated on every draw, but only
            ' the one equal to the drawn number runs its body.
            If (NbreTableauDeBord = 2) Then
                Image52.Visible = True
                Image52.BringToFront()
                Tampon2Solution.Text = "52"
                P1.Text = "La bougie"
                P2.Text = "La batterie"
                P3.Text = "L'alternateur"

            End If

            ' Draw 3 reuses "La batterie" and "La bougie" from draw 2 in swapped slots. The two
            ' questions share the statement, so they differ on screen by their picture (Image53
            ' versus Image52) and their third label.
            If (NbreTableauDeBord = 3) Then
                Image53.Visible = True
                Image53.BringToFront()
                Tampon2Solution.Text = "53"
                P1.Text = "La batterie"
                P2.Text = "La bougie"
                P3.Text = "Les roues"

            End If

            ' Draw 4 shows Image54 and stores "54". Its labels name three tools rather than car
            ' parts, but the statement is still the shared entry "Donner le nom de cet élément :".
            If (NbreTableauDeBord = 4) Then
                Image54.Visible = True
                Image54.BringToFront()
                Tampon2Solution.Text = "54"
                P1.Text = "Une clé à bougie"
                P2.Text = "Une clé à roue"
                P3.Text = "Le marteau"

            End If

            If (NbreTableauDeBord = 5) Then
                Image55.Visible = True
                Image55.BringToFront()
                Tampon2Solution.Text = "55"
                P1.Text = "Le plein phare"
                P2.Text = "Le clignotant"
                P3.Text = "Le feu de recul"

            End If

            If (NbreTableauDeBord = 6) Then
                Image56.Visible = True
                Image56.BringToFront()
                Tampon2Solution.Text = "56"
                P1.Text = "Le capot"
                P2.Text = "Le toit"
                P3.Text = "Le coffre"

            End If

            If (NbreTableauDeBord = 7) Then
                Image57.Visible = True
                Image57.BringToFront()
                Tampon2Solution.Text = "57"
                P1.Text = "Commande éclairage"
                P2.Text = "Commande radio"
                P3.Text = "Commande d'air"

            End If

            ' Draw 8 has the labels of draw 7 with P1 and P3 swapped, and both use the same
            ' statement. Each branch must keep its own picture number and key ("57" and "58"),
            ' since the labels alone do not tell the two questions apart.
            If (NbreTableauDeBord = 8) Then
                Image58.Visible = True
                Image58.BringToFront()
                Tampon2Solution.Text = "58"
                P1.Text = "Commande d'air"
                P2.Text = "Commande radio"
                P3.Text = "Commande éclairage"

            End If

            ' The three labels of draw 9 differ only in spelling and article. Any edit to these
            ' strings changes what the question tests, so they should be kept exactly as they are
            ' unless the question itself is being changed.
            If (NbreTableauDeBord = 9) Then
                Image59.Visible = True
                Image59.BringToFront()
                Tampon2Solution.Text = "59"
                P1.Text = "Le crick"
                P2.Text = "La cric"
                P3.Text = "Le cric"

            End If

            ' Draw 10 shows Image60 and stores "60", the draw plus 50. "Le cric" appears again in
            ' P3, as in draw 9, now next to two other labels.
            If (NbreTableauDeBord = 10) Then
                Image60.Visible = True
                Image60.BringToFront()
                Tampon2Solution.Text = "60"
                P1.Text = "Le levier"
                P2.Text = "Le porteur"
                P3.Text = "Le cric"

            End If

            If (NbreTableauDeBord = 11) Then
                Image61.Visible = True
                Image61.BringToFront()
                Tampon2Solution.Text = "61"
                P1.Text = "Débloguer le capot"
                P2.Text = "Débloguer le coffre"
                P3.Text = "Bloguer le capot"

            End If

            If (NbreTableauDeBord = 12) Then
                Image62.Visible = True
                Image62.BringToFront()
                Tampon2Solution.Text = "62"
                P1.Text = "L'enjoliveur"
                P2.Text = "La jante"
                P3.Text = "Le cerceau"

            End If

            If (NbreTableauDeBord = 13) Then
                Image63.Visible = True
                Image63.BringToFront()
                Tampon2Solution.Text = "63"
                P1.Text = "Essuie-glace"
                P2.Text = "Essuie-vitre"
                P3.Text = "Essuie-retroviseur"

            End If

            If (NbreTableauDeBord = 14) Then
                Image64.Visible = True
                Image64.BringToFront()
                Tampon2Solution.Text = "64"
                P1.Text = "Filtre à air"
                P2.Text = "Filtre à eau"
                P3.Text = "Radiateur"

            End If

            If (NbreTableauDeBord = 15) Then
                Image65.Visible = True
                Image65.BringToFront()
                Tampon2Solution.Text = "65"
                P1.Text = "Frein à main"
                P2.Text = "Levier de vitesse"
                P3.Text = "Frein à pieds"

            End If

            If (NbreTableauDeBord = 16) Then
                Image66.Visible = True
                Image66.BringToFront()
                Tampon2Solution.Text = "66"
                P1.Text = "Fuite d'air"
                P2.Text = "Fuite de liquide"
                P3.Text = "Fuite de gaz"

            End If

            If (NbreTableauDeBord = 17) Then
                Image67.Visible = True
                Image67.BringToFront()
                Tampon2Solution.Text = "67"
                P1.Text = "Feu de route"
                P2.Text = "Feu de brouillard"
                P3.Text = "Feu de croisement"

            End If

            ' Draw 18 carries the three lamp labels of draw 17 with P2 and P3 swapped. The
            ' statement is shared, so Image68 versus Image67 and key "68" versus "67" are what
            ' separate the two questions.
            If (NbreTableauDeBord = 18) Then
                Image68.Visible = True
                Image68.BringToFront()
                Tampon2Solution.Text = "68"
                P1.Text = "Feu de route"
                P2.Text = "Feu de croisement"
                P3.Text = "Feu de brouillard"

            End If

            If (NbreTableauDeBord = 19) Then
                Image69.Visible = True
                Image69.BringToFront()
                Tampon2Solution.Text = "69"
                P1.Text = "Feu stop"
                P2.Text = "Feu de recul"
                P3.Text = "Feu de route"

            End If

            ' Draws 19 and 20 use the same three labels, with P1 and P2 swapped between them.
            ' Their keys, "69" and "70", follow the draw-plus-50 rule like every picture branch.
            If (NbreTableauDeBord = 20) Then
                Image70.Visible = True
                Image70.BringToFront()
                Tampon2Solution.Text = "70"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "Feu de route"

            End If

            ' Draws 21 and 22 keep "Feu de recul" and "Feu stop" in P1 and P2 and change only P3,
            ' so they are told apart by P3 and by the picture (Image71 versus Image72).
            If (NbreTableauDeBord = 21) Then
                Image71.Visible = True
                Image71.BringToFront()
                Tampon2Solution.Text = "71"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "Feu de route ou plein phare"

            End If

            If (NbreTableauDeBord = 22) Then
                Image72.Visible = True
                Image72.BringToFront()
                Tampon2Solution.Text = "72"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "La veilleuse"

            End If

            If (NbreTableauDeBord = 23) Then
                Image73.Visible = True
                Image73.BringToFront()
                Tampon2Solution.Text = "73"
                P1.Text = "Frein - embrayage - accélérateur"
                P2.Text = "Embrayage - accélérateur - frein "
                P3.Text = "Embrayage - frein - accélérateur"

            End If

            ' Draw 24 shows Image74 and stores "74". Its labels are pairs of pedals, where draw 23
            ' offered three-pedal orderings; both share the naming statement.
            If (NbreTableauDeBord = 24) Then
                Image74.Visible = True
                Image74.BringToFront()
                Tampon2Solution.Text = "74"
                P1.Text = "Embrayage - accélérateur"
                P2.Text = "Accélérateur - frein "
                P3.Text = "Frein - accélérateur"

            End If

            If (NbreTableauDeBord = 25) Then
                Image75.Visible = True
                Image75.BringToFront()
                Tampon2Solution.Text = "75"
                P1.Text = "Frein à main"
                P2.Text = "Levier de vitesse automatique"
                P3.Text = "Levier de vitesse manuelle"

            End If

            ' Draw 26 has the labels of draw 25 with P1 and P2 swapped. The pictures Image75 and
            ' Image76 and the keys "75" and "76" keep the two questions distinct.
            If (NbreTableauDeBord = 26) Then
                Image76.Visible = True
                Image76.BringToFront()
                Tampon2Solution.Text = "76"
                P1.Text = "Levier de vitesse automatique"
                P2.Text = "Frein à main"
                P3.Text = "Levier de vitesse manuelle"

            End If

            If (NbreTableauDeBord = 27) Then
                Image77.Visible = True
                Image77.BringToFront()
                Tampon2Solution.Text = "77"
                P1.Text = "Le moteur"
                P2.Text = "Le capot"
                P3.Text = "Le coffre"

            End If

            If (NbreTableauDeBord = 28) Then
                Image78.Visible = True
                Image78.BringToFront()
                Tampon2Solution.Text = "78"
                P1.Text = "Les pneus"
                P2.Text = "Les jantes"
                P3.Text = "Les roues"

            End If

            ' Draws 28 and 29 name the same three wheel parts, once in the plural with definite
            ' articles and once in the singular with indefinite articles, in a different order.
            If (NbreTableauDeBord = 29) Then
                Image79.Visible = True
                Image79.BringToFront()
                Tampon2Solution.Text = "79"
                P1.Text = "Une roue"
                P2.Text = "Une jante"
                P3.Text = "Un pneu"

            End If

            If (NbreTableauDeBord = 30) Then
                Image80.Visible = True
                Image80.BringToFront()
                Tampon2Solution.Text = "80"
                P1.Text = "Le radiateur"
                P2.Text = "Le filtre à air"
                P3.Text = "L'alternateur"

            End If

            If (NbreTableauDeBord = 31) Then
                Image81.Visible = True
                Image81.BringToFront()
                Tampon2Solution.Text = "81"
                P1.Text = "Le tuyau d'échappement"
                P2.Text = "Le réservoir"
                P3.Text = "Le carburant"

            End If

            If (NbreTableauDeBord = 32) Then
                Image82.Visible = True
                Image82.BringToFront()
                Tampon2Solution.Text = "82"
                P1.Text = "Débloquer le capot"
                P2.Text = "Débloquer le réservoir"
                P3.Text = "Débloquer le coffre"

            End If

            If (NbreTableauDeBord = 33) Then
                Image83.Visible = True
                Image83.BringToFront()
                Tampon2Solution.Text = "83"
                P1.Text = "Le rétroviseur interne"
                P2.Text = "Le rétroviseur externe"
                P3.Text = "Le pare brise"

            End If

            If (NbreTableauDeBord = 34) Then
                Image84.Visible = True
                Image84.BringToFront()
                Tampon2Solution.Text = "84"
                P1.Text = "Le rétroviseur externe"
                P2.Text = "Le rétroviseur interne"
                P3.Text = "Le miroir"

            End If

            ' Draw 35 sets exactly the labels of draw 33, in the same order. The two also share
            ' the statement, so Image85 versus Image83 and key "85" versus "83" are all that
            ' separate them.
            If (NbreTableauDeBord = 35) Then
                Image85.Visible = True
                Image85.BringToFront()
                Tampon2Solution.Text = "85"
                P1.Text = "Le rétroviseur interne"
                P2.Text = "Le rétroviseur externe"
                P3.Text = "Le pare brise"

            End If

            If (NbreTableauDeBord = 36) Then
                Image86.Visible = True
                Image86.BringToFront()
                Tampon2Solution.Text = "86"
                P1.Text = "Huile de direction"
                P2.Text = "Huile de frein"
                P3.Text = "Huile moteur"

            End If

            ' Draw 37 has the labels of draw 36 with P1 and P2 swapped; both keep "Huile moteur"
            ' in P3.
            If (NbreTableauDeBord = 37) Then
                Image87.Visible = True
                Image87.BringToFront()
                Tampon2Solution.Text = "87"
                P1.Text = "Huile de frein"
                P2.Text = "Huile de direction"
                P3.Text = "Huile moteur"

            End If

            If (NbreTableauDeBord = 38) Then
                Image88.Visible = True
                Image88.BringToFront()
                Tampon2Solution.Text = "88"
                P1.Text = "Jauger l'huile moteur"
                P2.Text = "Jauger l'huile de frein"
                P3.Text = "Jauger l'huile d'embrayage"

            End If

            ' Draw 39 has the labels of draw 38 with P1 and P2 swapped. Draw 40 then keeps "Jauger
            ' l'huile moteur" and "Jauger l'huile de frein" and adds a coolant check as P1.
            If (NbreTableauDeBord = 39) Then
                Image89.Visible = True
                Image89.BringToFront()
                Tampon2Solution.Text = "89"
                P1.Text = "Jauger l'huile de frein"
                P2.Text = "Jauger l'huile moteur"
                P3.Text = "Jauger l'huile d'embrayage"

            End If

            If (NbreTableauDeBord = 40) Then
                Image90.Visible = True
                Image90.BringToFront()
                Tampon2Solution.Text = "90"
                P1.Text = "Jauger le liquide de refroidissement"
                P2.Text = "Jauger l'huile moteur"
                P3.Text = "Jauger l'huile de frein"

            End If

            ' Draw 41 is the first warning-light question, using statement entry 41. From here to
            ' draw 70, each label describes a state the lit element might signal, and each branch
            ' still shows its picture, starting with Image91 here.
            If (NbreTableauDeBord = 41) Then
                Image91.Visible = True
                Image91.BringToFront()
                Tampon2Solution.Text = "91"
                P1.Text = "Les freins esont défectueux"
                P2.Text = "La bougie est défectueuse"
                P3.Text = "La batterie a un problème"

            End If

            If (NbreTableauDeBord = 42) Then
                Image92.Visible = True
                Image92.BringToFront()
                Tampon2Solution.Text = "92"
                P1.Text = "il signale une forte tension"
                P2.Text = "il signale une fuite d'eau"
                P3.Text = "il signale la pression d'huile moteur"

            End If

            If (NbreTableauDeBord = 43) Then
                Image93.Visible = True
                Image93.BringToFront()
                Tampon2Solution.Text = "93"
                P1.Text = "il signale la température d'huile de frein"
                P2.Text = "il signale la température d'huile moteur"
                P3.Text = "il signale la température du liquide de refroidissement"

            End If

            If (NbreTableauDeBord = 44) Then
                Image94.Visible = True
                Image94.BringToFront()
                Tampon2Solution.Text = "94"
                P1.Text = "il signale une défaillance des jantes"
                P2.Text = "il signale une défaillance des pneus"
                P3.Text = "il signale une défaillance des freins"

            End If

            If (NbreTableauDeBord = 45) Then
                Image95.Visible = True
                Image95.BringToFront()
                Tampon2Solution.Text = "95"
                P1.Text = "il signale une défaillance du volant"
                P2.Text = "il signale un problème des sièges"
                P3.Text = "il signale un problème de la ceinture de sécurité"

            End If

            If (NbreTableauDeBord = 46) Then
                Image96.Visible = True
                Image96.BringToFront()
                Tampon2Solution.Text = "96"
                P1.Text = "il indique une surchauffe du moteur"
                P2.Text = "il indique une surchauffe des freins"
                P3.Text = "il indique une surchauffe de l'eau"

            End If

            If (NbreTableauDeBord = 47) Then
                Image97.Visible = True
                Image97.BringToFront()
                Tampon2Solution.Text = "97"
                P1.Text = "Les feux de détresse sont allumés"
                P2.Text = "Les feux tricolores sont allumés"
                P3.Text = "Les feux de recul sont allumés"

            End If

            If (NbreTableauDeBord = 48) Then
                Image98.Visible = True
                Image98.BringToFront()
                Tampon2Solution.Text = "98"
                P1.Text = "Le frein de parking est serré ou mal déssérré"
                P2.Text = "Le frein de parking est bien déssérré"
                P3.Text = "Les freins sont défectueux"

            End If

            If (NbreTableauDeBord = 49) Then
                Image99.Visible = True
                Image99.BringToFront()
                Tampon2Solution.Text = "99"
                P1.Text = "La pression d'un des pneus est faible"
                P2.Text = "La pression d'un des pneus est forte"
                P3.Text = "La pression d'huile moteur est forte"

            End If

            ' At draw 50 the picture number and the key reach three digits: Image100 and "100".
            ' The rule is unchanged, 50 + 50, and it runs on to Image125 and "125" at draw 75.
            If (NbreTableauDeBord = 50) Then
                Image100.Visible = True
                Image100.BringToFront()
                Tampon2Solution.Text = "100"
                P1.Text = "Une portière est mal ou pas fermée"
                P2.Text = "Les portières sont bien fermées"
                P3.Text = "La voiture est automatique"

            End If

            If (NbreTableauDeBord = 51) Then
                Image101.Visible = True
                Image101.BringToFront()
                Tampon2Solution.Text = "101"
                P1.Text = "Le niveau d'huile de frein est bas"
                P2.Text = "Le niveau d'huile moteur est bas"
                P3.Text = "Le niveau d'huile moteur est haut"

            End If

            If (NbreTableauDeBord = 52) Then
                Image102.Visible = True
                Image102.BringToFront()
                Tampon2Solution.Text = "102"
                P1.Text = "L'une des ampoules est allumée"
                P2.Text = "L'une des ampoules est défaillante"
                P3.Text = "L'une des ampoules est éteinte"

            End If

            If (NbreTableauDeBord = 53) Then
                Image103.Visible = True
                Image103.BringToFront()
                Tampon2Solution.Text = "103"
                P1.Text = "Le système antiblocage des roues est bon"
                P2.Text = "Le système antiblocage des roues est défaillant"
                P3.Text = "Le système antilock des roues est défaillant"

            End If

            If (NbreTableauDeBord = 54) Then
                Image104.Visible = True
                Image104.BringToFront()
                Tampon2Solution.Text = "104"
                P1.Text = "Le système de gonflage est défaillant"
                P2.Text = "Le système airbag est défaillant"
                P3.Text = "Le système airbag est bon"

            End If

            If (NbreTableauDeBord = 55) Then
                Image105.Visible = True
                Image105.BringToFront()
                Tampon2Solution.Text = "105"
                P1.Text = "Le fonctionnement du système de désembuage avant"
                P2.Text = "Le fonctionnement du système de désembuage arrière"
                P3.Text = "Le système airbag est défaillant"

            End If

            If (NbreTableauDeBord = 56) Then
                Image106.Visible = True
                Image106.BringToFront()
                Tampon2Solution.Text = "106"
                P1.Text = "Le feu antibrouillard arrière est défaillant"
                P2.Text = "Le feu antibrouillard arrière est éteint"
                P3.Text = "Le feu antibrouillard arrière est allumé"

            End If

            If (NbreTableauDeBord = 57) Then
                Image107.Visible = True
                Image107.BringToFront()
                Tampon2Solution.Text = "107"
                P1.Text = "La défaillance du système d'assistance des freins"
                P2.Text = "La défaillance du système d'assistance de conduite"
                P3.Text = "La défaillance du système d'assistance de direction"

            End If

            If (NbreTableauDeBord = 58) Then
                Image108.Visible = True
                Image108.BringToFront()
                Tampon2Solution.Text = "108"
                P1.Text = "Le niveau de carburant bon"
                P2.Text = "Le système de carburant défectueux"
                P3.Text = "Le niveau de carburant bas"

            End If

            If (NbreTableauDeBord = 59) Then
                Image109.Visible = True
                Image109.BringToFront()
                Tampon2Solution.Text = "109"
                P1.Text = "La présence d'eau dans l'alternateur"
                P2.Text = "La présence d'eau dans le radiateur"
                P3.Text = "La présence d'eau dans le filtre à gazole"

            End If

            If (NbreTableauDeBord = 60) Then
                Image110.Visible = True
                Image110.BringToFront()
                Tampon2Solution.Text = "110"
                P1.Text = "Le moteur chauffe trop"
                P2.Text = "Le préchauffage est bon"
                P3.Text = "Le préchauffage n'est pas bon"

            End If

            If (NbreTableauDeBord = 61) Then
                Image111.Visible = True
                Image111.BringToFront()
                Tampon2Solution.Text = "111"
                P1.Text = "Le système de dépollution ne fonctionne pas correctement"
                P2.Text = "Le système de dépollution fonctionne parfaitement"
                P3.Text = "Le moteur est sale"

            End If

            If (NbreTableauDeBord = 62) Then
                Image112.Visible = True
                Image112.BringToFront()
                Tampon2Solution.Text = "112"
                P1.Text = "Le système antipatinage est défaillant"
                P2.Text = "Le système de freinage est défaillant"
                P3.Text = "Le système de freinage est bon"

            End If

            If (NbreTableauDeBord = 63) Then
                Image113.Visible = True
                Image113.BringToFront()
                Tampon2Solution.Text = "113"
                P1.Text = "Les plaquettes des freins avant sont usées"
                P2.Text = "Le système antipatinage est défaillant"
                P3.Text = "Le système des roues est défaillant"

            End If

            ' Draws 64 to 68 all keep "Les feux stop sont allumés" in P3 and change only P1 and
            ' P2. Each still shows its own picture, Image114 to Image118.
            If (NbreTableauDeBord = 64) Then
                Image114.Visible = True
                Image114.BringToFront()
                Tampon2Solution.Text = "114"
                P1.Text = "Les clignotants sont allumés"
                P2.Text = "Les feux de recul sont allumés"
                P3.Text = "Les feux stop sont allumés"

            End If

            If (NbreTableauDeBord = 65) Then
                Image115.Visible = True
                Image115.BringToFront()
                Tampon2Solution.Text = "115"
                P1.Text = "Les feux de croisement sont allumés"
                P2.Text = "Les feux de recul sont allumés"
                P3.Text = "Les feux stop sont allumés"

            End If

            If (NbreTableauDeBord = 66) Then
                Image116.Visible = True
                Image116.BringToFront()
                Tampon2Solution.Text = "116"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux de position sont allumés"
                P3.Text = "Les feux stop sont allumés"

            End If

            If (NbreTableauDeBord = 67) Then
                Image117.Visible = True
                Image117.BringToFront()
                Tampon2Solution.Text = "117"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux de route sont allumés"
                P3.Text = "Les feux stop sont allumés"

            End If

            If (NbreTableauDeBord = 68) Then
                Image118.Visible = True
                Image118.BringToFront()
                Tampon2Solution.Text = "118"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux antibrouillard avant sont allumés"
                P3.Text = "Les feux stop sont allumés"

            End If

            If (NbreTableauDeBord = 69) Then
                Image119.Visible = True
                Image119.BringToFront()
                Tampon2Solution.Text = "119"
                P1.Text = "Le véhicule est débloqué"
                P2.Text = "Le véhicule ne peut pas démarrer"
                P3.Text = "Le véhicule chauffe"

            End If

            If (NbreTableauDeBord = 70) Then
                Image120.Visible = True
                Image120.BringToFront()
                Tampon2Solution.Text = "120"
                P1.Text = "La pression des pneus est basse"
                P2.Text = "Le système des freins est défaillant"
                P3.Text = "l'une des ampoules est défectueuse"

            End If

            ' Draws 71 and 72 share their three labels, with P2 and P3 swapped. Draw 73 keeps two
            ' of those labels and adds an engine-heat reading, and draw 74 keeps only "Le compte
            ' tour".
            If (NbreTableauDeBord = 71) Then
                Image121.Visible = True
                Image121.BringToFront()
                Tampon2Solution.Text = "121"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le tachymètre"
                P3.Text = "Le compte tour"

            End If

            If (NbreTableauDeBord = 72) Then
                Image122.Visible = True
                Image122.BringToFront()
                Tampon2Solution.Text = "122"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le compte tour"
                P3.Text = "Le tachymètre"

            End If

            If (NbreTableauDeBord = 73) Then
                Image123.Visible = True
                Image123.BringToFront()
                Tampon2Solution.Text = "123"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le compte tour"
                P3.Text = "Le niveau de chauffage du moteur"

            End If

            If (NbreTableauDeBord = 74) Then
                Image124.Visible = True
                Image124.BringToFront()
                Tampon2Solution.Text = "124"
                P1.Text = "Le niveau de chauffage du moteur"
                P2.Text = "Le compte tour"
                P3.Text = "Le tableau de bord"

            End If

            ' Draw 75 is the last draw that shows a picture (Image125, key "125"). Its labels are
            ' "Impossible" plus a true/false pair, answering the battery statement at entry 75.
            If (NbreTableauDeBord = 75) Then
                Image125.Visible = True
                Image125.BringToFront()
                Tampon2Solution.Text = "125"
                P1.Text = "Impossible"
                P2.Text = "Faux"
                P3.Text = "Vrai"

            End If

            If (NbreTableauDeBord = 76) Then
                ' From draw 76 on the questions are text only. No picture control is made visible,
                ' and the key keeps the + 50 rule (76 → "126").
                Tampon2Solution.Text = "126"
                P1.Text = "Les roues – le capot  –  la plaque d’immatriculation"
                P2.Text = "Phare – le calandre – le tachymètre"
                P3.Text = "Enjoliveur  –  bouche d’aération – essuie glace"

            End If

            ' Draw 77 is text only, like every draw from 76 to 115. Nothing is brought to front
            ' here, so a picture left visible by an earlier question keeps whatever place it had
            ' on the form.
            If (NbreTableauDeBord = 77) Then
                Tampon2Solution.Text = "127"
                P1.Text = "Le tableau de bord  -  les pédales – la colonne direction"
                P2.Text = "Les portes  –  les phares  –  la boîte à gants"
                P3.Text = "Commande de chauffage  -  poignet de porte – miroir"

            End If

            ' Draw 78 offers three counts. The labels are digit strings and are shown as they are;
            ' the key is still "128", the draw plus 50, not one of these digits.
            If (NbreTableauDeBord = 78) Then
                Tampon2Solution.Text = "128"
                P1.Text = "5"
                P2.Text = "2"
                P3.Text = "1"

            End If

            ' Draws 79 to 81 ask about the colours of different kinds of lights. Keys run from
            ' "129" to "131" by the draw-plus-50 rule.
            If (NbreTableauDeBord = 79) Then
                Tampon2Solution.Text = "129"
                P1.Text = "Rouge"
                P2.Text = "Orange"
                P3.Text = "Jaune"

            End If

            ' In draw 80, P1 refers to the two labels that follow it. Reordering P2 and P3 keeps
            ' its meaning, but moving that text out of P1 would not.
            If (NbreTableauDeBord = 80) Then
                Tampon2Solution.Text = "130"
                P1.Text = "Tout ce sui suit"
                P2.Text = "Rouge"
                P3.Text = "Orange "

            End If

            ' In draw 81, P3 "Les deux" refers to P1 and P2, so those two labels must stay in
            ' their slots for the third choice to keep its meaning.
            If (NbreTableauDeBord = 81) Then
                Tampon2Solution.Text = "131"
                P1.Text = "Rouge – orange – verte – bleue "
                P2.Text = "Bleue – verte - orange"
                P3.Text = "Les deux"

            End If

            ' Draws 82 and 83 both offer "S’arrêter" and "Continuer", swapped between P1 and P2,
            ' and each adds a different third label ("Ralentir" and then "Stationner").
            If (NbreTableauDeBord = 82) Then
                Tampon2Solution.Text = "132"
                P1.Text = "S’arrêter"
                P2.Text = "Continuer"
                P3.Text = "Ralentir"

            End If

            If (NbreTableauDeBord = 83) Then
                Tampon2Solution.Text = "133"
                P1.Text = "Continuer"
                P2.Text = "S’arrêter"
                P3.Text = "Stationner"

            End If

            ' Draws 84 and 85 share "Lumineux", "A aiguille" and "Les deux". P1 and P2 swap
            ' between them, and "Les deux" stays in P3 because it refers to those two.
            If (NbreTableauDeBord = 84) Then
                Tampon2Solution.Text = "134"
                P1.Text = "Lumineux"
                P2.Text = "A aiguille"
                P3.Text = "Les deux"

            End If

            If (NbreTableauDeBord = 85) Then
                Tampon2Solution.Text = "135"
                P1.Text = "A aiguille"
                P2.Text = "Lumineux"
                P3.Text = "Les deux"

            End If

            ' Draw 86 offers three measures that differ only in unit or digits. Each is a separate
            ' string, so any edit changes what the question asks the learner to tell apart.
            If (NbreTableauDeBord = 86) Then
                Tampon2Solution.Text = "136"
                P1.Text = "1.6mm"
                P2.Text = "1.6cm"
                P3.Text = "1.66mm"

            End If

            If (NbreTableauDeBord = 87) Then
                Tampon2Solution.Text = "137"
                P1.Text = "Au fuite ou dépôt d’huile sous le moteur"
                P2.Text = "Au niveau d’huile dans le moteur"
                P3.Text = "Au niveau de liquide de refroidissement"

            End If

            If (NbreTableauDeBord = 88) Then
                Tampon2Solution.Text = "138"
                P1.Text = "Niveau du liquide de la batterie et son état"
                P2.Text = "Au fuite d’huile sous la boite de vitesse"
                P3.Text = "Fuite carburant sous le réservoir"

            End If

            ' In draw 89, P1 "Tout ce qui suit" covers the two labels after it. Its key, "139", is
            ' 89 + 50.
            If (NbreTableauDeBord = 89) Then
                Tampon2Solution.Text = "139"
                P1.Text = "Tout ce qui suit"
                P2.Text = "Fonctionnement des indicateurs de changement de direction"
                P3.Text = "La température du moteur  qui est de 20 000°c"

            End If

            ' Draws 90 and 91 give speed ranges as text. Key "140" is 90 + 50 and "141" is 91 +
            ' 50.
            If (NbreTableauDeBord = 90) Then
                Tampon2Solution.Text = "140"
                P1.Text = "0-20km/h"
                P2.Text = "40-80km/h"
                P3.Text = "20-40km/h"

            End If

            If (NbreTableauDeBord = 91) Then
                Tampon2Solution.Text = "141"
                P1.Text = "60-80km/h"
                P2.Text = "0-20km/h"
                P3.Text = "40-60km/h"

            End If

            ' Draws 92 to 94 give replacement intervals as text labels. Their keys are "142" to
            ' "144".
            If (NbreTableauDeBord = 92) Then
                Tampon2Solution.Text = "142"
                P1.Text = "20.000km"
                P2.Text = "10.000km"
                P3.Text = "2.000km"

            End If

            If (NbreTableauDeBord = 93) Then
                Tampon2Solution.Text = "143"
                P1.Text = "15.000km"
                P2.Text = "30.000km"
                P3.Text = "7.000km"

            End If

            If (NbreTableauDeBord = 94) Then
                Tampon2Solution.Text = "144"
                P1.Text = "1 an"
                P2.Text = "3 ans"
                P3.Text = "2 ans"

            End If

            If (NbreTableauDeBord = 95) Then
                Tampon2Solution.Text = "145"
                P1.Text = "Tout ce qui précède"
                P2.Text = "La mauvaise adaptation des vitesses à l’allure"
                P3.Text = "Le sous-gonflage des roues"

            End If

            If (NbreTableauDeBord = 96) Then
                Tampon2Solution.Text = "146"
                P1.Text = "Tout ce qui précède"
                P2.Text = "La ceinture de sécurité "
                P3.Text = "Le climatiseur"

            End If

            If (NbreTableauDeBord = 97) Then
                Tampon2Solution.Text = "147"
                P1.Text = "Rouler"
                P2.Text = "Aller au garage "
                P3.Text = "S’arrêter"

            End If

            ' Draws 98, 99 and 104 open with "Vrai" and "Faux" in P1 and P2. Draw 98 ends with "ça
            ' dépend", while 99 and 104 end with "Autre".
            If (NbreTableauDeBord = 98) Then
                Tampon2Solution.Text = "148"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"

            End If

            If (NbreTableauDeBord = 99) Then
                Tampon2Solution.Text = "149"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Autre"

            End If

            ' Draw 100 keeps the draw-plus-50 rule for its key, "150", even though there is no
            ' picture numbered 150.
            If (NbreTableauDeBord = 100) Then
                Tampon2Solution.Text = "150"
                P1.Text = "Feu de position"
                P2.Text = "Feu de recul"
                P3.Text = "Feu de route"

            End If

            If (NbreTableauDeBord = 101) Then
                Tampon2Solution.Text = "151"
                P1.Text = "Détresse"
                P2.Text = "Position"
                P3.Text = "Croissement"

            End If

            If (NbreTableauDeBord = 102) Then
                Tampon2Solution.Text = "152"
                P1.Text = "Le feu de position"
                P2.Text = "Le feu de croissement"
                P3.Text = "Le feu de rencontre"

            End If

            If (NbreTableauDeBord = 103) Then
                Tampon2Solution.Text = "153"
                P1.Text = "Les feux de recul"
                P2.Text = "Les feux stops"
                P3.Text = "Les feux de freins"

            End If

            If (NbreTableauDeBord = 104) Then
                Tampon2Solution.Text = "154"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Autre"

            End If

            If (NbreTableauDeBord = 105) Then
                Tampon2Solution.Text = "155"
                P1.Text = "Je m’arrête"
                P2.Text = "Je continue"
                P3.Text = "Je mets les feux de détresse"

            End If

            ' Draws 106 to 112 each ask for a replacement delay. Their labels come from a small
            ' set of durations, and several branches reuse the same set.
            If (NbreTableauDeBord = 106) Then
                Tampon2Solution.Text = "156"
                P1.Text = "1 an"
                P2.Text = "8 mois"
                P3.Text = "6 mois"

            End If

            If (NbreTableauDeBord = 107) Then
                Tampon2Solution.Text = "157"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an "

            End If

            ' Draw 108 sets exactly the labels of draw 107, trailing spaces included. Only the
            ' statement and the key ("158" versus "157") differ.
            If (NbreTableauDeBord = 108) Then
                Tampon2Solution.Text = "158"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an "

            End If

            If (NbreTableauDeBord = 109) Then
                Tampon2Solution.Text = "159"
                P1.Text = "8 mois "
                P2.Text = "1 an "
                P3.Text = "2 ans "

            End If

            If (NbreTableauDeBord = 110) Then
                Tampon2Solution.Text = "160"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"

            End If

            If (NbreTableauDeBord = 111) Then
                Tampon2Solution.Text = "161"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"

            End If

            ' Draws 110, 111 and 112 set the same three labels. The statement and the keys "160",
            ' "161" and "162" are what change between them.
            If (NbreTableauDeBord = 112) Then
                Tampon2Solution.Text = "162"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"

            End If

            If (NbreTableauDeBord = 113) Then
                Tampon2Solution.Text = "163"
                P1.Text = "10.000km "
                P2.Text = "20.000km "
                P3.Text = "60.000km "

            End If

            If (NbreTableauDeBord = 114) Then
                Tampon2Solution.Text = "164"
                P1.Text = "5 ans "
                P2.Text = "1 an "
                P3.Text = "2 ans "

            End If

            ' Draw 115 is the top of the draw range, and its key "165" is 115 + 50. P3 "Tout ce
            ' qui précède" covers P1 and P2, so those must stay above it.
            If (NbreTableauDeBord = 115) Then
                Tampon2Solution.Text = "165"
                P1.Text = "La vitesse - les coups d’accélération brusque"
                P2.Text = "La résistance  de l’air - le sous-gonflage des roues"
                P3.Text = "Tout ce qui précède"

            End If

        End If

        '####################################################################
        'Panneaux de signalisation
        '####################################################################
        If (ChoixCours.SelectedIndex = 2) Then
            'Déclaration des variables
            Dim NbrePanneaux As Integer
            ' 101 slots, indexes 0 to 100. Entries 0 to 50 are filled.
            Dim ConsignePanneaux As String() = New String(100) {}
            ' As in the dashboard block, only slots 0 to 4 of the solution array are written. The
            ' key for the drawn sign comes from its branch, written to Tampon2Solution, not from
            ' this array.
            Dim SolutionPanneaux As String() = New String(100) {}

            ' NbrePanneaux is still 0 here, so the + k offsets are plain indexes. The draw comes
            ' after.
            ConsignePanneaux(NbrePanneaux + 0) = "Que signifie ce panneau :"
            ' Entries 0 to 15 and 22 to 50 share this statement, so for them the picture is what
            ' distinguishes one question from another. The branch for each draw sets that picture.
            ConsignePanneaux(NbrePanneaux + 1) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 2) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 3) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 4) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 5) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 6) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 7) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 8) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 9) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 10) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 11) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 12) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 13) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 14) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 15) = "Que signifie ce panneau :"
            ' Entries 16 and 17 state an obligation sign, 18 and 19 a danger sign, and 20 and 21 a
            ' prohibition sign. Each has its own picture, Image16 to Image21, so two entries with
            ' the same statement still show different signs.
            ConsignePanneaux(NbrePanneaux + 16) = "Ceci est un panneau d'obligation :"
            ConsignePanneaux(NbrePanneaux + 17) = "Ceci est un panneau d'obligation :"
            ConsignePanneaux(NbrePanneaux + 18) = "Ceci est un panneau de danger :"
            ConsignePanneaux(NbrePanneaux + 19) = "Ceci est un panneau de danger :"
            ConsignePanneaux(NbrePanneaux + 20) = "Ceci est un panneau d'interdiction :"
            ConsignePanneaux(NbrePanneaux + 21) = "Ceci est un panneau d'interdiction  :"
            ConsignePanneaux(NbrePanneaux + 22) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 23) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 24) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 25) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 26) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 27) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 28) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 29) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 30) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 31) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 32) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 33) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 34) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 35) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 36) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 37) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 38) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 39) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 40) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 41) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 42) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 43) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 44) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 45) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 46) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 47) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 48) = "Que signifie ce panneau :"
            ConsignePanneaux(NbrePanneaux + 49) = "Que signifie ce panneau :"
            ' Entry 50 is the last one filled and the top of the draw range (multiplier 50). Slots
            ' 51 to 100 stay Nothing. A sign added at 51 would also need the multiplier raised and
            ' a branch testing for 51.
            ConsignePanneaux(NbrePanneaux + 50) = "Que signifie ce panneau :"

            ' Same five assignments as in the other blocks: slot k holds the text of k + 1, so
            ' slot 0 holds "1" and slot 4 holds "5".
            SolutionPanneaux(NbrePanneaux + 0) = "1"
            SolutionPanneaux(NbrePanneaux + 1) = "2"
            SolutionPanneaux(NbrePanneaux + 2) = "3"
            SolutionPanneaux(NbrePanneaux + 3) = "4"
            SolutionPanneaux(NbrePanneaux + 4) = "5"

            'Génération aléatoire
            Randomize()
            ' Same scheme as the dashboard topic: Int(50 * Rnd()) is 0..49, so the draw gives
            ' 1..50 and never 0.
            NbrePanneaux = CInt(Int((50 * Rnd()) + 0) + 1)

            'Effacement de l'Image et des textes qui informent de la réponse
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False

            ' Every draw from 1 to 50 has a branch below, so Tampon2Solution is always refilled
            ' after this clearing and never stays empty once a sign has been drawn.
            Tampon1Solution.Text = ""
            Tampon2Solution.Text = ""

            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False

            Enonce.Visible = True
            masquer.Visible = False
            gains.Visible = False

            Timer1.Start()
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

            'Mise en place de l'énoncé
            Enonce.Text = ConsignePanneaux(NbrePanneaux)

            'Mise en place des choix
            If (NbrePanneaux = 1) Then
                ' In this topic the draw number, the picture control and the key are the same
                ' number. Draw 1 shows Image1 and stores "1", up to draw 50 with Image50 and "50".
                Image1.Visible = True
                Image1.BringToFront()
                Tampon2Solution.Text = "1"
                ' Draw 1's labels pair obligation, danger and prohibition with the same turn. The
                ' three sentences differ by one word each, so the picture in Image1 is what tells
                ' them apart.
                P1.Text = "Obligation de tourner à gauche"
                P2.Text = "Danger de tourner à gauche"
                P3.Text = "Interdiction de tourner à gauche"

            End If

            If (NbrePanneaux = 2) Then
                Image2.Visible = True
                Image2.BringToFront()
                Tampon2Solution.Text = "2"
                P1.Text = "Interdiction de tourner à droite"
                P2.Text = "Obligation de tourner à droite"
                P3.Text = "Interdiction de tourner à gauche"

            End If

            If (NbrePanneaux = 3) Then
                Image3.Visible = True
                Image3.BringToFront()
                Tampon2Solution.Text = "3"
                P1.Text = "Obligation de contourner par la droite"
                P2.Text = "Obligation de tourner à droite"
                P3.Text = "Interdiction de tourner à gauche"

            End If

            ' Draw 4 keeps the first two labels of draw 3 and changes only P3, from a prohibition
            ' to a second "contourner" obligation.
            If (NbrePanneaux = 4) Then
                Image4.Visible = True
                Image4.BringToFront()
                Tampon2Solution.Text = "4"
                P1.Text = "Obligation de contourner par la droite"
                P2.Text = "Obligation de tourner à droite"
                P3.Text = "Obligation de contourner par la gauche"

            End If

            If (NbrePanneaux = 5) Then
                Image5.Visible = True
                Image5.BringToFront()
                Tampon2Solution.Text = "5"
                P1.Text = "Obligation de tourner à gauche à la prochaine intersection"
                P2.Text = "Interdiction de tourner à droite"
                P3.Text = "Obligation de contourner par la gauche"

            End If

            ' Draws 5 and 6 differ only in the direction named in P1; P2 and P3 are identical.
            ' Image5 and Image6 carry the difference on screen.
            If (NbrePanneaux = 6) Then
                Image6.Visible = True
                Image6.BringToFront()
                Tampon2Solution.Text = "6"
                P1.Text = "Obligation de tourner à droite à la prochaine intersection"
                P2.Text = "Interdiction de tourner à droite"
                P3.Text = "Obligation de contourner par la gauche"

            End If

            ' Draws 7, 8 and 9 keep the same P1 and vary the other two labels, each showing its
            ' own picture from Image7 to Image9.
            If (NbrePanneaux = 7) Then
                Image7.Visible = True
                Image7.BringToFront()
                Tampon2Solution.Text = "7"
                P1.Text = "Obligation de tourner à droite à la prochaine intersection"
                P2.Text = "Interdiction de tourner à droite"
                P3.Text = "Obligation d'aller tout droit ou tourner à droite"

            End If

            If (NbrePanneaux = 8) Then
                Image8.Visible = True
                Image8.BringToFront()
                Tampon2Solution.Text = "8"
                P1.Text = "Obligation de tourner à droite à la prochaine intersection"
                P2.Text = "Obligation d'aller tout droit ou tourner à gauche"
                P3.Text = "Interdiction de tourner à gauche"

            End If

            If (NbrePanneaux = 9) Then
                Image9.Visible = True
                Image9.BringToFront()
                Tampon2Solution.Text = "9"
                P1.Text = "Obligation de tourner à droite à la prochaine intersection"
                P2.Text = "Obligation d'aller à droite ou à gauche"
                P3.Text = "Interdiction de tourner à gauche"

            End If

            ' Draws 10 and 12 both mention 30 km/h. Draw 12's labels add "Fin" and "plus de", and
            ' the pictures Image10 and Image12 separate the two questions.
            If (NbrePanneaux = 10) Then
                Image10.Visible = True
                Image10.BringToFront()
                Tampon2Solution.Text = "10"
                P1.Text = "Obligation de rouler au-moins à 30km/h"
                P2.Text = "Interdiction de rouler au-moins à 30km/h"
                P3.Text = "Intersection à 30m"

            End If

            If (NbrePanneaux = 11) Then
                Image11.Visible = True
                Image11.BringToFront()
                Tampon2Solution.Text = "11"
                P1.Text = "Obligation d'aller tout droit"
                P2.Text = "Interdiction d'aller tout droit"
                P3.Text = "Obligation de tourner"

            End If

            If (NbrePanneaux = 12) Then
                Image12.Visible = True
                Image12.BringToFront()
                Tampon2Solution.Text = "12"
                P1.Text = "Fin obligation de rouler au-moins à 30km/h"
                P2.Text = "Obligation de rouler au-moins à 30km/h"
                P3.Text = "Intersection à plus de 30m"

            End If

            ' Draws 13, 14 and 15 follow one layout: the end of a reserved way in P1, its start in
            ' P2 and an obligation for its users in P3.
            If (NbrePanneaux = 13) Then
                Image13.Visible = True
                Image13.BringToFront()
                Tampon2Solution.Text = "13"
                P1.Text = "Sortir d'aire piétonne"
                P2.Text = "Entrée d'aire piétonne"
                P3.Text = "Obliger aux piétons de circuler"

            End If

            If (NbrePanneaux = 14) Then
                Image14.Visible = True
                Image14.BringToFront()
                Tampon2Solution.Text = "14"
                P1.Text = "Fin de chemin obligatoire pour cavaliers"
                P2.Text = "Chemin obligatoire pour cavaliers"
                P3.Text = "Obliger aux cavaliers de circuler"

            End If

            If (NbrePanneaux = 15) Then
                Image15.Visible = True
                Image15.BringToFront()
                Tampon2Solution.Text = "15"
                P1.Text = "Fin de piste ou de bande cyclable"
                P2.Text = "Piste ou de bande cyclable"
                P3.Text = "Obliger aux cyclistes de circuler"

            End If

            ' Draws 16 to 21 state a sign class in the statement ("Ceci est un panneau
            ' d'obligation :" and the like). The choices are therefore true/false plus a third
            ' "neither" option, in an order that varies per question.
            If (NbrePanneaux = 16) Then
                Image16.Visible = True
                Image16.BringToFront()
                Tampon2Solution.Text = "16"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Rien des deux"

            End If

            ' Draw 17 places "Vrai" in P3 and shortens the third option to "Rien". Across draws 16
            ' to 21, "Vrai" sits in P2, P3, P2, P2, P1 and P1.
            If (NbrePanneaux = 17) Then
                Image17.Visible = True
                Image17.BringToFront()
                Tampon2Solution.Text = "17"
                P1.Text = "Faux"
                P2.Text = "Rien"
                P3.Text = "Vrai"

            End If

            If (NbrePanneaux = 18) Then
                Image18.Visible = True
                Image18.BringToFront()
                Tampon2Solution.Text = "18"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Rien des deux"

            End If

            If (NbrePanneaux = 19) Then
                Image19.Visible = True
                Image19.BringToFront()
                Tampon2Solution.Text = "19"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Rien des deux"

            End If

            If (NbrePanneaux = 20) Then
                Image20.Visible = True
                Image20.BringToFront()
                Tampon2Solution.Text = "20"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Rien des deux"

            End If

            If (NbrePanneaux = 21) Then
                Image21.Visible = True
                Image21.BringToFront()
                Tampon2Solution.Text = "21"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Rien des deux"

            End If

            ' Draws 22 to 25 follow one layout: P1 a dangerous bend, P2 a simple bend and P3 a
            ' turning instruction. Only the direction words change between them.
            If (NbrePanneaux = 22) Then
                Image22.Visible = True
                Image22.BringToFront()
                Tampon2Solution.Text = "22"
                P1.Text = "Virage dangereux à droite"
                P2.Text = "Simple virage à droite"
                P3.Text = "Au virage tourner à droite"

            End If

            If (NbrePanneaux = 23) Then
                Image23.Visible = True
                Image23.BringToFront()
                Tampon2Solution.Text = "23"
                P1.Text = "Virage dangereux à gauche"
                P2.Text = "Simple virage à gauche"
                P3.Text = "Au virage tourner à gauche"

            End If

            If (NbrePanneaux = 24) Then
                Image24.Visible = True
                Image24.BringToFront()
                Tampon2Solution.Text = "24"
                P1.Text = "Virage dangereux à droite puis à gauche"
                P2.Text = "Simple virage à droite puis à gauche"
                P3.Text = "Au virage tourner à droite puis à gauche"

            End If

            If (NbrePanneaux = 25) Then
                Image25.Visible = True
                Image25.BringToFront()
                Tampon2Solution.Text = "25"
                P1.Text = "Virage dangereux à gauche puis à droite"
                P2.Text = "Simple virage à gauche puis à droite"
                P3.Text = "Au virage tourner à gauche puis à droite"

            End If

            If (NbrePanneaux = 26) Then
                Image26.Visible = True
                Image26.BringToFront()
                Tampon2Solution.Text = "26"
                P1.Text = "Route rétrécie"
                P2.Text = "Route barrée"
                P3.Text = "Route pointue"

            End If

            If (NbrePanneaux = 27) Then
                Image27.Visible = True
                Image27.BringToFront()
                Tampon2Solution.Text = "27"
                P1.Text = "Route rétrécie vers la droite"
                P2.Text = "Route rétrécie vers la gauche"
                P3.Text = "Route supprimer"

            End If

            If (NbrePanneaux = 28) Then
                Image28.Visible = True
                Image28.BringToFront()
                Tampon2Solution.Text = "28"
                P1.Text = "Attention caillaisse"
                P2.Text = "Attention Ralentisseur"
                P3.Text = "Attention Dos d'âne"

            End If

            ' Draw 29 has the labels of draw 28 with P2 and P3 swapped. Image29 and key "29" keep
            ' it apart from draw 28.
            If (NbrePanneaux = 29) Then
                Image29.Visible = True
                Image29.BringToFront()
                Tampon2Solution.Text = "29"
                P1.Text = "Attention caillaisse"
                P2.Text = "Attention Dos d'âne"
                P3.Text = "Attention Ralentisseur"

            End If

            If (NbrePanneaux = 30) Then
                Image30.Visible = True
                Image30.BringToFront()
                Tampon2Solution.Text = "30"
                P1.Text = "Attention colline dangereuse"
                P2.Text = "Attention Route coupée"
                P3.Text = "Attention Route glissante"

            End If

            ' Draw 31 reuses the labels of draw 27 with P2 and P3 swapped. Draws 26, 27 and 31 all
            ' deal with a narrowing road, each with its own picture.
            If (NbrePanneaux = 31) Then
                Image31.Visible = True
                Image31.BringToFront()
                Tampon2Solution.Text = "31"
                P1.Text = "Route rétrécie vers la droite"
                P2.Text = "Route supprimer"
                P3.Text = "Route rétrécie vers la gauche"

            End If

            If (NbrePanneaux = 32) Then
                Image32.Visible = True
                Image32.BringToFront()
                Tampon2Solution.Text = "32"
                P1.Text = "Passage pour élève"
                P2.Text = "Passage pour voiture"
                P3.Text = "Passage pour piétons"

            End If

            If (NbrePanneaux = 33) Then
                Image33.Visible = True
                Image33.BringToFront()
                Tampon2Solution.Text = "33"
                P1.Text = "Attention passage pour parents et enfants"
                P2.Text = "Attention endroit fréquenté par les enfants"
                P3.Text = "Attention passage pour piétons"

            End If

            If (NbrePanneaux = 34) Then
                Image34.Visible = True
                Image34.BringToFront()
                Tampon2Solution.Text = "34"
                P1.Text = "Attention barrière pour élevage"
                P2.Text = "Attention passage à fonctionnement manuel"
                P3.Text = "Attention route barrée"

            End If

            If (NbrePanneaux = 35) Then
                Image35.Visible = True
                Image35.BringToFront()
                Tampon2Solution.Text = "35"
                P1.Text = "Attention passage à niveau"
                P2.Text = "Attention passage à niveau sans barrière"
                P3.Text = "Attention passage de train"

            End If

            If (NbrePanneaux = 36) Then
                Image36.Visible = True
                Image36.BringToFront()
                Tampon2Solution.Text = "36"
                P1.Text = "Pas de danger"
                P2.Text = "Danger pouvant être précisé ou non"
                P3.Text = "Pas de risque"

            End If

            If (NbrePanneaux = 37) Then
                Image37.Visible = True
                Image37.BringToFront()
                Tampon2Solution.Text = "37"
                P1.Text = "Intersection de deux routes secondaires"
                P2.Text = "Intersection où vous êtes prioritaire"
                P3.Text = "Intersection de deux routes à grande circulation"

            End If

            If (NbrePanneaux = 38) Then
                Image38.Visible = True
                Image38.BringToFront()
                Tampon2Solution.Text = "38"
                P1.Text = "Interdit de doubler les véhicules"
                P2.Text = "Avoir la priorité par rapport au sens inverse"
                P3.Text = "Céder le passage à la circulation en sens inverse"

            End If

            If (NbrePanneaux = 39) Then
                Image39.Visible = True
                Image39.BringToFront()
                Tampon2Solution.Text = "39"
                P1.Text = "Sens de rotation"
                P2.Text = "Sens autoriser"
                P3.Text = "Sens interdit"

            End If

            If (NbrePanneaux = 40) Then
                Image40.Visible = True
                Image40.BringToFront()
                Tampon2Solution.Text = "40"
                P1.Text = "Interdit de tourner au rond point"
                P2.Text = "Circulation autorisée à tout véhicule dans les deux sens"
                P3.Text = "Circulation interdit à tout véhicule dans les deux sens"

            End If

            If (NbrePanneaux = 41) Then
                Image41.Visible = True
                Image41.BringToFront()
                Tampon2Solution.Text = "41"
                P1.Text = "Céder passage au transport de marchandises"
                P2.Text = "Priorité au transport de marchandises"
                P3.Text = "Interdiction au transport de marchandises de dépasser"

            End If

            If (NbrePanneaux = 42) Then
                Image42.Visible = True
                Image42.BringToFront()
                Tampon2Solution.Text = "42"
                P1.Text = "Priorité aux véhicules à moteur"
                P2.Text = "Accès autorisé aux véhicules à moteur"
                P3.Text = "Accès interdit aux véhicules à moteur"

            End If

            If (NbrePanneaux = 43) Then
                Image43.Visible = True
                Image43.BringToFront()
                Tampon2Solution.Text = "43"
                P1.Text = "Accès interdit aux piétons"
                P2.Text = "Accès autorisé aux piétons"
                P3.Text = "Interdit de marcher ici"

            End If

            ' Draws 44 and 45 share P3 ("Arrêt interdit et stationnement autorisé") and differ in
            ' the first two labels, so the picture decides between stop and parking.
            If (NbrePanneaux = 44) Then
                Image44.Visible = True
                Image44.BringToFront()
                Tampon2Solution.Text = "44"
                P1.Text = "Arrêt et stationnement interdits"
                P2.Text = "Arrêt et stationnement autorisés"
                P3.Text = "Arrêt interdit et stationnement autorisé"

            End If

            If (NbrePanneaux = 45) Then
                Image45.Visible = True
                Image45.BringToFront()
                Tampon2Solution.Text = "45"
                P1.Text = "Stationnement interdit"
                P2.Text = "Arrêt interdit"
                P3.Text = "Arrêt interdit et stationnement autorisé"

            End If

            If (NbrePanneaux = 46) Then
                Image46.Visible = True
                Image46.BringToFront()
                Tampon2Solution.Text = "46"
                P1.Text = "Limitation de vitesse à 70km/h"
                P2.Text = "Limitation de vitesse sur 70km"
                P3.Text = "Limitation de vitesse à plus de 70km/h"

            End If

            ' Draws 47, 48 and 49 use one sentence about length, width and height. Only the limit
            ' (10 m, 3,5 m or 2,5 m) and the slot order change; draw 48 moves height to P2.
            If (NbrePanneaux = 47) Then
                Image47.Visible = True
                Image47.BringToFront()
                Tampon2Solution.Text = "47"
                P1.Text = "Accès interdit aux véhicules long de plus de 10m"
                P2.Text = "Accès interdit aux véhicules large de plus de 10m"
                P3.Text = "Accès interdit aux véhicules haut de plus de 10m"

            End If

            If (NbrePanneaux = 48) Then
                Image48.Visible = True
                Image48.BringToFront()
                Tampon2Solution.Text = "48"
                P1.Text = "Accès interdit aux véhicules long de plus de 3,5m"
                P2.Text = "Accès interdit aux véhicules haut  de plus de 3,5m"
                P3.Text = "Accès interdit aux véhicules large de plus de 3,5m"

            End If

            If (NbrePanneaux = 49) Then
                Image49.Visible = True
                Image49.BringToFront()
                Tampon2Solution.Text = "49"
                P1.Text = "Accès interdit aux véhicules long de plus de 2,5m"
                P2.Text = "Accès interdit aux véhicules large de plus de 2,5m"
                P3.Text = "Accès interdit aux véhicules haut de plus de 2,5m"

            End If

            ' Draw 50 is the top of the draw range. Image1 to Image50 belong to this topic, while
            ' Image51 to Image125 belong to the dashboard topic and the index 8 block, so the two
            ' picture sets never overlap.
            If (NbrePanneaux = 50) Then
                Image50.Visible = True
                Image50.BringToFront()
                Tampon2Solution.Text = "50"
                P1.Text = "Interdiction de tourner à droite"
                P2.Text = "Interdiction de faire demi-tour"
                P3.Text = "Interdiction de tourner à gauche"

            End If

        End If

        'Partie: Operation de voiture 

        If ChoixCours.SelectedIndex = 3 Then

            ' Declared without a value, so it starts at 0, and each + k fill below lands on index
            ' k.
            Dim NbreManoeuvre As Integer
            ' 101 slots, indexes 0 to 100. Entries 1 to 20 are filled.
            Dim ConsigneManoeuvre As String() = New String(100) {}
            ' SolutionManoeuvre is written from slot 0 while the statements start at slot 1. Slot
            ' k of this array therefore holds "k + 1": slot 0 holds "1" and slot 4 holds "5".
            Dim SolutionManoeuvre As String() = New String(100) {}

            ' Filling starts at + 1, so index 0 stays Nothing. The draw below adds 1 and never
            ' selects it.
            ConsigneManoeuvre(NbreManoeuvre + 1) = "Une bonne position des mains au volant doit être :"
            ConsigneManoeuvre(NbreManoeuvre + 2) = "Pour faire une marche arrière, la main au volant doit montrer : "
            ConsigneManoeuvre(NbreManoeuvre + 3) = "Pour faire une marche arrière, le chauffeur doit être :"
            ConsigneManoeuvre(NbreManoeuvre + 4) = "La pédale d’embrayage est située : "
            ConsigneManoeuvre(NbreManoeuvre + 5) = "La pédale d’embrayage sert : "
            ConsigneManoeuvre(NbreManoeuvre + 6) = "La pédale de frein sert :"
            ConsigneManoeuvre(NbreManoeuvre + 7) = "La vitesse pour déplacer un véhicule est la : "
            ConsigneManoeuvre(NbreManoeuvre + 8) = "La pédale d’accélération est située :"
            ConsigneManoeuvre(NbreManoeuvre + 9) = "Patiner c’est : "
            ConsigneManoeuvre(NbreManoeuvre + 10) = "Embrayer c’est :"
            ConsigneManoeuvre(NbreManoeuvre + 11) = "Un arrêt est :"
            ConsigneManoeuvre(NbreManoeuvre + 12) = "Faire un arrêt c’est : "
            ConsigneManoeuvre(NbreManoeuvre + 13) = "Marquer un temps d’arrêt c’est:"
            ConsigneManoeuvre(NbreManoeuvre + 14) = "Pendant le freinage les éléments suivant sont directement impliqués : "
            ConsigneManoeuvre(NbreManoeuvre + 15) = "Le frein moteur c’est : "
            ConsigneManoeuvre(NbreManoeuvre + 16) = "Le vaporlock est la conséquence d’une utilisation non prolongée des freins :"
            ConsigneManoeuvre(NbreManoeuvre + 17) = "Lors d’un stationnement en épis, les véhicules sont en biais : "
            ConsigneManoeuvre(NbreManoeuvre + 18) = "Lors d’un stationnement en bataille, les véhicules sont :"
            ConsigneManoeuvre(NbreManoeuvre + 19) = "Lors d’un stationnement en créneau, les véhicules sont : "
            ' Entry 20 is the last statement and the top of the draw range (multiplier 20). A
            ' question 21 would need the multiplier raised and a new branch for 21, or it would
            ' never appear.
            ConsigneManoeuvre(NbreManoeuvre + 20) = "Un stationnement peut se faire :"

            SolutionManoeuvre(NbreManoeuvre + 0) = "1"
            SolutionManoeuvre(NbreManoeuvre + 1) = "2"
            SolutionManoeuvre(NbreManoeuvre + 2) = "3"
            SolutionManoeuvre(NbreManoeuvre + 3) = "4"
            SolutionManoeuvre(NbreManoeuvre + 4) = "5"

            'Génération aléatoire
            Randomize()
            ' Int(20 * Rnd()) is 0..19, so the draw gives 1..20.
            NbreManoeuvre = CInt(Int((20 * Rnd()) + 0) + 1)

            'Effacement de l'Image et des textes qui informent de la réponse
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Text = ""
            Tampon2Solution.Text = ""

            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False

            ' The reset below matches the other single-topic blocks line for line, so a change to
            ' the reset steps has to be made in each block.
            Enonce.Visible = True
            masquer.Visible = False
            gains.Visible = False
            ' Same reset as in the other topics: the countdown restarts at 30 and the previous
            ' choices are cleared below.
            Timer1.Start()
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

            'Mise en place de l'énoncé
            Enonce.Text = ConsigneManoeuvre(NbreManoeuvre)

            'Mise en place des choix
            If (NbreManoeuvre = 1) Then

                ' This topic has no pictures, so nothing is brought to front. The key equals the
                ' draw number. Keys are unique only within a topic: the sign topic also stores "1"
                ' to "50".
                Tampon2Solution.Text = "1"
                ' Draw 1's P3 "Les deux" refers to P1 and P2, so those two labels must keep their
                ' slots. Key "1" equals the draw.
                P1.Text = "9h15"
                P2.Text = "10h10"
                P3.Text = "Les deux"

            End If

            If (NbreManoeuvre = 2) Then

                Tampon2Solution.Text = "2"
                ' Draw 2 reuses "9h15" from draw 1 in P1 and adds two other hand positions.
                P1.Text = "9h15"
                P2.Text = "6h"
                P3.Text = "12h"

            End If

            If (NbreManoeuvre = 3) Then

                Tampon2Solution.Text = "3"
                P1.Text = "Debout"
                P2.Text = "Assis"
                P3.Text = "De profil"

            End If

            If (NbreManoeuvre = 4) Then

                Tampon2Solution.Text = "4"
                P1.Text = "A l'extrême droite"
                P2.Text = "Au milieu"
                P3.Text = "A l'extrême gauche"

            End If

            If (NbreManoeuvre = 5) Then

                ' In draw 5, "Les deux" in P3 again depends on P1 and P2 staying in place.
                Tampon2Solution.Text = "5"
                P1.Text = "Changer de vitesse"
                P2.Text = "A déplacer le véhicule"
                P3.Text = "Les deux"

            End If

            If (NbreManoeuvre = 6) Then

                ' In draw 6, P1 "Tout ce qui suit" covers the two labels after it, so moving it
                ' below them would change what it refers to.
                Tampon2Solution.Text = "6"
                P1.Text = "Tout ce qui suit"
                P2.Text = "A  ralentir le véhicule"
                P3.Text = "A immobiliser complètement le véhicule"

            End If

            If (NbreManoeuvre = 7) Then

                ' Draw 7 also ends with "Les deux", referring to its two gear labels.
                Tampon2Solution.Text = "7"
                P1.Text = "1ère"
                P2.Text = "4ème"
                P3.Text = "Les deux"

            End If

            If (NbreManoeuvre = 8) Then

                Tampon2Solution.Text = "8"
                P1.Text = "A  droite"
                P2.Text = "A gauche"
                P3.Text = "Au centre"

            End If

            If (NbreManoeuvre = 9) Then

                ' Draw 9's first two labels differ in a single word (moitié or fond), followed by
                ' "Les deux".
                Tampon2Solution.Text = "9"
                P1.Text = "Appuyer la pédale d’embrayage à moitié"
                P2.Text = "Appuyer la pédale d’embrayage à fond"
                P3.Text = "Les deux"

            End If

            If (NbreManoeuvre = 10) Then

                Tampon2Solution.Text = "10"
                P1.Text = "Lever progressivement le pied sur la pédale d’embrayage"
                P2.Text = "Appuyer la pédale d’embrayage à fond"
                P3.Text = "Débrayer"

            End If

            If (NbreManoeuvre = 11) Then

                Tampon2Solution.Text = "11"
                ' Draws 11 to 13 each offer three kinds of immobilisation. Keys "11" to "13" equal
                ' the draw.
                P1.Text = "L'immobilisation prolongée d’un véhicule"
                P2.Text = "L’immobilisation momentanée d’un véhicule"
                P3.Text = "L’immobilisation involontaire d’un véhicule"

            End If

            If (NbreManoeuvre = 12) Then

                Tampon2Solution.Text = "12"
                P1.Text = "Immobiliser  involontairement son véhicule"
                P2.Text = "Immobiliser  volontairement son véhicule"
                P3.Text = "Immobiliser brusquement son véhicule"

            End If

            If (NbreManoeuvre = 13) Then

                ' Draw 13 uses the three adverbs of draw 12 with P1 and P2 swapped, and the same
                ' third label. The statement is what separates the two questions.
                Tampon2Solution.Text = "13"
                P1.Text = "Immobiliser volontairement son véhicule"
                P2.Text = "Immobiliser involontairement son véhicule"
                P3.Text = "Immobiliser brusquement son véhicule"

            End If

            If (NbreManoeuvre = 14) Then

                ' Draw 14's labels all start with "Plaquettes de frein" and end with "plateaux",
                ' so only their middle parts differ.
                Tampon2Solution.Text = "14"
                P1.Text = "Plaquettes de frein – disques de frein – capot – plateaux"
                P2.Text = "Plaquettes de frein – disques de frein – garnitures– plateaux"
                P3.Text = "Plaquettes de frein – roue de secours – plateaux"

            End If

            If (NbreManoeuvre = 15) Then

                Tampon2Solution.Text = "15"
                P1.Text = "Le ralentissement du véhicule en arrêtant le moteur"
                P2.Text = "Le ralentissement du véhicule suite à la rétrograde ou à la décélération"
                P3.Text = "Le ralentissement du véhicule par le moteur diesel"

            End If

            If (NbreManoeuvre = 16) Then

                ' Draws 16 and 17 open with "Rien de tout ce qui suit" and swap "Vrai" and "Faux"
                ' between P2 and P3.
                Tampon2Solution.Text = "16"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"

            End If

            If (NbreManoeuvre = 17) Then

                Tampon2Solution.Text = "17"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Faux"
                P3.Text = "Vrai"

            End If

            If (NbreManoeuvre = 18) Then

                ' Draws 18 and 19 reuse "Parallèles" and "Perpendiculaire(s)" labels in different
                ' slots, each time with a different third option.
                Tampon2Solution.Text = "18"
                P1.Text = "Parallèles à la chaussée"
                P2.Text = "Alignés les uns derrières les autres"
                P3.Text = "Perpendiculaire à la chaussée"

            End If

            If (NbreManoeuvre = 19) Then

                Tampon2Solution.Text = "19"
                P1.Text = "Alignés les uns à côté des autres"
                P2.Text = "Perpendiculaires à la chaussée"
                P3.Text = "Parallèles à la chaussée "

            End If

            If (NbreManoeuvre = 20) Then

                ' Draw 20 is the top of this topic's draw range. Key "20" equals the draw, as in
                ' every branch of this block.
                Tampon2Solution.Text = "20"
                P1.Text = "A un virage"
                P2.Text = "Devant l’hôpital"
                P3.Text = "A l’endroit non interdit"

            End If

        End If

        'Partie: Code de la route
        If ChoixCours.SelectedIndex = 4 Then

            'Déclaration des variables

            Dim NbreCodeRoute As Integer
            ' 101 slots, indexes 0 to 100. Entries 1 to 30 are filled and index 0 stays Nothing.
            Dim ConsigneCodeRoute As String() = New String(100) {}
            ' As in the other blocks, only slots 0 to 4 of the solution array are written; the key
            ' for the drawn question is set in its branch.
            Dim SolutionCodeRoute As String() = New String(100) {}

            ' NbreCodeRoute is still 0 here, so + k is index k. The draw must stay after the
            ' filling.
            ConsigneCodeRoute(NbreCodeRoute + 1) = "Le permis de conduire est une pièce du véhicule :"
            ConsigneCodeRoute(NbreCodeRoute + 2) = "La carte de contribuable est obligatoire pour tous les véhicules : "
            ConsigneCodeRoute(NbreCodeRoute + 3) = "Le certificat de visite technique atteste que :"
            ConsigneCodeRoute(NbreCodeRoute + 4) = "La carte grise contient : "
            ConsigneCodeRoute(NbreCodeRoute + 5) = "L’attestation d’assurance : "
            ConsigneCodeRoute(NbreCodeRoute + 6) = "Un bon conducteur doit être :"
            ConsigneCodeRoute(NbreCodeRoute + 7) = "Conduire avec un taux d’alcool compris entre 0.5g/litre et 0.8g/litre est : "
            ConsigneCodeRoute(NbreCodeRoute + 8) = "Conduire avec un taux d’alcool à partir de 0.8g/litre est :"
            ConsigneCodeRoute(NbreCodeRoute + 9) = "Un conducteur doit avoir une bonne acuité visuelle de : "
            ConsigneCodeRoute(NbreCodeRoute + 10) = "Après avoir bu, un conducteur :"
            ConsigneCodeRoute(NbreCodeRoute + 11) = "Il existe les permis :"
            ConsigneCodeRoute(NbreCodeRoute + 12) = "Le permis B est destiné : "
            ConsigneCodeRoute(NbreCodeRoute + 13) = "Le permis B a une validité de :"
            ConsigneCodeRoute(NbreCodeRoute + 14) = "En zone CEMAC, un permis B avec une ancienneté de 1 an est requis pour le permis C : "
            ConsigneCodeRoute(NbreCodeRoute + 15) = "La saisie du permis de conduire peut se faire : "
            ConsigneCodeRoute(NbreCodeRoute + 16) = "La suspension  du permis de conduire :"
            ConsigneCodeRoute(NbreCodeRoute + 17) = "Certains éléments du permis de conduire sont : "
            ConsigneCodeRoute(NbreCodeRoute + 18) = "Pour composer le permis B, il faut d’abord avoir le permis A :"
            ConsigneCodeRoute(NbreCodeRoute + 19) = "Le permis A concerne les : "
            ConsigneCodeRoute(NbreCodeRoute + 20) = "Le permis T ou certificat de capacité s’obtient :"
            ConsigneCodeRoute(NbreCodeRoute + 21) = "Toutes les assurances protègent  le véhicule et les passagers :"
            ConsigneCodeRoute(NbreCodeRoute + 22) = "La responsabilité civile est une garantie qui prend en charge les dommages : "
            ConsigneCodeRoute(NbreCodeRoute + 23) = "Même l’Etat est obligé de payer la responsabilité civile :"
            ConsigneCodeRoute(NbreCodeRoute + 24) = "La durée minimum et maximum de l’assurance est de : "
            ConsigneCodeRoute(NbreCodeRoute + 25) = "Le délai de déclaration d’un sinistre est de : "
            ConsigneCodeRoute(NbreCodeRoute + 26) = "La zone CEMAC a une carte d’assurance internationale à responsabilité civile appelée :"
            ConsigneCodeRoute(NbreCodeRoute + 27) = "En assurance, un département fait partie de la zone B : "
            ConsigneCodeRoute(NbreCodeRoute + 28) = "L’assurance des véhicules personnels est de la catégorie :"
            ConsigneCodeRoute(NbreCodeRoute + 29) = "La responsabilité civile ne couvre pas le conducteur et son véhicule en cas d’accident : "
            ' Entry 30 is the last one filled and matches the multiplier 30 below. Slots 31 to 100
            ' stay Nothing.
            ConsigneCodeRoute(NbreCodeRoute + 30) = "L’avenant est  :"

            SolutionCodeRoute(NbreCodeRoute + 0) = "1"
            SolutionCodeRoute(NbreCodeRoute + 1) = "2"
            SolutionCodeRoute(NbreCodeRoute + 2) = "3"
            SolutionCodeRoute(NbreCodeRoute + 3) = "4"
            SolutionCodeRoute(NbreCodeRoute + 4) = "5"

            'Génération aléatoire
            Randomize()
            ' Int(30 * Rnd()) is 0..29, so the draw gives 1..30.
            NbreCodeRoute = CInt(Int((30 * Rnd()) + 0) + 1)

            'Effacement de l'Image et des textes qui informent de la réponse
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

            'Mise en place de l'énoncé
            Enonce.Text = ConsigneCodeRoute(NbreCodeRoute)

            'Mise en place des choix
            If (NbreCodeRoute = 1) Then

                ' No picture in this topic. The key equals the draw number.
                Tampon2Solution.Text = "1"
                ' Draws 1 and 2 set the same three labels. Only the statement and the key ("1" or
                ' "2") differ.
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Autres"

            End If

            If (NbreCodeRoute = 2) Then

                Tampon2Solution.Text = "2"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Autres"

            End If

            If (NbreCodeRoute = 3) Then

                ' Draw 3's "Les deux" in P3 depends on P1 and P2 keeping their slots.
                Tampon2Solution.Text = "3"
                P1.Text = "Le véhicule est en bon état"
                P2.Text = "Le conducteur est en bon état"
                P3.Text = "Les deux"

            End If

            If (NbreCodeRoute = 4) Then

                Tampon2Solution.Text = "4"
                P1.Text = "Les références du véhicule"
                P2.Text = "Les informations du chauffeur"
                P3.Text = "Le dossier du véhicule"

            End If

            If (NbreCodeRoute = 5) Then

                ' In draw 5, P1 "Tout ce qui suit" covers P2 and P3.
                Tampon2Solution.Text = "5"
                P1.Text = "Tout ce qui suit"
                P2.Text = "Couvre le chauffeur en cas d’accident"
                P3.Text = "Couvre le véhicule en cas d’accident"

            End If

            If (NbreCodeRoute = 6) Then

                Tampon2Solution.Text = "6"
                P1.Text = "Prudent – courtois et patient"
                P2.Text = "Prudent – presser et courtois"
                P3.Text = "Orgueilleux – patient et poli"

            End If

            If (NbreCodeRoute = 7) Then

                ' Draws 7 and 8 offer a contravention, a délit and "Les deux"; the first two swap
                ' slots between the questions.
                Tampon2Solution.Text = "7"
                P1.Text = "Passible d’une contravention"
                P2.Text = "Un délit"
                P3.Text = "Les deux"

            End If

            If (NbreCodeRoute = 8) Then

                Tampon2Solution.Text = "8"
                P1.Text = "Un délit "
                P2.Text = "Une contravention"
                P3.Text = "Les deux"

            End If

            If (NbreCodeRoute = 9) Then

                ' Draw 9's fractions are plain text labels, shown as written.
                Tampon2Solution.Text = "9"
                P1.Text = "5/10 "
                P2.Text = "2/10"
                P3.Text = "4/10"

            End If

            If (NbreCodeRoute = 10) Then

                ' Draw 10 puts "Tout ce qui suit" in P1 again, covering the two labels after it.
                Tampon2Solution.Text = "10"
                P1.Text = "Tout ce qui suit"
                P2.Text = "Voir moins bien sur les côtés"
                P3.Text = "A une très grande sensibilité à l’éblouissement"

            End If

            If (NbreCodeRoute = 11) Then

                Tampon2Solution.Text = "11"
                P1.Text = "A, B, C, D, E seulement"
                P2.Text = "A, B, C, D, E, F, G"
                P3.Text = "De conduire, motos, taxis"

            End If

            If (NbreCodeRoute = 12) Then

                Tampon2Solution.Text = "12"
                P1.Text = "Aux véhiculex de plus de 15 places"
                P2.Text = "Aux véhiculex de moins de 3,5 tonnes ou moins de 10 places"
                P3.Text = "Les deux"

            End If

            If (NbreCodeRoute = 13) Then

                Tampon2Solution.Text = "13"
                P1.Text = "5 ans"
                P2.Text = "10 ans"
                P3.Text = "1 an"

            End If

            If (NbreCodeRoute = 14) Then

                ' Draw 14 offers Faux, Vrai and ça dépend. Draw 18 uses the same three labels with
                ' Vrai and Faux swapped.
                Tampon2Solution.Text = "14"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"

            End If

            If (NbreCodeRoute = 15) Then

                Tampon2Solution.Text = "15"
                P1.Text = "En roulant sur la route"
                P2.Text = "En cas de conduite avec un taux d’alcoolémie supérieure à 0.8g/l de sang"
                P3.Text = "Les deux"

            End If

            If (NbreCodeRoute = 16) Then

                Tampon2Solution.Text = "16"
                P1.Text = "Refus de se soumettre aux vérifications d’alcoolémie"
                P2.Text = "Excès de vitesse"
                P3.Text = "Rien des deux"

            End If

            If (NbreCodeRoute = 17) Then

                Tampon2Solution.Text = "17"
                P1.Text = "Catégorie du permis – date de l’examen – date d’expiration – N° du véhicule"
                P2.Text = "Catégorie du permis – date de l’examen – date d’expiration – numéros du permis"
                P3.Text = "Numéro du permis  –  catégorie du permis  – frais d’examen –   lieu de l’examen "

            End If

            If (NbreCodeRoute = 18) Then

                Tampon2Solution.Text = "18"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"

            End If

            If (NbreCodeRoute = 19) Then

                Tampon2Solution.Text = "19"
                P1.Text = "Vélos et les motos"
                P2.Text = "Les motos"
                P3.Text = "Les cyclistes "

            End If

            If (NbreCodeRoute = 20) Then

                Tampon2Solution.Text = "20"
                P1.Text = "Pour conduire les camions"
                P2.Text = "02 ans après le permis B"
                P3.Text = "Les deux"

            End If

            If (NbreCodeRoute = 21) Then

                ' Draws 21 and 23 set identical labels. Draws 27 and 29 also match each other,
                ' with Faux and Vrai swapped. Each pair is told apart only by its statement and
                ' key.
                Tampon2Solution.Text = "21"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"

            End If

            If (NbreCodeRoute = 22) Then

                Tampon2Solution.Text = "22"
                P1.Text = "Matériels et corporels de tout le monde accidenté"
                P2.Text = "Matériels et corporels de l’assuré"
                P3.Text = "Matériels et corporels d’un tiers"

            End If

            If (NbreCodeRoute = 23) Then

                Tampon2Solution.Text = "23"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"

            End If

            If (NbreCodeRoute = 24) Then

                Tampon2Solution.Text = "24"
                P1.Text = "3 et 9 mois"
                P2.Text = "6 et 12 mois"
                P3.Text = "2 et 12 mois"

            End If

            If (NbreCodeRoute = 25) Then

                Tampon2Solution.Text = "25"
                P1.Text = "1 jours"
                P2.Text = "2 jours"
                P3.Text = "5 jours"

            End If

            If (NbreCodeRoute = 26) Then

                Tampon2Solution.Text = "26"
                P1.Text = "Carte libre"
                P2.Text = "Carte verte"
                P3.Text = "Carte rose"

            End If

            If (NbreCodeRoute = 27) Then

                Tampon2Solution.Text = "27"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Faux"
                P3.Text = "Vrai"

            End If

            If (NbreCodeRoute = 28) Then

                ' Draw 28 offers digits as text labels.
                Tampon2Solution.Text = "28"
                P1.Text = "3"
                P2.Text = "6"
                P3.Text = "1"

            End If

            If (NbreCodeRoute = 29) Then

                Tampon2Solution.Text = "29"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Faux"
                P3.Text = "Vrai"

            End If

            If (NbreCodeRoute = 30) Then

                ' Draw 30 is the top of the draw range; its key is "30".
                Tampon2Solution.Text = "30"
                P1.Text = "Le document de l’assurance"
                P2.Text = "Celui qui est victime d’un accident"
                P3.Text = "Toute modification apportée sur le contrat initial"

            End If

        End If

        'Partie : croisement et deplacement
        If ChoixCours.SelectedIndex = 5 Then

            'Déclaration des variables 

            Dim NbreCroisement As Integer
            ' 101 slots, indexes 0 to 100. Entries 1 to 30 are filled and index 0 stays Nothing.
            Dim ConsignceCroisement As String() = New String(100) {}
            ' Only slots 0 to 4 of SolutionCroisement are written.
            Dim SolutionCroisement As String() = New String(100) {}

            ' NbreCroisement is still 0 here, so the + k offsets are plain indexes.
            ConsignceCroisement(NbreCroisement + 1) = "Le croisement est : :"
            ' Entries 1 to 30 here are repeated word for word as entries 1 to 30 of the index 7
            ' block, so a change to a statement has to be made in both.
            ConsignceCroisement(NbreCroisement + 2) = "Le dépassement est : "
            ConsignceCroisement(NbreCroisement + 3) = "Un croisement de trafic est  :"
            ConsignceCroisement(NbreCroisement + 4) = "Un croisement à l’indonésienne est  : "
            ConsignceCroisement(NbreCroisement + 5) = "Comment faire un croisement en journée ? : "
            ConsignceCroisement(NbreCroisement + 6) = "Comment faire un croisement pendant nuit ? :"
            ConsignceCroisement(NbreCroisement + 7) = "Pendant un croisement sur une montée : "
            ConsignceCroisement(NbreCroisement + 8) = "Il n’est pas conseillé de dépasser au virage parce que :"
            ConsignceCroisement(NbreCroisement + 9) = "Pour dépasser, je peux franchir la ligne continue si aucune voiture ne vient en face : "
            ConsignceCroisement(NbreCroisement + 10) = "Quand je suis sur le point d’être dépassé :"
            ConsignceCroisement(NbreCroisement + 11) = "La conduite de nuit  est :"
            ConsignceCroisement(NbreCroisement + 12) = "Le feu de route joue le même rôle que le feu de croisement : "
            ConsignceCroisement(NbreCroisement + 13) = "La meilleure pratique pour bien conduire la nuit est :"
            ConsignceCroisement(NbreCroisement + 14) = "Un cortège est : "
            ConsignceCroisement(NbreCroisement + 15) = "En agglomération, l’usage du klaxon est formellement interdit : "
            ConsignceCroisement(NbreCroisement + 16) = "La vitesse en agglomération est de 50km/h :"
            ConsignceCroisement(NbreCroisement + 17) = "En cas de brouillard, "
            ConsignceCroisement(NbreCroisement + 18) = "Une marre d’eau sur la chaussée peut :"
            ConsignceCroisement(NbreCroisement + 19) = "En cas de forte collision la ceinture de sécurité : "
            ConsignceCroisement(NbreCroisement + 20) = "En cas de brouillard j’utilise les feux de :"
            ConsignceCroisement(NbreCroisement + 21) = "En cas d’accident, il faut utiliser la règle PAS qui signifie :"
            ConsignceCroisement(NbreCroisement + 22) = "A défaut des triangles de présignalisation, après un accident, je peux utiliser : "
            ConsignceCroisement(NbreCroisement + 23) = "Sur un lieu d’accident il faut déplacer rapidement les blessés :"
            ConsignceCroisement(NbreCroisement + 24) = "En cas d’asphyxie d’une victime, il faut : "
            ConsignceCroisement(NbreCroisement + 25) = "Lorsque la victime est inconsciente la mettre en position : "
            ConsignceCroisement(NbreCroisement + 26) = "En cas d’hémorragie interne, on constate les signes :"
            ConsignceCroisement(NbreCroisement + 27) = "En cas d’hémorragie interne, il faut donner l’eau à la victime pour le remonter : "
            ConsignceCroisement(NbreCroisement + 28) = "En cas d’hémorragie externe :"
            ConsignceCroisement(NbreCroisement + 29) = "En cas d’un mauvais fonctionnement du cœur, il faut : "
            ' Entry 30 is the last filled entry and the top of the draw range (multiplier 30).
            ConsignceCroisement(NbreCroisement + 30) = "L’alcootest est un :"

            SolutionCroisement(NbreCroisement + 0) = "1"
            SolutionCroisement(NbreCroisement + 1) = "2"
            SolutionCroisement(NbreCroisement + 2) = "3"
            SolutionCroisement(NbreCroisement + 3) = "4"
            SolutionCroisement(NbreCroisement + 4) = "5"

            'Génération aléatoire
            Randomize()
            ' Int(30 * Rnd()) is 0..29, so the draw gives 1..30.
            NbreCroisement = CInt(Int((30 * Rnd()) + 0) + 1)

            'Effacement de l'Image et des textes qui informent de la réponse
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

            'Mise en place de l'énoncé
            Enonce.Text = ConsignceCroisement(NbreCroisement)

            'Mise en place des choix
            If (NbreCroisement = 1) Then

                ' No picture in this topic. The key equals the draw number.
                Tampon2Solution.Text = "1"
                ' Draws 1 to 30 here set the same keys as draws 1 to 30 of the index 7 block,
                ' since both use the draw number. Apart from draw 20, the labels also match.
                P1.Text = "La rencontre de deux véhicules circulant en sens opposé"
                P2.Text = "La rencontre de deux véhicules circulant dans le même sens"
                P3.Text = "La rencontre de deux véhicules circulant sur la même voie"

            End If

            If (NbreCroisement = 2) Then

                Tampon2Solution.Text = "2"
                P1.Text = "Une manœuvre permettant de doubler le véhicule qui nous précède"
                P2.Text = "Une manœuvre permettant de dépasser le véhicule qui nous suit"
                P3.Text = "Une manœuvre permettant de doubler le véhicule qui nous dépasse"

            End If

            If (NbreCroisement = 3) Then

                Tampon2Solution.Text = "3"
                P1.Text = "La rencontre de deux véhicules, un allant à gauche et l’autre à droite"
                P2.Text = "Le croisement de deux véhicules chacun allant à gauche"
                P3.Text = "La rencontre de deux véhicules en sens opposé"

            End If

            If (NbreCroisement = 4) Then

                ' Draw 4's labels differ only in which side (droite or gauche) is named, in two
                ' places per label.
                Tampon2Solution.Text = "4"
                P1.Text = "La rencontre de deux véhicules par la droite chacun allant à sa gauche"
                P2.Text = "La rencontre de deux véhicules par la droite chacun allant à sa droite"
                P3.Text = "La rencontre de deux véhicules par la gauche chacun allant à sa gauche"

            End If

            If (NbreCroisement = 5) Then

                Tampon2Solution.Text = "5"
                P1.Text = "Ralentir – serrer à droite"
                P2.Text = "Maintenir sa vitesse – être prudent"
                P3.Text = "Accélérer – serrer à droite"

            End If

            If (NbreCroisement = 6) Then

                Tampon2Solution.Text = "6"
                P1.Text = "ralentir – serrer à droite – passer aux feux de croisement"
                P2.Text = "ralentir – serrer à droite – klaxonner"
                P3.Text = "ralentir – serrer à droite – éteindre les phares pour ne pas éblouir l’autre véhicule"

            End If

            If (NbreCroisement = 7) Then

                ' Draw 7's P1 and P2 differ only in which vehicle gives way.
                Tampon2Solution.Text = "7"
                P1.Text = "Le véhicule qui descend cède le passage"
                P2.Text = "Le véhicule qui monte cède le passage"
                P3.Text = "Le véhicule qui descend serre à gauche"

            End If

            If (NbreCroisement = 8) Then

                Tampon2Solution.Text = "8"
                P1.Text = "La visibilité est réduite "
                P2.Text = "La route est glissante"
                P3.Text = "La route est étroite"

            End If

            If (NbreCroisement = 9) Then

                ' Draws 9, 12 and 16 use Vrai, Faux and ça dépend. Draws 9 and 16 share one order,
                ' and draw 12 swaps the first two labels.
                Tampon2Solution.Text = "9"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"

            End If

            If (NbreCroisement = 10) Then

                Tampon2Solution.Text = "10"
                P1.Text = "Je ralentis et je serre à droite"
                P2.Text = "J’accélère pour vite avancer"
                P3.Text = "Je ralentis et je serre à gauche"

            End If

            If (NbreCroisement = 11) Then

                Tampon2Solution.Text = "11"
                P1.Text = "Exceptionnelle à  cause des trous sur la route"
                P2.Text = "Exceptionnelle à  cause de la visibilité réduite"
                P3.Text = "Exceptionnelle à  cause des pleins phases"

            End If

            If (NbreCroisement = 12) Then

                Tampon2Solution.Text = "12"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"

            End If

            If (NbreCroisement = 13) Then

                Tampon2Solution.Text = "13"
                P1.Text = "L’utilisation des feux de croisement"
                P2.Text = "De bien adapter la vitesse à la visibilité"
                P3.Text = "De vite rouler pour bien arriver"

            End If

            If (NbreCroisement = 14) Then

                Tampon2Solution.Text = "14"
                P1.Text = "Un ensemble de plusieurs voitures allant dans le même sens"
                P2.Text = "Un ensemble de plusieurs voitures allant dans le même sens et ayant un même objectif"
                P3.Text = "Rien des deux"

            End If

            If (NbreCroisement = 15) Then

                ' Draw 15 uses a longer option, "ça dépend des circonstances", in P2, between Vrai
                ' and Faux.
                Tampon2Solution.Text = "15"
                P1.Text = "Vrai"
                P2.Text = "ça dépend des circonstances"
                P3.Text = "Faux"

            End If

            If (NbreCroisement = 16) Then

                Tampon2Solution.Text = "16"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"

            End If

            If (NbreCroisement = 17) Then

                Tampon2Solution.Text = "17"
                P1.Text = "Il faut allumer tous les feux"
                P2.Text = "il faut utiliser les feux de croisement"
                P3.Text = "Rien des deux"

            End If

            If (NbreCroisement = 18) Then

                Tampon2Solution.Text = "18"
                P1.Text = "Ralentir le véhicule"
                P2.Text = "Faire dévier le véhicule"
                P3.Text = "Aider le conducteur"

            End If

            If (NbreCroisement = 19) Then

                Tampon2Solution.Text = "19"
                P1.Text = "Nous coince dans le véhicule"
                P2.Text = "Nous maintient dans le véhicule"
                P3.Text = "Nous empêche de sortir "

            End If

            If (NbreCroisement = 20) Then

                ' Draw 20's labels are lower case here ("route", "de recul"). The copy in the
                ' index 7 block capitalises them, and that is the only label difference between
                ' the two copies.
                Tampon2Solution.Text = "20"
                P1.Text = "route"
                P2.Text = "Croisement"
                P3.Text = "de recul"

            End If

            If (NbreCroisement = 21) Then

                Tampon2Solution.Text = "21"
                P1.Text = "Partir  - Après  - Secours"
                P2.Text = "Protéger  - Avant  - Secours"
                P3.Text = "Protéger – Alerter – Secourir"

            End If

            If (NbreCroisement = 22) Then

                Tampon2Solution.Text = "22"
                P1.Text = "De grosses pierres "
                P2.Text = "Les troncs d’arbres"
                P3.Text = "Les touffes d’herbes"

            End If

            If (NbreCroisement = 23) Then

                Tampon2Solution.Text = "23"
                ' Draws 23 and 27 set identical labels; the statement and the key tell them apart.
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"

            End If

            If (NbreCroisement = 24) Then

                Tampon2Solution.Text = "24"
                P1.Text = "Doubler ses habits pour le mettre au chaud"
                P2.Text = "Se regrouper autour d’elle pour le secourir"
                P3.Text = "Desserrer ses habits"

            End If

            If (NbreCroisement = 25) Then

                Tampon2Solution.Text = "25"
                P1.Text = "Assise"
                P2.Text = "Couchée"
                P3.Text = "De choquer"

            End If

            If (NbreCroisement = 26) Then

                Tampon2Solution.Text = "26"
                P1.Text = "Transpiration et pouls instable"
                P2.Text = "Refroidissement des extrémités et soif"
                P3.Text = "Les deux"

            End If

            If (NbreCroisement = 27) Then

                Tampon2Solution.Text = "27"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"

            End If

            If (NbreCroisement = 28) Then

                Tampon2Solution.Text = "28"
                P1.Text = "Mettre la victime en position de choquer"
                P2.Text = "Laver la blessure avec de l’eau propre"
                P3.Text = "Faire une compression manuelle à proximité de la blessure"

            End If

            If (NbreCroisement = 29) Then

                Tampon2Solution.Text = "29"
                ' Draw 29's P3 "Les deux" refers to P1 and P2.
                P1.Text = "Libérer les voies aériennes"
                P2.Text = "Placer la victime en position de choquer"
                P3.Text = "Les deux"

            End If

            If (NbreCroisement = 30) Then

                ' Draw 30 is the top of the draw range for this topic.
                Tampon2Solution.Text = "30"
                P1.Text = "Appareil qui permet de mesurer la quantité d'eau dans le sang"
                P2.Text = "Appareil qui affiche directement le taux d’alcool contenu dans l’air expiré"
                P3.Text = "Dispositif qui permet d’évaluer le taux d’alcool dans le sang."

            End If

        End If

        '############################################################
        'JEU COMPLET

        If (ChoixCours.SelectedIndex = 7) Then

            Dim NbreJeuComplet As Integer
            ' Entries 1 to 30 repeat the crossing and first-aid questions in the same order.
            ' Entries 31 to 70 repeat the text-only dashboard questions 76 to 115.
            Dim ConsignceJeuComplet As String() = New String(100) {}
            ' Only slots 0 to 4 of SolutionJeuComplet are written; the key is set by the branch.
            Dim SolutionJeuComplet As String() = New String(100) {}

            ' NbreJeuComplet is still 0 here, so + k is index k. Index 0 is left Nothing and never
            ' drawn.
            ConsignceJeuComplet(NbreJeuComplet + 1) = "Le croisement est : :"
            ConsignceJeuComplet(NbreJeuComplet + 2) = "Le dépassement est : "
            ConsignceJeuComplet(NbreJeuComplet + 3) = "Un croisement de trafic est  :"
            ConsignceJeuComplet(NbreJeuComplet + 4) = "Un croisement à l’indonésienne est  : "
            ConsignceJeuComplet(NbreJeuComplet + 5) = "Comment faire un croisement en journée ? : "
            ConsignceJeuComplet(NbreJeuComplet + 6) = "Comment faire un croisement pendant nuit ? :"
            ConsignceJeuComplet(NbreJeuComplet + 7) = "Pendant un croisement sur une montée : "
            ConsignceJeuComplet(NbreJeuComplet + 8) = "Il n’est pas conseillé de dépasser au virage parce que :"
            ConsignceJeuComplet(NbreJeuComplet + 9) = "Pour dépasser, je peux franchir la ligne continue si aucune voiture ne vient en face : "
            ConsignceJeuComplet(NbreJeuComplet + 10) = "Quand je suis sur le point d’être dépassé :"
            ConsignceJeuComplet(NbreJeuComplet + 11) = "La conduite de nuit  est :"
            ConsignceJeuComplet(NbreJeuComplet + 12) = "Le feu de route joue le même rôle que le feu de croisement : "
            ConsignceJeuComplet(NbreJeuComplet + 13) = "La meilleure pratique pour bien conduire la nuit est :"
            ConsignceJeuComplet(NbreJeuComplet + 14) = "Un cortège est : "
            ConsignceJeuComplet(NbreJeuComplet + 15) = "En agglomération, l’usage du klaxon est formellement interdit : "
            ConsignceJeuComplet(NbreJeuComplet + 16) = "La vitesse en agglomération est de 50km/h :"
            ConsignceJeuComplet(NbreJeuComplet + 17) = "En cas de brouillard, "
            ConsignceJeuComplet(NbreJeuComplet + 18) = "Une marre d’eau sur la chaussée peut :"
            ConsignceJeuComplet(NbreJeuComplet + 19) = "En cas de forte collision la ceinture de sécurité : "
            ConsignceJeuComplet(NbreJeuComplet + 20) = "En cas de brouillard j’utilise les feux de :"
            ConsignceJeuComplet(NbreJeuComplet + 21) = "En cas d’accident, il faut utiliser la règle PAS qui signifie :"
            ConsignceJeuComplet(NbreJeuComplet + 22) = "A défaut des triangles de présignalisation, après un accident, je peux utiliser : "
            ConsignceJeuComplet(NbreJeuComplet + 23) = "Sur un lieu d’accident il faut déplacer rapidement les blessés :"
            ConsignceJeuComplet(NbreJeuComplet + 24) = "En cas d’asphyxie d’une victime, il faut : "
            ConsignceJeuComplet(NbreJeuComplet + 25) = "Lorsque la victime est inconsciente la mettre en position : "
            ConsignceJeuComplet(NbreJeuComplet + 26) = "En cas d’hémorragie interne, on constate les signes :"
            ConsignceJeuComplet(NbreJeuComplet + 27) = "En cas d’hémorragie interne, il faut donner l’eau à la victime pour le remonter : "
            ConsignceJeuComplet(NbreJeuComplet + 28) = "En cas d’hémorragie externe :"
            ConsignceJeuComplet(NbreJeuComplet + 29) = "En cas d’un mauvais fonctionnement du cœur, il faut : "
            ' Entry 30 ends the copy of the crossing topic, and entry 31 starts the dashboard
            ' part.
            ConsignceJeuComplet(NbreJeuComplet + 30) = "L’alcootest est un :"
            'Pour le tableau de bord :

            ConsignceJeuComplet(NbreJeuComplet + 31) = "Les éléments suivants appartiennent à la partie extérieure d’un véhicule :"
            ' Index n here holds the statement of dashboard index n + 45. Entry 31 matches
            ' dashboard 76, and entry 70 matches dashboard 115.
            ConsignceJeuComplet(NbreJeuComplet + 32) = "Les éléments suivants appartiennent à la partie interne d’un véhicule : "
            ConsignceJeuComplet(NbreJeuComplet + 33) = "Dans une voiture à cinq places, le nombre de ceintures de sécurité est :"
            ConsignceJeuComplet(NbreJeuComplet + 34) = "Les témoins d’alarme ou d’alerte sont de couleurs : "
            ConsignceJeuComplet(NbreJeuComplet + 35) = "Les témoins d’avertissement sont de couleurs : "
            ConsignceJeuComplet(NbreJeuComplet + 36) = "Les témoins de signalisation sont de couleurs :"
            ConsignceJeuComplet(NbreJeuComplet + 37) = "Lorsqu’un témoin d’alarme ou d’alerte est allumé, il faut : "
            ConsignceJeuComplet(NbreJeuComplet + 38) = "Lorsqu’un témoin d’avertissement est allumé, on peut :"
            ConsignceJeuComplet(NbreJeuComplet + 39) = "Les témoins sont en général :"
            ConsignceJeuComplet(NbreJeuComplet + 40) = "Les indicateurs sont en général :"
            ConsignceJeuComplet(NbreJeuComplet + 41) = "Pour un pneu en bon état, la rainure est de :"
            ConsignceJeuComplet(NbreJeuComplet + 42) = "La vérification sous le véhicule se rapporte : "
            ConsignceJeuComplet(NbreJeuComplet + 43) = "La vérification sous le capot se rapporte "
            ConsignceJeuComplet(NbreJeuComplet + 44) = "Le contrôle au tableau de bord se rapporte au contrôle : "
            ConsignceJeuComplet(NbreJeuComplet + 45) = "Pour un bon rapport de vitesse, en 1ère, la vitesse devrait être située : "
            ConsignceJeuComplet(NbreJeuComplet + 46) = "Pour un bon rapport de vitesse, en 4ème, la vitesse devrait être située :"
            ConsignceJeuComplet(NbreJeuComplet + 47) = "Les amortisseurs se remplacent tous les : "
            ConsignceJeuComplet(NbreJeuComplet + 48) = "Les bougies se remplacent tous les :"
            ConsignceJeuComplet(NbreJeuComplet + 49) = "Le liquide de direction se remplace après "
            ConsignceJeuComplet(NbreJeuComplet + 50) = "Les facteurs pouvant augmenter la consommation en carburant sont :"
            ConsignceJeuComplet(NbreJeuComplet + 51) = "Les éléments suivants sont obligatoires pour que le véhicule assure bien ses fonctions :"
            ConsignceJeuComplet(NbreJeuComplet + 52) = "A défaut d’un bon compteur kilométrique, le conducteur doit : "
            ConsignceJeuComplet(NbreJeuComplet + 53) = "Le climatiseur est obligatoire pour le bon fonctionnement d’un véhicule :"
            ConsignceJeuComplet(NbreJeuComplet + 54) = "A l’approche d’un tunnel,  je dois allumer les feux de route même en journée : "
            ConsignceJeuComplet(NbreJeuComplet + 55) = "Quand je fais une marche arrière, le feu suivant s’allume : "
            ConsignceJeuComplet(NbreJeuComplet + 56) = "Après une crevaison à la tombée de la nuit, j’allume mes feux de :"
            ConsignceJeuComplet(NbreJeuComplet + 57) = "A la rencontre d’une voiture venant en face, j’utilise le : "
            ConsignceJeuComplet(NbreJeuComplet + 58) = "Quand j’appuie la pédale de frein, les feux suivants s’allument :"
            ConsignceJeuComplet(NbreJeuComplet + 59) = "Les cataphotes sont des lumières rouges qui s’allument la nuit : "
            ConsignceJeuComplet(NbreJeuComplet + 60) = "Quand le système de ventilation de fonctionne pas :"
            ConsignceJeuComplet(NbreJeuComplet + 61) = "Il faut remplacer l’huile moteur après :"
            ConsignceJeuComplet(NbreJeuComplet + 62) = "Il faut remplacer le filtre à air après :"
            ConsignceJeuComplet(NbreJeuComplet + 63) = "Il faut remplacer la courroie d’alternateur après :"
            ConsignceJeuComplet(NbreJeuComplet + 64) = "Il faut remplacer la courroie de distribution après : "
            ConsignceJeuComplet(NbreJeuComplet + 65) = "Il faut remplacer le liquide de refroidissement après : "
            ConsignceJeuComplet(NbreJeuComplet + 66) = "Il faut remplacer le liquide de direction après :"
            ConsignceJeuComplet(NbreJeuComplet + 67) = "Il faut remplacer le liquide de frein après : "
            ConsignceJeuComplet(NbreJeuComplet + 68) = "Il faut remplacer l'huile de la boîte de vitesse après :"
            ConsignceJeuComplet(NbreJeuComplet + 69) = "Il faut remplacer la batterie après :"
            ' Entry 70 is the top of the draw range (multiplier 70), and it matches dashboard
            ' entry 115.
            ConsignceJeuComplet(NbreJeuComplet + 70) = "Les facteurs suivants augmentent la consommation du carburant:"
            SolutionJeuComplet(NbreJeuComplet + 0) = "1"
            SolutionJeuComplet(NbreJeuComplet + 1) = "2"
            SolutionJeuComplet(NbreJeuComplet + 2) = "3"
            SolutionJeuComplet(NbreJeuComplet + 3) = "4"
            SolutionJeuComplet(NbreJeuComplet + 4) = "5"

            'Génération aléatoire
            Randomize()
            ' Int(70 * Rnd()) is 0..69, so the draw gives 1..70.
            NbreJeuComplet = CInt(Int((70 * Rnd()) + 0) + 1)

            'Effacement de l'Image et des textes qui informent de la réponse
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Text = ""
            Tampon2Solution.Text = ""

            ' Choosing this mode resets score to 0, so picking it again starts a fresh exam. The
            ' "0" written to gains is replaced a few lines down by the score/question form.
            gains.Text = "0"
            score = 0
            gains.Visible = True

            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False

            Enonce.Visible = True
            masquer.Visible = False

            ' In this mode the timer is started and Chrono then gets TempsCompo, both in the same
            ' call, so the first count shown is TempsCompo.
            Timer1.Start()
            ' Full-exam modes take the countdown start from TempsCompo instead of the fixed "30"
            ' used by single topics.
            Chrono.Text = TempsCompo
            'Initialisation du nbre de question
            NbreQuestion = 1
            ' NbreQuestion already counts the question now on screen. With score 0 the display
            ' reads "0/1", not "0/0".
            gains.Text = (score.ToString + "/" + NbreQuestion.ToString)
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' The same two lines already ran at the top of the handler; repeating them here has no
            ' further effect in this call.
            BtnOperation.Enabled = True
            BtnReponse.Enabled = True
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True

            Choix.Visible = True

            'Mise en place de l'énoncé
            Enonce.Text = ConsignceJeuComplet(NbreJeuComplet)

            'Mise en place des choix
            If (NbreJeuComplet = 1) Then

                ' Keys in this mode equal the draw number, 1 to 70. The dashboard questions
                ' therefore carry keys 31 to 70 here, while the dashboard topic gives the same
                ' questions keys 126 to 165. The key depends on the mode as well as on the
                ' question.
                Tampon2Solution.Text = "1"
                P1.Text = "La rencontre de deux véhicules circulant en sens opposé"
                P2.Text = "La rencontre de deux véhicules circulant dans le même sens"
                P3.Text = "La rencontre de deux véhicules circulant sur la même voie"

            End If

            If (NbreJeuComplet = 2) Then

                Tampon2Solution.Text = "2"
                P1.Text = "Une manœuvre permettant de doubler le véhicule qui nous précède"
                P2.Text = "Une manœuvre permettant de dépasser le véhicule qui nous suit"
                P3.Text = "Une manœuvre permettant de doubler le véhicule qui nous dépasse"

            End If

            If (NbreJeuComplet = 3) Then

                Tampon2Solution.Text = "3"
                P1.Text = "La rencontre de deux véhicules, un allant à gauche et l’autre à droite"
                P2.Text = "Le croisement de deux véhicules chacun allant à gauche"
                P3.Text = "La rencontre de deux véhicules en sens opposé"

            End If

            If (NbreJeuComplet = 4) Then

                Tampon2Solution.Text = "4"
                P1.Text = "La rencontre de deux véhicules par la droite chacun allant à sa gauche"
                P2.Text = "La rencontre de deux véhicules par la droite chacun allant à sa droite"
                P3.Text = "La rencontre de deux véhicules par la gauche chacun allant à sa gauche"

            End If

            If (NbreJeuComplet = 5) Then

                Tampon2Solution.Text = "5"
                P1.Text = "Ralentir – serrer à droite"
                P2.Text = "Maintenir sa vitesse – être prudent"
                P3.Text = "Accélérer – serrer à droite"

            End If

            If (NbreJeuComplet = 6) Then

                Tampon2Solution.Text = "6"
                P1.Text = "ralentir – serrer à droite – passer aux feux de croisement"
                P2.Text = "ralentir – serrer à droite – klaxonner"
                P3.Text = "ralentir – serrer à droite – éteindre les phares pour ne pas éblouir l’autre véhicule"

            End If

            If (NbreJeuComplet = 7) Then

                Tampon2Solution.Text = "7"
                P1.Text = "Le véhicule qui descend cède le passage"
                P2.Text = "Le véhicule qui monte cède le passage"
                P3.Text = "Le véhicule qui descend serre à gauche"

            End If

            If (NbreJeuComplet = 8) Then

                Tampon2Solution.Text = "8"
                P1.Text = "La visibilité est réduite "
                P2.Text = "La route est glissante"
                P3.Text = "La route est étroite"

            End If

            If (NbreJeuComplet = 9) Then

                Tampon2Solution.Text = "9"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"

            End If

            If (NbreJeuComplet = 10) Then

                Tampon2Solution.Text = "10"
                P1.Text = "Je ralentis et je serre à droite"
                P2.Text = "J’accélère pour vite avancer"
                P3.Text = "Je ralentis et je serre à gauche"

            End If

            If (NbreJeuComplet = 11) Then

                Tampon2Solution.Text = "11"
                P1.Text = "Exceptionnelle à  cause des trous sur la route"
                P2.Text = "Exceptionnelle à  cause de la visibilité réduite"
                P3.Text = "Exceptionnelle à  cause des pleins phases"

            End If

            If (NbreJeuComplet = 12) Then

                Tampon2Solution.Text = "12"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"

            End If

            If (NbreJeuComplet = 13) Then

                Tampon2Solution.Text = "13"
                P1.Text = "L’utilisation des feux de croisement"
                P2.Text = "De bien adapter la vitesse à la visibilité"
                P3.Text = "De vite rouler pour bien arriver"

            End If

            If (NbreJeuComplet = 14) Then

                Tampon2Solution.Text = "14"
                P1.Text = "Un ensemble de plusieurs voitures allant dans le même sens"
                P2.Text = "Un ensemble de plusieurs voitures allant dans le même sens et ayant un même objectif"
                P3.Text = "Rien des deux"

            End If

            If (NbreJeuComplet = 15) Then

                Tampon2Solution.Text = "15"
                P1.Text = "Vrai"
                P2.Text = "ça dépend des circonstances"
                P3.Text = "Faux"

            End If

            If (NbreJeuComplet = 16) Then

                Tampon2Solution.Text = "16"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"

            End If

            If (NbreJeuComplet = 17) Then

                Tampon2Solution.Text = "17"
                P1.Text = "Il faut allumer tous les feux"
                P2.Text = "il faut utiliser les feux de croisement"
                P3.Text = "Rien des deux"

            End If

            If (NbreJeuComplet = 18) Then

                Tampon2Solution.Text = "18"
                P1.Text = "Ralentir le véhicule"
                P2.Text = "Faire dévier le véhicule"
                P3.Text = "Aider le conducteur"

            End If

            If (NbreJeuComplet = 19) Then

                Tampon2Solution.Text = "19"
                P1.Text = "Nous coince dans le véhicule"
                P2.Text = "Nous maintient dans le véhicule"
                P3.Text = "Nous empêche de sortir "

            End If

            If (NbreJeuComplet = 20) Then

                Tampon2Solution.Text = "20"
                ' This copy capitalises "Route" and "De recul", unlike the index 5 block, so keep
                ' it in mind when editing either copy.
                P1.Text = "Route"
                P2.Text = "Croisement"
                P3.Text = "De recul"

            End If

            If (NbreJeuComplet = 21) Then

                Tampon2Solution.Text = "21"
                P1.Text = "Partir  - Après  - Secours"
                P2.Text = "Protéger  - Avant  - Secours"
                P3.Text = "Protéger – Alerter – Secourir"

            End If

            If (NbreJeuComplet = 22) Then

                Tampon2Solution.Text = "22"
                P1.Text = "De grosses pierres "
                P2.Text = "Les troncs d’arbres"
                P3.Text = "Les touffes d’herbes"

            End If

            If (NbreJeuComplet = 23) Then

                Tampon2Solution.Text = "23"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"

            End If

            If (NbreJeuComplet = 24) Then

                Tampon2Solution.Text = "24"
                P1.Text = "Doubler ses habits pour le mettre au chaud"
                P2.Text = "Se regrouper autour d’elle pour le secourir"
                P3.Text = "Desserrer ses habits"

            End If

            If (NbreJeuComplet = 25) Then

                Tampon2Solution.Text = "25"
                P1.Text = "Assise"
                P2.Text = "Couchée"
                P3.Text = "De choquer"

            End If

            If (NbreJeuComplet = 26) Then

                Tampon2Solution.Text = "26"
                P1.Text = "Transpiration et pouls instable"
                P2.Text = "Refroidissement des extrémités et soif"
                P3.Text = "Les deux"

            End If

            If (NbreJeuComplet = 27) Then

                Tampon2Solution.Text = "27"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"

            End If

            If (NbreJeuComplet = 28) Then

                Tampon2Solution.Text = "28"
                P1.Text = "Mettre la victime en position de choquer"
                P2.Text = "Laver la blessure avec de l’eau propre"
                P3.Text = "Faire une compression manuelle à proximité de la blessure"

            End If

            If (NbreJeuComplet = 29) Then

                Tampon2Solution.Text = "29"
                P1.Text = "Libérer les voies aériennes"
                P2.Text = "Placer la victime en position de choquer"
                P3.Text = "Les deux"

            End If

            If (NbreJeuComplet = 30) Then

                Tampon2Solution.Text = "30"
                P1.Text = "Appareil qui permet de mesurer la quantité d'eau dans le sang"
                P2.Text = "Appareil qui affiche directement le taux d’alcool contenu dans l’air expiré"
                P3.Text = "Dispositif qui permet d’évaluer le taux d’alcool dans le sang."

            End If

            'Pour le tableau de bord 
            If (NbreJeuComplet = 31) Then

                ' No picture is shown for these. They are the questions that are text only in the
                ' dashboard topic too (draws 76 to 115 there).
                Tampon2Solution.Text = "31"
                P1.Text = "Les roues – le capot  –  la plaque d’immatriculation"
                P2.Text = "Phare – le calandre – le tachymètre"
                P3.Text = "Enjoliveur  –  bouche d’aération – essuie glace"

            End If

            If (NbreJeuComplet = 32) Then

                Tampon2Solution.Text = "32"
                P1.Text = "Le tableau de bord  -  les pédales – la colonne direction"
                P2.Text = "Les portes  –  les phares  –  la boîte à gants"
                P3.Text = "Commande de chauffage  -  poignet de porte – miroir"

            End If

            If (NbreJeuComplet = 33) Then

                Tampon2Solution.Text = "33"
                ' Entry 33 is dashboard draw 78: the labels are the same, but the key is "33" here
                ' and "128" in the dashboard block.
                P1.Text = "5"
                P2.Text = "2"
                P3.Text = "1"

            End If

            If (NbreJeuComplet = 34) Then

                Tampon2Solution.Text = "34"
                P1.Text = "Rouge"
                P2.Text = "Orange"
                P3.Text = "Jaune"

            End If

            If (NbreJeuComplet = 35) Then

                Tampon2Solution.Text = "35"
                P1.Text = "Tout ce sui suit"
                P2.Text = "Rouge"
                P3.Text = "Orange "

            End If

            If (NbreJeuComplet = 36) Then

                Tampon2Solution.Text = "36"
                P1.Text = "Rouge – orange – verte – bleue "
                P2.Text = "Bleue – verte - orange"
                P3.Text = "Les deux"

            End If

            If (NbreJeuComplet = 37) Then

                Tampon2Solution.Text = "37"
                P1.Text = "S’arrêter"
                P2.Text = "Continuer"
                P3.Text = "Ralentir"

            End If

            If (NbreJeuComplet = 38) Then

                Tampon2Solution.Text = "38"
                P1.Text = "Continuer"
                P2.Text = "S’arrêter"
                P3.Text = "Stationner"

            End If

            If (NbreJeuComplet = 39) Then

                Tampon2Solution.Text = "39"
                P1.Text = "Lumineux"
                P2.Text = "A aiguille"
                P3.Text = "Les deux"

            End If

            If (NbreJeuComplet = 40) Then

                Tampon2Solution.Text = "40"
                P1.Text = "A aiguille"
                P2.Text = "Lumineux"
                P3.Text = "Les deux"

            End If

            If (NbreJeuComplet = 41) Then

                ' Entry 41 is dashboard draw 86 (41 + 45), with the same three labels.
                Tampon2Solution.Text = "41"
                P1.Text = "1.6mm"
                P2.Text = "1.6cm"
                P3.Text = "1.66mm"

            End If

            If (NbreJeuComplet = 42) Then

                Tampon2Solution.Text = "42"
                P1.Text = "Au fuite ou dépôt d’huile sous le moteur"
                P2.Text = "Au niveau d’huile dans le moteur"
                P3.Text = "Au niveau de liquide de refroidissement"

            End If

            If (NbreJeuComplet = 43) Then

                Tampon2Solution.Text = "43"
                P1.Text = "Niveau du liquide de la batterie et son état"
                P2.Text = "Au fuite d’huile sous la boite de vitesse"
                P3.Text = "Fuite carburant sous le réservoir"

            End If

            If (NbreJeuComplet = 44) Then

                Tampon2Solution.Text = "44"
                P1.Text = "Tout ce qui suit"
                P2.Text = "Fonctionnement des indicateurs de changement de direction"
                P3.Text = "La température du moteur  qui est de 20 000°c"

            End If

            If (NbreJeuComplet = 45) Then

                Tampon2Solution.Text = "45"
                P1.Text = "0-20km/h"
                P2.Text = "40-80km/h"
                P3.Text = "20-40km/h"

            End If

            If (NbreJeuComplet = 46) Then

                Tampon2Solution.Text = "46"
                P1.Text = "60-80km/h"
                P2.Text = "0-20km/h"
                P3.Text = "40-60km/h"

            End If

            If (NbreJeuComplet = 47) Then

                Tampon2Solution.Text = "47"
                P1.Text = "20.000km"
                P2.Text = "10.000km"
                P3.Text = "2.000km"

            End If

            If (NbreJeuComplet = 48) Then

                Tampon2Solution.Text = "48"
                P1.Text = "15.000km"
                P2.Text = "30.000km"
                P3.Text = "7.000km"

            End If

            If (NbreJeuComplet = 49) Then

                Tampon2Solution.Text = "49"
                P1.Text = "1 an"
                P2.Text = "3 ans"
                P3.Text = "2 ans"

            End If

            If (NbreJeuComplet = 50) Then

                Tampon2Solution.Text = "50"
                P1.Text = "Tout ce qui précède"
                P2.Text = "La mauvaise adaptation des vitesses à l’allure"
                P3.Text = "Le sous-gonflage des roues"

            End If

            If (NbreJeuComplet = 51) Then

                Tampon2Solution.Text = "51"
                P1.Text = "Tout ce qui précède"
                P2.Text = "La ceinture de sécurité "
                P3.Text = "Le climatiseur"

            End If

            If (NbreJeuComplet = 52) Then

                Tampon2Solution.Text = "52"
                P1.Text = "Rouler"
                P2.Text = "Aller au garage "
                P3.Text = "S’arrêter"

            End If

            If (NbreJeuComplet = 53) Then

                Tampon2Solution.Text = "53"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"

            End If

            If (NbreJeuComplet = 54) Then

                Tampon2Solution.Text = "54"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Autre"

            End If

            If (NbreJeuComplet = 55) Then

                Tampon2Solution.Text = "55"
                P1.Text = "Feu de position"
                P2.Text = "Feu de recul"
                P3.Text = "Feu de route"

            End If

            If (NbreJeuComplet = 56) Then

                Tampon2Solution.Text = "56"
                P1.Text = "Détresse"
                P2.Text = "Position"
                P3.Text = "Croissement"

            End If

            If (NbreJeuComplet = 57) Then

                Tampon2Solution.Text = "57"
                P1.Text = "Le feu de position"
                P2.Text = "Le feu de croissement"
                P3.Text = "Le feu de rencontre"

            End If

            If (NbreJeuComplet = 58) Then

                Tampon2Solution.Text = "58"
                P1.Text = "Les feux de recul"
                P2.Text = "Les feux stops"
                P3.Text = "Les feux de freins"

            End If

            If (NbreJeuComplet = 59) Then

                Tampon2Solution.Text = "59"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Autre"

            End If

            If (NbreJeuComplet = 60) Then

                Tampon2Solution.Text = "60"
                P1.Text = "Je m’arrête"
                P2.Text = "Je continue"
                P3.Text = "Je mets les feux de détresse"

            End If

            If (NbreJeuComplet = 61) Then

                Tampon2Solution.Text = "61"
                P1.Text = "1 an"
                P2.Text = "8 mois"
                P3.Text = "6 mois"

            End If

            If (NbreJeuComplet = 62) Then

                Tampon2Solution.Text = "62"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an "

            End If

            If (NbreJeuComplet = 63) Then

                Tampon2Solution.Text = "63"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an "

            End If

            If (NbreJeuComplet = 64) Then

                Tampon2Solution.Text = "64"
                P1.Text = "8 mois "
                P2.Text = "1 an "
                P3.Text = "2 ans "

            End If

            If (NbreJeuComplet = 65) Then

                Tampon2Solution.Text = "65"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"

            End If

            If (NbreJeuComplet = 66) Then

                Tampon2Solution.Text = "66"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"

            End If

            If (NbreJeuComplet = 67) Then

                Tampon2Solution.Text = "67"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"

            End If

            If (NbreJeuComplet = 68) Then

                Tampon2Solution.Text = "68"
                P1.Text = "10.000km "
                P2.Text = "20.000km "
                P3.Text = "60.000km "

            End If

            If (NbreJeuComplet = 69) Then

                Tampon2Solution.Text = "69"
                P1.Text = "5 ans "
                P2.Text = "1 an "
                P3.Text = "2 ans "

            End If

            If (NbreJeuComplet = 70) Then

                ' Entry 70 is dashboard draw 115 and the top of this mode's draw range.
                Tampon2Solution.Text = "70"
                P1.Text = "La vitesse - les coups d’accélération brusque"
                P2.Text = "La résistance  de l’air - le sous-gonflage des roues"
                P3.Text = "Tout ce qui précède"

            End If

        End If

        '###########################################################
        'JEU ECO
        If (ChoixCours.SelectedIndex = 8) Then
            'Déclaration des variables 

            Dim NbreJeuEco As Integer
            ' 101 slots, indexes 0 to 100. Entries 0 to 75 are filled with the picture questions
            ' of the dashboard topic, in the same order.
            Dim ConsigneJeuEco As String() = New String(100) {}
            ' Only slots 0 to 4 of SolutionJeuEco are written.
            Dim SolutionJeuEco As String() = New String(100) {}

            ' NbreJeuEco is still 0 here, so + k is index k. The draw must stay after the filling.
            ConsigneJeuEco(NbreJeuEco + 0) = "Donner le nom de cet élément :"
            ' Entries here repeat dashboard entries 0 to 75 at the same indexes, so index k holds
            ' the same text in both arrays.
            ConsigneJeuEco(NbreJeuEco + 1) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 2) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 3) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 4) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 5) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 6) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 7) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 8) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 9) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 10) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 11) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 12) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 13) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 14) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 15) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 16) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 17) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 18) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 19) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 20) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 21) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 22) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 23) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 24) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 25) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 26) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 27) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 28) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 29) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 30) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 31) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 32) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 33) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 34) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 35) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 36) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 37) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 38) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 39) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 40) = "Donner le nom de cet élément :"
            ' Entries 41 to 70 are the warning-light statements, as in the dashboard block.
            ConsigneJeuEco(NbreJeuEco + 41) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 42) = "Quand cet élément du tableau de bord est lumineux:"
            ConsigneJeuEco(NbreJeuEco + 43) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 44) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 45) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 46) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 47) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 48) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 49) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 50) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 51) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 52) = "Quand cet élément du tableau de bord est lumineux:"
            ConsigneJeuEco(NbreJeuEco + 53) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 54) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 55) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 56) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 57) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 58) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 59) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 60) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 61) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 62) = "Quand cet élément du tableau de bord est lumineux:"
            ConsigneJeuEco(NbreJeuEco + 63) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 64) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 65) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 66) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 67) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 68) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 69) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 70) = "Quand cet élément du tableau de bord est lumineux :"
            ConsigneJeuEco(NbreJeuEco + 71) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 72) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 73) = "Donner le nom de cet élément :"
            ConsigneJeuEco(NbreJeuEco + 74) = "Donner le nom de cet élément :"
            ' Entry 75 is the last filled entry and the top of the draw range. The text-only
            ' dashboard questions 76 to 115 are not part of this mode.
            ConsigneJeuEco(NbreJeuEco + 75) = "Utilisé quand la batterie d'une voiture est déchargée :"

            SolutionJeuEco(NbreJeuEco + 0) = "1"
            SolutionJeuEco(NbreJeuEco + 1) = "2"
            SolutionJeuEco(NbreJeuEco + 2) = "3"
            SolutionJeuEco(NbreJeuEco + 3) = "4"
            SolutionJeuEco(NbreJeuEco + 4) = "5"

            'Génération aléatoire

            Randomize()
            ' Int(75 * Rnd()) is 0..74, so the draw gives 1..75. This covers every filled entry
            ' except index 0.
            NbreJeuEco = CInt(Int((75 * Rnd()) + 0) + 1)

            'Effacement de l'Image et des textes qui informent de la réponse
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Text = ""
            Tampon2Solution.Text = ""

            gains.Text = "0"
            ' As in the other full-exam mode, selecting this index resets score, so every new
            ' selection starts a fresh exam.
            score = 0
            gains.Visible = True

            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False

            Enonce.Visible = True
            masquer.Visible = False

            Timer1.Start()
            ' The countdown start comes from TempsCompo here, not the fixed 30 of the single
            ' topics.
            Chrono.Text = TempsCompo
            'Initialisation du nbre de question
            NbreQuestion = 1
            ' NbreQuestion counts the question now shown, so the display starts at "0/1".
            gains.Text = (score.ToString + "/" + NbreQuestion.ToString)
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' These repeat the enabling done at the top of the handler.
            BtnOperation.Enabled = True
            BtnReponse.Enabled = True
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False

            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            Choix.Visible = True

            'Mise en place de l'énoncé
            Enonce.Text = ConsigneJeuEco(NbreJeuEco)

            'Mise en place des choix
            If (NbreJeuEco = 1) Then
                ' Each branch only turns its own picture on and relies on BringToFront to cover
                ' pictures left visible by earlier questions.
                Image51.Visible = True
                Image51.BringToFront()
                ' Same mapping as the dashboard topic: draw n shows Image(n + 50) and stores key n
                ' + 50. Draw 1 gives Image51 and "51", and draw 75 gives Image125 and "125".
                Tampon2Solution.Text = "51"
                ' The labels are the same as dashboard draw 1. A correction to a picture question
                ' has to be made here and in the dashboard block.
                P1.Text = "La bougie"
                P2.Text = "L'alternateur et sa bobine"
                P3.Text = "Le radiateur"

            End If

            ' Unlike the index 7 block, this mode keeps the dashboard keys: draw 2 stores "52"
            ' here too, and both blocks show Image52.
            If (NbreJeuEco = 2) Then
                Image52.Visible = True
                Image52.BringToFront()
                Tampon2Solution.Text = "52"
                P1.Text = "La bougie"
                P2.Text = "La batterie"
                P3.Text = "L'alternateur"

            End If

            If (NbreJeuEco = 3) Then
                Image53.Visible = True
                Image53.BringToFront()
                Tampon2Solution.Text = "53"
                P1.Text = "La batterie"
                P2.Text = "La bougie"
                P3.Text = "Les roues"

            End If

            If (NbreJeuEco = 4) Then
                Image54.Visible = True
                Image54.BringToFront()
                Tampon2Solution.Text = "54"
                P1.Text = "Une clé à bougie"
                P2.Text = "Une clé à roue"
                P3.Text = "Le marteau"

            End If

            If (NbreJeuEco = 5) Then
                Image55.Visible = True
                Image55.BringToFront()
                Tampon2Solution.Text = "55"
                P1.Text = "Le plein phare"
                P2.Text = "Le clignotant"
                P3.Text = "Le feu de recul"

            End If

            If (NbreJeuEco = 6) Then
                Image56.Visible = True
                Image56.BringToFront()
                Tampon2Solution.Text = "56"
                P1.Text = "Le capot"
                P2.Text = "Le toit"
                P3.Text = "Le coffre"

            End If

            If (NbreJeuEco = 7) Then
                Image57.Visible = True
                Image57.BringToFront()
                Tampon2Solution.Text = "57"
                P1.Text = "Commande éclairage"
                P2.Text = "Commande radio"
                P3.Text = "Commande d'air"

            End If

            ' Draw 8 again swaps P1 and P3 of draw 7, as in the dashboard block.
            If (NbreJeuEco = 8) Then
                Image58.Visible = True
                Image58.BringToFront()
                Tampon2Solution.Text = "58"
                P1.Text = "Commande d'air"
                P2.Text = "Commande radio"
                P3.Text = "Commande éclairage"

            End If

            If (NbreJeuEco = 9) Then
                Image59.Visible = True
                Image59.BringToFront()
                Tampon2Solution.Text = "59"
                P1.Text = "Le crick"
                P2.Text = "La cric"
                P3.Text = "Le cric"

            End If

            If (NbreJeuEco = 10) Then
                Image60.Visible = True
                Image60.BringToFront()
                Tampon2Solution.Text = "60"
                P1.Text = "Le levier"
                P2.Text = "Le porteur"
                P3.Text = "Le cric"

            End If

            If (NbreJeuEco = 11) Then
                Image61.Visible = True
                Image61.BringToFront()
                Tampon2Solution.Text = "61"
                P1.Text = "Débloguer le capot"
                P2.Text = "Débloguer le coffre"
                P3.Text = "Bloguer le capot"

            End If

            If (NbreJeuEco = 12) Then
                Image62.Visible = True
                Image62.BringToFront()
                Tampon2Solution.Text = "62"
                P1.Text = "L'enjoliveur"
                P2.Text = "La jante"
                P3.Text = "Le cerceau"

            End If

            If (NbreJeuEco = 13) Then
                Image63.Visible = True
                Image63.BringToFront()
                Tampon2Solution.Text = "63"
                P1.Text = "Essuie-glace"
                P2.Text = "Essuie-vitre"
                P3.Text = "Essuie-retroviseur"

            End If

            If (NbreJeuEco = 14) Then
                Image64.Visible = True
                Image64.BringToFront()
                Tampon2Solution.Text = "64"
                P1.Text = "Filtre à air"
                P2.Text = "Filtre à eau"
                P3.Text = "Radiateur"

            End If

            If (NbreJeuEco = 15) Then
                Image65.Visible = True
                Image65.BringToFront()
                Tampon2Solution.Text = "65"
                P1.Text = "Frein à main"
                P2.Text = "Levier de vitesse"
                P3.Text = "Frein à pieds"

            End If

            If (NbreJeuEco = 16) Then
                Image66.Visible = True
                Image66.BringToFront()
                Tampon2Solution.Text = "66"
                P1.Text = "Fuite d'air"
                P2.Text = "Fuite de liquide"
                P3.Text = "Fuite de gaz"

            End If

            If (NbreJeuEco = 17) Then
                Image67.Visible = True
                Image67.BringToFront()
                Tampon2Solution.Text = "67"
                P1.Text = "Feu de route"
                P2.Text = "Feu de brouillard"
                P3.Text = "Feu de croisement"

            End If

            If (NbreJeuEco = 18) Then
                Image68.Visible = True
                Image68.BringToFront()
                Tampon2Solution.Text = "68"
                P1.Text = "Feu de route"
                P2.Text = "Feu de croisement"
                P3.Text = "Feu de brouillard"

            End If

            If (NbreJeuEco = 19) Then
                Image69.Visible = True
                Image69.BringToFront()
                Tampon2Solution.Text = "69"
                P1.Text = "Feu stop"
                P2.Text = "Feu de recul"
                P3.Text = "Feu de route"

            End If

            If (NbreJeuEco = 20) Then
                Image70.Visible = True
                Image70.BringToFront()
                Tampon2Solution.Text = "70"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "Feu de route"

            End If

            If (NbreJeuEco = 21) Then
                Image71.Visible = True
                Image71.BringToFront()
                Tampon2Solution.Text = "71"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "Feu de route ou plein phare"

            End If

            If (NbreJeuEco = 22) Then
                Image72.Visible = True
                Image72.BringToFront()
                Tampon2Solution.Text = "72"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "La veilleuse"

            End If

            If (NbreJeuEco = 23) Then
                Image73.Visible = True
                Image73.BringToFront()
                Tampon2Solution.Text = "73"
                P1.Text = "Frein - embrayage - accélérateur"
                P2.Text = "Embrayage - accélérateur - frein "
                P3.Text = "Embrayage - frein - accélérateur"

            End If

            If (NbreJeuEco = 24) Then
                Image74.Visible = True
                Image74.BringToFront()
                Tampon2Solution.Text = "74"
                P1.Text = "Embrayage - accélérateur"
                P2.Text = "Accélérateur - frein "
                P3.Text = "Frein - accélérateur"

            End If

            If (NbreJeuEco = 25) Then
                Image75.Visible = True
                Image75.BringToFront()
                Tampon2Solution.Text = "75"
                P1.Text = "Frein à main"
                P2.Text = "Levier de vitesse automatique"
                P3.Text = "Levier de vitesse manuelle"

            End If

            If (NbreJeuEco = 26) Then
                Image76.Visible = True
                Image76.BringToFront()
                Tampon2Solution.Text = "76"
                P1.Text = "Levier de vitesse automatique"
                P2.Text = "Frein à main"
                P3.Text = "Levier de vitesse manuelle"

            End If

            If (NbreJeuEco = 27) Then
                Image77.Visible = True
                Image77.BringToFront()
                Tampon2Solution.Text = "77"
                P1.Text = "Le moteur"
                P2.Text = "Le capot"
                P3.Text = "Le coffre"

            End If

            If (NbreJeuEco = 28) Then
                Image78.Visible = True
                Image78.BringToFront()
                Tampon2Solution.Text = "78"
                P1.Text = "Les pneus"
                P2.Text = "Les jantes"
                P3.Text = "Les roues"

            End If

            If (NbreJeuEco = 29) Then
                Image79.Visible = True
                Image79.BringToFront()
                Tampon2Solution.Text = "79"
                P1.Text = "Une roue"
                P2.Text = "Une jante"
                P3.Text = "Un pneu"

            End If

            If (NbreJeuEco = 30) Then
                Image80.Visible = True
                Image80.BringToFront()
                Tampon2Solution.Text = "80"
                P1.Text = "Le radiateur"
                P2.Text = "Le filtre à air"
                P3.Text = "L'alternateur"

            End If

            If (NbreJeuEco = 31) Then
                Image81.Visible = True
                Image81.BringToFront()
                Tampon2Solution.Text = "81"
                P1.Text = "Le tuyau d'échappement"
                P2.Text = "Le réservoir"
                P3.Text = "Le carburant"

            End If

            If (NbreJeuEco = 32) Then
                Image82.Visible = True
                Image82.BringToFront()
                Tampon2Solution.Text = "82"
                P1.Text = "Débloquer le capot"
                P2.Text = "Débloquer le réservoir"
                P3.Text = "Débloquer le coffre"

            End If

            If (NbreJeuEco = 33) Then
                Image83.Visible = True
                Image83.BringToFront()
                Tampon2Solution.Text = "83"
                P1.Text = "Le rétroviseur interne"
                P2.Text = "Le rétroviseur externe"
                P3.Text = "Le pare brise"

            End If

            If (NbreJeuEco = 34) Then
                Image84.Visible = True
                Image84.BringToFront()
                Tampon2Solution.Text = "84"
                P1.Text = "Le rétroviseur externe"
                P2.Text = "Le rétroviseur interne"
                P3.Text = "Le miroir"

            End If

            ' Draw 35 repeats the labels of draw 33 here as well.
            If (NbreJeuEco = 35) Then
                Image85.Visible = True
                Image85.BringToFront()
                Tampon2Solution.Text = "85"
                P1.Text = "Le rétroviseur interne"
                P2.Text = "Le rétroviseur externe"
                P3.Text = "Le pare brise"

            End If

            If (NbreJeuEco = 36) Then
                Image86.Visible = True
                Image86.BringToFront()
                Tampon2Solution.Text = "86"
                P1.Text = "Huile de direction"
                P2.Text = "Huile de frein"
                P3.Text = "Huile moteur"

            End If

            If (NbreJeuEco = 37) Then
                Image87.Visible = True
                Image87.BringToFront()
                Tampon2Solution.Text = "87"
                P1.Text = "Huile de frein"
                P2.Text = "Huile de direction"
                P3.Text = "Huile moteur"

            End If

            If (NbreJeuEco = 38) Then
                Image88.Visible = True
                Image88.BringToFront()
                Tampon2Solution.Text = "88"
                P1.Text = "Jauger l'huile moteur"
                P2.Text = "Jauger l'huile de frein"
                P3.Text = "Jauger l'huile d'embrayage"

            End If

            If (NbreJeuEco = 39) Then
                Image89.Visible = True
                Image89.BringToFront()
                Tampon2Solution.Text = "89"
                P1.Text = "Jauger l'huile de frein"
                P2.Text = "Jauger l'huile moteur"
                P3.Text = "Jauger l'huile d'embrayage"

            End If

            If (NbreJeuEco = 40) Then
                Image90.Visible = True
                Image90.BringToFront()
                Tampon2Solution.Text = "90"
                P1.Text = "Jauger le liquide de refroidissement"
                P2.Text = "Jauger l'huile moteur"
                P3.Text = "Jauger l'huile de frein"

            End If

            If (NbreJeuEco = 41) Then
                Image91.Visible = True
                Image91.BringToFront()
                Tampon2Solution.Text = "91"
                P1.Text = "Les freins esont défectueux"
                P2.Text = "La bougie est défectueuse"
                P3.Text = "La batterie a un problème"

            End If

            If (NbreJeuEco = 42) Then
                Image92.Visible = True
                Image92.BringToFront()
                Tampon2Solution.Text = "92"
                P1.Text = "il signale une forte tension"
                P2.Text = "il signale une fuite d'eau"
                P3.Text = "il signale la pression d'huile moteur"

            End If

            If (NbreJeuEco = 43) Then
                Image93.Visible = True
                Image93.BringToFront()
                Tampon2Solution.Text = "93"
                P1.Text = "il signale la température d'huile de frein"
                P2.Text = "il signale la température d'huile moteur"
                P3.Text = "il signale la température du liquide de refroidissement"

            End If

            If (NbreJeuEco = 44) Then
                Image94.Visible = True
                Image94.BringToFront()
                Tampon2Solution.Text = "94"
                P1.Text = "il signale une défaillance des jantes"
                P2.Text = "il signale une défaillance des pneus"
                P3.Text = "il signale une défaillance des freins"

            End If

            If (NbreJeuEco = 45) Then
                Image95.Visible = True
                Image95.BringToFront()
                Tampon2Solution.Text = "95"
                P1.Text = "il signale une défaillance du volant"
                P2.Text = "il signale un problème des sièges"
                P3.Text = "il signale un problème de la ceinture de sécurité"

            End If

            If (NbreJeuEco = 46) Then
                Image96.Visible = True
                Image96.BringToFront()
                Tampon2Solution.Text = "96"
                P1.Text = "il indique une surchauffe du moteur"
                P2.Text = "il indique une surchauffe des freins"
                P3.Text = "il indique une surchauffe de l'eau"

            End If

            If (NbreJeuEco = 47) Then
                Image97.Visible = True
                Image97.BringToFront()
                Tampon2Solution.Text = "97"
                P1.Text = "Les feux de détresse sont allumés"
                P2.Text = "Les feux tricolores sont allumés"
                P3.Text = "Les feux de recul sont allumés"

            End If

            If (NbreJeuEco = 48) Then
                Image98.Visible = True
                Image98.BringToFront()
                Tampon2Solution.Text = "98"
                P1.Text = "Le frein de parking est serré ou mal déssérré"
                P2.Text = "Le frein de parking est bien déssérré"
                P3.Text = "Les freins sont défectueux"

            End If

            If (NbreJeuEco = 49) Then
                Image99.Visible = True
                Image99.BringToFront()
                Tampon2Solution.Text = "99"
                P1.Text = "La pression d'un des pneus est faible"
                P2.Text = "La pression d'un des pneus est forte"
                P3.Text = "La pression d'huile moteur est forte"

            End If

            ' Draw 50 shows Image100 and stores "100".
            If (NbreJeuEco = 50) Then
                Image100.Visible = True
                Image100.BringToFront()
                Tampon2Solution.Text = "100"
                P1.Text = "Une portière est mal ou pas fermée"
                P2.Text = "Les portières sont bien fermées"
                P3.Text = "La voiture est automatique"

            End If

            If (NbreJeuEco = 51) Then
                Image101.Visible = True
                Image101.BringToFront()
                Tampon2Solution.Text = "101"
                P1.Text = "Le niveau d'huile de frein est bas"
                P2.Text = "Le niveau d'huile moteur est bas"
                P3.Text = "Le niveau d'huile moteur est haut"

            End If

            If (NbreJeuEco = 52) Then
                Image102.Visible = True
                Image102.BringToFront()
                Tampon2Solution.Text = "102"
                P1.Text = "L'une des ampoules est allumée"
                P2.Text = "L'une des ampoules est défaillante"
                P3.Text = "L'une des ampoules est éteinte"

            End If

            If (NbreJeuEco = 53) Then
                Image103.Visible = True
                Image103.BringToFront()
                Tampon2Solution.Text = "103"
                P1.Text = "Le système antiblocage des roues est bon"
                P2.Text = "Le système antiblocage des roues est défaillant"
                P3.Text = "Le système antilock des roues est défaillant"

            End If

            If (NbreJeuEco = 54) Then
                Image104.Visible = True
                Image104.BringToFront()
                Tampon2Solution.Text = "104"
                P1.Text = "Le système de gonflage est défaillant"
                P2.Text = "Le système airbag est défaillant"
                P3.Text = "Le système airbag est bon"

            End If

            If (NbreJeuEco = 55) Then
                Image105.Visible = True
                Image105.BringToFront()
                Tampon2Solution.Text = "105"
                P1.Text = "Le fonctionnement du système de désembuage avant"
                P2.Text = "Le fonctionnement du système de désembuage arrière"
                P3.Text = "Le système airbag est défaillant"

            End If

            If (NbreJeuEco = 56) Then
                Image106.Visible = True
                Image106.BringToFront()
                Tampon2Solution.Text = "106"
                P1.Text = "Le feu antibrouillard arrière est défaillant"
                P2.Text = "Le feu antibrouillard arrière est éteint"
                P3.Text = "Le feu antibrouillard arrière est allumé"

            End If

            If (NbreJeuEco = 57) Then
                Image107.Visible = True
                Image107.BringToFront()
                Tampon2Solution.Text = "107"
                P1.Text = "La défaillance du système d'assistance des freins"
                P2.Text = "La défaillance du système d'assistance de conduite"
                P3.Text = "La défaillance du système d'assistance de direction"

            End If

            If (NbreJeuEco = 58) Then
                Image108.Visible = True
                Image108.BringToFront()
                Tampon2Solution.Text = "108"
                P1.Text = "Le niveau de carburant bon"
                P2.Text = "Le système de carburant défectueux"
                P3.Text = "Le niveau de carburant bas"

            End If

            If (NbreJeuEco = 59) Then
                Image109.Visible = True
                Image109.BringToFront()
                Tampon2Solution.Text = "109"
                P1.Text = "La présence d'eau dans l'alternateur"
                P2.Text = "La présence d'eau dans le radiateur"
                P3.Text = "La présence d'eau dans le filtre à gazole"

            End If

            If (NbreJeuEco = 60) Then
                Image110.Visible = True
                Image110.BringToFront()
                Tampon2Solution.Text = "110"
                P1.Text = "Le moteur chauffe trop"
                P2.Text = "Le préchauffage est bon"
                P3.Text = "Le préchauffage n'est pas bon"

            End If

            If (NbreJeuEco = 61) Then
                Image111.Visible = True
                Image111.BringToFront()
                Tampon2Solution.Text = "111"
                P1.Text = "Le système de dépollution ne fonctionne pas correctement"
                P2.Text = "Le système de dépollution fonctionne parfaitement"
                P3.Text = "Le moteur est sale"

            End If

            If (NbreJeuEco = 62) Then
                Image112.Visible = True
                Image112.BringToFront()
                Tampon2Solution.Text = "112"
                P1.Text = "Le système antipatinage est défaillant"
                P2.Text = "Le système de freinage est défaillant"
                P3.Text = "Le système de freinage est bon"

            End If

            If (NbreJeuEco = 63) Then
                Image113.Visible = True
                Image113.BringToFront()
                Tampon2Solution.Text = "113"
                P1.Text = "Les plaquettes des freins avant sont usées"
                P2.Text = "Le système antipatinage est défaillant"
                P3.Text = "Le système des roues est défaillant"

            End If

            If (NbreJeuEco = 64) Then
                Image114.Visible = True
                Image114.BringToFront()
                Tampon2Solution.Text = "114"
                P1.Text = "Les clignotants sont allumés"
                P2.Text = "Les feux de recul sont allumés"
                P3.Text = "Les feux stop sont allumés"

            End If

            If (NbreJeuEco = 65) Then
                Image115.Visible = True
                Image115.BringToFront()
                Tampon2Solution.Text = "115"
                P1.Text = "Les feux de croisement sont allumés"
                P2.Text = "Les feux de recul sont allumés"
                P3.Text = "Les feux stop sont allumés"

            End If

            If (NbreJeuEco = 66) Then
                Image116.Visible = True
                Image116.BringToFront()
                Tampon2Solution.Text = "116"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux de position sont allumés"
                P3.Text = "Les feux stop sont allumés"

            End If

            If (NbreJeuEco = 67) Then
                Image117.Visible = True
                Image117.BringToFront()
                Tampon2Solution.Text = "117"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux de route sont allumés"
                P3.Text = "Les feux stop sont allumés"

            End If

            If (NbreJeuEco = 68) Then
                Image118.Visible = True
                Image118.BringToFront()
                Tampon2Solution.Text = "118"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux antibrouillard avant sont allumés"
                P3.Text = "Les feux stop sont allumés"

            End If

            If (NbreJeuEco = 69) Then
                Image119.Visible = True
                Image119.BringToFront()
                Tampon2Solution.Text = "119"
                P1.Text = "Le véhicule est débloqué"
                P2.Text = "Le véhicule ne peut pas démarrer"
                P3.Text = "Le véhicule chauffe"

            End If

            If (NbreJeuEco = 70) Then
                Image120.Visible = True
                Image120.BringToFront()
                Tampon2Solution.Text = "120"
                P1.Text = "La pression des pneus est basse"
                P2.Text = "Le système des freins est défaillant"
                P3.Text = "l'une des ampoules est défectueuse"

            End If

            If (NbreJeuEco = 71) Then
                Image121.Visible = True
                Image121.BringToFront()
                Tampon2Solution.Text = "121"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le tachymètre"
                P3.Text = "Le compte tour"

            End If

            If (NbreJeuEco = 72) Then
                Image122.Visible = True
                Image122.BringToFront()
                Tampon2Solution.Text = "122"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le compte tour"
                P3.Text = "Le tachymètre"

            End If

            If (NbreJeuEco = 73) Then
                Image123.Visible = True
                Image123.BringToFront()
                Tampon2Solution.Text = "123"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le compte tour"
                P3.Text = "Le niveau de chauffage du moteur"

            End If

            If (NbreJeuEco = 74) Then
                Image124.Visible = True
                Image124.BringToFront()
                Tampon2Solution.Text = "124"
                P1.Text = "Le niveau de chauffage du moteur"
                P2.Text = "Le compte tour"
                P3.Text = "Le tableau de bord"

            End If

            ' Draw 75 is the top of this mode's draw range; Image125 and key "125" are the last
            ' picture and key it can produce.
            If (NbreJeuEco = 75) Then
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
