Partial Public Class AutoEcoleEvaluation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a click on BtnOperation. It draws one random question from the course picked in
    ''' ChoixCours and loads it into the form: the statement goes in Enonce, the three answers in
    ''' P1, P2 and P3, the question's key in Tampon2Solution and, for some courses, a picture. Each
    ''' course is a separate If block keyed on ChoixCours.SelectedIndex. SelectedIndex holds a
    ''' single value, so at most one block runs per click. An index no block tests, such as -1 when
    ''' nothing is selected, leaves the form unchanged. The Cour and CorrectionCour arrays are
    ''' locals rebuilt on every click. Nothing from one click survives to the next except control
    ''' state and the form-level fields NbreQuestion, score, PointTotal and TempsMis, which the exam
    ''' blocks read.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        ' Vehicle course, 115 questions. Questions 1 to 75 come with a picture, 76 to 115 are text
        ' only. Keys run from "51" to "165", offset by 50 from the question number.
        If ChoixCours.SelectedIndex = 1 Then
            ' VB makes both arrays String because As String applies to every name in the Dim list.
            ' An upper bound of 200 gives 201 slots (0 to 200). Only 0 to 115 are filled, and the
            ' draw below reads only 1 to 115.
            Dim Cour(200), CorrectionCour(200) As String
            ' NbreCor is declared inside this If block, so each click gets a new Integer. Nothing
            ' drawn on an earlier click survives in it. The other blocks each declare their own
            ' NbreCor with the same name, visible only inside that block.
            Dim NbreCor As Integer
            ' NbreCor is 0 while the table is filled, so Cour(NbreCor + k) writes slot k, and slot
            ' k is question k. The same variable is overwritten later with the drawn question
            ' number. Any code placed between the table and the draw must not change it.
            NbreCor = 0
            ' Slot 0 gets a statement even though the draw below never returns 0. Enonce.Text
            ' reads Cour(NbreCor) only after the draw, so the text shown on screen comes from
            ' slots 1 to 115.
            Cour(NbreCor + 0) = "Donner le nom de cet élément :"
            ' Cour(1) is linked to the branch If NbreCor = 1 further down, which shows Image51 and
            ' writes "51". The only link between a slot and its branch is the shared number.
            ' Inserting a question in the middle means renumbering every later slot, branch,
            ' picture and key.
            Cour(NbreCor + 1) = "Donner le nom de cet élément :"
            ' Question 2 is drawn when 115 * Rnd() lies in [1, 2), that is for Rnd() from about
            ' 0.0087 up to 0.0174. Each of the 115 questions has the same width of Rnd() values,
            ' so each comes up with a chance of 1 in 115, about 0.87 percent per click.
            Cour(NbreCor + 2) = "Donner le nom de cet élément :"
            ' Slot 3 pairs with Image53 and key "53". Slots 0 to 40 hold the same naming
            ' statement, so Enonce alone does not tell these questions apart. The picture brought
            ' to the front and the three captions do.
            Cour(NbreCor + 3) = "Donner le nom de cet élément :"
            Cour(NbreCor + 4) = "Donner le nom de cet élément :"

            ' Slot 5 pairs with the branch that shows Image55 and writes "55"; the n + 50 rule
            ' gives 5 + 50 = 55.
            Cour(NbreCor + 5) = "Donner le nom de cet élément :"
            Cour(NbreCor + 6) = "Donner le nom de cet élément :"
            ' A draw of 7 needs Rnd() from 6/115 to just under 7/115, about 0.0522 to 0.0609. 115
            ' times that range is [6, 7), Int gives 6 and the + 1 gives 7, which selects this
            ' slot, Image57 and key "57".
            Cour(NbreCor + 7) = "Donner le nom de cet élément :"
            Cour(NbreCor + 8) = "Donner le nom de cet élément :"
            Cour(NbreCor + 9) = "Donner le nom de cet élément :"

            ' Slot 10 pairs with Image60 and key "60". Rnd() from about 0.0783 to 0.0870 selects
            ' it.
            Cour(NbreCor + 10) = "Donner le nom de cet élément :"
            Cour(NbreCor + 11) = "Donner le nom de cet élément :"
            Cour(NbreCor + 12) = "Donner le nom de cet élément :"
            ' Slot 13 pairs with Image63 and key "63". The table holds only statements, while each
            ' question's three captions live in its If branch below. Changing one question means
            ' editing both places.
            Cour(NbreCor + 13) = "Donner le nom de cet élément :"
            Cour(NbreCor + 14) = "Donner le nom de cet élément :"

            ' Slot 15 becomes Enonce.Text when the draw returns 15; the branch for 15 then shows
            ' Image65 and writes "65". The draw returns 15 for Rnd() in [14/115, 15/115), about
            ' 0.1217 to 0.1304.
            Cour(NbreCor + 15) = "Donner le nom de cet élément :"
            Cour(NbreCor + 16) = "Donner le nom de cet élément :"
            Cour(NbreCor + 17) = "Donner le nom de cet élément :"
            Cour(NbreCor + 18) = "Donner le nom de cet élément :"
            Cour(NbreCor + 19) = "Donner le nom de cet élément :"

            ' Slot 20 pairs with Image70 and key "70". Nothing between the table and the branches
            ' looks at the statement text; only the slot number ties the two together.
            Cour(NbreCor + 20) = "Donner le nom de cet élément :"
            Cour(NbreCor + 21) = "Donner le nom de cet élément :"
            Cour(NbreCor + 22) = "Donner le nom de cet élément :"
            Cour(NbreCor + 23) = "Donner le nom de cet élément :"
            Cour(NbreCor + 24) = "Donner le nom de cet élément :"

            ' Slot 25 is selected for Rnd() from about 0.2087 to 0.2174 and pairs with Image75 and
            ' key "75".
            Cour(NbreCor + 25) = "Donner le nom de cet élément :"
            Cour(NbreCor + 26) = "Donner le nom de cet élément :"
            Cour(NbreCor + 27) = "Donner le nom de cet élément :"
            Cour(NbreCor + 28) = "Donner le nom de cet élément :"
            Cour(NbreCor + 29) = "Donner le nom de cet élément :"

            ' Slot 30 pairs with Image80 and key "80". Once this handler returns, the stored key
            ' string is the only per-question value left on the form besides the displayed texts.
            Cour(NbreCor + 30) = "Donner le nom de cet élément :"
            Cour(NbreCor + 31) = "Donner le nom de cet élément :"
            Cour(NbreCor + 32) = "Donner le nom de cet élément :"
            Cour(NbreCor + 33) = "Donner le nom de cet élément :"
            Cour(NbreCor + 34) = "Donner le nom de cet élément :"

            ' Slot 35 pairs with Image85 and key "85". Questions 33 and 35 offer the same three
            ' captions in the same order and differ only by picture and key.
            Cour(NbreCor + 35) = "Donner le nom de cet élément :"
            Cour(NbreCor + 36) = "Donner le nom de cet élément :"
            Cour(NbreCor + 37) = "Donner le nom de cet élément :"
            Cour(NbreCor + 38) = "Donner le nom de cet élément :"
            Cour(NbreCor + 39) = "Donner le nom de cet élément :"

            ' Slot 40 ends the run of naming questions that started at slot 0. It pairs with
            ' Image90 and key "90" and is drawn for Rnd() from about 0.3391 to 0.3478.
            Cour(NbreCor + 40) = "Donner le nom de cet élément :"
            ' Slots 41 to 70 ask what a lit dashboard light means. Their pictures are Image91 to
            ' Image120.
            Cour(NbreCor + 41) = "Quand cet élément du tableau de bord est lumineux :"
            ' Slots 42, 52 and 62 end in "lumineux:" without the space before the colon that the
            ' other dashboard slots have. Enonce shows each text exactly as stored, so a search
            ' over these statements has to allow for both forms.
            Cour(NbreCor + 42) = "Quand cet élément du tableau de bord est lumineux:"
            Cour(NbreCor + 43) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 44) = "Quand cet élément du tableau de bord est lumineux :"

            Cour(NbreCor + 45) = "Quand cet élément du tableau de bord est lumineux :"
            ' Slot 46 pairs with Image96 and key "96", since 46 + 50 = 96. Slots 41 to 70 make up
            ' 30 of the 115 questions, so a dashboard-light question comes up with a chance of 30
            ' in 115, about 26 percent per click.
            Cour(NbreCor + 46) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 47) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 48) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 49) = "Quand cet élément du tableau de bord est lumineux :"

            ' Slot 50 is the first whose picture and key reach three digits: Image100 and "100".
            ' Rnd() from 49/115 to 50/115, about 0.4261 to 0.4348, selects it.
            Cour(NbreCor + 50) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 51) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 52) = "Quand cet élément du tableau de bord est lumineux:"
            Cour(NbreCor + 53) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 54) = "Quand cet élément du tableau de bord est lumineux :"

            ' Slot 55 pairs with Image105 and key "105". Each branch writes its key as a literal
            ' string rather than computing it from NbreCor. The n + 50 rule holds only because
            ' every branch was written to follow it.
            Cour(NbreCor + 55) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 56) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 57) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 58) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 59) = "Quand cet élément du tableau de bord est lumineux :"

            ' Slot 60 pairs with Image110 and key "110". Example: Rnd() = 0.515 gives 115 * 0.515
            ' = 59.225; Int makes it 59 and the + 1 gives 60, so this statement is shown.
            Cour(NbreCor + 60) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 61) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 62) = "Quand cet élément du tableau de bord est lumineux:"
            Cour(NbreCor + 63) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 64) = "Quand cet élément du tableau de bord est lumineux :"

            ' Slot 65 pairs with Image115 and key "115". That 115 is a picture and key number,
            ' unrelated to the multiplier 115 in the draw, which is the count of questions.
            Cour(NbreCor + 65) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 66) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 67) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 68) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 69) = "Quand cet élément du tableau de bord est lumineux :"

            ' Slot 70 is the last dashboard-light statement, paired with Image120 and key "120".
            Cour(NbreCor + 70) = "Quand cet élément du tableau de bord est lumineux :"
            ' Slots 71 to 74 go back to naming a part; their pictures are Image121 to Image124.
            Cour(NbreCor + 71) = "Donner le nom de cet élément :"
            ' Slot 72 pairs with Image122 and key "122". Questions 71, 72 and 73 all offer "Le
            ' niveau d'essence" as P1, so their captions overlap and the picture is what sets them
            ' apart.
            Cour(NbreCor + 72) = "Donner le nom de cet élément :"
            Cour(NbreCor + 73) = "Donner le nom de cet élément :"
            Cour(NbreCor + 74) = "Donner le nom de cet élément :"

            ' Slot 75 is the last question with a picture (Image125). From slot 76 to 115 the
            ' statement carries the whole question and no picture is shown.
            Cour(NbreCor + 75) = "Utilisé quand la batterie d'une voiture est déchargée :"
            ' Question 76 is drawn for Rnd() from 75/115 to 76/115, about 0.6522 to 0.6609. Its
            ' branch is the first that writes a key, "126", without touching any picture control.
            Cour(NbreCor + 76) = "Les éléments suivants appartiennent à la partie extérieure d’un véhicule :"
            Cour(NbreCor + 77) = "Les éléments suivants appartiennent à la partie interne d’un véhicule : "
            ' Question 78's captions are the texts "5", "2" and "1". They only label P1 to P3 and
            ' have no tie to the key "128" placed in Tampon2Solution.
            Cour(NbreCor + 78) = "Dans une voiture à cinq places, le nombre de ceintures de sécurité est :"
            Cour(NbreCor + 79) = "Les témoins d’alarme ou d’alerte sont de couleurs : "

            ' Slot 80 is reached for Rnd() from about 0.6870 to 0.6957, and its branch writes key
            ' "130".
            Cour(NbreCor + 80) = "Les témoins d’avertissement sont de couleurs : "
            Cour(NbreCor + 81) = "Les témoins de signalisation sont de couleurs :"
            Cour(NbreCor + 82) = "Lorsqu’un témoin d’alarme ou d’alerte est allumé, il faut : "
            Cour(NbreCor + 83) = "Lorsqu’un témoin d’avertissement est allumé, on peut :"
            Cour(NbreCor + 84) = "Les témoins sont en général :"

            ' Slot 85 pairs with key "135". Questions 84 and 85 offer the same three captions with
            ' the first two swapped, so P1's text alone does not identify which of the two is on
            ' screen.
            Cour(NbreCor + 85) = "Les indicateurs sont en général :"
            Cour(NbreCor + 86) = "Pour un pneu en bon état, la rainure est de :"
            Cour(NbreCor + 87) = "La vérification sous le véhicule se rapporte : "
            Cour(NbreCor + 88) = "La vérification sous le capot se rapporte "
            Cour(NbreCor + 89) = "Le contrôle au tableau de bord se rapporte au contrôle : "

            ' Slots 90 and 91 have two spaces after the comma ("en 1ère,  la"). The copies of
            ' these statements in the index 7 block have a single space there. The same question
            ' therefore reads slightly differently depending on which block served it.
            Cour(NbreCor + 90) = "Pour un bon rapport de vitesse, en 1ère,  la vitesse devrait être située : "
            Cour(NbreCor + 91) = "Pour un bon rapport de vitesse, en 4ème,  la vitesse devrait être située :"
            Cour(NbreCor + 92) = "Les amortisseurs se remplacent tous les : "
            Cour(NbreCor + 93) = "Les bougies se remplacent tous les :"
            Cour(NbreCor + 94) = "Le liquide de direction se remplace après "

            ' Slot 95 pairs with key "145". In the text-only range the key still follows question
            ' number plus 50, even though no picture with that number is shown.
            Cour(NbreCor + 95) = "Les facteurs pouvant augmenter la consommation en carburant sont :"
            Cour(NbreCor + 96) = "Les éléments suivants sont obligatoires pour que le véhicule assure bien ses fonctions :"
            Cour(NbreCor + 97) = "A défaut d’un bon compteur kilométrique, le conducteur doit : "
            Cour(NbreCor + 98) = "Le climatiseur est obligatoire pour le bon fonctionnement d’un véhicule :"
            Cour(NbreCor + 99) = "A l’approche d’un tunnel,  je dois allumer les feux de route même en journée : "

            ' Question 100 is selected for Rnd() from about 0.8609 to 0.8696 and writes key "150".
            Cour(NbreCor + 100) = "Quand je fais une marche arrière, le feu suivant s’allume : "
            Cour(NbreCor + 101) = "Après une crevaison à la tombée de la nuit, j’allume mes feux de :"
            Cour(NbreCor + 102) = "A la rencontre d’une voiture venant en face, j’utilise le : "
            Cour(NbreCor + 103) = "Quand j’appuie la pédale de frein, les feux suivants s’allument :"
            Cour(NbreCor + 104) = "Les cataphotes sont des lumières rouges qui s’allument la nuit : "

            ' Slot 105 pairs with key "155". Slots 76 to 115 cover 40 of the 115 draw values, so
            ' about 35 percent of clicks give a text-only question.
            Cour(NbreCor + 105) = "Quand le système de ventilation de fonctionne pas :"
            Cour(NbreCor + 106) = "Il faut remplacer l’huile moteur après :"
            Cour(NbreCor + 107) = "Il faut remplacer le filtre à air après :"
            Cour(NbreCor + 108) = "Il faut remplacer la courroie d’alternateur après :"
            Cour(NbreCor + 109) = "Il faut remplacer la courroie de distribution après : "

            ' Slots 106 to 114 all ask for a replacement interval. Branches 107, 108, 110, 111 and
            ' 112 offer the captions "6 mois", "2 an" and "1 an" in that order, some with trailing
            ' spaces. Only the statement tells these questions apart.
            Cour(NbreCor + 110) = "Il faut remplacer le liquide de refroidissement après : "
            Cour(NbreCor + 111) = "Il faut remplacer le liquide de direction après :"
            Cour(NbreCor + 112) = "Il faut remplacer le liquide de frein après : "
            Cour(NbreCor + 113) = "Il faut remplacer l'huile de la boîte de vitesse après :"
            Cour(NbreCor + 114) = "Il faut remplacer la batterie après :"

            ' Slot 115 is both the last filled slot and the top of the draw. Rnd() from 114/115,
            ' about 0.9913, up to just under 1 selects it, and its branch writes "165".
            Cour(NbreCor + 115) = "Les facteurs suivants augmentent la consommation du carburant:"

            ' Only slots 0 to 4 of CorrectionCour receive a value, the strings "1" to "5"; slots 5
            ' to 200 stay Nothing. The key of the drawn question is written to Tampon2Solution by
            ' its own branch.
            CorrectionCour(NbreCor + 0) = "1"
            CorrectionCour(NbreCor + 1) = "2"
            CorrectionCour(NbreCor + 2) = "3"
            CorrectionCour(NbreCor + 3) = "4"
            CorrectionCour(NbreCor + 4) = "5"


            ' Randomize with no argument reseeds Rnd from the system timer, so the sequence of
            ' questions differs from one run to the next.
            Randomize()
            ' Draws the question number. Rnd returns a value from 0 up to but not including 1. So
            ' 115 * Rnd() lies in [0, 115), Int floors it to 0 through 114, and the + 1 gives 1
            ' through 115. Example: Rnd() = 0.5 gives Int(57.5) + 1 = 58. The multiplier must
            ' equal the highest Cour slot filled above. A smaller value leaves the last questions
            ' unreachable. A larger one can pick a slot with no statement and no answer branch.
            ' Nothing records earlier draws, so the same question can come up on consecutive
            ' clicks.
            NbreCor = Int(115 * Rnd() + 0) + 1

            ' Screen reset for the new question. The four result controls are hidden so no verdict
            ' from the previous question stays on screen. gains is hidden because no running score
            ' is kept in course mode.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            ' Both buffers are cleared before the new question's key is written below.
            ' Tampon2Solution gets a value in every branch 1 to 115; Tampon1Solution is left
            ' empty.
            Tampon1Solution.Text = ""
            ' Because Tampon2Solution is emptied before the branches run, a drawn number with no
            ' matching branch would leave the key empty instead of keeping the previous question's
            ' key.
            Tampon2Solution.Text = ""
            ' The two buffers are never shown to the user. They are kept hidden and only hold text
            ' for the current question.
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            ' Enonce is made visible here, but its Text is assigned only a few lines below, after
            ' the draw. Both steps happen within this one click.
            Enonce.Visible = True
            ' masquer is shown by Load and hidden here, so it is visible only until the first
            ' question is drawn. No block in this handler shows it again, not even when an exam
            ' ends.
            masquer.Visible = False
            gains.Visible = False

            ' Every question in course mode restarts Timer1 and puts "30" back in Chrono, so the
            ' time limit applies per question, not per session.
            Timer1.Start()
            ' Start on a timer that is already running keeps it running. For each course question,
            ' what this step changes is Chrono's text, put back to "30". The exam blocks skip both
            ' steps.
            Chrono.Text = "30"
            ' TempsFini is hidden on every new question, the same state Load gives it, whatever
            ' the previous question left on screen.
            TempsFini.Visible = False
            ' Only Visible is set on the two buttons. After an exam has ended and set their
            ' Enabled to False, nothing in this handler sets Enabled back to True, so BtnOperation
            ' stays unclickable from then on.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' Clears the previous choice. Otherwise the radio button ticked for the last question
            ' would still be selected when the new answers appear.
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False
            ' The choices are enabled again because they may have been disabled for the previous
            ' question. Without this, the new question could not be answered.
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            ' Choix is hidden by Load and shown from the first question on; nothing in this
            ' handler hides it again.
            Choix.Visible = True

            ' Must come after the draw: before it, NbreCor is still 0 and Cour(0) would be shown
            ' instead.
            Enonce.Text = Cour(NbreCor)

            ' Picture questions 1 to 75 follow one pattern: question n makes Image(n + 50) visible
            ' and stores n + 50 as the key. Question 1 uses Image51 and key "51"; question 75 uses
            ' Image125 and key "125". This handler never sets an image back to hidden.
            ' BringToFront is what puts the current picture above any picture still visible from
            ' an earlier question.
            If NbreCor = 1 Then
                ' Image51 is made visible and is never hidden by this handler. Once shown, it
                ' stays visible beneath whichever picture is brought to the front later, and a
                ' second draw of 1 brings it back on top.
                Image51.Visible = True
                Image51.BringToFront()
                Tampon2Solution.Text = "51"
                P1.Text = "La bougie"
                P2.Text = "L'alternateur et sa bobine"
                P3.Text = "Le radiateur"
            End If
            ' Question 2 shares "La bougie" as P1 with question 1. Every branch assigns all three
            ' captions, so when a branch runs no caption is left over from the previous question.
            If NbreCor = 2 Then
                Image52.Visible = True
                Image52.BringToFront()
                Tampon2Solution.Text = "52"
                P1.Text = "La bougie"
                P2.Text = "La batterie"
                P3.Text = "L'alternateur"
            End If
            ' The draw returns 3 for Rnd() in [2/115, 3/115), about 0.0174 to 0.0261, which leads
            ' here: Image53 and key "53".
            If NbreCor = 3 Then
                Image53.Visible = True
                Image53.BringToFront()
                Tampon2Solution.Text = "53"
                P1.Text = "La batterie"
                P2.Text = "La bougie"
                P3.Text = "Les roues"
            End If
            If NbreCor = 4 Then
                Image54.Visible = True
                Image54.BringToFront()
                Tampon2Solution.Text = "54"
                P1.Text = "Une clé à bougie"
                P2.Text = "Une clé à roue"
                P3.Text = "Le marteau"
            End If
            ' Question 5 shows Image55 and writes "55"; its three captions name lights, while
            ' questions 1 to 4 name parts and tools.
            If NbreCor = 5 Then
                Image55.Visible = True
                Image55.BringToFront()
                Tampon2Solution.Text = "55"
                P1.Text = "Le plein phare"
                P2.Text = "Le clignotant"
                P3.Text = "Le feu de recul"
            End If
            If NbreCor = 6 Then
                Image56.Visible = True
                Image56.BringToFront()
                Tampon2Solution.Text = "56"
                P1.Text = "Le capot"
                P2.Text = "Le toit"
                P3.Text = "Le coffre"
            End If
            ' Questions 7 and 8 share the same three captions with P1 and P3 swapped: Image57 with
            ' "57" here and Image58 with "58" next.
            If NbreCor = 7 Then
                Image57.Visible = True
                Image57.BringToFront()
                Tampon2Solution.Text = "57"
                P1.Text = "Commande éclairage"
                P2.Text = "Commande radio"
                P3.Text = "Commande d'air"
            End If
            If NbreCor = 8 Then
                Image58.Visible = True
                Image58.BringToFront()
                Tampon2Solution.Text = "58"
                P1.Text = "Commande d'air"
                P2.Text = "Commande radio"
                P3.Text = "Commande éclairage"
            End If
            ' Question 9's three captions differ only by spelling and article, so any matching of
            ' an answer by its caption needs the exact string.
            If NbreCor = 9 Then
                Image59.Visible = True
                Image59.BringToFront()
                Tampon2Solution.Text = "59"
                P1.Text = "Le crick"
                P2.Text = "La cric"
                P3.Text = "Le cric"
            End If
            ' Question 10 offers "Le cric" as P3, the same caption as P3 of question 9. The two
            ' are still told apart by Image59 versus Image60 and keys "59" versus "60".
            If NbreCor = 10 Then
                Image60.Visible = True
                Image60.BringToFront()
                Tampon2Solution.Text = "60"
                P1.Text = "Le levier"
                P2.Text = "Le porteur"
                P3.Text = "Le cric"
            End If
            If NbreCor = 11 Then
                Image61.Visible = True
                Image61.BringToFront()
                Tampon2Solution.Text = "61"
                P1.Text = "Débloguer le capot"
                P2.Text = "Débloguer le coffre"
                P3.Text = "Bloguer le capot"
            End If
            ' Question 12 shows Image62 and writes "62". Rnd() from about 0.0957 to 0.1043 selects
            ' it.
            If NbreCor = 12 Then
                Image62.Visible = True
                Image62.BringToFront()
                Tampon2Solution.Text = "62"
                P1.Text = "L'enjoliveur"
                P2.Text = "La jante"
                P3.Text = "Le cerceau"
            End If
            If NbreCor = 13 Then
                Image63.Visible = True
                Image63.BringToFront()
                Tampon2Solution.Text = "63"
                P1.Text = "Essuie-glace"
                P2.Text = "Essuie-vitre"
                P3.Text = "Essuie-retroviseur"
            End If
            ' Question 14 shows Image64 and writes "64"; the draw returns 14 when 115 * Rnd() lies
            ' in [13, 14).
            If NbreCor = 14 Then
                Image64.Visible = True
                Image64.BringToFront()
                Tampon2Solution.Text = "64"
                P1.Text = "Filtre à air"
                P2.Text = "Filtre à eau"
                P3.Text = "Radiateur"
            End If
            If NbreCor = 15 Then
                Image65.Visible = True
                Image65.BringToFront()
                Tampon2Solution.Text = "65"
                P1.Text = "Frein à main"
                P2.Text = "Levier de vitesse"
                P3.Text = "Frein à pieds"
            End If
            ' Question 16 shows Image66 and writes "66", the same pair the exam block at index 8
            ' uses for its own question 16.
            If NbreCor = 16 Then
                Image66.Visible = True
                Image66.BringToFront()
                Tampon2Solution.Text = "66"
                P1.Text = "Fuite d'air"
                P2.Text = "Fuite de liquide"
                P3.Text = "Fuite de gaz"
            End If
            If NbreCor = 17 Then
                Image67.Visible = True
                Image67.BringToFront()
                Tampon2Solution.Text = "67"
                P1.Text = "Feu de route"
                P2.Text = "Feu de brouillard"
                P3.Text = "Feu de croisement"
            End If
            ' Questions 17 and 18 use the same three captions, with "Feu de route" kept as P1 and
            ' P2 and P3 swapped: Image67 with "67" before, Image68 with "68" here.
            If NbreCor = 18 Then
                Image68.Visible = True
                Image68.BringToFront()
                Tampon2Solution.Text = "68"
                P1.Text = "Feu de route"
                P2.Text = "Feu de croisement"
                P3.Text = "Feu de brouillard"
            End If
            If NbreCor = 19 Then
                Image69.Visible = True
                Image69.BringToFront()
                Tampon2Solution.Text = "69"
                P1.Text = "Feu stop"
                P2.Text = "Feu de recul"
                P3.Text = "Feu de route"
            End If
            ' Questions 19 to 22 all offer "Feu stop" and "Feu de recul" among their captions in
            ' varying positions, so the picture decides which light is meant.
            If NbreCor = 20 Then
                Image70.Visible = True
                Image70.BringToFront()
                Tampon2Solution.Text = "70"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "Feu de route"
            End If
            If NbreCor = 21 Then
                Image71.Visible = True
                Image71.BringToFront()
                Tampon2Solution.Text = "71"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "Feu de route ou plein phare"
            End If
            If NbreCor = 22 Then
                Image72.Visible = True
                Image72.BringToFront()
                Tampon2Solution.Text = "72"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "La veilleuse"
            End If
            ' Question 23's captions name the same three pedals in different orders, so only the
            ' order distinguishes them; Image73 and key "73" identify the question.
            If NbreCor = 23 Then
                Image73.Visible = True
                Image73.BringToFront()
                Tampon2Solution.Text = "73"
                P1.Text = "Frein - embrayage - accélérateur"
                P2.Text = "Embrayage - accélérateur - frein "
                P3.Text = "Embrayage - frein - accélérateur"
            End If
            If NbreCor = 24 Then
                Image74.Visible = True
                Image74.BringToFront()
                Tampon2Solution.Text = "74"
                P1.Text = "Embrayage - accélérateur"
                P2.Text = "Accélérateur - frein "
                P3.Text = "Frein - accélérateur"
            End If
            ' Questions 25 and 26 swap "Frein à main" and "Levier de vitesse automatique" between
            ' P1 and P2 and keep P3: Image75 with "75" here, Image76 with "76" next.
            If NbreCor = 25 Then
                Image75.Visible = True
                Image75.BringToFront()
                Tampon2Solution.Text = "75"
                P1.Text = "Frein à main"
                P2.Text = "Levier de vitesse automatique"
                P3.Text = "Levier de vitesse manuelle"
            End If
            If NbreCor = 26 Then
                Image76.Visible = True
                Image76.BringToFront()
                Tampon2Solution.Text = "76"
                P1.Text = "Levier de vitesse automatique"
                P2.Text = "Frein à main"
                P3.Text = "Levier de vitesse manuelle"
            End If
            ' Question 27 shows Image77 and writes "77". Rnd() from about 0.2261 to 0.2348 selects
            ' it.
            If NbreCor = 27 Then
                Image77.Visible = True
                Image77.BringToFront()
                Tampon2Solution.Text = "77"
                P1.Text = "Le moteur"
                P2.Text = "Le capot"
                P3.Text = "Le coffre"
            End If

            ' Questions 28 and 29 both concern tyres, rims and wheels; question 28 offers plural
            ' captions and 29 singular ones, with Image78 and Image79.
            If NbreCor = 28 Then
                Image78.Visible = True
                Image78.BringToFront()
                Tampon2Solution.Text = "78"
                P1.Text = "Les pneus"
                P2.Text = "Les jantes"
                P3.Text = "Les roues"
            End If
            If NbreCor = 29 Then
                Image79.Visible = True
                Image79.BringToFront()
                Tampon2Solution.Text = "79"
                P1.Text = "Une roue"
                P2.Text = "Une jante"
                P3.Text = "Un pneu"
            End If
            ' Question 30 is reached for Rnd() from about 0.2522 to 0.2609 and writes "80".
            If NbreCor = 30 Then
                Image80.Visible = True
                Image80.BringToFront()
                Tampon2Solution.Text = "80"
                P1.Text = "Le radiateur"
                P2.Text = "Le filtre à air"
                P3.Text = "L'alternateur"
            End If
            If NbreCor = 31 Then
                Image81.Visible = True
                Image81.BringToFront()
                Tampon2Solution.Text = "81"
                P1.Text = "Le tuyau d'échappement"
                P2.Text = "Le réservoir"
                P3.Text = "Le carburant"
            End If
            ' Question 32 shows Image82 and writes "82". Like every picture branch, it sets
            ' Visible before bringing the picture forward, so a picture that starts hidden is
            ' shown the first time its question comes up.
            If NbreCor = 32 Then
                Image82.Visible = True
                Image82.BringToFront()
                Tampon2Solution.Text = "82"
                P1.Text = "Débloquer le capot"
                P2.Text = "Débloquer le réservoir"
                P3.Text = "Débloquer le coffre"
            End If
            If NbreCor = 33 Then
                Image83.Visible = True
                Image83.BringToFront()
                Tampon2Solution.Text = "83"
                P1.Text = "Le rétroviseur interne"
                P2.Text = "Le rétroviseur externe"
                P3.Text = "Le pare brise"
            End If
            ' Question 34 puts "Le rétroviseur externe" first, while questions 33 and 35 put "Le
            ' rétroviseur interne" first. Image84 and key "84" identify this one.
            If NbreCor = 34 Then
                Image84.Visible = True
                Image84.BringToFront()
                Tampon2Solution.Text = "84"
                P1.Text = "Le rétroviseur externe"
                P2.Text = "Le rétroviseur interne"
                P3.Text = "Le miroir"
            End If
            If NbreCor = 35 Then
                Image85.Visible = True
                Image85.BringToFront()
                Tampon2Solution.Text = "85"
                P1.Text = "Le rétroviseur interne"
                P2.Text = "Le rétroviseur externe"
                P3.Text = "Le pare brise"
            End If
            ' Questions 36 and 37 swap "Huile de direction" and "Huile de frein" between P1 and P2
            ' and keep "Huile moteur" as P3.
            If NbreCor = 36 Then
                Image86.Visible = True
                Image86.BringToFront()
                Tampon2Solution.Text = "86"
                P1.Text = "Huile de direction"
                P2.Text = "Huile de frein"
                P3.Text = "Huile moteur"
            End If
            If NbreCor = 37 Then
                Image87.Visible = True
                Image87.BringToFront()
                Tampon2Solution.Text = "87"
                P1.Text = "Huile de frein"
                P2.Text = "Huile de direction"
                P3.Text = "Huile moteur"
            End If
            ' Questions 38 and 39 swap the first two "Jauger" captions and keep P3: Image88 with
            ' "88" here and Image89 with "89" next.
            If NbreCor = 38 Then
                Image88.Visible = True
                Image88.BringToFront()
                Tampon2Solution.Text = "88"
                P1.Text = "Jauger l'huile moteur"
                P2.Text = "Jauger l'huile de frein"
                P3.Text = "Jauger l'huile d'embrayage"
            End If
            If NbreCor = 39 Then
                Image89.Visible = True
                Image89.BringToFront()
                Tampon2Solution.Text = "89"
                P1.Text = "Jauger l'huile de frein"
                P2.Text = "Jauger l'huile moteur"
                P3.Text = "Jauger l'huile d'embrayage"
            End If
            ' Question 40 is the last naming question in this stretch. The next branch starts the
            ' dashboard-light questions, whose captions describe a state rather than name a part.
            If NbreCor = 40 Then
                Image90.Visible = True
                Image90.BringToFront()
                Tampon2Solution.Text = "90"
                P1.Text = "Jauger le liquide de refroidissement"
                P2.Text = "Jauger l'huile moteur"
                P3.Text = "Jauger l'huile de frein"
            End If
            ' Question 41 shows Image91 and writes "91". Slots 41 to 70 use pictures Image91 to
            ' Image120, one per question, still following n + 50.
            If NbreCor = 41 Then
                Image91.Visible = True
                Image91.BringToFront()
                Tampon2Solution.Text = "91"
                P1.Text = "Les freins esont défectueux"
                P2.Text = "La bougie est défectueuse"
                P3.Text = "La batterie a un problème"
            End If
            If NbreCor = 42 Then
                Image92.Visible = True
                Image92.BringToFront()
                Tampon2Solution.Text = "92"
                P1.Text = "il signale une forte tension"
                P2.Text = "il signale une fuite d'eau"
                P3.Text = "il signale la pression d'huile moteur"
            End If
            ' Question 43's three captions all start with "il signale la température", so only
            ' their endings differ.
            If NbreCor = 43 Then
                Image93.Visible = True
                Image93.BringToFront()
                Tampon2Solution.Text = "93"
                P1.Text = "il signale la température d'huile de frein"
                P2.Text = "il signale la température d'huile moteur"
                P3.Text = "il signale la température du liquide de refroidissement"
            End If
            If NbreCor = 44 Then
                Image94.Visible = True
                Image94.BringToFront()
                Tampon2Solution.Text = "94"
                P1.Text = "il signale une défaillance des jantes"
                P2.Text = "il signale une défaillance des pneus"
                P3.Text = "il signale une défaillance des freins"
            End If
            ' Question 45 is drawn for Rnd() from about 0.3826 to 0.3913 and writes "95".
            If NbreCor = 45 Then
                Image95.Visible = True
                Image95.BringToFront()
                Tampon2Solution.Text = "95"
                P1.Text = "il signale une défaillance du volant"
                P2.Text = "il signale un problème des sièges"
                P3.Text = "il signale un problème de la ceinture de sécurité"
            End If
            If NbreCor = 46 Then
                Image96.Visible = True
                Image96.BringToFront()
                Tampon2Solution.Text = "96"
                P1.Text = "il indique une surchauffe du moteur"
                P2.Text = "il indique une surchauffe des freins"
                P3.Text = "il indique une surchauffe de l'eau"
            End If
            ' Question 47 shows Image97 and writes "97"; its three captions all end in "sont
            ' allumés".
            If NbreCor = 47 Then
                Image97.Visible = True
                Image97.BringToFront()
                Tampon2Solution.Text = "97"
                P1.Text = "Les feux de détresse sont allumés"
                P2.Text = "Les feux tricolores sont allumés"
                P3.Text = "Les feux de recul sont allumés"
            End If
            If NbreCor = 48 Then
                Image98.Visible = True
                Image98.BringToFront()
                Tampon2Solution.Text = "98"
                P1.Text = "Le frein de parking est serré ou mal déssérré"
                P2.Text = "Le frein de parking est bien déssérré"
                P3.Text = "Les freins sont défectueux"
            End If
            ' Question 49 shows Image99 and writes "99", the last two-digit key in this block.
            ' From the next branch on, keys have three characters.
            If NbreCor = 49 Then
                Image99.Visible = True
                Image99.BringToFront()
                Tampon2Solution.Text = "99"
                P1.Text = "La pression d'un des pneus est faible"
                P2.Text = "La pression d'un des pneus est forte"
                P3.Text = "La pression d'huile moteur est forte"
            End If
            ' From question 50 the key has three digits, "100", and the picture is Image100. The n
            ' + 50 rule still holds.
            If NbreCor = 50 Then
                Image100.Visible = True
                Image100.BringToFront()
                Tampon2Solution.Text = "100"
                P1.Text = "Une portière est mal ou pas fermée"
                P2.Text = "Les portières sont bien fermées"
                P3.Text = "La voiture est automatique"
            End If
            ' Question 51 shows Image101 and writes "101". Rnd() from about 0.4348 to 0.4435
            ' selects it.
            If NbreCor = 51 Then
                Image101.Visible = True
                Image101.BringToFront()
                Tampon2Solution.Text = "101"
                P1.Text = "Le niveau d'huile de frein est bas"
                P2.Text = "Le niveau d'huile moteur est bas"
                P3.Text = "Le niveau d'huile moteur est haut"
            End If
            If NbreCor = 52 Then
                Image102.Visible = True
                Image102.BringToFront()
                Tampon2Solution.Text = "102"
                P1.Text = "L'une des ampoules est allumée"
                P2.Text = "L'une des ampoules est défaillante"
                P3.Text = "L'une des ampoules est éteinte"
            End If
            ' Questions 53 and 54 each offer one caption ending in "bon" and two failure captions;
            ' Image103 and Image104 set them apart.
            If NbreCor = 53 Then
                Image103.Visible = True
                Image103.BringToFront()
                Tampon2Solution.Text = "103"
                P1.Text = "Le système antiblocage des roues est bon"
                P2.Text = "Le système antiblocage des roues est défaillant"
                P3.Text = "Le système antilock des roues est défaillant"
            End If
            If NbreCor = 54 Then
                Image104.Visible = True
                Image104.BringToFront()
                Tampon2Solution.Text = "104"
                P1.Text = "Le système de gonflage est défaillant"
                P2.Text = "Le système airbag est défaillant"
                P3.Text = "Le système airbag est bon"
            End If
            If NbreCor = 55 Then
                Image105.Visible = True
                Image105.BringToFront()
                Tampon2Solution.Text = "105"
                P1.Text = "Le fonctionnement du système de désembuage avant"
                P2.Text = "Le fonctionnement du système de désembuage arrière"
                P3.Text = "Le système airbag est défaillant"
            End If
            ' Question 56's three captions differ only in the last word: "défaillant", "éteint" or
            ' "allumé".
            If NbreCor = 56 Then
                Image106.Visible = True
                Image106.BringToFront()
                Tampon2Solution.Text = "106"
                P1.Text = "Le feu antibrouillard arrière est défaillant"
                P2.Text = "Le feu antibrouillard arrière est éteint"
                P3.Text = "Le feu antibrouillard arrière est allumé"
            End If
            If NbreCor = 57 Then
                Image107.Visible = True
                Image107.BringToFront()
                Tampon2Solution.Text = "107"
                P1.Text = "La défaillance du système d'assistance des freins"
                P2.Text = "La défaillance du système d'assistance de conduite"
                P3.Text = "La défaillance du système d'assistance de direction"
            End If
            ' Question 58 writes "108". The draw returns 58 for Rnd() from about 0.4957 to 0.5043,
            ' a range that includes the 0.5 of the example given at the draw.
            If NbreCor = 58 Then
                Image108.Visible = True
                Image108.BringToFront()
                Tampon2Solution.Text = "108"
                P1.Text = "Le niveau de carburant bon"
                P2.Text = "Le système de carburant défectueux"
                P3.Text = "Le niveau de carburant bas"
            End If
            If NbreCor = 59 Then
                Image109.Visible = True
                Image109.BringToFront()
                Tampon2Solution.Text = "109"
                P1.Text = "La présence d'eau dans l'alternateur"
                P2.Text = "La présence d'eau dans le radiateur"
                P3.Text = "La présence d'eau dans le filtre à gazole"
            End If
            ' Question 60 offers two "préchauffage" captions and one about engine heat; Image110
            ' and key "110" identify it.
            If NbreCor = 60 Then
                Image110.Visible = True
                Image110.BringToFront()
                Tampon2Solution.Text = "110"
                P1.Text = "Le moteur chauffe trop"
                P2.Text = "Le préchauffage est bon"
                P3.Text = "Le préchauffage n'est pas bon"
            End If
            If NbreCor = 61 Then
                Image111.Visible = True
                Image111.BringToFront()
                Tampon2Solution.Text = "111"
                P1.Text = "Le système de dépollution ne fonctionne pas correctement"
                P2.Text = "Le système de dépollution fonctionne parfaitement"
                P3.Text = "Le moteur est sale"
            End If
            ' Questions 62 and 63 both offer "Le système antipatinage est défaillant", as P1 in 62
            ' and as P2 in 63.
            If NbreCor = 62 Then
                Image112.Visible = True
                Image112.BringToFront()
                Tampon2Solution.Text = "112"
                P1.Text = "Le système antipatinage est défaillant"
                P2.Text = "Le système de freinage est défaillant"
                P3.Text = "Le système de freinage est bon"
            End If
            If NbreCor = 63 Then
                Image113.Visible = True
                Image113.BringToFront()
                Tampon2Solution.Text = "113"
                P1.Text = "Les plaquettes des freins avant sont usées"
                P2.Text = "Le système antipatinage est défaillant"
                P3.Text = "Le système des roues est défaillant"
            End If
            If NbreCor = 64 Then
                Image114.Visible = True
                Image114.BringToFront()
                Tampon2Solution.Text = "114"
                P1.Text = "Les clignotants sont allumés"
                P2.Text = "Les feux de recul sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If
            ' Questions 64 to 68 share "Les feux stop sont allumés" as P3 and vary only P1 and P2,
            ' so their pictures, Image114 to Image118, decide which light is meant.
            If NbreCor = 65 Then
                Image115.Visible = True
                Image115.BringToFront()
                Tampon2Solution.Text = "115"
                P1.Text = "Les feux de croisement sont allumés"
                P2.Text = "Les feux de recul sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If
            If NbreCor = 66 Then
                Image116.Visible = True
                Image116.BringToFront()
                Tampon2Solution.Text = "116"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux de position sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If
            If NbreCor = 67 Then
                Image117.Visible = True
                Image117.BringToFront()
                Tampon2Solution.Text = "117"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux de route sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If
            If NbreCor = 68 Then
                Image118.Visible = True
                Image118.BringToFront()
                Tampon2Solution.Text = "118"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux antibrouillard avant sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If
            ' Question 69 shows Image119 and writes "119"; Rnd() from 68/115 to 69/115, about
            ' 0.5913 to 0.6, selects it.
            If NbreCor = 69 Then
                Image119.Visible = True
                Image119.BringToFront()
                Tampon2Solution.Text = "119"
                P1.Text = "Le véhicule est débloqué"
                P2.Text = "Le véhicule ne peut pas démarrer"
                P3.Text = "Le véhicule chauffe"
            End If
            If NbreCor = 70 Then
                Image120.Visible = True
                Image120.BringToFront()
                Tampon2Solution.Text = "120"
                P1.Text = "La pression des pneus est basse"
                P2.Text = "Le système des freins est défaillant"
                P3.Text = "l'une des ampoules est défectueuse"
            End If
            If NbreCor = 71 Then
                Image121.Visible = True
                Image121.BringToFront()
                Tampon2Solution.Text = "121"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le tachymètre"
                P3.Text = "Le compte tour"
            End If
            ' Questions 71 and 72 swap "Le tachymètre" and "Le compte tour" between P2 and P3 and
            ' keep "Le niveau d'essence" as P1.
            If NbreCor = 72 Then
                Image122.Visible = True
                Image122.BringToFront()
                Tampon2Solution.Text = "122"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le compte tour"
                P3.Text = "Le tachymètre"
            End If
            If NbreCor = 73 Then
                Image123.Visible = True
                Image123.BringToFront()
                Tampon2Solution.Text = "123"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le compte tour"
                P3.Text = "Le niveau de chauffage du moteur"
            End If
            ' Question 74 is the last naming question with a picture, Image124 and key "124";
            ' question 75 follows with a different statement.
            If NbreCor = 74 Then
                Image124.Visible = True
                Image124.BringToFront()
                Tampon2Solution.Text = "124"
                P1.Text = "Le niveau de chauffage du moteur"
                P2.Text = "Le compte tour"
                P3.Text = "Le tableau de bord"
            End If
            ' Question 75 is the last one that touches a picture; Image125 is the highest image
            ' number this block uses.
            If NbreCor = 75 Then
                Image125.Visible = True
                Image125.BringToFront()
                Tampon2Solution.Text = "125"
                P1.Text = "Impossible"
                P2.Text = "Faux"
                P3.Text = "Vrai"
            End If
            ' From question 76 on, no picture is touched, so the picture area stays as the
            ' previous question left it. The key still follows n + 50: question 76 gets "126",
            ' question 115 gets "165".
            If NbreCor = 76 Then
                Tampon2Solution.Text = "126"
                P1.Text = "Les roues – le capot  –  la plaque d’immatriculation"
                P2.Text = "Phare – le calandre – le tachymètre"
                P3.Text = "Enjoliveur  –  bouche d’aération – essuie glace"
            End If
            ' Question 77 writes "127" and three captions, each listing three items separated by
            ' dashes. Each list is one caption string assigned whole to its radio button.
            If NbreCor = 77 Then
                Tampon2Solution.Text = "127"
                P1.Text = "Le tableau de bord  -  les pédales – la colonne direction"
                P2.Text = "Les portes  –  les phares  –  la boîte à gants"
                P3.Text = "Commande de chauffage  -  poignet de porte – miroir"
            End If
            If NbreCor = 78 Then
                Tampon2Solution.Text = "128"
                P1.Text = "5"
                P2.Text = "2"
                P3.Text = "1"
            End If
            ' Question 79 writes "129". The exam block at index 7 asks the same question as its
            ' number 34 and writes "34" for it.
            If NbreCor = 79 Then
                Tampon2Solution.Text = "129"
                P1.Text = "Rouge"
                P2.Text = "Orange"
                P3.Text = "Jaune"
            End If
            If NbreCor = 80 Then
                Tampon2Solution.Text = "130"
                P1.Text = "Tout ce sui suit"
                P2.Text = "Rouge"
                P3.Text = "Orange "
            End If
            ' Question 81 writes "131"; Rnd() from about 0.6957 to 0.7043 selects it.
            If NbreCor = 81 Then
                Tampon2Solution.Text = "131"
                P1.Text = "Rouge – orange – verte – bleue "
                P2.Text = "Bleue – verte - orange"
                P3.Text = "Les deux"
            End If
            If NbreCor = 82 Then
                Tampon2Solution.Text = "132"
                P1.Text = "S’arrêter"
                P2.Text = "Continuer"
                P3.Text = "Ralentir"
            End If
            If NbreCor = 83 Then
                Tampon2Solution.Text = "133"
                P1.Text = "Continuer"
                P2.Text = "S’arrêter"
                P3.Text = "Stationner"
            End If
            If NbreCor = 84 Then
                Tampon2Solution.Text = "134"
                P1.Text = "Lumineux"
                P2.Text = "A aiguille"
                P3.Text = "Les deux"
            End If
            If NbreCor = 85 Then
                Tampon2Solution.Text = "135"
                P1.Text = "A aiguille"
                P2.Text = "Lumineux"
                P3.Text = "Les deux"
            End If
            ' Question 86's captions are measurements written as text, "1.6mm", "1.6cm" and
            ' "1.66mm"; nothing here parses them as numbers.
            If NbreCor = 86 Then
                Tampon2Solution.Text = "136"
                P1.Text = "1.6mm"
                P2.Text = "1.6cm"
                P3.Text = "1.66mm"
            End If
            If NbreCor = 87 Then
                Tampon2Solution.Text = "137"
                P1.Text = "Au fuite ou dépôt d’huile sous le moteur"
                P2.Text = "Au niveau d’huile dans le moteur"
                P3.Text = "Au niveau de liquide de refroidissement"
            End If
            If NbreCor = 88 Then
                Tampon2Solution.Text = "138"
                P1.Text = "Niveau du liquide de la batterie et son état"
                P2.Text = "Au fuite d’huile sous la boite de vitesse"
                P3.Text = "Fuite carburant sous le réservoir"
            End If
            If NbreCor = 89 Then
                Tampon2Solution.Text = "139"
                P1.Text = "Tout ce qui suit"
                P2.Text = "Fonctionnement des indicateurs de changement de direction"
                P3.Text = "La température du moteur  qui est de 20 000°c"
            End If
            ' Question 90 writes "140" and is drawn for Rnd() from about 0.7739 to 0.7826. Its
            ' captions are speed ranges shown as plain text.
            If NbreCor = 90 Then
                Tampon2Solution.Text = "140"
                P1.Text = "0-20km/h"
                P2.Text = "40-80km/h"
                P3.Text = "20-40km/h"
            End If
            If NbreCor = 91 Then
                Tampon2Solution.Text = "141"
                P1.Text = "60-80km/h"
                P2.Text = "0-20km/h"
                P3.Text = "40-60km/h"
            End If
            ' Questions 92 and 93 write distances with a dot as thousands separator, such as
            ' "20.000km". They are captions only and are not converted to numbers.
            If NbreCor = 92 Then
                Tampon2Solution.Text = "142"
                P1.Text = "20.000km"
                P2.Text = "10.000km"
                P3.Text = "2.000km"
            End If
            If NbreCor = 93 Then
                Tampon2Solution.Text = "143"
                P1.Text = "15.000km"
                P2.Text = "30.000km"
                P3.Text = "7.000km"
            End If
            If NbreCor = 94 Then
                Tampon2Solution.Text = "144"
                P1.Text = "1 an"
                P2.Text = "3 ans"
                P3.Text = "2 ans"
            End If
            ' Questions 95 and 96 both put "Tout ce qui précède" as P1; keys "145" and "146" keep
            ' them apart.
            If NbreCor = 95 Then
                Tampon2Solution.Text = "145"
                P1.Text = "Tout ce qui précède"
                P2.Text = "La mauvaise adaptation des vitesses à l’allure"
                P3.Text = "Le sous-gonflage des roues"
            End If
            If NbreCor = 96 Then
                Tampon2Solution.Text = "146"
                P1.Text = "Tout ce qui précède"
                P2.Text = "La ceinture de sécurité "
                P3.Text = "Le climatiseur"
            End If
            If NbreCor = 97 Then
                Tampon2Solution.Text = "147"
                P1.Text = "Rouler"
                P2.Text = "Aller au garage "
                P3.Text = "S’arrêter"
            End If
            If NbreCor = 98 Then
                Tampon2Solution.Text = "148"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"
            End If
            ' Questions 99 and 104 assign the same captions, "Vrai", "Faux" and "Autre", while
            ' question 98 ends with "ça dépend". For 99 and 104 only the statement and key differ.
            If NbreCor = 99 Then
                Tampon2Solution.Text = "149"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Autre"
            End If
            If NbreCor = 100 Then
                Tampon2Solution.Text = "150"
                P1.Text = "Feu de position"
                P2.Text = "Feu de recul"
                P3.Text = "Feu de route"
            End If
            ' Question 101 writes "151"; Rnd() from about 0.8696 to 0.8783 selects it.
            If NbreCor = 101 Then
                Tampon2Solution.Text = "151"
                P1.Text = "Détresse"
                P2.Text = "Position"
                P3.Text = "Croissement"
            End If
            If NbreCor = 102 Then
                Tampon2Solution.Text = "152"
                P1.Text = "Le feu de position"
                P2.Text = "Le feu de croissement"
                P3.Text = "Le feu de rencontre"
            End If
            ' Question 103 writes "153". The exam at index 7 serves the same statement and
            ' captions as its question 58 and writes "58".
            If NbreCor = 103 Then
                Tampon2Solution.Text = "153"
                P1.Text = "Les feux de recul"
                P2.Text = "Les feux stops"
                P3.Text = "Les feux de freins"
            End If
            If NbreCor = 104 Then
                Tampon2Solution.Text = "154"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Autre"
            End If
            If NbreCor = 105 Then
                Tampon2Solution.Text = "155"
                P1.Text = "Je m’arrête"
                P2.Text = "Je continue"
                P3.Text = "Je mets les feux de détresse"
            End If
            If NbreCor = 106 Then
                Tampon2Solution.Text = "156"
                P1.Text = "1 an"
                P2.Text = "8 mois"
                P3.Text = "6 mois"
            End If
            ' Question 107 writes "157". Its captions "6 mois ", "2 an " and "1 an " each end in a
            ' space, which is part of what P1 to P3 display.
            If NbreCor = 107 Then
                Tampon2Solution.Text = "157"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an "
            End If
            If NbreCor = 108 Then
                Tampon2Solution.Text = "158"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an "
            End If
            If NbreCor = 109 Then
                Tampon2Solution.Text = "159"
                P1.Text = "8 mois "
                P2.Text = "1 an "
                P3.Text = "2 ans "
            End If
            ' Question 110 writes "160". Branches 110, 111 and 112 assign identical caption
            ' strings, so only Enonce and the key differ among them.
            If NbreCor = 110 Then
                Tampon2Solution.Text = "160"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            If NbreCor = 111 Then
                Tampon2Solution.Text = "161"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            If NbreCor = 112 Then
                Tampon2Solution.Text = "162"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            ' Question 113 writes "163"; its captions are distances, unlike the durations of the
            ' neighbouring replacement questions.
            If NbreCor = 113 Then
                Tampon2Solution.Text = "163"
                P1.Text = "10.000km "
                P2.Text = "20.000km "
                P3.Text = "60.000km "
            End If
            ' Question 114 writes "164"; Rnd() from about 0.9826 to 0.9913 selects it.
            If NbreCor = 114 Then
                Tampon2Solution.Text = "164"
                P1.Text = "5 ans "
                P2.Text = "1 an "
                P3.Text = "2 ans "
            End If
            ' Question 115 is the highest value the draw can return, so it is the last branch this
            ' block can reach. Its key is "165".
            If NbreCor = 115 Then
                Tampon2Solution.Text = "165"
                P1.Text = "La vitesse - les coups d’accélération brusque"
                P2.Text = "La résistance  de l’air - le sous-gonflage des roues"
                P3.Text = "Tout ce qui précède"
            End If
        End If

        ' Road signs course, 50 questions, each with a picture. The key is the same as the
        ' question number, "1" to "50".
        If ChoixCours.SelectedIndex = 2 Then
            ' Upper bound 100 gives 101 slots; only 0 to 50 are filled. Both arrays are String,
            ' since As String covers the whole Dim list.
            Dim Cour(100), CorrectionCour(100) As String
            ' This NbreCor is a new local, separate from the vehicle block's variable of the same
            ' name.
            Dim NbreCor As Integer
            ' The explicit 0 matches the value a new Integer already has, and it keeps every
            ' Cour(NbreCor + k) write below landing in slot k.
            NbreCor = 0
            ' Slot 0 holds a statement like slot 1, but the draw yields 1 to 50, so Enonce shows
            ' only slots 1 to 50.
            Cour(NbreCor + 0) = "Que signifie ce panneau :"
            ' Sign question 1 comes up when 50 * Rnd() is under 1, that is for Rnd() below 0.02.
            ' Its branch shows Image1 and writes "1".
            Cour(NbreCor + 1) = "Que signifie ce panneau :"
            Cour(NbreCor + 2) = "Que signifie ce panneau :"
            Cour(NbreCor + 3) = "Que signifie ce panneau :"
            Cour(NbreCor + 4) = "Que signifie ce panneau :"

            Cour(NbreCor + 5) = "Que signifie ce panneau :"
            ' Each sign has a chance of 1 in 50, or 2 percent, per click. Nothing records the
            ' previous draw, so the same sign repeats on the next click with that same 2 percent
            ' chance.
            Cour(NbreCor + 6) = "Que signifie ce panneau :"
            Cour(NbreCor + 7) = "Que signifie ce panneau :"
            Cour(NbreCor + 8) = "Que signifie ce panneau :"
            Cour(NbreCor + 9) = "Que signifie ce panneau :"

            ' Slot 10 is chosen for Rnd() from 0.18 to just under 0.20: 50 times that range is [9,
            ' 10), Int gives 9, and the + 1 gives 10.
            Cour(NbreCor + 10) = "Que signifie ce panneau :"
            Cour(NbreCor + 11) = "Que signifie ce panneau :"
            Cour(NbreCor + 12) = "Que signifie ce panneau :"
            Cour(NbreCor + 13) = "Que signifie ce panneau :"
            Cour(NbreCor + 14) = "Que signifie ce panneau :"

            ' Slot 15 is the last of the first run of open "Que signifie" statements; the
            ' true-or-false run starts at the next slot.
            Cour(NbreCor + 15) = "Que signifie ce panneau :"
            ' Slots 16 to 21 state a sign category and expect a true or false answer. The Vrai and
            ' Faux options are not always in the same position: P1 in some branches, P2 or P3 in
            ' others.
            Cour(NbreCor + 16) = "Ceci est un panneau d'obligation :"
            Cour(NbreCor + 17) = "Ceci est un panneau d'obligation :"
            ' Slots 18 and 19 both state a danger sign. Both branches assign the same captions,
            ' "Faux", "Vrai" and "Rien des deux", so Image18 and Image19 decide the answer.
            Cour(NbreCor + 18) = "Ceci est un panneau de danger :"
            Cour(NbreCor + 19) = "Ceci est un panneau de danger :"

            ' Slots 20 and 21 state a prohibition sign, and both branches put "Vrai" in P1 and
            ' "Faux" in P2.
            Cour(NbreCor + 20) = "Ceci est un panneau d'interdiction :"
            ' Slot 21's statement has two spaces before the colon; Enonce shows it as stored.
            Cour(NbreCor + 21) = "Ceci est un panneau d'interdiction  :"
            ' From slot 22 the open "Que signifie ce panneau" statement returns and is used for
            ' every slot up to 50.
            Cour(NbreCor + 22) = "Que signifie ce panneau :"
            Cour(NbreCor + 23) = "Que signifie ce panneau :"
            Cour(NbreCor + 24) = "Que signifie ce panneau :"

            Cour(NbreCor + 25) = "Que signifie ce panneau :"
            Cour(NbreCor + 26) = "Que signifie ce panneau :"
            Cour(NbreCor + 27) = "Que signifie ce panneau :"
            Cour(NbreCor + 28) = "Que signifie ce panneau :"
            Cour(NbreCor + 29) = "Que signifie ce panneau :"

            ' Slot 30 is chosen for Rnd() from 0.58 to just under 0.60 and pairs with Image30 and
            ' key "30".
            Cour(NbreCor + 30) = "Que signifie ce panneau :"
            Cour(NbreCor + 31) = "Que signifie ce panneau :"
            Cour(NbreCor + 32) = "Que signifie ce panneau :"
            Cour(NbreCor + 33) = "Que signifie ce panneau :"
            Cour(NbreCor + 34) = "Que signifie ce panneau :"

            Cour(NbreCor + 35) = "Que signifie ce panneau :"
            Cour(NbreCor + 36) = "Que signifie ce panneau :"
            Cour(NbreCor + 37) = "Que signifie ce panneau :"
            Cour(NbreCor + 38) = "Que signifie ce panneau :"
            Cour(NbreCor + 39) = "Que signifie ce panneau :"

            ' Slot 40 pairs with Image40 and key "40"; in this block the picture number, the key
            ' and the slot are the same number.
            Cour(NbreCor + 40) = "Que signifie ce panneau :"
            Cour(NbreCor + 41) = "Que signifie ce panneau :"
            Cour(NbreCor + 42) = "Que signifie ce panneau :"
            Cour(NbreCor + 43) = "Que signifie ce panneau :"
            Cour(NbreCor + 44) = "Que signifie ce panneau :"

            Cour(NbreCor + 45) = "Que signifie ce panneau :"
            Cour(NbreCor + 46) = "Que signifie ce panneau :"
            Cour(NbreCor + 47) = "Que signifie ce panneau :"
            Cour(NbreCor + 48) = "Que signifie ce panneau :"
            Cour(NbreCor + 49) = "Que signifie ce panneau :"

            ' Slot 50 is the last statement and the top of the draw. Image51, the next picture
            ' number, is already the vehicle course's first picture.
            Cour(NbreCor + 50) = "Que signifie ce panneau :"

            ' As in the vehicle block, only CorrectionCour slots 0 to 4 are set here; each branch
            ' writes its own key to Tampon2Solution.
            CorrectionCour(NbreCor + 0) = "1"
            CorrectionCour(NbreCor + 1) = "2"
            CorrectionCour(NbreCor + 2) = "3"
            CorrectionCour(NbreCor + 3) = "4"
            CorrectionCour(NbreCor + 4) = "5"


            ' Reseeds Rnd from the system timer before each draw.
            Randomize()
            ' Range 1 to 50: Int(50 * Rnd()) gives 0 through 49, then + 1. Example: Rnd() = 0.99
            ' gives Int(49.5) + 1 = 50, the last sign. The 50 must match the last filled Cour slot
            ' and the last If branch below.
            NbreCor = Int(50 * Rnd() + 0) + 1

            ' Same reset as the vehicle course: result controls hidden, buffers emptied and
            ' hidden, gains hidden outside exam mode.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            ' No branch in this handler writes Tampon1Solution, so after any click that reaches a
            ' reset like this one it holds an empty string.
            Tampon1Solution.Text = ""
            Tampon2Solution.Text = ""
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            Enonce.Visible = True
            masquer.Visible = False
            ' If the previous click ran an exam block, gains was showing the running score.
            ' Choosing a course hides it here without changing its text or NbreQuestion.
            gains.Visible = False

            ' Each sign question gets its own 30-second start in Chrono.
            Timer1.Start()
            ' Chrono gets the string "30" for each sign question, as in every course block; the
            ' exam blocks leave it alone.
            Chrono.Text = "30"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' Previous selection cleared and all three choices enabled again, so the new question
            ' can be answered.
            P1.Checked = False
            P2.Checked = False
            P3.Checked = False
            P1.Enabled = True
            P2.Enabled = True
            P3.Enabled = True
            Choix.Visible = True

            ' Must follow the draw, since NbreCor is 0 until then.
            Enonce.Text = Cour(NbreCor)

            ' For signs, the key equals the drawn number, and the picture control carries the same
            ' number: question n shows Image n and stores "n". Question 1 gives Image1 and "1";
            ' question 50 gives Image50 and "50". Pictures are not hidden between questions, so
            ' BringToFront is what keeps the current sign above earlier ones.
            If NbreCor = 1 Then
                ' Image1 to Image50 are separate controls from the vehicle course's Image51 to
                ' Image125. A sign picture and a vehicle picture can be visible at the same time,
                ' and whichever was brought to the front last is on top.
                Image1.Visible = True
                Image1.BringToFront()
                ' Key "1" is also what the blocks at indexes 3, 4, 5 and 7 write for their
                ' question 1. The key alone does not say which course served the question;
                ' ChoixCours.SelectedIndex does.
                Tampon2Solution.Text = "1"
                P1.Text = "Obligation de tourner à gauche"
                P2.Text = "Danger de tourner à gauche"
                P3.Text = "Interdiction de tourner à gauche"
            End If
            ' Sign 2 is drawn for Rnd() from 0.02 to just under 0.04.
            If NbreCor = 2 Then
                Image2.Visible = True
                Image2.BringToFront()
                Tampon2Solution.Text = "2"
                P1.Text = "Interdiction de tourner à droite"
                P2.Text = "Obligation de tourner à droite"
                P3.Text = "Interdiction de tourner à gauche"
            End If
            If NbreCor = 3 Then
                Image3.Visible = True
                Image3.BringToFront()
                Tampon2Solution.Text = "3"
                P1.Text = "Obligation de contourner par la droite"
                P2.Text = "Obligation de tourner à droite"
                P3.Text = "Interdiction de tourner à gauche"
            End If
            ' Questions 3 and 4 both offer "Obligation de contourner par la droite" as P1; Image3
            ' and Image4 decide between them.
            If NbreCor = 4 Then
                Image4.Visible = True
                Image4.BringToFront()
                Tampon2Solution.Text = "4"
                P1.Text = "Obligation de contourner par la droite"
                P2.Text = "Obligation de tourner à droite"
                P3.Text = "Obligation de contourner par la gauche"
            End If
            If NbreCor = 5 Then
                Image5.Visible = True
                Image5.BringToFront()
                Tampon2Solution.Text = "5"
                P1.Text = "Obligation de tourner à gauche à la prochaine intersection"
                P2.Text = "Interdiction de tourner à droite"
                P3.Text = "Obligation de contourner par la gauche"
            End If
            ' Questions 5 and 6 offer the same P2 and P3 and differ in P1 only by direction, "à
            ' gauche" versus "à droite".
            If NbreCor = 6 Then
                Image6.Visible = True
                Image6.BringToFront()
                Tampon2Solution.Text = "6"
                P1.Text = "Obligation de tourner à droite à la prochaine intersection"
                P2.Text = "Interdiction de tourner à droite"
                P3.Text = "Obligation de contourner par la gauche"

            End If
            If NbreCor = 7 Then
                Image7.Visible = True
                Image7.BringToFront()
                Tampon2Solution.Text = "7"
                P1.Text = "Obligation de tourner à droite à la prochaine intersection"
                P2.Text = "Interdiction de tourner à droite"
                P3.Text = "Obligation d'aller tout droit ou tourner à droite"

            End If
            ' Question 8 shows Image8 and writes "8"; Rnd() from 0.14 to just under 0.16 selects
            ' it.
            If NbreCor = 8 Then
                Image8.Visible = True
                Image8.BringToFront()
                Tampon2Solution.Text = "8"
                P1.Text = "Obligation de tourner à droite à la prochaine intersection"
                P2.Text = "Obligation d'aller tout droit ou tourner à gauche"
                P3.Text = "Interdiction de tourner à gauche"

            End If
            If NbreCor = 9 Then
                Image9.Visible = True
                Image9.BringToFront()
                Tampon2Solution.Text = "9"
                P1.Text = "Obligation de tourner à droite à la prochaine intersection"
                P2.Text = "Obligation d'aller à droite ou à gauche"
                P3.Text = "Interdiction de tourner à gauche"

            End If
            ' Question 10's captions mention a speed and a distance, but they are display strings
            ' only; nothing reads numbers out of them.
            If NbreCor = 10 Then
                Image10.Visible = True
                Image10.BringToFront()
                Tampon2Solution.Text = "10"
                P1.Text = "Obligation de rouler au-moins à 30km/h"
                P2.Text = "Interdiction de rouler au-moins à 30km/h"
                P3.Text = "Intersection à 30m"

            End If
            If NbreCor = 11 Then
                Image11.Visible = True
                Image11.BringToFront()
                Tampon2Solution.Text = "11"
                P1.Text = "Obligation d'aller tout droit"
                P2.Text = "Interdiction d'aller tout droit"
                P3.Text = "Obligation de tourner"

            End If
            ' Questions 10 and 12 share "Obligation de rouler au-moins à 30km/h", as P1 in 10 and
            ' P2 in 12, so their pictures decide which applies.
            If NbreCor = 12 Then
                Image12.Visible = True
                Image12.BringToFront()
                Tampon2Solution.Text = "12"
                P1.Text = "Fin obligation de rouler au-moins à 30km/h"
                P2.Text = "Obligation de rouler au-moins à 30km/h"
                P3.Text = "Intersection à plus de 30m"

            End If
            If NbreCor = 13 Then
                Image13.Visible = True
                Image13.BringToFront()
                Tampon2Solution.Text = "13"
                P1.Text = "Sortir d'aire piétonne"
                P2.Text = "Entrée d'aire piétonne"
                P3.Text = "Obliger aux piétons de circuler"

            End If
            ' Questions 13 to 15 each offer an end-of-zone or exit caption as P1 and its opposite
            ' as P2.
            If NbreCor = 14 Then
                Image14.Visible = True
                Image14.BringToFront()
                Tampon2Solution.Text = "14"
                P1.Text = "Fin de chemin obligatoire pour cavaliers"
                P2.Text = "Chemin obligatoire pour cavaliers"
                P3.Text = "Obliger aux cavaliers de circuler"

            End If
            If NbreCor = 15 Then
                Image15.Visible = True
                Image15.BringToFront()
                Tampon2Solution.Text = "15"
                P1.Text = "Fin de piste ou de bande cyclable"
                P2.Text = "Piste ou de bande cyclable"
                P3.Text = "Obliger aux cyclistes de circuler"

            End If
            ' Branch 16 shows Image16 and writes "16". Combined with the obligation statement in
            ' slot 16, it makes a true-or-false question about the pictured sign.
            If NbreCor = 16 Then
                Image16.Visible = True
                Image16.BringToFront()
                Tampon2Solution.Text = "16"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Rien des deux"

            End If
            ' Question 17 uses "Rien" as P2, where its neighbours use "Rien des deux" as P3.
            If NbreCor = 17 Then
                Image17.Visible = True
                Image17.BringToFront()
                Tampon2Solution.Text = "17"
                P1.Text = "Faux"
                P2.Text = "Rien"
                P3.Text = "Vrai"

            End If
            If NbreCor = 18 Then
                Image18.Visible = True
                Image18.BringToFront()
                Tampon2Solution.Text = "18"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Rien des deux"

            End If

            If NbreCor = 19 Then
                Image19.Visible = True
                Image19.BringToFront()
                Tampon2Solution.Text = "19"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Rien des deux"

            End If
            ' Question 20 is drawn for Rnd() from 0.38 to just under 0.40 and writes "20".
            If NbreCor = 20 Then
                Image20.Visible = True
                Image20.BringToFront()
                Tampon2Solution.Text = "20"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Rien des deux"

            End If
            If NbreCor = 21 Then
                Image21.Visible = True
                Image21.BringToFront()
                Tampon2Solution.Text = "21"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Rien des deux"

            End If
            ' Questions 22 to 25 share one caption pattern, "Virage dangereux", "Simple virage"
            ' and "Au virage tourner", varying only the direction words.
            If NbreCor = 22 Then
                Image22.Visible = True
                Image22.BringToFront()
                Tampon2Solution.Text = "22"
                P1.Text = "Virage dangereux à droite"
                P2.Text = "Simple virage à droite"
                P3.Text = "Au virage tourner à droite"

            End If
            If NbreCor = 23 Then
                Image23.Visible = True
                Image23.BringToFront()
                Tampon2Solution.Text = "23"
                P1.Text = "Virage dangereux à gauche"
                P2.Text = "Simple virage à gauche"
                P3.Text = "Au virage tourner à gauche"

            End If
            If NbreCor = 24 Then
                Image24.Visible = True
                Image24.BringToFront()
                Tampon2Solution.Text = "24"
                P1.Text = "Virage dangereux à droite puis à gauche"
                P2.Text = "Simple virage à droite puis à gauche"
                P3.Text = "Au virage tourner à droite puis à gauche"

            End If
            If NbreCor = 25 Then
                Image25.Visible = True
                Image25.BringToFront()
                Tampon2Solution.Text = "25"
                P1.Text = "Virage dangereux à gauche puis à droite"
                P2.Text = "Simple virage à gauche puis à droite"
                P3.Text = "Au virage tourner à gauche puis à droite"

            End If

            ' Question 26 is drawn for Rnd() from 0.50 to just under 0.52: 50 * 0.5 = 25, Int
            ' gives 25, and the + 1 gives 26.
            If NbreCor = 26 Then
                Image26.Visible = True
                Image26.BringToFront()
                Tampon2Solution.Text = "26"
                P1.Text = "Route rétrécie"
                P2.Text = "Route barrée"
                P3.Text = "Route pointue"

            End If
            If NbreCor = 27 Then
                Image27.Visible = True
                Image27.BringToFront()
                Tampon2Solution.Text = "27"
                P1.Text = "Route rétrécie vers la droite"
                P2.Text = "Route rétrécie vers la gauche"
                P3.Text = "Route supprimer"

            End If
            ' Questions 28 and 29 share three captions with P2 and P3 swapped; Image28 and Image29
            ' decide which applies.
            If NbreCor = 28 Then
                Image28.Visible = True
                Image28.BringToFront()
                Tampon2Solution.Text = "28"
                P1.Text = "Attention caillaisse"
                P2.Text = "Attention Ralentisseur"
                P3.Text = "Attention Dos d'âne"

            End If
            If NbreCor = 29 Then
                Image29.Visible = True
                Image29.BringToFront()
                Tampon2Solution.Text = "29"
                P1.Text = "Attention caillaisse"
                P2.Text = "Attention Dos d'âne"
                P3.Text = "Attention Ralentisseur"

            End If
            If NbreCor = 30 Then
                Image30.Visible = True
                Image30.BringToFront()
                Tampon2Solution.Text = "30"
                P1.Text = "Attention colline dangereuse"
                P2.Text = "Attention Route coupée"
                P3.Text = "Attention Route glissante"

            End If
            ' Question 31 offers the same three captions as question 27, with P2 and P3 swapped.
            If NbreCor = 31 Then
                Image31.Visible = True
                Image31.BringToFront()
                Tampon2Solution.Text = "31"
                P1.Text = "Route rétrécie vers la droite"
                P2.Text = "Route supprimer"
                P3.Text = "Route rétrécie vers la gauche"

            End If
            If NbreCor = 32 Then
                Image32.Visible = True
                Image32.BringToFront()
                Tampon2Solution.Text = "32"
                P1.Text = "Passage pour élève"
                P2.Text = "Passage pour voiture"
                P3.Text = "Passage pour piétons"

            End If
            ' Question 33 writes "33" and is drawn for Rnd() from 0.64 to just under 0.66.
            If NbreCor = 33 Then
                Image33.Visible = True
                Image33.BringToFront()
                Tampon2Solution.Text = "33"
                P1.Text = "Attention passage pour parents et enfants"
                P2.Text = "Attention endroit fréquenté par les enfants"
                P3.Text = "Attention passage pour piétons"

            End If
            If NbreCor = 34 Then
                Image34.Visible = True
                Image34.BringToFront()
                Tampon2Solution.Text = "34"
                P1.Text = "Attention barrière pour élevage"
                P2.Text = "Attention passage à fonctionnement manuel"
                P3.Text = "Attention route barrée"

            End If
            If NbreCor = 35 Then
                Image35.Visible = True
                Image35.BringToFront()
                Tampon2Solution.Text = "35"
                P1.Text = "Attention passage à niveau"
                P2.Text = "Attention passage à niveau sans barrière"
                P3.Text = "Attention passage de train"

            End If
            ' Question 36 is drawn for Rnd() from 0.70 to just under 0.72 and writes "36".
            If NbreCor = 36 Then
                Image36.Visible = True
                Image36.BringToFront()
                Tampon2Solution.Text = "36"
                P1.Text = "Pas de danger"
                P2.Text = "Danger pouvant être précisé ou non"
                P3.Text = "Pas de risque"

            End If
            If NbreCor = 37 Then
                Image37.Visible = True
                Image37.BringToFront()
                Tampon2Solution.Text = "37"
                P1.Text = "Intersection de deux routes secondaires"
                P2.Text = "Intersection où vous êtes prioritaire"
                P3.Text = "Intersection de deux routes à grande circulation"

            End If
            If NbreCor = 38 Then
                Image38.Visible = True
                Image38.BringToFront()
                Tampon2Solution.Text = "38"
                P1.Text = "Interdit de doubler les véhicules"
                P2.Text = "Avoir la priorité par rapport au sens inverse"
                P3.Text = "Céder le passage à la circulation en sens inverse"

            End If
            If NbreCor = 39 Then
                Image39.Visible = True
                Image39.BringToFront()
                Tampon2Solution.Text = "39"
                P1.Text = "Sens de rotation"
                P2.Text = "Sens autoriser"
                P3.Text = "Sens interdit"

            End If
            If NbreCor = 40 Then
                Image40.Visible = True
                Image40.BringToFront()
                Tampon2Solution.Text = "40"
                P1.Text = "Interdit de tourner au rond point"
                P2.Text = "Circulation autorisée à tout véhicule dans les deux sens"
                P3.Text = "Circulation interdit à tout véhicule dans les deux sens"

            End If
            If NbreCor = 41 Then
                Image41.Visible = True
                Image41.BringToFront()
                Tampon2Solution.Text = "41"
                P1.Text = "Céder passage au transport de marchandises"
                P2.Text = "Priorité au transport de marchandises"
                P3.Text = "Interdiction au transport de marchandises de dépasser"

            End If
            ' Questions 42 and 43 each offer an "Accès interdit" caption, as P3 in 42 and P1 in
            ' 43, matched with Image42 and Image43.
            If NbreCor = 42 Then
                Image42.Visible = True
                Image42.BringToFront()
                Tampon2Solution.Text = "42"
                P1.Text = "Priorité aux véhicules à moteur"
                P2.Text = "Accès autorisé aux véhicules à moteur"
                P3.Text = "Accès interdit aux véhicules à moteur"

            End If
            If NbreCor = 43 Then
                Image43.Visible = True
                Image43.BringToFront()
                Tampon2Solution.Text = "43"
                P1.Text = "Accès interdit aux piétons"
                P2.Text = "Accès autorisé aux piétons"
                P3.Text = "Interdit de marcher ici"

            End If
            If NbreCor = 44 Then
                Image44.Visible = True
                Image44.BringToFront()
                Tampon2Solution.Text = "44"
                P1.Text = "Arrêt et stationnement interdits"
                P2.Text = "Arrêt et stationnement autorisés"
                P3.Text = "Arrêt interdit et stationnement autorisé"

            End If
            ' Questions 44 and 45 both offer "Arrêt interdit et stationnement autorisé" as P3.
            If NbreCor = 45 Then
                Image45.Visible = True
                Image45.BringToFront()
                Tampon2Solution.Text = "45"
                P1.Text = "Stationnement interdit"
                P2.Text = "Arrêt interdit"
                P3.Text = "Arrêt interdit et stationnement autorisé"

            End If
            If NbreCor = 46 Then
                Image46.Visible = True
                Image46.BringToFront()
                Tampon2Solution.Text = "46"
                P1.Text = "Limitation de vitesse à 70km/h"
                P2.Text = "Limitation de vitesse sur 70km"
                P3.Text = "Limitation de vitesse à plus de 70km/h"

            End If
            ' Questions 47, 48 and 49 each offer length, width and height versions of one
            ' restriction in varying orders, with limits of 10m, 3,5m and 2,5m.
            If NbreCor = 47 Then
                Image47.Visible = True
                Image47.BringToFront()
                Tampon2Solution.Text = "47"
                P1.Text = "Accès interdit aux véhicules long de plus de 10m"
                P2.Text = "Accès interdit aux véhicules large de plus de 10m"
                P3.Text = "Accès interdit aux véhicules haut de plus de 10m"

            End If
            If NbreCor = 48 Then
                Image48.Visible = True
                Image48.BringToFront()
                Tampon2Solution.Text = "48"
                P1.Text = "Accès interdit aux véhicules long de plus de 3,5m"
                P2.Text = "Accès interdit aux véhicules haut  de plus de 3,5m"
                P3.Text = "Accès interdit aux véhicules large de plus de 3,5m"

            End If
            If NbreCor = 49 Then
                Image49.Visible = True
                Image49.BringToFront()
                Tampon2Solution.Text = "49"
                P1.Text = "Accès interdit aux véhicules long de plus de 2,5m"
                P2.Text = "Accès interdit aux véhicules large de plus de 2,5m"
                P3.Text = "Accès interdit aux véhicules haut de plus de 2,5m"

            End If
            ' Question 50 is the highest value the draw returns, so this is the last branch
            ' reached.
            If NbreCor = 50 Then
                Image50.Visible = True
                Image50.BringToFront()
                Tampon2Solution.Text = "50"
                P1.Text = "Interdiction de tourner à droite"
                P2.Text = "Interdiction de faire demi-tour"
                P3.Text = "Interdiction de tourner à gauche"

            End If

        End If

        ' Driving course, 20 text-only questions. No picture control is touched, and the key
        ' equals the question number, "1" to "20".
        If ChoixCours.SelectedIndex = 3 Then
            ' These arrays are new locals with upper bound 100, unrelated to the arrays of the
            ' same names in the other blocks; only slots 1 to 20 of Cour get text.
            Dim Cour(100), CorrectionCour(100) As String
            Dim NbreCor As Integer
            NbreCor = 0

            ' Filling starts at slot 1, so slot 0 stays Nothing. The draw below begins at 1 and so
            ' never reads it.
            Cour(NbreCor + 1) = "Une bonne position des mains au volant doit être :"
            ' Slot 2 is drawn for Rnd() from 0.05 to just under 0.10: 20 times that range is [1,
            ' 2), Int gives 1, and the + 1 gives 2. Each driving question has a 5 percent chance
            ' per click.
            Cour(NbreCor + 2) = "Pour faire une marche arrière, la main au volant doit montrer : "
            Cour(NbreCor + 3) = "Pour faire une marche arrière, le chauffeur doit être :"
            Cour(NbreCor + 4) = "La pédale d’embrayage est située : "
            Cour(NbreCor + 5) = "La pédale d’embrayage sert : "

            Cour(NbreCor + 6) = "La pédale de frein sert :"
            Cour(NbreCor + 7) = "La vitesse pour déplacer un véhicule est la : "
            Cour(NbreCor + 8) = "La pédale d’accélération est située :"
            Cour(NbreCor + 9) = "Patiner c’est : "
            ' Slot 10 is selected for Rnd() from 0.45 to just under 0.50.
            Cour(NbreCor + 10) = "Embrayer c’est :"

            Cour(NbreCor + 11) = "Un arrêt est :"
            Cour(NbreCor + 12) = "Faire un arrêt c’est : "
            Cour(NbreCor + 13) = "Marquer un temps d’arrêt c’est:"
            Cour(NbreCor + 14) = "Pendant le freinage les éléments suivant sont directement impliqués : "
            ' Slot 15 pairs with the branch that writes key "15"; in this block the key, the slot
            ' and the drawn number are the same.
            Cour(NbreCor + 15) = "Le frein moteur c’est : "

            Cour(NbreCor + 16) = "Le vaporlock est la conséquence d’une utilisation non prolongée des freins :"
            Cour(NbreCor + 17) = "Lors d’un stationnement en épis, les véhicules sont en biais : "
            Cour(NbreCor + 18) = "Lors d’un stationnement en bataille, les véhicules sont :"
            Cour(NbreCor + 19) = "Lors d’un stationnement en créneau, les véhicules sont : "
            ' Slot 20 is the last one filled and the top of the draw; Rnd() from 0.95 up to just
            ' under 1 selects it.
            Cour(NbreCor + 20) = "Un stationnement peut se faire :"


            ' Here CorrectionCour(0) gets "1" while Cour(0) stays Nothing, so the two arrays in
            ' this block are filled over different slot ranges.
            CorrectionCour(NbreCor + 0) = "1"
            CorrectionCour(NbreCor + 1) = "2"
            CorrectionCour(NbreCor + 2) = "3"
            CorrectionCour(NbreCor + 3) = "4"
            CorrectionCour(NbreCor + 4) = "5"


            ' Reseeds Rnd from the system timer before drawing.
            Randomize()
            ' Range 1 to 20, matching Cour(1) through Cour(20). Example: Rnd() = 0.049 gives
            ' Int(0.98) + 1 = 1. Adding a question means raising 20 here and adding both the
            ' statement and its answer branch.
            NbreCor = Int(20 * Rnd() + 0) + 1

            ' Same reset as the other courses before the new question is shown.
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
            ' gains is hidden here too. Moving from an exam to this course takes the running score
            ' off the screen, while NbreQuestion keeps its value.
            gains.Visible = False

            ' Restarts the timer and sets Chrono to "30" for this question.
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

            ' Must follow the draw, so Enonce shows the statement for the number just drawn.
            Enonce.Text = Cour(NbreCor)

            ' Branch n writes key "n" and the three answer texts. There is no picture for this
            ' course.
            If NbreCor = 1 Then

                ' Key "1" for the driving course; the draw gives 1 when Rnd() is below 0.05. No
                ' picture is touched, so any picture from another course stays where it was.
                Tampon2Solution.Text = "1"
                P1.Text = "9h15"
                P2.Text = "10h10"
                P3.Text = "Les deux"
            End If
            If NbreCor = 2 Then

                ' Questions 1 and 2 both offer "9h15" as P1, a clock position given as text.
                Tampon2Solution.Text = "2"
                P1.Text = "9h15"
                P2.Text = "6h"
                P3.Text = "12h"
            End If
            If NbreCor = 3 Then

                Tampon2Solution.Text = "3"
                P1.Text = "Debout"
                P2.Text = "Assis"
                P3.Text = "De profil"
            End If
            If NbreCor = 4 Then

                Tampon2Solution.Text = "4"
                P1.Text = "A l'extrême droite"
                P2.Text = "Au milieu"
                P3.Text = "A l'extrême gauche"
            End If
            ' Question 5 writes "5"; Rnd() from 0.20 to just under 0.25 selects it.
            If NbreCor = 5 Then

                Tampon2Solution.Text = "5"
                P1.Text = "Changer de vitesse"
                P2.Text = "A déplacer le véhicule"
                P3.Text = "Les deux"
            End If
            ' Question 6 puts "Tout ce qui suit" in P1, with the two specific captions in P2 and
            ' P3.
            If NbreCor = 6 Then
                Tampon2Solution.Text = "6"
                P1.Text = "Tout ce qui suit"
                P2.Text = "A  ralentir le véhicule"
                P3.Text = "A immobiliser complètement le véhicule"
            End If
            If NbreCor = 7 Then
                Tampon2Solution.Text = "7"
                P1.Text = "1ère"
                P2.Text = "4ème"
                P3.Text = "Les deux"

            End If
            If NbreCor = 8 Then
                Tampon2Solution.Text = "8"
                P1.Text = "A  droite"
                P2.Text = "A gauche"
                P3.Text = "Au centre"

            End If
            ' Questions 9 and 10 share "Appuyer la pédale d’embrayage à fond" as P2.
            If NbreCor = 9 Then
                Tampon2Solution.Text = "9"
                P1.Text = "Appuyer la pédale d’embrayage à moitié"
                P2.Text = "Appuyer la pédale d’embrayage à fond"
                P3.Text = "Les deux"

            End If
            If NbreCor = 10 Then
                Tampon2Solution.Text = "10"
                P1.Text = "Lever progressivement le pied sur la pédale d’embrayage"
                P2.Text = "Appuyer la pédale d’embrayage à fond"
                P3.Text = "Débrayer"

            End If
            ' Questions 11 to 13 all use immobilisation captions; 12 and 13 share the same three
            ' with P1 and P2 swapped.
            If NbreCor = 11 Then
                Tampon2Solution.Text = "11"
                P1.Text = "L'immobilisation prolongée d’un véhicule"
                P2.Text = "L’immobilisation momentanée d’un véhicule"
                P3.Text = "L’immobilisation involontaire d’un véhicule"

            End If
            If NbreCor = 12 Then
                Tampon2Solution.Text = "12"
                P1.Text = "Immobiliser  involontairement son véhicule"
                P2.Text = "Immobiliser  volontairement son véhicule"
                P3.Text = "Immobiliser brusquement son véhicule"

            End If
            If NbreCor = 13 Then
                Tampon2Solution.Text = "13"
                P1.Text = "Immobiliser  volontairement son véhicule"
                P2.Text = "Immobiliser  involontairement son véhicule"
                P3.Text = "Immobiliser brusquement son véhicule"

            End If
            ' Question 14's three captions all begin with "Plaquettes de frein" and differ in the
            ' remaining items.
            If NbreCor = 14 Then
                Tampon2Solution.Text = "14"
                P1.Text = "Plaquettes de frein – disques de frein – capot  – plateaux"
                P2.Text = "Plaquettes de frein – disques de frein – garnitures  – plateaux"
                P3.Text = "Plaquettes de frein – roue de secours – plateaux"

            End If
            If NbreCor = 15 Then
                Tampon2Solution.Text = "15"
                P1.Text = "Le ralentissement du véhicule en arrêtant le moteur"
                P2.Text = "Le ralentissement du véhicule  suite à la rétrograde ou à la décélération"
                P3.Text = "Le ralentissement du véhicule par le moteur diesel"

            End If
            ' Questions 16 and 17 both start with "Rien de tout ce qui suit" and put "Vrai" in P2
            ' and P3 respectively.
            If NbreCor = 16 Then
                Tampon2Solution.Text = "16"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"

            End If
            If NbreCor = 17 Then
                Tampon2Solution.Text = "17"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Faux"
                P3.Text = "Vrai"

            End If
            ' Questions 18 and 19 both offer "Parallèles" and "Perpendiculaire" captions, in
            ' different positions.
            If NbreCor = 18 Then
                Tampon2Solution.Text = "18"
                P1.Text = "Parallèles à la chaussée"
                P2.Text = "Alignés les uns derrières les autres"
                P3.Text = "Perpendiculaire à la chaussée"

            End If
            If NbreCor = 19 Then
                Tampon2Solution.Text = "19"
                P1.Text = "Alignés les uns à côté des autres"
                P2.Text = "Perpendiculaires à la chaussée"
                P3.Text = "Parallèles à la chaussée "

            End If
            ' Question 20 is the top of the draw for this block, reached for Rnd() from 0.95 up to
            ' just under 1.
            If NbreCor = 20 Then
                Tampon2Solution.Text = "20"
                P1.Text = "A un virage"
                P2.Text = "Devant l’hôpital"
                P3.Text = "A l’endroit non interdit"

            End If
        End If

        ' Licence and insurance course, 30 text-only questions. Keys "1" to "30" equal the drawn
        ' number.
        If ChoixCours.SelectedIndex = 4 Then
            ' Upper bound 100 gives 101 slots; only slots 1 to 30 of Cour are filled in this
            ' block.
            Dim Cour(100), CorrectionCour(100) As String
            Dim NbreCor As Integer
            NbreCor = 0

            ' Slot 0 stays Nothing; the draw yields 1 to 30 only.
            Cour(NbreCor + 1) = "Le permis de conduire est une pièce du véhicule :"
            ' Slot 2 is drawn for Rnd() from about 0.0333 to 0.0667, since 30 times that range is
            ' [1, 2). Each of the 30 questions has a chance of 1 in 30, about 3.3 percent per
            ' click.
            Cour(NbreCor + 2) = "La carte de contribuable est obligatoire pour tous les véhicules : "
            Cour(NbreCor + 3) = "Le certificat de visite technique atteste que :"
            Cour(NbreCor + 4) = "La carte grise contient : "
            Cour(NbreCor + 5) = "L’attestation d’assurance : "
            Cour(NbreCor + 6) = "Un bon conducteur doit être :"
            Cour(NbreCor + 7) = "Conduire avec un taux d’alcool compris entre 0.5g/litre et 0.8g/litre est : "
            Cour(NbreCor + 8) = "Conduire avec un taux d’alcool à partir de 0.8g/litre est :"
            Cour(NbreCor + 9) = "Un conducteur doit avoir une bonne acuité visuelle de : "
            Cour(NbreCor + 10) = "Après avoir bu, un conducteur :"
            Cour(NbreCor + 11) = "Il existe les permis :"
            Cour(NbreCor + 12) = "Le permis B est destiné : "
            Cour(NbreCor + 13) = "Le permis B a une validité de :"
            ' Slot 14 pairs with key "14"; its branch offers "Faux", "Vrai" and "ça dépend".
            Cour(NbreCor + 14) = "En zone CEMAC, un permis B avec une ancienneté de 1 an est requis pour le permis C : "
            Cour(NbreCor + 15) = "La saisie du permis de conduire peut se faire : "
            Cour(NbreCor + 16) = "La suspension  du permis de conduire :"
            Cour(NbreCor + 17) = "Certains éléments du permis de conduire sont : "
            Cour(NbreCor + 18) = "Pour composer le permis B, il faut d’abord avoir le permis A :"
            Cour(NbreCor + 19) = "Le permis A concerne les : "
            Cour(NbreCor + 20) = "Le permis T ou certificat de capacité s’obtient :"
            Cour(NbreCor + 21) = "Toutes les assurances protègent  le véhicule et les passagers :"
            ' Slot 22 pairs with the branch that writes key "22". The table has no blank-line
            ' grouping here, but the slot numbers still run from 1 to 30 without gaps.
            Cour(NbreCor + 22) = "La responsabilité civile est une garantie qui prend en charge les dommages : "
            Cour(NbreCor + 23) = "Même l’Etat est obligé de payer la responsabilité civile :"
            Cour(NbreCor + 24) = "La durée minimum et maximum de l’assurance est de : "
            Cour(NbreCor + 25) = "Le délai de déclaration d’un sinistre est de : "
            Cour(NbreCor + 26) = "La zone CEMAC a une carte d’assurance internationale à responsabilité civile appelée :"
            Cour(NbreCor + 27) = "En assurance, un département fait partie de la zone B : "
            Cour(NbreCor + 28) = "L’assurance des véhicules personnels est de la catégorie :"
            Cour(NbreCor + 29) = "La responsabilité civile ne couvre pas le conducteur et son véhicule en cas d’accident : "
            ' Slot 30 is the last one filled and the top of the draw, selected for Rnd() from
            ' about 0.9667 up to just under 1.
            Cour(NbreCor + 30) = "L’avenant est  :"

            ' Only CorrectionCour slots 0 to 4 are set, the same five values as in every block.
            CorrectionCour(NbreCor + 0) = "1"
            CorrectionCour(NbreCor + 1) = "2"
            CorrectionCour(NbreCor + 2) = "3"
            CorrectionCour(NbreCor + 3) = "4"
            CorrectionCour(NbreCor + 4) = "5"

            ' Reseeds Rnd from the system timer before the draw.
            Randomize()
            ' Range 1 to 30, matching Cour(1) through Cour(30) and the 30 answer branches below.
            ' Example: Rnd() = 0.5 gives Int(15) + 1 = 16.
            NbreCor = Int(30 * Rnd() + 0) + 1

            ' Same reset as the other course blocks, including hiding gains.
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

            ' Timer restarted and Chrono set to "30" for this question.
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

            ' Reads the slot chosen by the draw just above.
            Enonce.Text = Cour(NbreCor)

            ' Each branch sets the key and three answers. No picture control is changed by this
            ' course.
            If NbreCor = 1 Then
                ' Question 1 is drawn for Rnd() below 1/30, about 0.0333. The branch writes "1"
                ' and the three captions.
                Tampon2Solution.Text = "1"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Autres"

            End If
            ' Questions 1 and 2 assign the identical caption strings "Faux", "Vrai" and "Autres";
            ' only the statement and key tell them apart.
            If NbreCor = 2 Then
                Tampon2Solution.Text = "2"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "Autres"

            End If
            If NbreCor = 3 Then
                Tampon2Solution.Text = "3"
                P1.Text = "Le véhicule est en bon état"
                P2.Text = "Le conducteur est en bon état"
                P3.Text = "Les deux"

            End If
            If NbreCor = 4 Then
                Tampon2Solution.Text = "4"
                P1.Text = "Les références du véhicule"
                P2.Text = "Les informations du chauffeur"
                P3.Text = "Le dossier du véhicule"

            End If
            If NbreCor = 5 Then
                Tampon2Solution.Text = "5"
                P1.Text = "Tout ce qui suit"
                P2.Text = "Couvre le chauffeur en cas d’accident"
                P3.Text = "Couvre le véhicule en cas d’accident"

            End If
            If NbreCor = 6 Then
                Tampon2Solution.Text = "6"
                P1.Text = "Prudent – courtois et patient"
                P2.Text = "Prudent – presser et courtois"
                P3.Text = "Orgueilleux – patient et poli"

            End If
            ' Questions 7 and 8 share "Un délit" and "contravention" captions in swapped
            ' positions, with "Les deux" as P3 in both.
            If NbreCor = 7 Then
                Tampon2Solution.Text = "7"
                P1.Text = "Passible d’une contravention"
                P2.Text = "Un délit"
                P3.Text = "Les deux"

            End If
            If NbreCor = 8 Then
                Tampon2Solution.Text = "8"
                P1.Text = "Un délit "
                P2.Text = "Une contravention"
                P3.Text = "Les deux"

            End If
            ' Question 9's captions are fractions written as text; "5/10 " carries a trailing
            ' space that is part of the caption.
            If NbreCor = 9 Then
                Tampon2Solution.Text = "9"
                P1.Text = "5/10 "
                P2.Text = "2/10"
                P3.Text = "4/10"

            End If
            If NbreCor = 10 Then
                Tampon2Solution.Text = "10"
                P1.Text = "Tout ce qui suit"
                P2.Text = "Voir moins bien sur les côtés"
                P3.Text = "A une très grande sensibilité à l’éblouissement"

            End If
            ' Question 11 writes "11"; Rnd() from 1/3 to just under about 0.3667 selects it.
            If NbreCor = 11 Then
                Tampon2Solution.Text = "11"
                P1.Text = "A, B, C, D, E seulement"
                P2.Text = "A, B, C, D, E, F, G"
                P3.Text = "De conduire, motos, taxis"

            End If
            If NbreCor = 12 Then
                Tampon2Solution.Text = "12"
                P1.Text = "Aux véhiculex de plus de 15 places"
                P2.Text = "Aux véhiculex de moins de 3,5 tonnes ou moins de 10 places"
                P3.Text = "Les deux"

            End If
            If NbreCor = 13 Then
                Tampon2Solution.Text = "13"
                P1.Text = "5 ans"
                P2.Text = "10 ans"
                P3.Text = "1 an"

            End If
            ' Question 14 writes "14" and offers "Faux", "Vrai" and "ça dépend", the same captions
            ' as question 18 with the first two swapped.
            If NbreCor = 14 Then
                Tampon2Solution.Text = "14"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"

            End If
            If NbreCor = 15 Then
                Tampon2Solution.Text = "15"
                P1.Text = "En roulant sur la route"
                P2.Text = "En cas de conduite avec un taux d’alcoolémie supérieure à 0.8g/l de sang"
                P3.Text = "Les deux"

            End If
            If NbreCor = 16 Then
                Tampon2Solution.Text = "16"
                P1.Text = "Refus de se soumettre aux vérifications d’alcoolémie"
                P2.Text = "Excès de vitesse"
                P3.Text = "Rien des deux"

            End If
            ' Question 17's captions are long lists separated by dashes; each is one string
            ' assigned whole to its radio button.
            If NbreCor = 17 Then
                Tampon2Solution.Text = "17"
                P1.Text = "Catégorie du permis – date de l’examen – date d’expiration – N° du véhicule"
                P2.Text = "Catégorie du permis – date de l’examen – date d’expiration – numéros du permis"
                P3.Text = "Numéro du permis  –  catégorie du permis  – frais d’examen –   lieu de l’examen "

            End If
            If NbreCor = 18 Then
                Tampon2Solution.Text = "18"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"

            End If
            If NbreCor = 19 Then
                Tampon2Solution.Text = "19"
                P1.Text = "Vélos et les motos"
                P2.Text = "Les motos"
                P3.Text = "Les cyclistes "

            End If
            If NbreCor = 20 Then
                Tampon2Solution.Text = "20"
                P1.Text = "Pour conduire les camions"
                P2.Text = "02 ans après le permis B"
                P3.Text = "Les deux"

            End If
            ' Questions 21 and 23 assign identical captions: "Rien de tout ce qui suit", "Vrai"
            ' and "Faux". Questions 27 and 29 use the same three with "Faux" and "Vrai" swapped.
            If NbreCor = 21 Then
                Tampon2Solution.Text = "21"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"

            End If
            If NbreCor = 22 Then
                Tampon2Solution.Text = "22"
                P1.Text = "Matériels et corporels de tout le monde accidenté"
                P2.Text = "Matériels et corporels de l’assuré"
                P3.Text = "Matériels et corporels d’un tiers"

            End If
            If NbreCor = 23 Then
                Tampon2Solution.Text = "23"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"

            End If
            If NbreCor = 24 Then
                Tampon2Solution.Text = "24"
                P1.Text = "3 et 9 mois"
                P2.Text = "6 et 12 mois"
                P3.Text = "2 et 12 mois"

            End If
            ' Question 25 writes "25"; Rnd() from about 0.80 to just under 0.8333 selects it.
            If NbreCor = 25 Then
                Tampon2Solution.Text = "25"
                P1.Text = "1 jours"
                P2.Text = "2 jours"
                P3.Text = "5 jours"

            End If
            If NbreCor = 26 Then
                Tampon2Solution.Text = "26"
                P1.Text = "Carte libre"
                P2.Text = "Carte verte"
                P3.Text = "Carte rose"

            End If
            If NbreCor = 27 Then
                Tampon2Solution.Text = "27"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Faux"
                P3.Text = "Vrai"

            End If
            ' Question 28's captions are bare digits, "3", "6" and "1", which are display text
            ' only.
            If NbreCor = 28 Then
                Tampon2Solution.Text = "28"
                P1.Text = "3"
                P2.Text = "6"
                P3.Text = "1"

            End If
            If NbreCor = 29 Then
                Tampon2Solution.Text = "29"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Faux"
                P3.Text = "Vrai"

            End If
            ' Question 30 is the top of this draw; Rnd() from about 0.9667 up to just under 1
            ' selects it.
            If NbreCor = 30 Then
                Tampon2Solution.Text = "30"
                P1.Text = "Le document de l’assurance"
                P2.Text = "Celui qui est victime d’un accident"
                P3.Text = "Toute modification apportée sur le contrat initial"

            End If

        End If

        ' Traffic and first-aid course, 30 text-only questions. Keys "1" to "30" equal the drawn
        ' number.
        If ChoixCours.SelectedIndex = 5 Then
            ' Upper bound 100 again; only Cour slots 1 to 30 are filled in this block.
            Dim Cour(100), CorrectionCour(100) As String
            Dim NbreCor As Integer
            NbreCor = 0

            ' Filling starts at slot 1; slot 0 is never read, because the draw starts at 1.
            Cour(NbreCor + 1) = "Le croisement est : :"
            ' Slot 2 is selected for Rnd() from about 0.0333 to 0.0667. Each of the 30 statements
            ' has a chance of 1 in 30 per click.
            Cour(NbreCor + 2) = "Le dépassement est : "
            Cour(NbreCor + 3) = "Un croisement de trafic est  :"
            Cour(NbreCor + 4) = "Un croisement à l’indonésienne est  : "
            Cour(NbreCor + 5) = "Comment faire un croisement en journée ? : "

            Cour(NbreCor + 6) = "Comment faire un croisement pendant nuit ? :"
            Cour(NbreCor + 7) = "Pendant un croisement sur une montée : "
            Cour(NbreCor + 8) = "Il n’est pas conseillé de dépasser au virage parce que :"
            Cour(NbreCor + 9) = "Pour dépasser, je peux franchir la ligne continue si aucune voiture ne vient en face : "
            Cour(NbreCor + 10) = "Quand je suis sur le point d’être dépassé :"

            Cour(NbreCor + 11) = "La conduite de nuit  est :"
            Cour(NbreCor + 12) = "Le feu de route joue le même rôle que le feu de croisement : "
            Cour(NbreCor + 13) = "La meilleure pratique pour bien conduire la nuit est :"
            Cour(NbreCor + 14) = "Un cortège est : "
            ' Slot 15 pairs with key "15". The exam block at index 7 holds the same statement in
            ' its slot 15 and also writes "15" for it.
            Cour(NbreCor + 15) = "En agglomération, l’usage du klaxon est formellement interdit : "

            Cour(NbreCor + 16) = "La vitesse en agglomération est de 50km/h :"
            Cour(NbreCor + 17) = "En cas de brouillard, "
            Cour(NbreCor + 18) = "Une marre d’eau sur la chaussée peut :"
            Cour(NbreCor + 19) = "En cas de forte collision la ceinture de sécurité : "
            Cour(NbreCor + 20) = "En cas de brouillard j’utilise les feux de :"

            ' Slot 21 pairs with key "21". The index 7 block repeats slots 1 to 30 word for word,
            ' so a change here has to be copied there for the two to stay alike.
            Cour(NbreCor + 21) = "En cas d’accident, il faut utiliser la règle PAS qui signifie :"
            Cour(NbreCor + 22) = "A défaut des triangles de présignalisation, après un accident, je peux utiliser : "
            Cour(NbreCor + 23) = "Sur un lieu d’accident il faut déplacer rapidement les blessés :"
            Cour(NbreCor + 24) = "En cas d’asphyxie d’une victime, il faut : "
            Cour(NbreCor + 25) = "Lorsque la victime est inconsciente la mettre en position : "

            Cour(NbreCor + 26) = "En cas d’hémorragie interne, on constate les signes :"
            Cour(NbreCor + 27) = "En cas d’hémorragie interne, il faut donner l’eau à la victime pour le remonter : "
            Cour(NbreCor + 28) = "En cas d’hémorragie externe :"
            Cour(NbreCor + 29) = "En cas d’un mauvais fonctionnement du cœur, il faut : "
            ' Slot 30 is the last one filled and the top of the draw for this course.
            Cour(NbreCor + 30) = "L’alcootest est un :"


            CorrectionCour(NbreCor + 0) = "1"
            CorrectionCour(NbreCor + 1) = "2"
            CorrectionCour(NbreCor + 2) = "3"
            CorrectionCour(NbreCor + 3) = "4"
            CorrectionCour(NbreCor + 4) = "5"

            ' Reseeds Rnd from the system timer before the draw.
            Randomize()
            ' Range 1 to 30. Int(30 * Rnd()) is 0 through 29 because Rnd never reaches 1, so
            ' Cour(31) and above are never read. Example: Rnd() = 0.75 gives Int(22.5) + 1 = 23.
            NbreCor = Int(30 * Rnd() + 0) + 1

            ' Same screen reset as the other courses before the new question appears.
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

            ' Each question gets a fresh 30 in Chrono and a started timer.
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

            ' Must come after the draw; NbreCor holds the question number only from that point.
            Enonce.Text = Cour(NbreCor)

            ' The branch for n sets key "n" and the three answers. No picture is shown for this
            ' course.
            If NbreCor = 1 Then
                ' Question 1 is drawn for Rnd() below about 0.0333. The exam at index 7 serves the
                ' same statement, captions and key "1" as its own question 1.
                Tampon2Solution.Text = "1"
                P1.Text = "La rencontre de deux véhicules circulant en sens opposé"
                P2.Text = "La rencontre de deux véhicules circulant dans le même sens"
                P3.Text = "La rencontre de deux véhicules circulant sur la même voie"
            End If
            If NbreCor = 2 Then
                Tampon2Solution.Text = "2"
                P1.Text = "Une manœuvre permettant de doubler le véhicule qui nous précède"
                P2.Text = "Une manœuvre permettant de dépasser le véhicule qui nous suit"
                P3.Text = "Une manœuvre permettant de doubler le véhicule qui nous dépasse"

            End If
            If NbreCor = 3 Then
                Tampon2Solution.Text = "3"
                P1.Text = "La rencontre de deux véhicules, un allant à gauche et l’autre à droite"
                P2.Text = "Le croisement de deux véhicules chacun allant à gauche"
                P3.Text = "La rencontre de deux véhicules en sens opposé"

            End If
            If NbreCor = 4 Then
                Tampon2Solution.Text = "4"
                P1.Text = "La rencontre de deux véhicules par la droite chacun allant à sa gauche"
                P2.Text = "La rencontre de deux véhicules par la droite chacun allant à sa droite"
                P3.Text = "La rencontre de deux véhicules par la gauche chacun allant à sa gauche"

            End If
            ' Question 5 writes "5"; each caption pairs an action with a lane position, joined by
            ' a dash.
            If NbreCor = 5 Then
                Tampon2Solution.Text = "5"
                P1.Text = "Ralentir – serrer à droite"
                P2.Text = "Maintenir sa vitesse – être prudent"
                P3.Text = "Accélérer – serrer à droite"

            End If
            If NbreCor = 6 Then
                Tampon2Solution.Text = "6"
                P1.Text = "ralentir – serrer à droite – passer aux feux de croisement"
                P2.Text = "ralentir – serrer à droite – klaxonner"
                P3.Text = "ralentir – serrer à droite – éteindre les phares pour ne pas éblouir l’autre véhicule"

            End If
            ' Question 7 writes "7"; Rnd() from 0.20 to just under about 0.2333 selects it.
            If NbreCor = 7 Then
                Tampon2Solution.Text = "7"
                P1.Text = "Le véhicule qui descend cède le passage"
                P2.Text = "Le véhicule qui monte cède le passage"
                P3.Text = "Le véhicule qui descend serre à gauche"

            End If
            If NbreCor = 8 Then
                Tampon2Solution.Text = "8"
                P1.Text = "La visibilité est réduite "
                P2.Text = "La route est glissante"
                P3.Text = "La route est étroite"

            End If
            If NbreCor = 9 Then
                Tampon2Solution.Text = "9"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"

            End If
            If NbreCor = 10 Then
                Tampon2Solution.Text = "10"
                P1.Text = "Je ralentis et je serre à droite"
                P2.Text = "J’accélère pour vite avancer"
                P3.Text = "Je ralentis et je serre à gauche"

            End If
            If NbreCor = 11 Then
                Tampon2Solution.Text = "11"
                P1.Text = "Exceptionnelle à  cause des trous sur la route"
                P2.Text = "Exceptionnelle à  cause de la visibilité réduite"
                P3.Text = "Exceptionnelle à  cause des pleins phases"

            End If
            ' Questions 9, 12 and 16 offer "Vrai", "Faux" and "ça dépend" in two different orders;
            ' keys "9", "12" and "16" identify them.
            If NbreCor = 12 Then
                Tampon2Solution.Text = "12"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"

            End If
            If NbreCor = 13 Then
                Tampon2Solution.Text = "13"
                P1.Text = "L’utilisation des feux de croisement"
                P2.Text = "De bien adapter la vitesse à la visibilité"
                P3.Text = "De vite rouler pour bien arriver"

            End If
            If NbreCor = 14 Then
                Tampon2Solution.Text = "14"
                P1.Text = "Un ensemble de plusieurs voitures allant dans le même sens"
                P2.Text = "Un ensemble de plusieurs voitures allant dans le même sens et ayant un même objectif"
                P3.Text = "Rien des deux"

            End If
            ' Question 15 puts "ça dépend des circonstances" in P2 and "Faux" in P3, unlike the
            ' other true-or-false branches of this course.
            If NbreCor = 15 Then
                Tampon2Solution.Text = "15"
                P1.Text = "Vrai"
                P2.Text = "ça dépend des circonstances"
                P3.Text = "Faux"

            End If
            If NbreCor = 16 Then
                Tampon2Solution.Text = "16"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"

            End If
            If NbreCor = 17 Then
                Tampon2Solution.Text = "17"
                P1.Text = "Il faut allumer tous les feux"
                P2.Text = "il faut utiliser les feux de croisement"
                P3.Text = "Rien des deux"

            End If
            If NbreCor = 18 Then
                Tampon2Solution.Text = "18"
                P1.Text = "Ralentir le véhicule"
                P2.Text = "Faire dévier le véhicule"
                P3.Text = "Aider le conducteur"

            End If
            If NbreCor = 19 Then
                Tampon2Solution.Text = "19"
                P1.Text = "Nous coince dans le véhicule"
                P2.Text = "Nous maintient dans le véhicule"
                P3.Text = "Nous empêche de sortir "

            End If
            ' Question 20's captions here begin in lower case, "route" and "de recul", while the
            ' copy at index 7 capitalises them; each is displayed as written.
            If NbreCor = 20 Then
                Tampon2Solution.Text = "20"
                P1.Text = "route"
                P2.Text = "Croisement"
                P3.Text = "de recul"

            End If
            If NbreCor = 21 Then
                Tampon2Solution.Text = "21"
                P1.Text = "Partir  - Après  - Secours"
                P2.Text = "Protéger  - Avant  - Secours"
                P3.Text = "Protéger – Alerter – Secourir"

            End If
            If NbreCor = 22 Then
                Tampon2Solution.Text = "22"
                P1.Text = "De grosses pierres "
                P2.Text = "Les troncs d’arbres"
                P3.Text = "Les touffes d’herbes"

            End If
            If NbreCor = 23 Then
                Tampon2Solution.Text = "23"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"

            End If
            If NbreCor = 24 Then
                Tampon2Solution.Text = "24"
                P1.Text = "Doubler ses habits pour le mettre au chaud"
                P2.Text = "Se regrouper autour d’elle pour le secourir"
                P3.Text = "Desserrer ses habits"

            End If
            ' Question 25 writes "25"; Rnd() from 0.80 to just under about 0.8333 selects it.
            If NbreCor = 25 Then
                Tampon2Solution.Text = "25"
                P1.Text = "Assise"
                P2.Text = "Couchée"
                P3.Text = "De choquer"

            End If
            If NbreCor = 26 Then
                Tampon2Solution.Text = "26"
                P1.Text = "Transpiration et pouls instable"
                P2.Text = "Refroidissement des extrémités et soif"
                P3.Text = "Les deux"

            End If
            If NbreCor = 27 Then
                Tampon2Solution.Text = "27"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"

            End If
            If NbreCor = 28 Then
                Tampon2Solution.Text = "28"
                P1.Text = "Mettre la victime en position de choquer"
                P2.Text = "Laver la blessure avec de l’eau propre"
                P3.Text = "Faire une compression manuelle à proximité de la blessure"

            End If
            If NbreCor = 29 Then
                Tampon2Solution.Text = "29"
                P1.Text = "Libérer les voies aériennes"
                P2.Text = "Placer la victime en position de choquer"
                P3.Text = "Les deux"

            End If
            ' Question 30 is the top of this draw and ends this course's branches; the exam at
            ' index 7 goes on past 30 with vehicle questions.
            If NbreCor = 30 Then
                Tampon2Solution.Text = "30"
                P1.Text = "Appareil qui permet de mesurer la quantité d'eau dans le sang"
                P2.Text = "Appareil qui affiche directement le taux d’alcool contenu dans l’air expiré"
                P3.Text = "Dispositif qui permet d’évaluer le taux d’alcool dans le sang."

            End If
        End If

        ' First exam mode: 70 text-only questions, course 5's 30 followed by 40 vehicle questions.
        ' A score counter is kept across questions until NbreQuestion reaches PointTotal.
        If ChoixCours.SelectedIndex = 7 Then
            ' Only slots 1 to 70 are filled out of 101; the draw reads only those.
            Dim Cour(100), CorrectionCour(100) As String
            ' This NbreCor is a new local on every click and cannot hold the exam's progress; the
            ' counter used below is NbreQuestion.
            Dim NbreCor As Integer
            NbreCor = 0

            ' Slots 1 to 30 repeat course 5's statements in the same order, and the answer
            ' branches 1 to 30 repeat course 5's. Both courses store keys "1" to "30" for them.
            Cour(NbreCor + 1) = "Le croisement est : :"
            ' Slot 2 is selected for Rnd() from about 0.0143 to 0.0286, since 70 times that range
            ' is [1, 2). Each exam question has a chance of 1 in 70, about 1.4 percent per click.
            Cour(NbreCor + 2) = "Le dépassement est : "
            Cour(NbreCor + 3) = "Un croisement de trafic est  :"
            Cour(NbreCor + 4) = "Un croisement à l’indonésienne est  : "
            Cour(NbreCor + 5) = "Comment faire un croisement en journée ? : "

            Cour(NbreCor + 6) = "Comment faire un croisement pendant nuit ? :"
            Cour(NbreCor + 7) = "Pendant un croisement sur une montée : "
            Cour(NbreCor + 8) = "Il n’est pas conseillé de dépasser au virage parce que :"
            Cour(NbreCor + 9) = "Pour dépasser, je peux franchir la ligne continue si aucune voiture ne vient en face : "
            Cour(NbreCor + 10) = "Quand je suis sur le point d’être dépassé :"

            Cour(NbreCor + 11) = "La conduite de nuit  est :"
            Cour(NbreCor + 12) = "Le feu de route joue le même rôle que le feu de croisement : "
            Cour(NbreCor + 13) = "La meilleure pratique pour bien conduire la nuit est :"
            Cour(NbreCor + 14) = "Un cortège est : "
            Cour(NbreCor + 15) = "En agglomération, l’usage du klaxon est formellement interdit : "

            ' Slot 16 pairs with key "16", exactly as in course 5.
            Cour(NbreCor + 16) = "La vitesse en agglomération est de 50km/h :"
            Cour(NbreCor + 17) = "En cas de brouillard, "
            Cour(NbreCor + 18) = "Une marre d’eau sur la chaussée peut :"
            Cour(NbreCor + 19) = "En cas de forte collision la ceinture de sécurité : "
            Cour(NbreCor + 20) = "En cas de brouillard j’utilise les feux de :"

            Cour(NbreCor + 21) = "En cas d’accident, il faut utiliser la règle PAS qui signifie :"
            Cour(NbreCor + 22) = "A défaut des triangles de présignalisation, après un accident, je peux utiliser : "
            Cour(NbreCor + 23) = "Sur un lieu d’accident il faut déplacer rapidement les blessés :"
            Cour(NbreCor + 24) = "En cas d’asphyxie d’une victime, il faut : "
            Cour(NbreCor + 25) = "Lorsque la victime est inconsciente la mettre en position : "

            Cour(NbreCor + 26) = "En cas d’hémorragie interne, on constate les signes :"
            Cour(NbreCor + 27) = "En cas d’hémorragie interne, il faut donner l’eau à la victime pour le remonter : "
            Cour(NbreCor + 28) = "En cas d’hémorragie externe :"
            Cour(NbreCor + 29) = "En cas d’un mauvais fonctionnement du cœur, il faut : "
            ' Slot 30 is the last course 5 copy; the vehicle copies start at the next slot.
            Cour(NbreCor + 30) = "L’alcootest est un :"
            ' Slots 31 to 70 repeat course 1's questions 76 to 115 in the same order: slot k here
            ' holds course 1's question k + 45. For example, slot 31 is course 1's 76 and slot 70
            ' is course 1's 115. The two copies are independent strings, so a wording change in
            ' one does not reach the other.
            Cour(NbreCor + 31) = "Les éléments suivants appartiennent à la partie extérieure d’un véhicule :"
            ' Slot 32 is course 1's question 77, which course 1 keys "127"; here the key is "32".
            Cour(NbreCor + 32) = "Les éléments suivants appartiennent à la partie interne d’un véhicule : "
            Cour(NbreCor + 33) = "Dans une voiture à cinq places, le nombre de ceintures de sécurité est :"
            Cour(NbreCor + 34) = "Les témoins d’alarme ou d’alerte sont de couleurs : "
            Cour(NbreCor + 35) = "Les témoins d’avertissement sont de couleurs : "
            Cour(NbreCor + 36) = "Les témoins de signalisation sont de couleurs :"
            Cour(NbreCor + 37) = "Lorsqu’un témoin d’alarme ou d’alerte est allumé, il faut : "
            Cour(NbreCor + 38) = "Lorsqu’un témoin d’avertissement est allumé, on peut :"
            Cour(NbreCor + 39) = "Les témoins sont en général :"
            Cour(NbreCor + 40) = "Les indicateurs sont en général :"
            Cour(NbreCor + 41) = "Pour un pneu en bon état, la rainure est de :"
            Cour(NbreCor + 42) = "La vérification sous le véhicule se rapporte : "
            Cour(NbreCor + 43) = "La vérification sous le capot se rapporte "
            Cour(NbreCor + 44) = "Le contrôle au tableau de bord se rapporte au contrôle : "
            ' Slot 45 copies course 1's question 90 with a single space after the comma, where
            ' course 1 has two.
            Cour(NbreCor + 45) = "Pour un bon rapport de vitesse, en 1ère, la vitesse devrait être située : "
            Cour(NbreCor + 46) = "Pour un bon rapport de vitesse, en 4ème, la vitesse devrait être située :"
            Cour(NbreCor + 47) = "Les amortisseurs se remplacent tous les : "
            Cour(NbreCor + 48) = "Les bougies se remplacent tous les :"
            Cour(NbreCor + 49) = "Le liquide de direction se remplace après "
            Cour(NbreCor + 50) = "Les facteurs pouvant augmenter la consommation en carburant sont :"
            Cour(NbreCor + 51) = "Les éléments suivants sont obligatoires pour que le véhicule assure bien ses fonctions :"
            Cour(NbreCor + 52) = "A défaut d’un bon compteur kilométrique, le conducteur doit : "
            Cour(NbreCor + 53) = "Le climatiseur est obligatoire pour le bon fonctionnement d’un véhicule :"
            ' Slot 54 copies course 1's question 99 and pairs with key "54".
            Cour(NbreCor + 54) = "A l’approche d’un tunnel,  je dois allumer les feux de route même en journée : "
            Cour(NbreCor + 55) = "Quand je fais une marche arrière, le feu suivant s’allume : "
            Cour(NbreCor + 56) = "Après une crevaison à la tombée de la nuit, j’allume mes feux de :"
            Cour(NbreCor + 57) = "A la rencontre d’une voiture venant en face, j’utilise le : "
            Cour(NbreCor + 58) = "Quand j’appuie la pédale de frein, les feux suivants s’allument :"
            Cour(NbreCor + 59) = "Les cataphotes sont des lumières rouges qui s’allument la nuit : "
            Cour(NbreCor + 60) = "Quand le système de ventilation de fonctionne pas :"
            Cour(NbreCor + 61) = "Il faut remplacer l’huile moteur après :"
            Cour(NbreCor + 62) = "Il faut remplacer le filtre à air après :"
            Cour(NbreCor + 63) = "Il faut remplacer la courroie d’alternateur après :"
            Cour(NbreCor + 64) = "Il faut remplacer la courroie de distribution après : "
            Cour(NbreCor + 65) = "Il faut remplacer le liquide de refroidissement après : "
            Cour(NbreCor + 66) = "Il faut remplacer le liquide de direction après :"
            Cour(NbreCor + 67) = "Il faut remplacer le liquide de frein après : "
            Cour(NbreCor + 68) = "Il faut remplacer l'huile de la boîte de vitesse après :"
            Cour(NbreCor + 69) = "Il faut remplacer la batterie après :"
            ' Slot 70 is course 1's question 115, the last vehicle copy and the top of this draw.
            ' With PointTotal = 10 from Load and 70 equally likely numbers, the ten questions
            ' shown include at least one repeat about half the time.
            Cour(NbreCor + 70) = "Les facteurs suivants augmentent la consommation du carburant:"

            CorrectionCour(NbreCor + 0) = "1"
            CorrectionCour(NbreCor + 1) = "2"
            CorrectionCour(NbreCor + 2) = "3"
            CorrectionCour(NbreCor + 3) = "4"
            CorrectionCour(NbreCor + 4) = "5"

            ' Reseeds Rnd from the system timer before the draw.
            Randomize()
            ' Range 1 to 70, covering the first-aid and traffic questions (1 to 30) and the
            ' vehicle questions (31 to 70). Example: Rnd() = 0.5 gives Int(35) + 1 = 36.
            NbreCor = Int(70 * Rnd() + 0) + 1


            ' Exam-mode progress step. It runs before the new question is loaded, so NbreQuestion
            ' counts the questions handed out, including this one. When P1, P2 and P3 are all
            ' disabled or all enabled and fewer than PointTotal questions have been given, the
            ' counter goes up by one. gains then shows score over NbreQuestion, for example "3/5".
            ' Any other state ends the exam, including NbreQuestion having reached PointTotal.
            ' With PointTotal = 10, clicks 1 to 10 raise NbreQuestion to 10, and the 11th click
            ' shows the final message. If PointTotal is 0 or less, the first click already ends
            ' the exam.
            If (P1.Enabled = False And P2.Enabled = False And P3.Enabled = False) And (NbreQuestion < PointTotal) Then
                ' The condition just above reads the Enabled state P1 to P3 had before this click,
                ' since the reset that enables them comes further down. VB's And evaluates every
                ' operand, so all six comparisons are made even when the first is already False.
                NbreQuestion = NbreQuestion + 1
                ' score is read and shown but never changed by this handler, so the numerator
                ' moves only when score changes between clicks. Example: with score 4 and
                ' NbreQuestion going from 6 to 7, gains shows "4/7".
                gains.Text = score.ToString + "/" + NbreQuestion.ToString
            ElseIf (P1.Enabled = True And P2.Enabled = True And P3.Enabled = True) And (NbreQuestion < PointTotal) Then
                ' This repeats the If branch's two steps for the state where P1 to P3 are all
                ' enabled, as Load and every course block leave them. The first exam click after
                ' either of those counts one question.
                NbreQuestion = NbreQuestion + 1
                gains.Text = score.ToString + "/" + NbreQuestion.ToString
            Else
                ' Timer1 is stopped before the modal box appears, so it raises no Tick while the
                ' box is open; nothing in this handler starts it again.
                Timer1.Stop()
                ' The message is built with + on strings only, so it reads like "Tu as 7
                ' point(s)/10 en 143s". MsgBox is modal: the handler waits here until the box is
                ' closed. Afterwards the handler returns and no new question is drawn.
                MsgBox("Tu as " + score.ToString + " point(s)" + "/" + PointTotal.ToString + " en " + TempsMis.ToString + "s")
                ' Only ImageTrouver and TexteTrouver are hidden at the end; ImageRater and
                ' TexteRater keep whatever visibility they had.
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                ' P1 to P3 end disabled. With BtnOperation disabled too, this handler cannot be
                ' reached by clicking it again.
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
                ' Only Enabled is set to False on the two buttons, so after this point both
                ' buttons stay shown but can't be clicked.
                BtnOperation.Enabled = False
                BtnReponse.Enabled = False
                ' Exit Sub skips the reset and the branches below. Enonce, P1 to P3 and
                ' Tampon2Solution keep the last question shown, and the number drawn on this click
                ' is discarded.
                Exit Sub
            End If

            ' Same screen reset as the course blocks, with two differences. gains is made visible
            ' so the running score stays on screen. Timer1 is not restarted and Chrono is not set
            ' back to "30", so in exam mode the timer keeps running from one question to the next.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Text = ""
            ' Both buffers are emptied as in the course blocks; the branch chosen below then
            ' writes the new key into Tampon2Solution.
            Tampon2Solution.Text = ""
            ' In exam mode the running score in gains stays visible, unlike in the course blocks,
            ' which hide it.
            gains.Visible = True
            Tampon1Solution.Visible = False
            Tampon2Solution.Visible = False
            Enonce.Visible = True
            masquer.Visible = False
            ' TempsFini is hidden here too, so whatever it showed before does not stay on screen
            ' during the exam.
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

            ' Reads the slot picked by the draw above. This is skipped on the click that ended
            ' the exam.
            Enonce.Text = Cour(NbreCor)

            ' In this block the key is always the drawn number itself, from "1" to "70". No
            ' picture control is touched here, whatever a previous question left on screen.
            If NbreCor = 1 Then
                ' Branches 1 to 30 write the same keys as course 5's branches and, apart from
                ' branch 20's capital letters, the same captions.
                Tampon2Solution.Text = "1"
                P1.Text = "La rencontre de deux véhicules circulant en sens opposé"
                P2.Text = "La rencontre de deux véhicules circulant dans le même sens"
                P3.Text = "La rencontre de deux véhicules circulant sur la même voie"
            End If
            If NbreCor = 2 Then
                Tampon2Solution.Text = "2"
                P1.Text = "Une manœuvre permettant de doubler le véhicule qui nous précède"
                P2.Text = "Une manœuvre permettant de dépasser le véhicule qui nous suit"
                P3.Text = "Une manœuvre permettant de doubler le véhicule qui nous dépasse"

            End If
            If NbreCor = 3 Then
                Tampon2Solution.Text = "3"
                P1.Text = "La rencontre de deux véhicules, un allant à gauche et l’autre à droite"
                P2.Text = "Le croisement de deux véhicules chacun allant à gauche"
                P3.Text = "La rencontre de deux véhicules en sens opposé"

            End If
            If NbreCor = 4 Then
                Tampon2Solution.Text = "4"
                P1.Text = "La rencontre de deux véhicules par la droite chacun allant à sa gauche"
                P2.Text = "La rencontre de deux véhicules par la droite chacun allant à sa droite"
                P3.Text = "La rencontre de deux véhicules par la gauche chacun allant à sa gauche"

            End If
            ' Question 5 is drawn for Rnd() from about 0.0571 to 0.0714.
            If NbreCor = 5 Then
                Tampon2Solution.Text = "5"
                P1.Text = "Ralentir – serrer à droite"
                P2.Text = "Maintenir sa vitesse – être prudent"
                P3.Text = "Accélérer – serrer à droite"

            End If
            If NbreCor = 6 Then
                Tampon2Solution.Text = "6"
                P1.Text = "ralentir – serrer à droite – passer aux feux de croisement"
                P2.Text = "ralentir – serrer à droite – klaxonner"
                P3.Text = "ralentir – serrer à droite – éteindre les phares pour ne pas éblouir l’autre véhicule"

            End If
            If NbreCor = 7 Then
                Tampon2Solution.Text = "7"
                P1.Text = "Le véhicule qui descend cède le passage"
                P2.Text = "Le véhicule qui monte cède le passage"
                P3.Text = "Le véhicule qui descend serre à gauche"

            End If
            If NbreCor = 8 Then
                Tampon2Solution.Text = "8"
                P1.Text = "La visibilité est réduite "
                P2.Text = "La route est glissante"
                P3.Text = "La route est étroite"

            End If
            If NbreCor = 9 Then
                Tampon2Solution.Text = "9"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"

            End If
            If NbreCor = 10 Then
                Tampon2Solution.Text = "10"
                P1.Text = "Je ralentis et je serre à droite"
                P2.Text = "J’accélère pour vite avancer"
                P3.Text = "Je ralentis et je serre à gauche"

            End If
            If NbreCor = 11 Then
                Tampon2Solution.Text = "11"
                P1.Text = "Exceptionnelle à  cause des trous sur la route"
                P2.Text = "Exceptionnelle à  cause de la visibilité réduite"
                P3.Text = "Exceptionnelle à  cause des pleins phases"

            End If
            ' Question 12 writes "12", as course 5 does for the same statement.
            If NbreCor = 12 Then
                Tampon2Solution.Text = "12"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"

            End If
            If NbreCor = 13 Then
                Tampon2Solution.Text = "13"
                P1.Text = "L’utilisation des feux de croisement"
                P2.Text = "De bien adapter la vitesse à la visibilité"
                P3.Text = "De vite rouler pour bien arriver"

            End If
            If NbreCor = 14 Then
                Tampon2Solution.Text = "14"
                P1.Text = "Un ensemble de plusieurs voitures allant dans le même sens"
                P2.Text = "Un ensemble de plusieurs voitures allant dans le même sens et ayant un même objectif"
                P3.Text = "Rien des deux"

            End If
            If NbreCor = 15 Then
                Tampon2Solution.Text = "15"
                P1.Text = "Vrai"
                P2.Text = "ça dépend des circonstances"
                P3.Text = "Faux"

            End If
            If NbreCor = 16 Then
                Tampon2Solution.Text = "16"
                P1.Text = "Faux"
                P2.Text = "Vrai"
                P3.Text = "ça dépend"

            End If
            If NbreCor = 17 Then
                Tampon2Solution.Text = "17"
                P1.Text = "Il faut allumer tous les feux"
                P2.Text = "il faut utiliser les feux de croisement"
                P3.Text = "Rien des deux"

            End If
            If NbreCor = 18 Then
                Tampon2Solution.Text = "18"
                P1.Text = "Ralentir le véhicule"
                P2.Text = "Faire dévier le véhicule"
                P3.Text = "Aider le conducteur"

            End If
            If NbreCor = 19 Then
                Tampon2Solution.Text = "19"
                P1.Text = "Nous coince dans le véhicule"
                P2.Text = "Nous maintient dans le véhicule"
                P3.Text = "Nous empêche de sortir "

            End If
            If NbreCor = 20 Then
                Tampon2Solution.Text = "20"
                ' The captions "Route" and "De recul" start with capitals here, while course 5's
                ' branch 20 has "route" and "de recul". The two copies are edited separately.
                P1.Text = "Route"
                P2.Text = "Croisement"
                P3.Text = "De recul"

            End If
            If NbreCor = 21 Then
                Tampon2Solution.Text = "21"
                P1.Text = "Partir  - Après  - Secours"
                P2.Text = "Protéger  - Avant  - Secours"
                P3.Text = "Protéger – Alerter – Secourir"

            End If
            If NbreCor = 22 Then
                Tampon2Solution.Text = "22"
                P1.Text = "De grosses pierres "
                P2.Text = "Les troncs d’arbres"
                P3.Text = "Les touffes d’herbes"

            End If
            If NbreCor = 23 Then
                Tampon2Solution.Text = "23"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"

            End If
            ' Question 24 writes "24"; Rnd() from about 0.3286 to 0.3429 selects it.
            If NbreCor = 24 Then
                Tampon2Solution.Text = "24"
                P1.Text = "Doubler ses habits pour le mettre au chaud"
                P2.Text = "Se regrouper autour d’elle pour le secourir"
                P3.Text = "Desserrer ses habits"

            End If
            If NbreCor = 25 Then
                Tampon2Solution.Text = "25"
                P1.Text = "Assise"
                P2.Text = "Couchée"
                P3.Text = "De choquer"

            End If
            If NbreCor = 26 Then
                Tampon2Solution.Text = "26"
                P1.Text = "Transpiration et pouls instable"
                P2.Text = "Refroidissement des extrémités et soif"
                P3.Text = "Les deux"

            End If
            If NbreCor = 27 Then
                Tampon2Solution.Text = "27"
                P1.Text = "Rien de tout ce qui suit"
                P2.Text = "Vrai"
                P3.Text = "Faux"

            End If
            If NbreCor = 28 Then
                Tampon2Solution.Text = "28"
                P1.Text = "Mettre la victime en position de choquer"
                P2.Text = "Laver la blessure avec de l’eau propre"
                P3.Text = "Faire une compression manuelle à proximité de la blessure"

            End If
            If NbreCor = 29 Then
                Tampon2Solution.Text = "29"
                P1.Text = "Libérer les voies aériennes"
                P2.Text = "Placer la victime en position de choquer"
                P3.Text = "Les deux"

            End If
            ' Question 30 ends the course 5 copies; Rnd() from about 0.4143 to 0.4286 selects it.
            If NbreCor = 30 Then
                Tampon2Solution.Text = "30"
                P1.Text = "Appareil qui permet de mesurer la quantité d'eau dans le sang"
                P2.Text = "Appareil qui affiche directement le taux d’alcool contenu dans l’air expiré"
                P3.Text = "Dispositif qui permet d’évaluer le taux d’alcool dans le sang."

            End If
            ' The answer texts of 31 to 70 are those of course 1's questions 76 to 115. The key,
            ' however, is the number drawn in this course: "31" here where course 1 stores "126"
            ' for the same question. Any code that reads Tampon2Solution receives a different key
            ' depending on which course served the question.
            If NbreCor = 31 Then
                Tampon2Solution.Text = "31"
                P1.Text = "Les roues – le capot  –  la plaque d’immatriculation"
                P2.Text = "Phare – le calandre – le tachymètre"
                P3.Text = "Enjoliveur  –  bouche d’aération – essuie glace"

            End If

            ' Key "32" here belongs to course 1's question 77, whose own branch writes "127".
            ' Rnd() from about 0.4429 to 0.4571 selects it.
            If NbreCor = 32 Then

                Tampon2Solution.Text = "32"
                P1.Text = "Le tableau de bord  -  les pédales – la colonne direction"
                P2.Text = "Les portes  –  les phares  –  la boîte à gants"
                P3.Text = "Commande de chauffage  -  poignet de porte – miroir"

            End If
            If NbreCor = 33 Then

                Tampon2Solution.Text = "33"
                P1.Text = "5"
                P2.Text = "2"
                P3.Text = "1"

            End If
            ' Question 34 copies course 1's question 79, which course 1 keys "129".
            If NbreCor = 34 Then

                Tampon2Solution.Text = "34"
                P1.Text = "Rouge"
                P2.Text = "Orange"
                P3.Text = "Jaune"
            End If
            If NbreCor = 35 Then

                Tampon2Solution.Text = "35"
                P1.Text = "Tout ce sui suit"
                P2.Text = "Rouge"
                P3.Text = "Orange "

            End If
            If NbreCor = 36 Then

                Tampon2Solution.Text = "36"
                P1.Text = "Rouge – orange – verte – bleue "
                P2.Text = "Bleue – verte - orange"
                P3.Text = "Les deux"

            End If
            If NbreCor = 37 Then

                Tampon2Solution.Text = "37"
                P1.Text = "S’arrêter"
                P2.Text = "Continuer"
                P3.Text = "Ralentir"
            End If
            If NbreCor = 38 Then

                Tampon2Solution.Text = "38"
                P1.Text = "Continuer"
                P2.Text = "S’arrêter"
                P3.Text = "Stationner"
            End If
            If NbreCor = 39 Then

                Tampon2Solution.Text = "39"
                P1.Text = "Lumineux"
                P2.Text = "A aiguille"
                P3.Text = "Les deux"
            End If
            ' Question 40 copies course 1's question 85, keyed "135" there and "40" here.
            If NbreCor = 40 Then

                Tampon2Solution.Text = "40"
                P1.Text = "A aiguille"
                P2.Text = "Lumineux"
                P3.Text = "Les deux"
            End If
            If NbreCor = 41 Then

                Tampon2Solution.Text = "41"
                P1.Text = "1.6mm"
                P2.Text = "1.6cm"
                P3.Text = "1.66mm"
            End If
            If NbreCor = 42 Then

                Tampon2Solution.Text = "42"
                P1.Text = "Au fuite ou dépôt d’huile sous le moteur"
                P2.Text = "Au niveau d’huile dans le moteur"
                P3.Text = "Au niveau de liquide de refroidissement"
            End If
            If NbreCor = 43 Then

                Tampon2Solution.Text = "43"
                P1.Text = "Niveau du liquide de la batterie et son état"
                P2.Text = "Au fuite d’huile sous la boite de vitesse"
                P3.Text = "Fuite carburant sous le réservoir"
            End If
            If NbreCor = 44 Then

                Tampon2Solution.Text = "44"
                P1.Text = "Tout ce qui suit"
                P2.Text = "Fonctionnement des indicateurs de changement de direction"
                P3.Text = "La température du moteur  qui est de 20 000°c"
            End If
            If NbreCor = 45 Then

                Tampon2Solution.Text = "45"
                P1.Text = "0-20km/h"
                P2.Text = "40-80km/h"
                P3.Text = "20-40km/h"
            End If
            ' Question 46 copies course 1's question 91; Rnd() from about 0.6429 to 0.6571 selects
            ' it.
            If NbreCor = 46 Then

                Tampon2Solution.Text = "46"
                P1.Text = "60-80km/h"
                P2.Text = "0-20km/h"
                P3.Text = "40-60km/h"
            End If
            If NbreCor = 47 Then

                Tampon2Solution.Text = "47"
                P1.Text = "20.000km"
                P2.Text = "10.000km"
                P3.Text = "2.000km"
            End If
            If NbreCor = 48 Then

                Tampon2Solution.Text = "48"
                P1.Text = "15.000km"
                P2.Text = "30.000km"
                P3.Text = "7.000km"
            End If
            If NbreCor = 49 Then

                Tampon2Solution.Text = "49"
                P1.Text = "1 an"
                P2.Text = "3 ans"
                P3.Text = "2 ans"
            End If
            If NbreCor = 50 Then

                Tampon2Solution.Text = "50"
                P1.Text = "Tout ce qui précède"
                P2.Text = "La mauvaise adaptation des vitesses à l’allure"
                P3.Text = "Le sous-gonflage des roues"
            End If
            ' Key "51" here marks course 1's question 96, keyed "146" there. Course 1 also writes
            ' "51", but for its first picture question with Image51, so the same string stands for
            ' two different questions depending on the block.
            If NbreCor = 51 Then

                Tampon2Solution.Text = "51"
                P1.Text = "Tout ce qui précède"
                P2.Text = "La ceinture de sécurité "
                P3.Text = "Le climatiseur"
            End If
            If NbreCor = 52 Then

                Tampon2Solution.Text = "52"
                P1.Text = "Rouler"
                P2.Text = "Aller au garage "
                P3.Text = "S’arrêter"
            End If

            ' Question 53 copies course 1's question 98 and writes "53"; Rnd() from about 0.7429
            ' to 0.7571 selects it.
            If NbreCor = 53 Then

                Tampon2Solution.Text = "53"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "ça dépend"
            End If
            If NbreCor = 54 Then

                Tampon2Solution.Text = "54"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Autre"
            End If
            If NbreCor = 55 Then

                Tampon2Solution.Text = "55"
                P1.Text = "Feu de position"
                P2.Text = "Feu de recul"
                P3.Text = "Feu de route"
            End If
            If NbreCor = 56 Then

                Tampon2Solution.Text = "56"
                P1.Text = "Détresse"
                P2.Text = "Position"
                P3.Text = "Croissement"
            End If
            If NbreCor = 57 Then

                Tampon2Solution.Text = "57"
                P1.Text = "Le feu de position"
                P2.Text = "Le feu de croissement"
                P3.Text = "Le feu de rencontre"
            End If
            ' Question 58 copies course 1's question 103, which is keyed "153" there.
            If NbreCor = 58 Then

                Tampon2Solution.Text = "58"
                P1.Text = "Les feux de recul"
                P2.Text = "Les feux stops"
                P3.Text = "Les feux de freins"
            End If
            If NbreCor = 59 Then

                Tampon2Solution.Text = "59"
                P1.Text = "Vrai"
                P2.Text = "Faux"
                P3.Text = "Autre"
            End If
            If NbreCor = 60 Then

                Tampon2Solution.Text = "60"
                P1.Text = "Je m’arrête"
                P2.Text = "Je continue"
                P3.Text = "Je mets les feux de détresse"
            End If
            If NbreCor = 61 Then

                Tampon2Solution.Text = "61"
                P1.Text = "1 an"
                P2.Text = "8 mois"
                P3.Text = "6 mois"
            End If
            If NbreCor = 62 Then

                Tampon2Solution.Text = "62"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an "
            End If
            ' Questions 62, 63, 65, 66 and 67 offer the same "6 mois", "2 an" and "1 an" captions,
            ' as do their course 1 originals.
            If NbreCor = 63 Then

                Tampon2Solution.Text = "63"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an "
            End If
            If NbreCor = 64 Then

                Tampon2Solution.Text = "64"
                P1.Text = "8 mois "
                P2.Text = "1 an "
                P3.Text = "2 ans "
            End If
            If NbreCor = 65 Then

                Tampon2Solution.Text = "65"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            If NbreCor = 66 Then

                Tampon2Solution.Text = "66"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            If NbreCor = 67 Then

                Tampon2Solution.Text = "67"
                P1.Text = "6 mois "
                P2.Text = "2 an "
                P3.Text = "1 an"
            End If
            If NbreCor = 68 Then

                ' Question 68 copies course 1's question 113 with its distance captions and writes
                ' "68".
                Tampon2Solution.Text = "68"
                P1.Text = "10.000km "
                P2.Text = "20.000km "
                P3.Text = "60.000km "
            End If
            If NbreCor = 69 Then

                Tampon2Solution.Text = "69"
                P1.Text = "5 ans "
                P2.Text = "1 an "
                P3.Text = "2 ans "
            End If
            ' Question 70 is the top of this draw, selected for Rnd() from about 0.9857 up to just
            ' under 1. Its captions match course 1's question 115, which is keyed "165" there.
            If NbreCor = 70 Then

                Tampon2Solution.Text = "70"
                P1.Text = "La vitesse - les coups d’accélération brusque"
                P2.Text = "La résistance  de l’air - le sous-gonflage des roues"
                P3.Text = "Tout ce qui précède"
            End If

        End If


        ' Second exam mode: the 75 picture questions of the vehicle course, with the same pictures
        ' and keys. The score counter works the same way as in the other exam block.
        If ChoixCours.SelectedIndex = 8 Then
            ' Slots 0 to 75 of 101 are filled; the draw reads only 1 to 75.
            Dim Cour(100), CorrectionCour(100) As String
            ' This NbreCor is a new local like the others; the exam's question count is
            ' NbreQuestion, shared with the block at index 7.
            Dim NbreCor As Integer
            NbreCor = 0
            ' The first 76 slots repeat course 1's Cour(0) to Cour(75) word for word. Only 1 to 75
            ' can be drawn below. The answer branches also repeat course 1's, with the same
            ' pictures Image51 to Image125 and the same keys "51" to "125". A change to either
            ' copy has to be made in both for the two courses to match.
            Cour(NbreCor + 0) = "Donner le nom de cet élément :"
            ' Slot 1 pairs with Image51 and key "51", exactly as in course 1. Each of the 75
            ' questions has a chance of 1 in 75, about 1.3 percent per click.
            Cour(NbreCor + 1) = "Donner le nom de cet élément :"
            Cour(NbreCor + 2) = "Donner le nom de cet élément :"
            Cour(NbreCor + 3) = "Donner le nom de cet élément :"
            Cour(NbreCor + 4) = "Donner le nom de cet élément :"

            Cour(NbreCor + 5) = "Donner le nom de cet élément :"
            Cour(NbreCor + 6) = "Donner le nom de cet élément :"
            Cour(NbreCor + 7) = "Donner le nom de cet élément :"
            Cour(NbreCor + 8) = "Donner le nom de cet élément :"
            Cour(NbreCor + 9) = "Donner le nom de cet élément :"

            Cour(NbreCor + 10) = "Donner le nom de cet élément :"
            Cour(NbreCor + 11) = "Donner le nom de cet élément :"
            Cour(NbreCor + 12) = "Donner le nom de cet élément :"
            Cour(NbreCor + 13) = "Donner le nom de cet élément :"
            Cour(NbreCor + 14) = "Donner le nom de cet élément :"

            Cour(NbreCor + 15) = "Donner le nom de cet élément :"
            Cour(NbreCor + 16) = "Donner le nom de cet élément :"
            Cour(NbreCor + 17) = "Donner le nom de cet élément :"
            Cour(NbreCor + 18) = "Donner le nom de cet élément :"
            Cour(NbreCor + 19) = "Donner le nom de cet élément :"

            ' Slot 20 pairs with Image70 and key "70", matching course 1's slot 20.
            Cour(NbreCor + 20) = "Donner le nom de cet élément :"
            Cour(NbreCor + 21) = "Donner le nom de cet élément :"
            Cour(NbreCor + 22) = "Donner le nom de cet élément :"
            Cour(NbreCor + 23) = "Donner le nom de cet élément :"
            Cour(NbreCor + 24) = "Donner le nom de cet élément :"

            Cour(NbreCor + 25) = "Donner le nom de cet élément :"
            Cour(NbreCor + 26) = "Donner le nom de cet élément :"
            Cour(NbreCor + 27) = "Donner le nom de cet élément :"
            Cour(NbreCor + 28) = "Donner le nom de cet élément :"
            Cour(NbreCor + 29) = "Donner le nom de cet élément :"

            Cour(NbreCor + 30) = "Donner le nom de cet élément :"
            Cour(NbreCor + 31) = "Donner le nom de cet élément :"
            Cour(NbreCor + 32) = "Donner le nom de cet élément :"
            Cour(NbreCor + 33) = "Donner le nom de cet élément :"
            Cour(NbreCor + 34) = "Donner le nom de cet élément :"

            Cour(NbreCor + 35) = "Donner le nom de cet élément :"
            Cour(NbreCor + 36) = "Donner le nom de cet élément :"
            Cour(NbreCor + 37) = "Donner le nom de cet élément :"
            Cour(NbreCor + 38) = "Donner le nom de cet élément :"
            Cour(NbreCor + 39) = "Donner le nom de cet élément :"

            Cour(NbreCor + 40) = "Donner le nom de cet élément :"
            ' Slot 41 begins the dashboard-light statements, paired with Image91 to Image120 as in
            ' course 1.
            Cour(NbreCor + 41) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 42) = "Quand cet élément du tableau de bord est lumineux:"
            Cour(NbreCor + 43) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 44) = "Quand cet élément du tableau de bord est lumineux :"

            Cour(NbreCor + 45) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 46) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 47) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 48) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 49) = "Quand cet élément du tableau de bord est lumineux :"

            Cour(NbreCor + 50) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 51) = "Quand cet élément du tableau de bord est lumineux :"
            ' Slot 52 keeps course 1's "lumineux:" without the space, so the two copies still read
            ' alike.
            Cour(NbreCor + 52) = "Quand cet élément du tableau de bord est lumineux:"
            Cour(NbreCor + 53) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 54) = "Quand cet élément du tableau de bord est lumineux :"

            Cour(NbreCor + 55) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 56) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 57) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 58) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 59) = "Quand cet élément du tableau de bord est lumineux :"

            Cour(NbreCor + 60) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 61) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 62) = "Quand cet élément du tableau de bord est lumineux:"
            Cour(NbreCor + 63) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 64) = "Quand cet élément du tableau de bord est lumineux :"

            Cour(NbreCor + 65) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 66) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 67) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 68) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 69) = "Quand cet élément du tableau de bord est lumineux :"

            Cour(NbreCor + 70) = "Quand cet élément du tableau de bord est lumineux :"
            Cour(NbreCor + 71) = "Donner le nom de cet élément :"
            Cour(NbreCor + 72) = "Donner le nom de cet élément :"
            Cour(NbreCor + 73) = "Donner le nom de cet élément :"
            Cour(NbreCor + 74) = "Donner le nom de cet élément :"

            ' Slot 75 is the last statement copied and the top of the draw. With PointTotal = 10,
            ' the ten questions shown include at least one repeat a little under half the time.
            Cour(NbreCor + 75) = "Utilisé quand la batterie d'une voiture est déchargée :"

            CorrectionCour(NbreCor + 0) = "1"
            CorrectionCour(NbreCor + 1) = "2"
            CorrectionCour(NbreCor + 2) = "3"
            CorrectionCour(NbreCor + 3) = "4"
            CorrectionCour(NbreCor + 4) = "5"


            ' Reseeds Rnd from the system timer before the draw.
            Randomize()
            ' Range 1 to 75, the picture questions of the vehicle course. Example: Rnd() = 0.2
            ' gives Int(15) + 1 = 16, which shows Image66 and sets key "66".
            NbreCor = Int(75 * Rnd() + 0) + 1


            ' Same progress step as the other exam block: NbreQuestion counts up to PointTotal
            ' while P1, P2 and P3 are all disabled or all enabled. Any other state, or reaching
            ' PointTotal, ends the exam. With PointTotal = 10, the 11th click shows the final
            ' score.
            If (P1.Enabled = False And P2.Enabled = False And P3.Enabled = False) And (NbreQuestion < PointTotal) Then
                ' NbreQuestion and score are the same fields the index 7 block uses. Switching
                ' ChoixCours between 7 and 8 in the middle of an exam keeps counting toward the
                ' same PointTotal.
                NbreQuestion = NbreQuestion + 1
                ' gains shows score over the updated count: with score 6 and NbreQuestion just
                ' raised to 9, it reads "6/9".
                gains.Text = score.ToString + "/" + NbreQuestion.ToString
            ElseIf (P1.Enabled = True And P2.Enabled = True And P3.Enabled = True) And (NbreQuestion < PointTotal) Then
                ' The all-enabled case increments just like the all-disabled one; only a mixed
                ' state or a full count leads to the end below.
                NbreQuestion = NbreQuestion + 1
                gains.Text = score.ToString + "/" + NbreQuestion.ToString
            Else
                ' Timer1 stops only here. This block has no Timer1.Start, so the time keeps
                ' running across all exam questions until this branch is reached.
                Timer1.Stop()
                ' MsgBox blocks until it is closed, then the handler returns without drawing
                ' another question. The two buttons disabled just below stay disabled.
                MsgBox("Tu as " + score.ToString + " point(s)" + "/" + PointTotal.ToString + " en " + TempsMis.ToString + "s")
                ' Only the Trouver controls are hidden at the end, so the last picture brought to
                ' the front stays visible next to the final question.
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                P1.Enabled = False
                P2.Enabled = False
                P3.Enabled = False
                BtnOperation.Enabled = False
                BtnReponse.Enabled = False
                ' Exit Sub returns before any picture or key is touched, so the number drawn on
                ' this last click never reaches the screen.
                Exit Sub
            End If

            ' Reset before loading the drawn question. gains stays visible to keep the running
            ' score on screen. Chrono and Timer1 are left as they are on purpose in exam mode, so
            ' the time is measured over the whole exam.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Tampon1Solution.Text = ""
            Tampon2Solution.Text = ""
            ' gains stays visible in exam mode so the score over NbreQuestion is always on screen.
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
            Choix.Visible = True

            ' Must follow the draw, since NbreCor holds the question number only from that point.
            Enonce.Text = Cour(NbreCor)

            ' Key and picture follow course 1's rule: question n shows Image(n + 50) and stores n
            ' + 50. Question 1 gives Image51 and "51"; question 75 gives Image125 and "125". No
            ' image is hidden in this handler, so BringToFront keeps the newest picture on top.
            If NbreCor = 1 Then
                ' Image51 is the same control course 1 shows for its question 1, so a picture
                ' shown in either block stays visible when moving to the other.
                Image51.Visible = True
                Image51.BringToFront()
                Tampon2Solution.Text = "51"
                P1.Text = "La bougie"
                P2.Text = "L'alternateur et sa bobine"
                P3.Text = "Le radiateur"
            End If
            ' Question 2 is drawn for Rnd() from about 0.0133 to 0.0267, since 75 times that range
            ' is [1, 2).
            If NbreCor = 2 Then
                Image52.Visible = True
                Image52.BringToFront()
                Tampon2Solution.Text = "52"
                P1.Text = "La bougie"
                P2.Text = "La batterie"
                P3.Text = "L'alternateur"
            End If
            If NbreCor = 3 Then
                Image53.Visible = True
                Image53.BringToFront()
                Tampon2Solution.Text = "53"
                P1.Text = "La batterie"
                P2.Text = "La bougie"
                P3.Text = "Les roues"
            End If
            If NbreCor = 4 Then
                Image54.Visible = True
                Image54.BringToFront()
                Tampon2Solution.Text = "54"
                P1.Text = "Une clé à bougie"
                P2.Text = "Une clé à roue"
                P3.Text = "Le marteau"
            End If
            If NbreCor = 5 Then
                Image55.Visible = True
                Image55.BringToFront()
                Tampon2Solution.Text = "55"
                P1.Text = "Le plein phare"
                P2.Text = "Le clignotant"
                P3.Text = "Le feu de recul"
            End If
            If NbreCor = 6 Then
                Image56.Visible = True
                Image56.BringToFront()
                Tampon2Solution.Text = "56"
                P1.Text = "Le capot"
                P2.Text = "Le toit"
                P3.Text = "Le coffre"
            End If
            ' Question 7 shows Image57 and writes "57", the same pair course 1 uses for its
            ' question 7.
            If NbreCor = 7 Then
                Image57.Visible = True
                Image57.BringToFront()
                Tampon2Solution.Text = "57"
                P1.Text = "Commande éclairage"
                P2.Text = "Commande radio"
                P3.Text = "Commande d'air"
            End If
            If NbreCor = 8 Then
                Image58.Visible = True
                Image58.BringToFront()
                Tampon2Solution.Text = "58"
                P1.Text = "Commande d'air"
                P2.Text = "Commande radio"
                P3.Text = "Commande éclairage"
            End If
            If NbreCor = 9 Then
                Image59.Visible = True
                Image59.BringToFront()
                Tampon2Solution.Text = "59"
                P1.Text = "Le crick"
                P2.Text = "La cric"
                P3.Text = "Le cric"
            End If
            If NbreCor = 10 Then
                Image60.Visible = True
                Image60.BringToFront()
                Tampon2Solution.Text = "60"
                P1.Text = "Le levier"
                P2.Text = "Le porteur"
                P3.Text = "Le cric"
            End If
            If NbreCor = 11 Then
                Image61.Visible = True
                Image61.BringToFront()
                Tampon2Solution.Text = "61"
                P1.Text = "Débloguer le capot"
                P2.Text = "Débloguer le coffre"
                P3.Text = "Bloguer le capot"
            End If
            If NbreCor = 12 Then
                Image62.Visible = True
                Image62.BringToFront()
                Tampon2Solution.Text = "62"
                P1.Text = "L'enjoliveur"
                P2.Text = "La jante"
                P3.Text = "Le cerceau"
            End If
            ' Question 13 is drawn for Rnd() from 0.16 to about 0.1733 and writes "63".
            If NbreCor = 13 Then
                Image63.Visible = True
                Image63.BringToFront()
                Tampon2Solution.Text = "63"
                P1.Text = "Essuie-glace"
                P2.Text = "Essuie-vitre"
                P3.Text = "Essuie-retroviseur"
            End If
            If NbreCor = 14 Then
                Image64.Visible = True
                Image64.BringToFront()
                Tampon2Solution.Text = "64"
                P1.Text = "Filtre à air"
                P2.Text = "Filtre à eau"
                P3.Text = "Radiateur"
            End If
            If NbreCor = 15 Then
                Image65.Visible = True
                Image65.BringToFront()
                Tampon2Solution.Text = "65"
                P1.Text = "Frein à main"
                P2.Text = "Levier de vitesse"
                P3.Text = "Frein à pieds"
            End If
            If NbreCor = 16 Then
                Image66.Visible = True
                Image66.BringToFront()
                Tampon2Solution.Text = "66"
                P1.Text = "Fuite d'air"
                P2.Text = "Fuite de liquide"
                P3.Text = "Fuite de gaz"
            End If
            If NbreCor = 17 Then
                Image67.Visible = True
                Image67.BringToFront()
                Tampon2Solution.Text = "67"
                P1.Text = "Feu de route"
                P2.Text = "Feu de brouillard"
                P3.Text = "Feu de croisement"
            End If
            If NbreCor = 18 Then
                Image68.Visible = True
                Image68.BringToFront()
                Tampon2Solution.Text = "68"
                P1.Text = "Feu de route"
                P2.Text = "Feu de croisement"
                P3.Text = "Feu de brouillard"
            End If
            If NbreCor = 19 Then
                Image69.Visible = True
                Image69.BringToFront()
                Tampon2Solution.Text = "69"
                P1.Text = "Feu stop"
                P2.Text = "Feu de recul"
                P3.Text = "Feu de route"
            End If
            ' Question 20 writes "70", the same key the index 7 exam writes for its last question;
            ' in this block it goes with Image70.
            If NbreCor = 20 Then
                Image70.Visible = True
                Image70.BringToFront()
                Tampon2Solution.Text = "70"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "Feu de route"
            End If
            If NbreCor = 21 Then
                Image71.Visible = True
                Image71.BringToFront()
                Tampon2Solution.Text = "71"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "Feu de route ou plein phare"
            End If
            If NbreCor = 22 Then
                Image72.Visible = True
                Image72.BringToFront()
                Tampon2Solution.Text = "72"
                P1.Text = "Feu de recul"
                P2.Text = "Feu stop"
                P3.Text = "La veilleuse"
            End If
            If NbreCor = 23 Then
                Image73.Visible = True
                Image73.BringToFront()
                Tampon2Solution.Text = "73"
                P1.Text = "Frein - embrayage - accélérateur"
                P2.Text = "Embrayage - accélérateur - frein "
                P3.Text = "Embrayage - frein - accélérateur"
            End If
            If NbreCor = 24 Then
                Image74.Visible = True
                Image74.BringToFront()
                Tampon2Solution.Text = "74"
                P1.Text = "Embrayage - accélérateur"
                P2.Text = "Accélérateur - frein "
                P3.Text = "Frein - accélérateur"
            End If
            If NbreCor = 25 Then
                Image75.Visible = True
                Image75.BringToFront()
                Tampon2Solution.Text = "75"
                P1.Text = "Frein à main"
                P2.Text = "Levier de vitesse automatique"
                P3.Text = "Levier de vitesse manuelle"
            End If
            ' Question 26 is drawn for Rnd() from 1/3 to about 0.3467 and writes "76".
            If NbreCor = 26 Then
                Image76.Visible = True
                Image76.BringToFront()
                Tampon2Solution.Text = "76"
                P1.Text = "Levier de vitesse automatique"
                P2.Text = "Frein à main"
                P3.Text = "Levier de vitesse manuelle"
            End If
            If NbreCor = 27 Then
                Image77.Visible = True
                Image77.BringToFront()
                Tampon2Solution.Text = "77"
                P1.Text = "Le moteur"
                P2.Text = "Le capot"
                P3.Text = "Le coffre"
            End If

            If NbreCor = 28 Then
                Image78.Visible = True
                Image78.BringToFront()
                Tampon2Solution.Text = "78"
                P1.Text = "Les pneus"
                P2.Text = "Les jantes"
                P3.Text = "Les roues"
            End If
            If NbreCor = 29 Then
                Image79.Visible = True
                Image79.BringToFront()
                Tampon2Solution.Text = "79"
                P1.Text = "Une roue"
                P2.Text = "Une jante"
                P3.Text = "Un pneu"
            End If
            If NbreCor = 30 Then
                Image80.Visible = True
                Image80.BringToFront()
                Tampon2Solution.Text = "80"
                P1.Text = "Le radiateur"
                P2.Text = "Le filtre à air"
                P3.Text = "L'alternateur"
            End If
            If NbreCor = 31 Then
                Image81.Visible = True
                Image81.BringToFront()
                Tampon2Solution.Text = "81"
                P1.Text = "Le tuyau d'échappement"
                P2.Text = "Le réservoir"
                P3.Text = "Le carburant"
            End If
            If NbreCor = 32 Then
                Image82.Visible = True
                Image82.BringToFront()
                Tampon2Solution.Text = "82"
                P1.Text = "Débloquer le capot"
                P2.Text = "Débloquer le réservoir"
                P3.Text = "Débloquer le coffre"
            End If
            ' Question 33 writes "83"; its captions match question 35's in the same order.
            If NbreCor = 33 Then
                Image83.Visible = True
                Image83.BringToFront()
                Tampon2Solution.Text = "83"
                P1.Text = "Le rétroviseur interne"
                P2.Text = "Le rétroviseur externe"
                P3.Text = "Le pare brise"
            End If
            If NbreCor = 34 Then
                Image84.Visible = True
                Image84.BringToFront()
                Tampon2Solution.Text = "84"
                P1.Text = "Le rétroviseur externe"
                P2.Text = "Le rétroviseur interne"
                P3.Text = "Le miroir"
            End If
            If NbreCor = 35 Then
                Image85.Visible = True
                Image85.BringToFront()
                Tampon2Solution.Text = "85"
                P1.Text = "Le rétroviseur interne"
                P2.Text = "Le rétroviseur externe"
                P3.Text = "Le pare brise"
            End If
            If NbreCor = 36 Then
                Image86.Visible = True
                Image86.BringToFront()
                Tampon2Solution.Text = "86"
                P1.Text = "Huile de direction"
                P2.Text = "Huile de frein"
                P3.Text = "Huile moteur"
            End If
            If NbreCor = 37 Then
                Image87.Visible = True
                Image87.BringToFront()
                Tampon2Solution.Text = "87"
                P1.Text = "Huile de frein"
                P2.Text = "Huile de direction"
                P3.Text = "Huile moteur"
            End If
            If NbreCor = 38 Then
                Image88.Visible = True
                Image88.BringToFront()
                Tampon2Solution.Text = "88"
                P1.Text = "Jauger l'huile moteur"
                P2.Text = "Jauger l'huile de frein"
                P3.Text = "Jauger l'huile d'embrayage"
            End If
            If NbreCor = 39 Then
                Image89.Visible = True
                Image89.BringToFront()
                Tampon2Solution.Text = "89"
                P1.Text = "Jauger l'huile de frein"
                P2.Text = "Jauger l'huile moteur"
                P3.Text = "Jauger l'huile d'embrayage"
            End If
            If NbreCor = 40 Then
                Image90.Visible = True
                Image90.BringToFront()
                Tampon2Solution.Text = "90"
                P1.Text = "Jauger le liquide de refroidissement"
                P2.Text = "Jauger l'huile moteur"
                P3.Text = "Jauger l'huile de frein"
            End If
            ' Question 41 starts the dashboard-light branches here, as in course 1, with Image91
            ' and key "91".
            If NbreCor = 41 Then
                Image91.Visible = True
                Image91.BringToFront()
                Tampon2Solution.Text = "91"
                P1.Text = "Les freins esont défectueux"
                P2.Text = "La bougie est défectueuse"
                P3.Text = "La batterie a un problème"
            End If
            If NbreCor = 42 Then
                Image92.Visible = True
                Image92.BringToFront()
                Tampon2Solution.Text = "92"
                P1.Text = "il signale une forte tension"
                P2.Text = "il signale une fuite d'eau"
                P3.Text = "il signale la pression d'huile moteur"
            End If
            If NbreCor = 43 Then
                Image93.Visible = True
                Image93.BringToFront()
                Tampon2Solution.Text = "93"
                P1.Text = "il signale la température d'huile de frein"
                P2.Text = "il signale la température d'huile moteur"
                P3.Text = "il signale la température du liquide de refroidissement"
            End If
            If NbreCor = 44 Then
                Image94.Visible = True
                Image94.BringToFront()
                Tampon2Solution.Text = "94"
                P1.Text = "il signale une défaillance des jantes"
                P2.Text = "il signale une défaillance des pneus"
                P3.Text = "il signale une défaillance des freins"
            End If
            If NbreCor = 45 Then
                Image95.Visible = True
                Image95.BringToFront()
                Tampon2Solution.Text = "95"
                P1.Text = "il signale une défaillance du volant"
                P2.Text = "il signale un problème des sièges"
                P3.Text = "il signale un problème de la ceinture de sécurité"
            End If
            If NbreCor = 46 Then
                Image96.Visible = True
                Image96.BringToFront()
                Tampon2Solution.Text = "96"
                P1.Text = "il indique une surchauffe du moteur"
                P2.Text = "il indique une surchauffe des freins"
                P3.Text = "il indique une surchauffe de l'eau"
            End If
            If NbreCor = 47 Then
                Image97.Visible = True
                Image97.BringToFront()
                Tampon2Solution.Text = "97"
                P1.Text = "Les feux de détresse sont allumés"
                P2.Text = "Les feux tricolores sont allumés"
                P3.Text = "Les feux de recul sont allumés"
            End If
            If NbreCor = 48 Then
                Image98.Visible = True
                Image98.BringToFront()
                Tampon2Solution.Text = "98"
                P1.Text = "Le frein de parking est serré ou mal déssérré"
                P2.Text = "Le frein de parking est bien déssérré"
                P3.Text = "Les freins sont défectueux"
            End If
            If NbreCor = 49 Then
                Image99.Visible = True
                Image99.BringToFront()
                Tampon2Solution.Text = "99"
                P1.Text = "La pression d'un des pneus est faible"
                P2.Text = "La pression d'un des pneus est forte"
                P3.Text = "La pression d'huile moteur est forte"
            End If
            ' Question 50 is drawn for Rnd() from about 0.6533 to 0.6667 and writes "100".
            If NbreCor = 50 Then
                Image100.Visible = True
                Image100.BringToFront()
                Tampon2Solution.Text = "100"
                P1.Text = "Une portière est mal ou pas fermée"
                P2.Text = "Les portières sont bien fermées"
                P3.Text = "La voiture est automatique"
            End If
            If NbreCor = 51 Then
                Image101.Visible = True
                Image101.BringToFront()
                Tampon2Solution.Text = "101"
                P1.Text = "Le niveau d'huile de frein est bas"
                P2.Text = "Le niveau d'huile moteur est bas"
                P3.Text = "Le niveau d'huile moteur est haut"
            End If
            If NbreCor = 52 Then
                Image102.Visible = True
                Image102.BringToFront()
                Tampon2Solution.Text = "102"
                P1.Text = "L'une des ampoules est allumée"
                P2.Text = "L'une des ampoules est défaillante"
                P3.Text = "L'une des ampoules est éteinte"
            End If
            If NbreCor = 53 Then
                Image103.Visible = True
                Image103.BringToFront()
                Tampon2Solution.Text = "103"
                P1.Text = "Le système antiblocage des roues est bon"
                P2.Text = "Le système antiblocage des roues est défaillant"
                P3.Text = "Le système antilock des roues est défaillant"
            End If
            If NbreCor = 54 Then
                Image104.Visible = True
                Image104.BringToFront()
                Tampon2Solution.Text = "104"
                P1.Text = "Le système de gonflage est défaillant"
                P2.Text = "Le système airbag est défaillant"
                P3.Text = "Le système airbag est bon"
            End If
            If NbreCor = 55 Then
                Image105.Visible = True
                Image105.BringToFront()
                Tampon2Solution.Text = "105"
                P1.Text = "Le fonctionnement du système de désembuage avant"
                P2.Text = "Le fonctionnement du système de désembuage arrière"
                P3.Text = "Le système airbag est défaillant"
            End If
            ' Question 56 writes "106"; its captions differ only in their last word, as in course
            ' 1.
            If NbreCor = 56 Then
                Image106.Visible = True
                Image106.BringToFront()
                Tampon2Solution.Text = "106"
                P1.Text = "Le feu antibrouillard arrière est défaillant"
                P2.Text = "Le feu antibrouillard arrière est éteint"
                P3.Text = "Le feu antibrouillard arrière est allumé"
            End If
            If NbreCor = 57 Then
                Image107.Visible = True
                Image107.BringToFront()
                Tampon2Solution.Text = "107"
                P1.Text = "La défaillance du système d'assistance des freins"
                P2.Text = "La défaillance du système d'assistance de conduite"
                P3.Text = "La défaillance du système d'assistance de direction"
            End If
            If NbreCor = 58 Then
                Image108.Visible = True
                Image108.BringToFront()
                Tampon2Solution.Text = "108"
                P1.Text = "Le niveau de carburant bon"
                P2.Text = "Le système de carburant défectueux"
                P3.Text = "Le niveau de carburant bas"
            End If
            If NbreCor = 59 Then
                Image109.Visible = True
                Image109.BringToFront()
                Tampon2Solution.Text = "109"
                P1.Text = "La présence d'eau dans l'alternateur"
                P2.Text = "La présence d'eau dans le radiateur"
                P3.Text = "La présence d'eau dans le filtre à gazole"
            End If
            If NbreCor = 60 Then
                Image110.Visible = True
                Image110.BringToFront()
                Tampon2Solution.Text = "110"
                P1.Text = "Le moteur chauffe trop"
                P2.Text = "Le préchauffage est bon"
                P3.Text = "Le préchauffage n'est pas bon"
            End If
            If NbreCor = 61 Then
                Image111.Visible = True
                Image111.BringToFront()
                Tampon2Solution.Text = "111"
                P1.Text = "Le système de dépollution ne fonctionne pas correctement"
                P2.Text = "Le système de dépollution fonctionne parfaitement"
                P3.Text = "Le moteur est sale"
            End If
            If NbreCor = 62 Then
                Image112.Visible = True
                Image112.BringToFront()
                Tampon2Solution.Text = "112"
                P1.Text = "Le système antipatinage est défaillant"
                P2.Text = "Le système de freinage est défaillant"
                P3.Text = "Le système de freinage est bon"
            End If
            If NbreCor = 63 Then
                Image113.Visible = True
                Image113.BringToFront()
                Tampon2Solution.Text = "113"
                P1.Text = "Les plaquettes des freins avant sont usées"
                P2.Text = "Le système antipatinage est défaillant"
                P3.Text = "Le système des roues est défaillant"
            End If
            ' Question 64 writes "114"; Rnd() from 0.84 to about 0.8533 selects it.
            If NbreCor = 64 Then
                Image114.Visible = True
                Image114.BringToFront()
                Tampon2Solution.Text = "114"
                P1.Text = "Les clignotants sont allumés"
                P2.Text = "Les feux de recul sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If
            If NbreCor = 65 Then
                Image115.Visible = True
                Image115.BringToFront()
                Tampon2Solution.Text = "115"
                P1.Text = "Les feux de croisement sont allumés"
                P2.Text = "Les feux de recul sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If
            If NbreCor = 66 Then
                Image116.Visible = True
                Image116.BringToFront()
                Tampon2Solution.Text = "116"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux de position sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If
            If NbreCor = 67 Then
                Image117.Visible = True
                Image117.BringToFront()
                Tampon2Solution.Text = "117"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux de route sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If
            If NbreCor = 68 Then
                Image118.Visible = True
                Image118.BringToFront()
                Tampon2Solution.Text = "118"
                P1.Text = "Les feux de recul sont allumés"
                P2.Text = "Les feux antibrouillard avant sont allumés"
                P3.Text = "Les feux stop sont allumés"
            End If
            If NbreCor = 69 Then
                Image119.Visible = True
                Image119.BringToFront()
                Tampon2Solution.Text = "119"
                P1.Text = "Le véhicule est débloqué"
                P2.Text = "Le véhicule ne peut pas démarrer"
                P3.Text = "Le véhicule chauffe"
            End If
            ' Question 70 writes "120" and shows Image120, the last dashboard-light picture.
            If NbreCor = 70 Then
                Image120.Visible = True
                Image120.BringToFront()
                Tampon2Solution.Text = "120"
                P1.Text = "La pression des pneus est basse"
                P2.Text = "Le système des freins est défaillant"
                P3.Text = "l'une des ampoules est défectueuse"
            End If
            If NbreCor = 71 Then
                Image121.Visible = True
                Image121.BringToFront()
                Tampon2Solution.Text = "121"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le tachymètre"
                P3.Text = "Le compte tour"
            End If
            If NbreCor = 72 Then
                Image122.Visible = True
                Image122.BringToFront()
                Tampon2Solution.Text = "122"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le compte tour"
                P3.Text = "Le tachymètre"
            End If
            If NbreCor = 73 Then
                Image123.Visible = True
                Image123.BringToFront()
                Tampon2Solution.Text = "123"
                P1.Text = "Le niveau d'essence"
                P2.Text = "Le compte tour"
                P3.Text = "Le niveau de chauffage du moteur"
            End If
            ' Question 74 writes "124"; Rnd() from about 0.9733 to 0.9867 selects it.
            If NbreCor = 74 Then
                Image124.Visible = True
                Image124.BringToFront()
                Tampon2Solution.Text = "124"
                P1.Text = "Le niveau de chauffage du moteur"
                P2.Text = "Le compte tour"
                P3.Text = "Le tableau de bord"
            End If
            ' Question 75 is the top of the draw range, and Image125 is the highest picture this
            ' block uses.
            If NbreCor = 75 Then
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
