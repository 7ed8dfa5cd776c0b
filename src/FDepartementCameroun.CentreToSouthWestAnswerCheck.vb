' Checks the player's answer in a quiz that asks for one Cameroonian department. Each handler
' reacts to one check control, stops Timer1, and compares Tampon1.Text, the expected department
' key, with a fixed literal for that control. On a match with the control checked, it shows the
' "found" image and text and hides the "missed" widgets, TempsFini and Masquer2. It then fills
' Info1, Info2 and Info3 with the region, chief town and district list. Any other case shows the
' "missed" widgets, reveals Masquer2 and puts a refusal sentence in Info1. Every handler writes
' the same labels and timer, so whichever one ran last decides what is on screen.
Partial Public Class FDepartementCameroun
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The key "NyongEtMfoumou" has no spaces or accents. Tampon1.Text must hold exactly that form:
    ''' a value such as "Nyong et Mfoumou" fails the equality test and falls into the Else branch,
    ''' even with this box checked.
    ''' </summary>
    Private Sub ChkNyongEtMfoumou_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNyongEtMfoumou.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "NyongEtMfoumou" And ChkNyongEtMfoumou.Checked Then
            ' Reached only when the key matches and the control is now checked. CheckedChanged
            ' also fires when a box is cleared, and Checked is then False, so clearing even the
            ' matching box runs the Else branch and shows the miss.
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            ' Masquer2 is hidden on a hit and shown on a miss, so in every handler here its
            ' visibility always follows ImageRater rather than ImageTrouver.
            Masquer2.Visible = False
            ' Info1 was made visible before the If, so it shows in both branches. Here it carries
            ' the region; in the Else branch it carries the refusal sentence, so its text alone
            ' does not tell which branch ran.
            Info1.Text = "Region : Central"
            Info2.Text = "Chief town : AKONOLINGA"
            ' The count after "Districts" is typed by hand, not computed. Here 5 matches the five
            ' comma-separated names AKONOLINGA, AYOS, ENDOM, KOBDOMBO, MENGANG, so changing the
            ' list means changing the number as well.
            Info3.Text = "Districts 5 : AKONOLINGA, AYOS, ENDOM, KOBDOMBO, MENGANG"
        Else
            ' The four visibility lines are the exact inverse of the hit branch: found widgets
            ' off, missed widgets on. That keeps exactly one of ImageTrouver and ImageRater
            ' visible after any handler runs.
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True
            ' Only Info1 is rewritten on a miss. Info2 and Info3 keep whatever text an earlier hit
            ' wrote, and no handler here changes their visibility.
            Info1.Text = "It is not me. Thank you"
        End If
    End Sub

    ''' <summary>
    ''' Like every handler in this class, the first step stops Timer1, so any answer, right or
    ''' wrong, ends the countdown. None of these handlers starts the timer again.
    ''' </summary>
    Private Sub ChkMoungo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMoungo.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Moungo" And ChkMoungo.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            ' TempsFini is hidden in both branches. A time-out notice left from the timer running
            ' out therefore never stays on screen beside a result.
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Littoral"
            Info2.Text = "Chief town : NKONGSAMBA"
            ' The names are split on commas, so "NKONGSAMBA IER" counts as one entry. BARE through
            ' PENJA gives 13 entries, which matches the "Districts 13" prefix.
            Info3.Text = "Districts 13 : BARE, BONALEA, DIBOMBARI, EBONE, LOUM, MANJO, MBANGA, MELONG, MOMBO, NKONGSAMBA IER, NKONGSAMBA IIE, NKONGSAMBA IIIE, PENJA"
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

    ''' <summary>
    ''' Stopping Timer1 comes before the comparison, so the countdown ends even if Tampon1.Text does
    ''' not match "Nkam".
    ''' </summary>
    Private Sub ChkNkam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNkam.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Nkam" And ChkNkam.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Littoral"
            Info2.Text = "Chief town : YABASSI"
            ' NDOBIAN, NKONDJOCK, YABASSI and YINGUI are four entries, which matches "Districts
            ' 4".
            Info3.Text = "Districts 4 : NDOBIAN, NKONDJOCK, YABASSI, YINGUI"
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

    ''' <summary>
    ''' The test uses And rather than AndAlso, so ChkWouri.Checked is read even when the key
    ''' differs. Both sides are plain property reads, so the outcome is the same as with a
    ''' short-circuit test.
    ''' </summary>
    Private Sub ChkWouri_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkWouri.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Wouri" And ChkWouri.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Littoral"
            Info2.Text = "Chief town : DOUALA"
            ' "DOUALA VIE (MANOKA)" is one entry: the parenthesised word sits inside the sixth
            ' item, not after a comma. The list therefore has six entries, matching "Districts 6".
            Info3.Text = "Districts 6 : DOUALA IER, DOUALA IIE, DOUALA IIIE, DOUALA IVE, DOUALA VE, DOUALA VIE (MANOKA)"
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

    ''' <summary>
    ''' The key "SanagaMaritime" is written in camel case with no space. A Tampon1 value with a
    ''' space between the two words does not equal it, and the Else branch runs.
    ''' </summary>
    Private Sub ChkSanagaMaritime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSanagaMaritime.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "SanagaMaritime" And ChkSanagaMaritime.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Littoral"
            Info2.Text = "Chief town : EDEA"
            ' Counting the comma-separated names from DIBAMBA to POUMA gives 11, with EDEA IER and
            ' EDEA IIE as two separate entries, which matches "Districts 11".
            Info3.Text = "Districts 11 : DIBAMBA, DIZANGUE, EDEA IER, EDEA IIE, MASSOCK, MOUANKO, NDOM, NGAMBE, NGWEI, NYANON, POUMA"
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

    ''' <summary>
    ''' This is the first handler whose hit branch reports the West region. Later handlers up to Nde
    ''' use the same region text, each with its own chief town and list.
    ''' </summary>
    Private Sub ChkNoun_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNoun.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Noun" And ChkNoun.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : West"
            Info2.Text = "Chief town : FOUMBAN"
            ' BANGOURAIN, FOUMBAN, FOUMBOT, KOUOPTAMO, KOUTABA, MAGBA, MALENTOUEN, MASSANGAM and
            ' NJIMOM are nine entries, which matches "Districts 9".
            Info3.Text = "Districts 9 : BANGOURAIN, FOUMBAN, FOUMBOT, KOUOPTAMO, KOUTABA, MAGBA, MALENTOUEN, MASSANGAM, NJIMOM"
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

    ''' <summary>
    ''' The Handles clause says Chkbamboutos while the method name uses ChkBamboutos. Visual Basic
    ''' identifiers are not case-sensitive, so both refer to the same control, and the If line reads
    ''' it under the lower-case spelling.
    ''' </summary>
    Private Sub ChkBamboutos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkbamboutos.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Bamboutos" And Chkbamboutos.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : West"
            Info2.Text = "Chief town : MBOUDA"
            ' BABADJOU, BATCHAM, GALIM and MBOUDA give four entries, which matches "Districts 4".
            Info3.Text = "Districts 4 : BABADJOU, BATCHAM, GALIM, MBOUDA"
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

    ''' <summary>
    ''' Both the key test and the control test must be true for the hit branch. Checking ChkMenoua
    ''' while Tampon1 holds another department's key shows the miss.
    ''' </summary>
    Private Sub ChkMenoua_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMenoua.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Menoua" And ChkMenoua.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : West"
            Info2.Text = "Chief town : DSCHANG"
            ' Hyphenated names such as FONGO-TONGO, NKONG-ZEM and PENKA-MICHEL each count as one
            ' entry. That gives six, which matches "Districts 6".
            Info3.Text = "Districts 6 : DSCHANG, FOKOUE, FONGO-TONGO, NKONG-ZEM, PENKA-MICHEL, SANTCHOU"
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

    ''' <summary>
    ''' "HautNkam" and "HautsPlateaux" share a leading "Haut". The = operator compares whole
    ''' strings, so neither key matches the other's control.
    ''' </summary>
    Private Sub ChkHautNkam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkHautNkam.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "HautNkam" And ChkHautNkam.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : West"
            Info2.Text = "Chief town : BAFANG"
            ' BAFANG, BAKOU, BANA, BANDJA, BANKA, BANWA and KEKEM are seven entries, which matches
            ' "Districts 7".
            Info3.Text = "Districts 7 : BAFANG, BAKOU, BANA, BANDJA, BANKA, BANWA, KEKEM"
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

    ''' <summary>
    ''' The key has the plural "Hauts". A Tampon1 value of "HautPlateaux" equals neither this key
    ''' nor "HautNkam", so either box shows the miss for it.
    ''' </summary>
    Private Sub ChkHautsPlateaux_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkHautsPlateaux.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "HautsPlateaux" And ChkHautsPlateaux.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : West"
            Info2.Text = "Chief town : BAHAM"
            ' Four entries, BAHAM through BATIE, match "Districts 4".
            Info3.Text = "Districts 4 : BAHAM, BAMENDJOU, BANGOU, BATIE"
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

    ''' <summary>
    ''' The key "Mifi" is four letters. Equality is on the whole string, so a Tampon1 value with
    ''' extra characters, even a trailing space, takes the Else branch.
    ''' </summary>
    Private Sub ChkMifi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMifi.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Mifi" And ChkMifi.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : West"
            Info2.Text = "Chief town : BAFOUSSAM"
            ' Three entries, BAFOUSSAM I, II and III, match "Districts 3". These use plain Roman
            ' numerals, while other lists use forms such as IER and IIE; the text is shown exactly
            ' as written.
            Info3.Text = "Districts 3 : BAFOUSSAM I, BAFOUSSAM II, BAFOUSSAM III"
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

    ''' <summary>
    ''' The Handles clause uses ChkkoungKhi, and the If line uses the same spelling. Visual Basic
    ''' ignores identifier case, so this is the control the method name refers to.
    ''' </summary>
    Private Sub ChkKoungKhi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkkoungKhi.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "KoungKhi" And ChkkoungKhi.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : West"
            Info2.Text = "Chief town : BANDJOUN"
            ' BAYANGAM, DEMDENG and BANDJOUN are three entries, which matches "Districts 3". The
            ' chief town is listed last here.
            Info3.Text = "Districts 3 : BAYANGAM, DEMDENG, BANDJOUN"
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

    ''' <summary>
    ''' "Nde" is the shortest key in the class. It must still equal Tampon1.Text in full, so a value
    ''' such as "Ndé" does not match and shows the miss.
    ''' </summary>
    Private Sub ChkNde_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNde.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Nde" And ChkNde.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : West"
            Info2.Text = "Chief town : BANGANGTE"
            ' BANGANGTE, BASSAMBA, BAZOU and TONGA give four entries, which matches "Districts 4".
            Info3.Text = "Districts 4 : BANGANGTE, BASSAMBA, BAZOU, TONGA"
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

    ''' <summary>
    ''' This is the first handler whose hit branch reports the North West region. The handlers from
    ''' here to DongaMantung share that region text.
    ''' </summary>
    Private Sub ChkMenchum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMenchum.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Menchum" And ChkMenchum.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : North West"
            Info2.Text = "Chief town : WUM"
            ' FURU-AWA is one hyphenated entry, so BENAKUMA, FURU-AWA, WUM and ZHOA make four,
            ' matching "Districts 4".
            Info3.Text = "Districts 4 : BENAKUMA, FURU-AWA, WUM, ZHOA"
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

    ''' <summary>
    ''' As in every handler, Info1.Visible is set to True before the test, so Info1 appears whether
    ''' the answer is right or wrong.
    ''' </summary>
    Private Sub ChkMomo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMomo.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Momo" And ChkMomo.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : North West"
            Info2.Text = "Chief town : MBENGWI"
            ' WIDIKUM-BOFFE is one entry, so ANDEK, BATIBO, MBENGWI, NJIKWA and WIDIKUM-BOFFE make
            ' five, matching "Districts 5".
            Info3.Text = "Districts 5 : ANDEK, BATIBO, MBENGWI, NJIKWA, WIDIKUM-BOFFE"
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

    ''' <summary>
    ''' Hit and miss both run in full on every event. There is no early return, so each of the six
    ''' visibility flags is written every time this handler fires.
    ''' </summary>
    Private Sub ChkMezam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMezam.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Mezam" And ChkMezam.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : North West"
            Info2.Text = "Chief town : BAMENDA"
            ' BAFUT, BALI, the three BAMENDA entries, SANTA and TUBAH make seven, which matches
            ' "Districts 7".
            Info3.Text = "Districts 7 : BAFUT, BALI, BAMENDA IER, BAMENDA IIE, BAMENDA IIIE, SANTA, TUBAH"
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

    ''' <summary>
    ''' If several of these controls are checked in turn, each handler overwrites the same labels.
    ''' The screen always reflects the most recent event, not the first correct answer.
    ''' </summary>
    Private Sub ChkBoyo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoyo.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Boyo" And ChkBoyo.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : North West"
            Info2.Text = "Chief town : FUNDONG"
            ' BELO, FONFUKA, FUNDONG and NJINIKOM are four entries, which matches "Districts 4".
            Info3.Text = "Districts 4 : BELO, FONFUKA, FUNDONG, NJINIKOM"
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

    ''' <summary>
    ''' The key "NgoKetunjia" has a capital K in the middle. It must equal Tampon1.Text in full for
    ''' the hit branch to run.
    ''' </summary>
    Private Sub ChkNgoKetunjia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNgoKetunjia.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "NgoKetunjia" And ChkNgoKetunjia.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : North West"
            Info2.Text = "Chief town : NDOP"
            ' BABESSI, BALIKUMBAT and NDOP are three entries, which matches "Districts 3".
            Info3.Text = "Districts 3 : BABESSI, BALIKUMBAT, NDOP"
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

    ''' <summary>
    ''' "Bui" is a short key, and it is still compared as a whole string. Other keys that happen to
    ''' contain those letters do not match it.
    ''' </summary>
    Private Sub ChkBui_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBui.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Bui" And ChkBui.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : North West"
            Info2.Text = "Chief town : KUMBO"
            ' ELAK-OKU counts as one entry, so the list from ELAK-OKU to NKOR has six names,
            ' matching "Districts 6".
            Info3.Text = "Districts 6 : ELAK-OKU, JAKIRI, KUMBO, MBIAME, NKUM, NKOR"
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

    ''' <summary>
    ''' This is the last North West handler. Its key "DongaMantung" joins two words without a space,
    ''' like the other multi-word keys.
    ''' </summary>
    Private Sub ChkDongaMantung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDongaMantung.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "DongaMantung" And ChkDongaMantung.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : North West"
            Info2.Text = "Chief town : NKAMBE"
            ' AKO, MISAJE, NDU, NKAMBE and NWA are five entries, which matches "Districts 5".
            Info3.Text = "Districts 5 : AKO, MISAJE, NDU, NKAMBE, NWA"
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

    ''' <summary>
    ''' This is the first handler whose hit branch reports the South West region. The handlers from
    ''' here to the end of the class share that region text.
    ''' </summary>
    Private Sub ChkManyu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkManyu.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Manyu" And ChkManyu.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : South West"
            Info2.Text = "Chief town : MAMFE"
            ' This prefix is "District" rather than "Districts". AKWAYA, EYUMODJOCK, MAMFE and
            ' TINTO are four entries, matching the number.
            Info3.Text = "District 4 : AKWAYA, EYUMODJOCK, MAMFE, TINTO"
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

    ''' <summary>
    ''' A miss here, as everywhere, leaves ChkNdian checked. No handler unchecks its own or any
    ''' other control.
    ''' </summary>
    Private Sub ChkNdian_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNdian.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Ndian" And ChkNdian.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : South West"
            Info2.Text = "Chief town : MUNDEMBA"
            ' Hyphenated names such as DIKOME-BALUE, EKONDO-TITI, KOMBO-ABEDIMO and KOMBO-IDINTI
            ' each count once. BAMUSSO through TOKO then gives nine entries, matching "District
            ' 9".
            Info3.Text = "District 9 : BAMUSSO, DIKOME-BALUE, EKONDO-TITI, IDABATO, ISANGUELE, KOMBO-ABEDIMO, KOMBO-IDINTI, MUNDEMBA, TOKO"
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

    ''' <summary>
    ''' The key "Fako" is compared exactly like the others. The hit branch needs both the key match
    ''' and ChkFako being checked at the moment the event fires.
    ''' </summary>
    Private Sub ChkFako_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFako.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Fako" And ChkFako.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : South West"
            Info2.Text = "Chief town : LIMBE"
            ' "WEST COAST" is a single entry despite the space, and the three LIMBE entries are
            ' separate. BUEA through WEST COAST therefore gives seven, matching "District 7".
            Info3.Text = "District 7 : BUEA, LIMBE IER, LIMBE IIE, LIMBE IIIE, MUYUKA, TIKO, WEST COAST"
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

    ''' <summary>
    ''' TempsFini, ImageTrouver, ImageRater and their texts are the same controls the timer path
    ''' shows or hides. Calling Timer1.Stop() first stops the timer changing them after this handler
    ''' has set them.
    ''' </summary>
    Private Sub ChkMeme_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMeme.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Meme" And ChkMeme.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : South West"
            Info2.Text = "Chief town : KUMBA"
            ' KONYE, the three KUMBA entries and MBONGET make five, which matches "Districts 5".
            Info3.Text = "Districts 5 : KONYE, KUMBA IER, KUMBA IIE, KUMBA IIIE, MBONGET"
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

    ''' <summary>
    ''' The key "KupeManenguba" is one word in camel case. A value written with a hyphen or a space
    ''' between Kupe and Manenguba takes the Else branch.
    ''' </summary>
    Private Sub ChkKupeManenguba_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkKupeManenguba.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "KupeManenguba" And ChkKupeManenguba.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : South West"
            Info2.Text = "Chief town : BANGEM"
            ' BANGEM, NGUTI and TOMBEL are three entries, which matches "Districts 3".
            Info3.Text = "Districts 3 : BANGEM, NGUTI, TOMBEL"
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

    ''' <summary>
    ''' Each department here is handled by its own copy of this block. Adding one means a new
    ''' handler with its own control in Handles, its own key literal, and its own region, chief-town
    ''' and district texts.
    ''' </summary>
    Private Sub ChkLebialem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkLebialem.CheckedChanged
        'Arrêter timer
        Timer1.Stop()
        'Les informations correctes s'affichent
        Info1.Visible = True

        'Si on a coché le bon bouton
        If Tampon1.Text = "Lebialem" And ChkLebialem.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : South West"
            Info2.Text = "Chief town : MENJI"
            ' ALOU, MENJI and WABANE are three entries, which matches "Districts 3". The chief
            ' town MENJI also appears in the list.
            Info3.Text = "Districts 3 : ALOU, MENJI, WABANE"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True
            ' The refusal sentence is the same literal in every handler, so changing it means
            ' editing each Else branch separately.
            Info1.Text = "It is not me. Thank you"
        End If
    End Sub

End Class
