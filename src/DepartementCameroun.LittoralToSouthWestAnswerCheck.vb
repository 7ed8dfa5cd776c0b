' Checks a player's choice of a Cameroonian department against the expected answer held in
' Tampon1.Text and shows the verdict on the form. Every checkbox handler follows the same path:
' stop Timer1, make Info1 visible, then compare Tampon1.Text with the handler's own key literal
' while also requiring its own box to be checked. A match shows ImageTrouver and TexteTrouver and
' fills Info1, Info2 and Info3 with that department's region, chef-lieu and arrondissement list.
' Anything else shows ImageRater, TexteRater and Masquer2 and writes a fixed refusal line into
' Info1. The handlers share no state except these form controls, so whichever event fires last
' decides what is displayed.
Partial Public Class DepartementCameroun
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time ChkNyongEtMfoumou changes state in either direction, including when code sets
    ''' Checked. Unchecking the box after a correct answer therefore re-enters this handler, and
    ''' because Checked is then False it takes the Else branch.
    ''' </summary>
    Private Sub ChkNyongEtMfoumou_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNyongEtMfoumou.CheckedChanged
        ' Timer1 is stopped before the verdict is worked out, on both outcomes, so any answer ends
        ' the timing; without this Timer1 would keep running while the result is on screen.
        Timer1.Stop()
        ' Info1 is made visible before the branch because both branches write to it; the
        ' visibility of Info2 and Info3 is never changed here.
        Info1.Visible = True
        ' Both conditions must hold. With Tampon1.Text = "NyongEtMfoumou" and the box being
        ' checked, the test is True And True and the match branch runs. With the same text and the
        ' box being cleared, it is True And False and the miss branch runs.
        If Tampon1.Text = "NyongEtMfoumou" And ChkNyongEtMfoumou.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True
            ImageRater.Visible = False

            TexteRater.Visible = False

            ' TempsFini is hidden on both outcomes, so an answer given after it has appeared
            ' clears it.
            TempsFini.Visible = False
            ' In every handler here, Masquer2 is hidden on a match and shown on a miss, the
            ' opposite of ImageTrouver.
            Masquer2.Visible = False
            ' This handler reports the Centre region. The other handlers report Littoral, Ouest,
            ' Nord-Ouest or Sud-Ouest, and each one writes its own region text independently.
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : AKONOLINGA"
            ' The number after "Arrondissements" is typed by hand and not counted from the list.
            ' Here 5 agrees with the five names, and both must be edited together.
            Info3.Text = "Arrondissements 5 : AKONOLINGA, AYOS, ENDOM, KOBDOMBO, MENGANG"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False
            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            ' On a miss only Info1 is overwritten. Info2 and Info3 keep whatever an earlier match
            ' left in them, so a miss right after a correct answer still shows the previous
            ' chef-lieu and arrondissement list.
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, keyed on "Moungo". That literal is the only link between this box and the
    ''' expected answer, so it must stay identical to the string placed in Tampon1.
    ''' </summary>
    Private Sub ChkMoungo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMoungo.CheckedChanged

        Timer1.Stop()
        Info1.Visible = True
        ' String = follows the project's Option Compare setting. Under binary comparison,
        ' "moungo", or "Moungo" with a trailing space, is not equal and is reported as a miss.
        If Tampon1.Text = "Moungo" And ChkMoungo.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True
            ImageRater.Visible = False

            TexteRater.Visible = False


            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Littoral"
            Info2.Text = "Chef-lieu : NKONGSAMBA"
            ' With 13 names, this is the largest arrondissement list written by any handler in
            ' this file.
            Info3.Text = "Arrondissements 13 : BARE, BONALEA, DIBOMBARI, EBONE, LOUM, MANJO, MBANGA, MELONG, MOMBO, NKONGSAMBA IER, NKONGSAMBA IIE, NKONGSAMBA IIIE, PENJA"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False
            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    ''' <summary>
    ''' Keyed on "Nkam". "HautNkam" is a different key with its own handler.
    ''' </summary>
    Private Sub ChkNkam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNkam.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' The comparison tests whole-string equality, not containment. If Tampon1.Text is
        ' "HautNkam", checking this box evaluates "HautNkam" = "Nkam", which is False, so the miss
        ' branch runs even though one name contains the other.
        If Tampon1.Text = "Nkam" And ChkNkam.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Littoral"
            Info2.Text = "Chef-lieu : YABASSI"
            Info3.Text = "Arrondissements 4 : NDOBIAN, NKONDJOCK, YABASSI, YINGUI"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    ''' <summary>
    ''' Like every handler here, this one reads Checked from its own named control rather than from
    ''' sender, so it gives correct results only while it is wired to ChkWouri alone.
    ''' </summary>
    Private Sub ChkWouri_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkWouri.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Wouri" And ChkWouri.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Littoral"
            Info2.Text = "Chef-lieu : DOUALA"
            ' Six entries for the count 6. The parenthesised alias on the last entry belongs to
            ' that one entry and does not add to the count.
            Info3.Text = "Arrondissements 6 : DOUALA IER, DOUALA IIE, DOUALA IIIE, DOUALA IVE, DOUALA VE, DOUALA VIE (MANOKA)"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    ''' <summary>
    ''' The key is written as "SanagaMaritime", with no space between the words. Tampon1 must hold
    ''' exactly that form for a match.
    ''' </summary>
    Private Sub ChkSanagaMaritime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSanagaMaritime.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "SanagaMaritime" And ChkSanagaMaritime.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Littoral"
            Info2.Text = "Chef-lieu : EDEA"
            ' The count 11 includes EDEA IER and EDEA IIE as two separate entries.
            Info3.Text = "Arrondissements 11 : DIBAMBA, DIZANGUE, EDEA IER, EDEA IIE, MASSOCK, MOUANKO, NDOM, NGAMBE, NGWEI, NYANON, POUMA"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    ''' <summary>
    ''' First of the eight handlers in this file that write "Région : Ouest". Each copy is a
    ''' separate literal, so changing the wording means editing all eight.
    ''' </summary>
    Private Sub ChkNoun_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNoun.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Noun" And ChkNoun.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Ouest"
            Info2.Text = "Chef-lieu : FOUMBAN"
            ' Nine comma-separated names for the count 9; the list is shown exactly in the order
            ' written in the literal.
            Info3.Text = "Arrondissements 9 : BANGOURAIN, FOUMBAN, FOUMBOT, KOUOPTAMO, KOUTABA, MAGBA, MALENTOUEN, MASSANGAM, NJIMOM"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    ''' <summary>
    ''' The Handles clause and the If test spell the control Chkbamboutos, with a lowercase b.
    ''' Visual Basic identifiers are case-insensitive, so this is the same control as ChkBamboutos.
    ''' </summary>
    Private Sub ChkBamboutos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkbamboutos.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' The key comparison is case-sensitive under binary Option Compare, even though the
        ' identifier above is not. "bamboutos" in Tampon1 would therefore not match.
        If Tampon1.Text = "Bamboutos" And Chkbamboutos.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Ouest"
            Info2.Text = "Chef-lieu : MBOUDA"
            Info3.Text = "Arrondissements 4 : BABADJOU, BATCHAM, GALIM, MBOUDA"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    ''' <summary>
    ''' If two boxes are checked one after the other, two handlers run in sequence. Each rewrites
    ''' the same verdict controls, so the second one's result replaces the first one's on screen.
    ''' </summary>
    Private Sub ChkMenoua_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMenoua.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Menoua" And ChkMenoua.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Ouest"
            Info2.Text = "Chef-lieu : DSCHANG"
            ' Hyphenated names such as FONGO-TONGO count as one entry each, which gives the total
            ' of 6.
            Info3.Text = "Arrondissements 6 : DSCHANG, FOKOUE, FONGO-TONGO, NKONG-ZEM, PENKA-MICHEL, SANTCHOU"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    ''' <summary>
    ''' Keyed on "HautNkam", with singular Haut. It is distinct from both "Nkam" and
    ''' "HautsPlateaux".
    ''' </summary>
    Private Sub ChkHautNkam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkHautNkam.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "HautNkam" And ChkHautNkam.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Ouest"
            Info2.Text = "Chef-lieu : BAFANG"
            Info3.Text = "Arrondissements 7 : BAFANG, BAKOU, BANA, BANDJA, BANKA, BANWA, KEKEM"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    ''' <summary>
    ''' The key is "HautsPlateaux", with an s after Haut. A Tampon1 value of "HautPlateaux" would
    ''' not match this handler.
    ''' </summary>
    Private Sub ChkHautsPlateaux_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkHautsPlateaux.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "HautsPlateaux" And ChkHautsPlateaux.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Ouest"
            Info2.Text = "Chef-lieu : BAHAM"
            Info3.Text = "Arrondissements 4 : BAHAM, BAMENDJOU, BANGOU, BATIE"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    ''' <summary>
    ''' Example: if Tampon1.Text is "Mifi" and ChkMifi is checked, Info1 shows the Ouest region,
    ''' Info2 shows BAFOUSSAM, and Info3 shows three numbered arrondissements.
    ''' </summary>
    Private Sub ChkMifi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMifi.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Mifi" And ChkMifi.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Ouest"
            Info2.Text = "Chef-lieu : BAFOUSSAM"
            Info3.Text = "Arrondissements 3 : BAFOUSSAM I, BAFOUSSAM II, BAFOUSSAM III"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    ''' <summary>
    ''' The Handles clause and the If test use ChkkoungKhi, while the method name uses ChkKoungKhi.
    ''' Because identifiers are case-insensitive, all of them refer to one control.
    ''' </summary>
    Private Sub ChkKoungKhi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkkoungKhi.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "KoungKhi" And ChkkoungKhi.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Ouest"
            Info2.Text = "Chef-lieu : BANDJOUN"
            ' BANDJOUN comes last here rather than in alphabetical order. Info3 shows the names
            ' exactly as the literal orders them.
            Info3.Text = "Arrondissements 3 : BAYANGAM, DEMDENG, BANDJOUN"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub
    ''' <summary>
    ''' "Nde" is also a prefix of "Ndian", but equality rather than prefix matching keeps the two
    ''' keys apart.
    ''' </summary>
    Private Sub ChkNde_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNde.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Nde" And ChkNde.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Ouest"
            Info2.Text = "Chef-lieu : BANGANGTE"
            Info3.Text = "Arrondissements 4 : BANGANGTE, BASSAMBA, BAZOU, TONGA"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    ''' <summary>
    ''' First of the seven handlers that write "Région : Nord-Ouest".
    ''' </summary>
    Private Sub ChkMenchum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMenchum.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Menchum" And ChkMenchum.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Nord-Ouest"
            Info2.Text = "Chef-lieu : WUM"
            Info3.Text = "Arrondissements 4 : BENAKUMA, FURU-AWA, WUM, ZHOA"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    Private Sub ChkMomo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMomo.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' Info1 is the only label whose content changes on both outcomes: it shows the region on a
        ' match and the refusal line on a miss.
        If Tampon1.Text = "Momo" And ChkMomo.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Nord-Ouest"
            Info2.Text = "Chef-lieu : MBENGWI"
            Info3.Text = "Arrondissements 5 : ANDEK, BATIBO, MBENGWI, NJIKWA, WIDIKUM-BOFFE"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    Private Sub ChkMezam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMezam.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' And evaluates both operands every time. Here that makes no difference to the result,
        ' because reading Text and Checked has no side effects.
        If Tampon1.Text = "Mezam" And ChkMezam.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Nord-Ouest"
            Info2.Text = "Chef-lieu : BAMENDA"
            Info3.Text = "Arrondissements 7 : BAFUT, BALI, BAMENDA IER, BAMENDA IIE, BAMENDA IIIE, SANTA, TUBAH"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    Private Sub ChkBoyo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoyo.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' Checking this box while Tampon1.Text names any other department, such as "Bui", gives
        ' False for the first operand, so the miss branch runs whatever the box state.
        If Tampon1.Text = "Boyo" And ChkBoyo.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Nord-Ouest"
            Info2.Text = "Chef-lieu : FUNDONG"
            Info3.Text = "Arrondissements 4 : BELO, FONFUKA, FUNDONG, NJINIKOM"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    Private Sub ChkNgoKetunjia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNgoKetunjia.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "NgoKetunjia" And ChkNgoKetunjia.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Nord-Ouest"
            Info2.Text = "Chef-lieu : NDOP"
            ' The count 3 matches BABESSI, BALIKUMBAT and NDOP.
            Info3.Text = "Arrondissements 3 : BABESSI, BALIKUMBAT, NDOP"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    Private Sub ChkBui_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBui.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Bui" And ChkBui.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Nord-Ouest"
            Info2.Text = "Chef-lieu : KUMBO"
            ' The count 6 lists ELAK-OKU as a single hyphenated entry.
            Info3.Text = "Arrondissements 6 : ELAK-OKU, JAKIRI, KUMBO, MBIAME, NKUM, NKOR"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    Private Sub ChkDongaMantung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDongaMantung.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "DongaMantung" And ChkDongaMantung.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Nord-Ouest"
            Info2.Text = "Chef-lieu : NKAMBE"
            ' The count 5 agrees with AKO, MISAJE, NDU, NKAMBE and NWA.
            Info3.Text = "Arrondissements 5 : AKO, MISAJE, NDU, NKAMBE, NWA"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    ''' <summary>
    ''' First of the six handlers that write "Région : Sud-Ouest".
    ''' </summary>
    Private Sub ChkManyu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkManyu.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Manyu" And ChkManyu.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Sud-Ouest"
            Info2.Text = "Chef-lieu : MAMFE"
            Info3.Text = "Arrondissements 4 : AKWAYA, EYUMODJOCK, MAMFE, TINTO"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    Private Sub ChkNdian_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNdian.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Ndian" And ChkNdian.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Sud-Ouest"
            Info2.Text = "Chef-lieu : MUNDEMBA"
            ' Nine entries, several of them hyphenated; each hyphenated name counts once toward
            ' the 9.
            Info3.Text = "Arrondissements 9 : BAMUSSO, DIKOME-BALUE, EKONDO-TITI, IDABATO, ISANGUELE, KOMBO-ABEDIMO, KOMBO-IDINTI, MUNDEMBA, TOKO"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    Private Sub ChkFako_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFako.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Fako" And ChkFako.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Sud-Ouest"
            ' Info2 and Info3 are independent literals. Here the chef-lieu is LIMBE while BUEA is
            ' listed first, so changing one string never updates the other.
            Info2.Text = "Chef-lieu : LIMBE"
            Info3.Text = "Arrondissements 7 : BUEA, LIMBE IER, LIMBE IIE, LIMBE IIIE, MUYUKA, TIKO, WEST COAST"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    Private Sub ChkMeme_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMeme.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Meme" And ChkMeme.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Sud-Ouest"
            Info2.Text = "Chef-lieu : KUMBA"
            ' Five entries, counting the numbered KUMBA arrondissements separately.
            Info3.Text = "Arrondissements 5 : KONYE, KUMBA IER, KUMBA IIE, KUMBA IIIE, MBONGET"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    Private Sub ChkKupeManenguba_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkKupeManenguba.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' The key "KupeManenguba" joins the two words with no separator, and Tampon1 must use the
        ' same form.
        If Tampon1.Text = "KupeManenguba" And ChkKupeManenguba.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Sud-Ouest"
            Info2.Text = "Chef-lieu : BANGEM"
            Info3.Text = "Arrondissements 3 : BANGEM, NGUTI, TOMBEL"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

    ''' <summary>
    ''' Like every handler above, this one repeats the whole verdict block. Any change to what a
    ''' match or a miss shows must be copied into all 26 handlers in this file to keep them in step.
    ''' </summary>
    Private Sub ChkLebialem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkLebialem.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Lebialem" And ChkLebialem.Checked = True Then
            ImageTrouver.Visible = True

            TexteTrouver.Visible = True

            ImageRater.Visible = False

            TexteRater.Visible = False

            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Sud-Ouest"
            Info2.Text = "Chef-lieu : MENJI"
            ' Three names for the count 3; MENJI appears both as chef-lieu in Info2 and as an
            ' entry in Info3.
            Info3.Text = "Arrondissements 3 : ALOU, MENJI, WABANE"
        Else
            ImageTrouver.Visible = False

            TexteTrouver.Visible = False

            ImageRater.Visible = True

            TexteRater.Visible = True

            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"
        End If
    End Sub

End Class
