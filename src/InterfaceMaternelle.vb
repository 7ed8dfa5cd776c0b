''' <summary>
''' Kindergarten menu in which two combo boxes and a row of buttons each make one activity visible.
''' Load fills each combo with a heading at index 0 and selects it, and the handlers act only on
''' indexes 1 and up, so the heading opens nothing. The syllable list holds eighteen letter entries
''' after its heading, and its handler maps them in the same order, so inserting a letter means
''' renumbering every later case. The buttons act on their own, with no shared state.
''' </summary>
Public Class InterfaceMaternelle

    Private Sub InterfaceMaternelle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The item order fixes the indexes read in JeuxMathsMF_SelectedIndexChanged: index 1 shows
        ' JeuxMF0 and index 2 shows JeuxMF1.
        JeuxMathsMF.Items.AddRange(New Object() {"Jeux mathématiques", "Le chiffre 0", "Le chiffre 1"})
        JeuxMathsMF.SelectedIndex = 0
        ' There are nineteen entries: index 0 is the heading, and indexes 1 to 18 are the letters
        ' B to YZ as listed, matched one for one by the cases in SyllabesMF_SelectedIndexChanged.
        SyllabesMF.Items.AddRange(New Object() {"Les syllabes", "Syllabes de la lettre B", "Syllabes de la lettre C", "Syllabes de la lettre D", "Syllabes de la lettre F", "Syllabes de la lettre G", "Syllabes de la lettre H", "Syllabes de la lettre J", "Syllabes de la lettre K", "Syllabes de la lettre L", "Syllabes de la lettre M", "Syllabes de la lettre N", "Syllabes de la lettre P", "Syllabes de la lettre R", "Syllabes de la lettre S", "Syllabes de la lettre T", "Syllabes de la lettre V", "Syllabes de la lettre WX", "Syllabes de la lettre YZ"})
        ' Selecting the heading here raises SelectedIndexChanged, which ignores index 0, so no
        ' syllable form shows at load.
        SyllabesMF.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' The selection is not reset after a form is shown, and SelectedIndexChanged needs a change of
    ''' index, so picking the same entry again does nothing.
    ''' </summary>
    Private Sub JeuxMathsMF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JeuxMathsMF.SelectedIndexChanged
        If JeuxMathsMF.SelectedIndex = 1 Then JeuxMF0.Visible = True
        If JeuxMathsMF.SelectedIndex = 2 Then JeuxMF1.Visible = True
    End Sub

    ''' <summary>
    ''' Each case tests the same index, so at most one form is shown per change; for example, index
    ''' 9 (letter L) shows MFSyllabeL.
    ''' </summary>
    Private Sub SyllabesMF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SyllabesMF.SelectedIndexChanged
        If SyllabesMF.SelectedIndex = 1 Then MFSyllabeB.Visible = True
        If SyllabesMF.SelectedIndex = 2 Then MFSyllabeC.Visible = True
        If SyllabesMF.SelectedIndex = 3 Then MFSyllabeD.Visible = True
        If SyllabesMF.SelectedIndex = 4 Then MFSyllabeF.Visible = True
        If SyllabesMF.SelectedIndex = 5 Then MFSyllabeG.Visible = True
        If SyllabesMF.SelectedIndex = 6 Then MFSyllabeH.Visible = True
        If SyllabesMF.SelectedIndex = 7 Then MFSyllabeJ.Visible = True
        If SyllabesMF.SelectedIndex = 8 Then MFSyllabeK.Visible = True
        If SyllabesMF.SelectedIndex = 9 Then MFSyllabeL.Visible = True
        If SyllabesMF.SelectedIndex = 10 Then MFSyllabeM.Visible = True
        If SyllabesMF.SelectedIndex = 11 Then MFSyllabeN.Visible = True
        If SyllabesMF.SelectedIndex = 12 Then MFSyllabeP.Visible = True
        If SyllabesMF.SelectedIndex = 13 Then MFSyllabeR.Visible = True
        If SyllabesMF.SelectedIndex = 14 Then MFSyllabeS.Visible = True
        If SyllabesMF.SelectedIndex = 15 Then MFSyllabeT.Visible = True
        If SyllabesMF.SelectedIndex = 16 Then MFSyllabeV.Visible = True
        If SyllabesMF.SelectedIndex = 17 Then MFSyllabeWX.Visible = True
        If SyllabesMF.SelectedIndex = 18 Then MFSyllabeYZ.Visible = True
    End Sub

    ''' <summary>
    ''' Each button handler shows one form and touches nothing else, so clicks can come in any
    ''' order.
    ''' </summary>
    Private Sub BtnColoriageLettre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnColoriageLettre.Click
        MFColoriageLettre.Visible = True
    End Sub

    Private Sub BtnColoriageMaison_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnColoriageMaison.Click
        MFColoriageMaison.Visible = True
    End Sub

    ''' <summary>
    ''' The Tete button shows MFColoriageFigure.
    ''' </summary>
    Private Sub BtnColoriageTete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnColoriageTete.Click
        MFColoriageFigure.Visible = True
    End Sub

    ''' <summary>
    ''' The fruit button shows MFCompterCarre.
    ''' </summary>
    Private Sub BtnCompterFruit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCompterFruit.Click
        MFCompterCarre.Visible = True
    End Sub

    Private Sub BtnCompterLettre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCompterLettre.Click
        MFCompterLettre.Visible = True
    End Sub

    ''' <summary>
    ''' Colouring numbers and writing numbers go to two different forms, MFColoriageNombres and
    ''' MFNombres.
    ''' </summary>
    Private Sub BtnColoriageNombres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnColoriageNombres.Click
        MFColoriageNombres.Visible = True
    End Sub

    Private Sub BtnEcritureNombre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEcritureNombre.Click
        MFNombres.Visible = True
    End Sub

    Private Sub BtnAddition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddition.Click
        MFAddition.Visible = True
    End Sub

    Private Sub BtnSoustraction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSoustraction.Click
        MFSoustraction.Visible = True
    End Sub

    ''' <summary>
    ''' The three sound buttons and the three letter buttons below map by their number to
    ''' MFAlphabetSon1 to MFAlphabetSon3 and MFAlphabetLettre1 to MFAlphabetLettre3.
    ''' </summary>
    Private Sub BtnAlphabetSon1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlphabetSon1.Click
        MFAlphabetSon1.Visible = True
    End Sub

    Private Sub BtnAlphabetSon2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlphabetSon2.Click
        MFAlphabetSon2.Visible = True
    End Sub

    Private Sub BtnAlphabetSon3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlphabetSon3.Click
        MFAlphabetSon3.Visible = True
    End Sub

    Private Sub BtnAlphabetLettre1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlphabetLettre1.Click
        MFAlphabetLettre1.Visible = True
    End Sub

    Private Sub BtnAlphabetLettre2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlphabetLettre2.Click
        MFAlphabetLettre2.Visible = True
    End Sub

    Private Sub BtnAlphabetLettre3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlphabetLettre3.Click
        MFAlphabetLettre3.Visible = True
    End Sub

    Private Sub BtnLecturePartie1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLecturePartie1.Click
        MFLecturePartie1.Visible = True
    End Sub

    ''' <summary>
    ''' BtnLecture shows MFLecture, while the part-one button above shows a separate form,
    ''' MFLecturePartie1.
    ''' </summary>
    Private Sub BtnLecture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLecture.Click
        MFLecture.Visible = True
    End Sub

    Private Sub BtnCouleurs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCouleurs.Click
        MFCouleurs.Visible = True
    End Sub

    Private Sub BtnElementIdentique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnElementIdentique.Click
        MFElementIdentique.Visible = True
    End Sub

    Private Sub BtnDevoirMaternelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDevoirMaternelle.Click
        InterfaceDevoirMaternelle.Visible = True
    End Sub

    ''' <summary>
    ''' The objects button shows Recherche.
    ''' </summary>
    Private Sub BtnObjets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnObjets.Click
        Recherche.Visible = True
    End Sub
End Class
