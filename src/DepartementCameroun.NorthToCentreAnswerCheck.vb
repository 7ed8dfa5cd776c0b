' Runs a quiz check each time one of these checkboxes is ticked or cleared: the handler stops
' Timer1 and compares Tampon1.Text, which must already hold the expected key, with a fixed string
' such as "Diamare" or "MayoKani". When the key matches and the box is now checked, the success
' picture and text appear, Masquer2 is hidden, and Info1, Info2 and Info3 receive the region,
' chef-lieu and arrondissement list. Any other case shows the miss picture and text, shows
' Masquer2 and puts a refusal message in Info1. The handlers keep no state of their own; they only
' read Tampon1 and their own checkbox and write shared form controls, so the last click decides
' what the screen shows. They are grouped by region in the order Extrême-Nord, Nord, Adamaoua,
' Est, Sud, then Centre.
Partial Public Class DepartementCameroun
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Handles clause binds this method to ChkDiamare, not to a control named after the method,
    ''' so the method name has no effect on wiring. The key it expects in Tampon1 is "Diamare". The
    ''' same shape repeats in every handler below, so a change to the display logic has to be copied
    ''' into each one.
    ''' </summary>
    Private Sub ChkMayoDiamare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDiamare.CheckedChanged
        ' Stopping the timer first freezes the countdown on any click, right or wrong, before
        ' either branch changes what is on screen.
        Timer1.Stop()
        ' Info1 is made visible before the test because both branches write to it: the region on
        ' success, the refusal message on failure.
        Info1.Visible = True
        ' Both parts must hold: the key must match and this box must be checked after the change.
        ' VB's And evaluates both operands, which is harmless here. Example: Tampon1 = "Diamare"
        ' with the box just ticked gives True; clearing the same box raises CheckedChanged again
        ' with Checked = False and falls into the Else branch.
        If Tampon1.Text = "Diamare" And ChkDiamare.Checked = True Then
            ' The found and missed pairs are set opposite to each other in both branches of every
            ' handler, so only one outcome is visible at a time.
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            ' TempsFini is hidden in both branches, so a time-out notice cannot stay on screen
            ' beside an answer.
            TempsFini.Visible = False
            ' Masquer2 is hidden on success and shown on failure, so its visibility always mirrors
            ' the outcome of the last click.
            Masquer2.Visible = False
            Info1.Text = "Région : Extrême-Nord"
            Info2.Text = "Chef-lieu : Maroua"
            ' The number after "Arrondissements" is typed into the text, not computed from the
            ' list, so adding or removing a name means editing the number too. Here 9 names follow
            ' the 9.
            Info3.Text = "Arrondissements 9 : BOGO, DARGALA, GAZAWA, MAROUA IER, MAROUA IIE, MAROUA IIIE, MERI, NDOUKOULA, PETTE"
        Else
            ' Reached for a wrong key, for clearing this box, or for ticking a box whose key is
            ' not in Tampon1. All three cases produce the same miss display.
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True
            ' Info2 and Info3 are not written on failure, so they keep whatever an earlier success
            ' put there while Info1 switches to the refusal text.
            Info1.Text = "C'est pas moi. Merci"
        End If

    End Sub

    ''' <summary>
    ''' Keyed on "MayoKani". The key is written without a hyphen or space, so Tampon1 must hold
    ''' exactly that joined form for the success branch to run.
    ''' </summary>
    Private Sub ChkMayoKani_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMayoKani.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' A matching key still counts as a miss when Checked is False, which is the state after
        ' the player unticks this box.
        If Tampon1.Text = "MayoKani" And ChkMayoKani.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Extrême-Nord"
            Info2.Text = "Chef-lieu : KAELE"
            ' The list holds 7 names, matching the 7 in the text. The chef-lieu KAELE is also one
            ' of them.
            Info3.Text = "Arrondissements 7 : DZIGUILAO, GUIDIGUIS, KAELE, MINDIF, MOULVOUDAYE, MOUTOURWA, TOULOUM"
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
    ''' Keyed on "MayoDanay". Only this checkbox's own state is read, so other boxes left ticked
    ''' from earlier clicks have no effect on the result.
    ''' </summary>
    Private Sub ChkMayoDanay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMayoDanay.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' Example: Tampon1 = "MayoKani" with this box ticked makes the first operand False, so the
        ' miss display appears even though the box is checked.
        If Tampon1.Text = "MayoDanay" And ChkMayoDanay.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Extrême-Nord"
            Info2.Text = "Chef-lieu : YAGOUA"
            ' This is the longest Extrême-Nord list, with 11 names running from DATCHEKA to
            ' YAGOUA.
            Info3.Text = "Arrondissements 11 : DATCHEKA, GOBO, GUEME, GUERE, KAI-KAI, KALFOU, KAR-HAY, MAGA, TCHATIBALI, WINA, YAGOUA"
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
    ''' First handler of the Nord group. Only the region text changes to "Région : Nord"; the
    ''' control updates match the Extrême-Nord handlers line for line.
    ''' </summary>
    Private Sub ChkMayoLouti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMayoLouti.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "MayoLouti" And ChkMayoLouti.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Nord"
            Info2.Text = "Chef-lieu : GUIDER"
            ' Three arrondissements are listed. The chef-lieu GUIDER also appears among them.
            Info3.Text = "Arrondissements 3 : FIGUIL, GUIDER, MAYO-OULO"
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
    ''' Keyed on "Benoue", written without an accent. A Tampon1 value spelled with an accented
    ''' letter would not equal this literal.
    ''' </summary>
    Private Sub ChkBenoue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBenoue.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Benoue" And ChkBenoue.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Nord"
            Info2.Text = "Chef-lieu : GAROUA"
            ' 12 names, three of them numbered GAROUA arrondissements that count separately toward
            ' the 12.
            Info3.Text = "Arrondissements 12 : BARNDAKE, BASHEO, BIBEMI, DEMBO, GAROUA IER, GAROUA IIE, GAROUA IIIE, GASHIGA, LAGDO, NGONG, PITOA, TOUROUA"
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
    ''' Keyed on "Faro". The Faro-et-Déo handler below expects "FaroEtDeo"; whole strings are
    ''' compared, so neither key satisfies the other handler.
    ''' </summary>
    Private Sub ChkFaro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFaro.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Faro" And ChkFaro.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Nord"
            Info2.Text = "Chef-lieu : POLI"
            ' Only two names. The count 2 is written by hand like every other count in this file.
            Info3.Text = "Arrondissements 2 : BEKA, POLI"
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
    ''' Keyed on "MayoRey". It is the last Nord handler before the Adamaoua group.
    ''' </summary>
    Private Sub ChkMayoRey_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMayoRey.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "MayoRey" And ChkMayoRey.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Nord"
            Info2.Text = "Chef-lieu : TCHOLLIRE"
            ' Four names. The chef-lieu shown in Info2, TCHOLLIRE, is also one of the entries
            ' here.
            Info3.Text = "Arrondissements 4 : MADINGRING, REY-BOUBA, TCHOLLIRE, TOUBORO"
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
    ''' First Adamaoua handler, keyed on "FaroEtDeo". The "Et" joining the two names is part of the
    ''' key string.
    ''' </summary>
    Private Sub ChkFaroEtDeo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFaroEtDeo.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "FaroEtDeo" And ChkFaroEtDeo.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Adamaoua"
            Info2.Text = "Chef-lieu : TIGNERE"
            ' GALIM-TIGNERE and TIGNERE are separate entries. Info3 receives a plain
            ' comma-separated string, and nothing here parses, sorts or deduplicates it.
            Info3.Text = "Arrondissements 4 : GALIM-TIGNERE, KONTCHA, MAYO-BALEO, TIGNERE"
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
    ''' Keyed on "MayoBanyo". Like every handler here, it rewrites all visible outcome controls, so
    ''' the screen reflects only the most recent click.
    ''' </summary>
    Private Sub ChkMayoBanyo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMayoBanyo.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "MayoBanyo" And ChkMayoBanyo.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Adamaoua"
            Info2.Text = "Chef-lieu : BANYO"
            ' Three names; the chef-lieu BANYO is listed between BANKIM and MAYO-DARLE.
            Info3.Text = "Arrondissements 3 : BANKIM, BANYO, MAYO-DARLE"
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
    ''' Keyed on "Djerem". The Lom-et-Djérem handler in the Est group expects "LomEtDjerem", and the
    ''' whole text is compared, so the shared word does not let one key match the other.
    ''' </summary>
    Private Sub ChkDjerem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDjerem.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Djerem" And ChkDjerem.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Adamaoua"
            Info2.Text = "Chef-lieu : TIBATI"
            ' Two names, tying with Faro for the shortest list in this file.
            Info3.Text = "Arrondissements 2 : NGAOUNDAL, TIBATI"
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
    ''' Keyed on "Vina", the shortest key string here, alongside "Faro".
    ''' </summary>
    Private Sub ChkVina_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkVina.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Vina" And ChkVina.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Adamaoua"
            Info2.Text = "Chef-lieu : NGAOUNDERE"
            ' 8 names, three of them numbered NGAOUNDERE arrondissements that each count once
            ' toward the 8.
            Info3.Text = "Arrondissements 8 : BELEL, MBE, NGANHA, NGAOUNDERE IER, NGAOUNDERE IIE, NGAOUNDERE IIIE, NYAMBAKA, MARTAP"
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
    ''' Last Adamaoua handler, keyed on "Mbere" without an accent.
    ''' </summary>
    Private Sub ChkMbere_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMbere.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Mbere" And ChkMbere.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Adamaoua"
            Info2.Text = "Chef-lieu : MEIGANGA"
            ' Four names, with the chef-lieu MEIGANGA among them.
            Info3.Text = "Arrondissements 4 : DIR, DJOHONG, MEIGANGA, NGAOUI"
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
    ''' First handler of the Est group, keyed on "LomEtDjerem". The region text becomes "Région :
    ''' Est" for this handler and the three after it.
    ''' </summary>
    Private Sub ChkLomEtDjerem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkLomEtDjerem.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "LomEtDjerem" And ChkLomEtDjerem.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Est"
            Info2.Text = "Chef-lieu : BERTOUA"
            ' 8 names, including the two numbered BERTOUA arrondissements.
            Info3.Text = "Arrondissements 8 : BELABO, BERTOUA IER, BERTOUA IIE, BETARE-OYA, DIANG, GAROUA-BOULAOI, MANDJOU, NGOURA"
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
    ''' Keyed on "HautNyong". Tampon1 must contain this exact joined spelling, with no hyphen.
    ''' </summary>
    Private Sub ChkHautNyong_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkHautNyong.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "HautNyong" And ChkHautNyong.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Est"
            Info2.Text = "Chef-lieu : ABONG-MBANG"
            ' 14 names, the most of any handler in this file. The whole string goes into Info3
            ' without being shortened.
            Info3.Text = "Arrondissements 14 : ABONG-MBANG, ANGOSSAS, ATOK, DIMAKO, DOUMAINTANG, DOUME, LOMIE, MBOMA, MESSAMENA, MESSOK, MINDOUROU, NGOYLA, NGUELEMENDOUKA, SOMALOMO"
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
    ''' Keyed on "Kadey". The flow is the same as the other Est handlers: stop the timer, reveal
    ''' Info1, then pick the found or missed display.
    ''' </summary>
    Private Sub ChkKadey_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkKadey.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Kadey" And ChkKadey.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Est"
            Info2.Text = "Chef-lieu : BATOURI"
            ' 7 names, with the chef-lieu BATOURI listed first.
            Info3.Text = "Arrondissements 7 : BATOURI, KENTZOU, KETTE, MBANG, NDELELE, NGUELEBOK, OULI"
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
    ''' Keyed on "BoumbaEtNgoko". It is the last Est handler before the Sud group.
    ''' </summary>
    Private Sub ChkBoumbaEtNgoko_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoumbaEtNgoko.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "BoumbaEtNgoko" And ChkBoumbaEtNgoko.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Est"
            Info2.Text = "Chef-lieu : YOKADOUMA"
            ' Four names; the chef-lieu YOKADOUMA comes last in the list.
            Info3.Text = "Arrondissements 4 : GARI-GOMBO, MOLOUNDOU, SALAPOUMBE, YOKADOUMA"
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
    ''' First handler of the Sud group, keyed on "Ocean" without an accent.
    ''' </summary>
    Private Sub ChkOcean_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkOcean.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Ocean" And ChkOcean.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Sud"
            Info2.Text = "Chef-lieu : KRIBI"
            ' 9 names. The "II" in AKOM II is part of that name, while IER and IIE mark the two
            ' KRIBI arrondissements; all of them count toward the 9.
            Info3.Text = "Arrondissements 9 : AKOM II, BIPINDI, CAMPO, KRIBI IER, KRIBI IIE, LOKOUNDJE, LOLODORF, MVENGUE, NIETE"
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
    ''' Keyed on "ValleeDuNtem". Each accented letter and space from the displayed name is dropped
    ''' in the key.
    ''' </summary>
    Private Sub ChkValleeDuNtem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkValleeDuNtem.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "ValleeDuNtem" And ChkValleeDuNtem.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Sud"
            Info2.Text = "Chef-lieu : AMBAM"
            ' Four names, with the chef-lieu AMBAM listed first.
            Info3.Text = "Arrondissements 4 : AMBAM, KYE-OSSI, MA''AN, OLAMZE"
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
    ''' Keyed on "Mvila". A click here while Tampon1 holds another Sud key produces the same miss
    ''' display as any other wrong answer.
    ''' </summary>
    Private Sub ChkMvila_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMvila.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Mvila" And ChkMvila.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Sud"
            Info2.Text = "Chef-lieu : EBOLOWA"
            ' 8 names, including the two numbered EBOLOWA arrondissements.
            Info3.Text = "Arrondissements 8 : BIWONG-BANE, BIWONG-BULU, EBOLOWA IER, EBOLOWA IIE, EFOULAN, MENGONG, MVANGAN, NGOULEMAKONG"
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
    ''' Keyed on "DjaEtLobo". It is the last Sud handler; the Centre group follows.
    ''' </summary>
    Private Sub ChkDjaEtLobo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDjaEtLobo.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "DjaEtLobo" And ChkDjaEtLobo.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Sud"
            Info2.Text = "Chef-lieu : SANGMELIMA"
            ' 8 names; the chef-lieu SANGMELIMA is one of them.
            Info3.Text = "Arrondissements 8 : BENGBIS, DJOUM, MEYOMESSALA, MEYOMESSI, MINTOM, OVENG, SANGMELIMA, ZOETELE"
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
    ''' First handler of the Centre group, keyed on "MbamEtKim". The region text becomes "Région :
    ''' Centre" for all remaining handlers.
    ''' </summary>
    Private Sub ChkMbamEtKim_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMbamEtKim.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "MbamEtKim" And ChkMbamEtKim.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : NTUI"
            ' Five names, with the chef-lieu NTUI among them.
            Info3.Text = "Arrondissements 5 : MBANGASSINA, NGAMBE-TIKAR, NGORO, NTUI, YOKO"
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
    ''' Keyed on "MbamEtInoubou". It shares its "MbamEt" prefix with the previous handler's key, but
    ''' the full strings differ, so only one of the two accepts a given Tampon1 value.
    ''' </summary>
    Private Sub ChkMbamEtInoubou_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMbamEtInoubou.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "MbamEtInoubou" And ChkMbamEtInoubou.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : BAFIA"
            ' 9 names, with BAFIA, the chef-lieu, first in the list.
            Info3.Text = "Arrondissements 9 : BAFIA, KIIKI, NKON-YAMBETA, BOKITO, DEUK, MAKENENE, NDIKINIMEKI, NITOUKOU, OMBESSA"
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
    ''' Keyed on "HauteSanaga", with no hyphen between the two words.
    ''' </summary>
    Private Sub ChkHauteSanaga_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkHauteSanaga.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "HauteSanaga" And ChkHauteSanaga.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : NANGA-EBOKO"
            ' 7 names, with the chef-lieu NANGA-EBOKO among them.
            Info3.Text = "Arrondissements 7 : BIBEY, LEMBE-YEZOUM, MBANDJOCK, MINTA, NANGA-EBOKO, NKOTENG, NSEM"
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
    ''' Keyed on "NyongEtKelle". The later "NyongEtSoo" handler shares the prefix, but whole-string
    ''' equality keeps the two apart.
    ''' </summary>
    Private Sub ChkNyongEtKelle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNyongEtKelle.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "NyongEtKelle" And ChkNyongEtKelle.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : ESEKA"
            ' 10 names, the longest list in the Centre group.
            Info3.Text = "Arrondissements 10 : BIYOUHA, BONDJOCK, BOT-MAKAK, DIBANG, ESEKA, MAKAK, MATOMB, MESSONDO, NGOG-MAPUBI, NGUI-BASSAL"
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
    ''' Keyed on "Lekie", written without an accent.
    ''' </summary>
    Private Sub ChkLekie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkLekie.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Lekie" And ChkLekie.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : MONATELE"
            ' Inside a VB string literal an apostrophe is ordinary text and does not start a
            ' comment, so SA'A reaches Info3 as written; only a double quote would need doubling.
            Info3.Text = "Arrondissements 9 : BATCHENGA, EBEBDA, ELIG-MFOMO, EVODOULA, LOBO, MONATELE, OBALA, OKOLA, SA'A"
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
    ''' Keyed on "Mfoundi". Its chef-lieu is YAOUNDE, and every entry in its list carries that name.
    ''' </summary>
    Private Sub ChkMfoundi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMfoundi.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Mfoundi" And ChkMfoundi.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : YAOUNDE"
            ' 7 entries, each joining a numbered YAOUNDE arrondissement to a place name with a
            ' hyphen, so commas are the only separators between entries.
            Info3.Text = "Arrondissements 7 : YAOUNDE1-RUE CEPER, YAOUNDE2-TSINGA, YAOUNDE3-EFOULAN, YAOUNDE4-KONDENGUI, YAOUNDE5-ESSOS, YAOUNDE6-BIYEM-ASSI, YAOUNDE7-NKOLBISSON"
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
    ''' Keyed on "MefouEtAkono". The next-but-one handler uses "MefouEtAfamba", so the two keys
    ''' differ only after the shared "MefouEt" prefix.
    ''' </summary>
    Private Sub ChkMefouEtAkono_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMefouEtAkono.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "MefouEtAkono" And ChkMefouEtAkono.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : NGOUMOU"
            ' Four names, with the chef-lieu NGOUMOU last.
            Info3.Text = "Arrondissements 4 : AKONO, BIKOK, MBANKOMO, NGOUMOU"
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
    ''' Keyed on "NyongEtSoo", the second key beginning with "NyongEt".
    ''' </summary>
    Private Sub ChkNyongEtSoo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNyongEtSoo.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "NyongEtSoo" And ChkNyongEtSoo.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : MBALMAYO"
            ' Six names, with MBALMAYO, the chef-lieu, among them.
            Info3.Text = "Arrondissements 6 : AKOEMAN, DZENG, MBALMAYO, MENGUEME, NGOMEDZAP, NKOLMETET"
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
    ''' Last handler in this file, keyed on "MefouEtAfamba". Its structure matches every other
    ''' handler, so any change to the outcome display has to be made here as well.
    ''' </summary>
    Private Sub ChkMefouEtAfamba_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMefouEtAfamba.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "MefouEtAfamba" And ChkMefouEtAfamba.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Centre"
            Info2.Text = "Chef-lieu : MFOU"
            ' 8 names, with the chef-lieu MFOU among them.
            Info3.Text = "Arrondissements 8 : AFANLOUM, AWAE, EDZENDOUAN, ESSE, MFOU, NKOLAFAMBA, OLANGUINA, SOA"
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
