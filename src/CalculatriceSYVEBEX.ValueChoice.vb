Partial Public Class CalculatriceSYVEBEX
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Handles clause ties this method only to ValeurACalculer's change event, so changing
    ''' Choix alone does not rerun it. Every layout below is keyed on item positions in both lists.
    ''' Inserting or reordering an item in either list moves that item onto another item's layout.
    ''' With SelectedIndex at -1 no block matches and only the clearing runs.
    ''' </summary>
    Private Sub ValeurACalculer_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ValeurACalculer.SelectedIndexChanged
        ' Clearing happens before any box is enabled or disabled, and it clears every box whatever
        ' its state. A box disabled below is therefore also empty, and no value typed for the
        ' previous formula survives. Nbre7 is cleared here but is never enabled or disabled in
        ' this handler.
        Nbre1.Text = ""
        Nbre2.Text = ""
        Nbre3.Text = ""
        Nbre4.Text = ""
        Nbre5.Text = ""
        Nbre6.Text = ""
        ' Every layout block below writes an empty Entree7 label, and every assignment to
        ' Nbre7.Enabled in the topic handler sets it to False. Together with this clearing, Nbre7
        ' stays empty, and no layout in this handler gives it a label.
        Nbre7.Text = ""
        ' Both results are cleared as well, so an old answer never sits next to inputs for a
        ' different formula.
        Reponse.Text = ""
        ' The topic handler shows Reponse2 for every topic except Choix 1. Without this line, an
        ' answer left in it would stay on screen next to the inputs of the newly chosen formula.
        Reponse2.Text = ""
        ' Both formula images are hidden on every change, whatever the new selection is.
        ImageFormule.Visible = False
        ' No block below tests Choix 1 or Choix 4 to 8. A change of ValeurACalculer under those
        ' topics therefore does nothing beyond the clearing and hiding above. This holds even for
        ' Choix 7 and 8, whose list the topic handler fills with real items.
        ImageFormule2.Visible = False

        ' For Choix 2 only Nbre1 to Nbre4 are switched, and no Entree label is written. Nbre5,
        ' Nbre6 and every label keep what the previous selection gave them. Index 0 disables all
        ' four boxes, and an index above 10 changes nothing.
        If Choix.SelectedIndex = 2 And ValeurACalculer.SelectedIndex = 0 Then
            ' The four boxes keep the labels the topic handler wrote for Choix 2: BC, AC, AB and
            ' AD for Nbre1 to Nbre4. Selecting the prompt item locks all four, so nothing can be
            ' typed until one of the ten real targets is chosen.
            Nbre1.Enabled = False
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
        Else
            ' Index 1 is BC, the first item after the prompt. Its own box Nbre1 is locked, and the
            ' sides AC and AB in Nbre2 and Nbre3 are opened. Across this chain only three two-box
            ' pairs occur: BC with AC, BC with AB, and AC with AB. There is also one three-box
            ' case, for AD, so several items share a layout.
            If Choix.SelectedIndex = 2 And ValeurACalculer.SelectedIndex = 1 Then
                Nbre2.Enabled = True
                Nbre3.Enabled = True
                Nbre4.Enabled = False
                Nbre1.Enabled = False
            Else
                ' Index 2 is AC. BC in Nbre1 and AB in Nbre3 are opened, and AC's own box Nbre2 is
                ' locked. Indexes 5 and 8 give exactly this pair, even though their Enabled lines
                ' are written in a different order.
                If Choix.SelectedIndex = 2 And ValeurACalculer.SelectedIndex = 2 Then

                    Nbre1.Enabled = True
                    Nbre3.Enabled = True
                    Nbre2.Enabled = False
                    Nbre4.Enabled = False
                Else
                    ' Index 3 is AB. The two other sides, BC and AC, are opened, and AB's box
                    ' Nbre3 is locked. Indexes 6 and 7 reuse the same pair of boxes.
                    If Choix.SelectedIndex = 2 And ValeurACalculer.SelectedIndex = 3 Then

                        Nbre1.Enabled = True
                        Nbre2.Enabled = True
                        Nbre3.Enabled = False
                        Nbre4.Enabled = False
                    Else
                        ' Index 4 is AD, the only Choix 2 target that opens three boxes: BC, AC
                        ' and AB. Like every branch of this chain, it sets Nbre4 off. Once any
                        ' item is picked under Choix 2, the AD box that the topic handler enabled
                        ' stays locked until Choix changes again.
                        If Choix.SelectedIndex = 2 And ValeurACalculer.SelectedIndex = 4 Then

                            Nbre1.Enabled = True
                            Nbre2.Enabled = True
                            Nbre3.Enabled = True
                            Nbre4.Enabled = False
                        Else
                            ' Index 5 is Cos(B). It opens BC and AB, the same two boxes as index 2
                            ' and index 8.
                            If Choix.SelectedIndex = 2 And ValeurACalculer.SelectedIndex = 5 Then

                                Nbre1.Enabled = True
                                Nbre2.Enabled = False
                                Nbre3.Enabled = True
                                Nbre4.Enabled = False
                            Else
                                ' Index 6 is Cos(C). It opens BC and AC, matching the layout of
                                ' index 3.
                                If Choix.SelectedIndex = 2 And ValeurACalculer.SelectedIndex = 6 Then

                                    Nbre1.Enabled = True
                                    Nbre2.Enabled = True
                                    Nbre3.Enabled = False
                                    Nbre4.Enabled = False
                                Else
                                    ' Index 7 is Sin(B). It opens BC and AC exactly as Cos(C)
                                    ' does, so these two items cannot be told apart by their
                                    ' layout.
                                    If Choix.SelectedIndex = 2 And ValeurACalculer.SelectedIndex = 7 Then

                                        Nbre1.Enabled = True
                                        Nbre2.Enabled = True
                                        Nbre3.Enabled = False
                                        Nbre4.Enabled = False
                                    Else
                                        ' Index 8 is Sin(C). It opens BC and AB, the same boxes as
                                        ' Cos(B).
                                        If Choix.SelectedIndex = 2 And ValeurACalculer.SelectedIndex = 8 Then

                                            Nbre1.Enabled = True
                                            Nbre2.Enabled = False
                                            Nbre3.Enabled = True
                                            Nbre4.Enabled = False
                                        Else
                                            ' Index 9 is Tan(B). AC and AB are opened with BC
                                            ' locked, the same pair that index 1 uses.
                                            If Choix.SelectedIndex = 2 And ValeurACalculer.SelectedIndex = 9 Then

                                                Nbre1.Enabled = False
                                                Nbre2.Enabled = True
                                                Nbre3.Enabled = True
                                                Nbre4.Enabled = False
                                            Else
                                                ' Index 10 is Tan(C), the last item the topic
                                                ' handler adds for Choix 2 (eleven entries counting
                                                ' the prompt). It shares index 9's layout, with AC
                                                ' and AB open.
                                                If Choix.SelectedIndex = 2 And ValeurACalculer.SelectedIndex = 10 Then

                                                    Nbre1.Enabled = False
                                                    Nbre2.Enabled = True
                                                    Nbre3.Enabled = True
                                                    Nbre4.Enabled = False

                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' Choix 3 switches Nbre1 to Nbre6 and writes no labels. Indexes 1 to 12 pair up: index
        ' 2k-1 and index 2k both disable box k and enable the other five. For example, index 7 and
        ' index 8 both leave only Nbre4 disabled. Index 0 disables all six.
        If Choix.SelectedIndex = 3 And ValeurACalculer.SelectedIndex = 0 Then

            ' For Choix 3 the topic handler labelled Nbre1 to Nbre6 as AC, MN, BC, BN, BA and BM.
            ' The prompt item locks all six. Nbre7 is left as the topic handler set it, because
            ' this chain never touches it.
            Nbre1.Enabled = False
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
        Else
            ' Index 1 is Calcul de AC avec le côté BC. In every Choix 3 branch, the locked box is
            ' the one labelled with the length named first in the item text, here AC in Nbre1. All
            ' five other boxes open, including ones the item does not name, such as MN, BN, BA and
            ' BM here.
            If Choix.SelectedIndex = 3 And ValeurACalculer.SelectedIndex = 1 Then

                Nbre1.Enabled = False
                Nbre2.Enabled = True
                Nbre3.Enabled = True
                Nbre4.Enabled = True
                Nbre5.Enabled = True
                Nbre6.Enabled = True
            Else
                ' Index 2 is Calcul de AC avec le côté BA. The side named after avec does not
                ' affect which boxes open, so this layout is identical to index 1.
                If Choix.SelectedIndex = 3 And ValeurACalculer.SelectedIndex = 2 Then

                    Nbre1.Enabled = False
                    Nbre2.Enabled = True
                    Nbre3.Enabled = True
                    Nbre4.Enabled = True
                    Nbre5.Enabled = True
                    Nbre6.Enabled = True
                Else
                    ' Index 3 computes MN with the side BC, and index 4 computes MN with the side
                    ' BA. Both lock Nbre2, the box the topic handler labelled MN.
                    If Choix.SelectedIndex = 3 And ValeurACalculer.SelectedIndex = 3 Then

                        Nbre1.Enabled = True
                        Nbre2.Enabled = False
                        Nbre3.Enabled = True
                        Nbre4.Enabled = True
                        Nbre5.Enabled = True
                        Nbre6.Enabled = True
                    Else
                        ' Index 4 is Calcul de MN avec le côté BA, laid out exactly as index 3.
                        If Choix.SelectedIndex = 3 And ValeurACalculer.SelectedIndex = 4 Then

                            Nbre1.Enabled = True
                            Nbre2.Enabled = False
                            Nbre3.Enabled = True
                            Nbre4.Enabled = True
                            Nbre5.Enabled = True
                            Nbre6.Enabled = True
                        Else
                            ' Index 5 computes BC from AC, and index 6 computes BC from BA. Both
                            ' lock Nbre3, the box carrying the BC label.
                            If Choix.SelectedIndex = 3 And ValeurACalculer.SelectedIndex = 5 Then

                                Nbre1.Enabled = True
                                Nbre2.Enabled = True
                                Nbre3.Enabled = False
                                Nbre4.Enabled = True
                                Nbre5.Enabled = True
                                Nbre6.Enabled = True
                            Else
                                If Choix.SelectedIndex = 3 And ValeurACalculer.SelectedIndex = 6 Then

                                    Nbre1.Enabled = True
                                    Nbre2.Enabled = True
                                    Nbre3.Enabled = False
                                    Nbre4.Enabled = True
                                    Nbre5.Enabled = True
                                    Nbre6.Enabled = True
                                Else
                                    ' Index 7 is Calcul de BN avec le côté AC. BN is Entree4's
                                    ' label, so Nbre4 is the box locked here.
                                    If Choix.SelectedIndex = 3 And ValeurACalculer.SelectedIndex = 7 Then

                                        Nbre1.Enabled = True
                                        Nbre2.Enabled = True
                                        Nbre3.Enabled = True
                                        Nbre4.Enabled = False
                                        Nbre5.Enabled = True
                                        Nbre6.Enabled = True
                                    Else
                                        If Choix.SelectedIndex = 3 And ValeurACalculer.SelectedIndex = 8 Then

                                            Nbre1.Enabled = True
                                            Nbre2.Enabled = True
                                            Nbre3.Enabled = True
                                            Nbre4.Enabled = False
                                            Nbre5.Enabled = True
                                            Nbre6.Enabled = True
                                        Else
                                            ' Index 9 computes BA from AC, and index 10 computes
                                            ' BA from BC. Both lock Nbre5, the box labelled BA.
                                            If Choix.SelectedIndex = 3 And ValeurACalculer.SelectedIndex = 9 Then

                                                Nbre1.Enabled = True
                                                Nbre2.Enabled = True
                                                Nbre3.Enabled = True
                                                Nbre4.Enabled = True
                                                Nbre5.Enabled = False
                                                Nbre6.Enabled = True
                                            Else
                                                If Choix.SelectedIndex = 3 And ValeurACalculer.SelectedIndex = 10 Then

                                                    Nbre1.Enabled = True
                                                    Nbre2.Enabled = True
                                                    Nbre3.Enabled = True
                                                    Nbre4.Enabled = True
                                                    Nbre5.Enabled = False
                                                    Nbre6.Enabled = True
                                                Else
                                                    ' Index 11 computes BM from AC, and index 12
                                                    ' computes BM from BC. Both lock Nbre6, the box
                                                    ' labelled BM.
                                                    If Choix.SelectedIndex = 3 And ValeurACalculer.SelectedIndex = 11 Then

                                                        Nbre1.Enabled = True
                                                        Nbre2.Enabled = True
                                                        Nbre3.Enabled = True
                                                        Nbre4.Enabled = True
                                                        Nbre5.Enabled = True
                                                        Nbre6.Enabled = False
                                                    Else
                                                        ' Index 12 is Calcul de BM avec le côté BC, the last
                                                        ' of the twelve items the topic handler adds after
                                                        ' the prompt. No higher index can reach this chain
                                                        ' while Choix is 3.
                                                        If Choix.SelectedIndex = 3 And ValeurACalculer.SelectedIndex = 12 Then

                                                            Nbre1.Enabled = True
                                                            Nbre2.Enabled = True
                                                            Nbre3.Enabled = True
                                                            Nbre4.Enabled = True
                                                            Nbre5.Enabled = True
                                                            Nbre6.Enabled = False

                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' From here on each block is a separate If, not an Else chain. Every block tests a
        ' different pair of Choix and ValeurACalculer indexes, so at most one of them runs. A pair
        ' that no block matches, such as index 0 for Choix 9 and above, skips all of them. The
        ' inputs are still cleared above, but the enabled boxes and labels from the previous
        ' selection stay as they were.
        If Choix.SelectedIndex = 9 And ValeurACalculer.SelectedIndex = 1 Then

            ' Index 1 is Partie entière et décimale, which reads a single number, so Nbre2 is
            ' closed and only Entree1 gets a label. The topic handler sets no Nbre enabled state
            ' for Choix 9. Before this block runs, the boxes therefore still carry the previous
            ' topic's enabled states.
            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Entree1.Text = "Nombre"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Choix 9 index 1 and index 2 switch only Nbre1 and Nbre2 and leave Entree enabled states
        ' alone. Nbre3 to Nbre6 keep their previous state.
        If Choix.SelectedIndex = 9 And ValeurACalculer.SelectedIndex = 2 Then

            ' Index 2 is Comparaison, which reads two numbers labelled Nombre 1 and Nombre 2. Only
            ' Nbre1 and Nbre2 are switched here. A Nbre3 left enabled by an earlier topic
            ' therefore stays open, with its label now blank.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Entree1.Text = "Nombre 1"
            Entree2.Text = "Nombre 2"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Indexes 1, 2 and 6 share one two-box layout, and indexes 4 and 5 share the four-box
        ' layout further down. These Choix 10 blocks never touch Nbre5, Nbre6 or any Entree
        ' enabled state.
        If Choix.SelectedIndex = 10 And (ValeurACalculer.SelectedIndex = 1 Or ValeurACalculer.SelectedIndex = 2 Or ValeurACalculer.SelectedIndex = 6) Then

            ' Index 1 is ax = b, index 2 is ax + b = 0, and index 6 is (ax + b)² = 0. Each names
            ' only the letters a and b, which the labels place in Nbre1 and Nbre2.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Entree1.Text = "a"
            Entree2.Text = "b"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Index 3 is ax + b = c, the only Choix 10 item with exactly three coefficients. c goes
        ' into Nbre3, and Nbre4 is closed.
        If Choix.SelectedIndex = 10 And ValeurACalculer.SelectedIndex = 3 Then

            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = False
            Entree1.Text = "a"
            Entree2.Text = "b"
            Entree3.Text = "c"
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Index 4 is ax + b = cx + d, and index 5 is (ax + b)(cx + d) = 0. Both use four letters,
        ' so a to d fill Nbre1 to Nbre4 in the order they appear in the item text.
        If Choix.SelectedIndex = 10 And (ValeurACalculer.SelectedIndex = 4 Or ValeurACalculer.SelectedIndex = 5) Then

            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = True
            Entree1.Text = "a"
            Entree2.Text = "b"
            Entree3.Text = "c"
            Entree4.Text = "d"
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Choix 11 indexes come in groups of four that share one input count. Indexes 1 to 4 use
        ' one box, 5 to 8 use two, 9 to 12 use three, and 13 to 16 use four. For example, index 10
        ' gets the three boxes a, b and c.
        If Choix.SelectedIndex = 11 And (ValeurACalculer.SelectedIndex = 1 Or ValeurACalculer.SelectedIndex = 2 Or ValeurACalculer.SelectedIndex = 3 Or ValeurACalculer.SelectedIndex = 4) Then

            ' Items 1 to 4 are x < a, x ≤ a, x > a and x ≥ a. Only a is a number in them, so a
            ' single box is open and Nbre2 to Nbre4 are closed.
            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Entree1.Text = "a"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Items 5 to 8 are ax < b, ax ≤ b, ax > b and ax ≥ b. Each needs a and b, in Nbre1 and
        ' Nbre2.
        If Choix.SelectedIndex = 11 And (ValeurACalculer.SelectedIndex = 5 Or ValeurACalculer.SelectedIndex = 6 Or ValeurACalculer.SelectedIndex = 7 Or ValeurACalculer.SelectedIndex = 8) Then

            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Entree1.Text = "a"
            Entree2.Text = "b"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Items 9 to 12 compare ax + b with c using <, ≤, > and ≥ in that order. Each takes a, b
        ' and c in Nbre1 to Nbre3.
        If Choix.SelectedIndex = 11 And (ValeurACalculer.SelectedIndex = 9 Or ValeurACalculer.SelectedIndex = 10 Or ValeurACalculer.SelectedIndex = 11 Or ValeurACalculer.SelectedIndex = 12) Then

            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = False
            Entree1.Text = "a"
            Entree2.Text = "b"
            Entree3.Text = "c"
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Items 13 to 16 compare ax + b with cx + d. Their operator order is >, ≥, <, ≤, unlike
        ' the <, ≤, >, ≥ order of items 5 to 12. All four take a to d, and 16 is the last item the
        ' topic handler adds for Choix 11.
        If Choix.SelectedIndex = 11 And (ValeurACalculer.SelectedIndex = 13 Or ValeurACalculer.SelectedIndex = 14 Or ValeurACalculer.SelectedIndex = 15 Or ValeurACalculer.SelectedIndex = 16) Then

            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = True
            Entree1.Text = "a"
            Entree2.Text = "b"
            Entree3.Text = "c"
            Entree4.Text = "d"
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Choix 12 is the only choice that enables Entree boxes, and it leaves their text empty.
        ' Index 1 enables only Entree1 next to Nbre1. Choix 9, 10 and 11 do not set Entree enabled
        ' states, so those keep whatever the last block that set them chose.
        If Choix.SelectedIndex = 12 And ValeurACalculer.SelectedIndex = 1 Then

            ' Index 1 is Simplification, the only Choix 12 item that reads a single fraction. No
            ' Choix 12 block touches Nbre5, Nbre6, Entree5 or Entree6. Those keep whatever enabled
            ' state the previous layout gave them.
            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Entree1.Enabled = True
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree1.Text = ""
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' This Else runs for every selection except Choix 12 with index 2 to 7, so SigneFrac2,
        ' FracS5 and FracS6 are shown again for every other choice, including Choix 2 and 3, Choix
        ' 12 index 1, and no selection at all. Only that one range of indexes hides them.
        If Choix.SelectedIndex = 12 And (ValeurACalculer.SelectedIndex = 2 Or ValeurACalculer.SelectedIndex = 3 Or ValeurACalculer.SelectedIndex = 4 Or ValeurACalculer.SelectedIndex = 5 Or ValeurACalculer.SelectedIndex = 6 Or ValeurACalculer.SelectedIndex = 7) Then

            ' Indexes 2 to 7 share a two-box layout with Entree1 and Entree2 enabled. This range
            ' is also the one the Else below tests against when deciding whether the second
            ' fraction controls are shown.
            Nbre1.Enabled = True
            ' Indexes 2 to 7 are Réduire au même dénominateur, Comparaison, Addition,
            ' Soustraction, Multiplication and Division. Each names an operation on two fractions.
            ' All six get the same two open boxes, with Entree1 and Entree2 enabled beside them.
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Entree1.Enabled = True
            Entree2.Enabled = True
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree1.Text = ""
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
            ' SigneFrac2, FracS5 and FracS6 are always switched together, both in this branch and
            ' in the Else. Their Visible states therefore never differ from each other after this
            ' handler runs.
            SigneFrac2.Visible = False
            FracS5.Visible = False
            FracS6.Visible = False
        Else
            ' Choix 12 index 0 also lands in this Else. Going back to the prompt item after an
            ' operation therefore shows the three controls again.
            SigneFrac2.Visible = True
            FracS5.Visible = True
            FracS6.Visible = True
        End If
        ' From Choix 13 on, the Entree boxes are disabled and carry fixed label text. Choix 13
        ' index 1 and indexes 2 to 7 do not set Entree5 or Entree6, so those keep
        ' their previous state.
        If Choix.SelectedIndex = 13 And ValeurACalculer.SelectedIndex = 1 Then

            ' Index 1 is Calcul de racine and reads only a. Nbre5 and Nbre6 are set off, which
            ' closes the two sign boxes that index 8 may have opened. Entree1 to Entree4 are
            ' disabled, undoing any Entree1 or Entree2 that Choix 12 enabled.
            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree1.Text = "a"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Indexes 2 to 7 are Comparaison, Addition, Soustraction, Multiplication, Division and
        ' Conjugué. Each is written with a√b and c√d, so the four numbers a, b, c and d go into
        ' Nbre1 to Nbre4 in that order.
        If Choix.SelectedIndex = 13 And (ValeurACalculer.SelectedIndex = 2 Or ValeurACalculer.SelectedIndex = 3 Or ValeurACalculer.SelectedIndex = 4 Or ValeurACalculer.SelectedIndex = 5 Or ValeurACalculer.SelectedIndex = 6 Or ValeurACalculer.SelectedIndex = 7) Then

            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = True
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree1.Text = "a"
            Entree2.Text = "b"
            Entree3.Text = "c"
            Entree4.Text = "d"
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Index 8 is the only Choix 13 layout that uses six boxes. Nbre5 and Nbre6 get the labels
        ' Signe1 and Signe2 next to the four values a to d.
        If Choix.SelectedIndex = 13 And ValeurACalculer.SelectedIndex = 8 Then

            ' Index 8 is Ecriture sans √ au dénominateur. It is one of only two Choix 13 blocks
            ' that also disable Entree5 and Entree6, the other being index 9.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = True
            Nbre5.Enabled = True
            Nbre6.Enabled = True
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "a"
            Entree2.Text = "b"
            Entree3.Text = "c"
            Entree4.Text = "d"
            Entree5.Text = "Signe1"
            Entree6.Text = "Signe2"
            Entree7.Text = ""
        End If
        ' Index 9 sets Nbre2 to Nbre6 off explicitly, so only Nbre1 stays usable after index 8
        ' enabled six boxes.
        If Choix.SelectedIndex = 13 And ValeurACalculer.SelectedIndex = 9 Then

            ' Index 9 is Factorisation de x² - a. Its only number is a, labelled in Entree1 as in
            ' index 1. Choix 13 has nine items after the prompt, so index 9 is its last.
            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "a"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' From Choix 14 on, every block sets the enabled state of Nbre1 to Nbre6 and Entree1 to
        ' Entree6. It also writes all seven labels, so these layouts do not depend on the previous
        ' selection.
        If Choix.SelectedIndex = 14 And ValeurACalculer.SelectedIndex = 1 Then

            ' Index 1 is Calcul de puissance. Nbre1 holds the base, labelled a, and Nbre2 holds
            ' the exponent, labelled puissance. Nbre3 and the boxes after it are closed, even if
            ' an earlier Choix 14 pick opened them.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "a"
            Entree2.Text = "puissance"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Two bases with one exponent each. Base and exponent alternate across the boxes: Nbre1
        ' and Nbre2, then Nbre3 and Nbre4.
        If Choix.SelectedIndex = 14 And (ValeurACalculer.SelectedIndex = 2 Or ValeurACalculer.SelectedIndex = 3) Then

            ' Index 2 is Addition and index 3 is Soustraction, each between two powers. Four boxes
            ' are open: a and its exponent, then b and its exponent.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = True
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "a"
            Entree2.Text = "puissance"
            Entree3.Text = "b"
            Entree4.Text = "puissance"
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' One base with two exponents. Nbre1 holds the base, and Nbre2 and Nbre3 hold the
        ' exponents.
        If Choix.SelectedIndex = 14 And (ValeurACalculer.SelectedIndex = 4 Or ValeurACalculer.SelectedIndex = 5) Then

            ' Index 4 is Multiplication and index 5 is Division. The labels give no second base,
            ' so both exponents apply to the single a in Nbre1: puissance1 in Nbre2 and puissance2
            ' in Nbre3.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "a"
            Entree2.Text = "puissance1"
            Entree3.Text = "puissance2"
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Indexes 1 and 2 share the one-box layout labelled as a side. Index 3 also uses one box,
        ' but labels it as a perimeter.
        If Choix.SelectedIndex = 15 And (ValeurACalculer.SelectedIndex = 1 Or ValeurACalculer.SelectedIndex = 2) Then

            ' Index 1 is Calcul du périmètre and index 2 is Calcul de la surface. Both read only
            ' the side, labelled Côté, so they share one block.
            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Côté"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 15 And ValeurACalculer.SelectedIndex = 3 Then

            ' Index 3 is Calcul du côté. It takes the perimeter as its only input, and no Choix 15
            ' layout offers the surface as an input.
            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Périmètre"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 16 And ValeurACalculer.SelectedIndex = 1 Then

            ' Index 1 is Calcul du périmètre for Choix 16. It takes three sides, Côté 1 to Côté 3,
            ' in Nbre1 to Nbre3.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Côté 1"
            Entree2.Text = "Côté 2"
            Entree3.Text = "Côté 3"
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 16 And ValeurACalculer.SelectedIndex = 2 Then

            ' Index 2 is Calcul de la surface. It reads a base and a height rather than the three
            ' sides used by index 1.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Base"
            Entree2.Text = "Hauteur"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Index 3 uses three boxes: the perimeter first, then two sides.
        If Choix.SelectedIndex = 16 And ValeurACalculer.SelectedIndex = 3 Then

            ' Index 3 is Calcul d'un côté. The perimeter comes first here, unlike index 1, where
            ' the boxes hold only sides.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Périmètre"
            Entree2.Text = "Côté 1"
            Entree3.Text = "Côté 2"
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Indexes 4 and 5 both put the surface in Nbre1. The second box holds the height for index
        ' 4 and the base side for index 5.
        If Choix.SelectedIndex = 16 And ValeurACalculer.SelectedIndex = 4 Then

            ' Index 4 is Calcul du côté de base. It reads the surface and the height.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Surface"
            Entree2.Text = "Hauteur"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 16 And ValeurACalculer.SelectedIndex = 5 Then

            ' Index 5 is Calcul de la hauteur, the last Choix 16 item. Its second box is labelled
            ' Côté base, while index 2 labels its base box simply Base.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Surface"
            Entree2.Text = "Côté base"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 17 And (ValeurACalculer.SelectedIndex = 1 Or ValeurACalculer.SelectedIndex = 2) Then

            ' Index 1, Calcul du périmètre, and index 2, Calcul de la surface, both read the
            ' length and then the width, in Nbre1 and Nbre2.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Longueur"
            Entree2.Text = "Largeur"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Indexes 3 to 6 always give a perimeter or a surface in Nbre1 and one known dimension in
        ' Nbre2. Index 3 pairs perimeter with width, index 4 surface with width, index 5 perimeter
        ' with length, and index 6 surface with length.
        If Choix.SelectedIndex = 17 And ValeurACalculer.SelectedIndex = 3 Then

            ' Index 3 is Calcul de la longueur avec le périmètre. The perimeter goes in Nbre1 and
            ' the known width in Nbre2.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Périmètre"
            Entree2.Text = "Largeur"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 17 And ValeurACalculer.SelectedIndex = 4 Then

            ' Index 4 is Calcul de la longueur avec la surface. It keeps the width in Nbre2 but
            ' puts the surface in Nbre1.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Surface"
            Entree2.Text = "Largeur"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 17 And ValeurACalculer.SelectedIndex = 5 Then

            ' Index 5 is Calcul de la largeur avec le périmètre. The known dimension in Nbre2 is
            ' now the length.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Périmètre"
            Entree2.Text = "Longueur"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 17 And ValeurACalculer.SelectedIndex = 6 Then

            ' Index 6 is Calcul de la largeur avec la surface, the last Rectangle item. It reads
            ' the surface and the length.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Surface"
            Entree2.Text = "Longueur"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Every Choix 18 layout uses only Nbre1. Only the label changes with the index.
        If Choix.SelectedIndex = 18 And ValeurACalculer.SelectedIndex = 1 Then

            ' Index 1 is Calcul du périmètre, which reads the diameter. Index 5 repeats this exact
            ' layout in its own separate block.
            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Diamètre"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 18 And (ValeurACalculer.SelectedIndex = 2 Or ValeurACalculer.SelectedIndex = 3) Then

            ' Index 2 is Calcul de la surface and index 3 is Calcul du diamètre avec le rayon.
            ' Both read only the radius and share this block.
            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Rayon"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 18 And ValeurACalculer.SelectedIndex = 4 Then

            ' Index 4 is Calcul du diamètre avec le périmètre, so its single input is the
            ' perimeter.
            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Périmètre"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 18 And ValeurACalculer.SelectedIndex = 5 Then

            ' Index 5 is Calcul du rayon avec le diamètre. From index 3 on, each single input is
            ' the quantity named after avec in the item text.
            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Diamètre"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 18 And ValeurACalculer.SelectedIndex = 6 Then

            ' Index 6 is Calcul du rayon avec la surface, the last Cercle item. It reads the
            ' surface.
            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Surface"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 19 And ValeurACalculer.SelectedIndex = 1 Then

            ' Index 1 is Calcul du périmètre for Choix 19. It is the only Choix 19 layout that
            ' opens Nbre4, with one box per side, Côté 1 to Côté 4.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = True
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Côté 1"
            Entree2.Text = "Côté 2"
            Entree3.Text = "Côté 3"
            Entree4.Text = "Côté 4"
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 19 And ValeurACalculer.SelectedIndex = 2 Then

            ' Index 2 is Calcul de la surface. It reads the large base, the small base and the
            ' height in Nbre1 to Nbre3.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Gd base"
            Entree2.Text = "Pt base"
            Entree3.Text = "Hauteur"
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Indexes 3 to 5 put the surface in Nbre1 and leave out one of the three trapezoid
        ' quantities. Index 3 leaves out the height, index 4 the large base, and index 5 the small
        ' base.
        If Choix.SelectedIndex = 19 And ValeurACalculer.SelectedIndex = 3 Then

            ' Index 3 is Calcul de la hauteur. The two bases follow the surface in the same order
            ' as in index 2.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Surface"
            Entree2.Text = "Gd base"
            Entree3.Text = "Pt base"
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 19 And ValeurACalculer.SelectedIndex = 4 Then

            ' Index 4 is Calcul de la grande base. It reads the small base and the height after
            ' the surface.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Surface"
            Entree2.Text = "Pt base"
            Entree3.Text = "Hauteur"
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 19 And ValeurACalculer.SelectedIndex = 5 Then

            ' Index 5 is Calcul de la petite base. It reads the large base and the height after
            ' the surface.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Surface"
            Entree2.Text = "Gd base"
            Entree3.Text = "Hauteur"
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 20 And ValeurACalculer.SelectedIndex = 1 Then

            ' Index 1 is Calcul du périmètre for Choix 20. It reads one side, labelled Côté.
            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Côté"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 20 And ValeurACalculer.SelectedIndex = 2 Then

            ' Index 2 is Calcul de la surface. It reads two values whose labels differ only in
            ' case: D in Entree1 and d in Entree2.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "D"
            Entree2.Text = "d"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 20 And ValeurACalculer.SelectedIndex = 3 Then

            ' Index 3 is Calcul du côté, the reverse of index 1. Its single input is the
            ' perimeter.
            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Périmètre"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Indexes 4 and 5 both give the surface first. The second box holds the small diagonal for
        ' index 4 and the large diagonal for index 5.
        If Choix.SelectedIndex = 20 And ValeurACalculer.SelectedIndex = 4 Then

            ' Index 4 is Calcul de la grande diagonale. The known diagonal it reads is therefore
            ' the small one.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Surface"
            Entree2.Text = "Pt diagonale"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 20 And ValeurACalculer.SelectedIndex = 5 Then

            ' Index 5 is Calcul de la petite diagonale. The known diagonal it reads is therefore
            ' the large one.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Surface"
            Entree2.Text = "Gd diagonale"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If

        If Choix.SelectedIndex = 21 And ValeurACalculer.SelectedIndex = 1 Then

            ' Index 1 is Calcul du volume. It reads three dimensions and no volume.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Hauteur"
            Entree2.Text = "Longueur"
            Entree3.Text = "Largeur"
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Across indexes 1 to 4, Volume takes the box of the dimension it replaces, so each Nbre
        ' box holds a different quantity per index. With index 1 labelled height, length, width,
        ' index 2 puts Volume in Nbre1, index 3 in Nbre2, and index 4 in Nbre3.
        If Choix.SelectedIndex = 21 And ValeurACalculer.SelectedIndex = 2 Then

            ' Index 2 is Calcul de la hauteur, so Volume replaces Hauteur in Nbre1.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Volume"
            Entree2.Text = "Longueur"
            Entree3.Text = "Largeur"
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 21 And ValeurACalculer.SelectedIndex = 3 Then

            ' Index 3 is Calcul de la longueur de base, so Volume replaces Longueur in Nbre2.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Hauteur"
            Entree2.Text = "Volume"
            Entree3.Text = "Largeur"
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 21 And ValeurACalculer.SelectedIndex = 4 Then

            ' Index 4 is Calcul de la largeur de base, so Volume replaces Largeur in Nbre3.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = True
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Hauteur"
            Entree2.Text = "Longueur"
            Entree3.Text = "Volume"
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Both Choix 22 layouts use only Nbre1. The label changes with the index.
        If Choix.SelectedIndex = 22 And ValeurACalculer.SelectedIndex = 1 Then

            ' The topic handler gives Choix 22 only the prompt and Calcul du volume, so index 1 is
            ' the volume item. Its one open box is labelled arrêt.
            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "arrêt"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 22 And ValeurACalculer.SelectedIndex = 2 Then

            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Volume"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 23 And ValeurACalculer.SelectedIndex = 1 Then

            ' Index 1 is Calcul du volume for Choix 23. It reads a radius and then a height.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Rayon"
            Entree2.Text = "Hauteur"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Indexes 2 and 3 put the volume in Nbre1 and one known dimension in Nbre2. The same
        ' pattern repeats for Choix 24, 25 and 26.
        If Choix.SelectedIndex = 23 And ValeurACalculer.SelectedIndex = 2 Then

            ' Index 2 is Calcul de la hauteur. The known radius sits in Nbre2 beside the volume.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Volume"
            Entree2.Text = "Rayon"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 23 And ValeurACalculer.SelectedIndex = 3 Then

            ' Index 3 is Calcul du rayon de base. It reads the volume and the height.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Volume"
            Entree2.Text = "Hauteur"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Index 1 takes height first and base area second, while Choix 26 index 1 takes them the
        ' other way round. Nbre1 and Nbre2 therefore hold swapped quantities between the two
        ' choices.
        If Choix.SelectedIndex = 24 And ValeurACalculer.SelectedIndex = 1 Then

            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Hauteur"
            Entree2.Text = "Aire base"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 24 And ValeurACalculer.SelectedIndex = 2 Then

            ' Index 2 is Calcul de la hauteur. The volume goes in Nbre1 and the base area in
            ' Nbre2.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Volume"
            Entree2.Text = "Aire base"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 24 And ValeurACalculer.SelectedIndex = 3 Then

            ' Index 3 is Calcul de l'aire de base. The volume goes in Nbre1 and the height in
            ' Nbre2.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Volume"
            Entree2.Text = "Hauteur"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 25 And ValeurACalculer.SelectedIndex = 1 Then

            ' Index 1 is Calcul du volume for Choix 25. It uses the same Rayon-then-Hauteur order
            ' as Choix 23 index 1.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Rayon"
            Entree2.Text = "Hauteur"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 25 And ValeurACalculer.SelectedIndex = 2 Then

            ' Index 2 is Calcul de la hauteur. It reads the volume and the radius.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Volume"
            Entree2.Text = "rayon"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 25 And ValeurACalculer.SelectedIndex = 3 Then

            ' Index 3 is Calcul du rayon de base. It reads the volume and the height.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Volume"
            Entree2.Text = "Hauteur"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 26 And ValeurACalculer.SelectedIndex = 1 Then

            ' Indexes 2 and 3 of Choix 26 match Choix 24 label for label. Only index 1, Calcul du
            ' volume, differs between the two topics.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Aire base"
            Entree2.Text = "Hauteur"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 26 And ValeurACalculer.SelectedIndex = 2 Then

            ' Index 2 is Calcul de la hauteur. It reads the volume and the base area.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Volume"
            Entree2.Text = "Aire base"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 26 And ValeurACalculer.SelectedIndex = 3 Then

            ' Index 3 is Calcul de l'aire de base. It reads the volume and the height.
            Nbre1.Enabled = True
            Nbre2.Enabled = True
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Volume"
            Entree2.Text = "Hauteur"
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        ' Both Choix 27 layouts use only Nbre1: a radius for index 1 and a volume for index 2.
        If Choix.SelectedIndex = 27 And ValeurACalculer.SelectedIndex = 1 Then

            ' Index 1 is Calcul du volume, the only item the topic handler adds after the prompt
            ' for Choix 27. It reads the radius.
            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Rayon"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
        If Choix.SelectedIndex = 27 And ValeurACalculer.SelectedIndex = 2 Then

            Nbre1.Enabled = True
            Nbre2.Enabled = False
            Nbre3.Enabled = False
            Nbre4.Enabled = False
            Nbre5.Enabled = False
            Nbre6.Enabled = False
            Entree1.Enabled = False
            Entree2.Enabled = False
            Entree3.Enabled = False
            Entree4.Enabled = False
            Entree5.Enabled = False
            Entree6.Enabled = False
            Entree1.Text = "Volume"
            Entree2.Text = ""
            Entree3.Text = ""
            Entree4.Text = ""
            Entree5.Text = ""
            Entree6.Text = ""
            Entree7.Text = ""
        End If
    End Sub
End Class
