''' <summary>
''' Acts as a menu window: each button click, and each choice in the JeuxMathsMF list, sets Visible
''' to True on another object, which opens one activity (coloring, counting, arithmetic, letters,
''' sounds, reading, syllables or homework). The handlers keep no state and call nothing else, so
''' opening order does not matter. The window itself stays shown, and nothing here hides the objects
''' it opens, so several activities can be visible at once. The list is filled on load, and its
''' positions are read back by number in the selection handler.
''' </summary>
Public Class MAMaternelle

    ''' <summary>
    ''' The list gets a heading entry and two choices. Selecting index 0 raises SelectedIndexChanged
    ''' during load, but neither test in that handler matches, so nothing opens at startup.
    ''' </summary>
    Private Sub MAMaternelle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim TexteJeuxMath As String = "Mathematical plays"
        Dim TexteJeux0 As String = "Figure 0"
        Dim TexteJeux1 As String = "Figure 1"

        ' Entries must stay in this order, because the handler tests positions 1 and 2 rather than
        ' the text. Inserting an entry before them would shift which object each choice opens.
        JeuxMathsMF.Items.AddRange(New Object() {TexteJeuxMath, TexteJeux0, TexteJeux1})
        JeuxMathsMF.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Index 0 (the heading) and -1 (no selection) open nothing. Picking the entry that is already
    ''' selected does not raise this event again, so reopening the same figure needs another entry
    ''' chosen first.
    ''' </summary>
    Private Sub JeuxMathsMF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JeuxMathsMF.SelectedIndexChanged
        ' Two separate If lines rather than ElseIf; one index can match at most one of them, so
        ' the result is the same.
        If JeuxMathsMF.SelectedIndex = 1 Then JeuxMA0.Visible = True
        If JeuxMathsMF.SelectedIndex = 2 Then JeuxMA1.Visible = True
    End Sub

    Private Sub BtnColoriageLettre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnColoriageLettre.Click
        ' Setting Visible on an object that is already shown changes nothing, so repeated clicks
        ' do not open duplicates.
        MAColoriageLettre.Visible = True
    End Sub

    Private Sub BtnColoriageMaison_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnColoriageMaison.Click
        MAColoriageMaison.Visible = True
    End Sub

    Private Sub BtnColoriageNombres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnColoriageNombres.Click
        MAColoriageNombres.Visible = True
    End Sub

    Private Sub BtnColoriageTete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnColoriageTete.Click
        MAColoriageFigure.Visible = True
    End Sub


    Private Sub BtnAnimaux_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FCrisAnimaux.Visible = True
    End Sub

    Private Sub BtnCompterFruit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCompterFruit.Click
        ' The handler name mentions fruit, yet it opens MACompterCarre; the Handles clause, not
        ' the name, ties it to BtnCompterFruit.
        MACompterCarre.Visible = True
    End Sub

    Private Sub BtnCompterLettre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCompterLettre.Click
        MACompterLettre.Visible = True
    End Sub

    Private Sub BtnAddition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddition.Click
        MAAddition.Visible = True
    End Sub

    Private Sub BtnSoustraction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSoustraction.Click
        MASoustraction.Visible = True
    End Sub

    Private Sub BtnAlphabetLettre1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlphabetLettre1.Click
        MAAlphabetLettre1.Visible = True
    End Sub

    Private Sub BtnAlphabetLettre2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlphabetLettre2.Click
        MAAlphabetLettre2.Visible = True
    End Sub

    Private Sub BtnAlphabetLettre3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlphabetLettre3.Click
        MAAlphabetLettre3.Visible = True
    End Sub


    Private Sub BtnAlphabetSon1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlphabetSon1.Click
        MAAlphabetSon1.Visible = True
    End Sub

    Private Sub BtnAlphabetSon2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlphabetSon2.Click
        MAAlphabetSon2.Visible = True
    End Sub

    Private Sub BtnAlphabetSon3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlphabetSon3.Click
        MAAlphabetSon3.Visible = True
    End Sub


    Private Sub BtnLecturePartie1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLecturePartie1.Click
        MALecturePartie1.Visible = True
    End Sub
    Private Sub BtnEcritureNombre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEcritureNombre.Click
        MANombres.Visible = True
    End Sub
    Private Sub BtnSyllabeB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSyllabeBF.Click
        ' The method name ends in B while the Handles clause binds BtnSyllabeBF, so the clause is
        ' what decides which click reaches it.
        MASyllabeAF.Visible = True
    End Sub
    Private Sub BtnSyllabeC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MASyllabeGL.Visible = True
    End Sub
    Private Sub BtnSyllabeG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSyllabeGL.Click
        MASyllabeGL.Visible = True
    End Sub
    Private Sub BtnSyllabem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSyllabeM.Click
        MASyllabeMT.Visible = True
    End Sub

    Private Sub BtnSyllabev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSyllabeV.Click
        MASyllabeVZ.Visible = True
    End Sub

    Private Sub BtnDevoirNursery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDevoirNursery.Click
        ' Same pattern as the rest: each button click only sets one object's Visible to True,
        ' passing no data and reading nothing back.
        InterfaceDevoirNursery.Visible = True
    End Sub
End Class
