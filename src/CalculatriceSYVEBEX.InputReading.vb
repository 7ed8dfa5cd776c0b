Partial Public Class CalculatriceSYVEBEX
    Inherits System.Windows.Forms.Form

    Private Sub BtnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnValider.Click
        ' The button is enabled before any conversion. Index 0 and indices above 27 store nothing.
        BtnReponse.Enabled = True
        If Choix.SelectedIndex = 1 Then
            ' A negative coefficient is shown as " - " plus its absolute value, so -3 gives " - 3"
            ' and the line reads "2x - 3y + 4 = 0".
            If Val(Nbre2.Text) < 0 Then : n2 = " - " & -Val(Nbre2.Text) : Else : n2 = " + " & Val(Nbre2.Text) : End If
            If Val(Nbre3.Text) < 0 Then : n3 = " - " & -Val(Nbre3.Text) : Else : n3 = " + " & Val(Nbre3.Text) : End If
            If Val(Nbre4.Text) < 0 Then : n4 = " - " & -Val(Nbre4.Text) : Else : n4 = " + " & Val(Nbre4.Text) : End If
            If Val(Nbre5.Text) < 0 Then : n5 = " - " & -Val(Nbre5.Text) : Else : n5 = " + " & Val(Nbre5.Text) : End If
            If Val(Nbre6.Text) < 0 Then : n6 = " - " & -Val(Nbre6.Text) : Else : n6 = " + " & Val(Nbre6.Text) : End If
            ' Val reads the period as the decimal point, as Load asks, like the display above, and
            ' gives 0 for text that is not a number, like the other topics.
            a = Val(Nbre1.Text) : b = Val(Nbre2.Text) : c = Val(Nbre3.Text) 'conversion des textes en nombres réels
            a1 = Val(Nbre4.Text) : b1 = Val(Nbre5.Text) : c1 = Val(Nbre6.Text)
            ' The first coefficient is printed as is, keeping its own minus sign.
            S1.Text = a & "x" & n2 & "y" & n3 & " = 0" 'creation du systeme pour afficher
            S2.Text = a1 & "x" & n5 & "y" & n6 & " = 0"
        End If
        If Choix.SelectedIndex = 2 Then
            ' Val returns 0 for empty text and stops at the first character it cannot read.
            bc = Val(Nbre1.Text) : ac = Val(Nbre2.Text)
            ab = Val(Nbre3.Text) : ad = Val(Nbre4.Text)
        End If
        If Choix.SelectedIndex = 3 Then
            ac = Val(Nbre1.Text)
            mn = Val(Nbre2.Text)
            bc = Val(Nbre3.Text)
            bn = Val(Nbre4.Text)
            ba = Val(Nbre5.Text)
            bm = Val(Nbre6.Text)
        End If
        If Choix.SelectedIndex = 4 Then
            a = Val(Nbre1.Text) : b = Val(Nbre2.Text)
        End If
        If Choix.SelectedIndex = 5 Then
            a = Val(Nbre1.Text) : b = Val(Nbre2.Text)
        End If
        If Choix.SelectedIndex = 6 Then
            a = Val(Nbre1.Text) : b = Val(Nbre2.Text)
        End If
        If Choix.SelectedIndex = 7 Then
            a = Val(Nbre1.Text) : b = Val(Nbre2.Text)
        End If
        If Choix.SelectedIndex = 8 Then
            ' Val reads the text as a number for this comparison, giving 0 when the text is
            ' empty or not numeric. Zero and negatives get no added "+", so "5" gives "+5" and
            ' "-5" stays "-5".
            If Val(Nbre1.Text) > 0 Then : n1 = "+" & Val(Nbre1.Text) : a = Val(Nbre1.Text) : Else : n1 = Val(Nbre1.Text) : a = Val(Nbre1.Text) : End If
            If Val(Nbre2.Text) > 0 Then : n2 = "+" & Val(Nbre2.Text) : b = Val(Nbre2.Text) : Else : n2 = Val(Nbre2.Text) : b = Val(Nbre2.Text) : End If
        End If
        If Choix.SelectedIndex = 9 Then
            a = Val(Nbre1.Text) : b = Val(Nbre2.Text)
        End If
        If Choix.SelectedIndex = 10 Then
            a = Val(Nbre1.Text)
            b = Val(Nbre2.Text)
            c = Val(Nbre3.Text)
            d = Val(Nbre4.Text)

        End If
        If Choix.SelectedIndex = 11 Then
            a = Val(Nbre1.Text)
            b = Val(Nbre2.Text)
            c = Val(Nbre3.Text)
            d = Val(Nbre4.Text)
        End If
        If Choix.SelectedIndex = 12 Then
            F1 = Val(Entree1.Text)
            F2 = Val(Nbre1.Text)
            F3 = Val(Entree2.Text)
            F4 = Val(Nbre2.Text)

        End If
        If Choix.SelectedIndex = 13 Then
            a = Val(Nbre1.Text)
            b = Val(Nbre2.Text)
            c = Val(Nbre3.Text)
            d = Val(Nbre4.Text)
        End If
        If Choix.SelectedIndex = 14 Or Choix.SelectedIndex = 15 Or Choix.SelectedIndex = 16 Or Choix.SelectedIndex = 17 Or Choix.SelectedIndex = 18 Or Choix.SelectedIndex = 19 Or Choix.SelectedIndex = 20 Or Choix.SelectedIndex = 21 Or Choix.SelectedIndex = 22 Or Choix.SelectedIndex = 23 Or Choix.SelectedIndex = 24 Or Choix.SelectedIndex = 25 Or Choix.SelectedIndex = 26 Or Choix.SelectedIndex = 27 Then
            a = Val(Nbre1.Text)
            b = Val(Nbre2.Text)
            c = Val(Nbre3.Text)
            d = Val(Nbre4.Text)
        End If
    End Sub

End Class
