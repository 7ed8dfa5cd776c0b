' Shows facts about the department picked in the ChoixDepartement combo box, and filters a list of
' department records to match it. On each selection change, one handler writes the region, chief
' town and district list for that index into Info1 to Info3, ticks the matching checkbox, and
' hides Masquer2 and DepartCamerCacher. A second handler rebuilds ListView1 from the
' pipe-separated strings in DepartementCameroun and selects the row whose first column equals the
' combo text. A third handler repeats that filter on every text change but does not select
' anything. Both list handlers clear ListView1 first, so whichever runs last decides its rows.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data.OleDb
Imports System.Globalization.CultureInfo
Partial Public Class DepartementCamerounRecherche
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps each combo index from 0 to 57 to fixed texts and one checkbox, so the indices must
    ''' follow the order of the items in ChoixDepartement. Inserting or moving an item there shifts
    ''' every later block onto the wrong department. The blocks are separate If statements, not
    ''' ElseIf, so every comparison runs on each change, but at most one of them matches. An index
    ''' of -1 or above 57 matches none, and the labels, checkboxes and hidden controls keep whatever
    ''' an earlier selection left.
    ''' </summary>
    Private Sub ChoixDepartement_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixDepartement.SelectedIndexChanged

        ' Each block writes the same five things: it hides Masquer2, sets the three info labels,
        ' ticks one department checkbox and hides DepartCamerCacher. Only Checked = True is ever
        ' set, so a checkbox ticked by an earlier selection stays ticked when another index is
        ' chosen.
        If (ChoixDepartement.SelectedIndex = 0) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Extrême-Nord"
            Info2.Text = "Chef-lieu : KOUSSERI"
            ' The count after Arrondissements is typed by hand and is not computed from the names
            ' that follow. Here 10 matches the ten names, so any edit to the list must change the
            ' number too. This entry separates names with dashes where the others use commas,
            ' because the text is shown exactly as written.
            Info3.Text = "Arrondissements 10 : BLANGOUA - DARAK - FOTOKOLl - GOULFEY - HILE ALIFA - KOUSSERI - LOGONE-BIRNI - MAKARY - WAZA - ZINA"
            ChkLogonEtChari.Checked = True
            ' DepartCamerCacher is hidden at the end of every matching block, and none of these
            ' handlers makes it visible again. Once any known index is picked, it stays hidden.
            DepartCamerCacher.Visible = False

        End If

        ' Index 1 follows the same pattern with a three-district department. The pattern repeats
        ' through index 5, all in the Extrême-Nord region.
        If (ChoixDepartement.SelectedIndex = 1) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Extrême-Nord"
            Info2.Text = "Chef-lieu : MORA"
            Info3.Text = "Arrondissements 3 : KOLOFATA - MORA - TOKOMBEBE"
            ChkMayoSava.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 2) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Extrême-Nord"
            Info2.Text = "Chef-lieu : Mokolo"
            Info3.Text = "Arrondissements 7 : BOURRHA, HINA, KOZA, MOGODE, MOKOLO, MOZOGO, SOULEDE-ROUA"
            ChkMayoTsanaga.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 3) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Extrême-Nord"
            Info2.Text = "Chef-lieu : Maroua"
            Info3.Text = "Arrondissements 9 : BOGO, DARGALA, GAZAWA, MAROUA IER, MAROUA IIE, MAROUA IIIE, MERI, NDOUKOULA, PETTE"
            ChkDiamare.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 4) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Extrême-Nord"
            Info2.Text = "Chef-lieu : KAELE"
            Info3.Text = "Arrondissements 7 : DZIGUILAO, GUIDIGUIS, KAELE, MINDIF, MOULVOUDAYE, MOUTOURWA, TOULOUM"
            ChkMayoKani.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 5) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Extrême-Nord"
            Info2.Text = "Chef-lieu : YAGOUA"
            Info3.Text = "Arrondissements 11 : DATCHEKA, GOBO, GUEME, GUERE, KAI-KAI, KALFOU, KAR-HAY, MAGA, TCHATIBALI, WINA, YAGOUA"
            ChkMayoDanay.Checked = True
            DepartCamerCacher.Visible = False
        End If

        'debut region du nord
        If (ChoixDepartement.SelectedIndex = 6) Then
            ' Indices 6 to 9 form the Nord region; only the texts and the checkbox differ from the
            ' blocks above.
            Masquer2.Visible = False
            Info1.Text = "Région : Nord"
            Info2.Text = "Chef-lieu : GUIDER"
            Info3.Text = "Arrondissements 3 : FIGUIL, GUIDER, MAYO-OULO"
            ChkMayoLouti.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 7) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Nord"
            Info2.Text = "Chef-lieu : GAROUA"
            Info3.Text = "Arrondissements 12 : BARNDAKE, BASHEO, BIBEMI, DEMBO, GAROUA IER, GAROUA IIE, GAROUA IIIE, GASHIGA, LAGDO, NGONG, PITOA, TOUROUA"
            ChkBenoue.Checked = True
            DepartCamerCacher.Visible = False
        End If

        ' Example: picking index 8 puts "Chef-lieu : POLI" in Info2 and a two-name list, BEKA and
        ' POLI, in Info3, and ticks ChkFaro.
        If (ChoixDepartement.SelectedIndex = 8) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Nord"
            Info2.Text = "Chef-lieu : POLI"
            Info3.Text = "Arrondissements 2 : BEKA, POLI"
            ChkFaro.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 9) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Nord"
            Info2.Text = "Chef-lieu : TCHOLLIRE"
            Info3.Text = "Arrondissements 4 : MADINGRING, REY-BOUBA, TCHOLLIRE, TOUBORO"
            ChkMayoRey.Checked = True
            DepartCamerCacher.Visible = False
        End If

        ' Indices 10 to 14 form the Adamaoua region.
        If (ChoixDepartement.SelectedIndex = 10) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Adamaoua"
            Info2.Text = "Chef-lieu : TIGNERE"
            Info3.Text = "Arrondissements 4 : GALIM-TIGNERE, KONTCHA, MAYO-BALEO, TIGNERE"
            ChkFaroEtDeo.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 11) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Adamaoua"
            Info2.Text = "Chef-lieu : BANYO"
            Info3.Text = "Arrondissements 3 : BANKIM, BANYO, MAYO-DARLE"
            ChkMayoBanyo.Checked = True
            DepartCamerCacher.Visible = False

        End If

        If (ChoixDepartement.SelectedIndex = 12) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Adamaoua"
            Info2.Text = "Chef-lieu : TIBATI"
            Info3.Text = "Arrondissements 2 : NGAOUNDAL, TIBATI"
            ChkDjerem.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 13) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Adamaoua"
            Info2.Text = "Chef-lieu : NGAOUNDERE"
            Info3.Text = "Arrondissements 8 : BELEL, MBE, NGANHA, NGAOUNDERE IER, NGAOUNDERE IIE, NGAOUNDERE IIIE, NYAMBAKA, MARTAP"
            ChkVina.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 14) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Adamaoua"
            Info2.Text = "Chef-lieu : MEIGANGA"
            Info3.Text = "Arrondissements 4 : DIR, DJOHONG, MEIGANGA, NGAOUI"
            ChkMbere.Checked = True
            DepartCamerCacher.Visible = False
        End If

        ' Indices 15 to 18 form the Est region.
        If (ChoixDepartement.SelectedIndex = 15) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Est"
            Info2.Text = "Chef-lieu : BERTOUA"
            Info3.Text = "Arrondissements 8 : BELABO, BERTOUA IER, BERTOUA IIE, BETARE-OYA, DIANG, GAROUA-BOULAOI, MANDJOU, NGOURA"
            ChkLomEtDjerem.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 16) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Est"
            Info2.Text = "Chef-lieu : ABONG-MBANG"
            Info3.Text = "Arrondissements 14 : ABONG-MBANG, ANGOSSAS, ATOK, DIMAKO, DOUMAINTANG, DOUME, LOMIE, MBOMA, MESSAMENA, MESSOK, MINDOUROU, NGOYLA, NGUELEMENDOUKA, SOMALOMO"
            ChkHautNyong.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 17) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Est"
            Info2.Text = "Chef-lieu : BATOURI"
            Info3.Text = "Arrondissements 7 : BATOURI, KENTZOU, KETTE, MBANG, NDELELE, NGUELEBOK, OULI"
            ChkKadey.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 18) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Est"
            Info2.Text = "Chef-lieu : YOKADOUMA"
            Info3.Text = "Arrondissements 4 : GARI-GOMBO, MOLOUNDOU, SALAPOUMBE, YOKADOUMA"
            ChkBoumbaEtNgoko.Checked = True
            DepartCamerCacher.Visible = False
        End If

        '............sudr............sudr............sudr.....................

        If (ChoixDepartement.SelectedIndex = 19) Then
            ' Indices 19 to 22 form the Sud region; the If test for index 19 sits just above this
            ' line.
            Masquer2.Visible = False
            Info1.Text = "Région : Sud"
            Info2.Text = "Chef-lieu : KRIBI"
            Info3.Text = "Arrondissements 9 : AKOM II, BIPINDI, CAMPO, KRIBI IER, KRIBI IIE, LOKOUNDJE, LOLODORF, MVENGUE, NIETE"
            ChkOcean.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 20) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Sud"
            Info2.Text = "Chef-lieu : AMBAM"
            ' Visual Basic treats only a doubled double quote as an escape inside a string
            ' literal, so MA''AN is displayed with both apostrophes.
            Info3.Text = "Arrondissements 4 : AMBAM, KYE-OSSI, MA''AN, OLAMZE"
            ChkValleeDuNtem.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 21) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Sud"
            Info2.Text = "Chef-lieu : EBOLOWA"
            Info3.Text = "Arrondissements 8 : BIWONG-BANE, BIWONG-BULU, EBOLOWA IER, EBOLOWA IIE, EFOULAN, MENGONG, MVANGAN, NGOULEMAKONG"
            ChkMvila.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 22) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Sud"
            Info2.Text = "Chef-lieu : SANGMELIMA"
            Info3.Text = "Arrondissements 8 : BENGBIS, DJOUM, MEYOMESSALA, MEYOMESSI, MINTOM, OVENG, SANGMELIMA, ZOETELE"
            ChkDjaEtLobo.Checked = True
            DepartCamerCacher.Visible = False
        End If

        '................centreee...........centreee.....................
        If (ChoixDepartement.SelectedIndex = 23) Then
            ' Indices 23 to 32 form the Centre region, including the Yaoundé entry at index 28.
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : NTUI"
            Info3.Text = "Arrondissements 5 : MBANGASSINA, NGAMBE-TIKAR, NGORO, NTUI, YOKO"
            ChkMbamEtKim.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 24) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : BAFIA"
            Info3.Text = "Arrondissements 9 : BAFIA, KIIKI, NKON-YAMBETA, BOKITO, DEUK, MAKENENE, NDIKINIMEKI, NITOUKOU, OMBESSA"
            ChkMbamEtInoubou.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 25) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : NANGA-EBOKO"
            Info3.Text = "Arrondissements 7 : BIBEY, LEMBE-YEZOUM, MBANDJOCK, MINTA, NANGA-EBOKO, NKOTENG, NSEM"
            ChkHauteSanaga.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 26) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : ESEKA"
            Info3.Text = "Arrondissements 10 : BIYOUHA, BONDJOCK, BOT-MAKAK, DIBANG, ESEKA, MAKAK, MATOMB, MESSONDO, NGOG-MAPUBI, NGUI-BASSAL"
            ChkNyongEtKelle.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 27) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : MONATELE"
            ' The apostrophe in SA'A lies inside the quotes, so it is part of the text and does
            ' not start a comment.
            Info3.Text = "Arrondissements 9 : BATCHENGA, EBEBDA, ELIG-MFOMO, EVODOULA, LOBO, MONATELE, OBALA, OKOLA, SA'A"
            ChkLekie.Checked = True
            DepartCamerCacher.Visible = False
        End If

        '.........Yaounde........yaounde........yaounde........yaounde......

        If (ChoixDepartement.SelectedIndex = 28) Then
            ' Each of the seven names here joins a numbered YAOUNDE label to a second name with a
            ' dash; the count of 7 matches them.
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : YAOUNDE"
            Info3.Text = "Arrondissements 7 : YAOUNDE1-RUE CEPER, YAOUNDE2-TSINGA, YAOUNDE3-EFOULAN, YAOUNDE4-KONDENGUI, YAOUNDE5-ESSOS, YAOUNDE6-BIYEM-ASSI, YAOUNDE7-NKOLBISSON"
            ChkMfoundi.Checked = True
            DepartCamerCacher.Visible = False

        End If

        '....................centree....centree....centree....centree.........

        If (ChoixDepartement.SelectedIndex = 29) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : NGOUMOU"
            Info3.Text = "Arrondissements 4 : AKONO, BIKOK, MBANKOMO, NGOUMOU"
            ChkMefouEtAkono.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 30) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : MBALMAYO"
            Info3.Text = "Arrondissements 6 : AKOEMAN, DZENG, MBALMAYO, MENGUEME, NGOMEDZAP, NKOLMETET"
            ChkNyongEtSoo.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 31) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : MFOU"
            Info3.Text = "Arrondissements 8 : AFANLOUM, AWAE, EDZENDOUAN, ESSE, MFOU, NKOLAFAMBA, OLANGUINA, SOA"
            ChkMefouEtAfamba.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 32) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : AKONOLINGA"
            Info3.Text = "Arrondissements 5 : AKONOLINGA, AYOS, ENDOM, KOBDOMBO, MENGANG"
            ChkNyongEtMfoumou.Checked = True
            DepartCamerCacher.Visible = False
        End If

        '.............littoral...........littoral....................
        If (ChoixDepartement.SelectedIndex = 33) Then
            ' Indices 33 to 36 form the Littoral region.
            Masquer2.Visible = False
            Info1.Text = "Région : Littoral"
            Info2.Text = "Chef-lieu : NKONGSAMBA"
            Info3.Text = "Arrondissements 13 : BARE, BONALEA, DIBOMBARI, EBONE, LOUM, MANJO, MBANGA, MELONG, MOMBO, NKONGSAMBA IER, NKONGSAMBA IIE, NKONGSAMBA IIIE, PENJA"
            ChkMoungo.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 34) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Littoral"
            Info2.Text = "Chef-lieu : YABASSI"
            Info3.Text = "Arrondissements 4 : NDOBIAN, NKONDJOCK, YABASSI, YINGUI"
            ChkNkam.Checked = True
            DepartCamerCacher.Visible = False
        End If

        'littorall.....
        If (ChoixDepartement.SelectedIndex = 35) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Littoral"
            Info2.Text = "Chef-lieu : DOUALA"
            Info3.Text = "Arrondissements 6 : DOUALA IER, DOUALA IIE, DOUALA IIIE, DOUALA IVE, DOUALA VE, DOUALA VIE (MANOKA)"
            ChkWouri.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 36) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Littoral"
            Info2.Text = "Chef-lieu : EDEA"
            Info3.Text = "Arrondissements 11 : DIBAMBA, DIZANGUE, EDEA IER, EDEA IIE, MASSOCK, MOUANKO, NDOM, NGAMBE, NGWEI, NYANON, POUMA"
            ChkSanagaMaritime.Checked = True
            DepartCamerCacher.Visible = False
        End If
        '.........ouest.......ouest.........ouest.........ouest.......
        If (ChoixDepartement.SelectedIndex = 37) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Ouest"
            Info2.Text = "Chef-lieu : FOUMBAN"
            Info3.Text = "Arrondissements 9 : BANGOURAIN, FOUMBAN, FOUMBOT, KOUOPTAMO, KOUTABA, MAGBA, MALENTOUEN, MASSANGAM, NJIMOM"
            ChkNoun.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 38) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Ouest"
            Info2.Text = "Chef-lieu : MBOUDA"
            Info3.Text = "Arrondissements 4 : BABADJOU, BATCHAM, GALIM, MBOUDA"
            Chkbamboutos.Checked = True
            DepartCamerCacher.Visible = False
        End If

        '.......dschang.......dschang.........dschang
        If (ChoixDepartement.SelectedIndex = 39) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Ouest"
            Info2.Text = "Chef-lieu : DSCHANG"
            Info3.Text = "Arrondissements 6 : DSCHANG, FOKOUE, FONGO-TONGO, NKONG-ZEM, PENKA-MICHEL, SANTCHOU"
            ChkMenoua.Checked = True
            DepartCamerCacher.Visible = False
        End If
        If (ChoixDepartement.SelectedIndex = 40) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Ouest"
            Info2.Text = "Chef-lieu : BAFANG"
            Info3.Text = "Arrondissements 7 : BAFANG, BAKOU, BANA, BANDJA, BANKA, BANWA, KEKEM"
            ChkHautNkam.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 41) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Ouest"
            Info2.Text = "Chef-lieu : BAHAM"
            Info3.Text = "Arrondissements 4 : BAHAM, BAMENDJOU, BANGOU, BATIE"
            ChkHautsPlateaux.Checked = True
            DepartCamerCacher.Visible = False
        End If


        If (ChoixDepartement.SelectedIndex = 42) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Ouest"
            Info2.Text = "Chef-lieu : BAFOUSSAM"
            Info3.Text = "Arrondissements 3 : BAFOUSSAM I, BAFOUSSAM II, BAFOUSSAM III"
            ChkMifi.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 43) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Ouest"
            Info2.Text = "Chef-lieu : BANDJOUN"
            Info3.Text = "Arrondissements 3 : BAYANGAM, DEMDENG, BANDJOUN"
            ChkkoungKhi.Checked = True
            DepartCamerCacher.Visible = False
        End If
        If (ChoixDepartement.SelectedIndex = 44) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Ouest"
            Info2.Text = "Chef-lieu : BANGANGTE"
            Info3.Text = "Arrondissements 4 : BANGANGTE, BASSAMBA, BAZOU, TONGA"
            ChkNde.Checked = True
            DepartCamerCacher.Visible = False
        End If

        '.......nord-ouest.....


        If (ChoixDepartement.SelectedIndex = 45) Then
            ' Indices 45 to 51 form the Nord-Ouest region.
            Masquer2.Visible = False
            Info1.Text = "Région : Nord-Ouest"
            Info2.Text = "Chef-lieu : WUM"
            Info3.Text = "Arrondissements 4 : BENAKUMA, FURU-AWA, WUM, ZHOA"
            ChkMenchum.Checked = True
            DepartCamerCacher.Visible = False

        End If

        If (ChoixDepartement.SelectedIndex = 46) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Nord-Ouest"
            Info2.Text = "Chef-lieu : MBENGWI"
            Info3.Text = "Arrondissements 5 : ANDEK, BATIBO, MBENGWI, NJIKWA, WIDIKUM-BOFFE"
            ChkMomo.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 47) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Nord-Ouest"
            Info2.Text = "Chef-lieu : BAMENDA"
            Info3.Text = "Arrondissements 7 : BAFUT, BALI, BAMENDA IER, BAMENDA IIE, BAMENDA IIIE, SANTA, TUBAH"
            ChkMezam.Checked = True
            DepartCamerCacher.Visible = False
        End If


        If (ChoixDepartement.SelectedIndex = 48) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Nord-Ouest"
            Info2.Text = "Chef-lieu : FUNDONG"
            Info3.Text = "Arrondissements 4 : BELO, FONFUKA, FUNDONG, NJINIKOM"
            ChkBoyo.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 49) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Nord-Ouest"
            Info2.Text = "Chef-lieu : NDOP"
            Info3.Text = "Arrondissements 3 : BABESSI, BALIKUMBAT, NDOP"
            ChkNgoKetunjia.Checked = True
            DepartCamerCacher.Visible = False
        End If


        If (ChoixDepartement.SelectedIndex = 50) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Nord-Ouest"
            Info2.Text = "Chef-lieu : KUMBO"
            Info3.Text = "Arrondissements 6 : ELAK-OKU, JAKIRI, KUMBO, MBIAME, NKUM, NKOR"
            ChkBui.Checked = True
            DepartCamerCacher.Visible = False

        End If
        If (ChoixDepartement.SelectedIndex = 51) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Nord-Ouest"
            Info2.Text = "Chef-lieu : NKAMBE"
            Info3.Text = "Arrondissements 5 : AKO, MISAJE, NDU, NKAMBE, NWA"
            ChkDongaMantung.Checked = True
            DepartCamerCacher.Visible = False

        End If

        '....sud-ouest...
        If (ChoixDepartement.SelectedIndex = 52) Then
            ' Indices 52 to 57 form the Sud-Ouest region.
            Masquer2.Visible = False
            Info1.Text = "Région : Sud-Ouest"
            Info2.Text = "Chef-lieu : MAMFE"
            Info3.Text = "Arrondissements 4 : AKWAYA, EYUMODJOCK, MAMFE, TINTO"
            ChkManyu.Checked = True
            DepartCamerCacher.Visible = False
        End If


        If (ChoixDepartement.SelectedIndex = 53) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Sud-Ouest"
            Info2.Text = "Chef-lieu : MUNDEMBA"
            Info3.Text = "Arrondissements 9 : BAMUSSO, DIKOME-BALUE, EKONDO-TITI, IDABATO, ISANGUELE, KOMBO-ABEDIMO, KOMBO-IDINTI, MUNDEMBA, TOKO"
            ChkNdian.Checked = True
            DepartCamerCacher.Visible = False
        End If

        If (ChoixDepartement.SelectedIndex = 54) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Sud-Ouest"
            Info2.Text = "Chef-lieu : LIMBE"
            Info3.Text = "Arrondissements 7 : BUEA, LIMBE IER, LIMBE IIE, LIMBE IIIE, MUYUKA, TIKO, WEST COAST"
            ChkFako.Checked = True
            DepartCamerCacher.Visible = False
        End If


        If (ChoixDepartement.SelectedIndex = 55) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Sud-Ouest"
            Info2.Text = "Chef-lieu : KUMBA"
            Info3.Text = "Arrondissements 5 : KONYE, KUMBA IER, KUMBA IIE, KUMBA IIIE, MBONGET"
            ChkMeme.Checked = True
            DepartCamerCacher.Visible = False
        End If
        If (ChoixDepartement.SelectedIndex = 56) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Sud-Ouest"
            Info2.Text = "Chef-lieu : BANGEM"
            Info3.Text = "Arrondissements 3 : BANGEM, NGUTI, TOMBEL"
            ChkKupeManenguba.Checked = True
            DepartCamerCacher.Visible = False
        End If

        ' This is the last block and 57 is the highest index handled; with no Else after it, any
        ' larger index changes nothing.
        If (ChoixDepartement.SelectedIndex = 57) Then
            Masquer2.Visible = False
            Info1.Text = "Région : Sud-Ouest"
            Info2.Text = "Chef-lieu : MENJI"
            Info3.Text = "Arrondissements 3 : ALOU, MENJI, WABANE"
            ChkLebialem.Checked = True
            DepartCamerCacher.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on the same SelectedIndexChanged event as ChoixDepartement_SelectedIndexChanged, so one
    ''' selection triggers both. They write to different controls and do not overwrite each other's
    ''' output. This one rebuilds ListView1 from DepartementCameroun and stripes the rows. It then
    ''' gives the list focus and selects the rows whose first column equals the combo text.
    ''' </summary>
    Private Sub ChoixDepartement2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixDepartement.SelectedIndexChanged

        Dim Coordonnee As String
        Dim Ligne() As String
        Dim ProduitCor As ListViewItem
        Dim L As Integer
        Dim k As Integer
        ' Copies the selected index into i before the list is rebuilt.
        i = ChoixDepartement.SelectedIndex
        ' Clearing first leaves only the matches for the current text; without it, rows from
        ' earlier selections would pile up.
        ListView1.Items.Clear()

        ' Each entry of DepartementCameroun is one record with its fields separated by "|". The
        ' first field is both the one matched and the one shown in the first column.
        For Each Coordonnee In Me.DepartementCameroun

            ' Ligne(1) to Ligne(4) are read below for every matching record. A matching record
            ' with fewer than five fields, such as "A|B|C", throws an IndexOutOfRangeException at
            ' Ligne(3).
            Ligne = Split(Coordonnee, "|")

            ' The match is a case-insensitive substring test on the first field: typing "nyong"
            ' keeps every record whose first field contains "Nyong" in any case. An empty combo
            ' text is contained in every string, so then all records are listed.
            If Ligne(0).ToLower.Contains(ChoixDepartement.Text.ToLower) Then

                ' A new item is made for each match. Its Text becomes column 0, and the four
                ' SubItems fill the next columns in order.
                ProduitCor = New ListViewItem

                ProduitCor.Text = Ligne(0)
                ProduitCor.SubItems.Add(Ligne(1))
                ProduitCor.SubItems.Add(Ligne(2))
                ProduitCor.SubItems.Add(Ligne(3))
                ProduitCor.SubItems.Add(Ligne(4))

                ListView1.Items.Add(ProduitCor)
            End If

        Next
        ' Stripes the rows by position: with three matches, rows 0 and 2 get NavajoWhite and row 1
        ' gets GreenYellow. With no matches, the loop runs from 0 to -1 and does nothing.
        With ListView1
            For L = 0 To ListView1.Items.Count - 1
                If L Mod 2 = 0 Then
                    .Items(L).BackColor = Color.NavajoWhite
                Else
                    .Items(L).BackColor = Color.GreenYellow
                End If
            Next
        End With

        ' If HideSelection is on, as it is by default for a ListView, selected rows are only drawn
        ' while the list has focus. That is why focus moves here before the rows are selected.
        ListView1.Focus()
        For k = 0 To ListView1.Items.Count - 1
            ' Unlike the filter above, this test is exact and case-sensitive. With combo text
            ' "Abc", a row "Abc" is selected, but "abc" or "Abc X" is not. Every other row is
            ' deselected explicitly. More than one row can end up selected if several first fields
            ' are equal and MultiSelect allows it.
            If ListView1.Items(k).SubItems(0).Text = ChoixDepartement.Text Then
                ListView1.Items(k).Selected = True
            Else
                ListView1.Items(k).Selected = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' Runs on every TextChanged of ChoixDepartement, including each typed key. It repeats the
    ''' filtering and striping of ChoixDepartement2_SelectedIndexChanged but skips the focus and
    ''' selection steps, so typing does not move focus to the list. Because it clears and re-creates
    ''' every item, any row the other handler selected is lost if this one runs after it.
    ''' </summary>
    Private Sub ChoixDepartement3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixDepartement.TextChanged

        Dim Coordonnee As String
        Dim Ligne() As String
        Dim ProduitCor As ListViewItem
        Dim L As Integer
        ' i is set here as well, so it also follows SelectedIndex when the text changes.
        i = ChoixDepartement.SelectedIndex
        ' Each change rebuilds the list in full, so the cost of a keystroke grows with the number
        ' of records in DepartementCameroun.
        ListView1.Items.Clear()

        For Each Coordonnee In Me.DepartementCameroun

            ' The same five-field requirement holds here: Ligne(1) to Ligne(4) are read for every
            ' match.
            Ligne = Split(Coordonnee, "|")

            ' This is the same case-insensitive substring test. Each added character can only keep
            ' or drop rows, so the list narrows as the user types and widens again when characters
            ' are deleted.
            If Ligne(0).ToLower.Contains(ChoixDepartement.Text.ToLower) Then

                ProduitCor = New ListViewItem

                ProduitCor.Text = Ligne(0)
                ProduitCor.SubItems.Add(Ligne(1))
                ProduitCor.SubItems.Add(Ligne(2))
                ProduitCor.SubItems.Add(Ligne(3))
                ProduitCor.SubItems.Add(Ligne(4))

                ListView1.Items.Add(ProduitCor)
            End If

        Next
        ' Uses the same even/odd striping as the selection handler, so both paths leave the list
        ' looking alike.
        With ListView1
            For L = 0 To ListView1.Items.Count - 1
                If L Mod 2 = 0 Then
                    .Items(L).BackColor = Color.NavajoWhite
                Else
                    .Items(L).BackColor = Color.GreenYellow
                End If
            Next
        End With
    End Sub
End Class
