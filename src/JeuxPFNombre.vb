Option Strict Off
''' <summary>
''' The form keeps each round's state entirely in its controls. Nbre1 to Nbre3 show the prompts and
''' Reponse1 to Reponse3 take the player's text. The hidden Tampon1Ok to Tampon3Ok hold the expected
''' answers, which the answer button compares against and copies into Reponse1Ok to Reponse3Ok.
''' Every handler branches on Nombre.SelectedIndex, so the item order set at load decides which game
''' each index plays.
''' </summary>
Public Class JeuxPFNombre

    'Chargement du formulaire 
    Private Sub JeuxPFNombre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Initialisation
        ImageRater.Visible = False
        ' ImageRater and ImageTrouver sit at the same position and size. TexteRater, TexteTrouver
        ' and TempsFini share one row. Because they overlap on screen, each handler sets their
        ' Visible flags as a group.
        ImageTrouver.Visible = False
        ' TexteRater and TexteTrouver start hidden along with the two images, so the result area
        ' is blank until a round is judged or runs out of time. Only the answer button and the
        ' tick handler ever set any of these result controls to True. Every other handler only
        ' hides them.
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        ' TempsFini is shown only by Timer1_Tick when the count reaches 0. Nothing in this handler
        ' starts Timer1, so the first countdown begins only when a level is chosen from the list
        ' or a new deal is asked for with BtnOperation.
        TempsFini.Visible = False
        ' No handler in this class ever hides BtnOperation or BtnReponse, so both are usable from
        ' the moment the form opens. If either is pressed while index 0 is still selected, it
        ' matches none of its branches and nothing on screen changes.
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        ' The answer boxes stay disabled until a level is picked, since no prompts or expected
        ' answers exist yet.
        Reponse1.Enabled = False
        Reponse2.Enabled = False
        Reponse3.Enabled = False
        ' Tampon1Ok to Tampon3Ok hold the expected answers. No code here ever makes them visible,
        ' so they serve as hidden storage.
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        Tampon3Ok.Visible = False
        ' Only the first answer label and the first box are cleared here. The second and third
        ' boxes and labels are emptied by the first deal, which clears all six before it writes
        ' any prompt, so nothing typed earlier can be judged against a new round.
        Reponse1Ok.Text = ""
        Reponse1.Text = ""

        'RamplissageBox
        Dim ChoixNombre As String = "Choix"

        ' Each item text names the form of the expected answer. The three "Lettre" items, indices
        ' 1 to 3, show digits and want a typed word. The three "Chiffre" items, indices 4 to 6,
        ' show words and want typed digits.
        Dim Niveau1Nombre As String = "Lettre Niveau1"
        Dim Niveau2Nombre As String = "Lettre Niveau2"
        Dim Niveau3Nombre As String = "Lettre Niveau3"

        Dim Niveau1Chiffre As String = "Chiffre Niveau1"
        Dim Niveau2Chiffre As String = "Chiffre Niveau2"
        Dim Niveau3Chiffre As String = "Chiffre Niveau3"

        ' The eighth item, index 7, is the one whose branches deal a single prompt from a fixed
        ' list of 21 pairs, rather than three random draws from a numeric range.
        Dim Niveau4Mille As String = "Cent, mille, million, milliard"

        ' Each item's position is its meaning. Indices 1 to 3 show digits and expect words.
        ' Indices 4 to 6 show words and expect digits. Index 7 uses a fixed list of large numbers.
        ' Reordering or inserting items changes which branch runs in all three handlers.
        Nombre.Items.AddRange(New Object() {ChoixNombre, Niveau1Nombre, Niveau2Nombre, Niveau3Nombre, Niveau1Chiffre, Niveau2Chiffre, Niveau3Chiffre, Niveau4Mille})
        ' The items must be added before this line; setting SelectedIndex on an empty list throws
        ' ArgumentOutOfRangeException. Moving from -1 to 0 raises SelectedIndexChanged. No branch
        ' handles index 0, so the form opens with no round and no countdown.
        Nombre.SelectedIndex = 0
    End Sub
    'Gestion du choix de la comboBox
    Private Sub Nombre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre.SelectedIndexChanged

        ' Picking a level starts a round with a 120-second countdown. Choosing index 0 again
        ' matches no branch, so the current round and its countdown carry on.
        If Nombre.SelectedIndex = 1 Then
            'Niveau1
            'Initialisation
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            ' Prompts, typed answers and revealed answers are all emptied before anything is
            ' drawn. No text from the previous round can then stay on screen beside the new hidden
            ' answers, where the player might read it as part of the new round.
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            ' Reponse1Ok to Reponse3Ok are written only by the answer button. Emptying them here
            ' hides the solution of the previous round until the new round is judged, so the
            ' player cannot copy it.
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            ' Timer1 raises Tick on the UI thread, so no tick can fire between this Start and the
            ' Chrono assignment below. If Timer1 is already running from an earlier round, Start
            ' leaves it running on its old rhythm, so the first tick of the new round can come in
            ' under a second.
            Timer1.Start()
            ' Writing 120 over a countdown that is still running discards whatever time the
            ' previous round had left. Switching level in the middle of a round therefore restarts
            ' the clock at 120 rather than carrying the remaining seconds over.
            Chrono.Text = "120"
            ' TempsFini has to be hidden here because a previous round that ran out of time leaves
            ' it showing, and the tick handler never hides it again once it has shown it.
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' The answer button and the time-out both disable the three boxes to end a round. This
            ' is where they are turned back on, so a level chosen after a win, a loss or a
            ' time-out can be played at once.
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            'Initialisation
            Reponse1Ok.Text = ""
            Reponse1.Text = ""

            'Rémplissage
            Dim valeur As Integer
            ' chiffre and lettre exist only inside this branch and are rebuilt on every selection,
            ' and nothing keeps them after the handler returns. The expected answers therefore
            ' have to be carried to the answer button in the hidden Tampon labels, not in these
            ' arrays.
            Dim chiffre, lettre As String()
            ' Only indices 0 to 20 are filled and drawn; Int(21 * Rnd()) never yields 21.
            ReDim chiffre(0 To 21)
            ReDim lettre(0 To 21)
            ' valeur is still 0 here, since an Integer starts at 0. So valeur + n is just n, and
            ' each array index equals the number it stands for: chiffre(17) = "17", lettre(17) =
            ' "dix-sept".
            chiffre(valeur + 0) = "0"
            chiffre(valeur + 1) = "1"
            chiffre(valeur + 2) = "2"
            chiffre(valeur + 3) = "3"
            chiffre(valeur + 4) = "4"
            chiffre(valeur + 5) = "5"
            chiffre(valeur + 6) = "6"
            chiffre(valeur + 7) = "7"
            chiffre(valeur + 8) = "8"
            chiffre(valeur + 9) = "9"
            chiffre(valeur + 10) = "10"
            chiffre(valeur + 11) = "11"
            chiffre(valeur + 12) = "12"
            chiffre(valeur + 13) = "13"
            chiffre(valeur + 14) = "14"
            chiffre(valeur + 15) = "15"
            chiffre(valeur + 16) = "16"
            chiffre(valeur + 17) = "17"
            chiffre(valeur + 18) = "18"
            chiffre(valeur + 19) = "19"
            ' Slot 20 is the last filled entry and also the highest value the draw below can
            ' return, so every possible draw finds a string in both tables.
            chiffre(valeur + 20) = "20"

            ' These words are the exact expected answers. The check compares whole strings, so the
            ' hyphens in "dix-sept" and the accent in "zéro" must be typed as stored.
            lettre(valeur + 0) = "zéro"
            lettre(valeur + 1) = "un"
            lettre(valeur + 2) = "deux"
            lettre(valeur + 3) = "trois"
            lettre(valeur + 4) = "quatre"
            lettre(valeur + 5) = "cinq"
            lettre(valeur + 6) = "six"
            lettre(valeur + 7) = "sept"
            lettre(valeur + 8) = "huit"
            lettre(valeur + 9) = "neuf"
            lettre(valeur + 10) = "dix"
            lettre(valeur + 11) = "onze"
            lettre(valeur + 12) = "douze"
            lettre(valeur + 13) = "treize"
            lettre(valeur + 14) = "quatorze"
            lettre(valeur + 15) = "quinze"
            lettre(valeur + 16) = "seize"
            lettre(valeur + 17) = "dix-sept"
            lettre(valeur + 18) = "dix-huit"
            lettre(valeur + 19) = "dix-neuf"
            ' Both tables must keep the same length and the same order, because slot n of chiffre
            ' and slot n of lettre form one prompt-and-answer pair. Inserting or removing one
            ' entry in only one list would pair every later prompt with its neighbour's answer,
            ' for example "12" with "treize".
            lettre(valeur + 20) = "vingt"

            ' Randomize reseeds Rnd from the system timer, so successive deals do not repeat one
            ' fixed sequence.
            Randomize()

            valeur = valeur + 1
            ' Rnd returns a value from 0 up to but not including 1, so Int(21 * Rnd()) gives 0 to
            ' 20. For example, 0.999 gives Int(20.979) = 20. The multiplier must equal the count
            ' of filled slots, or an empty slot could be drawn.
            valeur = CInt(Int(21 * Rnd() + 0))

            ' The three numbers are drawn independently, so two or all three prompts can be the
            ' same number.
            Dim nombre1 As Integer = CInt(Int(21 * Rnd() + 0))
            ' Int drops the fraction before CInt runs, so CInt always receives a whole number from
            ' 0 to 20 and never rounds up past the last filled slot. Without Int, CInt(20.6) would
            ' round to 21, an index that holds no string.
            Dim nombre2 As Integer = CInt(Int(21 * Rnd() + 0))
            ' The three indices feed the prompts in order: valeur goes to the first line, nombre1
            ' to the second and nombre2 to the third. The Tampon assignments below use the same
            ' order, so each line's answer ends up in the hidden label with the same number.
            Nbre1.Text = chiffre(valeur)
            Nbre2.Text = chiffre(nombre1)
            Nbre3.Text = chiffre(nombre2)

            ' The hidden answers must be written in the same handler as the prompts and from the
            ' same indices. The answer button treats them as the answers for whatever is on
            ' screen.
            Tampon1Ok.Text = lettre(valeur)
            ' For example, draws of 3, 17 and 20 show "3", "17" and "20" and store "trois",
            ' "dix-sept" and "vingt". The player must type those three words in the first, second
            ' and third boxes, in that order, to win.
            Tampon2Ok.Text = lettre(nombre1)
            Tampon3Ok.Text = lettre(nombre2)
        End If
        ' Same round as index 1, drawn from 0 to 50.
        If Nombre.SelectedIndex = 2 Then
            'Niveau2
            'Initialisation
            ImageRater.Visible = False
            ' Index 2 resets the screen exactly as index 1 does. Only the size of the tables and
            ' the draw range differ further down, so a change to the reset steps has to be
            ' repeated in every branch.
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            ' The countdown is 120 seconds for every level picked from the list. The wider 0-to-50
            ' range gets no extra time for the longer words it can produce.
            Chrono.Text = "120"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            'Initialisation
            Reponse1Ok.Text = ""
            Reponse1.Text = ""

            'Rémplissage
            Dim valeur As Integer
            ' These arrays are separate from index 1's arrays even where the entries repeat.
            ' Changing the spelling of any number from 0 to 20 means changing it in every branch
            ' of both dealing handlers that holds that number, or the expected answer will depend
            ' on the level chosen.
            Dim chiffre, lettre As String()
            ' Slots 0 to 50 are filled and drawn.
            ReDim chiffre(0 To 51)
            ReDim lettre(0 To 51)
            chiffre(valeur + 0) = "0"
            chiffre(valeur + 1) = "1"
            chiffre(valeur + 2) = "2"
            chiffre(valeur + 3) = "3"
            chiffre(valeur + 4) = "4"
            chiffre(valeur + 5) = "5"
            chiffre(valeur + 6) = "6"
            chiffre(valeur + 7) = "7"
            chiffre(valeur + 8) = "8"
            chiffre(valeur + 9) = "9"
            chiffre(valeur + 10) = "10"
            chiffre(valeur + 11) = "11"
            chiffre(valeur + 12) = "12"
            chiffre(valeur + 13) = "13"
            chiffre(valeur + 14) = "14"
            chiffre(valeur + 15) = "15"
            chiffre(valeur + 16) = "16"
            chiffre(valeur + 17) = "17"
            chiffre(valeur + 18) = "18"
            chiffre(valeur + 19) = "19"
            chiffre(valeur + 20) = "20"
            ' Entries from 21 on keep the layout in which the index equals the value. So
            ' chiffre(34) is "34" and lettre(34) is "trente-quatre", and a draw of 34 picks both.
            chiffre(valeur + 21) = "21"
            chiffre(valeur + 22) = "22"
            chiffre(valeur + 23) = "23"
            chiffre(valeur + 24) = "24"
            chiffre(valeur + 25) = "25"
            chiffre(valeur + 26) = "26"
            chiffre(valeur + 27) = "27"
            chiffre(valeur + 28) = "28"
            chiffre(valeur + 29) = "29"
            chiffre(valeur + 30) = "30"
            chiffre(valeur + 31) = "31"
            chiffre(valeur + 32) = "32"
            chiffre(valeur + 33) = "33"
            chiffre(valeur + 34) = "34"
            chiffre(valeur + 35) = "35"
            chiffre(valeur + 36) = "36"
            chiffre(valeur + 37) = "37"
            chiffre(valeur + 38) = "38"
            chiffre(valeur + 39) = "39"
            chiffre(valeur + 40) = "40"
            chiffre(valeur + 41) = "41"
            chiffre(valeur + 42) = "42"
            chiffre(valeur + 43) = "43"
            chiffre(valeur + 44) = "44"
            chiffre(valeur + 45) = "45"
            chiffre(valeur + 46) = "46"
            chiffre(valeur + 47) = "47"
            chiffre(valeur + 48) = "48"
            chiffre(valeur + 49) = "49"
            chiffre(valeur + 50) = "50"

            lettre(valeur + 0) = "zéro"
            lettre(valeur + 1) = "un"
            lettre(valeur + 2) = "deux"
            lettre(valeur + 3) = "trois"
            lettre(valeur + 4) = "quatre"
            lettre(valeur + 5) = "cinq"
            lettre(valeur + 6) = "six"
            lettre(valeur + 7) = "sept"
            lettre(valeur + 8) = "huit"
            lettre(valeur + 9) = "neuf"
            lettre(valeur + 10) = "dix"
            lettre(valeur + 11) = "onze"
            lettre(valeur + 12) = "douze"
            lettre(valeur + 13) = "treize"
            lettre(valeur + 14) = "quatorze"
            lettre(valeur + 15) = "quinze"
            lettre(valeur + 16) = "seize"
            lettre(valeur + 17) = "dix-sept"
            lettre(valeur + 18) = "dix-huit"
            lettre(valeur + 19) = "dix-neuf"
            ' Entry 20 ends the part this level shares with index 1. Entries 21 to 50 are new here
            ' and appear in no level-1 round.
            lettre(valeur + 20) = "vingt"
            ' The player must type these forms exactly as stored, for example "vingt-un" for 21.
            lettre(valeur + 21) = "vingt-un"
            lettre(valeur + 22) = "vingt-deux"
            lettre(valeur + 23) = "vingt-trois"
            lettre(valeur + 24) = "vingt-quatre"
            lettre(valeur + 25) = "vingt-cinq"
            lettre(valeur + 26) = "vingt-six"
            lettre(valeur + 27) = "vingt-sept"
            lettre(valeur + 28) = "vingt-huit"
            lettre(valeur + 29) = "vingt-neuf"
            lettre(valeur + 30) = "trente"
            lettre(valeur + 31) = "trente-un"
            lettre(valeur + 32) = "trente-deux"
            lettre(valeur + 33) = "trente-trois"
            lettre(valeur + 34) = "trente-quatre"
            lettre(valeur + 35) = "trente-cinq"
            lettre(valeur + 36) = "trente-six"
            lettre(valeur + 37) = "trente-sept"
            lettre(valeur + 38) = "trente-huit"
            lettre(valeur + 39) = "trente-neuf"
            lettre(valeur + 40) = "quarante"
            lettre(valeur + 41) = "quarante-un"
            lettre(valeur + 42) = "quarante-deux"
            lettre(valeur + 43) = "quarante-trois"
            lettre(valeur + 44) = "quarante-quatre"
            lettre(valeur + 45) = "quarante-cinq"
            lettre(valeur + 46) = "quarante-six"
            lettre(valeur + 47) = "quarante-sept"
            lettre(valeur + 48) = "quarante-huit"
            lettre(valeur + 49) = "quarante-neuf"
            ' 50 is the top entry, written "cinquante". It is also the largest value the 0-to-50
            ' draw below can give, so the last filled slot and the draw range agree.
            lettre(valeur + 50) = "cinquante"

            Randomize()

            valeur = valeur + 1
            ' Int(51 * Rnd()) gives 0 to 50; for example, 0.995 × 51 = 50.745 gives 50.
            valeur = CInt(Int(51 * Rnd() + 0))

            Dim nombre1 As Integer = CInt(Int(51 * Rnd() + 0))
            Dim nombre2 As Integer = CInt(Int(51 * Rnd() + 0))
            ' For example, a draw of 34 shows "34" on the first line and stores "trente-quatre" in
            ' Tampon1Ok as the text the first box must hold.
            Nbre1.Text = chiffre(valeur)
            Nbre2.Text = chiffre(nombre1)
            Nbre3.Text = chiffre(nombre2)

            Tampon1Ok.Text = lettre(valeur)
            Tampon2Ok.Text = lettre(nombre1)
            Tampon3Ok.Text = lettre(nombre2)
        End If
        ' Same round as index 1, drawn from 0 to 100.
        If Nombre.SelectedIndex = 3 Then
            'Niveau3
            'Initialisation
            ImageRater.Visible = False
            ' Index 3 resets the same controls as indices 1 and 2 before it draws from the widest
            ' range, 0 to 100.
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            ' Again 120 seconds, the same as the two easier list levels, even though the words can
            ' now run to several hyphenated parts.
            Chrono.Text = "120"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            'Initialisation
            Reponse1Ok.Text = ""
            Reponse1.Text = ""

            Dim valeur As Integer
            Dim chiffre, lettre, Centaine, Dizaine, Unité As String()
            ' Slots 0 to 100 are filled and drawn.
            ReDim chiffre(0 To 101)

            ReDim Centaine(0 To 10)
            ReDim Dizaine(0 To 10)
            ReDim Unité(0 To 10)

            ReDim lettre(0 To 101)

            ' chiffre holds 101 digit strings, one for each value from 0 to 100, each at the index
            ' equal to its value. The draw below indexes it directly, without any offset.
            chiffre(valeur + 0) = "0"
            chiffre(valeur + 1) = "1"
            chiffre(valeur + 2) = "2"
            chiffre(valeur + 3) = "3"
            chiffre(valeur + 4) = "4"
            chiffre(valeur + 5) = "5"
            chiffre(valeur + 6) = "6"
            chiffre(valeur + 7) = "7"
            chiffre(valeur + 8) = "8"
            chiffre(valeur + 9) = "9"
            chiffre(valeur + 10) = "10"
            chiffre(valeur + 11) = "11"
            chiffre(valeur + 12) = "12"
            chiffre(valeur + 13) = "13"
            chiffre(valeur + 14) = "14"
            chiffre(valeur + 15) = "15"
            chiffre(valeur + 16) = "16"
            chiffre(valeur + 17) = "17"
            chiffre(valeur + 18) = "18"
            chiffre(valeur + 19) = "19"
            chiffre(valeur + 20) = "20"
            chiffre(valeur + 21) = "21"
            chiffre(valeur + 22) = "22"
            chiffre(valeur + 23) = "23"
            chiffre(valeur + 24) = "24"
            chiffre(valeur + 25) = "25"
            chiffre(valeur + 26) = "26"
            chiffre(valeur + 27) = "27"
            chiffre(valeur + 28) = "28"
            chiffre(valeur + 29) = "29"
            chiffre(valeur + 30) = "30"
            chiffre(valeur + 31) = "31"
            chiffre(valeur + 32) = "32"
            chiffre(valeur + 33) = "33"
            chiffre(valeur + 34) = "34"
            chiffre(valeur + 35) = "35"
            chiffre(valeur + 36) = "36"
            chiffre(valeur + 37) = "37"
            chiffre(valeur + 38) = "38"
            chiffre(valeur + 39) = "39"
            chiffre(valeur + 40) = "40"
            chiffre(valeur + 41) = "41"
            chiffre(valeur + 42) = "42"
            chiffre(valeur + 43) = "43"
            chiffre(valeur + 44) = "44"
            chiffre(valeur + 45) = "45"
            chiffre(valeur + 46) = "46"
            chiffre(valeur + 47) = "47"
            chiffre(valeur + 48) = "48"
            chiffre(valeur + 49) = "49"
            chiffre(valeur + 50) = "50"
            chiffre(valeur + 51) = "51"
            chiffre(valeur + 52) = "52"
            chiffre(valeur + 53) = "53"
            chiffre(valeur + 54) = "54"
            chiffre(valeur + 55) = "55"
            chiffre(valeur + 56) = "56"
            chiffre(valeur + 57) = "57"
            chiffre(valeur + 58) = "58"
            chiffre(valeur + 59) = "59"
            chiffre(valeur + 60) = "60"
            chiffre(valeur + 61) = "61"
            chiffre(valeur + 62) = "62"
            chiffre(valeur + 63) = "63"
            chiffre(valeur + 64) = "64"
            chiffre(valeur + 65) = "65"
            chiffre(valeur + 66) = "66"
            chiffre(valeur + 67) = "67"
            chiffre(valeur + 68) = "68"
            chiffre(valeur + 69) = "69"
            chiffre(valeur + 70) = "70"
            chiffre(valeur + 71) = "71"
            chiffre(valeur + 72) = "72"
            chiffre(valeur + 73) = "73"
            chiffre(valeur + 74) = "74"
            chiffre(valeur + 75) = "75"
            chiffre(valeur + 76) = "76"
            chiffre(valeur + 77) = "77"
            chiffre(valeur + 78) = "78"
            chiffre(valeur + 79) = "79"
            chiffre(valeur + 80) = "80"
            chiffre(valeur + 81) = "81"
            chiffre(valeur + 82) = "82"
            chiffre(valeur + 83) = "83"
            chiffre(valeur + 84) = "84"
            chiffre(valeur + 85) = "85"
            chiffre(valeur + 86) = "86"
            chiffre(valeur + 87) = "87"
            chiffre(valeur + 88) = "88"
            chiffre(valeur + 89) = "89"
            chiffre(valeur + 90) = "90"
            chiffre(valeur + 91) = "91"
            chiffre(valeur + 92) = "92"
            chiffre(valeur + 93) = "93"
            chiffre(valeur + 94) = "94"
            chiffre(valeur + 95) = "95"
            chiffre(valeur + 96) = "96"
            chiffre(valeur + 97) = "97"
            chiffre(valeur + 98) = "98"
            chiffre(valeur + 99) = "99"
            ' 100 is the only three-digit prompt this table can produce. Its word, "cent", is the
            ' last entry of lettre.
            chiffre(valeur + 100) = "100"

            lettre(valeur + 0) = "zéro"
            lettre(valeur + 1) = "un"
            lettre(valeur + 2) = "deux"
            lettre(valeur + 3) = "trois"
            lettre(valeur + 4) = "quatre"
            lettre(valeur + 5) = "cinq"
            lettre(valeur + 6) = "six"
            lettre(valeur + 7) = "sept"
            lettre(valeur + 8) = "huit"
            lettre(valeur + 9) = "neuf"
            lettre(valeur + 10) = "dix"
            lettre(valeur + 11) = "onze"
            lettre(valeur + 12) = "douze"
            lettre(valeur + 13) = "treize"
            lettre(valeur + 14) = "quatorze"
            lettre(valeur + 15) = "quinze"
            lettre(valeur + 16) = "seize"
            lettre(valeur + 17) = "dix-sept"
            lettre(valeur + 18) = "dix-huit"
            lettre(valeur + 19) = "dix-neuf"
            lettre(valeur + 20) = "vingt"
            lettre(valeur + 21) = "vingt-un"
            lettre(valeur + 22) = "vingt-deux"
            lettre(valeur + 23) = "vingt-trois"
            lettre(valeur + 24) = "vingt-quatre"
            lettre(valeur + 25) = "vingt-cinq"
            lettre(valeur + 26) = "vingt-six"
            lettre(valeur + 27) = "vingt-sept"
            lettre(valeur + 28) = "vingt-huit"
            lettre(valeur + 29) = "vingt-neuf"
            lettre(valeur + 30) = "trente"
            lettre(valeur + 31) = "trente-un"
            lettre(valeur + 32) = "trente-deux"
            lettre(valeur + 33) = "trente-trois"
            lettre(valeur + 34) = "trente-quatre"
            lettre(valeur + 35) = "trente-cinq"
            lettre(valeur + 36) = "trente-six"
            lettre(valeur + 37) = "trente-sept"
            lettre(valeur + 38) = "trente-huit"
            lettre(valeur + 39) = "trente-neuf"
            lettre(valeur + 40) = "quarante"
            lettre(valeur + 41) = "quarante-un"
            lettre(valeur + 42) = "quarante-deux"
            lettre(valeur + 43) = "quarante-trois"
            lettre(valeur + 44) = "quarante-quatre"
            lettre(valeur + 45) = "quarante-cinq"
            lettre(valeur + 46) = "quarante-six"
            lettre(valeur + 47) = "quarante-sept"
            lettre(valeur + 48) = "quarante-huit"
            lettre(valeur + 49) = "quarante-neuf"
            lettre(valeur + 50) = "cinquante"
            lettre(valeur + 51) = "cinquante-un"
            lettre(valeur + 52) = "cinquante-deux"
            lettre(valeur + 53) = "cinquante-trois"
            lettre(valeur + 54) = "cinquante-quatre"
            lettre(valeur + 55) = "cinquante-cinq"
            lettre(valeur + 56) = "cinquante-six"
            lettre(valeur + 57) = "cinquante-sept"
            lettre(valeur + 58) = "cinquante-huit"
            lettre(valeur + 59) = "cinquante-neuf"
            ' Up to 69 the pattern is still the tens word plus the unit word, joined by a hyphen.
            ' For example, 64 is "soixante-quatre" and 61 is "soixante-un".
            lettre(valeur + 60) = "soixante"
            lettre(valeur + 61) = "soixante-un"
            lettre(valeur + 62) = "soixante-deux"
            lettre(valeur + 63) = "soixante-trois"
            lettre(valeur + 64) = "soixante-quatre"
            lettre(valeur + 65) = "soixante-cinq"
            lettre(valeur + 66) = "soixante-six"
            lettre(valeur + 67) = "soixante-sept"
            lettre(valeur + 68) = "soixante-huit"
            lettre(valeur + 69) = "soixante-neuf"
            ' From 70 upward the words build on soixante and quatre-vingt, so 77 is
            ' "soixante-dix-sept". These entries do not follow a plain tens-plus-units pattern and
            ' are listed one by one.
            lettre(valeur + 70) = "soixante-dix"
            lettre(valeur + 71) = "soixante-onze"
            lettre(valeur + 72) = "soixante-douze"
            lettre(valeur + 73) = "soixante-treize"
            lettre(valeur + 74) = "soixante-quatorze"
            lettre(valeur + 75) = "soixante-quinze"
            lettre(valeur + 76) = "soixante-seize"
            lettre(valeur + 77) = "soixante-dix-sept"
            lettre(valeur + 78) = "soixante-dix-huit"
            lettre(valeur + 79) = "soixante-dix-neuf"
            ' 80 is stored as "quatre-vingt", and answers must match this spelling exactly.
            lettre(valeur + 80) = "quatre-vingt"
            ' 81 is stored as "quatre-vingt-un", so that hyphenated form is the only one the
            ' exact-match check accepts for it. Any other spelling of 81 counts as wrong.
            lettre(valeur + 81) = "quatre-vingt-un"
            lettre(valeur + 82) = "quatre-vingt-deux"
            lettre(valeur + 83) = "quatre-vingt-trois"
            lettre(valeur + 84) = "quatre-vingt-quatre"
            lettre(valeur + 85) = "quatre-vingt-cinq"
            lettre(valeur + 86) = "quatre-vingt-six"
            lettre(valeur + 87) = "quatre-vingt-sept"
            lettre(valeur + 88) = "quatre-vingt-huit"
            lettre(valeur + 89) = "quatre-vingt-neuf"
            ' From 90 the entries repeat the pattern of the 70s on top of quatre-vingt. For
            ' example, 91 is "quatre-vingt-onze" and 97 is "quatre-vingt-dix-sept".
            lettre(valeur + 90) = "quatre-vingt-dix"
            lettre(valeur + 91) = "quatre-vingt-onze"
            lettre(valeur + 92) = "quatre-vingt-douze"
            lettre(valeur + 93) = "quatre-vingt-treize"
            lettre(valeur + 94) = "quatre-vingt-quatorze"
            lettre(valeur + 95) = "quatre-vingt-quinze"
            lettre(valeur + 96) = "quatre-vingt-seize"
            lettre(valeur + 97) = "quatre-vingt-dix-sept"
            lettre(valeur + 98) = "quatre-vingt-dix-huit"
            lettre(valeur + 99) = "quatre-vingt-dix-neuf"
            lettre(valeur + 100) = "cent"

            Randomize()

            valeur = valeur + 1
            ' Int(101 * Rnd()) gives 0 to 100; for example, 0.995 gives Int(100.495) = 100, so
            ' "cent" can come up.
            valeur = CInt(Int(101 * Rnd() + 0))

            Dim nombre1 As Integer = CInt(Int(101 * Rnd() + 0))
            Dim nombre2 As Integer = CInt(Int(101 * Rnd() + 0))
            ' For a draw of 77, Nbre1 shows "77" and Tampon1Ok receives "soixante-dix-sept", both
            ' taken from index 77.
            Nbre1.Text = chiffre(valeur)
            Nbre2.Text = chiffre(nombre1)
            Nbre3.Text = chiffre(nombre2)


            Tampon1Ok.Text = lettre(valeur)
            Tampon2Ok.Text = lettre(nombre1)
            Tampon3Ok.Text = lettre(nombre2)
        End If
        ' Index 4 reverses the direction. Prompts show words and the expected answers are digit
        ' strings, using the same 0-to-20 tables as index 1.
        If Nombre.SelectedIndex = 4 Then
            'Niveau1 et 2
            'Initialisation
            ImageRater.Visible = False
            ' Index 4 clears the screen the same way as the word levels before it deals, so no
            ' word prompt or typed text from an earlier round survives.
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            ' 120 seconds, the same as every level in the list except index 7.
            Chrono.Text = "120"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            'Initialisation
            Reponse1Ok.Text = ""
            Reponse1.Text = ""

            'Rémplissage
            Dim valeur As Integer
            ' Index 4 fills the same two 0-to-20 tables as index 1. Only the direction in which
            ' they are read differs below: lettre now feeds the prompts and chiffre feeds the
            ' answers.
            Dim chiffre, lettre As String()
            ReDim chiffre(0 To 21)
            ReDim lettre(0 To 21)
            chiffre(valeur + 0) = "0"
            chiffre(valeur + 1) = "1"
            chiffre(valeur + 2) = "2"
            chiffre(valeur + 3) = "3"
            chiffre(valeur + 4) = "4"
            chiffre(valeur + 5) = "5"
            chiffre(valeur + 6) = "6"
            chiffre(valeur + 7) = "7"
            chiffre(valeur + 8) = "8"
            chiffre(valeur + 9) = "9"
            chiffre(valeur + 10) = "10"
            chiffre(valeur + 11) = "11"
            chiffre(valeur + 12) = "12"
            chiffre(valeur + 13) = "13"
            chiffre(valeur + 14) = "14"
            chiffre(valeur + 15) = "15"
            chiffre(valeur + 16) = "16"
            chiffre(valeur + 17) = "17"
            chiffre(valeur + 18) = "18"
            chiffre(valeur + 19) = "19"
            chiffre(valeur + 20) = "20"

            lettre(valeur + 0) = "zéro"
            lettre(valeur + 1) = "un"
            lettre(valeur + 2) = "deux"
            lettre(valeur + 3) = "trois"
            lettre(valeur + 4) = "quatre"
            lettre(valeur + 5) = "cinq"
            lettre(valeur + 6) = "six"
            lettre(valeur + 7) = "sept"
            lettre(valeur + 8) = "huit"
            lettre(valeur + 9) = "neuf"
            lettre(valeur + 10) = "dix"
            lettre(valeur + 11) = "onze"
            lettre(valeur + 12) = "douze"
            lettre(valeur + 13) = "treize"
            lettre(valeur + 14) = "quatorze"
            lettre(valeur + 15) = "quinze"
            lettre(valeur + 16) = "seize"
            lettre(valeur + 17) = "dix-sept"
            lettre(valeur + 18) = "dix-huit"
            lettre(valeur + 19) = "dix-neuf"
            lettre(valeur + 20) = "vingt"

            Randomize()

            valeur = valeur + 1
            ' The draw range is 0 to 20, as for index 1, so every slot written above can come up
            ' and no unfilled slot can.
            valeur = CInt(Int(21 * Rnd() + 0))

            Dim nombre1 As Integer = CInt(Int(21 * Rnd() + 0))
            Dim nombre2 As Integer = CInt(Int(21 * Rnd() + 0))
            ' The words go to the prompts and the digits to the hidden answers. The check is text
            ' against text, so "07" or " 7" does not match "7".
            Nbre1.Text = lettre(valeur)
            Nbre2.Text = lettre(nombre1)
            Nbre3.Text = lettre(nombre2)

            ' For a draw of 17, Nbre1 shows "dix-sept" and Tampon1Ok receives "17", which is
            ' exactly the text the first box must hold to count as right.
            Tampon1Ok.Text = chiffre(valeur)
            Tampon2Ok.Text = chiffre(nombre1)
            Tampon3Ok.Text = chiffre(nombre2)
        End If
        ' Words to digits, drawn from 0 to 50.
        If Nombre.SelectedIndex = 5 Then
            'Niveau1 et 2
            'Initialisation
            ImageRater.Visible = False
            ' Index 5 mirrors index 2 in the other direction and resets the screen in the same way
            ' before drawing.
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            ' 120 seconds, as for the other list levels.
            Chrono.Text = "120"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            'Initialisation
            Reponse1Ok.Text = ""
            Reponse1.Text = ""

            'Rémplissage
            Dim valeur As Integer
            Dim chiffre, lettre As String()
            ' These are the same 0-to-50 tables as index 2, read the other way round: words are
            ' shown and digits are expected.
            ReDim chiffre(0 To 51)
            ReDim lettre(0 To 51)
            chiffre(valeur + 0) = "0"
            chiffre(valeur + 1) = "1"
            chiffre(valeur + 2) = "2"
            chiffre(valeur + 3) = "3"
            chiffre(valeur + 4) = "4"
            chiffre(valeur + 5) = "5"
            chiffre(valeur + 6) = "6"
            chiffre(valeur + 7) = "7"
            chiffre(valeur + 8) = "8"
            chiffre(valeur + 9) = "9"
            chiffre(valeur + 10) = "10"
            chiffre(valeur + 11) = "11"
            chiffre(valeur + 12) = "12"
            chiffre(valeur + 13) = "13"
            chiffre(valeur + 14) = "14"
            chiffre(valeur + 15) = "15"
            chiffre(valeur + 16) = "16"
            chiffre(valeur + 17) = "17"
            chiffre(valeur + 18) = "18"
            chiffre(valeur + 19) = "19"
            chiffre(valeur + 20) = "20"
            chiffre(valeur + 21) = "21"
            chiffre(valeur + 22) = "22"
            chiffre(valeur + 23) = "23"
            chiffre(valeur + 24) = "24"
            chiffre(valeur + 25) = "25"
            chiffre(valeur + 26) = "26"
            chiffre(valeur + 27) = "27"
            chiffre(valeur + 28) = "28"
            chiffre(valeur + 29) = "29"
            chiffre(valeur + 30) = "30"
            chiffre(valeur + 31) = "31"
            chiffre(valeur + 32) = "32"
            chiffre(valeur + 33) = "33"
            chiffre(valeur + 34) = "34"
            chiffre(valeur + 35) = "35"
            chiffre(valeur + 36) = "36"
            chiffre(valeur + 37) = "37"
            chiffre(valeur + 38) = "38"
            chiffre(valeur + 39) = "39"
            chiffre(valeur + 40) = "40"
            chiffre(valeur + 41) = "41"
            chiffre(valeur + 42) = "42"
            chiffre(valeur + 43) = "43"
            chiffre(valeur + 44) = "44"
            chiffre(valeur + 45) = "45"
            chiffre(valeur + 46) = "46"
            chiffre(valeur + 47) = "47"
            chiffre(valeur + 48) = "48"
            chiffre(valeur + 49) = "49"
            chiffre(valeur + 50) = "50"

            lettre(valeur + 0) = "zéro"
            lettre(valeur + 1) = "un"
            lettre(valeur + 2) = "deux"
            lettre(valeur + 3) = "trois"
            lettre(valeur + 4) = "quatre"
            lettre(valeur + 5) = "cinq"
            lettre(valeur + 6) = "six"
            lettre(valeur + 7) = "sept"
            lettre(valeur + 8) = "huit"
            lettre(valeur + 9) = "neuf"
            lettre(valeur + 10) = "dix"
            lettre(valeur + 11) = "onze"
            lettre(valeur + 12) = "douze"
            lettre(valeur + 13) = "treize"
            lettre(valeur + 14) = "quatorze"
            lettre(valeur + 15) = "quinze"
            lettre(valeur + 16) = "seize"
            lettre(valeur + 17) = "dix-sept"
            lettre(valeur + 18) = "dix-huit"
            lettre(valeur + 19) = "dix-neuf"
            lettre(valeur + 20) = "vingt"
            lettre(valeur + 21) = "vingt-un"
            lettre(valeur + 22) = "vingt-deux"
            lettre(valeur + 23) = "vingt-trois"
            lettre(valeur + 24) = "vingt-quatre"
            lettre(valeur + 25) = "vingt-cinq"
            lettre(valeur + 26) = "vingt-six"
            lettre(valeur + 27) = "vingt-sept"
            lettre(valeur + 28) = "vingt-huit"
            lettre(valeur + 29) = "vingt-neuf"
            lettre(valeur + 30) = "trente"
            lettre(valeur + 31) = "trente-un"
            lettre(valeur + 32) = "trente-deux"
            lettre(valeur + 33) = "trente-trois"
            lettre(valeur + 34) = "trente-quatre"
            lettre(valeur + 35) = "trente-cinq"
            lettre(valeur + 36) = "trente-six"
            lettre(valeur + 37) = "trente-sept"
            lettre(valeur + 38) = "trente-huit"
            lettre(valeur + 39) = "trente-neuf"
            lettre(valeur + 40) = "quarante"
            lettre(valeur + 41) = "quarante-un"
            lettre(valeur + 42) = "quarante-deux"
            lettre(valeur + 43) = "quarante-trois"
            lettre(valeur + 44) = "quarante-quatre"
            lettre(valeur + 45) = "quarante-cinq"
            lettre(valeur + 46) = "quarante-six"
            lettre(valeur + 47) = "quarante-sept"
            lettre(valeur + 48) = "quarante-huit"
            lettre(valeur + 49) = "quarante-neuf"
            lettre(valeur + 50) = "cinquante"

            Randomize()

            valeur = valeur + 1
            ' Int(51 * Rnd()) gives 0 to 50.
            valeur = CInt(Int(51 * Rnd() + 0))

            Dim nombre1 As Integer = CInt(Int(51 * Rnd() + 0))
            Dim nombre2 As Integer = CInt(Int(51 * Rnd() + 0))
            ' For example, a draw of 42 shows "quarante-deux" on the first line and expects "42"
            ' in the first box.
            Nbre1.Text = lettre(valeur)
            Nbre2.Text = lettre(nombre1)
            Nbre3.Text = lettre(nombre2)

            ' The digit strings carry no padding or leading zeros, so a draw of 5 expects exactly
            ' "5", and "05" would be judged wrong.
            Tampon1Ok.Text = chiffre(valeur)
            Tampon2Ok.Text = chiffre(nombre1)
            Tampon3Ok.Text = chiffre(nombre2)
        End If
        ' Words to digits, drawn from 0 to 100.
        If Nombre.SelectedIndex = 6 Then
            'Niveau1,2 et 3
            'Initialisation
            ImageRater.Visible = False
            ' Index 6 mirrors index 3 in the other direction. Words from "zéro" to "cent" are
            ' shown, and their digit strings are expected.
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = "120"
            'Initialisation
            Timer1.Start()
            Chrono.Text = "120"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            'Initialisation
            Reponse1Ok.Text = ""
            Reponse1.Text = ""

            Dim valeur As Integer
            Dim chiffre, lettre, centaine, dizaine, unité As String()
            ' These are the same 101-entry tables as index 3, read the other way round.
            ReDim chiffre(0 To 101)

            ReDim centaine(0 To 10)
            ReDim dizaine(0 To 10)
            ReDim unité(0 To 10)

            ReDim lettre(0 To 101)

            chiffre(valeur + 0) = "0"
            chiffre(valeur + 1) = "1"
            chiffre(valeur + 2) = "2"
            chiffre(valeur + 3) = "3"
            chiffre(valeur + 4) = "4"
            chiffre(valeur + 5) = "5"
            chiffre(valeur + 6) = "6"
            chiffre(valeur + 7) = "7"
            chiffre(valeur + 8) = "8"
            chiffre(valeur + 9) = "9"
            chiffre(valeur + 10) = "10"
            chiffre(valeur + 11) = "11"
            chiffre(valeur + 12) = "12"
            chiffre(valeur + 13) = "13"
            chiffre(valeur + 14) = "14"
            chiffre(valeur + 15) = "15"
            chiffre(valeur + 16) = "16"
            chiffre(valeur + 17) = "17"
            chiffre(valeur + 18) = "18"
            chiffre(valeur + 19) = "19"
            chiffre(valeur + 20) = "20"
            chiffre(valeur + 21) = "21"
            chiffre(valeur + 22) = "22"
            chiffre(valeur + 23) = "23"
            chiffre(valeur + 24) = "24"
            chiffre(valeur + 25) = "25"
            chiffre(valeur + 26) = "26"
            chiffre(valeur + 27) = "27"
            chiffre(valeur + 28) = "28"
            chiffre(valeur + 29) = "29"
            chiffre(valeur + 30) = "30"
            chiffre(valeur + 31) = "31"
            chiffre(valeur + 32) = "32"
            chiffre(valeur + 33) = "33"
            chiffre(valeur + 34) = "34"
            chiffre(valeur + 35) = "35"
            chiffre(valeur + 36) = "36"
            chiffre(valeur + 37) = "37"
            chiffre(valeur + 38) = "38"
            chiffre(valeur + 39) = "39"
            chiffre(valeur + 40) = "40"
            chiffre(valeur + 41) = "41"
            chiffre(valeur + 42) = "42"
            chiffre(valeur + 43) = "43"
            chiffre(valeur + 44) = "44"
            chiffre(valeur + 45) = "45"
            chiffre(valeur + 46) = "46"
            chiffre(valeur + 47) = "47"
            chiffre(valeur + 48) = "48"
            chiffre(valeur + 49) = "49"
            chiffre(valeur + 50) = "50"
            chiffre(valeur + 51) = "51"
            chiffre(valeur + 52) = "52"
            chiffre(valeur + 53) = "53"
            chiffre(valeur + 54) = "54"
            chiffre(valeur + 55) = "55"
            chiffre(valeur + 56) = "56"
            chiffre(valeur + 57) = "57"
            chiffre(valeur + 58) = "58"
            chiffre(valeur + 59) = "59"
            chiffre(valeur + 60) = "60"
            chiffre(valeur + 61) = "61"
            chiffre(valeur + 62) = "62"
            chiffre(valeur + 63) = "63"
            chiffre(valeur + 64) = "64"
            chiffre(valeur + 65) = "65"
            chiffre(valeur + 66) = "66"
            chiffre(valeur + 67) = "67"
            chiffre(valeur + 68) = "68"
            chiffre(valeur + 69) = "69"
            chiffre(valeur + 70) = "70"
            chiffre(valeur + 71) = "71"
            chiffre(valeur + 72) = "72"
            chiffre(valeur + 73) = "73"
            chiffre(valeur + 74) = "74"
            chiffre(valeur + 75) = "75"
            chiffre(valeur + 76) = "76"
            chiffre(valeur + 77) = "77"
            chiffre(valeur + 78) = "78"
            chiffre(valeur + 79) = "79"
            chiffre(valeur + 80) = "80"
            chiffre(valeur + 81) = "81"
            chiffre(valeur + 82) = "82"
            chiffre(valeur + 83) = "83"
            chiffre(valeur + 84) = "84"
            chiffre(valeur + 85) = "85"
            chiffre(valeur + 86) = "86"
            chiffre(valeur + 87) = "87"
            chiffre(valeur + 88) = "88"
            chiffre(valeur + 89) = "89"
            chiffre(valeur + 90) = "90"
            chiffre(valeur + 91) = "91"
            chiffre(valeur + 92) = "92"
            chiffre(valeur + 93) = "93"
            chiffre(valeur + 94) = "94"
            chiffre(valeur + 95) = "95"
            chiffre(valeur + 96) = "96"
            chiffre(valeur + 97) = "97"
            chiffre(valeur + 98) = "98"
            chiffre(valeur + 99) = "99"
            chiffre(valeur + 100) = "100"

            lettre(valeur + 0) = "zéro"
            lettre(valeur + 1) = "un"
            lettre(valeur + 2) = "deux"
            lettre(valeur + 3) = "trois"
            lettre(valeur + 4) = "quatre"
            lettre(valeur + 5) = "cinq"
            lettre(valeur + 6) = "six"
            lettre(valeur + 7) = "sept"
            lettre(valeur + 8) = "huit"
            lettre(valeur + 9) = "neuf"
            lettre(valeur + 10) = "dix"
            lettre(valeur + 11) = "onze"
            lettre(valeur + 12) = "douze"
            lettre(valeur + 13) = "treize"
            lettre(valeur + 14) = "quatorze"
            lettre(valeur + 15) = "quinze"
            lettre(valeur + 16) = "seize"
            lettre(valeur + 17) = "dix-sept"
            lettre(valeur + 18) = "dix-huit"
            lettre(valeur + 19) = "dix-neuf"
            lettre(valeur + 20) = "vingt"
            lettre(valeur + 21) = "vingt-un"
            lettre(valeur + 22) = "vingt-deux"
            lettre(valeur + 23) = "vingt-trois"
            lettre(valeur + 24) = "vingt-quatre"
            lettre(valeur + 25) = "vingt-cinq"
            lettre(valeur + 26) = "vingt-six"
            lettre(valeur + 27) = "vingt-sept"
            lettre(valeur + 28) = "vingt-huit"
            lettre(valeur + 29) = "vingt-neuf"
            lettre(valeur + 30) = "trente"
            lettre(valeur + 31) = "trente-un"
            lettre(valeur + 32) = "trente-deux"
            lettre(valeur + 33) = "trente-trois"
            lettre(valeur + 34) = "trente-quatre"
            lettre(valeur + 35) = "trente-cinq"
            lettre(valeur + 36) = "trente-six"
            lettre(valeur + 37) = "trente-sept"
            lettre(valeur + 38) = "trente-huit"
            lettre(valeur + 39) = "trente-neuf"
            lettre(valeur + 40) = "quarante"
            lettre(valeur + 41) = "quarante-un"
            lettre(valeur + 42) = "quarante-deux"
            lettre(valeur + 43) = "quarante-trois"
            lettre(valeur + 44) = "quarante-quatre"
            lettre(valeur + 45) = "quarante-cinq"
            lettre(valeur + 46) = "quarante-six"
            lettre(valeur + 47) = "quarante-sept"
            lettre(valeur + 48) = "quarante-huit"
            lettre(valeur + 49) = "quarante-neuf"
            lettre(valeur + 50) = "cinquante"
            lettre(valeur + 51) = "cinquante-un"
            lettre(valeur + 52) = "cinquante-deux"
            lettre(valeur + 53) = "cinquante-trois"
            lettre(valeur + 54) = "cinquante-quatre"
            lettre(valeur + 55) = "cinquante-cinq"
            lettre(valeur + 56) = "cinquante-six"
            lettre(valeur + 57) = "cinquante-sept"
            lettre(valeur + 58) = "cinquante-huit"
            lettre(valeur + 59) = "cinquante-neuf"
            lettre(valeur + 60) = "soixante"
            lettre(valeur + 61) = "soixante-un"
            lettre(valeur + 62) = "soixante-deux"
            lettre(valeur + 63) = "soixante-trois"
            lettre(valeur + 64) = "soixante-quatre"
            lettre(valeur + 65) = "soixante-cinq"
            lettre(valeur + 66) = "soixante-six"
            lettre(valeur + 67) = "soixante-sept"
            lettre(valeur + 68) = "soixante-huit"
            lettre(valeur + 69) = "soixante-neuf"
            lettre(valeur + 70) = "soixante-dix"
            lettre(valeur + 71) = "soixante-onze"
            lettre(valeur + 72) = "soixante-douze"
            lettre(valeur + 73) = "soixante-treize"
            lettre(valeur + 74) = "soixante-quatorze"
            lettre(valeur + 75) = "soixante-quinze"
            lettre(valeur + 76) = "soixante-seize"
            lettre(valeur + 77) = "soixante-dix-sept"
            lettre(valeur + 78) = "soixante-dix-huit"
            lettre(valeur + 79) = "soixante-dix-neuf"
            lettre(valeur + 80) = "quatre-vingt"
            lettre(valeur + 81) = "quatre-vingt-un"
            lettre(valeur + 82) = "quatre-vingt-deux"
            lettre(valeur + 83) = "quatre-vingt-trois"
            lettre(valeur + 84) = "quatre-vingt-quatre"
            lettre(valeur + 85) = "quatre-vingt-cinq"
            lettre(valeur + 86) = "quatre-vingt-six"
            lettre(valeur + 87) = "quatre-vingt-sept"
            lettre(valeur + 88) = "quatre-vingt-huit"
            lettre(valeur + 89) = "quatre-vingt-neuf"
            lettre(valeur + 90) = "quatre-vingt-dix"
            lettre(valeur + 91) = "quatre-vingt-onze"
            lettre(valeur + 92) = "quatre-vingt-douze"
            lettre(valeur + 93) = "quatre-vingt-treize"
            lettre(valeur + 94) = "quatre-vingt-quatorze"
            lettre(valeur + 95) = "quatre-vingt-quinze"
            lettre(valeur + 96) = "quatre-vingt-seize"
            lettre(valeur + 97) = "quatre-vingt-dix-sept"
            lettre(valeur + 98) = "quatre-vingt-dix-huit"
            lettre(valeur + 99) = "quatre-vingt-dix-neuf"
            ' Entry 100, "cent", is the last word this level can show. Its expected answer is the
            ' three-character string "100".
            lettre(valeur + 100) = "cent"

            Randomize()

            valeur = valeur + 1
            ' Int(101 * Rnd()) gives 0 to 100.
            valeur = CInt(Int(101 * Rnd() + 0))

            Dim nombre1 As Integer = CInt(Int(101 * Rnd() + 0))
            Dim nombre2 As Integer = CInt(Int(101 * Rnd() + 0))
            ' For example, a draw of 95 shows "quatre-vingt-quinze" and expects "95".
            Nbre1.Text = lettre(valeur)
            Nbre2.Text = lettre(nombre1)
            Nbre3.Text = lettre(nombre2)

            ' Each Tampon label gets the digit string at the same index as the word shown on its
            ' line. Tampon1Ok answers Nbre1, Tampon2Ok answers Nbre2 and Tampon3Ok answers Nbre3.
            Tampon1Ok.Text = chiffre(valeur)
            Tampon2Ok.Text = chiffre(nombre1)
            Tampon3Ok.Text = chiffre(nombre2)


        End If
        ' Index 7 plays a single number from the fixed list of 21.
        If Nombre.SelectedIndex = 7 Then
            'Niveau4
            'Initialisation
            ImageRater.Visible = False
            ' Index 7 clears all three prompt lines even though it writes only the first. No
            ' number from an earlier three-line round then stays on the second or third line.
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            ' The countdown is started just as for the other levels. Only the value written to
            ' Chrono next differs.
            Timer1.Start()
            ' This branch gives 30 seconds even when reached from the level list, unlike the 120
            ' seconds of indices 1 to 6.
            Chrono.Text = "30"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            ' Only the first line is played. Nbre2 and Nbre3 stay empty, and the answer check for
            ' index 7 reads only Reponse1.
            Reponse2.Enabled = False
            Reponse3.Enabled = False
            'Initialisation
            Reponse1Ok.Text = ""
            Reponse1.Text = ""

            'Rémplissage
            Dim valeur As Integer
            Dim chiffre, lettre As String()
            ' Only slots 0 to 20 of either table are filled. Slot 21 is never written, and the
            ' draw below never reaches it.
            ReDim chiffre(0 To 21)
            ReDim lettre(0 To 21)
            ' In this branch chiffre holds the French words that are shown, and lettre holds the
            ' digit strings that are expected. This is the reverse of indices 1 to 3.
            chiffre(valeur + 0) = "cent deux"
            ' The word strings are prompts only and are never compared with anything. Their
            ' spelling affects what the player reads but not how an answer is judged.
            chiffre(valeur + 1) = "trois cents"
            chiffre(valeur + 2) = "cent vingt sept"
            chiffre(valeur + 3) = "cent mille"
            chiffre(valeur + 4) = "mille six cents"
            chiffre(valeur + 5) = "un million"
            chiffre(valeur + 6) = "mille"
            chiffre(valeur + 7) = "vingt millions"
            chiffre(valeur + 8) = "cent millions"
            chiffre(valeur + 9) = "neuf cent cinq"
            chiffre(valeur + 10) = "un milliard"
            chiffre(valeur + 11) = "quatre milliards"
            chiffre(valeur + 12) = "huit cent milliards"
            chiffre(valeur + 13) = "deux milliards cents"
            chiffre(valeur + 14) = "cinq cent milliards"
            chiffre(valeur + 15) = "six cent mille"
            chiffre(valeur + 16) = "mille un"
            chiffre(valeur + 17) = "un million mille"
            chiffre(valeur + 18) = "dix milliards un million"
            chiffre(valeur + 19) = "sept millions cents"
            chiffre(valeur + 20) = "onze mille cent dix"

            ' These stay as text, never numbers. Values such as "800000000000" are beyond the
            ' Integer range but are only ever compared as strings. The player must type the digits
            ' with no spaces, since "1 000" does not match "1000".
            lettre(valeur + 0) = "102"
            ' Entry 1 pairs "trois cents" with "300". Typing "300" wins, while typing "trois
            ' cents", or "300" followed by a space, loses.
            lettre(valeur + 1) = "300"
            lettre(valeur + 2) = "127"
            lettre(valeur + 3) = "100000"
            lettre(valeur + 4) = "1600"
            lettre(valeur + 5) = "1000000"
            lettre(valeur + 6) = "1000"
            lettre(valeur + 7) = "20000000"
            lettre(valeur + 8) = "100000000"
            lettre(valeur + 9) = "905"
            lettre(valeur + 10) = "1000000000"
            lettre(valeur + 11) = "4000000000"
            lettre(valeur + 12) = "800000000000"
            lettre(valeur + 13) = "2000000100"
            lettre(valeur + 14) = "500000000000"
            lettre(valeur + 15) = "600000"
            lettre(valeur + 16) = "1001"
            lettre(valeur + 17) = "1001000"
            lettre(valeur + 18) = "10001000000"
            lettre(valeur + 19) = "7000100"
            lettre(valeur + 20) = "11110"

            Randomize()

            valeur = valeur + 1
            ' Int(21 * Rnd()) picks one of the 21 entries, 0 to 20. Each word entry and its digit
            ' entry share an index, so reordering one list without the other pairs a prompt with
            ' the wrong answer.
            valeur = CInt(Int(21 * Rnd() + 0))

            ' Nbre1 and Tampon1Ok take the same index. Tampon2Ok and Tampon3Ok keep whatever text
            ' the previous deal left in them, but the index-7 answer check never reads them.
            Nbre1.Text = chiffre(valeur)
            Tampon1Ok.Text = lettre(valeur)
        End If

    End Sub

    'Bouton réponse
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' This judges the round dealt for the selected index. Index 0 matches no branch, so the
        ' button does nothing before a level is picked. The comparison uses whatever the last deal
        ' wrote into Tampon1Ok to Tampon3Ok.
        If Nombre.SelectedIndex = 1 Then
            'Niveau 1
            'Si c'est gagné
            Reponse1Ok.Text = Tampon1Ok.Text
            ' The correct answers are copied into view before judging, so they appear whether the
            ' round is won or lost.
            Reponse2Ok.Text = Tampon2Ok.Text
            Reponse3Ok.Text = Tampon3Ok.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub
            ' Win requires all three boxes to match. Each comparison is an exact string match, so
            ' an extra space, a missing hyphen or a missing accent counts as wrong. Stopping
            ' Timer1 here keeps the countdown from later showing TempsFini over the result.
            If Reponse1.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text And Reponse3.Text = Tampon3Ok.Text Then
                'Extinction du temps
                Timer1.Stop()
                'Décompte du temps
                'Affichage de l'image et du texte Trouver
                ImageTrouver.Visible = True
                ' The win picture and win text are shown as a pair, and the fail pair is hidden
                ' just below. Only one result is then visible in the area the two pairs share.
                TexteTrouver.Visible = True
                'Extinction de l'image et du texte Rater
                ImageRater.Visible = False
                TexteRater.Visible = False
                'Extinction du temps fini
                TempsFini.Visible = False
                'Extinction de la partie droite
                Reponse1.Enabled = False
                ' With the boxes disabled, the typed answers stay on screen beside the revealed
                ' solution for comparison. They are cleared only by the next deal.
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                ' The Tampon labels are kept hidden because Reponse1Ok to Reponse3Ok already show
                ' the same answers to the player.
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            ' Si c'est perdu
            If Reponse1.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Or Reponse3.Text <> Tampon3Ok.Text Then
                'Extinction du temps
                Timer1.Stop()
                'Décompte du temps
                'Affichage de l'image et du texte Rater
                ImageRater.Visible = True
                ' The test above is the exact negation of the win test, so exactly one of the two
                ' blocks runs. One wrong box is enough to land here.
                TexteRater.Visible = True
                'Extinction de l'image et du texte Trouver
                ImageTrouver.Visible = False
                ' The win pair is hidden so that the fail picture and fail text are the only
                ' result on screen.
                TexteTrouver.Visible = False
                'Extinction du temps fini
                TempsFini.Visible = False
                'Extinction de la partie droite
                Reponse1.Enabled = False
                ' Disabling the answer boxes ends input for this round; a new deal or a level
                ' choice enables them again.
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                ' A second click after judging repeats the same verdict. The typed text and the
                ' hidden answers have not changed, so the same block runs again and Timer1 is
                ' stopped again.
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
        End If
        ' Index 2 is judged the same way as index 1. Only the hidden answers differ, and they were
        ' written by the last index-2 deal.
        If Nombre.SelectedIndex = 2 Then
            'Niveau 2
            'Si c'est gagné
            Reponse1Ok.Text = Tampon1Ok.Text
            ' The two remaining answer labels are filled before the time check just below, so a
            ' click after time-up still reveals all three answers. That check compares Chrono's
            ' text with 0 as a number, which Option Strict Off allows.
            Reponse2Ok.Text = Tampon2Ok.Text
            Reponse3Ok.Text = Tampon3Ok.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub
            ' Same exact-match rule as index 1: all three boxes must equal the stored words.
            If Reponse1.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text And Reponse3.Text = Tampon3Ok.Text Then
                'Extinction du temps
                Timer1.Stop()
                'Décompte du temps
                'Affichage de l'image et du texte Trouver
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                'Extinction de l'image et du texte Rater
                ImageRater.Visible = False
                TexteRater.Visible = False
                'Extinction du temps fini
                TempsFini.Visible = False
                'Extinction de la partie droite
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            ' Si c'est perdu
            If Reponse1.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Or Reponse3.Text <> Tampon3Ok.Text Then
                'Extinction du temps
                Timer1.Stop()
                'Décompte du temps
                'Affichage de l'image et du texte Rater
                ImageRater.Visible = True
                TexteRater.Visible = True
                'Extinction de l'image et du texte Trouver
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                'Extinction du temps fini
                TempsFini.Visible = False
                'Extinction de la partie droite
                Reponse1.Enabled = False
                ' Once disabled, the boxes come back only through a new deal, either a choice from
                ' the level list or a press of BtnOperation.
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
        End If
        ' Index 3 answers run from "zéro" to "cent", so the hyphens matter. For example, "soixante
        ' dix" without its hyphen fails against the stored "soixante-dix".
        If Nombre.SelectedIndex = 3 Then
            'Niveau 3
            'Si c'est gagné
            Reponse1Ok.Text = Tampon1Ok.Text
            ' The second and third answers are revealed at the same time as the first, so the
            ' player sees the full solution whatever the verdict.
            Reponse2Ok.Text = Tampon2Ok.Text
            Reponse3Ok.Text = Tampon3Ok.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub
            ' Same exact-match rule: all three boxes must equal the stored words, from "zéro" to
            ' "cent".
            If Reponse1.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text And Reponse3.Text = Tampon3Ok.Text Then
                'Extinction du temps
                Timer1.Stop()
                'Décompte du temps
                'Affichage de l'image et du texte Trouver
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                'Extinction de l'image et du texte Rater
                ImageRater.Visible = False
                TexteRater.Visible = False
                'Extinction du temps fini
                TempsFini.Visible = False
                'Extinction de la partie droite
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            ' Si c'est perdu
            If Reponse1.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Or Reponse3.Text <> Tampon3Ok.Text Then
                'Extinction du temps
                Timer1.Stop()
                'Décompte du temps
                'Affichage de l'image et du texte Rater
                ImageRater.Visible = True
                TexteRater.Visible = True
                'Extinction de l'image et du texte Trouver
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                'Extinction du temps fini
                TempsFini.Visible = False
                'Extinction de la partie droite
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
        End If
        ' Index 4 is the first of the levels that expect digits. The Tampon labels now hold digit
        ' strings, and the boxes must contain exactly those digits.
        If Nombre.SelectedIndex = 4 Then
            'Niveau1 et 2
            'Si c'est gagné
            Reponse1Ok.Text = Tampon1Ok.Text
            ' The answers revealed for this level are digit strings, for example "17" under the
            ' prompt "dix-sept".
            Reponse2Ok.Text = Tampon2Ok.Text
            Reponse3Ok.Text = Tampon3Ok.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub
            ' Same rule in the other direction: all three boxes must equal the stored digit
            ' strings.
            If Reponse1.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text And Reponse3.Text = Tampon3Ok.Text Then
                'Extinction du temps
                Timer1.Stop()
                'Décompte du temps
                'Affichage de l'image et du texte Trouver
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                'Extinction de l'image et du texte Rater
                ImageRater.Visible = False
                TexteRater.Visible = False
                'Extinction du temps fini
                TempsFini.Visible = False
                'Extinction de la partie droite
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            ' Si c'est perdu
            If Reponse1.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Or Reponse3.Text <> Tampon3Ok.Text Then
                'Extinction du temps
                Timer1.Stop()
                'Décompte du temps
                'Affichage de l'image et du texte Rater
                ImageRater.Visible = True
                TexteRater.Visible = True
                'Extinction de l'image et du texte Trouver
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                'Extinction du temps fini
                TempsFini.Visible = False
                'Extinction de la partie droite
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
        End If
        ' Index 5 compares the boxes against digit strings from "0" to "50".
        If Nombre.SelectedIndex = 5 Then
            'Niveau1, 2 et 3
            'Si c'est gagné
            Reponse1Ok.Text = Tampon1Ok.Text
            ' If the boxes hold "42", "7" and "50" followed by a space, the third box differs by
            ' that trailing space. The fail block then runs even though the other two answers are
            ' right.
            Reponse2Ok.Text = Tampon2Ok.Text
            Reponse3Ok.Text = Tampon3Ok.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub
            ' All three boxes must equal the stored digit strings, 0 to 50.
            If Reponse1.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text And Reponse3.Text = Tampon3Ok.Text Then
                'Extinction du temps
                Timer1.Stop()
                'Décompte du temps
                'Affichage de l'image et du texte Trouver
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                'Extinction de l'image et du texte Rater
                ImageRater.Visible = False
                TexteRater.Visible = False
                'Extinction du temps fini
                TempsFini.Visible = False
                'Extinction de la partie droite
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            ' Si c'est perdu
            If Reponse1.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Or Reponse3.Text <> Tampon3Ok.Text Then
                'Extinction du temps
                Timer1.Stop()
                'Décompte du temps
                'Affichage de l'image et du texte Rater
                ImageRater.Visible = True
                TexteRater.Visible = True
                'Extinction de l'image et du texte Trouver
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                'Extinction du temps fini
                TempsFini.Visible = False
                'Extinction de la partie droite
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
        End If
        ' Index 6 compares the boxes against digit strings from "0" to "100".
        If Nombre.SelectedIndex = 6 Then
            'Niveau1,2 et 3
            'Si c'est gagné
            Reponse1Ok.Text = Tampon1Ok.Text
            ' A leading zero makes an answer wrong, since "095" is not the same text as "95".
            Reponse2Ok.Text = Tampon2Ok.Text
            Reponse3Ok.Text = Tampon3Ok.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub
            ' All three boxes must equal the stored digit strings, 0 to 100.
            If Reponse1.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text And Reponse3.Text = Tampon3Ok.Text Then
                'Extinction du temps
                Timer1.Stop()
                'Décompte du temps
                'Affichage de l'image et du texte Trouver
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                'Extinction de l'image et du texte Rater
                ImageRater.Visible = False
                TexteRater.Visible = False
                'Extinction du temps fini
                TempsFini.Visible = False
                'Extinction de la partie droite
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            ' Si c'est perdu
            If Reponse1.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Or Reponse3.Text <> Tampon3Ok.Text Then
                'Extinction du temps
                Timer1.Stop()
                'Décompte du temps
                'Affichage de l'image et du texte Rater
                ImageRater.Visible = True
                TexteRater.Visible = True
                'Extinction de l'image et du texte Trouver
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                'Extinction du temps fini
                TempsFini.Visible = False
                'Extinction de la partie droite
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
        End If
        ' Index 7 copies only the first answer, because only the first line is dealt for this
        ' level.
        If Nombre.SelectedIndex = 7 Then
            'Niveau4
            'Si c'est gagné
            Reponse1Ok.Text = Tampon1Ok.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub
            ' Index 7 judges only the first box against the single stored digit string.
            If Reponse1.Text = Tampon1Ok.Text Then
                'Extinction du temps
                Timer1.Stop()
                'Décompte du temps
                'Affichage de l'image et du texte Trouver
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                'Extinction de l'image et du texte Rater
                ImageRater.Visible = False
                TexteRater.Visible = False
                'Extinction du temps fini
                TempsFini.Visible = False
                'Extinction de la partie droite
                Reponse1.Enabled = False
                ' Only Reponse1 is disabled here. The index-7 deal already left the other two
                ' boxes disabled, so all three end up off.
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            ' Si c'est perdu
            If Reponse1.Text <> Tampon1Ok.Text Then
                'Extinction du temps
                Timer1.Stop()
                'Décompte du temps
                'Affichage de l'image et du texte Rater
                ImageRater.Visible = True
                ' One wrong first box is enough to fail this level. For example, "1 600" typed
                ' with a space does not match "1600".
                TexteRater.Visible = True
                'Extinction de l'image et du texte Trouver
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                'Extinction du temps fini
                TempsFini.Visible = False
                'Extinction de la partie droite
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
        End If
    End Sub
    'Bouton Opération
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        ' This deals a new round of the selected kind with a 30-second countdown. The tables and
        ' draws repeat those in Nombre_SelectedIndexChanged, so a change to a level's numbers must
        ' be made in both handlers. Index 0 deals nothing.
        If Nombre.SelectedIndex = 1 Then
            'Niveau1
            'Initialisation
            ImageRater.Visible = False
            ' The reset steps match those of the level-list handler. Only the countdown value
            ' written below differs.
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            ' Timer1 is started on every deal, including one asked for just after a win or a
            ' time-out, both of which stop it.
            Timer1.Start()
            ' 30 ticks of 1000 ms is 30 seconds, against 120 when the round starts from the level
            ' list.
            Chrono.Text = "30"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' The boxes are enabled for a fresh attempt even if the previous round on the same
            ' level has already been judged.
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            'Initialisation
            Reponse1Ok.Text = ""
            Reponse1.Text = ""

            'Rémplissage
            Dim valeur As Integer
            Dim chiffre, lettre As String()
            ' These 0-to-20 tables duplicate those of index 1 in Nombre_SelectedIndexChanged. If
            ' the two copies drift apart, the expected answer for a number depends on whether the
            ' round was started from the list or by a new deal.
            ReDim chiffre(0 To 21)
            ReDim lettre(0 To 21)
            chiffre(valeur + 0) = "0"
            chiffre(valeur + 1) = "1"
            chiffre(valeur + 2) = "2"
            chiffre(valeur + 3) = "3"
            chiffre(valeur + 4) = "4"
            chiffre(valeur + 5) = "5"
            chiffre(valeur + 6) = "6"
            chiffre(valeur + 7) = "7"
            chiffre(valeur + 8) = "8"
            chiffre(valeur + 9) = "9"
            chiffre(valeur + 10) = "10"
            chiffre(valeur + 11) = "11"
            chiffre(valeur + 12) = "12"
            chiffre(valeur + 13) = "13"
            chiffre(valeur + 14) = "14"
            chiffre(valeur + 15) = "15"
            chiffre(valeur + 16) = "16"
            chiffre(valeur + 17) = "17"
            chiffre(valeur + 18) = "18"
            chiffre(valeur + 19) = "19"
            chiffre(valeur + 20) = "20"

            lettre(valeur + 0) = "zéro"
            lettre(valeur + 1) = "un"
            lettre(valeur + 2) = "deux"
            lettre(valeur + 3) = "trois"
            lettre(valeur + 4) = "quatre"
            lettre(valeur + 5) = "cinq"
            lettre(valeur + 6) = "six"
            lettre(valeur + 7) = "sept"
            lettre(valeur + 8) = "huit"
            lettre(valeur + 9) = "neuf"
            lettre(valeur + 10) = "dix"
            lettre(valeur + 11) = "onze"
            lettre(valeur + 12) = "douze"
            lettre(valeur + 13) = "treize"
            lettre(valeur + 14) = "quatorze"
            lettre(valeur + 15) = "quinze"
            lettre(valeur + 16) = "seize"
            lettre(valeur + 17) = "dix-sept"
            lettre(valeur + 18) = "dix-huit"
            lettre(valeur + 19) = "dix-neuf"
            lettre(valeur + 20) = "vingt"

            Randomize()

            valeur = valeur + 1
            ' Int(21 * Rnd()) gives 0 to 20, matching the filled slots.
            valeur = CInt(Int(21 * Rnd() + 0))

            Dim nombre1 As Integer = CInt(Int(21 * Rnd() + 0))
            Dim nombre2 As Integer = CInt(Int(21 * Rnd() + 0))
            ' As in the level-list branch, valeur, nombre1 and nombre2 fill the three prompt lines
            ' in that order.
            Nbre1.Text = chiffre(valeur)
            Nbre2.Text = chiffre(nombre1)
            Nbre3.Text = chiffre(nombre2)

            ' For draws of 0, 9 and 11 the stored answers are "zéro", "neuf" and "onze". Typing
            ' "zero" without the accent would fail the first box.
            Tampon1Ok.Text = lettre(valeur)
            Tampon2Ok.Text = lettre(nombre1)
            Tampon3Ok.Text = lettre(nombre2)
        End If
        ' A new deal on index 2 draws from 0 to 50, like the level-list branch, but allows 30
        ' seconds.
        If Nombre.SelectedIndex = 2 Then
            'Niveau2
            'Initialisation
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            ' 30 seconds covers all three numbers, whatever the range of the level.
            Chrono.Text = "30"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            'Initialisation
            Reponse1Ok.Text = ""
            Reponse1.Text = ""

            'Rémplissage
            Dim valeur As Integer
            Dim chiffre, lettre As String()
            ReDim chiffre(0 To 51)
            ReDim lettre(0 To 51)
            chiffre(valeur + 0) = "0"
            chiffre(valeur + 1) = "1"
            chiffre(valeur + 2) = "2"
            chiffre(valeur + 3) = "3"
            chiffre(valeur + 4) = "4"
            chiffre(valeur + 5) = "5"
            chiffre(valeur + 6) = "6"
            chiffre(valeur + 7) = "7"
            chiffre(valeur + 8) = "8"
            chiffre(valeur + 9) = "9"
            chiffre(valeur + 10) = "10"
            chiffre(valeur + 11) = "11"
            chiffre(valeur + 12) = "12"
            chiffre(valeur + 13) = "13"
            chiffre(valeur + 14) = "14"
            chiffre(valeur + 15) = "15"
            chiffre(valeur + 16) = "16"
            chiffre(valeur + 17) = "17"
            chiffre(valeur + 18) = "18"
            chiffre(valeur + 19) = "19"
            chiffre(valeur + 20) = "20"
            chiffre(valeur + 21) = "21"
            chiffre(valeur + 22) = "22"
            chiffre(valeur + 23) = "23"
            chiffre(valeur + 24) = "24"
            chiffre(valeur + 25) = "25"
            chiffre(valeur + 26) = "26"
            chiffre(valeur + 27) = "27"
            chiffre(valeur + 28) = "28"
            chiffre(valeur + 29) = "29"
            chiffre(valeur + 30) = "30"
            chiffre(valeur + 31) = "31"
            chiffre(valeur + 32) = "32"
            chiffre(valeur + 33) = "33"
            chiffre(valeur + 34) = "34"
            chiffre(valeur + 35) = "35"
            chiffre(valeur + 36) = "36"
            chiffre(valeur + 37) = "37"
            chiffre(valeur + 38) = "38"
            chiffre(valeur + 39) = "39"
            chiffre(valeur + 40) = "40"
            chiffre(valeur + 41) = "41"
            chiffre(valeur + 42) = "42"
            chiffre(valeur + 43) = "43"
            chiffre(valeur + 44) = "44"
            chiffre(valeur + 45) = "45"
            chiffre(valeur + 46) = "46"
            chiffre(valeur + 47) = "47"
            chiffre(valeur + 48) = "48"
            chiffre(valeur + 49) = "49"
            chiffre(valeur + 50) = "50"

            lettre(valeur + 0) = "zéro"
            lettre(valeur + 1) = "un"
            lettre(valeur + 2) = "deux"
            lettre(valeur + 3) = "trois"
            lettre(valeur + 4) = "quatre"
            lettre(valeur + 5) = "cinq"
            lettre(valeur + 6) = "six"
            lettre(valeur + 7) = "sept"
            lettre(valeur + 8) = "huit"
            lettre(valeur + 9) = "neuf"
            lettre(valeur + 10) = "dix"
            lettre(valeur + 11) = "onze"
            lettre(valeur + 12) = "douze"
            lettre(valeur + 13) = "treize"
            lettre(valeur + 14) = "quatorze"
            lettre(valeur + 15) = "quinze"
            lettre(valeur + 16) = "seize"
            lettre(valeur + 17) = "dix-sept"
            lettre(valeur + 18) = "dix-huit"
            lettre(valeur + 19) = "dix-neuf"
            lettre(valeur + 20) = "vingt"
            lettre(valeur + 21) = "vingt-un"
            lettre(valeur + 22) = "vingt-deux"
            lettre(valeur + 23) = "vingt-trois"
            lettre(valeur + 24) = "vingt-quatre"
            lettre(valeur + 25) = "vingt-cinq"
            lettre(valeur + 26) = "vingt-six"
            lettre(valeur + 27) = "vingt-sept"
            lettre(valeur + 28) = "vingt-huit"
            lettre(valeur + 29) = "vingt-neuf"
            lettre(valeur + 30) = "trente"
            lettre(valeur + 31) = "trente-un"
            lettre(valeur + 32) = "trente-deux"
            lettre(valeur + 33) = "trente-trois"
            lettre(valeur + 34) = "trente-quatre"
            lettre(valeur + 35) = "trente-cinq"
            lettre(valeur + 36) = "trente-six"
            lettre(valeur + 37) = "trente-sept"
            lettre(valeur + 38) = "trente-huit"
            lettre(valeur + 39) = "trente-neuf"
            lettre(valeur + 40) = "quarante"
            lettre(valeur + 41) = "quarante-un"
            lettre(valeur + 42) = "quarante-deux"
            lettre(valeur + 43) = "quarante-trois"
            lettre(valeur + 44) = "quarante-quatre"
            lettre(valeur + 45) = "quarante-cinq"
            lettre(valeur + 46) = "quarante-six"
            lettre(valeur + 47) = "quarante-sept"
            lettre(valeur + 48) = "quarante-huit"
            lettre(valeur + 49) = "quarante-neuf"
            lettre(valeur + 50) = "cinquante"

            Randomize()

            valeur = valeur + 1
            ' Int(51 * Rnd()) gives 0 to 50.
            valeur = CInt(Int(51 * Rnd() + 0))

            Dim nombre1 As Integer = CInt(Int(51 * Rnd() + 0))
            Dim nombre2 As Integer = CInt(Int(51 * Rnd() + 0))
            ' For example, a draw of 50 shows "50" and expects "cinquante".
            Nbre1.Text = chiffre(valeur)
            Nbre2.Text = chiffre(nombre1)
            Nbre3.Text = chiffre(nombre2)

            Tampon1Ok.Text = lettre(valeur)
            Tampon2Ok.Text = lettre(nombre1)
            Tampon3Ok.Text = lettre(nombre2)
        End If
        ' A new deal on index 3 draws from 0 to 100, shows digits, expects words and allows 30
        ' seconds.
        If Nombre.SelectedIndex = 3 Then
            'Niveau3
            'Initialisation
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = "30"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            'Initialisation
            Reponse1Ok.Text = ""
            Reponse1.Text = ""

            Dim valeur As Integer
            Dim chiffre, lettre, centaine, dizaine, unité As String()
            ' These are the same 101 digit strings as in the level-list branch for index 3.
            ReDim chiffre(0 To 101)

            ReDim centaine(0 To 10)
            ReDim dizaine(0 To 10)
            ReDim unité(0 To 10)

            ReDim lettre(0 To 101)

            chiffre(valeur + 0) = "0"
            chiffre(valeur + 1) = "1"
            chiffre(valeur + 2) = "2"
            chiffre(valeur + 3) = "3"
            chiffre(valeur + 4) = "4"
            chiffre(valeur + 5) = "5"
            chiffre(valeur + 6) = "6"
            chiffre(valeur + 7) = "7"
            chiffre(valeur + 8) = "8"
            chiffre(valeur + 9) = "9"
            chiffre(valeur + 10) = "10"
            chiffre(valeur + 11) = "11"
            chiffre(valeur + 12) = "12"
            chiffre(valeur + 13) = "13"
            chiffre(valeur + 14) = "14"
            chiffre(valeur + 15) = "15"
            chiffre(valeur + 16) = "16"
            chiffre(valeur + 17) = "17"
            chiffre(valeur + 18) = "18"
            chiffre(valeur + 19) = "19"
            chiffre(valeur + 20) = "20"
            chiffre(valeur + 21) = "21"
            chiffre(valeur + 22) = "22"
            chiffre(valeur + 23) = "23"
            chiffre(valeur + 24) = "24"
            chiffre(valeur + 25) = "25"
            chiffre(valeur + 26) = "26"
            chiffre(valeur + 27) = "27"
            chiffre(valeur + 28) = "28"
            chiffre(valeur + 29) = "29"
            chiffre(valeur + 30) = "30"
            chiffre(valeur + 31) = "31"
            chiffre(valeur + 32) = "32"
            chiffre(valeur + 33) = "33"
            chiffre(valeur + 34) = "34"
            chiffre(valeur + 35) = "35"
            chiffre(valeur + 36) = "36"
            chiffre(valeur + 37) = "37"
            chiffre(valeur + 38) = "38"
            chiffre(valeur + 39) = "39"
            chiffre(valeur + 40) = "40"
            chiffre(valeur + 41) = "41"
            chiffre(valeur + 42) = "42"
            chiffre(valeur + 43) = "43"
            chiffre(valeur + 44) = "44"
            chiffre(valeur + 45) = "45"
            chiffre(valeur + 46) = "46"
            chiffre(valeur + 47) = "47"
            chiffre(valeur + 48) = "48"
            chiffre(valeur + 49) = "49"
            chiffre(valeur + 50) = "50"
            chiffre(valeur + 51) = "51"
            chiffre(valeur + 52) = "52"
            chiffre(valeur + 53) = "53"
            chiffre(valeur + 54) = "54"
            chiffre(valeur + 55) = "55"
            chiffre(valeur + 56) = "56"
            chiffre(valeur + 57) = "57"
            chiffre(valeur + 58) = "58"
            chiffre(valeur + 59) = "59"
            chiffre(valeur + 60) = "60"
            chiffre(valeur + 61) = "61"
            chiffre(valeur + 62) = "62"
            chiffre(valeur + 63) = "63"
            chiffre(valeur + 64) = "64"
            chiffre(valeur + 65) = "65"
            chiffre(valeur + 66) = "66"
            chiffre(valeur + 67) = "67"
            chiffre(valeur + 68) = "68"
            chiffre(valeur + 69) = "69"
            chiffre(valeur + 70) = "70"
            chiffre(valeur + 71) = "71"
            chiffre(valeur + 72) = "72"
            chiffre(valeur + 73) = "73"
            chiffre(valeur + 74) = "74"
            chiffre(valeur + 75) = "75"
            chiffre(valeur + 76) = "76"
            chiffre(valeur + 77) = "77"
            chiffre(valeur + 78) = "78"
            chiffre(valeur + 79) = "79"
            chiffre(valeur + 80) = "80"
            chiffre(valeur + 81) = "81"
            chiffre(valeur + 82) = "82"
            chiffre(valeur + 83) = "83"
            chiffre(valeur + 84) = "84"
            chiffre(valeur + 85) = "85"
            chiffre(valeur + 86) = "86"
            chiffre(valeur + 87) = "87"
            chiffre(valeur + 88) = "88"
            chiffre(valeur + 89) = "89"
            chiffre(valeur + 90) = "90"
            chiffre(valeur + 91) = "91"
            chiffre(valeur + 92) = "92"
            chiffre(valeur + 93) = "93"
            chiffre(valeur + 94) = "94"
            chiffre(valeur + 95) = "95"
            chiffre(valeur + 96) = "96"
            chiffre(valeur + 97) = "97"
            chiffre(valeur + 98) = "98"
            chiffre(valeur + 99) = "99"
            chiffre(valeur + 100) = "100"

            lettre(valeur + 0) = "zéro"
            lettre(valeur + 1) = "un"
            lettre(valeur + 2) = "deux"
            lettre(valeur + 3) = "trois"
            lettre(valeur + 4) = "quatre"
            lettre(valeur + 5) = "cinq"
            lettre(valeur + 6) = "six"
            lettre(valeur + 7) = "sept"
            lettre(valeur + 8) = "huit"
            lettre(valeur + 9) = "neuf"
            lettre(valeur + 10) = "dix"
            lettre(valeur + 11) = "onze"
            lettre(valeur + 12) = "douze"
            lettre(valeur + 13) = "treize"
            lettre(valeur + 14) = "quatorze"
            lettre(valeur + 15) = "quinze"
            lettre(valeur + 16) = "seize"
            lettre(valeur + 17) = "dix-sept"
            lettre(valeur + 18) = "dix-huit"
            lettre(valeur + 19) = "dix-neuf"
            lettre(valeur + 20) = "vingt"
            lettre(valeur + 21) = "vingt-un"
            lettre(valeur + 22) = "vingt-deux"
            lettre(valeur + 23) = "vingt-trois"
            lettre(valeur + 24) = "vingt-quatre"
            lettre(valeur + 25) = "vingt-cinq"
            lettre(valeur + 26) = "vingt-six"
            lettre(valeur + 27) = "vingt-sept"
            lettre(valeur + 28) = "vingt-huit"
            lettre(valeur + 29) = "vingt-neuf"
            lettre(valeur + 30) = "trente"
            lettre(valeur + 31) = "trente-un"
            lettre(valeur + 32) = "trente-deux"
            lettre(valeur + 33) = "trente-trois"
            lettre(valeur + 34) = "trente-quatre"
            lettre(valeur + 35) = "trente-cinq"
            lettre(valeur + 36) = "trente-six"
            lettre(valeur + 37) = "trente-sept"
            lettre(valeur + 38) = "trente-huit"
            lettre(valeur + 39) = "trente-neuf"
            lettre(valeur + 40) = "quarante"
            lettre(valeur + 41) = "quarante-un"
            lettre(valeur + 42) = "quarante-deux"
            lettre(valeur + 43) = "quarante-trois"
            lettre(valeur + 44) = "quarante-quatre"
            lettre(valeur + 45) = "quarante-cinq"
            lettre(valeur + 46) = "quarante-six"
            lettre(valeur + 47) = "quarante-sept"
            lettre(valeur + 48) = "quarante-huit"
            lettre(valeur + 49) = "quarante-neuf"
            lettre(valeur + 50) = "cinquante"
            lettre(valeur + 51) = "cinquante-un"
            lettre(valeur + 52) = "cinquante-deux"
            lettre(valeur + 53) = "cinquante-trois"
            lettre(valeur + 54) = "cinquante-quatre"
            lettre(valeur + 55) = "cinquante-cinq"
            lettre(valeur + 56) = "cinquante-six"
            lettre(valeur + 57) = "cinquante-sept"
            lettre(valeur + 58) = "cinquante-huit"
            lettre(valeur + 59) = "cinquante-neuf"
            lettre(valeur + 60) = "soixante"
            lettre(valeur + 61) = "soixante-un"
            lettre(valeur + 62) = "soixante-deux"
            lettre(valeur + 63) = "soixante-trois"
            lettre(valeur + 64) = "soixante-quatre"
            lettre(valeur + 65) = "soixante-cinq"
            lettre(valeur + 66) = "soixante-six"
            lettre(valeur + 67) = "soixante-sept"
            lettre(valeur + 68) = "soixante-huit"
            lettre(valeur + 69) = "soixante-neuf"
            lettre(valeur + 70) = "soixante-dix"
            lettre(valeur + 71) = "soixante-onze"
            lettre(valeur + 72) = "soixante-douze"
            lettre(valeur + 73) = "soixante-treize"
            lettre(valeur + 74) = "soixante-quatorze"
            lettre(valeur + 75) = "soixante-quinze"
            lettre(valeur + 76) = "soixante-seize"
            lettre(valeur + 77) = "soixante-dix-sept"
            lettre(valeur + 78) = "soixante-dix-huit"
            lettre(valeur + 79) = "soixante-dix-neuf"
            ' 80 is stored as "quatre-vingt" here too. Both handlers must store the same spelling
            ' for each number, or the expected answer changes with how the round began.
            lettre(valeur + 80) = "quatre-vingt"
            lettre(valeur + 81) = "quatre-vingt-un"
            lettre(valeur + 82) = "quatre-vingt-deux"
            lettre(valeur + 83) = "quatre-vingt-trois"
            lettre(valeur + 84) = "quatre-vingt-quatre"
            lettre(valeur + 85) = "quatre-vingt-cinq"
            lettre(valeur + 86) = "quatre-vingt-six"
            lettre(valeur + 87) = "quatre-vingt-sept"
            lettre(valeur + 88) = "quatre-vingt-huit"
            lettre(valeur + 89) = "quatre-vingt-neuf"
            lettre(valeur + 90) = "quatre-vingt-dix"
            lettre(valeur + 91) = "quatre-vingt-onze"
            lettre(valeur + 92) = "quatre-vingt-douze"
            lettre(valeur + 93) = "quatre-vingt-treize"
            lettre(valeur + 94) = "quatre-vingt-quatorze"
            lettre(valeur + 95) = "quatre-vingt-quinze"
            lettre(valeur + 96) = "quatre-vingt-seize"
            lettre(valeur + 97) = "quatre-vingt-dix-sept"
            lettre(valeur + 98) = "quatre-vingt-dix-huit"
            lettre(valeur + 99) = "quatre-vingt-dix-neuf"
            lettre(valeur + 100) = "cent"


            Randomize()

            valeur = valeur + 1
            ' Int(101 * Rnd()) gives 0 to 100.
            valeur = CInt(Int(101 * Rnd() + 0))

            Dim nombre1 As Integer = CInt(Int(101 * Rnd() + 0))
            Dim nombre2 As Integer = CInt(Int(101 * Rnd() + 0))
            ' For a draw of 100, the prompt is "100" and the stored answer is "cent".
            Nbre1.Text = chiffre(valeur)
            Nbre2.Text = chiffre(nombre1)
            Nbre3.Text = chiffre(nombre2)


            Tampon1Ok.Text = lettre(valeur)
            Tampon2Ok.Text = lettre(nombre1)
            Tampon3Ok.Text = lettre(nombre2)
        End If
        ' A new deal on index 4 draws from 0 to 20, shows words and expects digits.
        If Nombre.SelectedIndex = 4 Then
            'Niveau1 et 2
            'Initialisation
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = "30"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            'Initialisation
            Reponse1Ok.Text = ""
            Reponse1.Text = ""

            'Rémplissage
            Dim valeur As Integer
            Dim chiffre, lettre As String()
            ReDim chiffre(0 To 21)
            ReDim lettre(0 To 21)
            chiffre(valeur + 0) = "0"
            chiffre(valeur + 1) = "1"
            chiffre(valeur + 2) = "2"
            chiffre(valeur + 3) = "3"
            chiffre(valeur + 4) = "4"
            chiffre(valeur + 5) = "5"
            chiffre(valeur + 6) = "6"
            chiffre(valeur + 7) = "7"
            chiffre(valeur + 8) = "8"
            chiffre(valeur + 9) = "9"
            chiffre(valeur + 10) = "10"
            chiffre(valeur + 11) = "11"
            chiffre(valeur + 12) = "12"
            chiffre(valeur + 13) = "13"
            chiffre(valeur + 14) = "14"
            chiffre(valeur + 15) = "15"
            chiffre(valeur + 16) = "16"
            chiffre(valeur + 17) = "17"
            chiffre(valeur + 18) = "18"
            chiffre(valeur + 19) = "19"
            chiffre(valeur + 20) = "20"

            lettre(valeur + 0) = "zéro"
            lettre(valeur + 1) = "un"
            lettre(valeur + 2) = "deux"
            lettre(valeur + 3) = "trois"
            lettre(valeur + 4) = "quatre"
            lettre(valeur + 5) = "cinq"
            lettre(valeur + 6) = "six"
            lettre(valeur + 7) = "sept"
            lettre(valeur + 8) = "huit"
            lettre(valeur + 9) = "neuf"
            lettre(valeur + 10) = "dix"
            lettre(valeur + 11) = "onze"
            lettre(valeur + 12) = "douze"
            lettre(valeur + 13) = "treize"
            lettre(valeur + 14) = "quatorze"
            lettre(valeur + 15) = "quinze"
            lettre(valeur + 16) = "seize"
            lettre(valeur + 17) = "dix-sept"
            lettre(valeur + 18) = "dix-huit"
            lettre(valeur + 19) = "dix-neuf"
            lettre(valeur + 20) = "vingt"

            Randomize()

            valeur = valeur + 1
            ' Int(21 * Rnd()) gives 0 to 20.
            valeur = CInt(Int(21 * Rnd() + 0))

            Dim nombre1 As Integer = CInt(Int(21 * Rnd() + 0))
            Dim nombre2 As Integer = CInt(Int(21 * Rnd() + 0))
            ' Words are shown and digits expected, as in index 4 of the level-list handler.
            Nbre1.Text = lettre(valeur)
            Nbre2.Text = lettre(nombre1)
            Nbre3.Text = lettre(nombre2)

            ' For the prompt "vingt", the expected text is "20".
            Tampon1Ok.Text = chiffre(valeur)
            Tampon2Ok.Text = chiffre(nombre1)
            Tampon3Ok.Text = chiffre(nombre2)
        End If
        ' A new deal on index 5 draws from 0 to 50, shows words and expects digits.
        If Nombre.SelectedIndex = 5 Then
            'Niveau1 et 2
            'Initialisation
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = "30"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            'Initialisation
            Reponse1Ok.Text = ""
            Reponse1.Text = ""

            'Rémplissage
            Dim valeur As Integer
            Dim chiffre, lettre As String()
            ReDim chiffre(0 To 51)
            ReDim lettre(0 To 51)
            chiffre(valeur + 0) = "0"
            chiffre(valeur + 1) = "1"
            chiffre(valeur + 2) = "2"
            chiffre(valeur + 3) = "3"
            chiffre(valeur + 4) = "4"
            chiffre(valeur + 5) = "5"
            chiffre(valeur + 6) = "6"
            chiffre(valeur + 7) = "7"
            chiffre(valeur + 8) = "8"
            chiffre(valeur + 9) = "9"
            chiffre(valeur + 10) = "10"
            chiffre(valeur + 11) = "11"
            chiffre(valeur + 12) = "12"
            chiffre(valeur + 13) = "13"
            chiffre(valeur + 14) = "14"
            chiffre(valeur + 15) = "15"
            chiffre(valeur + 16) = "16"
            chiffre(valeur + 17) = "17"
            chiffre(valeur + 18) = "18"
            chiffre(valeur + 19) = "19"
            chiffre(valeur + 20) = "20"
            chiffre(valeur + 21) = "21"
            chiffre(valeur + 22) = "22"
            chiffre(valeur + 23) = "23"
            chiffre(valeur + 24) = "24"
            chiffre(valeur + 25) = "25"
            chiffre(valeur + 26) = "26"
            chiffre(valeur + 27) = "27"
            chiffre(valeur + 28) = "28"
            chiffre(valeur + 29) = "29"
            chiffre(valeur + 30) = "30"
            chiffre(valeur + 31) = "31"
            chiffre(valeur + 32) = "32"
            chiffre(valeur + 33) = "33"
            chiffre(valeur + 34) = "34"
            chiffre(valeur + 35) = "35"
            chiffre(valeur + 36) = "36"
            chiffre(valeur + 37) = "37"
            chiffre(valeur + 38) = "38"
            chiffre(valeur + 39) = "39"
            chiffre(valeur + 40) = "40"
            chiffre(valeur + 41) = "41"
            chiffre(valeur + 42) = "42"
            chiffre(valeur + 43) = "43"
            chiffre(valeur + 44) = "44"
            chiffre(valeur + 45) = "45"
            chiffre(valeur + 46) = "46"
            chiffre(valeur + 47) = "47"
            chiffre(valeur + 48) = "48"
            chiffre(valeur + 49) = "49"
            chiffre(valeur + 50) = "50"

            lettre(valeur + 0) = "zéro"
            lettre(valeur + 1) = "un"
            lettre(valeur + 2) = "deux"
            lettre(valeur + 3) = "trois"
            lettre(valeur + 4) = "quatre"
            lettre(valeur + 5) = "cinq"
            lettre(valeur + 6) = "six"
            lettre(valeur + 7) = "sept"
            lettre(valeur + 8) = "huit"
            lettre(valeur + 9) = "neuf"
            lettre(valeur + 10) = "dix"
            lettre(valeur + 11) = "onze"
            lettre(valeur + 12) = "douze"
            lettre(valeur + 13) = "treize"
            lettre(valeur + 14) = "quatorze"
            lettre(valeur + 15) = "quinze"
            lettre(valeur + 16) = "seize"
            lettre(valeur + 17) = "dix-sept"
            lettre(valeur + 18) = "dix-huit"
            lettre(valeur + 19) = "dix-neuf"
            lettre(valeur + 20) = "vingt"
            lettre(valeur + 21) = "vingt-un"
            lettre(valeur + 22) = "vingt-deux"
            lettre(valeur + 23) = "vingt-trois"
            lettre(valeur + 24) = "vingt-quatre"
            lettre(valeur + 25) = "vingt-cinq"
            lettre(valeur + 26) = "vingt-six"
            lettre(valeur + 27) = "vingt-sept"
            lettre(valeur + 28) = "vingt-huit"
            lettre(valeur + 29) = "vingt-neuf"
            lettre(valeur + 30) = "trente"
            lettre(valeur + 31) = "trente-un"
            lettre(valeur + 32) = "trente-deux"
            lettre(valeur + 33) = "trente-trois"
            lettre(valeur + 34) = "trente-quatre"
            lettre(valeur + 35) = "trente-cinq"
            lettre(valeur + 36) = "trente-six"
            lettre(valeur + 37) = "trente-sept"
            lettre(valeur + 38) = "trente-huit"
            lettre(valeur + 39) = "trente-neuf"
            lettre(valeur + 40) = "quarante"
            lettre(valeur + 41) = "quarante-un"
            lettre(valeur + 42) = "quarante-deux"
            lettre(valeur + 43) = "quarante-trois"
            lettre(valeur + 44) = "quarante-quatre"
            lettre(valeur + 45) = "quarante-cinq"
            lettre(valeur + 46) = "quarante-six"
            lettre(valeur + 47) = "quarante-sept"
            lettre(valeur + 48) = "quarante-huit"
            lettre(valeur + 49) = "quarante-neuf"
            lettre(valeur + 50) = "cinquante"

            Randomize()

            valeur = valeur + 1
            ' Int(51 * Rnd()) gives 0 to 50.
            valeur = CInt(Int(51 * Rnd() + 0))

            Dim nombre1 As Integer = CInt(Int(51 * Rnd() + 0))
            Dim nombre2 As Integer = CInt(Int(51 * Rnd() + 0))
            ' For a draw of 0, the prompt is "zéro" and the expected answer is "0".
            Nbre1.Text = lettre(valeur)
            Nbre2.Text = lettre(nombre1)
            Nbre3.Text = lettre(nombre2)

            Tampon1Ok.Text = chiffre(valeur)
            Tampon2Ok.Text = chiffre(nombre1)
            Tampon3Ok.Text = chiffre(nombre2)
        End If
        ' A new deal on index 6 draws from 0 to 100, shows words and expects digits.
        If Nombre.SelectedIndex = 6 Then
            'Niveau1,2 et 3
            'Initialisation
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = "30"
            'Initialisation
            Timer1.Start()
            Chrono.Text = "30"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            'Initialisation
            Reponse1Ok.Text = ""
            Reponse1.Text = ""

            Dim valeur As Integer
            Dim chiffre, lettre, centaine, dizaine, unité As String()
            ReDim chiffre(0 To 101)

            ReDim centaine(0 To 10)
            ReDim dizaine(0 To 10)
            ReDim unité(0 To 10)

            ReDim lettre(0 To 101)

            chiffre(valeur + 0) = "0"
            chiffre(valeur + 1) = "1"
            chiffre(valeur + 2) = "2"
            chiffre(valeur + 3) = "3"
            chiffre(valeur + 4) = "4"
            chiffre(valeur + 5) = "5"
            chiffre(valeur + 6) = "6"
            chiffre(valeur + 7) = "7"
            chiffre(valeur + 8) = "8"
            chiffre(valeur + 9) = "9"
            chiffre(valeur + 10) = "10"
            chiffre(valeur + 11) = "11"
            chiffre(valeur + 12) = "12"
            chiffre(valeur + 13) = "13"
            chiffre(valeur + 14) = "14"
            chiffre(valeur + 15) = "15"
            chiffre(valeur + 16) = "16"
            chiffre(valeur + 17) = "17"
            chiffre(valeur + 18) = "18"
            chiffre(valeur + 19) = "19"
            chiffre(valeur + 20) = "20"
            chiffre(valeur + 21) = "21"
            chiffre(valeur + 22) = "22"
            chiffre(valeur + 23) = "23"
            chiffre(valeur + 24) = "24"
            chiffre(valeur + 25) = "25"
            chiffre(valeur + 26) = "26"
            chiffre(valeur + 27) = "27"
            chiffre(valeur + 28) = "28"
            chiffre(valeur + 29) = "29"
            chiffre(valeur + 30) = "30"
            chiffre(valeur + 31) = "31"
            chiffre(valeur + 32) = "32"
            chiffre(valeur + 33) = "33"
            chiffre(valeur + 34) = "34"
            chiffre(valeur + 35) = "35"
            chiffre(valeur + 36) = "36"
            chiffre(valeur + 37) = "37"
            chiffre(valeur + 38) = "38"
            chiffre(valeur + 39) = "39"
            chiffre(valeur + 40) = "40"
            chiffre(valeur + 41) = "41"
            chiffre(valeur + 42) = "42"
            chiffre(valeur + 43) = "43"
            chiffre(valeur + 44) = "44"
            chiffre(valeur + 45) = "45"
            chiffre(valeur + 46) = "46"
            chiffre(valeur + 47) = "47"
            chiffre(valeur + 48) = "48"
            chiffre(valeur + 49) = "49"
            chiffre(valeur + 50) = "50"
            chiffre(valeur + 51) = "51"
            chiffre(valeur + 52) = "52"
            chiffre(valeur + 53) = "53"
            chiffre(valeur + 54) = "54"
            chiffre(valeur + 55) = "55"
            chiffre(valeur + 56) = "56"
            chiffre(valeur + 57) = "57"
            chiffre(valeur + 58) = "58"
            chiffre(valeur + 59) = "59"
            chiffre(valeur + 60) = "60"
            chiffre(valeur + 61) = "61"
            chiffre(valeur + 62) = "62"
            chiffre(valeur + 63) = "63"
            chiffre(valeur + 64) = "64"
            chiffre(valeur + 65) = "65"
            chiffre(valeur + 66) = "66"
            chiffre(valeur + 67) = "67"
            chiffre(valeur + 68) = "68"
            chiffre(valeur + 69) = "69"
            chiffre(valeur + 70) = "70"
            chiffre(valeur + 71) = "71"
            chiffre(valeur + 72) = "72"
            chiffre(valeur + 73) = "73"
            chiffre(valeur + 74) = "74"
            chiffre(valeur + 75) = "75"
            chiffre(valeur + 76) = "76"
            chiffre(valeur + 77) = "77"
            chiffre(valeur + 78) = "78"
            chiffre(valeur + 79) = "79"
            chiffre(valeur + 80) = "80"
            chiffre(valeur + 81) = "81"
            chiffre(valeur + 82) = "82"
            chiffre(valeur + 83) = "83"
            chiffre(valeur + 84) = "84"
            chiffre(valeur + 85) = "85"
            chiffre(valeur + 86) = "86"
            chiffre(valeur + 87) = "87"
            chiffre(valeur + 88) = "88"
            chiffre(valeur + 89) = "89"
            chiffre(valeur + 90) = "90"
            chiffre(valeur + 91) = "91"
            chiffre(valeur + 92) = "92"
            chiffre(valeur + 93) = "93"
            chiffre(valeur + 94) = "94"
            chiffre(valeur + 95) = "95"
            chiffre(valeur + 96) = "96"
            chiffre(valeur + 97) = "97"
            chiffre(valeur + 98) = "98"
            chiffre(valeur + 99) = "99"
            chiffre(valeur + 100) = "100"

            lettre(valeur + 0) = "zéro"
            lettre(valeur + 1) = "un"
            lettre(valeur + 2) = "deux"
            lettre(valeur + 3) = "trois"
            lettre(valeur + 4) = "quatre"
            lettre(valeur + 5) = "cinq"
            lettre(valeur + 6) = "six"
            lettre(valeur + 7) = "sept"
            lettre(valeur + 8) = "huit"
            lettre(valeur + 9) = "neuf"
            lettre(valeur + 10) = "dix"
            lettre(valeur + 11) = "onze"
            lettre(valeur + 12) = "douze"
            lettre(valeur + 13) = "treize"
            lettre(valeur + 14) = "quatorze"
            lettre(valeur + 15) = "quinze"
            lettre(valeur + 16) = "seize"
            lettre(valeur + 17) = "dix-sept"
            lettre(valeur + 18) = "dix-huit"
            lettre(valeur + 19) = "dix-neuf"
            lettre(valeur + 20) = "vingt"
            lettre(valeur + 21) = "vingt-un"
            lettre(valeur + 22) = "vingt-deux"
            lettre(valeur + 23) = "vingt-trois"
            lettre(valeur + 24) = "vingt-quatre"
            lettre(valeur + 25) = "vingt-cinq"
            lettre(valeur + 26) = "vingt-six"
            lettre(valeur + 27) = "vingt-sept"
            lettre(valeur + 28) = "vingt-huit"
            lettre(valeur + 29) = "vingt-neuf"
            lettre(valeur + 30) = "trente"
            lettre(valeur + 31) = "trente-un"
            lettre(valeur + 32) = "trente-deux"
            lettre(valeur + 33) = "trente-trois"
            lettre(valeur + 34) = "trente-quatre"
            lettre(valeur + 35) = "trente-cinq"
            lettre(valeur + 36) = "trente-six"
            lettre(valeur + 37) = "trente-sept"
            lettre(valeur + 38) = "trente-huit"
            lettre(valeur + 39) = "trente-neuf"
            lettre(valeur + 40) = "quarante"
            lettre(valeur + 41) = "quarante-un"
            lettre(valeur + 42) = "quarante-deux"
            lettre(valeur + 43) = "quarante-trois"
            lettre(valeur + 44) = "quarante-quatre"
            lettre(valeur + 45) = "quarante-cinq"
            lettre(valeur + 46) = "quarante-six"
            lettre(valeur + 47) = "quarante-sept"
            lettre(valeur + 48) = "quarante-huit"
            lettre(valeur + 49) = "quarante-neuf"
            lettre(valeur + 50) = "cinquante"
            lettre(valeur + 51) = "cinquante-un"
            lettre(valeur + 52) = "cinquante-deux"
            lettre(valeur + 53) = "cinquante-trois"
            lettre(valeur + 54) = "cinquante-quatre"
            lettre(valeur + 55) = "cinquante-cinq"
            lettre(valeur + 56) = "cinquante-six"
            lettre(valeur + 57) = "cinquante-sept"
            lettre(valeur + 58) = "cinquante-huit"
            lettre(valeur + 59) = "cinquante-neuf"
            lettre(valeur + 60) = "soixante"
            lettre(valeur + 61) = "soixante-un"
            lettre(valeur + 62) = "soixante-deux"
            lettre(valeur + 63) = "soixante-trois"
            lettre(valeur + 64) = "soixante-quatre"
            lettre(valeur + 65) = "soixante-cinq"
            lettre(valeur + 66) = "soixante-six"
            lettre(valeur + 67) = "soixante-sept"
            lettre(valeur + 68) = "soixante-huit"
            lettre(valeur + 69) = "soixante-neuf"
            lettre(valeur + 70) = "soixante-dix"
            lettre(valeur + 71) = "soixante-onze"
            lettre(valeur + 72) = "soixante-douze"
            lettre(valeur + 73) = "soixante-treize"
            lettre(valeur + 74) = "soixante-quatorze"
            lettre(valeur + 75) = "soixante-quinze"
            lettre(valeur + 76) = "soixante-seize"
            lettre(valeur + 77) = "soixante-dix-sept"
            lettre(valeur + 78) = "soixante-dix-huit"
            lettre(valeur + 79) = "soixante-dix-neuf"
            lettre(valeur + 80) = "quatre-vingt"
            lettre(valeur + 81) = "quatre-vingt-un"
            lettre(valeur + 82) = "quatre-vingt-deux"
            lettre(valeur + 83) = "quatre-vingt-trois"
            lettre(valeur + 84) = "quatre-vingt-quatre"
            lettre(valeur + 85) = "quatre-vingt-cinq"
            lettre(valeur + 86) = "quatre-vingt-six"
            lettre(valeur + 87) = "quatre-vingt-sept"
            lettre(valeur + 88) = "quatre-vingt-huit"
            lettre(valeur + 89) = "quatre-vingt-neuf"
            lettre(valeur + 90) = "quatre-vingt-dix"
            lettre(valeur + 91) = "quatre-vingt-onze"
            lettre(valeur + 92) = "quatre-vingt-douze"
            lettre(valeur + 93) = "quatre-vingt-treize"
            lettre(valeur + 94) = "quatre-vingt-quatorze"
            lettre(valeur + 95) = "quatre-vingt-quinze"
            lettre(valeur + 96) = "quatre-vingt-seize"
            lettre(valeur + 97) = "quatre-vingt-dix-sept"
            lettre(valeur + 98) = "quatre-vingt-dix-huit"
            lettre(valeur + 99) = "quatre-vingt-dix-neuf"
            lettre(valeur + 100) = "cent"

            Randomize()

            valeur = valeur + 1
            ' Int(101 * Rnd()) gives 0 to 100.
            valeur = CInt(Int(101 * Rnd() + 0))

            Dim nombre1 As Integer = CInt(Int(101 * Rnd() + 0))
            Dim nombre2 As Integer = CInt(Int(101 * Rnd() + 0))
            ' For a draw of 71, the prompt is "soixante-onze" and the expected answer is "71".
            Nbre1.Text = lettre(valeur)
            Nbre2.Text = lettre(nombre1)
            Nbre3.Text = lettre(nombre2)

            Tampon1Ok.Text = chiffre(valeur)
            Tampon2Ok.Text = chiffre(nombre1)
            Tampon3Ok.Text = chiffre(nombre2)


        End If
        ' A new deal on index 7 picks one prompt from the fixed list of 21 pairs.
        If Nombre.SelectedIndex = 7 Then
            'Niveau4
            'Initialisation
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            ' 30 seconds, the same as when index 7 is picked from the list.
            Chrono.Text = "30"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            ' The second and third boxes stay disabled, as in the level-list branch for index 7,
            ' because only the first line is dealt.
            Reponse2.Enabled = False
            Reponse3.Enabled = False
            'Initialisation
            Reponse1Ok.Text = ""
            Reponse1.Text = ""

            'Rémplissage
            Dim valeur As Integer
            Dim chiffre, lettre As String()
            ReDim chiffre(0 To 21)
            ReDim lettre(0 To 21)
            ' chiffre holds the words shown and lettre the digit strings expected. Both lists must
            ' stay in step with those in the level-list handler.
            chiffre(valeur + 0) = "cent deux"
            chiffre(valeur + 1) = "trois cents"
            chiffre(valeur + 2) = "cent vingt sept"
            chiffre(valeur + 3) = "cent mille"
            chiffre(valeur + 4) = "mille six cents"
            chiffre(valeur + 5) = "un million"
            chiffre(valeur + 6) = "mille"
            chiffre(valeur + 7) = "vingt millions"
            chiffre(valeur + 8) = "cent millions"
            chiffre(valeur + 9) = "neuf cent cinq"
            chiffre(valeur + 10) = "un milliard"
            chiffre(valeur + 11) = "quatre milliards"
            chiffre(valeur + 12) = "huit cent milliards"
            chiffre(valeur + 13) = "deux milliards cents"
            chiffre(valeur + 14) = "cinq cent milliards"
            chiffre(valeur + 15) = "six cent mille"
            chiffre(valeur + 16) = "mille un"
            chiffre(valeur + 17) = "un million mille"
            chiffre(valeur + 18) = "dix milliards un million"
            chiffre(valeur + 19) = "sept millions cents"
            chiffre(valeur + 20) = "onze mille cent dix"

            ' These stay as strings; the largest entries exceed the Integer range and are only
            ' ever compared as text.
            lettre(valeur + 0) = "102"
            lettre(valeur + 1) = "300"
            lettre(valeur + 2) = "127"
            lettre(valeur + 3) = "100000"
            lettre(valeur + 4) = "1600"
            lettre(valeur + 5) = "1000000"
            lettre(valeur + 6) = "1000"
            lettre(valeur + 7) = "20000000"
            lettre(valeur + 8) = "100000000"
            lettre(valeur + 9) = "905"
            lettre(valeur + 10) = "1000000000"
            lettre(valeur + 11) = "4000000000"
            lettre(valeur + 12) = "800000000000"
            lettre(valeur + 13) = "2000000100"
            lettre(valeur + 14) = "500000000000"
            lettre(valeur + 15) = "600000"
            lettre(valeur + 16) = "1001"
            lettre(valeur + 17) = "1001000"
            lettre(valeur + 18) = "10001000000"
            lettre(valeur + 19) = "7000100"
            lettre(valeur + 20) = "11110"

            Randomize()

            valeur = valeur + 1
            ' One entry from 0 to 20; the prompt and the hidden answer share this index.
            valeur = CInt(Int(21 * Rnd() + 0))

            ' Only the first line is written. Nbre2 and Nbre3 were emptied above and stay empty
            ' for this round.
            Nbre1.Text = chiffre(valeur)
            Tampon1Ok.Text = lettre(valeur)
        End If
    End Sub
    'Gestion du Timer 
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Option Strict Off lets the countdown text be read as a number and written back as text,
        ' so "120" becomes "119" on each tick. Interval is 1000 ms, so one tick is one second.
        ' Chrono is disabled and read-only, so only code writes to it. Every handler that starts
        ' Timer1 also writes a whole number into Chrono, so this conversion always has digits to
        ' read. Text that is not a number would throw here.
        Chrono.Text -= 1
        ' The text is compared as a number here, so "0" matches. Counting down by 1 from a whole
        ' number always lands on 0 exactly: after 120 ticks for a round started from the level
        ' list, or after 30 for a new deal.
        If Chrono.Text = 0 Then
            ' On time-out the failure picture is shown with TempsFini rather than TexteRater.
            ' Reponse1Ok to Reponse3Ok are not filled, so the correct answers stay hidden until
            ' the answer button is pressed.
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ' The win pair is hidden while the fail picture is shown, so only one result is
            ' visible in the shared area.
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' Disabling the boxes ends typing for the round, but BtnReponse stays usable. A click
            ' then fills the answer labels and leaves at its time check, so the time-out display
            ' is not replaced by a win or a fail.
            Reponse1.Enabled = False
            Reponse2.Enabled = False
            Reponse3.Enabled = False
        End If
    End Sub

End Class
