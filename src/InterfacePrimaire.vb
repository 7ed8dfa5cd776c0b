''' <summary>
''' French-language primary menu with three combo boxes for French, mathematics and culture, plus
''' buttons for the Cep forms and InterfaceDevoirPrimaire. Load fills each combo with a heading at
''' index 0 and selects it, and each handler shows one form for indexes 1 and up. Items and cases go
''' in the same order, so a new entry must be added at the same position in both.
''' </summary>
Public Class InterfacePrimaire

    Private Sub InterfacePrimaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FrancaisPF.Items.AddRange(New Object() {"Français", "Les antonymes", "Les synonymes", "Les homonymes", "Masculin et féminin", "On ne dit pas", "L'auxiliaire être", "Puzzle de conjugaison"})
        ' Selecting the heading raises SelectedIndexChanged with index 0, for which no case
        ' exists, so no form opens at load.
        FrancaisPF.SelectedIndex = 0
        Maths_Primaire.Items.AddRange(New Object() {"Mathématiques", "L'addition", "La soustraction", "Le commerce", "Les droites", "Les nombres pairs", "Les nombres impairs", "Puzzle des racines carrées"})
        Maths_Primaire.SelectedIndex = 0
        CulturePF.Items.AddRange(New Object() {"Culture", "Culture générale", "Les animaux", "TIC"})
        CulturePF.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' For example, picking "L'auxiliaire être", index 6, shows JeuxPFEtre; picking it again right
    ''' away does not, because the index has not changed.
    ''' </summary>
    Private Sub FrancaisPF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrancaisPF.SelectedIndexChanged
        If FrancaisPF.SelectedIndex = 1 Then PFAntonyme.Visible = True
        If FrancaisPF.SelectedIndex = 2 Then PFSynonyme.Visible = True
        If FrancaisPF.SelectedIndex = 3 Then PFHomonyme.Visible = True
        If FrancaisPF.SelectedIndex = 4 Then PFMasculinFeminin.Visible = True
        If FrancaisPF.SelectedIndex = 5 Then PFOnNeDitPas.Visible = True
        If FrancaisPF.SelectedIndex = 6 Then JeuxPFEtre.Visible = True
        If FrancaisPF.SelectedIndex = 7 Then PuzzelConjugaison.Visible = True
    End Sub

    ''' <summary>
    ''' Index 7, the square-roots puzzle, shows PuzzelRacineCarre, and indexes 1 to 6 show the
    ''' JeuxPF forms in list order.
    ''' </summary>
    Private Sub Maths_Primaire_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maths_Primaire.SelectedIndexChanged
        If Maths_Primaire.SelectedIndex = 1 Then JeuxPFAddition.Visible = True
        If Maths_Primaire.SelectedIndex = 2 Then JeuxPFSoustraction.Visible = True
        If Maths_Primaire.SelectedIndex = 3 Then JeuxPFCommerce.Visible = True
        If Maths_Primaire.SelectedIndex = 4 Then JeuxPFDroite.Visible = True
        If Maths_Primaire.SelectedIndex = 5 Then JeuxPFNbrePair.Visible = True
        If Maths_Primaire.SelectedIndex = 6 Then JeuxPFNbreImpair.Visible = True
        If Maths_Primaire.SelectedIndex = 7 Then PuzzelRacineCarre.Visible = True
    End Sub

    ''' <summary>
    ''' Index 3 (TIC) shows PFTic.
    ''' </summary>
    Private Sub CulturePF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CulturePF.SelectedIndexChanged
        If CulturePF.SelectedIndex = 1 Then PFCultureGenerale.Visible = True
        If CulturePF.SelectedIndex = 2 Then PFAnimaux.Visible = True
        If CulturePF.SelectedIndex = 3 Then PFTic.Visible = True
    End Sub

    ''' <summary>
    ''' Each of these buttons shows one form and shares no state with the others, so they work in
    ''' any order.
    ''' </summary>
    Private Sub BtnCepCultureGenerale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCepCultureGenerale.Click
        CepCultureGenerale.Visible = True
    End Sub

    Private Sub BtnCepMathematique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCepMathematique.Click
        CepMathematique.Visible = True
    End Sub

    Private Sub BtnCepTIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCepTIC.Click
        CepTIC.Visible = True
    End Sub

    Private Sub BtnPrepaCep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrepaCep.Click
        PrepaCep.Visible = True
    End Sub

    Private Sub BtnDevoirPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDevoirPrimaire.Click
        InterfaceDevoirPrimaire.Visible = True
    End Sub
End Class
