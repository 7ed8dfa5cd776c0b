' Shows facts about seven departments in the Littoral and Sud-Ouest regions. Each handler fires
' when its checkbox changes, fills Info1, Info2 and Info3 with the region, the chief town and the
' arrondissement list, and hides Masquer2 and DepartCamerCacher. No handler reads the Checked
' value, so checking or clearing a box has the same effect. The labels show the department whose
' checkbox changed last.
Partial Public Class DepartementCamerounRecherche
    Inherits System.Windows.Forms.Form

    Private Sub ChkKupeManenguba_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkKupeManenguba.CheckedChanged
        ' Masquer2 is hidden before the labels are filled, and DepartCamerCacher after them; each
        ' handler repeats this order.
        Me.Masquer2.Visible = False
        Me.Info1.Text = "Région : Sud-Ouest"
        Me.Info2.Text = "Chef-lieu : BANGEM"
        ' The number after "Arrondissements" is typed by hand and must match the names that
        ' follow: here 3 names are listed after the count 3.
        Me.Info3.Text = "Arrondissements 3 : BANGEM, NGUTI, TOMBEL"
        Me.DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMeme_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkMeme.CheckedChanged
        Me.Masquer2.Visible = False
        Me.Info1.Text = "Région : Sud-Ouest"
        Me.Info2.Text = "Chef-lieu : KUMBA"
        Me.Info3.Text = "Arrondissements 5 : KONYE, KUMBA IER, KUMBA IIE, KUMBA IIIE, MBONGET"
        Me.DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkFako_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkFako.CheckedChanged
        Me.Masquer2.Visible = False
        Me.Info1.Text = "Région : Sud-Ouest"
        Me.Info2.Text = "Chef-lieu : LIMBE"
        Me.Info3.Text = "Arrondissements 7 : BUEA, LIMBE IER, LIMBE IIE, LIMBE IIIE, MUYUKA, TIKO, WEST COAST"
        Me.DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkMoungo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkMoungo.CheckedChanged
        Me.Masquer2.Visible = False
        Me.Info1.Text = "Région : Littoral"
        Me.Info2.Text = "Chef-lieu : NKONGSAMBA"
        ' This is the longest list, with 13 names after the count 13, so recount the names
        ' whenever one is added or removed.
        Me.Info3.Text = "Arrondissements 13 : BARE, BONALEA, DIBOMBARI, EBONE, LOUM, MANJO, MBANGA, MELONG, MOMBO, NKONGSAMBA IER, NKONGSAMBA IIE, NKONGSAMBA IIIE, PENJA"
        Me.DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkNkam_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkNkam.CheckedChanged
        Me.Masquer2.Visible = False
        Me.Info1.Text = "Région : Littoral"
        Me.Info2.Text = "Chef-lieu : YABASSI"
        Me.Info3.Text = "Arrondissements 4 : NDOBIAN, NKONDJOCK, YABASSI, YINGUI"
        Me.DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkWouri_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkWouri.CheckedChanged
        Me.Masquer2.Visible = False
        Me.Info1.Text = "Région : Littoral"
        Me.Info2.Text = "Chef-lieu : DOUALA"
        ' The sixth arrondissement carries its second name in parentheses, so split on commas
        ' rather than spaces to count the names.
        Me.Info3.Text = "Arrondissements 6 : DOUALA IER, DOUALA IIE, DOUALA IIIE, DOUALA IVE, DOUALA VE, DOUALA VIE (MANOKA)"
        Me.DepartCamerCacher.Visible = False
    End Sub

    Private Sub ChkSanagaMaritime_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkSanagaMaritime.CheckedChanged
        Me.Masquer2.Visible = False
        Me.Info1.Text = "Région : Littoral"
        Me.Info2.Text = "Chef-lieu : EDEA"
        Me.Info3.Text = "Arrondissements 11 : DIBAMBA, DIZANGUE, EDEA IER, EDEA IIE, MASSOCK, MOUANKO, NDOM, NGAMBE, NGWEI, NYANON, POUMA"
        Me.DepartCamerCacher.Visible = False
    End Sub

End Class
