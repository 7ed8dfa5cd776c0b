' Each handler below checks one department guess on a quiz form about the departments of Cameroon,
' covering the Far North, North, Adamawa, East, South and Central regions. A handler runs when its
' checkbox's CheckedChanged event fires and stops Timer1. It then compares the shared answer key
' in Tampon1.Text with its own fixed key, and the guess counts only if that checkbox is now
' checked. A right guess shows the found picture and text, hides Masquer2, and writes the
' department's region, chief town and district list into Info1, Info2 and Info3. A wrong guess
' shows the missed picture and text, shows Masquer2, and overwrites only Info1 with a refusal
' message.
Partial Public Class FDepartementCameroun
    Inherits System.Windows.Forms.Form


#Region " Programme verification"


    'FarNord
    Private Sub ChkMayoDiamare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDiamare.CheckedChanged
        ' Timer1 is stopped before the answer is judged, so any checkbox change freezes it,
        ' whether the guess is right or wrong. Setting Checked from code also raises
        ' CheckedChanged, so a reset that clears this box runs this handler too and stops the
        ' timer.
        Timer1.Stop()
        ' Info1 is made visible in both branches because both branches write their result into it.
        ' The district text is fixed here: "Diamare" selects the ChkDiamare box named in the
        ' Handles clause, whatever the method name says.
        Info1.Visible = True
        ' Both conditions must hold, and VB's And evaluates both sides. If Tampon1.Text is
        ' "Diamare" and the box has just been ticked, the right branch runs. If the user unticks
        ' the same box, Checked is False, so the wrong branch runs even though the key matches.
        If Tampon1.Text = "Diamare" And ChkDiamare.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            ' TempsFini is hidden in both branches, so a time-up notice never stays on screen next
            ' to a right or wrong result.
            TempsFini.Visible = False
            Masquer2.Visible = False
            ' Info1 holds the region, Info2 the chief town and Info3 the districts. The "Districts
            ' 9" count is typed into the literal and not computed from the list, so adding or
            ' removing a name means changing the number by hand.
            Info1.Text = "Region : Far North"
            Info2.Text = "Chief town : Maroua"
            Info3.Text = "Districts 9 : BOGO, DARGALA, GAZAWA, MAROUA IER, MAROUA IIE, MAROUA IIIE, MERI, NDOUKOULA, PETTE"
        Else
            ' The wrong branch runs when the key differs or when the box was unticked. For
            ' example, if Tampon1.Text is "MayoKani" and ChkDiamare is ticked, the comparison
            ' fails and this branch runs.
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            ' Masquer2 is the one control whose visibility differs between the two branches apart
            ' from the found and missed pairs: it is shown here and hidden on success.
            Masquer2.Visible = True

            ' Only Info1 is replaced here. Info2 and Info3 keep whatever text they already had,
            ' for example the chief town and districts from an earlier right answer.
            Info1.Text = "It is not me. Thank you"
        End If
    End Sub

    'FarNord
    Private Sub ChkMayoKani_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMayoKani.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' "MayoKani" is compared exactly, so the key text set in Tampon1 elsewhere must use this
        ' same spelling and no spaces for the match to succeed.
        If Tampon1.Text = "MayoKani" And ChkMayoKani.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Far North"
            ' This chief town is in upper case, while the Diamare handler writes "Maroua" in mixed
            ' case. Each handler's strings are independent literals, so the casing is whatever
            ' each one spells.
            Info2.Text = "Chief town : KAELE"
            ' The seven names listed match the "Districts 7" prefix. The count and the list must
            ' be kept in step by hand.
            Info3.Text = "Districts 7 : DZIGUILAO, GUIDIGUIS, KAELE, MINDIF, MOULVOUDAYE, MOUTOURWA, TOULOUM"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            ' This refusal text is the same literal in every handler, so changing the wording
            ' means editing all of them.
            Info1.Text = "It is not me. Thank you"
        End If
    End Sub


    'FarNord
    Private Sub ChkMayoDanay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMayoDanay.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' This handler follows the same pattern as the two above. The outcome depends only on
        ' Tampon1.Text equalling "MayoDanay" and ChkMayoDanay being ticked at the moment the event
        ' fires.
        If Tampon1.Text = "MayoDanay" And ChkMayoDanay.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Far North"
            Info2.Text = "Chief town : YAGOUA"
            ' At eleven names, this Far North list is the longest so far. The numeric prefix is
            ' the only place the count appears.
            Info3.Text = "Districts 11 : DATCHEKA, GOBO, GUEME, GUERE, KAI-KAI, KALFOU, KAR-HAY, MAGA, TCHATIBALI, WINA, YAGOUA"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub

    'Nord
    Private Sub ChkMayoLouti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMayoLouti.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' This is the first North region handler. Its key "MayoLouti" differs from every other
        ' key, so at most one handler can take the right branch for a given Tampon1.Text.
        If Tampon1.Text = "MayoLouti" And ChkMayoLouti.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            ' The region label switches to "North" here. The label is a literal in each handler,
            ' not taken from a table, so region names are spelled per handler.
            Info1.Text = "Region : North"
            Info2.Text = "Chief town : GUIDER"
            Info3.Text = "Districts 3 : FIGUIL, GUIDER, MAYO-OULO"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub


    'Nord
    Private Sub ChkBenoue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBenoue.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' Worked case: if Tampon1.Text is "Benoue" and the user ticks ChkBenoue, the right branch
        ' writes GAROUA and the twelve districts. If the user then ticks ChkFaro, that handler
        ' fails and replaces Info1, but Info2 and Info3 still show the Benoue text.
        If Tampon1.Text = "Benoue" And ChkBenoue.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : North"
            Info2.Text = "Chief town : GAROUA"
            ' Twelve names, counting the three numbered Garoua districts as separate entries.
            Info3.Text = "Districts 12 : BARNDAKE, BASHEO, BIBEMI, DEMBO, GAROUA IER, GAROUA IIE, GAROUA IIIE, GASHIGA, LAGDO, NGONG, PITOA, TOUROUA"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub


    'Nord
    Private Sub ChkFaro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFaro.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' The comparison is full-string equality, so the key "Faro" does not match "FaroEtDeo",
        ' and the Adamawa handler further down keeps its own separate key.
        If Tampon1.Text = "Faro" And ChkFaro.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : North"
            Info2.Text = "Chief town : POLI"
            ' This is the shortest list in the North region, two names, matching the "Districts 2"
            ' prefix.
            Info3.Text = "Districts 2 : BEKA, POLI"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub

    'Nord
    Private Sub ChkMayoRey_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMayoRey.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' The same check runs for "MayoRey". The only difference from the other North handlers is
        ' the key, the checkbox tested and the three Info strings.
        If Tampon1.Text = "MayoRey" And ChkMayoRey.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : North"
            Info2.Text = "Chief town : TCHOLLIRE"
            ' Four names, matching the prefix. The numbers are not checked by the code.
            Info3.Text = "Districts 4 : MADINGRING, REY-BOUBA, TCHOLLIRE, TOUBORO"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub

    'Adamoua
    Private Sub ChkFaroEtDeo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFaroEtDeo.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' This is the first Adamawa handler. "FaroEtDeo" must match exactly; a key of "Faro" would
        ' fail here and succeed only in the ChkFaro handler.
        If Tampon1.Text = "FaroEtDeo" And ChkFaroEtDeo.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            ' The region is written as "Adamawa" for every handler in this group. Keep that
            ' spelling consistent when adding another department to this region.
            Info1.Text = "Region : Adamawa"
            Info2.Text = "Chief town : TIGNERE"
            Info3.Text = "Districts 4 : GALIM-TIGNERE, KONTCHA, MAYO-BALEO, TIGNERE"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub


    'Adamoua
    Private Sub ChkMayoBanyo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMayoBanyo.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' The right branch needs both the exact key "MayoBanyo" and ChkMayoBanyo being ticked.
        ' Unticking it afterwards shows the missed state and leaves Info2 and Info3 unchanged.
        If Tampon1.Text = "MayoBanyo" And ChkMayoBanyo.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Adamawa"
            Info2.Text = "Chief town : BANYO"
            ' Three names follow the "Districts 3" prefix.
            Info3.Text = "Districts 3 : BANKIM, BANYO, MAYO-DARLE"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub

    'Adamoua
    Private Sub ChkDjerem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDjerem.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' "Djerem" is compared whole, so it does not match the East region key "LomEtDjerem", even
        ' though that key contains the same letters.
        If Tampon1.Text = "Djerem" And ChkDjerem.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Adamawa"
            Info2.Text = "Chief town : TIBATI"
            ' The list has two names, matching the prefix.
            Info3.Text = "Districts 2 : NGAOUNDAL, TIBATI"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub

    'Adamoua
    Private Sub ChkVina_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkVina.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' The key is "Vina", and the box tested is ChkVina, the same control named in the Handles
        ' clause, so the handler reacts only to its own checkbox.
        If Tampon1.Text = "Vina" And ChkVina.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Adamawa"
            Info2.Text = "Chief town : NGAOUNDERE"
            ' Eight names, including the three numbered Ngaoundere districts counted separately.
            Info3.Text = "Districts 8 : BELEL, MBE, NGANHA, NGAOUNDERE IER, NGAOUNDERE IIE, NGAOUNDERE IIIE, NYAMBAKA, MARTAP"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub


    'Adamoua
    Private Sub ChkMbere_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMbere.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' This is the last Adamawa handler. It uses the same show and hide sequence as the others,
        ' so any change to which controls appear on success must be repeated here.
        If Tampon1.Text = "Mbere" And ChkMbere.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Adamawa"
            Info2.Text = "Chief town : MEIGANGA"
            ' Four names match the "Districts 4" prefix.
            Info3.Text = "Districts 4 : DIR, DJOHONG, MEIGANGA, NGAOUI"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub

    'Est
    Private Sub ChkLomEtDjerem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkLomEtDjerem.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' This is the first East handler. "LomEtDjerem" is a different string from "Djerem", so
        ' each of the two handlers matches only its own key.
        If Tampon1.Text = "LomEtDjerem" And ChkLomEtDjerem.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            ' The region label becomes "East" for the next four handlers.
            Info1.Text = "Region : East"
            Info2.Text = "Chief town : BERTOUA"
            Info3.Text = "Districts 8 : BELABO, BERTOUA IER, BERTOUA IIE, BETARE-OYA, DIANG, GAROUA-BOULAOI, MANDJOU, NGOURA"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub


    'Est
    Private Sub ChkHautNyong_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkHautNyong.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' The check, the stopping of the timer and the visibility changes are the same as in every
        ' other handler. Only the key "HautNyong" and the texts differ.
        If Tampon1.Text = "HautNyong" And ChkHautNyong.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : East"
            Info2.Text = "Chief town : ABONG-MBANG"
            ' With fourteen names, this is the longest district list in the file, and the count in
            ' the prefix is fourteen to match.
            Info3.Text = "Districts 14 : ABONG-MBANG, ANGOSSAS, ATOK, DIMAKO, DOUMAINTANG, DOUME, LOMIE, MBOMA, MESSAMENA, MESSOK, MINDOUROU, NGOYLA, NGUELEMENDOUKA, SOMALOMO"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub

    'Est
    Private Sub ChkKadey_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkKadey.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' If Tampon1.Text is "Kadey" but the user ticks a different East box, that box's handler
        ' fails. This handler runs only when ChkKadey itself changes.
        If Tampon1.Text = "Kadey" And ChkKadey.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : East"
            Info2.Text = "Chief town : BATOURI"
            ' Seven names match the prefix.
            Info3.Text = "Districts 7 : BATOURI, KENTZOU, KETTE, MBANG, NDELELE, NGUELEBOK, OULI"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub

    'Est
    Private Sub ChkBoumbaEtNgoko_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoumbaEtNgoko.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' "BoumbaEtNgoko" is written without spaces, like the other multi-word keys, so the answer
        ' key must use the same joined form.
        If Tampon1.Text = "BoumbaEtNgoko" And ChkBoumbaEtNgoko.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : East"
            Info2.Text = "Chief town : YOKADOUMA"
            ' Four names follow the "Districts 4" prefix.
            Info3.Text = "Districts 4 : GARI-GOMBO, MOLOUNDOU, SALAPOUMBE, YOKADOUMA"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub

    'Sud
    Private Sub ChkOcean_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkOcean.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' This is the first South handler. A right answer sets the three Info labels; a wrong one
        ' changes only Info1.
        If Tampon1.Text = "Ocean" And ChkOcean.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            ' The region label "South" is repeated as a literal in each of the next four handlers.
            Info1.Text = "Region : South"
            Info2.Text = "Chief town : KRIBI"
            ' Nine names, with the two numbered Kribi districts counted separately.
            Info3.Text = "Districts 9 : AKOM II, BIPINDI, CAMPO, KRIBI IER, KRIBI IIE, LOKOUNDJE, LOLODORF, MVENGUE, NIETE"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub


    'Sud
    Private Sub ChkValleeDuNtem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkValleeDuNtem.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' The match on "ValleeDuNtem" is exact. The key has no accent, so the text in Tampon1 must
        ' be unaccented as well.
        If Tampon1.Text = "ValleeDuNtem" And ChkValleeDuNtem.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : South"
            Info2.Text = "Chief town : AMBAM"
            ' Four names follow the "Districts 4" prefix.
            Info3.Text = "Districts 4 : AMBAM, KYE-OSSI, MA''AN, OLAMZE"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub

    'Sud
    Private Sub ChkMvila_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMvila.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' The same right and wrong sequence as above, keyed on "Mvila" and ChkMvila.
        If Tampon1.Text = "Mvila" And ChkMvila.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : South"
            Info2.Text = "Chief town : EBOLOWA"
            ' Eight names, including the two numbered Ebolowa districts.
            Info3.Text = "Districts 8 : BIWONG-BANE, BIWONG-BULU, EBOLOWA IER, EBOLOWA IIE, EFOULAN, MENGONG, MVANGAN, NGOULEMAKONG"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub


    'Sud
    Private Sub ChkDjaEtLobo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDjaEtLobo.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' This is the last South handler. The outcome is decided only by the key "DjaEtLobo" and
        ' the box's current Checked value.
        If Tampon1.Text = "DjaEtLobo" And ChkDjaEtLobo.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : South"
            Info2.Text = "Chief town : SANGMELIMA"
            ' Eight names match the prefix.
            Info3.Text = "Districts 8 : BENGBIS, DJOUM, MEYOMESSALA, MEYOMESSI, MINTOM, OVENG, SANGMELIMA, ZOETELE"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub


    'Centre
    Private Sub ChkMbamEtKim_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMbamEtKim.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' This is the first Central handler. "MbamEtKim" and "MbamEtInoubou" share a prefix, but
        ' exact comparison keeps them apart.
        If Tampon1.Text = "MbamEtKim" And ChkMbamEtKim.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            ' The Central region is labelled "Central" in every handler from here to the end of
            ' the file.
            Info1.Text = "Region : Central"
            Info2.Text = "Chief town : NTUI"
            ' Five names match the "Districts 5" prefix.
            Info3.Text = "Districts 5 : MBANGASSINA, NGAMBE-TIKAR, NGORO, NTUI, YOKO"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub

    'Centre
    Private Sub ChkMbamEtInoubou_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMbamEtInoubou.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' The key "MbamEtInoubou" selects this box only. A key of "MbamEtKim" fails here and
        ' succeeds in the handler above.
        If Tampon1.Text = "MbamEtInoubou" And ChkMbamEtInoubou.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Central"
            Info2.Text = "Chief town : BAFIA"
            ' Nine names, listed in the order written. The order is display text only and is never
            ' checked.
            Info3.Text = "Districts 9 : BAFIA, KIIKI, NKON-YAMBETA, BOKITO, DEUK, MAKENENE, NDIKINIMEKI, NITOUKOU, OMBESSA"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub


    'Centre
    Private Sub ChkHauteSanaga_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkHauteSanaga.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' The same check runs for "HauteSanaga". Note that the East handler's key uses
        ' "HautNyong", so the two keys differ in form as well as in name.
        If Tampon1.Text = "HauteSanaga" And ChkHauteSanaga.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Central"
            Info2.Text = "Chief town : NANGA-EBOKO"
            ' Seven names match the prefix.
            Info3.Text = "Districts 7 : BIBEY, LEMBE-YEZOUM, MBANDJOCK, MINTA, NANGA-EBOKO, NKOTENG, NSEM"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub

    'Centre
    Private Sub ChkNyongEtKelle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNyongEtKelle.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' "NyongEtKelle" and "NyongEtSoo" both start with "NyongEt", but only an exact full match
        ' takes the right branch.
        If Tampon1.Text = "NyongEtKelle" And ChkNyongEtKelle.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Central"
            Info2.Text = "Chief town : ESEKA"
            ' Ten names match the "Districts 10" prefix.
            Info3.Text = "Districts 10 : BIYOUHA, BONDJOCK, BOT-MAKAK, DIBANG, ESEKA, MAKAK, MATOMB, MESSONDO, NGOG-MAPUBI, NGUI-BASSAL"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub


    'Centre
    Private Sub ChkLekie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkLekie.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' The same right and wrong sequence as above, keyed on "Lekie" and ChkLekie.
        If Tampon1.Text = "Lekie" And ChkLekie.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Central"
            Info2.Text = "Chief town : MONATELE"
            ' Nine names. The apostrophe inside SA'A needs no escaping in a VB string literal.
            Info3.Text = "Districts 9 : BATCHENGA, EBEBDA, ELIG-MFOMO, EVODOULA, LOBO, MONATELE, OBALA, OKOLA, SA'A"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub


    'Centre
    Private Sub ChkMfoundi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMfoundi.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' The key is "Mfoundi". The right branch fills all three labels, as every other handler
        ' does.
        If Tampon1.Text = "Mfoundi" And ChkMfoundi.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Central"
            Info2.Text = "Chief town : YAOUNDE"
            ' Seven names, each written as a numbered Yaounde district followed by a place name,
            ' and counted once each.
            Info3.Text = "Districts 7 : YAOUNDE1-RUE CEPER, YAOUNDE2-TSINGA, YAOUNDE3-EFOULAN, YAOUNDE4-KONDENGUI, YAOUNDE5-ESSOS, YAOUNDE6-BIYEM-ASSI, YAOUNDE7-NKOLBISSON"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub


    'Centre
    Private Sub ChkMefouEtAkono_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMefouEtAkono.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' "MefouEtAkono" and "MefouEtAfamba" differ only after "MefouEtA", so a typo in the answer
        ' key could send a right answer down the wrong branch of both handlers.
        If Tampon1.Text = "MefouEtAkono" And ChkMefouEtAkono.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Central"
            Info2.Text = "Chief town : NGOUMOU"
            ' Four names match the prefix.
            Info3.Text = "Districts 4 : AKONO, BIKOK, MBANKOMO, NGOUMOU"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub


    'Centre
    Private Sub ChkNyongEtSoo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNyongEtSoo.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' This handler's key is "NyongEtSoo". Ticking it when the key is "NyongEtKelle" shows the
        ' missed state and replaces Info1.
        If Tampon1.Text = "NyongEtSoo" And ChkNyongEtSoo.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Central"
            Info2.Text = "Chief town : MBALMAYO"
            ' Six names match the "Districts 6" prefix.
            Info3.Text = "Districts 6 : AKOEMAN, DZENG, MBALMAYO, MENGUEME, NGOMEDZAP, NKOLMETET"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            Info1.Text = "It is not me. Thank you"
        End If
    End Sub


    'Centre
    Private Sub ChkMefouEtAfamba_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMefouEtAfamba.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' This is the last handler. Like the others, it stops Timer1 first, so any Central answer
        ' also freezes the countdown.
        If Tampon1.Text = "MefouEtAfamba" And ChkMefouEtAfamba.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Central"
            Info2.Text = "Chief town : MFOU"
            ' Eight names match the prefix.
            Info3.Text = "Districts 8 : AFANLOUM, AWAE, EDZENDOUAN, ESSE, MFOU, NKOLAFAMBA, OLANGUINA, SOA"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True

            ' A wrong guess here leaves Info2 and Info3 as the last right answer set them.
            Info1.Text = "It is not me. Thank you"
        End If
    End Sub


#End Region 'Programme Verification

End Class
