Partial Public Class FAutoEcole
    Inherits Form

    ''' <summary>
    ''' Handles every course from one click. ChoixCours.SelectedIndex selects one of the If blocks
    ''' below: 1 to 5 for a single course, 7 and 8 for the scored reviews. The blocks are tested one
    ''' after another, but only one can match. Index 0, index 6 and any other value match no block,
    ''' so the click then leaves the form as it was. Each block rebuilds its question table as
    ''' locals on every click, draws Valeur, resets the form, then fills Enonce, P1 to P3 and
    ''' Tampon2Solution for the drawn question.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click

        ' Index 1 is the dashboard course with 115 questions. Questions 1 to 75 come with a
        ' picture and 76 to 115 are text only.
        If ChoixCours.SelectedIndex = 1 Then  'Dans le cas d'un choix pour le    TABLEAU DE BORD

            ' Valeur keeps its default 0 until the draw below. Every Valeur + k in the table
            ' therefore fills index k, and the draw must come after the table is built.
            Dim Valeur As Integer
            '****** DECLENCHEMENT DE L'APPEL DE L'EXERCICE
            Dim Enonces(200) As String
            ' Reponse has the same bounds as Enonces, 0 to 200, but this block writes only indexes
            ' 0 to 4. Both arrays are locals of this If block. They are rebuilt on every click and
            ' dropped at End If, so between clicks nothing of the table survives except what was
            ' copied into Enonce, P1 to P3 and Tampon2Solution.
            Dim Reponse(200) As String
            ' Index 0 gets a prompt, but the draw below yields 1 to 115, so Enonces(0) never
            ' reaches Enonce.Text. With a bound of 200, indexes 116 to 200 stay Nothing. A write
            ' above 200 would throw IndexOutOfRangeException before the draw ran, and the click
            ' would then show no question.
            Enonces(Valeur) = "Donner le nom de cet élément :"
            ' Questions 1 to 40 share this prompt word for word. The picture and the three choices
            ' set in the matching If block are what tell them apart on screen. Editing a prompt
            ' here changes what the user reads, but never which block runs or which key is stored.
            Enonces(Valeur + 1) = "Donner le nom de cet élément :"
            Enonces(Valeur + 2) = "Donner le nom de cet élément :"
            Enonces(Valeur + 3) = "Donner le nom de cet élément :"
            Enonces(Valeur + 4) = "Donner le nom de cet élément :"
            Enonces(Valeur + 5) = "Donner le nom de cet élément :"
            Enonces(Valeur + 6) = "Donner le nom de cet élément :"
            Enonces(Valeur + 7) = "Donner le nom de cet élément :"
            Enonces(Valeur + 8) = "Donner le nom de cet élément :"
            Enonces(Valeur + 9) = "Donner le nom de cet élément :"
            Enonces(Valeur + 10) = "Donner le nom de cet élément :"
            Enonces(Valeur + 11) = "Donner le nom de cet élément :"
            Enonces(Valeur + 12) = "Donner le nom de cet élément :"
            Enonces(Valeur + 13) = "Donner le nom de cet élément :"
            Enonces(Valeur + 14) = "Donner le nom de cet élément :"
            Enonces(Valeur + 15) = "Donner le nom de cet élément :"
            Enonces(Valeur + 16) = "Donner le nom de cet élément :"
            Enonces(Valeur + 17) = "Donner le nom de cet élément :"
            Enonces(Valeur + 18) = "Donner le nom de cet élément :"
            Enonces(Valeur + 19) = "Donner le nom de cet élément :"
            Enonces(Valeur + 20) = "Donner le nom de cet élément :"
            Enonces(Valeur + 21) = "Donner le nom de cet élément :"
            Enonces(Valeur + 22) = "Donner le nom de cet élément :"
            Enonces(Valeur + 23) = "Donner le nom de cet élément :"
            Enonces(Valeur + 24) = "Donner le nom de cet élément :"
            Enonces(Valeur + 25) = "Donner le nom de cet élément :"
            Enonces(Valeur + 26) = "Donner le nom de cet élément :"
            Enonces(Valeur + 27) = "Donner le nom de cet élément :"
            Enonces(Valeur + 28) = "Donner le nom de cet élément :"
            Enonces(Valeur + 29) = "Donner le nom de cet élément :"
            Enonces(Valeur + 30) = "Donner le nom de cet élément :"
            Enonces(Valeur + 31) = "Donner le nom de cet élément :"
            Enonces(Valeur + 32) = "Donner le nom de cet élément :"
            Enonces(Valeur + 33) = "Donner le nom de cet élément :"
            Enonces(Valeur + 34) = "Donner le nom de cet élément :"
            Enonces(Valeur + 35) = "Donner le nom de cet élément :"
            Enonces(Valeur + 36) = "Donner le nom de cet élément :"
            Enonces(Valeur + 37) = "Donner le nom de cet élément :"
            Enonces(Valeur + 38) = "Donner le nom de cet élément :"
            Enonces(Valeur + 39) = "Donner le nom de cet élément :"
            Enonces(Valeur + 40) = "Donner le nom de cet élément :"
            ' Questions 41 to 70 switch to a prompt about a lit dashboard element. Entries 42, 52
            ' and 62 have no space before the colon. The text is only displayed, and nothing in
            ' this method compares statements, so the spacing has no effect on which block runs.
            Enonces(Valeur + 41) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 42) = "Quand cet élément du tableau de bord est lumineux:"
            Enonces(Valeur + 43) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 44) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 45) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 46) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 47) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 48) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 49) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 50) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 51) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 52) = "Quand cet élément du tableau de bord est lumineux:"
            Enonces(Valeur + 53) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 54) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 55) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 56) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 57) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 58) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 59) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 60) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 61) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 62) = "Quand cet élément du tableau de bord est lumineux:"
            Enonces(Valeur + 63) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 64) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 65) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 66) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 67) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 68) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 69) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 70) = "Quand cet élément du tableau de bord est lumineux :"
            ' Questions 71 to 74 return to the naming prompt and are still picture questions.
            ' Valeur 71 leads to Image121 and key "121" in its If block further down, by the same
            ' + 50 rule as question 1.
            Enonces(Valeur + 71) = "Donner le nom de cet élément :"
            Enonces(Valeur + 72) = "Donner le nom de cet élément :"
            Enonces(Valeur + 73) = "Donner le nom de cet élément :"
            Enonces(Valeur + 74) = "Donner le nom de cet élément :"
            ' Question 75 is the last question tied to a picture. Its block shows Image125 and
            ' stores "125". Index 8 draws only from 1 to 75 and reuses exactly these picture
            ' questions, so a change to entries 1 to 75 here should be repeated in the index 8
            ' table.
            Enonces(Valeur + 75) = "Utilisé quand la batterie d'une voiture est déchargée :"
            ' From 76 on, the statement carries the whole question. Statements 76 to 115 appear
            ' again, in the same order, at indexes 31 to 70 of the index 7 table, an offset of 45:
            ' question 90 here is question 45 there. Editing one copy without the other makes the
            ' two courses ask different things.
            Enonces(Valeur + 76) = "Les éléments suivants appartiennent à la partie extérieure d’un véhicule :"
            Enonces(Valeur + 77) = "Les éléments suivants appartiennent à la partie interne d’un véhicule : "
            Enonces(Valeur + 78) = "Dans une voiture à cinq places, le nombre de ceintures de sécurité est :"
            Enonces(Valeur + 79) = "Les témoins d’alarme ou d’alerte sont de couleurs : "
            Enonces(Valeur + 80) = "Les témoins d’avertissement sont de couleurs : "
            Enonces(Valeur + 81) = "Les témoins de signalisation sont de couleurs :"
            Enonces(Valeur + 82) = "Lorsqu’un témoin d’alarme ou d’alerte est allumé, il faut : "
            Enonces(Valeur + 83) = "Lorsqu’un témoin d’avertissement est allumé, on peut :"
            Enonces(Valeur + 84) = "Les témoins sont en général :"
            Enonces(Valeur + 85) = "Les indicateurs sont en général :"
            Enonces(Valeur + 86) = "Pour un pneu en bon état, la rainure est de :"
            Enonces(Valeur + 87) = "La vérification sous le véhicule se rapporte : "
            Enonces(Valeur + 88) = "La vérification sous le capot se rapporte "
            Enonces(Valeur + 89) = "Le contrôle au tableau de bord se rapporte au contrôle : "
            ' Questions 90 and 91 differ only in the gear named. Their blocks offer three speed
            ' ranges each, in a different order, so the position of a range among P1 to P3 is not
            ' shared between them.
            Enonces(Valeur + 90) = "Pour un bon rapport de vitesse, en 1ère,  la vitesse devrait être située : "
            Enonces(Valeur + 91) = "Pour un bon rapport de vitesse, en 4ème,  la vitesse devrait être située :"
            Enonces(Valeur + 92) = "Les amortisseurs se remplacent tous les : "
            Enonces(Valeur + 93) = "Les bougies se remplacent tous les :"
            Enonces(Valeur + 94) = "Le liquide de direction se remplace après "
            Enonces(Valeur + 95) = "Les facteurs pouvant augmenter la consommation en carburant sont :"
            Enonces(Valeur + 96) = "Les éléments suivants sont obligatoires pour que le véhicule assure bien ses fonctions :"
            Enonces(Valeur + 97) = "A défaut d’un bon compteur kilométrique, le conducteur doit : "
            Enonces(Valeur + 98) = "Le climatiseur est obligatoire pour le bon fonctionnement d’un véhicule :"
            ' Statements keep any trailing space they are written with, and Enonce.Text shows them
            ' as they are. Several entries in this table end with a space before or after the
            ' colon.
            Enonces(Valeur + 99) = "A l’approche d’un tunnel,  je dois allumer les feux de route même en journée : "
            Enonces(Valeur + 100) = "Quand je fais une marche arrière, le feu suivant s’allume : "
            Enonces(Valeur + 101) = "Après une crevaison à la tombée de la nuit, j’allume mes feux de :"
            Enonces(Valeur + 102) = "A la rencontre d’une voiture venant en face, j’utilise le : "
            Enonces(Valeur + 103) = "Quand j’appuie la pédale de frein, les feux suivants s’allument :"
            Enonces(Valeur + 104) = "Les cataphotes sont des lumières rouges qui s’allument la nuit : "
            Enonces(Valeur + 105) = "Quand le système de ventilation de fonctionne pas :"
            Enonces(Valeur + 106) = "Il faut remplacer l’huile moteur après :"
            Enonces(Valeur + 107) = "Il faut remplacer le filtre à air après :"
            Enonces(Valeur + 108) = "Il faut remplacer la courroie d’alternateur après :"
            Enonces(Valeur + 109) = "Il faut remplacer la courroie de distribution après : "
            Enonces(Valeur + 110) = "Il faut remplacer le liquide de refroidissement après : "
            Enonces(Valeur + 111) = "Il faut remplacer le liquide de direction après :"
            Enonces(Valeur + 112) = "Il faut remplacer le liquide de frein après : "
            Enonces(Valeur + 113) = "Il faut remplacer l'huile de la boîte de vitesse après :"
            Enonces(Valeur + 114) = "Il faut remplacer la batterie après :"
            ' Entry 115 is the top of the range drawn below. Adding a question 116 takes three
            ' changes kept in step: a statement here, the multiplier 115 in the draw raised to
            ' 116, and an If block for Valeur 116 that stores its key. Without that block,
            ' Tampon2Solution would stay empty whenever 116 was drawn.
            Enonces(Valeur + 115) = "Les facteurs suivants augmentent la consommation du carburant:"

            '********************************** ELEMENTS RENTRANTS DANS LES REPONSES EXACTES SUITE
            '******GESTION DES REPONSES EXACTES  Exercice A

            Reponse(Valeur) = "1"
            Reponse(Valeur + 1) = "2"
            Reponse(Valeur + 2) = "3"
            Reponse(Valeur + 3) = "4"
            ' These five Reponse writes come before the draw, so their content is the same
            ' whatever Valeur turns out to be.
            Reponse(Valeur + 4) = "5"

            ' Randomize reseeds Rnd from the system timer. Without it, each run would replay the
            ' same sequence of questions from program start.
            Randomize()

            ' Rnd returns a value from 0 up to but not including 1. 115 * Rnd then lies below 115,
            ' Int keeps 0 to 114, and + 1 gives 1 to 115. For example, Rnd 0.5 gives Int(57.5) + 1
            ' = 58.
            Valeur = Int(115 * Rnd()) + 1

            ' Clears the result pictures and texts left by the previous answer before the new
            ' question is shown.
            ImageRater.Visible = False
            ' ImageTrouver and ImageRater are both hidden whatever the previous result was, so
            ' neither picture is on screen while the new question is open.
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            ' Tampon2Solution is emptied and hidden here. The matching If block below writes the
            ' new key, so it stays empty only when no block matches Valeur.
            Tampon1Solution.Text = ""
            ' This method writes Tampon1Solution only to clear it and hide it. The key for the new
            ' question goes into Tampon2Solution alone.
            Tampon2Solution.Text = ""
            ' With both buffers hidden, the stored key is not on screen while the user chooses.
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            ' Load hides Enonce, so the first click on BtnOperation is what brings the statement
            ' into view.
            Enonce.Visible = True
            ' Load leaves masquer visible. Every question click hides it, and nothing in this
            ' method shows it again.
            masquer.Visible = False
            ' The single courses keep gains hidden. A score shown during a review series therefore
            ' disappears at the first click after a single course has been picked.
            gains.Visible = False
            ' Timer1 is started and Chrono set back to 180 on every click, so each new question
            ' starts a full countdown.
            Timer1.Start()
            ' The countdown start is stored as the label text "180", a string. No numeric field of
            ' this method holds it. Index 4 writes "30" instead.
            Chrono.Text = "180"
            ' Hiding TempsFini here means a time-out notice left from the previous question does
            ' not carry over to the new one.
            TempsFini.Visible = False
            ' Only Visible is set on the two buttons, and Enabled is left as it was. In this
            ' method, only the end of a review series changes Enabled, and it sets it to False.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' Clears the previous selection and re-enables the three choices for the new question.
            P1.Checked = False
            ' Checked is cleared on all three choices. Any Checked state seen after this click
            ' therefore comes from a pick made on this question.
            P2.Checked = False
            P3.Checked = False
            ' Re-enabling P1 to P3 fixes the state that the review branches test at their next
            ' click. In the single courses, nothing in this method reads Enabled afterwards.
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            ' Load hides Choix. It is first shown here, at the same time as the choices inside it
            ' get their new texts.
            Choix.Visible = True

            '************************** DEBUT DE TRAVAILLE SUR LES CHOIX
            Enonce.Text = Enonces(Valeur)   'Affichage de l'énoncé selon la valeur

            ' Each If tests a different value, so exactly one block runs for a Valeur in range.
            ' Questions 1 to 75 show picture Image(Valeur + 50) and store Valeur + 50 as the key:
            ' Valeur 12 shows Image62 and stores "62".
            If Valeur = 1 Then 'Pour chaque "SI " comportent : Choix / Tampon2solution / Image / Enonce.text
                ' Visible alone does not put the picture above another picture control that
                ' overlaps it. That is why BringToFront follows it: the two steps together make
                ' the drawn picture the one in view.
                Image51.Visible = True
                ' BringToFront puts the new picture above any picture shown for an earlier
                ' question. This method never hides those pictures again.
                Image51.BringToFront()
                ' The key is text, not a number: Valeur 1 stores "51". Apart from the displayed
                ' texts, it is the only value this method leaves behind that identifies the drawn
                ' question.
                Tampon2Solution.Text = "51"
                ' Every block assigns all three of P1, P2 and P3. Once a block has run, no choice
                ' text from the previous question remains.
                P1.Text = "La bougie"
                P2.Text = "L'alternateur et sa bobine"
                P3.Text = "Le radiateur"
            End If

            ' Valeur 2 follows the + 50 rule: Image52 and key "52". Its three choices overlap
            ' those of question 1 in part, so only the key separates the two questions once the
            ' pictures are set aside.
            If Valeur = 2 Then
                Image52.Visible = True
                Image52.BringToFront()
                Tampon2Solution.Text = "52"
                P1.Text = "La bougie"
                P2.Text = "La batterie"
                P3.Text = "L'alternateur"
            End If

            ' Valeur 3 gives Image53 and "53". The same two parts as question 2 appear here in the
            ' opposite order in P1 and P2, so the position of a text does not identify the
            ' question.
            If Valeur = 3 Then
                Image53.Visible = True
                Image53.BringToFront()
                Tampon2Solution.Text = "53"
                P1.Text = "La batterie"
                P2.Text = "La bougie"
                P3.Text = "Les roues"
            End If

            ' Valeur 4 gives Image54 and "54". Its three choices name tools, where questions 1 to
            ' 3 named parts. The prompt stays the same naming prompt.
            If Valeur = 4 Then
                Image54.Visible = True
                Image54.BringToFront()
                Tampon2Solution.Text = "54"
                P1.Text = "Une clé à bougie"
                P2.Text = "Une clé à roue"
                P3.Text = "Le marteau"
            End If

            If Valeur = 5 Then
                Image55.Visible = True
                Image55.BringToFront()
                Tampon2Solution.Text = "55"
                P1.Text = "Le plein phare"
                P2.Text = "Le clignotant"
                P3.Text = "Le feu de recul"
            End If

            If Valeur = 6 Then
                Image56.Visible = True
                Image56.BringToFront()
                Tampon2Solution.Text = "56"
                P1.Text = "Le capot"
                P2.Text = "Le toit"
                P3.Text = "Le coffre"
            End If

            ' Questions 7 and 8 offer the same three commands: 7 lists them as lighting, radio,
            ' air and 8 as air, radio, lighting. Image57 or Image58 and the keys "57" and "58" are
            ' what keep them apart.
            If Valeur = 7 Then
                Image57.Visible = True
                Image57.BringToFront()
                Tampon2Solution.Text = "57"
                P1.Text = "Commande éclairage"
                P2.Text = "Commande radio"
                P3.Text = "Commande d'air"
            End If

            If Valeur = 8 Then
                Image58.Visible = True
                Image58.BringToFront()
                Tampon2Solution.Text = "58"
                P1.Text = "Commande d'air"
                P2.Text = "Commande radio"
                P3.Text = "Commande éclairage"
            End If

            ' Valeur 9 gives Image59 and "59". The three choices differ only in spelling and
            ' article, so the text shown in P1 to P3 is all the user has to tell them apart.
            If Valeur = 9 Then
                Image59.Visible = True
                Image59.BringToFront()
                Tampon2Solution.Text = "59"
                P1.Text = "Le crick"
                P2.Text = "La cric"
                P3.Text = "Le cric"
            End If

            ' Valeur 10 gives Image60 and "60". "Le cric" appears here as P3, as it does in
            ' question 9, but it belongs to a different key.
            If Valeur = 10 Then
                Image60.Visible = True
                Image60.BringToFront()
                Tampon2Solution.Text = "60"
                P1.Text = "Le levier"
                P2.Text = "Le porteur"
                P3.Text = "Le cric"
            End If

            If Valeur = 11 Then
                Image61.Visible = True
                Image61.BringToFront()
                Tampon2Solution.Text = "61"
                P1.Text = "Débloguer le capot"
                P2.Text = "Débloguer le coffre"
                P3.Text = "Bloguer le capot"
            End If

            ' Valeur 12 gives Image62 and "62", 12 + 50. This is the worked case quoted at the top
            ' of the dispatch.
            If Valeur = 12 Then
                Image62.Visible = True
                Image62.BringToFront()
                Tampon2Solution.Text = "62"
                P1.Text = "L'enjoliveur"
                P2.Text = "La jante"
                P3.Text = "Le cerceau"
            End If

            If Valeur = 13 Then
                Image63.Visible = True
                Image63.BringToFront()
                Tampon2Solution.Text = "63"
                P1.Text = "Essuie-glace"
                P2.Text = "Essuie-vitre"
                P3.Text = "Essuie-retroviseur"
            End If

            If Valeur = 14 Then
                Image64.Visible = True
                Image64.BringToFront()
                Tampon2Solution.Text = "64"
                P1.Text = "Filtre à air"
                P2.Text = "Filtre à eau"
                P3.Text = "Radiateur"
            End If

            If Valeur = 15 Then
                Image65.Visible = True
                Image65.BringToFront()
                Tampon2Solution.Text = "65"
                P1.Text = "Frein à main"
                P2.Text = "Levier de vitesse"
                P3.Text = "Frein à pieds"
            End If

            If Valeur = 16 Then
                Image66.Visible = True
                Image66.BringToFront()
                Tampon2Solution.Text = "66"
                P1.Text = "Fuite d'air"
                P2.Text = "Fuite de liquide"
                P3.Text = "Fuite de gaz"
            End If

            If Valeur = 17 Then
                Image67.Visible = True
                Image67.BringToFront()
                Tampon2Solution.Text = "67"
                P1.Text = "Feu de route"
                P2.Text = "Feu de brouillard"
                P3.Text = "Feu de croisement"
            End If

            ' Questions 17 and 18 use the same three lights, ordered differently: 17 puts fog in
            ' P2 and dipped beam in P3, and 18 swaps them. Their keys "67" and "68" differ by one,
            ' like their Valeur.
            If Valeur = 18 Then
                Image68.Visible = True
                Image68.BringToFront()
                Tampon2Solution.Text = "68"
                P1.Text = "Feu de route"
                P2.Text = "Feu de croisement"
                P3.Text = "Feu de brouillard"
            End If

            If Valeur = 19 Then
                Image69.Visible = True
                Image69.BringToFront()
                Tampon2Solution.Text = "69"
                P1.Text = "Feu stop"
                P2.Text = "Feu de recul"
                P3.Text = "Feu de route"
            End If

            ' Questions 19 to 22 draw from the same few light names, reordered from one block to
            ' the next. Valeur 20 gives Image70 and "70".
            If Valeur = 20 Then
                Image70.Visible = True
                Image70.BringToFront()
                Tampon2Solution.Text = "70"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "Feu de route"
            End If

            If Valeur = 21 Then
                Image71.Visible = True
                Image71.BringToFront()
                Tampon2Solution.Text = "71"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "Feu de route ou plein phare"
            End If

            If Valeur = 22 Then
                Image72.Visible = True
                Image72.BringToFront()
                Tampon2Solution.Text = "72"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "La veilleuse"
            End If

            If Valeur = 23 Then
                Image73.Visible = True
                Image73.BringToFront()
                Tampon2Solution.Text = "73"
                P1.Text = "Frein - embrayage - accélérateur"
                P2.Text = "Embrayage - accélérateur - frein "
                P3.Text = "Embrayage - frein - accélérateur"
            End If

            If Valeur = 24 Then
                Image74.Visible = True
                Image74.BringToFront()
                Tampon2Solution.Text = "74"
                P1.Text = "Embrayage - accélérateur"
                P2.Text = "Accélérateur - frein "
                P3.Text = "Frein - accélérateur"
            End If

            ' Questions 25 and 26 list the same three controls. 25 starts with the hand brake and
            ' 26 with the automatic lever. The keys "75" and "76" follow the + 50 rule.
            If Valeur = 25 Then
                Image75.Visible = True
                Image75.BringToFront()
                Tampon2Solution.Text = "75"
                P1.Text = "Frein à main"
                P2.Text = "Levier de vitesse automatique"
                P3.Text = "Levier de vitesse manuelle"
            End If

            If Valeur = 26 Then
                Image76.Visible = True
                Image76.BringToFront()
                Tampon2Solution.Text = "76"
                P1.Text = "Levier de vitesse automatique"
                P2.Text = "Frein à main"
                P3.Text = "Levier de vitesse manuelle"
            End If

            If Valeur = 27 Then
                Image77.Visible = True
                Image77.BringToFront()
                Tampon2Solution.Text = "77"
                P1.Text = "Le moteur"
                P2.Text = "Le capot"
                P3.Text = "Le coffre"
            End If

            If Valeur = 28 Then
                Image78.Visible = True
                Image78.BringToFront()
                Tampon2Solution.Text = "78"
                P1.Text = "Les pneus"
                P2.Text = "Les jantes"
                P3.Text = "Les roues"
            End If

            If Valeur = 29 Then
                Image79.Visible = True
                Image79.BringToFront()
                Tampon2Solution.Text = "79"
                P1.Text = "Une roue"
                P2.Text = "Une jante"
                P3.Text = "Un pneu"
            End If

            If Valeur = 30 Then
                Image80.Visible = True
                Image80.BringToFront()
                Tampon2Solution.Text = "80"
                P1.Text = "Le radiateur"
                P2.Text = "Le filtre à air"
                P3.Text = "L'alternateur"
            End If

            If Valeur = 31 Then
                Image81.Visible = True
                Image81.BringToFront()
                Tampon2Solution.Text = "81"
                P1.Text = "Le tuyau d'échappement"
                P2.Text = "Le réservoir"
                P3.Text = "Le carburant"
            End If

            If Valeur = 32 Then
                Image82.Visible = True
                Image82.BringToFront()
                Tampon2Solution.Text = "82"
                P1.Text = "Débloquer le capot"
                P2.Text = "Débloquer le réservoir"
                P3.Text = "Débloquer le coffre"
            End If

            ' Questions 33 and 35 carry identical P1 to P3 lists in the same order. Only Image83
            ' against Image85, and the keys "83" against "85", separate them.
            If Valeur = 33 Then
                Image83.Visible = True
                Image83.BringToFront()
                Tampon2Solution.Text = "83"
                P1.Text = "Le rétroviseur interne"
                P2.Text = "Le rétroviseur externe"
                P3.Text = "Le pare brise"
            End If

            If Valeur = 34 Then
                Image84.Visible = True
                Image84.BringToFront()
                Tampon2Solution.Text = "84"
                P1.Text = "Le rétroviseur externe"
                P2.Text = "Le rétroviseur interne"
                P3.Text = "Le miroir"
            End If

            If Valeur = 35 Then
                Image85.Visible = True
                Image85.BringToFront()
                Tampon2Solution.Text = "85"
                P1.Text = "Le rétroviseur interne"
                P2.Text = "Le rétroviseur externe"
                P3.Text = "Le pare brise"
            End If

            If Valeur = 36 Then
                Image86.Visible = True
                Image86.BringToFront()
                Tampon2Solution.Text = "86"
                P1.Text = "Huile de direction"
                P2.Text = "Huile de frein"
                P3.Text = "Huile moteur"
            End If

            ' Questions 36 and 37 swap the first two oil names. With the statement also shared,
            ' the picture and the keys "86" and "87" are the only differences.
            If Valeur = 37 Then
                Image87.Visible = True
                Image87.BringToFront()
                Tampon2Solution.Text = "87"
                P1.Text = "Huile de frein"
                P2.Text = "Huile de direction"
                P3.Text = "Huile moteur"
            End If

            ' Questions 38 to 40 each offer three gauge checks. Valeur 40 gives Image90 and "90",
            ' the last key of the naming group that starts at question 1.
            If Valeur = 38 Then
                Image88.Visible = True
                Image88.BringToFront()
                Tampon2Solution.Text = "88"
                P1.Text = "Jauger l'huile moteur"
                P2.Text = "Jauger l'huile de frein"
                P3.Text = "Jauger l'huile d'embrayage"
            End If

            If Valeur = 39 Then
                Image89.Visible = True
                Image89.BringToFront()
                Tampon2Solution.Text = "89"
                P1.Text = "Jauger l'huile de frein"
                P2.Text = "Jauger l'huile moteur"
                P3.Text = "Jauger l'huile d'embrayage"
            End If

            If Valeur = 40 Then
                Image90.Visible = True
                Image90.BringToFront()
                Tampon2Solution.Text = "90"
                P1.Text = "Jauger le liquide de refroidissement"
                P2.Text = "Jauger l'huile moteur"
                P3.Text = "Jauger l'huile de frein"
            End If

            ' Valeur 41 opens the lit-element group: Image91 and "91". From here to question 70,
            ' the choices describe a condition rather than name a part.
            If Valeur = 41 Then
                Image91.Visible = True
                Image91.BringToFront()
                Tampon2Solution.Text = "91"
                P1.Text = "Les freins esont défectueux"
                P2.Text = "La bougie est défectueuse"
                P3.Text = "La batterie a un problème"
            End If

            If Valeur = 42 Then
                Image92.Visible = True
                Image92.BringToFront()
                Tampon2Solution.Text = "92"
                P1.Text = "il signale une forte tension"
                P2.Text = "il signale une fuite d'eau"
                P3.Text = "il signale la pression d'huile moteur"
            End If

            If Valeur = 43 Then
                Image93.Visible = True
                Image93.BringToFront()
                Tampon2Solution.Text = "93"
                P1.Text = "il signale la température d'huile de frein"
                P2.Text = "il signale la température d'huile moteur"
                P3.Text = "il signale la température du liquide de refroidissement"
            End If

            If Valeur = 44 Then
                Image94.Visible = True
                Image94.BringToFront()
                Tampon2Solution.Text = "94"
                P1.Text = "il signale une défaillance des jantes"
                P2.Text = "il signale une défaillance des pneus"
                P3.Text = "il signale une défaillance des freins"
            End If

            If Valeur = 45 Then
                Image95.Visible = True
                Image95.BringToFront()
                Tampon2Solution.Text = "95"
                P1.Text = "il signale une défaillance du volant"
                P2.Text = "il signale un problème des sièges"
                P3.Text = "il signale un problème de la ceinture de sécurité"
            End If

            If Valeur = 46 Then
                Image96.Visible = True
                Image96.BringToFront()
                Tampon2Solution.Text = "96"
                P1.Text = "il indique une surchauffe du moteur"
                P2.Text = "il indique une surchauffe des freins"
                P3.Text = "il indique une surchauffe de l'eau"
            End If

            If Valeur = 47 Then
                Image97.Visible = True
                Image97.BringToFront()
                Tampon2Solution.Text = "97"
                P1.Text = "Les feux de détresse sont allumés"
                P2.Text = "Les feux tricolores sont allumés"
                P3.Text = "Les feux de recul sont allumés"
            End If

            If Valeur = 48 Then
                Image98.Visible = True
                Image98.BringToFront()
                Tampon2Solution.Text = "98"
                P1.Text = "Le frein de parking est serré ou mal déssérré"
                P2.Text = "Le frein de parking est bien déssérré"
                P3.Text = "Les freins sont défectueux"
            End If

            If Valeur = 49 Then
                Image99.Visible = True
                Image99.BringToFront()
                Tampon2Solution.Text = "99"
                P1.Text = "La pression d'un des pneus est faible"
                P2.Text = "La pression d'un des pneus est forte"
                P3.Text = "La pression d'huile moteur est forte"
            End If

            ' Valeur 50 gives Image100 and "100", the first three-digit key. Because the key is
            ' compared as text, "100" and "10" are different strings, even though one starts with
            ' the other.
            If Valeur = 50 Then
                Image100.Visible = True
                Image100.BringToFront()
                Tampon2Solution.Text = "100"
                P1.Text = "Une portière est mal ou pas fermée"
                P2.Text = "Les portières sont bien fermées"
                P3.Text = "La voiture est automatique"
            End If

            ' Valeur 51 gives Image101 and "101". Index 7 stores "51" for its own question 51. So
            ' "51" from index 7 and "51" from index 1 or 8 mark different questions, and the same
            ' holds for keys 51 to 70.
            If Valeur = 51 Then
                Image101.Visible = True
                Image101.BringToFront()
                Tampon2Solution.Text = "101"
                P1.Text = "Le niveau d'huile de frein est bas"
                P2.Text = "Le niveau d'huile moteur est bas"
                P3.Text = "Le niveau d'huile moteur est haut"
            End If

            If Valeur = 52 Then
                Image102.Visible = True
                Image102.BringToFront()
                Tampon2Solution.Text = "102"
                P1.Text = "L'une des ampoules est allumée"
                P2.Text = "L'une des ampoules est défaillante"
                P3.Text = "L'une des ampoules est éteinte"
            End If

            If Valeur = 53 Then
                Image103.Visible = True
                Image103.BringToFront()
                Tampon2Solution.Text = "103"
                P1.Text = "Le système antiblocage des roues est bon"
                P2.Text = "Le système antiblocage des roues est défaillant"
                P3.Text = "Le système antilock des roues est défaillant"
            End If

            If Valeur = 54 Then
                Image104.Visible = True
                Image104.BringToFront()
                Tampon2Solution.Text = "104"
                P1.Text = "Le système de gonflage est défaillant"
                P2.Text = "Le système airbag est défaillant"
                P3.Text = "Le système airbag est bon"
            End If

            If Valeur = 55 Then
                Image105.Visible = True
                Image105.BringToFront()
                Tampon2Solution.Text = "105"
                P1.Text = "Le fonctionnement du système de désembuage avant"
                P2.Text = "Le fonctionnement du système de désembuage arrière"
                P3.Text = "Le système airbag est défaillant"
            End If

            If Valeur = 56 Then
                Image106.Visible = True
                Image106.BringToFront()
                Tampon2Solution.Text = "106"
                P1.Text = "Le feu antibrouillard arrière est défaillant"
                P2.Text = "Le feu antibrouillard arrière est éteint"
                P3.Text = "Le feu antibrouillard arrière est allumé"
            End If

            If Valeur = 57 Then
                Image107.Visible = True
                Image107.BringToFront()
                Tampon2Solution.Text = "107"
                P1.Text = "La défaillance du système d'assistance des freins"
                P2.Text = "La défaillance du système d'assistance de conduite"
                P3.Text = "La défaillance du système d'assistance de direction"
            End If

            If Valeur = 58 Then
                Image108.Visible = True
                Image108.BringToFront()
                Tampon2Solution.Text = "108"
                P1.Text = "Le niveau de carburant bon"
                P2.Text = "Le système de carburant défectueux"
                P3.Text = "Le niveau de carburant bas"
            End If

            If Valeur = 59 Then
                Image109.Visible = True
                Image109.BringToFront()
                Tampon2Solution.Text = "109"
                P1.Text = "La présence d'eau dans l'alternateur"
                P2.Text = "La présence d'eau dans le radiateur"
                P3.Text = "La présence d'eau dans le filtre à gazole"
            End If

            If Valeur = 60 Then
                Image110.Visible = True
                Image110.BringToFront()
                Tampon2Solution.Text = "110"
                P1.Text = "Le moteur chauffe trop"
                P2.Text = "Le préchauffage est bon"
                P3.Text = "Le préchauffage n'est pas bon"
            End If

            If Valeur = 61 Then
                Image111.Visible = True
                Image111.BringToFront()
                Tampon2Solution.Text = "111"
                P1.Text = "Le système de dépollution ne fonctionne pas correctement"
                P2.Text = "Le système de dépollution fonctionne parfaitement"
                P3.Text = "Le moteur est sale"
            End If

            If Valeur = 62 Then
                Image112.Visible = True
                Image112.BringToFront()
                Tampon2Solution.Text = "112"
                P1.Text = "Le système antipatinage est défaillant"
                P2.Text = "Le système de freinage est défaillant"
                P3.Text = "Le système de freinage est bon"
            End If

            If Valeur = 63 Then
                Image113.Visible = True
                Image113.BringToFront()
                Tampon2Solution.Text = "113"
                P1.Text = "Les plaquettes des freins avant sont usées"
                P2.Text = "Le système antipatinage est défaillant"
                P3.Text = "Le système des roues est défaillant"
            End If

            If Valeur = 64 Then
                Image114.Visible = True
                Image114.BringToFront()
                Tampon2Solution.Text = "114"
                P1.Text = "Les clignotants sont allumés"
                P2.Text = "Les feux de recul sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If Valeur = 65 Then
                Image115.Visible = True
                Image115.BringToFront()
                Tampon2Solution.Text = "115"
                P1.Text = "Les feux de croisement sont allumés"
                P2.Text = "Les feux de recul sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If Valeur = 66 Then
                Image116.Visible = True
                Image116.BringToFront()
                Tampon2Solution.Text = "116"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux de position sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If Valeur = 67 Then
                Image117.Visible = True
                Image117.BringToFront()
                Tampon2Solution.Text = "117"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux de route sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If Valeur = 68 Then
                Image118.Visible = True
                Image118.BringToFront()
                Tampon2Solution.Text = "118"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux antibrouillard avant sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If Valeur = 69 Then
                Image119.Visible = True
                Image119.BringToFront()
                Tampon2Solution.Text = "119"
                P1.Text = "Le véhicule est débloqué"
                P2.Text = "Le véhicule ne peut pas démarrer"
                P3.Text = "Le véhicule chauffe"
            End If

            ' Valeur 70 gives Image120 and "120", the last of the lit-element group. The naming
            ' prompt returns at question 71.
            If Valeur = 70 Then
                Image120.Visible = True
                Image120.BringToFront()
                Tampon2Solution.Text = "120"
                P1.Text = "La pression des pneus est basse"
                P2.Text = "Le système des freins est défaillant"
                P3.Text = "l'une des ampoules est défectueuse"
            End If

            ' Questions 71 to 73 all offer "Le niveau d'essence" as P1. They are told apart by the
            ' picture and the keys "121" to "123".
            If Valeur = 71 Then
                Image121.Visible = True
                Image121.BringToFront()
                Tampon2Solution.Text = "121"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le tachymètre"
                P3.Text = "Le compte tour"
            End If

            If Valeur = 72 Then
                Image122.Visible = True
                Image122.BringToFront()
                Tampon2Solution.Text = "122"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le compte tour"
                P3.Text = "Le tachymètre"
            End If

            If Valeur = 73 Then
                Image123.Visible = True
                Image123.BringToFront()
                Tampon2Solution.Text = "123"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le compte tour"
                P3.Text = "Le niveau de chauffage du moteur"
            End If

            If Valeur = 74 Then
                Image124.Visible = True
                Image124.BringToFront()
                Tampon2Solution.Text = "124"
                P1.Text = "Le niveau de chauffage du moteur"
                P2.Text = "Le compte tour"
                P3.Text = "Le tableau de bord"
            End If

            ' Valeur 75 gives Image125 and "125", the highest picture and the highest picture key.
            ' Index 8 stops at this same question.
            If Valeur = 75 Then
                Image125.Visible = True
                Image125.BringToFront()
                Tampon2Solution.Text = "125"
                P1.Text = "Impossible"
                P2.Text = "Faux"
                P3.Text = "Vrai"
            End If
            ' From question 76 on, no picture is set. The key still follows Valeur + 50, running
            ' from 126 to 165.
            If Valeur = 76 Then
                ' Valeur 76 stores "126", 76 + 50. No picture call is made in this block or in any
                ' block up to 115.
                Tampon2Solution.Text = "126"
                P1.Text = "Les roues – le capot  –  la plaque d’immatriculation"
                P2.Text = "Phare – le calandre – le tachymètre"
                P3.Text = "Enjoliveur  –  bouche d’aération – essuie glace"
            End If
            If Valeur = 77 Then
                Tampon2Solution.Text = "127"
                P1.Text = "Le tableau de bord  -  les pédales – la colonne direction"
                P2.Text = "Les portes  –  les phares  –  la boîte à gants"
                P3.Text = "Commande de chauffage  -  poignet de porte – miroir"
            End If
            ' Valeur 78 stores "128". The choices are the bare digits 5, 2 and 1, written as text,
            ' and nothing compares them numerically.
            If Valeur = 78 Then
                Tampon2Solution.Text = "128"
                P1.Text = "5"
                P2.Text = "2"
                P3.Text = "1"
            End If
            If Valeur = 79 Then
                Tampon2Solution.Text = "129"
                P1.Text = "Rouge"
                P2.Text = "Orange"
                P3.Text = "Jaune"
            End If
            If Valeur = 80 Then
                Tampon2Solution.Text = "130"
                P1.Text = "Tout ce sui suit"
                P2.Text = "Rouge"
                P3.Text = "Orange "
            End If
            If Valeur = 81 Then
                Tampon2Solution.Text = "131"
                P1.Text = "Rouge – orange – verte – bleue "
                P2.Text = "Bleue – verte - orange"
                P3.Text = "Les deux"
            End If
            If Valeur = 82 Then
                Tampon2Solution.Text = "132"
                P1.Text = "S’arrêter"
                P2.Text = "Continuer"
                P3.Text = "Ralentir"
            End If
            If Valeur = 83 Then
                Tampon2Solution.Text = "133"
                P1.Text = "Continuer"
                P2.Text = "S’arrêter"
                P3.Text = "Stationner"
            End If
            If Valeur = 84 Then
                Tampon2Solution.Text = "134"
                P1.Text = "Lumineux"
                P2.Text = "A aiguille"
                P3.Text = "Les deux"
            End If
            If Valeur = 85 Then
                Tampon2Solution.Text = "135"
                P1.Text = "A aiguille"
                P2.Text = "Lumineux"
                P3.Text = "Les deux"
            End If
            ' Valeur 86 stores "136". The three measures differ only in unit or in one digit, and
            ' they appear exactly as typed.
            If Valeur = 86 Then
                Tampon2Solution.Text = "136"
                P1.Text = "1.6mm"
                P2.Text = "1.6cm"
                P3.Text = "1.66mm"
            End If
            If Valeur = 87 Then
                Tampon2Solution.Text = "137"
                P1.Text = "Au fuite ou dépôt d’huile sous le moteur"
                P2.Text = "Au niveau d’huile dans le moteur"
                P3.Text = "Au niveau de liquide de refroidissement"
            End If
            If Valeur = 88 Then
                Tampon2Solution.Text = "138"
                P1.Text = "Niveau du liquide de la batterie et son état"
                P2.Text = "Au fuite d’huile sous la boite de vitesse"
                P3.Text = "Fuite carburant sous le réservoir"
            End If
            If Valeur = 89 Then
                Tampon2Solution.Text = "139"
                P1.Text = "Tout ce qui suit"
                P2.Text = "Fonctionnement des indicateurs de changement de direction"
                P3.Text = "La température du moteur  qui est de 20 000°c"
            End If
            If Valeur = 90 Then
                Tampon2Solution.Text = "140"
                P1.Text = "0-20km/h"
                P2.Text = "40-80km/h"
                P3.Text = "20-40km/h"
            End If
            If Valeur = 91 Then
                Tampon2Solution.Text = "141"
                P1.Text = "60-80km/h"
                P2.Text = "0-20km/h"
                P3.Text = "40-60km/h"
            End If
            If Valeur = 92 Then
                Tampon2Solution.Text = "142"
                P1.Text = "20.000km"
                P2.Text = "10.000km"
                P3.Text = "2.000km"
            End If
            If Valeur = 93 Then
                Tampon2Solution.Text = "143"
                P1.Text = "15.000km"
                P2.Text = "30.000km"
                P3.Text = "7.000km"
            End If
            ' Valeur 94 stores "144". Questions 94 and 111 both ask about the steering fluid but
            ' offer different durations and carry different keys.
            If Valeur = 94 Then
                Tampon2Solution.Text = "144"
                P1.Text = "1 an"
                P2.Text = "3 ans"
                P3.Text = "2 ans"
            End If
            If Valeur = 95 Then
                Tampon2Solution.Text = "145"
                P1.Text = "Tout ce qui précède"
                P2.Text = "La mauvaise adaptation des vitesses à l’allure"
                P3.Text = "Le sous-gonflage des roues"
            End If
            If Valeur = 96 Then
                Tampon2Solution.Text = "146"
                P1.Text = "Tout ce qui précède"
                P2.Text = "La ceinture de sécurité "
                P3.Text = "Le climatiseur"
            End If

            If Valeur = 97 Then
                Tampon2Solution.Text = "147"
                P1.Text = "Rouler"
                P2.Text = "Aller au garage "
                P3.Text = "S’arrêter"
            End If
            If Valeur = 98 Then
                Tampon2Solution.Text = "148"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"
            End If
            If Valeur = 99 Then
                Tampon2Solution.Text = "149"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Autre"
            End If
            If Valeur = 100 Then
                Tampon2Solution.Text = "150"
                P1.Text = "Feu de position"
                P2.Text = "Feu de recul"
                P3.Text = "Feu de route"
            End If
            If Valeur = 101 Then
                Tampon2Solution.Text = "151"
                P1.Text = "Détresse"
                P2.Text = "Position"
                P3.Text = "Croissement"
            End If
            If Valeur = 102 Then
                Tampon2Solution.Text = "152"
                P1.Text = "Le feu de position"
                P2.Text = "Le feu de croissement"
                P3.Text = "Le feu de rencontre"
            End If
            If Valeur = 103 Then
                Tampon2Solution.Text = "153"
                P1.Text = "Les feux de recul"
                P2.Text = "Les feux stops"
                P3.Text = "Les feux de freins"
            End If
            If Valeur = 104 Then
                Tampon2Solution.Text = "154"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Autre"
            End If
            If Valeur = 105 Then
                Tampon2Solution.Text = "155"
                P1.Text = "Je m’arrête"
                P2.Text = "Je continue"
                P3.Text = "Je mets les feux de détresse"
            End If
            ' Questions 106 to 112 share a single prompt pattern about replacement intervals. Each
            ' has its own key, from "156" to "162".
            If Valeur = 106 Then
                Tampon2Solution.Text = "156"
                P1.Text = "1 an"
                P2.Text = "8 mois"
                P3.Text = "6 mois"
            End If
            If Valeur = 107 Then
                Tampon2Solution.Text = "157"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an "
            End If
            ' Questions 107 and 108 have identical P1 to P3 texts, each with a trailing space, so
            ' only the statement and the keys "157" and "158" separate them.
            If Valeur = 108 Then
                Tampon2Solution.Text = "158"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an "
            End If
            If Valeur = 109 Then
                Tampon2Solution.Text = "159"
                P1.Text = "8 mois "
                P2.Text = "1 an "
                P3.Text = "2 ans "
            End If
            If Valeur = 110 Then
                Tampon2Solution.Text = "160"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            ' Questions 110, 111 and 112 also share identical choice texts. Their keys "160",
            ' "161" and "162" are the only thing this method leaves that tells them apart.
            If Valeur = 111 Then
                Tampon2Solution.Text = "161"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            If Valeur = 112 Then
                Tampon2Solution.Text = "162"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            If Valeur = 113 Then
                Tampon2Solution.Text = "163"
                P1.Text = "10.000km "
                P2.Text = "20.000km "
                P3.Text = "60.000km "
            End If
            If Valeur = 114 Then
                Tampon2Solution.Text = "164"
                P1.Text = "5 ans "
                P2.Text = "1 an "
                P3.Text = "2 ans "
            End If
            ' Valeur 115 stores "165", the highest key in this branch. Its P3 refers back to the
            ' two choices above it, so P1 to P3 must stay in this order for that choice to make
            ' sense.
            If Valeur = 115 Then
                Tampon2Solution.Text = "165"
                P1.Text = "La vitesse - les coups d’accélération brusque"
                P2.Text = "La résistance  de l’air - le sous-gonflage des roues"
                P3.Text = "Tout ce qui précède"
            End If

        End If  ' ****************************************************************************Fin du choix TABLEAU DE BORD

        ' Index 2 is the road-sign course with 50 questions. For Valeur N it shows picture ImageN
        ' and stores N as the key.
        If ChoixCours.SelectedIndex = 2 Then  'Dans le cas d'un choix pour INTERSECTION DE PANNEAUX

            ' Every course branch declares its own Valeur. This one starts at 0 on each click,
            ' whatever any other branch drew, so Valeur + k again fills index k.
            Dim Valeur As Integer
            '****** DECLENCHEMENT DE L'APPEL DE L'EXERCICE
            Dim Enonces(100) As String
            ' Bounds of 100 are enough here, because the table stops at index 50.
            Dim Reponse(100) As String
            ' Index 0 is filled, but the draw gives 1 to 50, so this entry is never shown.
            Enonces(Valeur) = "Que signifie ce panneau :"
            Enonces(Valeur + 1) = "Que signifie ce panneau :"
            Enonces(Valeur + 2) = "Que signifie ce panneau :"
            Enonces(Valeur + 3) = "Que signifie ce panneau :"
            Enonces(Valeur + 4) = "Que signifie ce panneau :"
            Enonces(Valeur + 5) = "Que signifie ce panneau :"
            Enonces(Valeur + 6) = "Que signifie ce panneau :"
            Enonces(Valeur + 7) = "Que signifie ce panneau :"
            Enonces(Valeur + 8) = "Que signifie ce panneau :"
            Enonces(Valeur + 9) = "Que signifie ce panneau :"
            Enonces(Valeur + 10) = "Que signifie ce panneau :"
            Enonces(Valeur + 11) = "Que signifie ce panneau :"
            Enonces(Valeur + 12) = "Que signifie ce panneau :"
            Enonces(Valeur + 13) = "Que signifie ce panneau :"
            Enonces(Valeur + 14) = "Que signifie ce panneau :"
            ' Questions 1 to 15 share the same prompt. The sign picture, Image1 to Image15, is
            ' what makes each question distinct.
            Enonces(Valeur + 15) = "Que signifie ce panneau :"
            ' Questions 16 to 21 ask whether the sign belongs to the stated type, so their choices
            ' are Vrai, Faux and a third option.
            Enonces(Valeur + 16) = "Ceci est un panneau d'obligation :"
            ' Questions 16 to 21 come in pairs that share a statement: obligation for 16 and 17,
            ' danger for 18 and 19, prohibition for 20 and 21. Within a pair, the picture and the
            ' key separate the two questions.
            Enonces(Valeur + 17) = "Ceci est un panneau d'obligation :"
            Enonces(Valeur + 18) = "Ceci est un panneau de danger :"
            Enonces(Valeur + 19) = "Ceci est un panneau de danger :"
            Enonces(Valeur + 20) = "Ceci est un panneau d'interdiction :"
            Enonces(Valeur + 21) = "Ceci est un panneau d'interdiction  :"
            ' From 22 to 50 the prompt returns to the meaning of the sign. Each Valeur still shows
            ' its own ImageN.
            Enonces(Valeur + 22) = "Que signifie ce panneau :"
            Enonces(Valeur + 23) = "Que signifie ce panneau :"
            Enonces(Valeur + 24) = "Que signifie ce panneau :"
            Enonces(Valeur + 25) = "Que signifie ce panneau :"
            Enonces(Valeur + 26) = "Que signifie ce panneau :"
            Enonces(Valeur + 27) = "Que signifie ce panneau :"
            Enonces(Valeur + 28) = "Que signifie ce panneau :"
            Enonces(Valeur + 29) = "Que signifie ce panneau :"
            Enonces(Valeur + 30) = "Que signifie ce panneau :"
            Enonces(Valeur + 31) = "Que signifie ce panneau :"
            Enonces(Valeur + 32) = "Que signifie ce panneau :"
            Enonces(Valeur + 33) = "Que signifie ce panneau :"
            Enonces(Valeur + 34) = "Que signifie ce panneau :"
            Enonces(Valeur + 35) = "Que signifie ce panneau :"
            Enonces(Valeur + 36) = "Que signifie ce panneau :"
            Enonces(Valeur + 37) = "Que signifie ce panneau :"
            Enonces(Valeur + 38) = "Que signifie ce panneau :"
            Enonces(Valeur + 39) = "Que signifie ce panneau :"
            Enonces(Valeur + 40) = "Que signifie ce panneau :"
            Enonces(Valeur + 41) = "Que signifie ce panneau :"
            Enonces(Valeur + 42) = "Que signifie ce panneau :"
            Enonces(Valeur + 43) = "Que signifie ce panneau :"
            Enonces(Valeur + 44) = "Que signifie ce panneau :"
            Enonces(Valeur + 45) = "Que signifie ce panneau :"
            Enonces(Valeur + 46) = "Que signifie ce panneau :"
            Enonces(Valeur + 47) = "Que signifie ce panneau :"
            Enonces(Valeur + 48) = "Que signifie ce panneau :"
            Enonces(Valeur + 49) = "Que signifie ce panneau :"
            ' Entry 50 is the top of the range. Image1 to Image50 belong to this course and stay
            ' clear of Image51 upward, which indexes 1 and 8 use.
            Enonces(Valeur + 50) = "Que signifie ce panneau :"
            '********************************** ELEMENTS RENTRANTS DANS LES REPONSES EXACTES SUITE


            '******GESTION DES REPONSES EXACTES  Exercice A

            Reponse(Valeur) = "1"
            Reponse(Valeur + 1) = "2"
            Reponse(Valeur + 2) = "3"
            Reponse(Valeur + 3) = "4"
            Reponse(Valeur + 4) = "5"

            ' Randomize runs on every click before the draw. Nothing records earlier draws, so the
            ' same sign can come up on two clicks in a row.
            Randomize()

            ' Int(50 * Rnd()) + 1 gives 1 to 50, one value for each sign question filled above.
            Valeur = Int(50 * Rnd()) + 1

            ' This reset sequence matches the one in index 1, step for step. None of these
            ' assignments reads another, so their relative order does not matter here.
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
            ' The timer is started and Chrono set to "180", the same as in index 1, so every
            ' question in this course gets the same countdown start.
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            ' Choix is shown before the choice texts change. Both happen within one click, before
            ' the form is drawn again.
            Choix.Visible = True

            '************************** DEBUT DE TRAVAILLE SUR LES CHOIX
            Enonce.Text = Enonces(Valeur)   'Affichage de l'énoncé selon la valeur

            ' Only one block matches. The picture number and the key both equal Valeur: Valeur 7
            ' shows Image7 and stores "7".
            If Valeur = 1 Then 'Pour chaque "SI " comportent : Choix / Tampon2solution / Image / Enonce.text
                Image1.Visible = True
                Image1.BringToFront()
                ' Keys "1" to "50" in this course are the same strings that indexes 3, 4, 5 and 7
                ' store. A key identifies a question only together with ChoixCours.SelectedIndex.
                Tampon2Solution.Text = "1"
                P1.Text = "Obligation de tourner à gauche"
                P2.Text = "Danger de tourner à gauche"
                P3.Text = "Interdiction de tourner à gauche"
            End If

            ' Valeur 2 gives Image2 and "2". Its P3 repeats P3 of question 1, so the texts alone
            ' do not identify the question.
            If Valeur = 2 Then
                Image2.Visible = True
                Image2.BringToFront()
                Tampon2Solution.Text = "2"
                P1.Text = "Interdiction de tourner à droite"
                P2.Text = "Obligation de tourner à droite"
                P3.Text = "Interdiction de tourner à gauche"
            End If

            If Valeur = 3 Then
                Image3.Visible = True
                Image3.BringToFront()
                Tampon2Solution.Text = "3"
                P1.Text = "Obligation de contourner par la droite"
                P2.Text = "Obligation de tourner à droite"
                P3.Text = "Interdiction de tourner à gauche"
            End If

            ' Valeur 4 gives Image4 and "4". Its P1 and P2 repeat those of question 3, and only P3
            ' changes.
            If Valeur = 4 Then
                Image4.Visible = True
                Image4.BringToFront()
                Tampon2Solution.Text = "4"
                P1.Text = "Obligation de contourner par la droite"
                P2.Text = "Obligation de tourner à droite"
                P3.Text = "Obligation de contourner par la gauche"
            End If

            If Valeur = 5 Then
                Image5.Visible = True
                Image5.BringToFront()
                Tampon2Solution.Text = "5"
                P1.Text = "Obligation de tourner à gauche à la prochaine intersection"
                P2.Text = "Interdiction de tourner à droite"
                P3.Text = "Obligation de contourner par la gauche"
            End If

            If Valeur = 6 Then
                Image6.Visible = True
                Image6.BringToFront()
                Tampon2Solution.Text = "6"
                P1.Text = "Obligation de tourner à droite à la prochaine intersection"
                P2.Text = "Interdiction de tourner à droite"
                P3.Text = "Obligation de contourner par la gauche"
            End If

            If Valeur = 7 Then
                Image7.Visible = True
                Image7.BringToFront()
                Tampon2Solution.Text = "7"
                P1.Text = "Obligation de tourner à droite à la prochaine intersection"
                P2.Text = "Interdiction de tourner à droite"
                P3.Text = "Obligation d'aller tout droit ou tourner à droite"
            End If

            If Valeur = 8 Then
                Image8.Visible = True
                Image8.BringToFront()
                Tampon2Solution.Text = "8"
                P1.Text = "Obligation de tourner à droite à la prochaine intersection"
                P2.Text = "Obligation d'aller tout droit ou tourner à gauche"
                P3.Text = "Interdiction de tourner à gauche"
            End If

            If Valeur = 9 Then
                Image9.Visible = True
                Image9.BringToFront()
                Tampon2Solution.Text = "9"
                P1.Text = "Obligation de tourner à droite à la prochaine intersection"
                P2.Text = "Obligation d'aller à droite ou à gauche"
                P3.Text = "Interdiction de tourner à gauche"
            End If

            ' Valeur 10 gives Image10 and "10". The three choices contain the number 30 as plain
            ' text, and the code gives that number no meaning.
            If Valeur = 10 Then
                Image10.Visible = True
                Image10.BringToFront()
                Tampon2Solution.Text = "10"
                P1.Text = "Obligation de rouler au-moins à 30km/h"
                P2.Text = "Interdiction de rouler au-moins à 30km/h"
                P3.Text = "Intersection à 30m"
            End If

            If Valeur = 11 Then
                Image11.Visible = True
                Image11.BringToFront()
                Tampon2Solution.Text = "11"
                P1.Text = "Obligation d'aller tout droit"
                P2.Text = "Interdiction d'aller tout droit"
                P3.Text = "Obligation de tourner"
            End If

            If Valeur = 12 Then
                Image12.Visible = True
                Image12.BringToFront()
                Tampon2Solution.Text = "12"
                P1.Text = "Fin obligation de rouler au-moins à 30km/h"
                P2.Text = "Obligation de rouler au-moins à 30km/h"
                P3.Text = "Intersection à plus de 30m"
            End If

            If Valeur = 13 Then
                Image13.Visible = True
                Image13.BringToFront()
                Tampon2Solution.Text = "13"
                P1.Text = "Sortir d'aire piétonne"
                P2.Text = "Entrée d'aire piétonne"
                P3.Text = "Obliger aux piétons de circuler"
            End If

            If Valeur = 14 Then
                Image14.Visible = True
                Image14.BringToFront()
                Tampon2Solution.Text = "14"
                P1.Text = "Fin de chemin obligatoire pour cavaliers"
                P2.Text = "Chemin obligatoire pour cavaliers"
                P3.Text = "Obliger aux cavaliers de circuler"
            End If

            If Valeur = 15 Then
                Image15.Visible = True
                Image15.BringToFront()
                Tampon2Solution.Text = "15"
                P1.Text = "Fin de piste ou de bande cyclable"
                P2.Text = "Piste ou de bande cyclable"
                P3.Text = "Obliger aux cyclistes de circuler"
            End If

            ' Questions 16, 18 and 19 place "Vrai" in P2, question 17 places it in P3, and
            ' questions 20 and 21 in P1. The position of "Vrai" therefore varies with Valeur.
            If Valeur = 16 Then
                Image16.Visible = True
                Image16.BringToFront()
                Tampon2Solution.Text = "16"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Rien des deux"
            End If

            ' Valeur 17 gives Image17 and "17". It uses "Rien" where its neighbours use "Rien des
            ' deux".
            If Valeur = 17 Then
                Image17.Visible = True
                Image17.BringToFront()
                Tampon2Solution.Text = "17"
                P1.Text = "Faux"
                P2.Text = "Rien"
                P3.Text = "Vrai"
            End If

            If Valeur = 18 Then
                Image18.Visible = True
                Image18.BringToFront()
                Tampon2Solution.Text = "18"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Rien des deux"
            End If

            If Valeur = 19 Then
                Image19.Visible = True
                Image19.BringToFront()
                Tampon2Solution.Text = "19"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Rien des deux"
            End If

            ' Valeur 20 gives Image20 and "20". It is the first of the pair sharing the
            ' prohibition statement with question 21.
            If Valeur = 20 Then
                Image20.Visible = True
                Image20.BringToFront()
                Tampon2Solution.Text = "20"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Rien des deux"
            End If

            If Valeur = 21 Then
                Image21.Visible = True
                Image21.BringToFront()
                Tampon2Solution.Text = "21"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Rien des deux"
            End If

            ' Questions 22 to 25 repeat one pattern: a dangerous bend, a simple bend and a turning
            ' instruction, with the direction changing. Their keys run "22" to "25".
            If Valeur = 22 Then
                Image22.Visible = True
                Image22.BringToFront()
                Tampon2Solution.Text = "22"
                P1.Text = "Virage dangereux à droite"
                P2.Text = "Simple virage à droite"
                P3.Text = "Au virage tourner à droite"
            End If

            If Valeur = 23 Then
                Image23.Visible = True
                Image23.BringToFront()
                Tampon2Solution.Text = "23"
                P1.Text = "Virage dangereux à gauche"
                P2.Text = "Simple virage à gauche"
                P3.Text = "Au virage tourner à gauche"
            End If

            If Valeur = 24 Then
                Image24.Visible = True
                Image24.BringToFront()
                Tampon2Solution.Text = "24"
                P1.Text = "Virage dangereux à droite puis à gauche"
                P2.Text = "Simple virage à droite puis à gauche"
                P3.Text = "Au virage tourner à droite puis à gauche"
            End If

            ' Valeur 25 gives Image25 and "25". Its choices mirror question 24 with the two
            ' directions swapped.
            If Valeur = 25 Then
                Image25.Visible = True
                Image25.BringToFront()
                Tampon2Solution.Text = "25"
                P1.Text = "Virage dangereux à gauche puis à droite"
                P2.Text = "Simple virage à gauche puis à droite"
                P3.Text = "Au virage tourner à gauche puis à droite"
            End If

            If Valeur = 26 Then
                Image26.Visible = True
                Image26.BringToFront()
                Tampon2Solution.Text = "26"
                P1.Text = "Route rétrécie"
                P2.Text = "Route barrée"
                P3.Text = "Route pointue"
            End If

            If Valeur = 27 Then
                Image27.Visible = True
                Image27.BringToFront()
                Tampon2Solution.Text = "27"
                P1.Text = "Route rétrécie vers la droite"
                P2.Text = "Route rétrécie vers la gauche"
                P3.Text = "Route supprimer"
            End If

            If Valeur = 28 Then
                Image28.Visible = True
                Image28.BringToFront()
                Tampon2Solution.Text = "28"
                P1.Text = "Attention caillaisse"
                P2.Text = "Attention Ralentisseur"
                P3.Text = "Attention Dos d'âne"
            End If

            If Valeur = 29 Then
                Image29.Visible = True
                Image29.BringToFront()
                Tampon2Solution.Text = "29"
                P1.Text = "Attention caillaisse"
                P2.Text = "Attention Dos d'âne"
                P3.Text = "Attention Ralentisseur"
            End If

            If Valeur = 30 Then
                Image30.Visible = True
                Image30.BringToFront()
                Tampon2Solution.Text = "30"
                P1.Text = "Attention colline dangereuse"
                P2.Text = "Attention Route coupée"
                P3.Text = "Attention Route glissante"
            End If

            ' Question 31 offers the same three texts as question 27, reordered. They are
            ' separated only by Image31 against Image27 and by the keys "31" against "27".
            If Valeur = 31 Then
                Image31.Visible = True
                Image31.BringToFront()
                Tampon2Solution.Text = "31"
                P1.Text = "Route rétrécie vers la droite"
                P2.Text = "Route supprimer"
                P3.Text = "Route rétrécie vers la gauche"
            End If

            If Valeur = 32 Then
                Image32.Visible = True
                Image32.BringToFront()
                Tampon2Solution.Text = "32"
                P1.Text = "Passage pour élève"
                P2.Text = "Passage pour voiture"
                P3.Text = "Passage pour piétons"
            End If

            If Valeur = 33 Then
                Image33.Visible = True
                Image33.BringToFront()
                Tampon2Solution.Text = "33"
                P1.Text = "Attention passage pour parents et enfants"
                P2.Text = "Attention endroit fréquenté par les enfants"
                P3.Text = "Attention passage pour piétons"
            End If

            If Valeur = 34 Then
                Image34.Visible = True
                Image34.BringToFront()
                Tampon2Solution.Text = "34"
                P1.Text = "Attention barrière pour élevage"
                P2.Text = "Attention passage à fonctionnement manuel"
                P3.Text = "Attention route barrée"
            End If

            ' Valeur 35 gives Image35 and "35". All three choices start with the same words, so a
            ' choice label may cut off the end that tells them apart.
            If Valeur = 35 Then
                Image35.Visible = True
                Image35.BringToFront()
                Tampon2Solution.Text = "35"
                P1.Text = "Attention passage à niveau"
                P2.Text = "Attention passage à niveau sans barrière"
                P3.Text = "Attention passage de train"
            End If

            If Valeur = 36 Then
                Image36.Visible = True
                Image36.BringToFront()
                Tampon2Solution.Text = "36"
                P1.Text = "Pas de danger"
                P2.Text = "Danger pouvant être précisé ou non"
                P3.Text = "Pas de risque"
            End If

            If Valeur = 37 Then
                Image37.Visible = True
                Image37.BringToFront()
                Tampon2Solution.Text = "37"
                P1.Text = "Intersection de deux routes secondaires"
                P2.Text = "Intersection où vous êtes prioritaire"
                P3.Text = "Intersection de deux routes à grande circulation"
            End If

            If Valeur = 38 Then
                Image38.Visible = True
                Image38.BringToFront()
                Tampon2Solution.Text = "38"
                P1.Text = "Interdit de doubler les véhicules"
                P2.Text = "Avoir la priorité par rapport au sens inverse"
                P3.Text = "Céder le passage à la circulation en sens inverse"
            End If

            If Valeur = 39 Then
                Image39.Visible = True
                Image39.BringToFront()
                Tampon2Solution.Text = "39"
                P1.Text = "Sens de rotation"
                P2.Text = "Sens autoriser"
                P3.Text = "Sens interdit"
            End If

            If Valeur = 40 Then
                Image40.Visible = True
                Image40.BringToFront()
                Tampon2Solution.Text = "40"
                P1.Text = "Interdit de tourner au rond point"
                P2.Text = "Circulation autorisée à tout véhicule dans les deux sens"
                P3.Text = "Circulation interdit à tout véhicule dans les deux sens"
            End If

            If Valeur = 41 Then
                Image41.Visible = True
                Image41.BringToFront()
                Tampon2Solution.Text = "41"
                P1.Text = "Céder passage au transport de marchandises"
                P2.Text = "Priorité au transport de marchandises"
                P3.Text = "Interdiction au transport de marchandises de dépasser"
            End If

            If Valeur = 42 Then
                Image42.Visible = True
                Image42.BringToFront()
                Tampon2Solution.Text = "42"
                P1.Text = "Priorité aux véhicules à moteur"
                P2.Text = "Accès autorisé aux véhicules à moteur"
                P3.Text = "Accès interdit aux véhicules à moteur"
            End If

            If Valeur = 43 Then
                Image43.Visible = True
                Image43.BringToFront()
                Tampon2Solution.Text = "43"
                P1.Text = "Accès interdit aux piétons"
                P2.Text = "Accès autorisé aux piétons"
                P3.Text = "Interdit de marcher ici"
            End If

            If Valeur = 44 Then
                Image44.Visible = True
                Image44.BringToFront()
                Tampon2Solution.Text = "44"
                P1.Text = "Arrêt et stationnement interdits"
                P2.Text = "Arrêt et stationnement autorisés"
                P3.Text = "Arrêt interdit et stationnement autorisé"
            End If

            If Valeur = 45 Then
                Image45.Visible = True
                Image45.BringToFront()
                Tampon2Solution.Text = "45"
                P1.Text = "Stationnement interdit"
                P2.Text = "Arrêt interdit"
                P3.Text = "Arrêt interdit et stationnement autorisé"
            End If

            ' Valeur 46 gives Image46 and "46". "70km/h" and "70km" are separate texts here;
            ' nothing compares them.
            If Valeur = 46 Then
                Image46.Visible = True
                Image46.BringToFront()
                Tampon2Solution.Text = "46"
                P1.Text = "Limitation de vitesse à 70km/h"
                P2.Text = "Limitation de vitesse sur 70km"
                P3.Text = "Limitation de vitesse à plus de 70km/h"
            End If

            If Valeur = 47 Then
                Image47.Visible = True
                Image47.BringToFront()
                Tampon2Solution.Text = "47"
                P1.Text = "Accès interdit aux véhicules long de plus de 10m"
                P2.Text = "Accès interdit aux véhicules large de plus de 10m"
                P3.Text = "Accès interdit aux véhicules haut de plus de 10m"
            End If

            ' Questions 47, 48 and 49 each list length, width and height limits, in different
            ' orders. The order changes between 47 and 48 and again between 48 and 49.
            If Valeur = 48 Then
                Image48.Visible = True
                Image48.BringToFront()
                Tampon2Solution.Text = "48"
                P1.Text = "Accès interdit aux véhicules long de plus de 3,5m"
                P2.Text = "Accès interdit aux véhicules haut  de plus de 3,5m"
                P3.Text = "Accès interdit aux véhicules large de plus de 3,5m"
            End If

            If Valeur = 49 Then
                Image49.Visible = True
                Image49.BringToFront()
                Tampon2Solution.Text = "49"
                P1.Text = "Accès interdit aux véhicules long de plus de 2,5m"
                P2.Text = "Accès interdit aux véhicules large de plus de 2,5m"
                P3.Text = "Accès interdit aux véhicules haut de plus de 2,5m"
            End If

            ' Valeur 50 gives Image50 and "50", the last block of this course. An addition would
            ' need entry 51 in the table, a draw of 51 and a new block.
            If Valeur = 50 Then
                Image50.Visible = True
                Image50.BringToFront()
                Tampon2Solution.Text = "50"
                P1.Text = "Interdiction de tourner à droite"
                P2.Text = "Interdiction de faire demi-tour"
                P3.Text = "Interdiction de tourner à gauche"
            End If

        End If    '************************************* FIN DU CHOIX Intersection de panneaux

        ' Index 3 is the driving-position course with 20 text questions. No picture is set, and
        ' the key equals Valeur.
        If ChoixCours.SelectedIndex = 3 Then  'Dans le cas d'un choix pour POSITION AU VOLANT  

            ' This Valeur is new on each click and starts at 0, so Enonces(Valeur + 1) fills index
            ' 1.
            Dim Valeur As Integer
            '****** DECLENCHEMENT DE L'APPEL DE L'EXERCICE
            Dim Enonces(100) As String
            Dim Reponse(100) As String

            ' Index 0 is left unset in this table. Valeur is still 0, so Valeur + 1 fills index 1.
            Enonces(Valeur + 1) = "Une bonne position des mains au volant doit être :"
            ' Questions 1 to 20 are text only. This course makes no picture call.
            Enonces(Valeur + 2) = "Pour faire une marche arrière, la main au volant doit montrer : "
            Enonces(Valeur + 3) = "Pour faire une marche arrière, le chauffeur doit être :"
            Enonces(Valeur + 4) = "La pédale d’embrayage est située : "
            Enonces(Valeur + 5) = "La pédale d’embrayage sert : "
            Enonces(Valeur + 6) = "La pédale de frein sert :"
            Enonces(Valeur + 7) = "La vitesse pour déplacer un véhicule est la : "
            Enonces(Valeur + 8) = "La pédale d’accélération est située :"
            Enonces(Valeur + 9) = "Patiner c’est : "
            Enonces(Valeur + 10) = "Embrayer c’est :"
            Enonces(Valeur + 11) = "Un arrêt est :"
            Enonces(Valeur + 12) = "Faire un arrêt c’est : "
            Enonces(Valeur + 13) = "Marquer un temps d’arrêt c’est:"
            Enonces(Valeur + 14) = "Pendant le freinage les éléments suivant sont directement impliqués : "
            Enonces(Valeur + 15) = "Le frein moteur c’est : "
            Enonces(Valeur + 16) = "Le vaporlock est la conséquence d’une utilisation non prolongée des freins :"
            Enonces(Valeur + 17) = "Lors d’un stationnement en épis, les véhicules sont en biais : "
            Enonces(Valeur + 18) = "Lors d’un stationnement en bataille, les véhicules sont :"
            Enonces(Valeur + 19) = "Lors d’un stationnement en créneau, les véhicules sont : "
            ' Entry 20 is the top of the range drawn by Int(20 * Rnd()) + 1.
            Enonces(Valeur + 20) = "Un stationnement peut se faire :"

            '******GESTION DES REPONSES EXACTES  Exercice A

            Reponse(Valeur) = "1"
            Reponse(Valeur + 1) = "2"
            Reponse(Valeur + 2) = "3"
            Reponse(Valeur + 3) = "4"
            Reponse(Valeur + 4) = "5"

            ' Randomize reseeds before each draw, exactly as in the other branches.
            Randomize()

            ' Int(20 * Rnd()) + 1 gives 1 to 20. Rnd 0.99 gives Int(19.8) + 1 = 20.
            Valeur = Int(20 * Rnd()) + 1

            ' Result pictures and texts are hidden before the statement is set, the same reset as
            ' the other single courses.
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
            ' Chrono restarts at "180" for each question of this course.
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True

            ' All three choices are cleared, so no pick carries over into the new statement.
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            Choix.Visible = True

            '************************** DEBUT DE TRAVAILLE SUR LES CHOIX
            Enonce.Text = Enonces(Valeur)   'Affichage de l'énoncé selon la valeur

            ' The key stored in Tampon2Solution equals Valeur for every question of this course.
            If Valeur = 1 Then 'Pour chaque "SI " comportent : Choix / Tampon2solution / Image / Enonce.text
                ' Valeur 1 stores "1". The key repeats the drawn number here, so question N of
                ' this course always stores "N".
                Tampon2Solution.Text = "1"
                P1.Text = "9h15"
                P2.Text = "10h10"
                P3.Text = "Les deux"
            End If


            ' Questions 1 and 2 both offer "9h15" as P1, and only the other two choices differ.
            If Valeur = 2 Then
                Tampon2Solution.Text = "2"
                P1.Text = "9h15"
                P2.Text = "6h"
                P3.Text = "12h"
            End If

            If Valeur = 3 Then
                Tampon2Solution.Text = "3"
                P1.Text = "Debout"
                P2.Text = "Assis"
                P3.Text = "De profil"
            End If

            If Valeur = 4 Then
                Tampon2Solution.Text = "4"
                P1.Text = "A l'extrême droite"
                P2.Text = "Au milieu"
                P3.Text = "A l'extrême gauche"
            End If

            If Valeur = 5 Then
                Tampon2Solution.Text = "5"
                P1.Text = "Changer de vitesse"
                P2.Text = "A déplacer le véhicule"
                P3.Text = "Les deux"
            End If

            ' Valeur 6 stores "6". P1 refers to the two choices after it, so reordering would make
            ' that text point to the wrong choices.
            If Valeur = 6 Then
                Tampon2Solution.Text = "6"
                P1.Text = "Tout ce qui suit"
                P2.Text = "A  ralentir le véhicule"
                P3.Text = "A immobiliser complètement le véhicule"
            End If

            If Valeur = 7 Then
                Tampon2Solution.Text = "7"
                P1.Text = "1ère"
                P2.Text = "4ème"
                P3.Text = "Les deux"
            End If

            If Valeur = 8 Then
                Tampon2Solution.Text = "8"
                P1.Text = "A  droite"
                P2.Text = "A gauche"
                P3.Text = "Au centre"
            End If

            If Valeur = 9 Then
                Tampon2Solution.Text = "9"
                P1.Text = "Appuyer la pédale d’embrayage à moitié"
                P2.Text = "Appuyer la pédale d’embrayage à fond"
                P3.Text = "Les deux"
            End If

            If Valeur = 10 Then
                Tampon2Solution.Text = "10"
                P1.Text = "Lever progressivement le pied sur la pédale d’embrayage"
                P2.Text = "Appuyer la pédale d’embrayage à fond"
                P3.Text = "Débrayer"
            End If

            If Valeur = 11 Then
                Tampon2Solution.Text = "11"
                P1.Text = "L'immobilisation prolongée d’un véhicule"
                P2.Text = "L’immobilisation momentanée d’un véhicule"
                P3.Text = "L’immobilisation involontaire d’un véhicule"
            End If

            ' Questions 12 and 13 list the same three texts, with P1 and P2 swapped. Their
            ' statements and the keys "12" and "13" are what separate them.
            If Valeur = 12 Then
                Tampon2Solution.Text = "12"
                P1.Text = "Immobiliser  involontairement son véhicule"
                P2.Text = "Immobiliser  volontairement son véhicule"
                P3.Text = "Immobiliser brusquement son véhicule"
            End If

            If Valeur = 13 Then
                Tampon2Solution.Text = "13"
                P1.Text = "Immobiliser  volontairement son véhicule"
                P2.Text = "Immobiliser  involontairement son véhicule"
                P3.Text = "Immobiliser brusquement son véhicule"
            End If

            If Valeur = 14 Then
                Tampon2Solution.Text = "14"
                P1.Text = "Plaquettes de frein – disques de frein – capot  – plateaux"
                P2.Text = "Plaquettes de frein – disques de frein – garnitures  – plateaux"
                P3.Text = "Plaquettes de frein – roue de secours – plateaux"
            End If

            If Valeur = 15 Then
                Tampon2Solution.Text = "15"
                P1.Text = "Le ralentissement du véhicule en arrêtant le moteur"
                P2.Text = "Le ralentissement du véhicule  suite à la rétrograde ou à la décélération"
                P3.Text = "Le ralentissement du véhicule par le moteur diesel"
            End If

            ' Questions 16 and 17 both offer "Rien de tout ce qui suit" as P1. 16 has "Vrai" in
            ' P2, and 17 has it in P3.
            If Valeur = 16 Then
                Tampon2Solution.Text = "16"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"
            End If

            If Valeur = 17 Then
                Tampon2Solution.Text = "17"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Faux"
                P3.Text = "Vrai"
            End If

            ' Questions 18 and 19 share most wording among their choices, reordered. Their keys
            ' "18" and "19" follow Valeur.
            If Valeur = 18 Then
                Tampon2Solution.Text = "18"
                P1.Text = "Parallèles à la chaussée"
                P2.Text = "Alignés les uns derrières les autres"
                P3.Text = "Perpendiculaire à la chaussée"
            End If

            If Valeur = 19 Then
                Tampon2Solution.Text = "19"
                P1.Text = "Alignés les uns à côté des autres"
                P2.Text = "Perpendiculaires à la chaussée"
                P3.Text = "Parallèles à la chaussée "
            End If

            ' Valeur 20 stores "20", the last block. A question 21 would need a statement, a draw
            ' of 21 and its own block.
            If Valeur = 20 Then
                Tampon2Solution.Text = "20"
                P1.Text = "A un virage"
                P2.Text = "Devant l’hôpital"
                P3.Text = "A l’endroit non interdit"
            End If

        End If    'Fin du choix de POSITION AU VOLANT

        ' Index 4 is the documents course with 30 text questions. No picture is set, and the key
        ' equals Valeur.
        If ChoixCours.SelectedIndex = 4 Then  'Dans les cas du choix des DOCUMENTS

            ' Local to this branch, starting at 0 on each click, like the other Valeur variables.
            Dim Valeur As Integer
            '****** DECLENCHEMENT DE L'APPEL DE L'EXERCICE
            Dim Enonces(100) As String
            Dim Reponse(100) As String

            ' Questions 1 to 30 of this course are text only and fill indexes 1 to 30. Index 0
            ' stays unset.
            Enonces(Valeur + 1) = "Le permis de conduire est une pièce du véhicule :"
            Enonces(Valeur + 2) = "La carte de contribuable est obligatoire pour tous les véhicules : "
            Enonces(Valeur + 3) = "Le certificat de visite technique atteste que :"
            Enonces(Valeur + 4) = "La carte grise contient : "
            Enonces(Valeur + 5) = "L’attestation d’assurance : "
            Enonces(Valeur + 6) = "Un bon conducteur doit être :"
            Enonces(Valeur + 7) = "Conduire avec un taux d’alcool compris entre 0.5g/litre et 0.8g/litre est : "
            Enonces(Valeur + 8) = "Conduire avec un taux d’alcool à partir de 0.8g/litre est :"
            Enonces(Valeur + 9) = "Un conducteur doit avoir une bonne acuité visuelle de : "
            Enonces(Valeur + 10) = "Après avoir bu, un conducteur :"
            Enonces(Valeur + 11) = "Il existe les permis :"
            Enonces(Valeur + 12) = "Le permis B est destiné : "
            Enonces(Valeur + 13) = "Le permis B a une validité de :"
            ' Statement 14 contains a comparison of licence ages in plain text. The code does not
            ' evaluate it, and the choices are the fixed strings in block 14.
            Enonces(Valeur + 14) = "En zone CEMAC, un permis B avec une ancienneté de 1 an est requis pour le permis C : "
            Enonces(Valeur + 15) = "La saisie du permis de conduire peut se faire : "
            Enonces(Valeur + 16) = "La suspension  du permis de conduire :"
            Enonces(Valeur + 17) = "Certains éléments du permis de conduire sont : "
            Enonces(Valeur + 18) = "Pour composer le permis B, il faut d’abord avoir le permis A :"
            Enonces(Valeur + 19) = "Le permis A concerne les : "
            Enonces(Valeur + 20) = "Le permis T ou certificat de capacité s’obtient :"
            Enonces(Valeur + 21) = "Toutes les assurances protègent  le véhicule et les passagers :"
            Enonces(Valeur + 22) = "La responsabilité civile est une garantie qui prend en charge les dommages : "
            Enonces(Valeur + 23) = "Même l’Etat est obligé de payer la responsabilité civile :"
            Enonces(Valeur + 24) = "La durée minimum et maximum de l’assurance est de : "
            Enonces(Valeur + 25) = "Le délai de déclaration d’un sinistre est de : "
            Enonces(Valeur + 26) = "La zone CEMAC a une carte d’assurance internationale à responsabilité civile appelée :"
            Enonces(Valeur + 27) = "En assurance, un département fait partie de la zone B : "
            Enonces(Valeur + 28) = "L’assurance des véhicules personnels est de la catégorie :"
            Enonces(Valeur + 29) = "La responsabilité civile ne couvre pas le conducteur et son véhicule en cas d’accident : "
            ' Entry 30 is the top of the range drawn by Int(30 * Rnd()) + 1.
            Enonces(Valeur + 30) = "L’avenant est  :"

            '******GESTION DES REPONSES EXACTES  Exercice A

            Reponse(Valeur) = "1"
            Reponse(Valeur + 1) = "2"
            Reponse(Valeur + 2) = "3"
            Reponse(Valeur + 3) = "4"
            Reponse(Valeur + 4) = "5"

            ' Randomize reseeds from the system timer before the draw, as in every branch.
            Randomize()

            ' Int(30 * Rnd()) + 1 gives 1 to 30.
            Valeur = Int(30 * Rnd()) + 1

            ' Same reset sequence as the other single courses. Only the Chrono value written
            ' further down differs.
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
            ' Timer1 is started before Chrono is set. Both steps run in one click, before the form
            ' is drawn again.
            Timer1.Start()
            ' This course starts Chrono at 30, where the other single courses start it at 180.
            Chrono.Text = "30"
            ' TempsFini is hidden, so a time-out shown for the previous question is cleared.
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

            '************************** DEBUT DE TRAVAILLE SUR LES CHOIX
            Enonce.Text = Enonces(Valeur)   'Affichage de l'énoncé selon la valeur

            ' The key stored in Tampon2Solution equals Valeur for every question of this course.
            If Valeur = 1 Then 'Pour chaque "SI " comportent : Choix / Tampon2solution / Image / Enonce.text
                ' Valeur 1 stores "1". Here too, question N stores "N".
                Tampon2Solution.Text = "1"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Autres"
            End If

            ' Questions 1 and 2 have identical P1 to P3 lists. Only the statement and the keys "1"
            ' and "2" separate them.
            If Valeur = 2 Then
                Tampon2Solution.Text = "2"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Autres"
            End If

            If Valeur = 3 Then
                Tampon2Solution.Text = "3"
                P1.Text = "Le véhicule est en bon état"
                P2.Text = "Le conducteur est en bon état"
                P3.Text = "Les deux"
            End If

            If Valeur = 4 Then
                Tampon2Solution.Text = "4"
                P1.Text = "Les références du véhicule"
                P2.Text = "Les informations du chauffeur"
                P3.Text = "Le dossier du véhicule"
            End If

            If Valeur = 5 Then
                Tampon2Solution.Text = "5"
                P1.Text = "Tout ce qui suit"
                P2.Text = "Couvre le chauffeur en cas d’accident"
                P3.Text = "Couvre le véhicule en cas d’accident"
            End If

            If Valeur = 6 Then
                Tampon2Solution.Text = "6"
                P1.Text = "Prudent – courtois et patient"
                P2.Text = "Prudent – presser et courtois"
                P3.Text = "Orgueilleux – patient et poli"
            End If

            If Valeur = 7 Then
                Tampon2Solution.Text = "7"
                P1.Text = "Passible d’une contravention"
                P2.Text = "Un délit"
                P3.Text = "Les deux"
            End If

            If Valeur = 8 Then
                Tampon2Solution.Text = "8"
                P1.Text = "Un délit "
                P2.Text = "Une contravention"
                P3.Text = "Les deux"
            End If

            ' Valeur 9 stores "9". The choices are written fractions, kept as text, and P1 has a
            ' trailing space.
            If Valeur = 9 Then
                Tampon2Solution.Text = "9"
                P1.Text = "5/10 "
                P2.Text = "2/10"
                P3.Text = "4/10"
            End If

            If Valeur = 10 Then
                Tampon2Solution.Text = "10"
                P1.Text = "Tout ce qui suit"
                P2.Text = "Voir moins bien sur les côtés"
                P3.Text = "A une très grande sensibilité à l’éblouissement"
            End If

            If Valeur = 11 Then
                Tampon2Solution.Text = "11"
                P1.Text = "A, B, C, D, E seulement"
                P2.Text = "A, B, C, D, E, F, G"
                P3.Text = "De conduire, motos, taxis"
            End If

            If Valeur = 12 Then
                Tampon2Solution.Text = "12"
                P1.Text = "Aux véhiculex de plus de 15 places"
                P2.Text = "Aux véhiculex de moins de 3,5 tonnes ou moins de 10 places"
                P3.Text = "Les deux"
            End If

            If Valeur = 13 Then
                Tampon2Solution.Text = "13"
                P1.Text = "5 ans"
                P2.Text = "10 ans"
                P3.Text = "1 an"
            End If

            If Valeur = 14 Then
                Tampon2Solution.Text = "14"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"
            End If

            If Valeur = 15 Then
                Tampon2Solution.Text = "15"
                P1.Text = "En roulant sur la route"
                P2.Text = "En cas de conduite avec un taux d’alcoolémie supérieure à 0.8g/l de sang"
                P3.Text = "Les deux"
            End If

            If Valeur = 16 Then
                Tampon2Solution.Text = "16"
                P1.Text = "Refus de se soumettre aux vérifications d’alcoolémie"
                P2.Text = "Excès de vitesse"
                P3.Text = "Rien des deux"
            End If

            If Valeur = 17 Then
                Tampon2Solution.Text = "17"
                P1.Text = "Catégorie du permis – date de l’examen – date d’expiration – N° du véhicule"
                P2.Text = "Catégorie du permis – date de l’examen – date d’expiration – numéros du permis"
                P3.Text = "Numéro du permis  –  catégorie du permis  – frais d’examen –   lieu de l’examen "
            End If

            ' Valeur 18 stores "18". "Vrai" is in P1 here, while questions 1 and 2 put it in P2.
            If Valeur = 18 Then
                Tampon2Solution.Text = "18"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"
            End If

            If Valeur = 19 Then
                Tampon2Solution.Text = "19"
                P1.Text = "Vélos et les motos"
                P2.Text = "Les motos"
                P3.Text = "Les cyclistes "
            End If

            If Valeur = 20 Then
                Tampon2Solution.Text = "20"
                P1.Text = "Pour conduire les camions"
                P2.Text = "02 ans après le permis B"
                P3.Text = "Les deux"
            End If

            ' Questions 21 and 23 offer the same three texts in the same order. Their keys "21"
            ' and "23" follow Valeur.
            If Valeur = 21 Then
                Tampon2Solution.Text = "21"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"
            End If

            If Valeur = 22 Then
                Tampon2Solution.Text = "22"
                P1.Text = "Matériels et corporels de tout le monde accidenté"
                P2.Text = "Matériels et corporels de l’assuré"
                P3.Text = "Matériels et corporels d’un tiers"
            End If

            If Valeur = 23 Then
                Tampon2Solution.Text = "23"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"
            End If

            If Valeur = 24 Then
                Tampon2Solution.Text = "24"
                P1.Text = "3 et 9 mois"
                P2.Text = "6 et 12 mois"
                P3.Text = "2 et 12 mois"
            End If

            If Valeur = 25 Then
                Tampon2Solution.Text = "25"
                P1.Text = "1 jours"
                P2.Text = "2 jours"
                P3.Text = "5 jours"
            End If

            If Valeur = 26 Then
                Tampon2Solution.Text = "26"
                P1.Text = "Carte libre"
                P2.Text = "Carte verte"
                P3.Text = "Carte rose"
            End If

            ' Questions 27 and 29 share identical choice lists as well, with "Vrai" in P3.
            If Valeur = 27 Then
                Tampon2Solution.Text = "27"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Faux"
                P3.Text = "Vrai"
            End If

            If Valeur = 28 Then
                Tampon2Solution.Text = "28"
                P1.Text = "3"
                P2.Text = "6"
                P3.Text = "1"
            End If

            If Valeur = 29 Then
                Tampon2Solution.Text = "29"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Faux"
                P3.Text = "Vrai"
            End If

            ' Valeur 30 stores "30", the last block of the documents course.
            If Valeur = 30 Then
                Tampon2Solution.Text = "30"
                P1.Text = "Le document de l’assurance"
                P2.Text = "Celui qui est victime d’un accident"
                P3.Text = "Toute modification apportée sur le contrat initial"
            End If

        End If    'Fin du choix des DOCUMENTS

        ' Index 5 is the road-rules course with 30 text questions. No picture is set, and the key
        ' equals Valeur.
        If ChoixCours.SelectedIndex = 5 Then  'Dans les cas du choix des CODE DE LA ROUTE

            ' Fresh on each click and 0 until the draw, so the table below fills indexes 1 to 30.
            Dim Valeur As Integer
            '****** DECLENCHEMENT DE L'APPEL DE L'EXERCICE
            Dim Enonces(100) As String
            Dim Reponse(100) As String

            ' The same thirty statements are written again at indexes 1 to 30 of the index 7
            ' table. Index 7 also repeats these choice blocks, so edits belong in both places.
            Enonces(Valeur + 1) = "Le croisement est : :"
            Enonces(Valeur + 2) = "Le dépassement est : "
            Enonces(Valeur + 3) = "Un croisement de trafic est  :"
            Enonces(Valeur + 4) = "Un croisement à l’indonésienne est  : "
            Enonces(Valeur + 5) = "Comment faire un croisement en journée ? : "
            Enonces(Valeur + 6) = "Comment faire un croisement pendant nuit ? :"
            Enonces(Valeur + 7) = "Pendant un croisement sur une montée : "
            Enonces(Valeur + 8) = "Il n’est pas conseillé de dépasser au virage parce que :"
            Enonces(Valeur + 9) = "Pour dépasser, je peux franchir la ligne continue si aucune voiture ne vient en face : "
            Enonces(Valeur + 10) = "Quand je suis sur le point d’être dépassé :"
            Enonces(Valeur + 11) = "La conduite de nuit  est :"
            Enonces(Valeur + 12) = "Le feu de route joue le même rôle que le feu de croisement : "
            Enonces(Valeur + 13) = "La meilleure pratique pour bien conduire la nuit est :"
            Enonces(Valeur + 14) = "Un cortège est : "
            Enonces(Valeur + 15) = "En agglomération, l’usage du klaxon est formellement interdit : "
            Enonces(Valeur + 16) = "La vitesse en agglomération est de 50km/h :"
            Enonces(Valeur + 17) = "En cas de brouillard, "
            Enonces(Valeur + 18) = "Une marre d’eau sur la chaussée peut :"
            Enonces(Valeur + 19) = "En cas de forte collision la ceinture de sécurité : "
            Enonces(Valeur + 20) = "En cas de brouillard j’utilise les feux de :"
            Enonces(Valeur + 21) = "En cas d’accident, il faut utiliser la règle PAS qui signifie :"
            Enonces(Valeur + 22) = "A défaut des triangles de présignalisation, après un accident, je peux utiliser : "
            Enonces(Valeur + 23) = "Sur un lieu d’accident il faut déplacer rapidement les blessés :"
            Enonces(Valeur + 24) = "En cas d’asphyxie d’une victime, il faut : "
            Enonces(Valeur + 25) = "Lorsque la victime est inconsciente la mettre en position : "
            Enonces(Valeur + 26) = "En cas d’hémorragie interne, on constate les signes :"
            Enonces(Valeur + 27) = "En cas d’hémorragie interne, il faut donner l’eau à la victime pour le remonter : "
            Enonces(Valeur + 28) = "En cas d’hémorragie externe :"
            Enonces(Valeur + 29) = "En cas d’un mauvais fonctionnement du cœur, il faut : "
            ' Entry 30 is the top of the range drawn by Int(30 * Rnd()) + 1.
            Enonces(Valeur + 30) = "L’alcootest est un :"

            '******GESTION DES REPONSES EXACTES  Exercice A

            Reponse(Valeur) = "1"
            Reponse(Valeur + 1) = "2"
            Reponse(Valeur + 2) = "3"
            Reponse(Valeur + 3) = "4"
            Reponse(Valeur + 4) = "5"

            ' Randomize reseeds before the draw, as in every branch.
            Randomize()

            ' Int(30 * Rnd()) + 1 gives 1 to 30.
            Valeur = Int(30 * Rnd()) + 1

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
            ' Chrono restarts at "180" here, unlike the "30" of index 4.
            Chrono.Text = "180"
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

            '************************** DEBUT DE TRAVAILLE SUR LES CHOIX
            Enonce.Text = Enonces(Valeur)   'Affichage de l'énoncé selon la valeur

            ' The key stored in Tampon2Solution equals Valeur for every question of this course.
            If Valeur = 1 Then 'Pour chaque "SI " comportent : Choix / Tampon2solution / Image / Enonce.text
                ' Valeur 1 stores "1". Keys equal Valeur throughout this course, and index 7
                ' stores the same keys for its questions 1 to 30.
                Tampon2Solution.Text = "1"
                P1.Text = "La rencontre de deux véhicules circulant en sens opposé"
                P2.Text = "La rencontre de deux véhicules circulant dans le même sens"
                P3.Text = "La rencontre de deux véhicules circulant sur la même voie"
            End If

            If Valeur = 2 Then
                Tampon2Solution.Text = "2"
                P1.Text = "Une manœuvre permettant de doubler le véhicule qui nous précède"
                P2.Text = "Une manœuvre permettant de dépasser le véhicule qui nous suit"
                P3.Text = "Une manœuvre permettant de doubler le véhicule qui nous dépasse"
            End If

            If Valeur = 3 Then
                Tampon2Solution.Text = "3"
                P1.Text = "La rencontre de deux véhicules, un allant à gauche et l’autre à droite"
                P2.Text = "Le croisement de deux véhicules chacun allant à gauche"
                P3.Text = "La rencontre de deux véhicules en sens opposé"
            End If

            If Valeur = 4 Then
                Tampon2Solution.Text = "4"
                P1.Text = "La rencontre de deux véhicules par la droite chacun allant à sa gauche"
                P2.Text = "La rencontre de deux véhicules par la droite chacun allant à sa droite"
                P3.Text = "La rencontre de deux véhicules par la gauche chacun allant à sa gauche"
            End If

            If Valeur = 5 Then
                Tampon2Solution.Text = "5"
                P1.Text = "Ralentir – serrer à droite"
                P2.Text = "Maintenir sa vitesse – être prudent"
                P3.Text = "Accélérer – serrer à droite"
            End If

            If Valeur = 6 Then
                Tampon2Solution.Text = "6"
                P1.Text = "ralentir – serrer à droite – passer aux feux de croisement"
                P2.Text = "ralentir – serrer à droite – klaxonner"
                P3.Text = "ralentir – serrer à droite – éteindre les phares pour ne pas éblouir l’autre véhicule"
            End If

            If Valeur = 7 Then
                Tampon2Solution.Text = "7"
                P1.Text = "Le véhicule qui descend cède le passage"
                P2.Text = "Le véhicule qui monte cède le passage"
                P3.Text = "Le véhicule qui descend serre à gauche"
            End If

            If Valeur = 8 Then
                Tampon2Solution.Text = "8"
                P1.Text = "La visibilité est réduite "
                P2.Text = "La route est glissante"
                P3.Text = "La route est étroite"
            End If

            ' Valeur 9 stores "9". The order Faux, Vrai, ça dépend is repeated by questions 16
            ' here and 9 and 16 in index 7.
            If Valeur = 9 Then
                Tampon2Solution.Text = "9"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"
            End If

            If Valeur = 10 Then
                Tampon2Solution.Text = "10"
                P1.Text = "Je ralentis et je serre à droite"
                P2.Text = "J’accélère pour vite avancer"
                P3.Text = "Je ralentis et je serre à gauche"
            End If

            If Valeur = 11 Then
                Tampon2Solution.Text = "11"
                P1.Text = "Exceptionnelle à  cause des trous sur la route"
                P2.Text = "Exceptionnelle à  cause de la visibilité réduite"
                P3.Text = "Exceptionnelle à  cause des pleins phases"
            End If

            If Valeur = 12 Then
                Tampon2Solution.Text = "12"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"
            End If

            If Valeur = 13 Then
                Tampon2Solution.Text = "13"
                P1.Text = "L’utilisation des feux de croisement"
                P2.Text = "De bien adapter la vitesse à la visibilité"
                P3.Text = "De vite rouler pour bien arriver"
            End If

            If Valeur = 14 Then
                Tampon2Solution.Text = "14"
                P1.Text = "Un ensemble de plusieurs voitures allant dans le même sens"
                P2.Text = "Un ensemble de plusieurs voitures allant dans le même sens et ayant un même objectif"
                P3.Text = "Rien des deux"
            End If

            ' Valeur 15 stores "15". Its middle choice differs from the "ça dépend" used in
            ' questions 9, 12 and 16.
            If Valeur = 15 Then
                Tampon2Solution.Text = "15"
                P1.Text = "Vrai"
                P2.Text = "ça dépend des circonstances"
                P3.Text = "Faux"
            End If

            If Valeur = 16 Then
                Tampon2Solution.Text = "16"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"
            End If

            If Valeur = 17 Then
                Tampon2Solution.Text = "17"
                P1.Text = "Il faut allumer tous les feux"
                P2.Text = "il faut utiliser les feux de croisement"
                P3.Text = "Rien des deux"
            End If

            If Valeur = 18 Then
                Tampon2Solution.Text = "18"
                P1.Text = "Ralentir le véhicule"
                P2.Text = "Faire dévier le véhicule"
                P3.Text = "Aider le conducteur"
            End If

            If Valeur = 19 Then
                Tampon2Solution.Text = "19"
                P1.Text = "Nous coince dans le véhicule"
                P2.Text = "Nous maintient dans le véhicule"
                P3.Text = "Nous empêche de sortir "
            End If

            ' Valeur 20 stores "20". Index 7 writes the same three choices with capital initials,
            ' so the displayed texts differ slightly between the two courses.
            If Valeur = 20 Then
                Tampon2Solution.Text = "20"
                P1.Text = "route"
                P2.Text = "Croisement"
                P3.Text = "de recul"
            End If

            ' Valeur 21 stores "21". P3 spells out the three words the statement asks for, and the
            ' other two choices reuse their first letters.
            If Valeur = 21 Then
                Tampon2Solution.Text = "21"
                P1.Text = "Partir  - Après  - Secours"
                P2.Text = "Protéger  - Avant  - Secours"
                P3.Text = "Protéger – Alerter – Secourir"
            End If

            If Valeur = 22 Then
                Tampon2Solution.Text = "22"
                P1.Text = "De grosses pierres "
                P2.Text = "Les troncs d’arbres"
                P3.Text = "Les touffes d’herbes"
            End If

            If Valeur = 23 Then
                Tampon2Solution.Text = "23"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"
            End If

            If Valeur = 24 Then
                Tampon2Solution.Text = "24"
                P1.Text = "Doubler ses habits pour le mettre au chaud"
                P2.Text = "Se regrouper autour d’elle pour le secourir"
                P3.Text = "Desserrer ses habits"
            End If

            If Valeur = 25 Then
                Tampon2Solution.Text = "25"
                P1.Text = "Assise"
                P2.Text = "Couchée"
                P3.Text = "De choquer"
            End If

            If Valeur = 26 Then
                Tampon2Solution.Text = "26"
                P1.Text = "Transpiration et pouls instable"
                P2.Text = "Refroidissement des extrémités et soif"
                P3.Text = "Les deux"
            End If

            If Valeur = 27 Then
                Tampon2Solution.Text = "27"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"
            End If

            If Valeur = 28 Then
                Tampon2Solution.Text = "28"
                P1.Text = "Mettre la victime en position de choquer"
                P2.Text = "Laver la blessure avec de l’eau propre"
                P3.Text = "Faire une compression manuelle à proximité de la blessure"
            End If

            If Valeur = 29 Then
                Tampon2Solution.Text = "29"
                P1.Text = "Libérer les voies aériennes"
                P2.Text = "Placer la victime en position de choquer"
                P3.Text = "Les deux"
            End If

            ' Valeur 30 stores "30", the last block of this course.
            If Valeur = 30 Then
                Tampon2Solution.Text = "30"
                P1.Text = "Appareil qui permet de mesurer la quantité d'eau dans le sang"
                P2.Text = "Appareil qui affiche directement le taux d’alcool contenu dans l’air expiré"
                P3.Text = "Dispositif qui permet d’évaluer le taux d’alcool dans le sang."
            End If

        End If    'Fin du choix des CODE DE LA ROUTE

        ' Index 7 is the mixed review with a running score. Questions 1 to 30 repeat the road-rule
        ' set of index 5, and 31 to 70 repeat the text-only dashboard questions of index 1. This
        ' branch neither starts Timer1 nor resets Chrono, so one countdown spans the whole series
        ' until the Else below stops it.
        If ChoixCours.SelectedIndex = 7 Then  'Dans les cas du choix de la SECURITE (Questionnaire libre) 

            ' Fresh on each click and 0 until the draw, so Valeur + k fills index k.
            Dim Valeur As Integer
            '****** DECLENCHEMENT DE L'APPEL DE L'EXERCICE
            Dim Enonces(100) As String
            ' The bound of 100 covers the 70 entries of this table.
            Dim Reponse(100) As String

            ' Valeur is still 0, so Valeur + 1 fills index 1. The table runs to index 70, within
            ' the 0 to 100 that Enonces(100) holds.
            Enonces(Valeur + 1) = "Le croisement est : :"
            ' Entries 1 to 30 repeat the road-rule statements of index 5 in the same order, so
            ' question N here is question N there.
            Enonces(Valeur + 2) = "Le dépassement est : "
            Enonces(Valeur + 3) = "Un croisement de trafic est  :"
            Enonces(Valeur + 4) = "Un croisement à l’indonésienne est  : "
            Enonces(Valeur + 5) = "Comment faire un croisement en journée ? : "
            Enonces(Valeur + 6) = "Comment faire un croisement pendant nuit ? :"
            Enonces(Valeur + 7) = "Pendant un croisement sur une montée : "
            Enonces(Valeur + 8) = "Il n’est pas conseillé de dépasser au virage parce que :"
            Enonces(Valeur + 9) = "Pour dépasser, je peux franchir la ligne continue si aucune voiture ne vient en face : "
            Enonces(Valeur + 10) = "Quand je suis sur le point d’être dépassé :"
            Enonces(Valeur + 11) = "La conduite de nuit  est :"
            Enonces(Valeur + 12) = "Le feu de route joue le même rôle que le feu de croisement : "
            Enonces(Valeur + 13) = "La meilleure pratique pour bien conduire la nuit est :"
            Enonces(Valeur + 14) = "Un cortège est : "
            Enonces(Valeur + 15) = "En agglomération, l’usage du klaxon est formellement interdit : "
            Enonces(Valeur + 16) = "La vitesse en agglomération est de 50km/h :"
            Enonces(Valeur + 17) = "En cas de brouillard, "
            Enonces(Valeur + 18) = "Une marre d’eau sur la chaussée peut :"
            Enonces(Valeur + 19) = "En cas de forte collision la ceinture de sécurité : "
            Enonces(Valeur + 20) = "En cas de brouillard j’utilise les feux de :"
            Enonces(Valeur + 21) = "En cas d’accident, il faut utiliser la règle PAS qui signifie :"
            Enonces(Valeur + 22) = "A défaut des triangles de présignalisation, après un accident, je peux utiliser : "
            Enonces(Valeur + 23) = "Sur un lieu d’accident il faut déplacer rapidement les blessés :"
            Enonces(Valeur + 24) = "En cas d’asphyxie d’une victime, il faut : "
            Enonces(Valeur + 25) = "Lorsque la victime est inconsciente la mettre en position : "
            Enonces(Valeur + 26) = "En cas d’hémorragie interne, on constate les signes :"
            Enonces(Valeur + 27) = "En cas d’hémorragie interne, il faut donner l’eau à la victime pour le remonter : "
            Enonces(Valeur + 28) = "En cas d’hémorragie externe :"
            Enonces(Valeur + 29) = "En cas d’un mauvais fonctionnement du cœur, il faut : "
            ' Entry 30 ends the road-rule part. Entry 31 starts the dashboard part with statement
            ' 76 of index 1.
            Enonces(Valeur + 30) = "L’alcootest est un :"

            'Pour la partie Tableau de bord
            Enonces(Valeur + 31) = "Les éléments suivants appartiennent à la partie extérieure d’un véhicule :"
            ' Index k here holds statement k + 45 of index 1. Entry 32 matches question 77, and
            ' entry 70 matches question 115.
            Enonces(Valeur + 32) = "Les éléments suivants appartiennent à la partie interne d’un véhicule : "
            Enonces(Valeur + 33) = "Dans une voiture à cinq places, le nombre de ceintures de sécurité est :"
            Enonces(Valeur + 34) = "Les témoins d’alarme ou d’alerte sont de couleurs : "
            Enonces(Valeur + 35) = "Les témoins d’avertissement sont de couleurs : "
            Enonces(Valeur + 36) = "Les témoins de signalisation sont de couleurs :"
            Enonces(Valeur + 37) = "Lorsqu’un témoin d’alarme ou d’alerte est allumé, il faut : "
            Enonces(Valeur + 38) = "Lorsqu’un témoin d’avertissement est allumé, on peut :"
            Enonces(Valeur + 39) = "Les témoins sont en général :"
            Enonces(Valeur + 40) = "Les indicateurs sont en général :"
            Enonces(Valeur + 41) = "Pour un pneu en bon état, la rainure est de :"
            Enonces(Valeur + 42) = "La vérification sous le véhicule se rapporte : "
            Enonces(Valeur + 43) = "La vérification sous le capot se rapporte "
            Enonces(Valeur + 44) = "Le contrôle au tableau de bord se rapporte au contrôle : "
            Enonces(Valeur + 45) = "Pour un bon rapport de vitesse, en 1ère, la vitesse devrait être située : "
            Enonces(Valeur + 46) = "Pour un bon rapport de vitesse, en 4ème, la vitesse devrait être située :"
            Enonces(Valeur + 47) = "Les amortisseurs se remplacent tous les : "
            Enonces(Valeur + 48) = "Les bougies se remplacent tous les :"
            Enonces(Valeur + 49) = "Le liquide de direction se remplace après "
            Enonces(Valeur + 50) = "Les facteurs pouvant augmenter la consommation en carburant sont :"
            Enonces(Valeur + 51) = "Les éléments suivants sont obligatoires pour que le véhicule assure bien ses fonctions :"
            Enonces(Valeur + 52) = "A défaut d’un bon compteur kilométrique, le conducteur doit : "
            Enonces(Valeur + 53) = "Le climatiseur est obligatoire pour le bon fonctionnement d’un véhicule :"
            Enonces(Valeur + 54) = "A l’approche d’un tunnel,  je dois allumer les feux de route même en journée : "
            Enonces(Valeur + 55) = "Quand je fais une marche arrière, le feu suivant s’allume : "
            Enonces(Valeur + 56) = "Après une crevaison à la tombée de la nuit, j’allume mes feux de :"
            Enonces(Valeur + 57) = "A la rencontre d’une voiture venant en face, j’utilise le : "
            Enonces(Valeur + 58) = "Quand j’appuie la pédale de frein, les feux suivants s’allument :"
            Enonces(Valeur + 59) = "Les cataphotes sont des lumières rouges qui s’allument la nuit : "
            Enonces(Valeur + 60) = "Quand le système de ventilation de fonctionne pas :"
            Enonces(Valeur + 61) = "Il faut remplacer l’huile moteur après :"
            Enonces(Valeur + 62) = "Il faut remplacer le filtre à air après :"
            Enonces(Valeur + 63) = "Il faut remplacer la courroie d’alternateur après :"
            Enonces(Valeur + 64) = "Il faut remplacer la courroie de distribution après : "
            Enonces(Valeur + 65) = "Il faut remplacer le liquide de refroidissement après : "
            Enonces(Valeur + 66) = "Il faut remplacer le liquide de direction après :"
            Enonces(Valeur + 67) = "Il faut remplacer le liquide de frein après : "
            Enonces(Valeur + 68) = "Il faut remplacer l'huile de la boîte de vitesse après :"
            Enonces(Valeur + 69) = "Il faut remplacer la batterie après :"
            ' Entry 70 is the top of the range drawn by Int(70 * Rnd()) + 1.
            Enonces(Valeur + 70) = "Les facteurs suivants augmentent la consommation du carburant:"

            '******GESTION DES REPONSES EXACTES  Exercice A

            Reponse(Valeur) = "1"
            ' These Reponse writes repeat those of the other branches. They come before the draw,
            ' so they do not depend on the question drawn.
            Reponse(Valeur + 1) = "2"
            Reponse(Valeur + 2) = "3"
            Reponse(Valeur + 3) = "4"
            Reponse(Valeur + 4) = "5"

            ' Randomize runs before the draw on every click of the series, even the click that
            ' ends it.
            Randomize()

            ' Int(70 * Rnd()) + 1 gives 1 to 70. The draw comes before the count below, so the
            ' next question is already chosen even when the series ends.
            Valeur = Int(70 * Rnd()) + 1

            '********************************** CHARGEMENT DU DERNIER ENONCE
            If P1.Enabled = False And P2.Enabled = False And P3.Enabled = False And NbreQuestion < PointTotal Then

                ' All three choices disabled, with fewer than PointTotal questions counted, adds
                ' one to the count. The gains label then shows score over count: score 3 and
                ' NbreQuestion 5 give "3/5".
                NbreQuestion = NbreQuestion + 1
                ' Both review branches share NbreQuestion, score and PointTotal, and neither
                ' branch resets them. Questions counted under index 7 therefore count toward the
                ' same total as index 8. Load sets PointTotal to 10.
                gains.Text = score.ToString + "/" + NbreQuestion.ToString

            ElseIf P1.Enabled = True And P2.Enabled = True And P3.Enabled = True And NbreQuestion < PointTotal Then 'si on arrive à la dernière réponse sans avoir sélectionné de réponse

                ' All three choices still enabled, which is how the reset below leaves them, also
                ' adds one to the count. A question with no choice picked therefore still uses up
                ' one of the PointTotal places.
                NbreQuestion = NbreQuestion + 1
                ' If NbreQuestion starts at 0, the first click after Load takes this branch,
                ' because Load leaves all three choices enabled, and gains shows "score/1". With
                ' PointTotal 10, clicks one to ten each add one, and the eleventh finds 10 < 10
                ' false and ends the series.
                gains.Text = score.ToString + "/" + NbreQuestion.ToString

            Else

                '************************************************************************* GESTION DES RELATIS DU JEU
                '*************** AFFICHAGE DES POINTS OBTENUS
                Timer1.Stop()
                ' The series ends on any other state: NbreQuestion has reached PointTotal, or the
                ' three choices disagree in Enabled. Timer1 is stopped before the message box,
                ' which waits until it is closed.
                Dim tab(6) As String

                ' tab is built in a fixed order, so String.Concat joins the seven pieces without
                ' separators. score and PointTotal go in through ToString as plain integers.
                tab(0) = "Tu as "
                tab(1) = score.ToString
                tab(2) = " point(s)/"
                tab(3) = PointTotal.ToString
                tab(4) = " en "
                tab(5) = TempsMis.ToString
                ' TempsMis is only read here. This method never writes it, so the time in the
                ' message is whatever value TempsMis holds at this moment.
                tab(6) = "s"
                ' With score 7, PointTotal 10 and TempsMis 95, the box reads "Tu as 7 point(s)/10
                ' en 95s". tab holds exactly the seven pieces, indexes 0 to 6.
                MsgBox(String.Concat(tab))
                ' Only ImageTrouver and TexteTrouver are hidden at the end. ImageRater and
                ' TexteRater keep the visibility they had when the series ended.
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False

                ' Disabling all three choices leaves the form unanswerable once the message box
                ' closes.
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False

                ' Both buttons are disabled here, and the handler returns without showing the
                ' question drawn above, so the series stays ended.
                BtnOperation.Enabled = False
                ' After this line, neither button is enabled. In this method, only this
                ' end-of-series branch and its index 8 twin change Enabled.
                BtnReponse.Enabled = False
                ' Exit Sub also skips Enonce.Text and the choice blocks below. The question drawn
                ' on this click is never displayed, and Tampon2Solution keeps the previous key.
                Exit Sub


            End If  ' ICI TE ARRETE COMPLETEMENT LE JEU

            ' These resets must stay after the Enabled tests above. Those tests read the state the
            ' previous question left in P1 to P3. Moving the resets earlier would make the tests
            ' always see all three choices enabled.
            ImageRater.Visible = False
            ' The result picture and text from the previous answer are hidden only after the count
            ' has been updated.
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Text = ""
            ' Tampon2Solution is emptied here and refilled by the block that matches Valeur. For 1
            ' to 70 exactly one block matches, so it is never left empty after a normal click.
            Tampon2Solution.Text = ""
            ' The review modes show gains with the running score, while the single courses hide
            ' it.
            gains.Visible = True
            ' Both buffers stay hidden, so the key is not on screen during the review either.
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            Enonce.Visible = True
            masquer.Visible = False
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False
            ' Re-enabling the choices sets the state that the count test reads at the next click.
            ' If they are still all enabled then, the ElseIf branch counts the question.
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            ' Choix and the statement are shown on every click of the series that does not end it.
            Choix.Visible = True

            '************************** DEBUT DE TRAVAILLE SUR LES CHOIX
            Enonce.Text = Enonces(Valeur)   'Affichage de l'énoncé selon la valeur

            ' Exactly one block runs for a Valeur in range, and the key it stores equals Valeur.
            If Valeur = 1 Then 'Pour chaque "SI " comportent : Choix / Tampon2solution / Image / Enonce.text
                ' Valeur 1 stores "1". The choice texts match block 1 of index 5 word for word.
                Tampon2Solution.Text = "1"
                P1.Text = "La rencontre de deux véhicules circulant en sens opposé"
                P2.Text = "La rencontre de deux véhicules circulant dans le même sens"
                P3.Text = "La rencontre de deux véhicules circulant sur la même voie"
            End If

            If Valeur = 2 Then
                Tampon2Solution.Text = "2"
                P1.Text = "Une manœuvre permettant de doubler le véhicule qui nous précède"
                P2.Text = "Une manœuvre permettant de dépasser le véhicule qui nous suit"
                P3.Text = "Une manœuvre permettant de doubler le véhicule qui nous dépasse"
            End If

            If Valeur = 3 Then
                Tampon2Solution.Text = "3"
                P1.Text = "La rencontre de deux véhicules, un allant à gauche et l’autre à droite"
                P2.Text = "Le croisement de deux véhicules chacun allant à gauche"
                P3.Text = "La rencontre de deux véhicules en sens opposé"
            End If

            If Valeur = 4 Then
                Tampon2Solution.Text = "4"
                P1.Text = "La rencontre de deux véhicules par la droite chacun allant à sa gauche"
                P2.Text = "La rencontre de deux véhicules par la droite chacun allant à sa droite"
                P3.Text = "La rencontre de deux véhicules par la gauche chacun allant à sa gauche"
            End If

            If Valeur = 5 Then
                Tampon2Solution.Text = "5"
                P1.Text = "Ralentir – serrer à droite"
                P2.Text = "Maintenir sa vitesse – être prudent"
                P3.Text = "Accélérer – serrer à droite"
            End If

            If Valeur = 6 Then
                Tampon2Solution.Text = "6"
                P1.Text = "ralentir – serrer à droite – passer aux feux de croisement"
                P2.Text = "ralentir – serrer à droite – klaxonner"
                P3.Text = "ralentir – serrer à droite – éteindre les phares pour ne pas éblouir l’autre véhicule"
            End If

            If Valeur = 7 Then
                Tampon2Solution.Text = "7"
                P1.Text = "Le véhicule qui descend cède le passage"
                P2.Text = "Le véhicule qui monte cède le passage"
                P3.Text = "Le véhicule qui descend serre à gauche"
            End If

            If Valeur = 8 Then
                Tampon2Solution.Text = "8"
                P1.Text = "La visibilité est réduite "
                P2.Text = "La route est glissante"
                P3.Text = "La route est étroite"
            End If

            If Valeur = 9 Then
                Tampon2Solution.Text = "9"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"
            End If

            If Valeur = 10 Then
                Tampon2Solution.Text = "10"
                P1.Text = "Je ralentis et je serre à droite"
                P2.Text = "J’accélère pour vite avancer"
                P3.Text = "Je ralentis et je serre à gauche"
            End If

            If Valeur = 11 Then
                Tampon2Solution.Text = "11"
                P1.Text = "Exceptionnelle à  cause des trous sur la route"
                P2.Text = "Exceptionnelle à  cause de la visibilité réduite"
                P3.Text = "Exceptionnelle à  cause des pleins phases"
            End If

            If Valeur = 12 Then
                Tampon2Solution.Text = "12"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"
            End If

            If Valeur = 13 Then
                Tampon2Solution.Text = "13"
                P1.Text = "L’utilisation des feux de croisement"
                P2.Text = "De bien adapter la vitesse à la visibilité"
                P3.Text = "De vite rouler pour bien arriver"
            End If

            If Valeur = 14 Then
                Tampon2Solution.Text = "14"
                P1.Text = "Un ensemble de plusieurs voitures allant dans le même sens"
                P2.Text = "Un ensemble de plusieurs voitures allant dans le même sens et ayant un même objectif"
                P3.Text = "Rien des deux"
            End If

            If Valeur = 15 Then
                Tampon2Solution.Text = "15"
                P1.Text = "Vrai"
                P2.Text = "ça dépend des circonstances"
                P3.Text = "Faux"
            End If

            If Valeur = 16 Then
                Tampon2Solution.Text = "16"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"
            End If

            If Valeur = 17 Then
                Tampon2Solution.Text = "17"
                P1.Text = "Il faut allumer tous les feux"
                P2.Text = "il faut utiliser les feux de croisement"
                P3.Text = "Rien des deux"
            End If

            If Valeur = 18 Then
                Tampon2Solution.Text = "18"
                P1.Text = "Ralentir le véhicule"
                P2.Text = "Faire dévier le véhicule"
                P3.Text = "Aider le conducteur"
            End If

            If Valeur = 19 Then
                Tampon2Solution.Text = "19"
                P1.Text = "Nous coince dans le véhicule"
                P2.Text = "Nous maintient dans le véhicule"
                P3.Text = "Nous empêche de sortir "
            End If

            ' Valeur 20 stores "20". These choices have capital initials, where index 5 writes
            ' them in lower case. Both store the same key "20".
            If Valeur = 20 Then
                Tampon2Solution.Text = "20"
                P1.Text = "Route"
                P2.Text = "Croisement"
                P3.Text = "De recul"
            End If

            If Valeur = 21 Then
                Tampon2Solution.Text = "21"
                P1.Text = "Partir  - Après  - Secours"
                P2.Text = "Protéger  - Avant  - Secours"
                P3.Text = "Protéger – Alerter – Secourir"
            End If

            If Valeur = 22 Then
                Tampon2Solution.Text = "22"
                P1.Text = "De grosses pierres "
                P2.Text = "Les troncs d’arbres"
                P3.Text = "Les touffes d’herbes"
            End If

            If Valeur = 23 Then
                Tampon2Solution.Text = "23"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"
            End If

            If Valeur = 24 Then
                Tampon2Solution.Text = "24"
                P1.Text = "Doubler ses habits pour le mettre au chaud"
                P2.Text = "Se regrouper autour d’elle pour le secourir"
                P3.Text = "Desserrer ses habits"
            End If

            If Valeur = 25 Then
                Tampon2Solution.Text = "25"
                P1.Text = "Assise"
                P2.Text = "Couchée"
                P3.Text = "De choquer"
            End If

            If Valeur = 26 Then
                Tampon2Solution.Text = "26"
                P1.Text = "Transpiration et pouls instable"
                P2.Text = "Refroidissement des extrémités et soif"
                P3.Text = "Les deux"
            End If

            If Valeur = 27 Then
                Tampon2Solution.Text = "27"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"
            End If

            If Valeur = 28 Then
                Tampon2Solution.Text = "28"
                P1.Text = "Mettre la victime en position de choquer"
                P2.Text = "Laver la blessure avec de l’eau propre"
                P3.Text = "Faire une compression manuelle à proximité de la blessure"
            End If

            If Valeur = 29 Then
                Tampon2Solution.Text = "29"
                P1.Text = "Libérer les voies aériennes"
                P2.Text = "Placer la victime en position de choquer"
                P3.Text = "Les deux"
            End If

            If Valeur = 30 Then
                Tampon2Solution.Text = "30"
                P1.Text = "Appareil qui permet de mesurer la quantité d'eau dans le sang"
                P2.Text = "Appareil qui affiche directement le taux d’alcool contenu dans l’air expiré"
                P3.Text = "Dispositif qui permet d’évaluer le taux d’alcool dans le sang."
            End If

            'Pour la partie Tableau de bord
            If Valeur = 31 Then
                ' Questions 31 to 70 carry the same choices as dashboard questions 76 to 115 of
                ' index 1. Their key here is Valeur itself (31 to 70), not 126 to 165.
                Tampon2Solution.Text = "31"
                ' P1 to P3 here equal those of index 1 question 76. The key is "31", where index 1
                ' stores "126".
                P1.Text = "Les roues – le capot  –  la plaque d’immatriculation"
                P2.Text = "Phare – le calandre – le tachymètre"
                P3.Text = "Enjoliveur  –  bouche d’aération – essuie glace"
            End If
            If Valeur = 32 Then
                Tampon2Solution.Text = "32"
                P1.Text = "Le tableau de bord  -  les pédales – la colonne direction"
                P2.Text = "Les portes  –  les phares  –  la boîte à gants"
                P3.Text = "Commande de chauffage  -  poignet de porte – miroir"
            End If
            ' Valeur 33 stores "33" and matches index 1 question 78, where the key is "128".
            If Valeur = 33 Then
                Tampon2Solution.Text = "33"
                P1.Text = "5"
                P2.Text = "2"
                P3.Text = "1"
            End If
            If Valeur = 34 Then
                Tampon2Solution.Text = "34"
                P1.Text = "Rouge"
                P2.Text = "Orange"
                P3.Text = "Jaune"
            End If
            If Valeur = 35 Then
                Tampon2Solution.Text = "35"
                P1.Text = "Tout ce sui suit"
                P2.Text = "Rouge"
                P3.Text = "Orange "
            End If
            If Valeur = 36 Then
                Tampon2Solution.Text = "36"
                P1.Text = "Rouge – orange – verte – bleue "
                P2.Text = "Bleue – verte - orange"
                P3.Text = "Les deux"
            End If
            If Valeur = 37 Then
                Tampon2Solution.Text = "37"
                P1.Text = "S’arrêter"
                P2.Text = "Continuer"
                P3.Text = "Ralentir"
            End If
            If Valeur = 38 Then
                Tampon2Solution.Text = "38"
                P1.Text = "Continuer"
                P2.Text = "S’arrêter"
                P3.Text = "Stationner"
            End If
            If Valeur = 39 Then
                Tampon2Solution.Text = "39"
                P1.Text = "Lumineux"
                P2.Text = "A aiguille"
                P3.Text = "Les deux"
            End If
            If Valeur = 40 Then
                Tampon2Solution.Text = "40"
                P1.Text = "A aiguille"
                P2.Text = "Lumineux"
                P3.Text = "Les deux"
            End If
            ' Valeur 41 stores "41" and matches index 1 question 86, 41 + 45.
            If Valeur = 41 Then
                Tampon2Solution.Text = "41"
                P1.Text = "1.6mm"
                P2.Text = "1.6cm"
                P3.Text = "1.66mm"
            End If
            If Valeur = 42 Then
                Tampon2Solution.Text = "42"
                P1.Text = "Au fuite ou dépôt d’huile sous le moteur"
                P2.Text = "Au niveau d’huile dans le moteur"
                P3.Text = "Au niveau de liquide de refroidissement"
            End If
            If Valeur = 43 Then
                Tampon2Solution.Text = "43"
                P1.Text = "Niveau du liquide de la batterie et son état"
                P2.Text = "Au fuite d’huile sous la boite de vitesse"
                P3.Text = "Fuite carburant sous le réservoir"
            End If
            If Valeur = 44 Then
                Tampon2Solution.Text = "44"
                P1.Text = "Tout ce qui suit"
                P2.Text = "Fonctionnement des indicateurs de changement de direction"
                P3.Text = "La température du moteur  qui est de 20 000°c"
            End If
            If Valeur = 45 Then
                Tampon2Solution.Text = "45"
                P1.Text = "0-20km/h"
                P2.Text = "40-80km/h"
                P3.Text = "20-40km/h"
            End If
            If Valeur = 46 Then
                Tampon2Solution.Text = "46"
                P1.Text = "60-80km/h"
                P2.Text = "0-20km/h"
                P3.Text = "40-60km/h"
            End If
            If Valeur = 47 Then
                Tampon2Solution.Text = "47"
                P1.Text = "20.000km"
                P2.Text = "10.000km"
                P3.Text = "2.000km"
            End If
            If Valeur = 48 Then
                Tampon2Solution.Text = "48"
                P1.Text = "15.000km"
                P2.Text = "30.000km"
                P3.Text = "7.000km"
            End If
            If Valeur = 49 Then
                Tampon2Solution.Text = "49"
                P1.Text = "1 an"
                P2.Text = "3 ans"
                P3.Text = "2 ans"
            End If
            If Valeur = 50 Then
                Tampon2Solution.Text = "50"
                P1.Text = "Tout ce qui précède"
                P2.Text = "La mauvaise adaptation des vitesses à l’allure"
                P3.Text = "Le sous-gonflage des roues"
            End If
            If Valeur = 51 Then
                Tampon2Solution.Text = "51"
                P1.Text = "Tout ce qui précède"
                P2.Text = "La ceinture de sécurité "
                P3.Text = "Le climatiseur"
            End If

            If Valeur = 52 Then
                Tampon2Solution.Text = "52"
                P1.Text = "Rouler"
                P2.Text = "Aller au garage "
                P3.Text = "S’arrêter"
            End If
            If Valeur = 53 Then
                Tampon2Solution.Text = "53"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"
            End If
            If Valeur = 54 Then
                Tampon2Solution.Text = "54"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Autre"
            End If
            If Valeur = 55 Then
                Tampon2Solution.Text = "55"
                P1.Text = "Feu de position"
                P2.Text = "Feu de recul"
                P3.Text = "Feu de route"
            End If
            If Valeur = 56 Then
                Tampon2Solution.Text = "56"
                P1.Text = "Détresse"
                P2.Text = "Position"
                P3.Text = "Croissement"
            End If
            If Valeur = 57 Then
                Tampon2Solution.Text = "57"
                P1.Text = "Le feu de position"
                P2.Text = "Le feu de croissement"
                P3.Text = "Le feu de rencontre"
            End If
            If Valeur = 58 Then
                Tampon2Solution.Text = "58"
                P1.Text = "Les feux de recul"
                P2.Text = "Les feux stops"
                P3.Text = "Les feux de freins"
            End If
            If Valeur = 59 Then
                Tampon2Solution.Text = "59"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Autre"
            End If
            If Valeur = 60 Then
                Tampon2Solution.Text = "60"
                P1.Text = "Je m’arrête"
                P2.Text = "Je continue"
                P3.Text = "Je mets les feux de détresse"
            End If
            ' Valeur 61 stores "61". Questions 62, 63, 65, 66 and 67 that follow reuse one of two
            ' identical choice lists, so only their keys separate them.
            If Valeur = 61 Then
                Tampon2Solution.Text = "61"
                P1.Text = "1 an"
                P2.Text = "8 mois"
                P3.Text = "6 mois"
            End If
            If Valeur = 62 Then
                Tampon2Solution.Text = "62"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an "
            End If
            If Valeur = 63 Then
                Tampon2Solution.Text = "63"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an "
            End If
            If Valeur = 64 Then
                Tampon2Solution.Text = "64"
                P1.Text = "8 mois "
                P2.Text = "1 an "
                P3.Text = "2 ans "
            End If
            If Valeur = 65 Then
                Tampon2Solution.Text = "65"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            If Valeur = 66 Then
                Tampon2Solution.Text = "66"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            If Valeur = 67 Then
                Tampon2Solution.Text = "67"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            If Valeur = 68 Then
                Tampon2Solution.Text = "68"
                P1.Text = "10.000km "
                P2.Text = "20.000km "
                P3.Text = "60.000km "
            End If
            If Valeur = 69 Then
                Tampon2Solution.Text = "69"
                P1.Text = "5 ans "
                P2.Text = "1 an "
                P3.Text = "2 ans "
            End If
            ' Valeur 70 stores "70", the last block. It matches index 1 question 115, and P3 again
            ' depends on P1 and P2 staying above it.
            If Valeur = 70 Then
                Tampon2Solution.Text = "70"
                P1.Text = "La vitesse - les coups d’accélération brusque"
                P2.Text = "La résistance  de l’air - le sous-gonflage des roues"
                P3.Text = "Tout ce qui précède"
            End If

        End If    'Fin du choix des CODE DE SECURITE (Questionnaire libre)

        ' Index 8 is the scored review of the 75 dashboard picture questions. It uses the same
        ' pictures and the same keys, 51 to 125, as index 1.
        If ChoixCours.SelectedIndex = 8 Then  'Dans le cas d'un choix pour le TABLEAU DE BORD (Questionnaire libre)

            ' Fresh on each click and 0 until the draw, so the table below fills indexes 0 to 75.
            Dim Valeur As Integer
            '****** DECLENCHEMENT DE L'APPEL DE L'EXERCICE
            Dim Enonces(100) As String
            ' Bounds of 100 are enough here, because the table stops at index 75.
            Dim Reponse(100) As String
            ' Valeur is still 0, so Valeur + k fills index k, from 0 to 75, within the 0 to 100
            ' that Enonces(100) holds.
            Enonces(Valeur) = "Donner le nom de cet élément :"
            ' Entries 1 to 75 repeat entries 1 to 75 of index 1 in the same order. An edit to one
            ' table belongs in the other.
            Enonces(Valeur + 1) = "Donner le nom de cet élément :"
            Enonces(Valeur + 2) = "Donner le nom de cet élément :"
            Enonces(Valeur + 3) = "Donner le nom de cet élément :"
            Enonces(Valeur + 4) = "Donner le nom de cet élément :"
            Enonces(Valeur + 5) = "Donner le nom de cet élément :"
            Enonces(Valeur + 6) = "Donner le nom de cet élément :"
            Enonces(Valeur + 7) = "Donner le nom de cet élément :"
            Enonces(Valeur + 8) = "Donner le nom de cet élément :"
            Enonces(Valeur + 9) = "Donner le nom de cet élément :"
            Enonces(Valeur + 10) = "Donner le nom de cet élément :"
            Enonces(Valeur + 11) = "Donner le nom de cet élément :"
            Enonces(Valeur + 12) = "Donner le nom de cet élément :"
            Enonces(Valeur + 13) = "Donner le nom de cet élément :"
            Enonces(Valeur + 14) = "Donner le nom de cet élément :"
            Enonces(Valeur + 15) = "Donner le nom de cet élément :"
            Enonces(Valeur + 16) = "Donner le nom de cet élément :"
            Enonces(Valeur + 17) = "Donner le nom de cet élément :"
            Enonces(Valeur + 18) = "Donner le nom de cet élément :"
            Enonces(Valeur + 19) = "Donner le nom de cet élément :"
            Enonces(Valeur + 20) = "Donner le nom de cet élément :"
            Enonces(Valeur + 21) = "Donner le nom de cet élément :"
            Enonces(Valeur + 22) = "Donner le nom de cet élément :"
            Enonces(Valeur + 23) = "Donner le nom de cet élément :"
            Enonces(Valeur + 24) = "Donner le nom de cet élément :"
            Enonces(Valeur + 25) = "Donner le nom de cet élément :"
            Enonces(Valeur + 26) = "Donner le nom de cet élément :"
            Enonces(Valeur + 27) = "Donner le nom de cet élément :"
            Enonces(Valeur + 28) = "Donner le nom de cet élément :"
            Enonces(Valeur + 29) = "Donner le nom de cet élément :"
            Enonces(Valeur + 30) = "Donner le nom de cet élément :"
            Enonces(Valeur + 31) = "Donner le nom de cet élément :"
            Enonces(Valeur + 32) = "Donner le nom de cet élément :"
            Enonces(Valeur + 33) = "Donner le nom de cet élément :"
            Enonces(Valeur + 34) = "Donner le nom de cet élément :"
            Enonces(Valeur + 35) = "Donner le nom de cet élément :"
            Enonces(Valeur + 36) = "Donner le nom de cet élément :"
            Enonces(Valeur + 37) = "Donner le nom de cet élément :"
            Enonces(Valeur + 38) = "Donner le nom de cet élément :"
            Enonces(Valeur + 39) = "Donner le nom de cet élément :"
            Enonces(Valeur + 40) = "Donner le nom de cet élément :"
            Enonces(Valeur + 41) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 42) = "Quand cet élément du tableau de bord est lumineux:"
            Enonces(Valeur + 43) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 44) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 45) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 46) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 47) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 48) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 49) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 50) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 51) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 52) = "Quand cet élément du tableau de bord est lumineux:"
            Enonces(Valeur + 53) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 54) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 55) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 56) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 57) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 58) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 59) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 60) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 61) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 62) = "Quand cet élément du tableau de bord est lumineux:"
            Enonces(Valeur + 63) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 64) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 65) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 66) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 67) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 68) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 69) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 70) = "Quand cet élément du tableau de bord est lumineux :"
            Enonces(Valeur + 71) = "Donner le nom de cet élément :"
            Enonces(Valeur + 72) = "Donner le nom de cet élément :"
            Enonces(Valeur + 73) = "Donner le nom de cet élément :"
            Enonces(Valeur + 74) = "Donner le nom de cet élément :"
            ' Entry 75 is the top of the range drawn by Int(75 * Rnd()) + 1. Index 0 is filled but
            ' never drawn.
            Enonces(Valeur + 75) = "Utilisé quand la batterie d'une voiture est déchargée :"

            '********************************** ELEMENTS RENTRANTS DANS LES REPONSES EXACTES SUITE
            '******GESTION DES REPONSES EXACTES  Exercice A

            Reponse(Valeur) = "1"
            Reponse(Valeur + 1) = "2"
            Reponse(Valeur + 2) = "3"
            Reponse(Valeur + 3) = "4"
            Reponse(Valeur + 4) = "5"

            ' Randomize reseeds before the draw on every click, including the one that ends the
            ' series.
            Randomize()

            ' Int(75 * Rnd()) + 1 gives 1 to 75, the same as questions 1 to 75 of index 1.
            Valeur = Int(75 * Rnd()) + 1

            '********************************** CHARGEMENT DU DERNIER ENONCE
            If P1.Enabled = False And P2.Enabled = False And P3.Enabled = False And NbreQuestion < PointTotal Then

                ' Same counting rule as the index 7 review: previous choices disabled and fewer
                ' than PointTotal counted adds one to NbreQuestion.
                NbreQuestion = NbreQuestion + 1
                ' With PointTotal 10, the tenth counted question shows "score/10", and the next
                ' click goes to the Else branch.
                gains.Text = score.ToString + "/" + NbreQuestion.ToString

            ElseIf P1.Enabled = True And P2.Enabled = True And P3.Enabled = True And NbreQuestion < PointTotal Then 'si on arrive à la dernière réponse sans avoir sélectionné de réponse

                ' All three choices still enabled also counts one question, the same as in the
                ' index 7 review.
                NbreQuestion = NbreQuestion + 1
                ' The same counts, score and PointTotal serve index 7, so a series can carry a
                ' count left over from a review run there.
                gains.Text = score.ToString + "/" + NbreQuestion.ToString

            Else

                '************************************************************************* GESTION DES RELATIS DU JEU
                '*************** AFFICHAGE DES POINTS OBTENUS
                Timer1.Stop()
                ' Ends the series once NbreQuestion has reached PointTotal, or when the choices
                ' disagree in Enabled. Timer1 is stopped before the message box.
                Dim tab(6) As String

                ' The message is assembled in the same seven-piece order as in index 7. Score 4,
                ' PointTotal 10 and TempsMis 120 give "Tu as 4 point(s)/10 en 120s".
                tab(0) = "Tu as "
                tab(1) = score.ToString
                tab(2) = " point(s)/"
                tab(3) = PointTotal.ToString
                tab(4) = " en "
                tab(5) = TempsMis.ToString
                tab(6) = "s"
                ' MsgBox waits for the user to close it. The lines after it run only once the box
                ' is dismissed.
                MsgBox(String.Concat(tab))
                ' As in index 7, only the success picture and text are hidden here. The miss
                ' picture and text are left as they were.
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False

                ' All three choices are disabled, so the question still on screen cannot be
                ' answered after the summary.
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False

                ' The buttons remain disabled, and the handler returns without showing another
                ' question.
                BtnOperation.Enabled = False
                BtnReponse.Enabled = False
                ' Exit Sub leaves the drawn Valeur unused, and Enonce and P1 to P3 keep the last
                ' question's texts.
                Exit Sub

            End If  ' ICI TE ARRETE COMPLETEMENT LE JEU

            ' These resets must stay after the Enabled tests above, which read the state the
            ' previous question left behind.
            ImageRater.Visible = False
            ' These resets run only when the series continues, after the count has been updated.
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Text = ""
            Tampon2Solution.Text = ""
            ' gains stays visible through the series, and the single courses hide it again at
            ' their next click.
            gains.Visible = True
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            Enonce.Visible = True
            masquer.Visible = False
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            ' Choix is shown on each continuing click, together with the new texts set below.
            Choix.Visible = True

            '************************** DEBUT DE TRAVAILLE SUR LES CHOIX
            Enonce.Text = Enonces(Valeur)   'Affichage de l'énoncé selon la valeur

            ' For question N the picture is Image(N + 50) and the key is N + 50: Valeur 1 shows
            ' Image51 and stores "51".
            If Valeur = 1 Then 'Pour chaque "SI " comportent : Choix / Tampon2solution / Image / Enonce.text
                ' BringToFront puts the new picture above pictures shown for earlier questions,
                ' which this method never hides.
                Image51.Visible = True
                Image51.BringToFront()
                ' Valeur 1 stores "51", the same key index 1 stores for its question 1. A key of
                ' "51" from index 8 therefore marks the same picture question as in index 1.
                Tampon2Solution.Text = "51"
                P1.Text = "La bougie"
                P2.Text = "L'alternateur et sa bobine"
                P3.Text = "Le radiateur"
            End If

            ' Valeur 2 gives Image52 and "52", the same as index 1. Each of the 75 blocks here
            ' mirrors index 1 block for block.
            If Valeur = 2 Then
                Image52.Visible = True
                Image52.BringToFront()
                Tampon2Solution.Text = "52"
                P1.Text = "La bougie"
                P2.Text = "La batterie"
                P3.Text = "L'alternateur"
            End If

            If Valeur = 3 Then
                Image53.Visible = True
                Image53.BringToFront()
                Tampon2Solution.Text = "53"
                P1.Text = "La batterie"
                P2.Text = "La bougie"
                P3.Text = "Les roues"
            End If

            If Valeur = 4 Then
                Image54.Visible = True
                Image54.BringToFront()
                Tampon2Solution.Text = "54"
                P1.Text = "Une clé à bougie"
                P2.Text = "Une clé à roue"
                P3.Text = "Le marteau"
            End If

            If Valeur = 5 Then
                Image55.Visible = True
                Image55.BringToFront()
                Tampon2Solution.Text = "55"
                P1.Text = "Le plein phare"
                P2.Text = "Le clignotant"
                P3.Text = "Le feu de recul"
            End If

            If Valeur = 6 Then
                Image56.Visible = True
                Image56.BringToFront()
                Tampon2Solution.Text = "56"
                P1.Text = "Le capot"
                P2.Text = "Le toit"
                P3.Text = "Le coffre"
            End If

            If Valeur = 7 Then
                Image57.Visible = True
                Image57.BringToFront()
                Tampon2Solution.Text = "57"
                P1.Text = "Commande éclairage"
                P2.Text = "Commande radio"
                P3.Text = "Commande d'air"
            End If

            If Valeur = 8 Then
                Image58.Visible = True
                Image58.BringToFront()
                Tampon2Solution.Text = "58"
                P1.Text = "Commande d'air"
                P2.Text = "Commande radio"
                P3.Text = "Commande éclairage"
            End If

            If Valeur = 9 Then
                Image59.Visible = True
                Image59.BringToFront()
                Tampon2Solution.Text = "59"
                P1.Text = "Le crick"
                P2.Text = "La cric"
                P3.Text = "Le cric"
            End If

            If Valeur = 10 Then
                Image60.Visible = True
                Image60.BringToFront()
                Tampon2Solution.Text = "60"
                P1.Text = "Le levier"
                P2.Text = "Le porteur"
                P3.Text = "Le cric"
            End If

            If Valeur = 11 Then
                Image61.Visible = True
                Image61.BringToFront()
                Tampon2Solution.Text = "61"
                P1.Text = "Débloguer le capot"
                P2.Text = "Débloguer le coffre"
                P3.Text = "Bloguer le capot"
            End If

            If Valeur = 12 Then
                Image62.Visible = True
                Image62.BringToFront()
                Tampon2Solution.Text = "62"
                P1.Text = "L'enjoliveur"
                P2.Text = "La jante"
                P3.Text = "Le cerceau"
            End If

            If Valeur = 13 Then
                Image63.Visible = True
                Image63.BringToFront()
                Tampon2Solution.Text = "63"
                P1.Text = "Essuie-glace"
                P2.Text = "Essuie-vitre"
                P3.Text = "Essuie-retroviseur"
            End If

            If Valeur = 14 Then
                Image64.Visible = True
                Image64.BringToFront()
                Tampon2Solution.Text = "64"
                P1.Text = "Filtre à air"
                P2.Text = "Filtre à eau"
                P3.Text = "Radiateur"
            End If

            If Valeur = 15 Then
                Image65.Visible = True
                Image65.BringToFront()
                Tampon2Solution.Text = "65"
                P1.Text = "Frein à main"
                P2.Text = "Levier de vitesse"
                P3.Text = "Frein à pieds"
            End If

            If Valeur = 16 Then
                Image66.Visible = True
                Image66.BringToFront()
                Tampon2Solution.Text = "66"
                P1.Text = "Fuite d'air"
                P2.Text = "Fuite de liquide"
                P3.Text = "Fuite de gaz"
            End If

            If Valeur = 17 Then
                Image67.Visible = True
                Image67.BringToFront()
                Tampon2Solution.Text = "67"
                P1.Text = "Feu de route"
                P2.Text = "Feu de brouillard"
                P3.Text = "Feu de croisement"
            End If

            If Valeur = 18 Then
                Image68.Visible = True
                Image68.BringToFront()
                Tampon2Solution.Text = "68"
                P1.Text = "Feu de route"
                P2.Text = "Feu de croisement"
                P3.Text = "Feu de brouillard"
            End If

            If Valeur = 19 Then
                Image69.Visible = True
                Image69.BringToFront()
                Tampon2Solution.Text = "69"
                P1.Text = "Feu stop"
                P2.Text = "Feu de recul"
                P3.Text = "Feu de route"
            End If

            If Valeur = 20 Then
                Image70.Visible = True
                Image70.BringToFront()
                Tampon2Solution.Text = "70"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "Feu de route"
            End If

            If Valeur = 21 Then
                Image71.Visible = True
                Image71.BringToFront()
                Tampon2Solution.Text = "71"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "Feu de route ou plein phare"
            End If

            If Valeur = 22 Then
                Image72.Visible = True
                Image72.BringToFront()
                Tampon2Solution.Text = "72"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "La veilleuse"
            End If

            If Valeur = 23 Then
                Image73.Visible = True
                Image73.BringToFront()
                Tampon2Solution.Text = "73"
                P1.Text = "Frein - embrayage - accélérateur"
                P2.Text = "Embrayage - accélérateur - frein "
                P3.Text = "Embrayage - frein - accélérateur"
            End If

            If Valeur = 24 Then
                Image74.Visible = True
                Image74.BringToFront()
                Tampon2Solution.Text = "74"
                P1.Text = "Embrayage - accélérateur"
                P2.Text = "Accélérateur - frein "
                P3.Text = "Frein - accélérateur"
            End If

            If Valeur = 25 Then
                Image75.Visible = True
                Image75.BringToFront()
                Tampon2Solution.Text = "75"
                P1.Text = "Frein à main"
                P2.Text = "Levier de vitesse automatique"
                P3.Text = "Levier de vitesse manuelle"
            End If

            If Valeur = 26 Then
                Image76.Visible = True
                Image76.BringToFront()
                Tampon2Solution.Text = "76"
                P1.Text = "Levier de vitesse automatique"
                P2.Text = "Frein à main"
                P3.Text = "Levier de vitesse manuelle"
            End If

            If Valeur = 27 Then
                Image77.Visible = True
                Image77.BringToFront()
                Tampon2Solution.Text = "77"
                P1.Text = "Le moteur"
                P2.Text = "Le capot"
                P3.Text = "Le coffre"
            End If

            If Valeur = 28 Then
                Image78.Visible = True
                Image78.BringToFront()
                Tampon2Solution.Text = "78"
                P1.Text = "Les pneus"
                P2.Text = "Les jantes"
                P3.Text = "Les roues"
            End If

            If Valeur = 29 Then
                Image79.Visible = True
                Image79.BringToFront()
                Tampon2Solution.Text = "79"
                P1.Text = "Une roue"
                P2.Text = "Une jante"
                P3.Text = "Un pneu"
            End If

            If Valeur = 30 Then
                Image80.Visible = True
                Image80.BringToFront()
                Tampon2Solution.Text = "80"
                P1.Text = "Le radiateur"
                P2.Text = "Le filtre à air"
                P3.Text = "L'alternateur"
            End If

            If Valeur = 31 Then
                Image81.Visible = True
                Image81.BringToFront()
                Tampon2Solution.Text = "81"
                P1.Text = "Le tuyau d'échappement"
                P2.Text = "Le réservoir"
                P3.Text = "Le carburant"
            End If

            If Valeur = 32 Then
                Image82.Visible = True
                Image82.BringToFront()
                Tampon2Solution.Text = "82"
                P1.Text = "Débloquer le capot"
                P2.Text = "Débloquer le réservoir"
                P3.Text = "Débloquer le coffre"
            End If

            If Valeur = 33 Then
                Image83.Visible = True
                Image83.BringToFront()
                Tampon2Solution.Text = "83"
                P1.Text = "Le rétroviseur interne"
                P2.Text = "Le rétroviseur externe"
                P3.Text = "Le pare brise"
            End If

            If Valeur = 34 Then
                Image84.Visible = True
                Image84.BringToFront()
                Tampon2Solution.Text = "84"
                P1.Text = "Le rétroviseur externe"
                P2.Text = "Le rétroviseur interne"
                P3.Text = "Le miroir"
            End If

            If Valeur = 35 Then
                Image85.Visible = True
                Image85.BringToFront()
                Tampon2Solution.Text = "85"
                P1.Text = "Le rétroviseur interne"
                P2.Text = "Le rétroviseur externe"
                P3.Text = "Le pare brise"
            End If

            If Valeur = 36 Then
                Image86.Visible = True
                Image86.BringToFront()
                Tampon2Solution.Text = "86"
                P1.Text = "Huile de direction"
                P2.Text = "Huile de frein"
                P3.Text = "Huile moteur"
            End If

            If Valeur = 37 Then
                Image87.Visible = True
                Image87.BringToFront()
                Tampon2Solution.Text = "87"
                P1.Text = "Huile de frein"
                P2.Text = "Huile de direction"
                P3.Text = "Huile moteur"
            End If

            If Valeur = 38 Then
                Image88.Visible = True
                Image88.BringToFront()
                Tampon2Solution.Text = "88"
                P1.Text = "Jauger l'huile moteur"
                P2.Text = "Jauger l'huile de frein"
                P3.Text = "Jauger l'huile d'embrayage"
            End If

            If Valeur = 39 Then
                Image89.Visible = True
                Image89.BringToFront()
                Tampon2Solution.Text = "89"
                P1.Text = "Jauger l'huile de frein"
                P2.Text = "Jauger l'huile moteur"
                P3.Text = "Jauger l'huile d'embrayage"
            End If

            If Valeur = 40 Then
                Image90.Visible = True
                Image90.BringToFront()
                Tampon2Solution.Text = "90"
                P1.Text = "Jauger le liquide de refroidissement"
                P2.Text = "Jauger l'huile moteur"
                P3.Text = "Jauger l'huile de frein"
            End If

            If Valeur = 41 Then
                Image91.Visible = True
                Image91.BringToFront()
                Tampon2Solution.Text = "91"
                P1.Text = "Les freins esont défectueux"
                P2.Text = "La bougie est défectueuse"
                P3.Text = "La batterie a un problème"
            End If

            If Valeur = 42 Then
                Image92.Visible = True
                Image92.BringToFront()
                Tampon2Solution.Text = "92"
                P1.Text = "il signale une forte tension"
                P2.Text = "il signale une fuite d'eau"
                P3.Text = "il signale la pression d'huile moteur"
            End If

            If Valeur = 43 Then
                Image93.Visible = True
                Image93.BringToFront()
                Tampon2Solution.Text = "93"
                P1.Text = "il signale la température d'huile de frein"
                P2.Text = "il signale la température d'huile moteur"
                P3.Text = "il signale la température du liquide de refroidissement"
            End If

            If Valeur = 44 Then
                Image94.Visible = True
                Image94.BringToFront()
                Tampon2Solution.Text = "94"
                P1.Text = "il signale une défaillance des jantes"
                P2.Text = "il signale une défaillance des pneus"
                P3.Text = "il signale une défaillance des freins"
            End If

            If Valeur = 45 Then
                Image95.Visible = True
                Image95.BringToFront()
                Tampon2Solution.Text = "95"
                P1.Text = "il signale une défaillance du volant"
                P2.Text = "il signale un problème des sièges"
                P3.Text = "il signale un problème de la ceinture de sécurité"
            End If

            If Valeur = 46 Then
                Image96.Visible = True
                Image96.BringToFront()
                Tampon2Solution.Text = "96"
                P1.Text = "il indique une surchauffe du moteur"
                P2.Text = "il indique une surchauffe des freins"
                P3.Text = "il indique une surchauffe de l'eau"
            End If

            If Valeur = 47 Then
                Image97.Visible = True
                Image97.BringToFront()
                Tampon2Solution.Text = "97"
                P1.Text = "Les feux de détresse sont allumés"
                P2.Text = "Les feux tricolores sont allumés"
                P3.Text = "Les feux de recul sont allumés"
            End If

            If Valeur = 48 Then
                Image98.Visible = True
                Image98.BringToFront()
                Tampon2Solution.Text = "98"
                P1.Text = "Le frein de parking est serré ou mal déssérré"
                P2.Text = "Le frein de parking est bien déssérré"
                P3.Text = "Les freins sont défectueux"
            End If

            If Valeur = 49 Then
                Image99.Visible = True
                Image99.BringToFront()
                Tampon2Solution.Text = "99"
                P1.Text = "La pression d'un des pneus est faible"
                P2.Text = "La pression d'un des pneus est forte"
                P3.Text = "La pression d'huile moteur est forte"
            End If

            ' Valeur 50 gives Image100 and "100", the first three-digit key of this course.
            If Valeur = 50 Then
                Image100.Visible = True
                Image100.BringToFront()
                Tampon2Solution.Text = "100"
                P1.Text = "Une portière est mal ou pas fermée"
                P2.Text = "Les portières sont bien fermées"
                P3.Text = "La voiture est automatique"
            End If

            If Valeur = 51 Then
                Image101.Visible = True
                Image101.BringToFront()
                Tampon2Solution.Text = "101"
                P1.Text = "Le niveau d'huile de frein est bas"
                P2.Text = "Le niveau d'huile moteur est bas"
                P3.Text = "Le niveau d'huile moteur est haut"
            End If

            If Valeur = 52 Then
                Image102.Visible = True
                Image102.BringToFront()
                Tampon2Solution.Text = "102"
                P1.Text = "L'une des ampoules est allumée"
                P2.Text = "L'une des ampoules est défaillante"
                P3.Text = "L'une des ampoules est éteinte"
            End If

            If Valeur = 53 Then
                Image103.Visible = True
                Image103.BringToFront()
                Tampon2Solution.Text = "103"
                P1.Text = "Le système antiblocage des roues est bon"
                P2.Text = "Le système antiblocage des roues est défaillant"
                P3.Text = "Le système antilock des roues est défaillant"
            End If

            If Valeur = 54 Then
                Image104.Visible = True
                Image104.BringToFront()
                Tampon2Solution.Text = "104"
                P1.Text = "Le système de gonflage est défaillant"
                P2.Text = "Le système airbag est défaillant"
                P3.Text = "Le système airbag est bon"
            End If

            If Valeur = 55 Then
                Image105.Visible = True
                Image105.BringToFront()
                Tampon2Solution.Text = "105"
                P1.Text = "Le fonctionnement du système de désembuage avant"
                P2.Text = "Le fonctionnement du système de désembuage arrière"
                P3.Text = "Le système airbag est défaillant"
            End If

            If Valeur = 56 Then
                Image106.Visible = True
                Image106.BringToFront()
                Tampon2Solution.Text = "106"
                P1.Text = "Le feu antibrouillard arrière est défaillant"
                P2.Text = "Le feu antibrouillard arrière est éteint"
                P3.Text = "Le feu antibrouillard arrière est allumé"
            End If

            If Valeur = 57 Then
                Image107.Visible = True
                Image107.BringToFront()
                Tampon2Solution.Text = "107"
                P1.Text = "La défaillance du système d'assistance des freins"
                P2.Text = "La défaillance du système d'assistance de conduite"
                P3.Text = "La défaillance du système d'assistance de direction"
            End If

            If Valeur = 58 Then
                Image108.Visible = True
                Image108.BringToFront()
                Tampon2Solution.Text = "108"
                P1.Text = "Le niveau de carburant bon"
                P2.Text = "Le système de carburant défectueux"
                P3.Text = "Le niveau de carburant bas"
            End If

            If Valeur = 59 Then
                Image109.Visible = True
                Image109.BringToFront()
                Tampon2Solution.Text = "109"
                P1.Text = "La présence d'eau dans l'alternateur"
                P2.Text = "La présence d'eau dans le radiateur"
                P3.Text = "La présence d'eau dans le filtre à gazole"
            End If

            If Valeur = 60 Then
                Image110.Visible = True
                Image110.BringToFront()
                Tampon2Solution.Text = "110"
                P1.Text = "Le moteur chauffe trop"
                P2.Text = "Le préchauffage est bon"
                P3.Text = "Le préchauffage n'est pas bon"
            End If

            If Valeur = 61 Then
                Image111.Visible = True
                Image111.BringToFront()
                Tampon2Solution.Text = "111"
                P1.Text = "Le système de dépollution ne fonctionne pas correctement"
                P2.Text = "Le système de dépollution fonctionne parfaitement"
                P3.Text = "Le moteur est sale"
            End If

            If Valeur = 62 Then
                Image112.Visible = True
                Image112.BringToFront()
                Tampon2Solution.Text = "112"
                P1.Text = "Le système antipatinage est défaillant"
                P2.Text = "Le système de freinage est défaillant"
                P3.Text = "Le système de freinage est bon"
            End If

            If Valeur = 63 Then
                Image113.Visible = True
                Image113.BringToFront()
                Tampon2Solution.Text = "113"
                P1.Text = "Les plaquettes des freins avant sont usées"
                P2.Text = "Le système antipatinage est défaillant"
                P3.Text = "Le système des roues est défaillant"
            End If

            If Valeur = 64 Then
                Image114.Visible = True
                Image114.BringToFront()
                Tampon2Solution.Text = "114"
                P1.Text = "Les clignotants sont allumés"
                P2.Text = "Les feux de recul sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If Valeur = 65 Then
                Image115.Visible = True
                Image115.BringToFront()
                Tampon2Solution.Text = "115"
                P1.Text = "Les feux de croisement sont allumés"
                P2.Text = "Les feux de recul sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If Valeur = 66 Then
                Image116.Visible = True
                Image116.BringToFront()
                Tampon2Solution.Text = "116"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux de position sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If Valeur = 67 Then
                Image117.Visible = True
                Image117.BringToFront()
                Tampon2Solution.Text = "117"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux de route sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If Valeur = 68 Then
                Image118.Visible = True
                Image118.BringToFront()
                Tampon2Solution.Text = "118"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux antibrouillard avant sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If

            If Valeur = 69 Then
                Image119.Visible = True
                Image119.BringToFront()
                Tampon2Solution.Text = "119"
                P1.Text = "Le véhicule est débloqué"
                P2.Text = "Le véhicule ne peut pas démarrer"
                P3.Text = "Le véhicule chauffe"
            End If

            If Valeur = 70 Then
                Image120.Visible = True
                Image120.BringToFront()
                Tampon2Solution.Text = "120"
                P1.Text = "La pression des pneus est basse"
                P2.Text = "Le système des freins est défaillant"
                P3.Text = "l'une des ampoules est défectueuse"
            End If

            If Valeur = 71 Then
                Image121.Visible = True
                Image121.BringToFront()
                Tampon2Solution.Text = "121"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le tachymètre"
                P3.Text = "Le compte tour"
            End If

            If Valeur = 72 Then
                Image122.Visible = True
                Image122.BringToFront()
                Tampon2Solution.Text = "122"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le compte tour"
                P3.Text = "Le tachymètre"
            End If

            If Valeur = 73 Then
                Image123.Visible = True
                Image123.BringToFront()
                Tampon2Solution.Text = "123"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le compte tour"
                P3.Text = "Le niveau de chauffage du moteur"
            End If

            If Valeur = 74 Then
                Image124.Visible = True
                Image124.BringToFront()
                Tampon2Solution.Text = "124"
                P1.Text = "Le niveau de chauffage du moteur"
                P2.Text = "Le compte tour"
                P3.Text = "Le tableau de bord"
            End If

            ' Valeur 75 gives Image125 and "125", the last block of the method. A question 76 here
            ' would need a table entry, a draw of 76 and a new block.
            If Valeur = 75 Then
                Image125.Visible = True
                Image125.BringToFront()
                ' Key "125" is the highest key any branch stores. Only index 1 stores keys above
                ' it, for its text-only questions.
                Tampon2Solution.Text = "125"
                P1.Text = "Impossible"
                P2.Text = "Faux"
                P3.Text = "Vrai"
            End If

        End If  ' ****************************************************************************Fin du choix TABLEAU DE BORD (Questionnaire libre)

    End Sub  '************************* FIN DE TOUT LE PROCESSUS

End Class
