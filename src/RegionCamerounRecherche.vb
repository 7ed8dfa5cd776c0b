' Presents a picker of ten Cameroonian regions: choosing one fills three labels with its capital,
' area and department and arrondissement counts, reveals its map image on top and ticks its
' checkbox. The load handler resets the form, hiding the result, timer and region-image controls,
' showing the cover overlays and filling the list. The selection handler depends on the order of
' that list, because it matches regions by position rather than by text. Images and checkboxes
' turned on by a selection are never turned off again while the form is open, so they pile up
' across choices.
Imports AxWMPLib

Public Class RegionCamerounRecherche

    Dim i As Integer
    Dim sonane = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonane.wav")
    Dim sonaigle = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonaigle.wav")
    Dim sonananas = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonananas.wav")
    Dim sonabeille = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonabeille.wav")
    Dim sonbaffle = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonbaffle.wav")

    ''' <summary>
    ''' Sets the starting state before any choice is made. The overlays stay up and the region
    ''' images stay hidden until the first selection.
    ''' </summary>
    Private Sub RegionCamerounRecherche_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Masquer2.Visible = True
        DepartCamerCacher.Visible = True
        BtnSuivant.Text = "Question"

        ' The success, failure, stamp, time-up and chrono controls start hidden, and no code here
        ' shows them again.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Tampon1.Visible = False
        TempsFini.Visible = False
        Chrono.Visible = False

        ' The three info labels stay visible from the start, though their text changes only when a
        ' region is chosen.
        Info1.Visible = True
        Info2.Visible = True
        Info3.Visible = True

        ' All ten images start hidden, so the only images on screen later are those of regions the
        ' user has actually picked.
        ImageAdamaoua.Visible = False
        ImageExtremeNord.Visible = False
        ImageNord.Visible = False
        ImageCentre.Visible = False
        ImageOuest.Visible = False
        ImageSudOuest.Visible = False
        ImageSud.Visible = False
        ImageLittoral.Visible = False
        ImageEst.Visible = False
        ImageNordOuest.Visible = False

        ' The order of these items fixes the meaning of each SelectedIndex in the handler below,
        ' from 0 for Extrême-Nord to 9 for Est. Reordering or inserting an item here without
        ' changing the index tests shows the wrong region's data.
        ChoixRegion.Items.Add("Extrême-Nord")
        ChoixRegion.Items.Add("Nord")
        ChoixRegion.Items.Add("Sud-Ouest")
        ChoixRegion.Items.Add("Adamaoua")
        ChoixRegion.Items.Add("Ouest")
        ChoixRegion.Items.Add("Nord-Ouest")
        ChoixRegion.Items.Add("Littoral")
        ChoixRegion.Items.Add("Centre")
        ChoixRegion.Items.Add("Sud")
        ChoixRegion.Items.Add("Est")

    End Sub

    ''' <summary>
    ''' Runs ten separate index tests, and at most one of them matches, since the list holds exactly
    ''' ten items. An index of -1 (no selection) matches none, so the labels and images keep their
    ''' previous state.
    ''' </summary>
    Private Sub ChoixRegion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChoixRegion.SelectedIndexChanged

        If ChoixRegion.SelectedIndex = 0 Then
            Info1.Text = "Capitale Régionale : Maroua"
            Info2.Text = "Superficie : 34 263 km²"
            Info3.Text = "Départements : 06         Arrondissements : 47"
            ImageExtremeNord.Visible = True
            ' Ticking the checkbox marks the region as viewed. Nothing here clears it, so the
            ' checkboxes end up recording every region chosen during the session.
            ChkExtremeNord.Checked = True
            ImageExtremeNord.Visible = True
            ' Every branch drops both overlays, so they disappear after the first choice and never
            ' return.
            Masquer2.Visible = False
            ' BringToFront is required because images from earlier choices stay visible. For
            ' example, choosing Nord (index 1) and then Centre (index 7) leaves both images
            ' showing, with Centre drawn over Nord.
            ImageExtremeNord.BringToFront()
            DepartCamerCacher.Visible = False

        End If
        If ChoixRegion.SelectedIndex = 1 Then
            Info1.Text = "Capitale Régionale : Garoua"
            Info2.Text = "Superficie : 66 090 km²"
            Info3.Text = "Départements : 04         Arrondissements : 21"
            ImageNord.Visible = True
            ChkNord.Checked = True
            Masquer2.Visible = False
            ImageNord.BringToFront()
            DepartCamerCacher.Visible = False
        End If
        If ChoixRegion.SelectedIndex = 2 Then
            Info1.Text = "Capitale Régionale : Buéa"
            Info2.Text = "Superficie : 25 410 km²"
            Info3.Text = "Départements : 06        Arrondissements : 31"
            ImageSudOuest.Visible = True
            ChkSudOuest.Checked = True
            Masquer2.Visible = False
            ImageSudOuest.BringToFront()
            DepartCamerCacher.Visible = False
        End If
        If ChoixRegion.SelectedIndex = 3 Then
            Info1.Text = "Capitale Régionale : Ngaoundéré"
            Info2.Text = "Superficie : 63 701 km²"
            Info3.Text = "Départements : 05        Arrondissements : 21"
            ImageAdamaoua.Visible = True
            ChkAdamaoua.Checked = True
            Masquer2.Visible = False
            ImageAdamaoua.BringToFront()
            DepartCamerCacher.Visible = False
        End If
        If ChoixRegion.SelectedIndex = 4 Then
            Info1.Text = "Capitale Régionale : Bafoussam"
            Info2.Text = "Superficie : 13 892 km²"
            Info3.Text = "Départements : 08        Arrondissements : 40"
            ImageOuest.Visible = True
            ChkOuest.Checked = True
            Masquer2.Visible = False
            ImageOuest.BringToFront()
            DepartCamerCacher.Visible = False
        End If
        If ChoixRegion.SelectedIndex = 5 Then
            Info1.Text = "Capitale Régionale : Bamenda"
            Info2.Text = "Superficie : 17 300 km²"
            Info3.Text = "Départements : 07        Arrondissements : 34"
            ImageNordOuest.Visible = True
            ChkNordOuest.Checked = True
            Masquer2.Visible = False
            ImageNordOuest.BringToFront()
            DepartCamerCacher.Visible = False
        End If
        If ChoixRegion.SelectedIndex = 6 Then
            Info1.Text = "Capitale Régionale : Douala"
            Info2.Text = "Superficie : 20 248 km²"
            ' Unlike the first branches, this label and the later ones have no colon after
            ' "Arrondissements".
            Info3.Text = "Départements : 04        Arrondissements 34"
            ImageLittoral.Visible = True
            ChkLittoral.Checked = True
            Masquer2.Visible = False
            ImageLittoral.BringToFront()
            DepartCamerCacher.Visible = False
        End If
        If ChoixRegion.SelectedIndex = 7 Then
            Info1.Text = "Capitale Régionale : Yaoundé"
            Info2.Text = "Superficie : 68 953 km²"
            Info3.Text = "Départements : 10        Arrondissements 70"
            ImageCentre.Visible = True
            ChkCentre.Checked = True
            Masquer2.Visible = False
            ImageCentre.BringToFront()
            DepartCamerCacher.Visible = False
        End If
        If ChoixRegion.SelectedIndex = 8 Then
            Info1.Text = "Capitale Régionale : Ebolowa"
            Info2.Text = "Superficie : 47 191 km²"
            Info3.Text = "Départements : 04        Arrondissements 29"
            ImageSud.Visible = True
            ChkSud.Checked = True
            Masquer2.Visible = False
            ImageSud.BringToFront()
            DepartCamerCacher.Visible = False
        End If
        ' Index 9 is the last list item, Est. Adding an eleventh region requires a new item in
        ' Load and a matching block here.
        If ChoixRegion.SelectedIndex = 9 Then
            Info1.Text = "Capitale Régionale : Bertoua"
            Info2.Text = "Superficie : 109 002 km²"
            Info3.Text = "Départements : 04             Arrondissements 33"
            ImageEst.Visible = True
            ChkEst.Checked = True
            Masquer2.Visible = False
            ImageEst.BringToFront()
            DepartCamerCacher.Visible = False
        End If

    End Sub

End Class
