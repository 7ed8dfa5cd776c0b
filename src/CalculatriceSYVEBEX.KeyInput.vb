' Enables or disables the calculator's validate button and filters keystrokes according to the
' operation chosen in Choix and, for many operations, the sub-choice in ValeurACalculer. Every
' text change in the Nbre and Entree boxes reruns one rule set that decides whether the boxes that
' operation needs hold enough text to turn BtnValider on. Several KeyPress handlers, some attached
' to the same box, let through only characters in DesChiffres plus backspace for particular
' selections. A help button shows a sign rule for two sub-choices of operation 8, and the clear
' button empties the Nbre boxes, which reruns the enable rules through TextChanged.
Partial Public Class CalculatriceSYVEBEX
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves all nine input boxes, so typing in any of them re-evaluates the whole
    ''' form. The blocks test different Choix indices, so at most one applies. When Choix is 0 or
    ''' above 27, or ValeurACalculer holds an index a block does not list, BtnValider keeps whatever
    ''' state it already had.
    ''' </summary>
    Private Sub Nbre1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nbre1.TextChanged, Nbre2.TextChanged, Nbre3.TextChanged, Nbre4.TextChanged, Nbre5.TextChanged, Nbre6.TextChanged, Entree2.TextChanged, Entree1.TextChanged, Nbre7.TextChanged
        If Choix.SelectedIndex = 1 Then
            ' Operation 1 needs all six boxes, so leaving only Nbre6 blank is enough to disable
            ' the button.
            If Nbre1.Text = "" Or Nbre2.Text = "" Or Nbre3.Text = "" Or Nbre4.Text = "" Or Nbre5.Text = "" Or Nbre6.Text = "" Then
                BtnValider.Enabled = False
            Else
                BtnValider.Enabled = True
            End If
        End If
        If Choix.SelectedIndex = 2 Then
            ' These tests are joined with And, so the button goes off only when all four boxes are
            ' empty; text in Nbre3 alone enables it.
            If Nbre1.Text = "" And Nbre2.Text = "" And Nbre3.Text = "" And Nbre4.Text = "" Then
                BtnValider.Enabled = False
            Else
                BtnValider.Enabled = True
            End If
        End If
        If Choix.SelectedIndex = 3 Then
            ' This is the same all-empty rule over six boxes; no block ever consults Nbre7.
            If Nbre1.Text = "" And Nbre2.Text = "" And Nbre3.Text = "" And Nbre4.Text = "" And Nbre5.Text = "" And Nbre6.Text = "" Then
                BtnValider.Enabled = False
            Else
                BtnValider.Enabled = True
            End If
        End If
        If Choix.SelectedIndex = 4 Or Choix.SelectedIndex = 5 Or Choix.SelectedIndex = 6 Or Choix.SelectedIndex = 7 Or Choix.SelectedIndex = 8 Then
            ' Operations 4 through 8 need both of their two boxes filled.
            If Nbre1.Text = "" Or Nbre2.Text = "" Then
                BtnValider.Enabled = False
            Else
                BtnValider.Enabled = True
            End If
        End If
        If Choix.SelectedIndex = 9 Then
            ' For operation 9 the boxes checked depend on ValeurACalculer: sub-choice 1 needs
            ' Nbre1, and sub-choice 2 needs at least one of two boxes.
            If ValeurACalculer.SelectedIndex = 1 Then
                If Nbre1.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
            If ValeurACalculer.SelectedIndex = 2 Then
                If Nbre1.Text = "" And Nbre2.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
        End If

        If Choix.SelectedIndex = 10 Then
            ' Sub-choices 1, 2 and 6 share one rule that leaves the button enabled when either of
            ' the first two boxes has text.
            If ValeurACalculer.SelectedIndex = 1 Or ValeurACalculer.SelectedIndex = 2 Or ValeurACalculer.SelectedIndex = 6 Then
                If Nbre1.Text = "" And Nbre2.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
            If ValeurACalculer.SelectedIndex = 3 Then
                If Nbre1.Text = "" And Nbre2.Text = "" And Nbre3.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
            If ValeurACalculer.SelectedIndex = 4 Or ValeurACalculer.SelectedIndex = 5 Then
                If Nbre1.Text = "" And Nbre2.Text = "" And Nbre3.Text = "" And Nbre4.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
        End If
        If Choix.SelectedIndex = 11 Then
            ' Operation 11 groups its sixteen sub-choices in fours, and each group checks one more
            ' box than the one before, from one box up to four.
            If ValeurACalculer.SelectedIndex = 1 Or ValeurACalculer.SelectedIndex = 2 Or ValeurACalculer.SelectedIndex = 3 Or ValeurACalculer.SelectedIndex = 4 Then
                If Nbre1.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
            If ValeurACalculer.SelectedIndex = 5 Or ValeurACalculer.SelectedIndex = 6 Or ValeurACalculer.SelectedIndex = 7 Or ValeurACalculer.SelectedIndex = 8 Then
                If Nbre1.Text = "" And Nbre2.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
            If ValeurACalculer.SelectedIndex = 9 Or ValeurACalculer.SelectedIndex = 10 Or ValeurACalculer.SelectedIndex = 11 Or ValeurACalculer.SelectedIndex = 12 Then
                If Nbre1.Text = "" And Nbre2.Text = "" And Nbre3.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
            If ValeurACalculer.SelectedIndex = 13 Or ValeurACalculer.SelectedIndex = 14 Or ValeurACalculer.SelectedIndex = 15 Or ValeurACalculer.SelectedIndex = 16 Then
                If Nbre1.Text = "" And Nbre2.Text = "" And Nbre3.Text = "" And Nbre4.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
        End If
        If Choix.SelectedIndex = 12 Then
            If ValeurACalculer.SelectedIndex = 1 Then
                ' The text is compared as a string, so "0" disables the button while "00" does
                ' not. Entree1 must also be filled.
                If Nbre1.Text = "0" Or Nbre1.Text = "" Or Entree1.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
            If ValeurACalculer.SelectedIndex = 2 Or ValeurACalculer.SelectedIndex = 3 Or ValeurACalculer.SelectedIndex = 4 Or ValeurACalculer.SelectedIndex = 5 Or ValeurACalculer.SelectedIndex = 6 Then
                If Nbre1.Text = "0" Or Nbre2.Text = "0" Or Nbre1.Text = "" Or Nbre2.Text = "" Or Entree1.Text = "" Or Entree2.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
            ' Sub-choice 7 tests only for the literal text "0" in Nbre1, Nbre2 and Entree2.
            If ValeurACalculer.SelectedIndex = 7 Then
                If Nbre1.Text = "0" Or Nbre2.Text = "0" Or Entree2.Text = "0" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
        End If
        If Choix.SelectedIndex = 13 Then
            If ValeurACalculer.SelectedIndex = 1 Then
                If Nbre1.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
            If ValeurACalculer.SelectedIndex = 2 Or ValeurACalculer.SelectedIndex = 3 Or ValeurACalculer.SelectedIndex = 4 Or ValeurACalculer.SelectedIndex = 5 Or ValeurACalculer.SelectedIndex = 6 Or ValeurACalculer.SelectedIndex = 7 Then
                If Nbre1.Text = "" And Nbre2.Text = "" And Nbre3.Text = "" And Nbre4.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
            If ValeurACalculer.SelectedIndex = 8 Then
                ' Sub-choice 8 applies the same four-box all-empty test as sub-choices 2 through
                ' 7.
                If Nbre1.Text = "" And Nbre2.Text = "" And Nbre3.Text = "" And Nbre4.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
            If ValeurACalculer.SelectedIndex = 9 Then
                If Nbre1.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
        End If
        If Choix.SelectedIndex = 14 Then
            ' Operation 14 uses a single all-empty test over four boxes for sub-choices 1 to 5.
            If ValeurACalculer.SelectedIndex = 1 Or ValeurACalculer.SelectedIndex = 2 Or ValeurACalculer.SelectedIndex = 3 Or ValeurACalculer.SelectedIndex = 4 Or ValeurACalculer.SelectedIndex = 5 Then
                If Nbre1.Text = "" And Nbre2.Text = "" And Nbre3.Text = "" And Nbre4.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
        End If

        ' Operations 15 through 27 share one rule: for sub-choices 1 to 6 the button stays enabled
        ' as long as any of the first four boxes holds text.
        If Choix.SelectedIndex = 15 Or Choix.SelectedIndex = 16 Or Choix.SelectedIndex = 17 Or Choix.SelectedIndex = 18 Or Choix.SelectedIndex = 19 Or Choix.SelectedIndex = 20 Or Choix.SelectedIndex = 21 Or Choix.SelectedIndex = 22 Or Choix.SelectedIndex = 23 Or Choix.SelectedIndex = 24 Or Choix.SelectedIndex = 25 Or Choix.SelectedIndex = 26 Or Choix.SelectedIndex = 27 Then
            If ValeurACalculer.SelectedIndex = 1 Or ValeurACalculer.SelectedIndex = 2 Or ValeurACalculer.SelectedIndex = 3 Or ValeurACalculer.SelectedIndex = 4 Or ValeurACalculer.SelectedIndex = 5 Or ValeurACalculer.SelectedIndex = 6 Then
                If Nbre1.Text = "" And Nbre2.Text = "" And Nbre3.Text = "" And Nbre4.Text = "" Then
                    BtnValider.Enabled = False
                Else
                    BtnValider.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' For operations 2 and 4 to 7, Nbre1 and Nbre2 accept only characters in DesChiffres. Setting
    ''' e.Handled to True stops the TextBox from inserting the key, and Asc 8 is backspace, which is
    ''' let through so the user can still delete.
    ''' </summary>
    Private Sub Nbre1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Nbre1.KeyPress, Nbre2.KeyPress
        If Choix.SelectedIndex = 2 Or Choix.SelectedIndex = 4 Or Choix.SelectedIndex = 5 Or Choix.SelectedIndex = 6 Or Choix.SelectedIndex = 7 Then

            If Not (DesChiffres.Contains(e.KeyChar) Or Asc(e.KeyChar) = 8) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Nbre1 and Nbre2 also have other KeyPress handlers, so one key can pass through several of
    ''' them. Each handler only ever sets Handled to True, so the key is refused if any handler
    ''' rejects it, whatever order they run in.
    ''' </summary>
    Private Sub Nbre2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Nbre1.KeyPress, Nbre2.KeyPress, Entree1.KeyPress, Entree2.KeyPress
        If Choix.SelectedIndex = 12 Then
            If Not (DesChiffres.Contains(e.KeyChar) Or Asc(e.KeyChar) = 8) Then
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Nbre3 is filtered only for sub-choices 3 to 5 of operation 13.
    ''' </summary>
    Private Sub Nbre3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Nbre3.KeyPress
        If Choix.SelectedIndex = 13 And (ValeurACalculer.SelectedIndex = 3 Or ValeurACalculer.SelectedIndex = 4 Or ValeurACalculer.SelectedIndex = 5) Then
            If Not (DesChiffres.Contains(e.KeyChar) Or Asc(e.KeyChar) = 8) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler is also attached to Nbre2, and it filters both boxes for sub-choices 1 through
    ''' 8 of operation 13.
    ''' </summary>
    Private Sub Nbre4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Nbre2.KeyPress, Nbre4.KeyPress
        If Choix.SelectedIndex = 13 And (ValeurACalculer.SelectedIndex = 3 Or ValeurACalculer.SelectedIndex = 1 Or ValeurACalculer.SelectedIndex = 2 Or ValeurACalculer.SelectedIndex = 3 Or ValeurACalculer.SelectedIndex = 4 Or ValeurACalculer.SelectedIndex = 5 Or ValeurACalculer.SelectedIndex = 6 Or ValeurACalculer.SelectedIndex = 7 Or ValeurACalculer.SelectedIndex = 8) Then
            If Not (DesChiffres.Contains(e.KeyChar) Or Asc(e.KeyChar) = 8) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is a third handler on Nbre1, active only for sub-choice 9 of operation 13.
    ''' </summary>
    Private Sub Nbre5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Nbre1.KeyPress
        If Choix.SelectedIndex = 13 And ValeurACalculer.SelectedIndex = 9 Then
            If Not (DesChiffres.Contains(e.KeyChar) Or Asc(e.KeyChar) = 8) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Help exists only for sub-choices 1 and 2 of operation 8. Each shows the rule for adding two
    ''' signed numbers with a worked example, and for any other selection the click does nothing.
    ''' </summary>
    Private Sub BtnAide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAide.Click
        If Choix.SelectedIndex = 8 And ValeurACalculer.SelectedIndex = 1 Then
            MsgBox("Pour additionner deux nombres ayant le même signe, on conserve leur signe et on les additionne. Exemple : (+3) + (+5) = (+8) ;  (-3) + (-5) = (-8)")
        End If
        If Choix.SelectedIndex = 8 And ValeurACalculer.SelectedIndex = 2 Then
            MsgBox("Pour additionner deux nombres de signe contraire, on conserve le signe du plus grand puis on soustrait le plus petit au plus grand.  Exemple : (+3) + (-5) = (-2) ,  (-3) + (+5) = (+2) ")
        End If
    End Sub

    ''' <summary>
    ''' Only the Nbre boxes are cleared, so Entree1 and Entree2 keep their text. Each assignment
    ''' that changes a box raises TextChanged, so BtnValider is re-evaluated against the emptied
    ''' boxes.
    ''' </summary>
    Private Sub BtnEffacer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEffacer.Click
        Nbre1.Text = ""
        Nbre2.Text = ""
        Nbre3.Text = ""
        Nbre4.Text = ""
        Nbre5.Text = ""
        Nbre6.Text = ""
        Nbre7.Text = ""
        ImageFormule.Visible = False
    End Sub
End Class
