' Shows a department's region, chef-lieu and list of arrondissements in Info1, Info2 and Info3,
' and two sources write those same fields. A click or key release in ListView1 copies three
' columns of the selected row into Info1–Info3. It then finds the row's name in ChoixDepartement
' and sets Checked on the matching check control. Setting Checked raises that control's
' CheckedChanged handler only when its state changes, and each such handler overwrites Info1–Info3
' with fixed text, so whichever write runs last is what the user sees. Each handler that acts also
' hides Masquer2 and DepartCamerCacher. The branch table relies on ChoixDepartement keeping its
' names in a fixed order, and each row needs at least five subitems.
Partial Public Class DepartementCamerounRecherche
    Inherits Form

    ''' <summary>
    ''' Although named for selection change, this handler is wired to ListView1.Click and KeyUp. It
    ''' runs when a row is clicked and after a key moves the selection, not when ChoixDepartement
    ''' selects a row.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click, ListView1.KeyUp

        ' A click on empty space, or a key release with nothing selected, leaves Info1–Info3, the
        ' check controls, Masquer2 and DepartCamerCacher exactly as they were.
        If ListView1.SelectedItems.Count > 0 Then

            ' With several rows selected, only the first in SelectedItems is used. KeyUp also
            ' fires on keys that don't move the selection, such as Shift, and then the same row is
            ' processed again.
            Dim Ligne As ListViewItem = ListView1.SelectedItems(0)
            ' Hidden before anything else, so even a row whose name matches no branch leaves
            ' Masquer2 hidden.
            Masquer2.Visible = False
            ' SubItems(0) is the row's own Text, so indexes 2, 3 and 4 are the third to fifth
            ' columns. A row with fewer than five subitems makes this throw
            ' ArgumentOutOfRangeException before Info1 is written.
            Info1.Text = (Ligne.SubItems(2).Text)
            Info2.Text = (Ligne.SubItems(3).Text)
            Info3.Text = (Ligne.SubItems(4).Text)
            ' Setting Checked raises ChkLebialem_CheckedChanged only if the control was not
            ' already checked. In that case Lebialem's fixed text replaces the three column texts
            ' just written, and it stays unless the branch below raises another handler
            ' afterwards.
            ChkLebialem.Checked = True
            ' Hidden before the lookup, so a name that matches no branch still leaves
            ' DepartCamerCacher hidden.
            DepartCamerCacher.Visible = False

            ' The row's name gives its place in ChoixDepartement's full list, 0 to 57, as a pick
            ' there does, so a row keeps its department when a filter lists only some rows. A
            ' name missing from that list matches no branch and shows only its subitem texts. The
            ' tests are separate Ifs, not ElseIf, so all 58 are evaluated on every click, though
            ' Rang can equal only one of them.
            Dim Rang As Integer = ChoixDepartement.Items.IndexOf(Ligne.Text)
            ' Worked example: a row whose Text equals ChoixDepartement's first item gives Rang 0.
            ' If ChkLogonEtChari was unchecked, its handler now writes the Extrême-Nord text with
            ' chef-lieu KOUSSERI over the column texts. If it was already checked, no event runs,
            ' and the column texts, or Lebialem's, remain.
            If Rang = 0 Then
                ChkLogonEtChari.Checked = True
                ' Set again after the Checked assignment, so the control ends hidden whatever a
                ' raised handler did. Every branch below repeats this pair.
                DepartCamerCacher.Visible = False
            End If

            If Rang = 1 Then
                ChkMayoSava.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 2 Then
                ChkMayoTsanaga.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 3 Then
                ChkDiamare.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 4 Then
                ChkMayoKani.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 5 Then
                ChkMayoDanay.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 6 Then
                ChkMayoLouti.Checked = True
                DepartCamerCacher.Visible = False
            End If

            ' Rang 7 leads to ChkBenoue. Its handler shows region Nord, chef-lieu GAROUA and
            ' twelve arrondissements, but only when the control goes from unchecked to checked
            ' here.
            If Rang = 7 Then
                ChkBenoue.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 8 Then
                ChkFaro.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 9 Then
                ChkMayoRey.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 10 Then
                ChkFaroEtDeo.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 11 Then
                ChkMayoBanyo.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 12 Then
                ChkDjerem.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 13 Then
                ChkVina.Checked = True
                DepartCamerCacher.Visible = False
            End If


            If Rang = 14 Then
                ChkMbere.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 15 Then
                ChkLomEtDjerem.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 16 Then
                ChkHautNyong.Checked = True
                DepartCamerCacher.Visible = False
            End If


            If Rang = 17 Then
                ChkKadey.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 18 Then
                ChkBoumbaEtNgoko.Checked = True
                DepartCamerCacher.Visible = False
            End If


            If Rang = 19 Then
                ChkOcean.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 20 Then
                ChkValleeDuNtem.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 21 Then
                ChkMvila.Checked = True
                DepartCamerCacher.Visible = False
            End If


            If Rang = 22 Then
                ChkDjaEtLobo.Checked = True
                DepartCamerCacher.Visible = False
            End If


            If Rang = 23 Then
                ChkMbamEtKim.Checked = True
                DepartCamerCacher.Visible = False
            End If


            If Rang = 24 Then
                ChkMbamEtInoubou.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 25 Then
                ChkHauteSanaga.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 26 Then
                ChkNyongEtKelle.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 27 Then
                ChkLekie.Checked = True
                DepartCamerCacher.Visible = False
            End If

            ' Picking this row again: ChkMfoundi is already checked the second time, so Checked =
            ' True raises nothing. Info1–Info3 then keep the column texts written at the top of
            ' this handler, or Lebialem's if that control changed state.
            If Rang = 28 Then
                ChkMfoundi.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 29 Then
                ChkMefouEtAkono.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 30 Then
                ChkNyongEtSoo.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 31 Then
                ChkMefouEtAfamba.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 32 Then
                ChkNyongEtMfoumou.Checked = True
                DepartCamerCacher.Visible = False
            End If

            ' Rang 33 through 56 also hide Masquer2 before setting Checked. It was already hidden
            ' at the top of this handler, so the visible result matches the branches that skip
            ' this line.
            If Rang = 33 Then
                Masquer2.Visible = False
                ChkMoungo.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 34 Then
                ChkNkam.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 35 Then
                ChkWouri.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 36 Then
                ChkSanagaMaritime.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 37 Then
                Masquer2.Visible = False
                ChkNoun.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 38 Then
                Masquer2.Visible = False
                Chkbamboutos.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 39 Then
                Masquer2.Visible = False
                ChkMenoua.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 40 Then
                Masquer2.Visible = False
                ChkHautNkam.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 41 Then
                Masquer2.Visible = False
                ChkHautsPlateaux.Checked = True
                DepartCamerCacher.Visible = False
            End If


            If Rang = 42 Then
                Masquer2.Visible = False
                ChkMifi.Checked = True
                DepartCamerCacher.Visible = False
            End If


            If Rang = 43 Then
                Masquer2.Visible = False
                ChkkoungKhi.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 44 Then
                Masquer2.Visible = False
                ChkNde.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 45 Then
                Masquer2.Visible = False
                ChkMenchum.Checked = True
                DepartCamerCacher.Visible = False
            End If


            If Rang = 46 Then
                Masquer2.Visible = False
                ChkMomo.Checked = True
                DepartCamerCacher.Visible = False
            End If


            If Rang = 47 Then
                Masquer2.Visible = False
                ChkMezam.Checked = True
                DepartCamerCacher.Visible = False
            End If


            If Rang = 48 Then
                Masquer2.Visible = False
                ChkBoyo.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 49 Then
                Masquer2.Visible = False
                ChkNgoKetunjia.Checked = True
                DepartCamerCacher.Visible = False
            End If


            If Rang = 50 Then
                Masquer2.Visible = False
                ChkBui.Checked = True
                DepartCamerCacher.Visible = False
            End If


            If Rang = 51 Then
                Masquer2.Visible = False
                ChkDongaMantung.Checked = True
                DepartCamerCacher.Visible = False
            End If


            If Rang = 52 Then
                Masquer2.Visible = False
                ChkManyu.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 53 Then
                Masquer2.Visible = False
                ChkNdian.Checked = True
                DepartCamerCacher.Visible = False
            End If


            If Rang = 54 Then
                Masquer2.Visible = False
                ChkFako.Checked = True
                DepartCamerCacher.Visible = False
            End If

            If Rang = 55 Then
                Masquer2.Visible = False
                ChkMeme.Checked = True
                DepartCamerCacher.Visible = False
            End If


            If Rang = 56 Then
                Masquer2.Visible = False
                ChkKupeManenguba.Checked = True
                DepartCamerCacher.Visible = False
            End If


            ' Rang 57 points at ChkLebialem, which was set checked before the lookup, so this
            ' assignment changes nothing and raises no event. The texts shown are whatever that
            ' earlier assignment left: Lebialem's fixed text if it changed state then, otherwise
            ' the row's columns.
            If Rang = 57 Then
                ChkLebialem.Checked = True
                DepartCamerCacher.Visible = False
            End If

        End If

    End Sub


    ''' <summary>
    ''' Each handler below ignores sender and the new Checked value, so it writes the same text when
    ''' its control is cleared as when it is checked. When several fire in turn, the last one
    ''' decides what Info1–Info3 show. A handler is tied to its control only by its Handles clause,
    ''' not by its position. The handlers are grouped by region, in an order that differs from the
    ''' Rang order used above.
    ''' </summary>
    Private Sub ChkLogonEtChari_CheckedChanged(sender As Object, e As EventArgs) Handles ChkLogonEtChari.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Extrême-Nord"
        Info2.Text = "Chef-lieu : KOUSSERI"
        ' The number after "Arrondissements" is typed by hand and must match the names that
        ' follow: here ten, BLANGOUA through ZINA. Changing a list means changing its number too.
        ' This entry and ChkMayoSava's separate names with " - ", while the other handlers use ",
        ' ".
        Info3.Text = "Arrondissements 10 : BLANGOUA - DARAK - FOTOKOL - GOULFEY - HILE ALIFA - KOUSSERI - LOGONE-BIRNI - MAKARY - WAZA - ZINA"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMayoSava_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMayoSava.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Extrême-Nord"
        Info2.Text = "Chef-lieu : MORA"
        Info3.Text = "Arrondissements 3 : KOLOFATA - MORA - TOKOMBEBE"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkDiamare_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDiamare.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Extrême-Nord"
        Info2.Text = "Chef-lieu : Maroua"
        ' Numbered parts of one town count separately: MAROUA IER, IIE and IIIE are three of the
        ' nine. The chef-lieu is written "Maroua" in mixed case, while most handlers use capitals;
        ' ChkMayoTsanaga's "Mokolo" is the other such case.
        Info3.Text = "Arrondissements 9 : BOGO, DARGALA, GAZAWA, MAROUA IER, MAROUA IIE, MAROUA IIIE, MERI, NDOUKOULA, PETTE"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMayoDanay_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMayoDanay.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Extrême-Nord"
        Info2.Text = "Chef-lieu : YAGOUA"
        ' Hyphenated names such as KAI-KAI and KAR-HAY count as one entry each, which gives
        ' eleven.
        Info3.Text = "Arrondissements 11 : DATCHEKA, GOBO, GUEME, GUERE, KAI-KAI, KALFOU, KAR-HAY, MAGA, TCHATIBALI, WINA, YAGOUA"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMayoKani_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMayoKani.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Extrême-Nord"
        Info2.Text = "Chef-lieu : KAELE"
        Info3.Text = "Arrondissements 7 : DZIGUILAO, GUIDIGUIS, KAELE, MINDIF, MOULVOUDAYE, MOUTOURWA, TOULOUM"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMayoTsanaga_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMayoTsanaga.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Extrême-Nord"
        Info2.Text = "Chef-lieu : Mokolo"
        Info3.Text = "Arrondissements 7 : BOURRHA, HINA, KOZA, MOGODE, MOKOLO, MOZOGO, SOULEDE-ROUA"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMayoLouti_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMayoLouti.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Nord"
        Info2.Text = "Chef-lieu : GUIDER"
        Info3.Text = "Arrondissements 3 : FIGUIL, GUIDER, MAYO-OULO"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkBenoue_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBenoue.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Nord"
        Info2.Text = "Chef-lieu : GAROUA"
        ' Twelve entries, with GAROUA IER, IIE and IIIE counted as three of them.
        Info3.Text = "Arrondissements 12 : BARNDAKE, BASHEO, BIBEMI, DEMBO, GAROUA IER, GAROUA IIE, GAROUA IIIE, GASHIGA, LAGDO, NGONG, PITOA, TOUROUA"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkFaro_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFaro.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Nord"
        Info2.Text = "Chef-lieu : POLI"
        ' Two entries, the fewest of any list here, the same as ChkDjerem's.
        Info3.Text = "Arrondissements 2 : BEKA, POLI"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMayoRey_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMayoRey.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Nord"
        Info2.Text = "Chef-lieu : TCHOLLIRE"
        Info3.Text = "Arrondissements 4 : MADINGRING, REY-BOUBA, TCHOLLIRE, TOUBORO"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkFaroEtDeo_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFaroEtDeo.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Adamaoua"
        Info2.Text = "Chef-lieu : TIGNERE"
        Info3.Text = "Arrondissements 4 : GALIM-TIGNERE, KONTCHA, MAYO-BALEO, TIGNERE"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkVina_CheckedChanged(sender As Object, e As EventArgs) Handles ChkVina.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Adamaoua"
        Info2.Text = "Chef-lieu : NGAOUNDERE"
        ' The names are not in alphabetical order (MARTAP follows NYAMBAKA), so nothing may rely
        ' on these lists being sorted.
        Info3.Text = "Arrondissements 8 : BELEL, MBE, NGANHA, NGAOUNDERE IER, NGAOUNDERE IIE, NGAOUNDERE IIIE, NYAMBAKA, MARTAP"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMbere_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMbere.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Adamaoua"
        Info2.Text = "Chef-lieu : MEIGANGA"
        Info3.Text = "Arrondissements 4 : DIR, DJOHONG, MEIGANGA, NGAOUI"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMayoBanyo_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMayoBanyo.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Adamaoua"
        Info2.Text = "Chef-lieu : BANYO"
        Info3.Text = "Arrondissements 3 : BANKIM, BANYO, MAYO-DARLE"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkDjerem_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDjerem.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Adamaoua"
        Info2.Text = "Chef-lieu : TIBATI"
        Info3.Text = "Arrondissements 2 : NGAOUNDAL, TIBATI"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkLomEtDjerem_CheckedChanged(sender As Object, e As EventArgs) Handles ChkLomEtDjerem.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Est"
        Info2.Text = "Chef-lieu : BERTOUA"
        ' Eight entries, with BERTOUA IER and BERTOUA IIE counted as two.
        Info3.Text = "Arrondissements 8 : BELABO, BERTOUA IER, BERTOUA IIE, BETARE-OYA, DIANG, GAROUA-BOULAOI, MANDJOU, NGOURA"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkKadey_CheckedChanged(sender As Object, e As EventArgs) Handles ChkKadey.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Est"
        Info2.Text = "Chef-lieu : BATOURI"
        Info3.Text = "Arrondissements 7 : BATOURI, KENTZOU, KETTE, MBANG, NDELELE, NGUELEBOK, OULI"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkBoumbaEtNgoko_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBoumbaEtNgoko.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Est"
        Info2.Text = "Chef-lieu : YOKADOUMA"
        Info3.Text = "Arrondissements 4 : GARI-GOMBO, MOLOUNDOU, SALAPOUMBE, YOKADOUMA"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkHautNyong_CheckedChanged(sender As Object, e As EventArgs) Handles ChkHautNyong.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Est"
        Info2.Text = "Chef-lieu : ABONG-MBANG"
        ' Fourteen names, the longest list among these handlers, all written into Info3 as one
        ' string.
        Info3.Text = "Arrondissements 14 : ABONG-MBANG, ANGOSSAS, ATOK, DIMAKO, DOUMAINTANG, DOUME, LOMIE, MBOMA, MESSAMENA, MESSOK, MINDOUROU, NGOYLA, NGUELEMENDOUKA, SOMALOMO"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMbamEtKim_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMbamEtKim.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Centre"
        Info2.Text = "Chef-lieu : NTUI"
        Info3.Text = "Arrondissements 5 : MBANGASSINA, NGAMBE-TIKAR, NGORO, NTUI, YOKO"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkHauteSanaga_CheckedChanged(sender As Object, e As EventArgs) Handles ChkHauteSanaga.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Centre"
        Info2.Text = "Chef-lieu : NANGA-EBOKO"
        Info3.Text = "Arrondissements 7 : BIBEY, LEMBE-YEZOUM, MBANDJOCK, MINTA, NANGA-EBOKO, NKOTENG, NSEM"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMbamEtInoubou_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMbamEtInoubou.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Centre"
        Info2.Text = "Chef-lieu : BAFIA"
        ' Again unsorted: BAFIA, KIIKI and NKON-YAMBETA come before BOKITO. The nine entries match
        ' the stated count.
        Info3.Text = "Arrondissements 9 : BAFIA, KIIKI, NKON-YAMBETA, BOKITO, DEUK, MAKENENE, NDIKINIMEKI, NITOUKOU, OMBESSA"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkLekie_CheckedChanged(sender As Object, e As EventArgs) Handles ChkLekie.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Centre"
        Info2.Text = "Chef-lieu : MONATELE"
        ' An apostrophe needs no escaping inside a Visual Basic string literal, so SA'A displays
        ' with one.
        Info3.Text = "Arrondissements 9 : BATCHENGA, EBEBDA, ELIG-MFOMO, EVODOULA, LOBO, MONATELE, OBALA, OKOLA, SA'A"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMefouEtAfamba_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMefouEtAfamba.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Centre"
        Info2.Text = "Chef-lieu : MFOU"
        Info3.Text = "Arrondissements 8 : AFANLOUM, AWAE, EDZENDOUAN, ESSE, MFOU, NKOLAFAMBA, OLANGUINA, SOA"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkNyongEtMfoumou_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNyongEtMfoumou.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Centre"
        Info2.Text = "Chef-lieu : AKONOLINGA"
        Info3.Text = "Arrondissements 5 : AKONOLINGA, AYOS, ENDOM, KOBDOMBO, MENGANG"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMfoundi_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMfoundi.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Centre"
        Info2.Text = "Chef-lieu : YAOUNDE"
        ' Each entry joins a number and a place with a hyphen and counts once, giving seven.
        ' YAOUNDE6-BIYEM-ASSI has two hyphens but is still one entry.
        Info3.Text = "Arrondissements 7 : YAOUNDE1-RUE CEPER, YAOUNDE2-TSINGA, YAOUNDE3-EFOULAN, YAOUNDE4-KONDENGUI, YAOUNDE5-ESSOS, YAOUNDE6-BIYEM-ASSI, YAOUNDE7-NKOLBISSON"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkNyongEtKelle_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNyongEtKelle.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Centre"
        Info2.Text = "Chef-lieu : ESEKA"
        Info3.Text = "Arrondissements 10 : BIYOUHA, BONDJOCK, BOT-MAKAK, DIBANG, ESEKA, MAKAK, MATOMB, MESSONDO, NGOG-MAPUBI, NGUI-BASSAL"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMefouEtAkono_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMefouEtAkono.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Centre"
        Info2.Text = "Chef-lieu : NGOUMOU"
        Info3.Text = "Arrondissements 4 : AKONO, BIKOK, MBANKOMO, NGOUMOU"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkNyongEtSoo_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNyongEtSoo.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Centre"
        Info2.Text = "Chef-lieu : MBALMAYO"
        Info3.Text = "Arrondissements 6 : AKOEMAN, DZENG, MBALMAYO, MENGUEME, NGOMEDZAP, NKOLMETET"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkOcean_CheckedChanged(sender As Object, e As EventArgs) Handles ChkOcean.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Sud"
        Info2.Text = "Chef-lieu : KRIBI"
        ' AKOM II carries a numeral as part of its own name, while KRIBI IER and KRIBI IIE are two
        ' parts of one town. Each counts once, for nine in total.
        Info3.Text = "Arrondissements 9 : AKOM II, BIPINDI, CAMPO, KRIBI IER, KRIBI IIE, LOKOUNDJE, LOLODORF, MVENGUE, NIETE"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkValleeDuNtem_CheckedChanged(sender As Object, e As EventArgs) Handles ChkValleeDuNtem.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Sud"
        Info2.Text = "Chef-lieu : AMBAM"
        ' Only doubled quotation marks are escapes in a Visual Basic string, so MA''AN is shown
        ' with both apostrophes. The list has four entries.
        Info3.Text = "Arrondissements 4 : AMBAM, KYE-OSSI, MA''AN, OLAMZE"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMvila_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMvila.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Sud"
        Info2.Text = "Chef-lieu : EBOLOWA"
        Info3.Text = "Arrondissements 8 : BIWONG-BANE, BIWONG-BULU, EBOLOWA IER, EBOLOWA IIE, EFOULAN, MENGONG, MVANGAN, NGOULEMAKONG"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkDjaEtLobo_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDjaEtLobo.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Sud"
        Info2.Text = "Chef-lieu : SANGMELIMA"
        Info3.Text = "Arrondissements 8 : BENGBIS, DJOUM, MEYOMESSALA, MEYOMESSI, MINTOM, OVENG, SANGMELIMA, ZOETELE"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkDongaMantung_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDongaMantung.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Nord-Ouest"
        Info2.Text = "Chef-lieu : NKAMBE"
        Info3.Text = "Arrondissements 5 : AKO, MISAJE, NDU, NKAMBE, NWA"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMenchum_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMenchum.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Nord-Ouest"
        Info2.Text = "Chef-lieu : WUM"
        Info3.Text = "Arrondissements 4 : BENAKUMA, FURU-AWA, WUM, ZHOA"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkBoyo_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBoyo.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Nord-Ouest"
        Info2.Text = "Chef-lieu : FUNDONG"
        Info3.Text = "Arrondissements 4 : BELO, FONFUKA, FUNDONG, NJINIKOM"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkBui_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBui.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Nord-Ouest"
        Info2.Text = "Chef-lieu : KUMBO"
        Info3.Text = "Arrondissements 6 : ELAK-OKU, JAKIRI, KUMBO, MBIAME, NKUM, NKOR"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkNgoKetunjia_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNgoKetunjia.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Nord-Ouest"
        Info2.Text = "Chef-lieu : NDOP"
        Info3.Text = "Arrondissements 3 : BABESSI, BALIKUMBAT, NDOP"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMezam_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMezam.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Nord-Ouest"
        Info2.Text = "Chef-lieu : BAMENDA"
        Info3.Text = "Arrondissements 7 : BAFUT, BALI, BAMENDA IER, BAMENDA IIE, BAMENDA IIIE, SANTA, TUBAH"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMomo_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMomo.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Nord-Ouest"
        Info2.Text = "Chef-lieu : MBENGWI"
        Info3.Text = "Arrondissements 5 : ANDEK, BATIBO, MBENGWI, NJIKWA, WIDIKUM-BOFFE"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub Chkbamboutos_CheckedChanged(sender As Object, e As EventArgs) Handles Chkbamboutos.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Ouest"
        Info2.Text = "Chef-lieu : MBOUDA"
        Info3.Text = "Arrondissements 4 : BABADJOU, BATCHAM, GALIM, MBOUDA"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMenoua_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMenoua.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Ouest"
        Info2.Text = "Chef-lieu : DSCHANG"
        Info3.Text = "Arrondissements 6 : DSCHANG, FOKOUE, FONGO-TONGO, NKONG-ZEM, PENKA-MICHEL, SANTCHOU"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkHautNkam_CheckedChanged(sender As Object, e As EventArgs) Handles ChkHautNkam.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Ouest"
        Info2.Text = "Chef-lieu : BAFANG"
        Info3.Text = "Arrondissements 7 : BAFANG, BAKOU, BANA, BANDJA, BANKA, BANWA, KEKEM"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkHautsPlateaux_CheckedChanged(sender As Object, e As EventArgs) Handles ChkHautsPlateaux.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Ouest"
        Info2.Text = "Chef-lieu : BAHAM"
        Info3.Text = "Arrondissements 4 : BAHAM, BAMENDJOU, BANGOU, BATIE"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMifi_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMifi.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Ouest"
        Info2.Text = "Chef-lieu : BAFOUSSAM"
        ' The three parts use plain numerals I, II and III, not the IER/IIE/IIIE suffixes of the
        ' Maroua, Garoua and other lists.
        Info3.Text = "Arrondissements 3 : BAFOUSSAM I, BAFOUSSAM II, BAFOUSSAM III"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkkoungKhi_CheckedChanged(sender As Object, e As EventArgs) Handles ChkkoungKhi.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Ouest"
        Info2.Text = "Chef-lieu : BANDJOUN"
        ' The chef-lieu BANDJOUN is listed last, and the count of three includes it.
        Info3.Text = "Arrondissements 3 : BAYANGAM, DEMDENG, BANDJOUN"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkNde_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNde.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Ouest"
        Info2.Text = "Chef-lieu : BANGANGTE"
        Info3.Text = "Arrondissements 4 : BANGANGTE, BASSAMBA, BAZOU, TONGA"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkNoun_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNoun.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Ouest"
        Info2.Text = "Chef-lieu : FOUMBAN"
        Info3.Text = "Arrondissements 9 : BANGOURAIN, FOUMBAN, FOUMBOT, KOUOPTAMO, KOUTABA, MAGBA, MALENTOUEN, MASSANGAM, NJIMOM"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkManyu_CheckedChanged(sender As Object, e As EventArgs) Handles ChkManyu.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Sud-Ouest"
        Info2.Text = "Chef-lieu : MAMFE"
        Info3.Text = "Arrondissements 4 : AKWAYA, EYUMODJOCK, MAMFE, TINTO"
        DepartCamerCacher.Visible = False
    End Sub

    ''' <summary>
    ''' Besides a direct change to ChkLebialem, this handler is raised from the ListView1 handler,
    ''' which sets ChkLebialem.Checked before looking the row up. When that changes the control's
    ''' state, this text replaces the row's column texts until the department's own handler, if
    ''' raised, writes after it.
    ''' </summary>
    Private Sub ChkLebialem_CheckedChanged(sender As Object, e As EventArgs) Handles ChkLebialem.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Sud-Ouest"
        Info2.Text = "Chef-lieu : MENJI"
        Info3.Text = "Arrondissements 3 : ALOU, MENJI, WABANE"
        DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkNdian_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNdian.CheckedChanged
        Masquer2.Visible = False
        Info1.Text = "Région : Sud-Ouest"
        Info2.Text = "Chef-lieu : MUNDEMBA"
        ' Nine names, ending with TOKO. KOMBO-ABEDIMO and KOMBO-IDINTI are separate entries and
        ' are each counted once.
        Info3.Text = "Arrondissements 9 : BAMUSSO, DIKOME-BALUE, EKONDO-TITI, IDABATO, ISANGUELE, KOMBO-ABEDIMO, KOMBO-IDINTI, MUNDEMBA, TOKO"
        DepartCamerCacher.Visible = False
    End Sub

End Class
