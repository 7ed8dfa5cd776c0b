''' <summary>
''' Menu of educational games in which six combo boxes each open a game by the entry picked. Load
''' fills every combo with a heading entry at index 0, followed by its games, and selects that
''' heading, so nothing opens at start. Each SelectedIndexChanged handler then maps indexes 1 and up
''' to one game form, which it makes visible. The list order in Load and the index numbers in the
''' handlers must stay in step.
''' </summary>
Public Class InterfaceJeuxEducatifs

    Private Sub InterfaceJeuxEducatifs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Index 0 is the heading. Setting SelectedIndex to 0 below raises SelectedIndexChanged,
        ' which has no case for 0.
        ChercherMot.Items.AddRange(New Object() {"Chercher le mot", "Niveau 1", "Niveau 2", "Niveau 3"})
        ChercherMot.SelectedIndex = 0
        Intrus.Items.AddRange(New Object() {"Qui est l'intrus ?", "Clique sur l'intrus", "Ecris l'intrus", "Le nombre intrus"})
        Intrus.SelectedIndex = 0
        QuiManque.Items.AddRange(New Object() {"Qui manque ?", "Niveau 1", "Niveau 2"})
        QuiManque.SelectedIndex = 0
        CliqueImage.Items.AddRange(New Object() {"Clique sur l'image", "Click on me", "Clique sur moi", "Clique sur la bonne image"})
        CliqueImage.SelectedIndex = 0
        Morale.Items.AddRange(New Object() {"Jeux de moralité", "Les images", "Les réponses"})
        Morale.SelectedIndex = 0
        JeuxVoiture.Items.AddRange(New Object() {"Jeux voiture", "Niveau 1", "Niveau 2", "Niveau 3"})
        JeuxVoiture.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' The combo keeps the picked entry, and SelectedIndexChanged fires only when the index
    ''' changes, so choosing the same game twice in a row does not show it again.
    ''' </summary>
    Private Sub ChercherMot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChercherMot.SelectedIndexChanged
        If ChercherMot.SelectedIndex = 1 Then JeuxChercherMot1.Visible = True
        If ChercherMot.SelectedIndex = 2 Then JeuxChercherMot2.Visible = True
        If ChercherMot.SelectedIndex = 3 Then JeuxChercherMot3.Visible = True
    End Sub

    Private Sub Intrus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Intrus.SelectedIndexChanged
        If Intrus.SelectedIndex = 1 Then JeuxCliqueIntrus1.Visible = True
        If Intrus.SelectedIndex = 2 Then JeuxEcrisIntrus1.Visible = True
        ' Index 3, the number entry, shows JeuxEcrisIntrus22.
        If Intrus.SelectedIndex = 3 Then JeuxEcrisIntrus22.Visible = True
    End Sub

    Private Sub QuiManque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuiManque.SelectedIndexChanged
        If QuiManque.SelectedIndex = 1 Then JeuxQuiManque1.Visible = True
        If QuiManque.SelectedIndex = 2 Then JeuxQuiManque2.Visible = True
    End Sub

    Private Sub CliqueImage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CliqueImage.SelectedIndexChanged
        If CliqueImage.SelectedIndex = 1 Then JeuxClickOnMe1.Visible = True
        If CliqueImage.SelectedIndex = 2 Then JeuxCliqueImage1.Visible = True
        If CliqueImage.SelectedIndex = 3 Then JeuxCliqueImage2.Visible = True
    End Sub

    Private Sub Morale_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Morale.SelectedIndexChanged
        If Morale.SelectedIndex = 1 Then JeuxMorale1.Visible = True
        If Morale.SelectedIndex = 2 Then JeuxMorale2.Visible = True
    End Sub

    ''' <summary>
    ''' Levels 1 to 3 map to JeuxVoitureN1 to JeuxVoitureN3, and any other index, including the
    ''' heading, does nothing.
    ''' </summary>
    Private Sub JeuxVoiture_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JeuxVoiture.SelectedIndexChanged
        If JeuxVoiture.SelectedIndex = 1 Then JeuxVoitureN1.Visible = True
        If JeuxVoiture.SelectedIndex = 2 Then JeuxVoitureN2.Visible = True
        If JeuxVoiture.SelectedIndex = 3 Then JeuxVoitureN3.Visible = True
    End Sub
End Class
