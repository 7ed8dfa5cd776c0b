''' <summary>
''' Works as a menu form that hands control to another form. Each of its six buttons shows one of
''' three target forms and then hides this one. Two buttons lead to each target: the Maternelle and
''' Nursery buttons open ControleDevoirMaternelle, the Primaire and Primary buttons open
''' ControleDevoirPrimaire, and the Cycle1 and F1F5 buttons open ControleDevoirCycle1.
''' </summary>
Public Class InterfaceControleDevoir

    Private Sub InterfaceControleDevoir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BtnControleDevoirMaternelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnControleDevoirMaternelle.Click
        ' The target is shown before this form is hidden, so some form stays visible throughout
        ' the switch.
        ControleDevoirMaternelle.Visible = True
        Me.Visible = False
    End Sub

    Private Sub BtnControleDevoirPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnControleDevoirPrimaire.Click
        ControleDevoirPrimaire.Visible = True
        Me.Visible = False
    End Sub


    ''' <summary>
    ''' This handler repeats the Maternelle one, so a change to that navigation must be made in
    ''' both.
    ''' </summary>
    Private Sub BtnDevoirNursery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDevoirNursery.Click
        ControleDevoirMaternelle.Visible = True
        Me.Visible = False

    End Sub

    Private Sub BtnDevoirPrimary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDevoirPrimary.Click
        ControleDevoirPrimaire.Visible = True
        Me.Visible = False

    End Sub

    Private Sub BtnDevoirCycle1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDevoirCycle1.Click
        ControleDevoirCycle1.Visible = True
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' This handler repeats the Cycle1 one, so a change to that navigation must be made in both.
    ''' </summary>
    Private Sub BtnDevoirF1F5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDevoirF1F5.Click
        ControleDevoirCycle1.Visible = True
        Me.Visible = False
    End Sub
End Class
