''' <summary>
''' Runs a timed buying-and-selling exercise. Each new problem draws a trader name, two of three
''' kinds of goods, quantities, unit prices and a transport-and-tax charge, writes the statement
''' into Enonce and stores the expected answer in hidden labels. The OptionCommerce selection
''' handler and the BtnOperation click build the problem in the same way, and the selected index (1
''' cost price, 2 selling price, 3 profit or loss) decides which total goes into Tampon1Ok, which
''' worked formula goes into Tampon2Ok and which prompt labels show. Tampon1Ok, Tampon2Ok, Tampon3Ok
''' and Chrono carry state between handlers: BtnReponse_Click compares the typed text with Tampon1Ok
''' and reveals the formula, while Timer1_Tick counts Chrono down from 180 and closes the round at
''' zero. A problem must therefore be built before an answer is checked, and both checking and
''' time-up stop Timer1.
''' </summary>
Public Class JeuxPACommerce


    ''' <summary>
    ''' Puts the form in its idle state before any problem: result images, result texts and
    ''' profit/loss labels are hidden, both masks are shown and the answer fields are cleared.
    ''' Filling OptionCommerce and then setting SelectedIndex to 0 moves the selection from none to
    ''' the first item, which raises SelectedIndexChanged once, so Enonce already holds a statement
    ''' at load even though no answer mode is chosen.
    ''' </summary>
    Private Sub JeuxPACommerce_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        beneficeRealise.Visible = False
        PerteRealise.Visible = False
        ' masquer1 and Masquer2 start visible; each new problem hides masquer1 but keeps Masquer2,
        ' and only BtnReponse_Click hides Masquer2 to uncover the worked solution.
        masquer1.Visible = True
        Masquer2.Visible = True
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        Tampon3Ok.Visible = False
        Benefice1.Visible = False
        Benefice2.Visible = False
        PV1.Visible = False
        PV2.Visible = False
        PR1.Visible = False
        PR2.Visible = False
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Reponse1Ok.Text = ("")
        Reponse.Text = ("")
        ' The item positions are what every handler tests: 0 means no mode chosen, 1 cost price, 2
        ' selling price, 3 profit or loss; reordering these strings changes which total is asked
        ' for and graded.
        OptionCommerce.Items.AddRange(New String() {("Choice"), ("Cost price"), ("Selling Price"), ("Benefit or loss")})
        OptionCommerce.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Builds a fresh random problem whenever the mode changes; the body matches
    ''' BtnOperation_Click, so a change made to one must also be made to the other. Index 0 still
    ''' rewrites Enonce but sets no expected answer and starts no timer.
    ''' </summary>
    Private Sub OptionCommerce_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptionCommerce.SelectedIndexChanged
        ' Each array is declared one slot larger than the list stored in it (s1 gets indexes 0 to
        ' 11 but only 0 to 10 are filled), and each random index below is drawn from exactly the
        ' filled range, so the spare last slot is never read.
        Dim s1(11), s2(6), s3(4), s4(7) As String
        's1: noms des commerçants, s2: fruits, s3: vivres, s4: sacs et bidons

        Dim nomcommercant, article1, article2, article3 As Integer
        'nomcommercant: aléatoire qui détermine le nom du commerçant

        'article1: aléatoire qui choisi le type d'article: oranges, pamplemousses, papayes, citrons, pastèques, concombres

        'article2: aléatoire qui choisi le type d'article: bananes, plantains, cageots de tomates, alvéoles d'oeufs

        'article3: aléatoire qui choisi le type d'article: sacs de pommes de terre, de macabo, de riz, de farine, de maïs, bidons d'huile

        Dim typecommercant As Integer
        'typecommercant: aléatoire qui choisi 0, 1 ou 2 qui indiquera les deux articles de l'énoncé

        Dim qte1, qte2, qte3, invendu1, invendu2, invendu3, vendu1, vendu2, vendu3 As Integer
        'qte: quantités achetées, invendu: quantités non vendues, vendu: quantités vendues

        Dim prixachat1, prixachat2, prixachat3, prixvente1, prixvente2, prixvente3 As Integer
        'prixachat: prix d'achat à l'unité, prixvente: prix de vente à l'unité

        Dim charge As Integer
        'charge : aleatoire qui definira le prix du transport et des taxes

        s1(nomcommercant + 0) = "Alain"
        ' These fills and the one just above run before the random draws, while nomcommercant,
        ' article1, article2 and article3 still hold their default 0, so each "+ n" offset is
        ' simply the plain index n.
        s1(nomcommercant + 1) = "Bruno"
        s1(nomcommercant + 2) = "Carine"
        s1(nomcommercant + 3) = "Denis"
        s1(nomcommercant + 4) = "Elise"
        s1(nomcommercant + 5) = "Fabrice"
        s1(nomcommercant + 6) = "Gaston"
        s1(nomcommercant + 7) = "Hugo"
        s1(nomcommercant + 8) = "Ines"
        s1(nomcommercant + 9) = "Jules"
        s1(nomcommercant + 10) = "Karine"
        s2(article1 + 0) = "oranges"
        s2(article1 + 1) = "grapefruits"
        s2(article1 + 2) = "papaws"
        s2(article1 + 3) = "lemons"
        s2(article1 + 4) = "water melons"
        s2(article1 + 5) = "cucumbers"
        s3(article2 + 0) = "bananas"
        s3(article2 + 1) = "plantains"
        s3(article2 + 2) = "cajos of tomato"
        s3(article2 + 3) = "cells of eggs"
        ' Indexes 0 and 1 hold the same text, so potato bags come out for two of the seven
        ' possible values of article3.
        s4(article3 + 0) = "bags of potato"
        s4(article3 + 1) = "bags of potato"
        s4(article3 + 2) = "bags of macabos"
        s4(article3 + 3) = "bags of rice"
        s4(article3 + 4) = "cans of oil"
        s4(article3 + 5) = "bags of flour"
        s4(article3 + 6) = "bags of corn"

        ' Randomize seeds Rnd from the system timer so each problem differs; every draw has the
        ' form Int(n * Rnd()), giving an integer from 0 to n - 1.
        Randomize()
        nomcommercant = Int(11 * Rnd() + 0)
        article1 = Int(6 * Rnd() + 0)
        article2 = Int(4 * Rnd() + 0)
        article3 = Int(7 * Rnd() + 0)
        ' Unsold counts range from 0 to 4 and bought quantities from 5 to 54, so vendu = qte -
        ' invendu is always at least 1; for example qte1 = 5 with invendu1 = 4 gives vendu1 = 1.
        invendu1 = Int(5 * Rnd() + 0)
        invendu2 = Int(5 * Rnd() + 0)
        invendu3 = Int(5 * Rnd() + 0)
        qte1 = Int(50 * Rnd() + 0) + 5
        vendu1 = qte1 - invendu1
        qte2 = Int(50 * Rnd() + 0) + 5
        vendu2 = qte2 - invendu2
        qte3 = Int(50 * Rnd() + 0) + 5
        vendu3 = qte3 - invendu3
        ' Unit purchase prices are multiples of 10 in three bands: 100 to 190 for the first goods,
        ' 1000 to 1990 for the second and 10000 to 10990 for the third. The largest product, 54 x
        ' 10990 = 593460, stays well within Integer range.
        prixachat1 = Int(10 * Rnd() + 0) * 10 + 100
        prixachat2 = Int(100 * Rnd() + 0) * 10 + 1000
        prixachat3 = Int(100 * Rnd() + 0) * 10 + 10000
        ' Each selling price adds a non-negative markup to its purchase price (0 to 90 for the
        ' first goods, 0 to 990 for the others), so no unit sells below cost and any loss comes
        ' from unsold units and the charge.
        prixvente1 = prixachat1 + Int(10 * Rnd() + 0) * 10
        prixvente2 = prixachat2 + Int(100 * Rnd() + 0) * 10
        prixvente3 = prixachat3 + Int(100 * Rnd() + 0) * 10
        ' The transport and tax charge is a multiple of 10 from 2000 to 11990 and is counted only
        ' on the cost side.
        charge = Int(1000 * Rnd() + 0) * 10 + 2000

        ' typecommercant picks the pair of goods used everywhere below: 0 is fruit with food, 1 is
        ' fruit with bags or cans, 2 is food with bags or cans. The statement and the stored
        ' answers must use the same pair.
        typecommercant = Int(3 * Rnd() + 0)

        ' Each branch names the same two goods in the purchase half and the sale half of the
        ' sentence, quoting quantities bought, unit purchase prices, quantities sold, unit selling
        ' prices and the charge; the user has to derive the requested total from these alone.
        If typecommercant = 0 Then
            Enonce.Text = (s1(nomcommercant).ToString & " buy " & qte1.ToString & " " & _
            s2(article1).ToString & " with " & prixachat1.ToString & "f one then " & qte2.ToString & " " & _
            s3(article2).ToString & " with " & prixachat2.ToString & "f one. One sells " & vendu1.ToString & " " & _
            s2(article1).ToString & " à " & prixvente1.ToString & "f l'unité et " & vendu2.ToString & " " & _
            s3(article2).ToString & " with " & prixvente2.ToString & "f one. Transport and the taxes cost " & _
            charge.ToString & "f.")
        ElseIf typecommercant = 1 Then
            Enonce.Text = (s1(nomcommercant).ToString & " buy " & qte1.ToString & " " & _
            s2(article1).ToString & " with " & prixachat1.ToString & "f one then " & qte3.ToString & " " & _
            s4(article3).ToString & " with " & prixachat3.ToString & "f one. One sells " & vendu1.ToString & " " & _
            s2(article1).ToString & " à " & prixvente1.ToString & "f l'unité et " & vendu3.ToString & " " & _
            s4(article3).ToString & " with " & prixvente3.ToString & "f one. Transport and the taxes cost " & _
            charge.ToString & "f.")
        Else
            Enonce.Text = (s1(nomcommercant).ToString & " buy " & qte2.ToString & " " & _
         s3(article2).ToString & " with " & prixachat2.ToString & "f one then " & qte3.ToString & " " & _
         s4(article3).ToString & " with " & prixachat3.ToString & "f one. One sells " & vendu2.ToString & " " & _
         s3(article2).ToString & " à " & prixvente2.ToString & "f l'unité et " & vendu3.ToString & " " & _
         s4(article3).ToString & " with " & prixvente3.ToString & "f one. Transport and the taxes cost " & _
         charge.ToString & "f.")
        End If


        ' Cost-price mode shows the PR prompts, hides the other modes' prompts and any earlier
        ' result, resets the countdown to 180 and clears both answer boxes before it stores the
        ' expected total.
        If OptionCommerce.SelectedIndex = 1 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            beneficeRealise.Visible = False
            PerteRealise.Visible = False
            PR1.Visible = True
            PR2.Visible = True
            PV1.Visible = False
            PV2.Visible = False
            Benefice1.Visible = False
            Benefice2.Visible = False
            masquer1.Visible = False
            Masquer2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            ' Start on a timer that is already running keeps it running, so a new problem built
            ' mid-countdown simply restarts the count from 180 on the next line.
            Timer1.Start()
            Chrono.Text = ("180")
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse1Ok.Text = ("")
            Reponse.Text = ("")
            If typecommercant = 0 Then
                ' Cost price is quantity x unit purchase price for both goods plus the charge.
                ' Example: qte1 = 10, prixachat1 = 150, qte2 = 20, prixachat2 = 1200 and charge =
                ' 3000 give 1500 + 24000 + 3000 = 28500, stored as "28500f"; the "f" suffix is
                ' part of what the typed answer must match.
                Tampon1Ok.Text = ((qte1 * prixachat1 + qte2 * prixachat2 + charge).ToString & "f")
                ' Tampon2Ok holds the worked line, here "10 x 150f + 20 x 1200f + 3000f = 28500f",
                ' which BtnReponse_Click copies into Reponse1Ok.
                Tampon2Ok.Text = (qte1.ToString & " x " & prixachat1.ToString & "f + " & qte2.ToString & " x " & prixachat2.ToString & "f + " & charge.ToString & "f = " & (qte1 * prixachat1 + qte2 * prixachat2 + charge).ToString & "f")
            ElseIf typecommercant = 1 Then
                Tampon1Ok.Text = ((qte1 * prixachat1 + qte3 * prixachat3 + charge).ToString & "f")
                Tampon2Ok.Text = (qte1.ToString & " x " & prixachat1.ToString & "f + " & qte3.ToString & " x " & prixachat3.ToString & "f + " & charge.ToString & "f = " & (qte1 * prixachat1 + qte3 * prixachat3 + charge).ToString & "f")
            Else
                Tampon1Ok.Text = ((qte2 * prixachat2 + qte3 * prixachat3 + charge).ToString & "f")
                Tampon2Ok.Text = (qte2.ToString & " x " & prixachat2.ToString & "f + " & qte3.ToString & " x " & prixachat3.ToString & "f + " & charge.ToString & "f = " & (qte2 * prixachat2 + qte3 * prixachat3 + charge).ToString & "f")
            End If

        End If
        ' Selling-price mode performs the same reset as cost-price mode but shows the PV prompts
        ' instead.
        If OptionCommerce.SelectedIndex = 2 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            beneficeRealise.Visible = False
            PerteRealise.Visible = False
            PR1.Visible = False
            PR2.Visible = False
            PV1.Visible = True
            PV2.Visible = True
            Benefice1.Visible = False
            Benefice2.Visible = False
            masquer1.Visible = False
            Masquer2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = ("180")
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse1Ok.Text = ("")
            Reponse.Text = ("")
            If typecommercant = 0 Then
                ' Selling price counts only sold units and leaves out the charge. Example: vendu1
                ' = 8 at prixvente1 = 170 and vendu2 = 18 at prixvente2 = 1500 give 1360 + 27000 =
                ' 28360, stored as "28360f".
                Tampon1Ok.Text = ((vendu1 * prixvente1 + vendu2 * prixvente2).ToString & "f")
                Tampon2Ok.Text = (vendu1.ToString & " x " & prixvente1.ToString & "f + " & vendu2.ToString & " x " & prixvente2.ToString & "f = " & (vendu1 * prixvente1 + vendu2 * prixvente2).ToString & "f")
            ElseIf typecommercant = 1 Then
                Tampon1Ok.Text = ((vendu1 * prixvente1 + vendu3 * prixvente3).ToString & "f")
                Tampon2Ok.Text = (vendu1.ToString & " x " & prixvente1.ToString & "f + " & vendu3.ToString & " x " & prixvente3.ToString & "f = " & (vendu1 * prixvente1 + vendu3 * prixvente3).ToString & "f")
            Else
                Tampon1Ok.Text = ((vendu2 * prixvente2 + vendu3 * prixvente3).ToString & "f")
                Tampon2Ok.Text = (vendu2.ToString & " x " & prixvente2.ToString & "f + " & vendu3.ToString & " x " & prixvente3.ToString & "f = " & (vendu2 * prixvente2 + vendu3 * prixvente3).ToString & "f")
            End If
        End If

        ' Profit-or-loss mode shows the Benefice prompts. The expected answer is the size of the
        ' gap between sales and cost price, and its sign is kept separately in Tampon3Ok.
        If OptionCommerce.SelectedIndex = 3 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            beneficeRealise.Visible = False
            PerteRealise.Visible = False
            PR1.Visible = False
            PR2.Visible = False
            PV1.Visible = False
            PV2.Visible = False
            Benefice1.Visible = True
            Benefice2.Visible = True
            masquer1.Visible = False
            Masquer2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = ("180")
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse1Ok.Text = ("")
            Reponse.Text = ("")

            If typecommercant = 0 Then
                ' Tampon1Ok takes the absolute difference, so the user types only the amount. With
                ' the two examples above, 28360 - 28500 = -140 gives "140f".
                Tampon1Ok.Text = (Math.Abs(vendu1 * prixvente1 + vendu2 * prixvente2 - (qte1 * prixachat1 + qte2 * prixachat2 + charge))).ToString & "f"
                ' Tampon3Ok keeps the signed difference as plain digits ("-140" here) with no
                ' suffix, so BtnReponse_Click can compare it with zero to choose the profit or the
                ' loss label.
                Tampon3Ok.Text = CStr(vendu1 * prixvente1 + vendu2 * prixvente2 - (qte1 * prixachat1 + qte2 * prixachat2 + charge))
                ' The worked line puts the larger total first so it never shows a negative result.
                ' An exact break-even (difference 0) takes the Else branch and reads as cost minus
                ' sales.
                If vendu1 * prixvente1 + vendu2 * prixvente2 > qte1 * prixachat1 + qte2 * prixachat2 + charge Then
                    Tampon2Ok.Text = (vendu1 * prixvente1 + vendu2 * prixvente2).ToString & "f" & " - " & (qte1 * prixachat1 + qte2 * prixachat2 + charge).ToString & " = " & Tampon1Ok.Text
                Else
                    Tampon2Ok.Text = (qte1 * prixachat1 + qte2 * prixachat2 + charge).ToString & " - " & (vendu1 * prixvente1 + vendu2 * prixvente2).ToString & " = " & Tampon1Ok.Text
                End If

            ElseIf typecommercant = 1 Then
                Tampon1Ok.Text = (Math.Abs(vendu1 * prixvente1 + vendu3 * prixvente3 - (qte1 * prixachat1 + qte3 * prixachat3 + charge))).ToString & "f"
                Tampon3Ok.Text = CStr(vendu1 * prixvente1 + vendu3 * prixvente3 - (qte1 * prixachat1 + qte3 * prixachat3 + charge))
                If vendu1 * prixvente1 + vendu3 * prixvente3 > qte1 * prixachat1 + qte3 * prixachat3 + charge Then
                    Tampon2Ok.Text = (vendu1 * prixvente1 + vendu3 * prixvente3).ToString & "f" & " - " & (qte1 * prixachat1 + qte3 * prixachat3 + charge).ToString & "f" & " = " & Tampon1Ok.Text
                Else
                    Tampon2Ok.Text = (qte1 * prixachat1 + qte3 * prixachat3 + charge).ToString & "f" & " - " & (vendu1 * prixvente1 + vendu3 * prixvente3).ToString & "f" & " = " & Tampon1Ok.Text
                End If
            Else
                Tampon1Ok.Text = (Math.Abs(vendu2 * prixvente2 + vendu3 * prixvente3 - (qte2 * prixachat2 + qte3 * prixachat3 + charge))).ToString & "f"
                Tampon3Ok.Text = CStr(vendu2 * prixvente2 + vendu3 * prixvente3 - (qte2 * prixachat2 + qte3 * prixachat3 + charge))
                If vendu2 * prixvente2 + vendu3 * prixvente3 > qte2 * prixachat2 + qte3 * prixachat3 + charge Then
                    Tampon2Ok.Text = (vendu2 * prixvente2 + vendu3 * prixvente3).ToString & "f" & " - " & (qte2 * prixachat2 + qte3 * prixachat3 + charge).ToString & "f" & " = " & Tampon1Ok.Text
                Else
                    Tampon2Ok.Text = (qte2 * prixachat2 + qte3 * prixachat3 + charge).ToString & "f" & " - " & (vendu2 * prixvente2 + vendu3 * prixvente3).ToString & "f" & " = " & Tampon1Ok.Text
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Checks the typed answer for the current mode against the labels filled by the last problem
    ''' build; at index 0 none of the blocks runs and the click does nothing.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If OptionCommerce.SelectedIndex = 1 Then
            Reponse1Ok.Text = (Tampon2Ok.Text)
            ' Every click shows the worked solution (hiding Masquer2 exposes the formula and
            ' Reponse1Ok); after time-up nothing is graded and the time-up result stays.
            masquer1.Visible = False
            Masquer2.Visible = False
            ' Chrono.Text is compared with the number 0 through Visual Basic's implicit
            ' string-to-number conversion, and it reads 0 only after Timer1_Tick has run the
            ' countdown out.
            If Chrono.Text = 0 Then Exit Sub
            ' Matching is an exact string comparison with Tampon1Ok, suffix included: for an
            ' expected "28500f", typing "28500f" succeeds, while "28500" or " 28500f" is graded
            ' wrong.
            If Reponse.Text = Tampon1Ok.Text Then
                ' Stopping the timer freezes Chrono above 0, so a later click grades the same text
                ' again instead of exiting early.
                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                beneficeRealise.Visible = False
                PerteRealise.Visible = False
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                ' Disabling Reponse prevents further edits, so the graded text stays on screen
                ' unchanged.
                Reponse.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            ' This test is the exact complement of the one above, so exactly one of the two blocks
            ' runs. The success block leaves Reponse.Text untouched, so this test still sees the
            ' match and is skipped.
            If Reponse.Text <> Tampon1Ok.Text Then
                Timer1.Stop()

                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                Reponse.Enabled = False

            End If
        End If

        ' Selling-price answers follow the same reveal, time-up exit and exact-text grading as
        ' cost-price answers.
        If OptionCommerce.SelectedIndex = 2 Then
            Reponse1Ok.Text = (Tampon2Ok.Text)
            ' Every click shows the worked solution (hiding Masquer2 exposes the formula and
            ' Reponse1Ok); after time-up nothing is graded and the time-up result stays.
            masquer1.Visible = False
            Masquer2.Visible = False
            If Chrono.Text = 0 Then Exit Sub
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                beneficeRealise.Visible = False
                PerteRealise.Visible = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            If Reponse.Text <> Tampon1Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                Reponse.Enabled = False
            End If
        End If
        If OptionCommerce.SelectedIndex = 3 Then
            Reponse1Ok.Text = (Tampon2Ok.Text)
            ' Tampon3Ok.Text is converted to a number for this comparison, and only a strictly
            ' positive difference counts as profit, so break-even shows the loss label. This runs
            ' before the time-up exit, so the profit or loss verdict appears even when time has
            ' run out.
            If Tampon3Ok.Text > 0 Then
                beneficeRealise.Visible = True
                PerteRealise.Visible = False
            Else
                beneficeRealise.Visible = False
                PerteRealise.Visible = True
            End If
            ' Every click shows the worked solution (hiding Masquer2 exposes the formula and
            ' Reponse1Ok); after time-up nothing is graded and the time-up result stays.
            masquer1.Visible = False
            Masquer2.Visible = False
            If Chrono.Text = 0 Then Exit Sub
            ' Grading covers only the absolute amount; the sign is conveyed by the label chosen
            ' above.
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False

            End If
            If Reponse.Text <> Tampon1Ok.Text Then
                Timer1.Stop()

                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                Reponse.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws a new problem for the mode already selected, repeating the selection handler step for
    ''' step. With index 0 only the statement changes, and the answer labels keep their previous
    ''' contents.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Dim s1(11), s2(6), s3(4), s4(7) As String
        's1: noms des commerçants, s2: fruits, s3: vivres, s4: sacs et bidons

        Dim nomcommercant, article1, article2, article3 As Integer
        'nomcommercant: aléatoire qui détermine le nom du commerçant

        'article1: aléatoire qui choisi le type d'article: oranges, pamplemousses, papayes, citrons, pastèques, concombres

        'article2: aléatoire qui choisi le type d'article: bananes, plantains, cageots de tomates, alvéoles d'oeufs

        'article3: aléatoire qui choisi le type d'article: sacs de pommes de terre, de macabo, de riz, de farine, de maïs, bidons d'huile

        Dim typecommercant As Integer
        'typecommercant: aléatoire qui choisi 0, 1 ou 2 qui indiquera les deux articles de l'énoncé

        Dim qte1, qte2, qte3, invendu1, invendu2, invendu3, vendu1, vendu2, vendu3 As Integer
        'qte: quantités achetées, invendu: quantités non vendues, vendu: quantités vendues

        Dim prixachat1, prixachat2, prixachat3, prixvente1, prixvente2, prixvente3 As Integer
        'prixachat: prix d'achat à l'unité, prixvente: prix de vente à l'unité

        Dim charge As Integer
        'charge : aleatoire qui definira le prix du transport et des taxes

        s1(nomcommercant + 0) = "Alain"
        s1(nomcommercant + 1) = "Bruno"
        s1(nomcommercant + 2) = "Carine"
        s1(nomcommercant + 3) = "Denis"
        s1(nomcommercant + 4) = "Elise"
        s1(nomcommercant + 5) = "Fabrice"
        s1(nomcommercant + 6) = "Gaston"
        s1(nomcommercant + 7) = "Hugo"
        s1(nomcommercant + 8) = "Ines"
        s1(nomcommercant + 9) = "Jules"
        s1(nomcommercant + 10) = "Karine"
        s2(article1 + 0) = "oranges"
        s2(article1 + 1) = "grapefruits"
        s2(article1 + 2) = "papaws"
        s2(article1 + 3) = "lemons"
        s2(article1 + 4) = "water melons"
        s2(article1 + 5) = "cucumbers"
        s3(article2 + 0) = "bananas"
        s3(article2 + 1) = "plantains"
        s3(article2 + 2) = "cajos of tomato"
        s3(article2 + 3) = "cells of eggs"
        s4(article3 + 0) = "bags of potato"
        s4(article3 + 1) = "bags of potato"
        s4(article3 + 2) = "bags of macabos"
        s4(article3 + 3) = "bags of rice"
        s4(article3 + 4) = "cans of oil"
        s4(article3 + 5) = "bags of flour"
        s4(article3 + 6) = "bags of corn"


        ' The random ranges are the same as in the selection handler: names 0 to 10, goods indexes
        ' within their filled lists, quantities 5 to 54 and unsold counts 0 to 4.
        Randomize()
        nomcommercant = Int(11 * Rnd() + 0)
        article1 = Int(6 * Rnd() + 0)
        article2 = Int(4 * Rnd() + 0)
        article3 = Int(7 * Rnd() + 0)
        invendu1 = Int(5 * Rnd() + 0)
        invendu2 = Int(5 * Rnd() + 0)
        invendu3 = Int(5 * Rnd() + 0)
        qte1 = Int(50 * Rnd() + 0) + 5
        vendu1 = qte1 - invendu1
        qte2 = Int(50 * Rnd() + 0) + 5
        vendu2 = qte2 - invendu2
        qte3 = Int(50 * Rnd() + 0) + 5
        vendu3 = qte3 - invendu3
        prixachat1 = Int(10 * Rnd() + 0) * 10 + 100
        prixachat2 = Int(100 * Rnd() + 0) * 10 + 1000
        prixachat3 = Int(100 * Rnd() + 0) * 10 + 10000
        prixvente1 = prixachat1 + Int(10 * Rnd() + 0) * 10
        prixvente2 = prixachat2 + Int(100 * Rnd() + 0) * 10
        prixvente3 = prixachat3 + Int(100 * Rnd() + 0) * 10
        charge = Int(1000 * Rnd() + 0) * 10 + 2000

        ' typecommercant fixes the pair of goods shared by the statement and every stored answer
        ' below.
        typecommercant = Int(3 * Rnd() + 0)


        If typecommercant = 0 Then
            Enonce.Text = (s1(nomcommercant).ToString & " buy " & qte1.ToString & " " & _
            s2(article1).ToString & " with " & prixachat1.ToString & "f one then " & qte2.ToString & " " & _
            s3(article2).ToString & " with " & prixachat2.ToString & "f one. One sells " & vendu1.ToString & " " & _
            s2(article1).ToString & " à " & prixvente1.ToString & "f l'unité et " & vendu2.ToString & " " & _
            s3(article2).ToString & " with " & prixvente2.ToString & "f one. Transport and the taxes cost " & _
            charge.ToString & "f.")
        ElseIf typecommercant = 1 Then
            Enonce.Text = (s1(nomcommercant).ToString & " buy " & qte1.ToString & " " & _
            s2(article1).ToString & " with " & prixachat1.ToString & "f one then " & qte3.ToString & " " & _
            s4(article3).ToString & " with " & prixachat3.ToString & "f one. One sells " & vendu1.ToString & " " & _
            s2(article1).ToString & " à " & prixvente1.ToString & "f l'unité et " & vendu3.ToString & " " & _
            s4(article3).ToString & " with " & prixvente3.ToString & "f one. Transport and the taxes cost " & _
            charge.ToString & "f.")
        Else
            Enonce.Text = (s1(nomcommercant).ToString & " buy " & qte2.ToString & " " & _
         s3(article2).ToString & " with " & prixachat2.ToString & "f one then " & qte3.ToString & " " & _
         s4(article3).ToString & " with " & prixachat3.ToString & "f one. One sells " & vendu2.ToString & " " & _
         s3(article2).ToString & " à " & prixvente2.ToString & "f l'unité et " & vendu3.ToString & " " & _
         s4(article3).ToString & " with " & prixvente3.ToString & "f one. Transport and the taxes cost " & _
         charge.ToString & "f.")
        End If


        ' From here each mode block resets the display, restarts the countdown and stores the
        ' expected answer exactly as the selection handler does.
        If OptionCommerce.SelectedIndex = 1 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            beneficeRealise.Visible = False
            PerteRealise.Visible = False
            PR1.Visible = True
            PR2.Visible = True
            PV1.Visible = False
            PV2.Visible = False
            Benefice1.Visible = False
            Benefice2.Visible = False
            masquer1.Visible = False
            Masquer2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = ("180")
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse1Ok.Text = ("")
            Reponse.Text = ("")
            If typecommercant = 0 Then
                ' With the earlier example figures this stores "28500f" as the cost price to be
                ' matched.
                Tampon1Ok.Text = ((qte1 * prixachat1 + qte2 * prixachat2 + charge).ToString & "f")
                Tampon2Ok.Text = (qte1.ToString & " x " & prixachat1.ToString & "f + " & qte2.ToString & " x " & prixachat2.ToString & "f + " & charge.ToString & "f = " & (qte1 * prixachat1 + qte2 * prixachat2 + charge).ToString & "f")
            ElseIf typecommercant = 1 Then
                Tampon1Ok.Text = ((qte1 * prixachat1 + qte3 * prixachat3 + charge).ToString & "f")
                Tampon2Ok.Text = (qte1.ToString & " x " & prixachat1.ToString & "f + " & qte3.ToString & " x " & prixachat3.ToString & "f + " & charge.ToString & "f = " & (qte1 * prixachat1 + qte3 * prixachat3 + charge).ToString & "f")
            Else
                Tampon1Ok.Text = ((qte2 * prixachat2 + qte3 * prixachat3 + charge).ToString & "f")
                Tampon2Ok.Text = (qte2.ToString & " x " & prixachat2.ToString & "f + " & qte3.ToString & " x " & prixachat3.ToString & "f + " & charge.ToString & "f = " & (qte2 * prixachat2 + qte3 * prixachat3 + charge).ToString & "f")
            End If

        End If
        If OptionCommerce.SelectedIndex = 2 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            beneficeRealise.Visible = False
            PerteRealise.Visible = False
            PR1.Visible = False
            PR2.Visible = False
            PV1.Visible = True
            PV2.Visible = True
            Benefice1.Visible = False
            Benefice2.Visible = False
            masquer1.Visible = False
            Masquer2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = ("180")
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse1Ok.Text = ("")
            Reponse.Text = ("")
            If typecommercant = 0 Then
                ' Only sold units times selling prices count here; the charge does not enter the
                ' selling total.
                Tampon1Ok.Text = ((vendu1 * prixvente1 + vendu2 * prixvente2).ToString & "f")
                Tampon2Ok.Text = (vendu1.ToString & " x " & prixvente1.ToString & "f + " & vendu2.ToString & " x " & prixvente2.ToString & "f = " & (vendu1 * prixvente1 + vendu2 * prixvente2).ToString & "f")
            ElseIf typecommercant = 1 Then
                Tampon1Ok.Text = ((vendu1 * prixvente1 + vendu3 * prixvente3).ToString & "f")
                Tampon2Ok.Text = (vendu1.ToString & " x " & prixvente1.ToString & "f + " & vendu3.ToString & " x " & prixvente3.ToString & "f = " & (vendu1 * prixvente1 + vendu3 * prixvente3).ToString & "f")
            Else
                Tampon1Ok.Text = ((vendu2 * prixvente2 + vendu3 * prixvente3).ToString & "f")
                Tampon2Ok.Text = (vendu2.ToString & " x " & prixvente2.ToString & "f + " & vendu3.ToString & " x " & prixvente3.ToString & "f = " & (vendu2 * prixvente2 + vendu3 * prixvente3).ToString & "f")

            End If
        End If

        If OptionCommerce.SelectedIndex = 3 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            beneficeRealise.Visible = False
            PerteRealise.Visible = False
            PR1.Visible = False
            PR2.Visible = False
            PV1.Visible = False
            PV2.Visible = False
            Benefice1.Visible = True
            Benefice2.Visible = True
            masquer1.Visible = False
            Masquer2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = ("180")
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse1Ok.Text = ("")
            Reponse.Text = ("")

            If typecommercant = 0 Then
                ' Absolute gap between sales and cost price with the "f" suffix; it is the value
                ' the typed answer must equal in this mode.
                Tampon1Ok.Text = (Math.Abs(vendu1 * prixvente1 + vendu2 * prixvente2 - (qte1 * prixachat1 + qte2 * prixachat2 + charge))).ToString & "f"
                ' Signed difference kept without a suffix for the numeric profit-or-loss test in
                ' BtnReponse_Click.
                Tampon3Ok.Text = CStr(vendu1 * prixvente1 + vendu2 * prixvente2 - (qte1 * prixachat1 + qte2 * prixachat2 + charge))
                If vendu1 * prixvente1 + vendu2 * prixvente2 > qte1 * prixachat1 + qte2 * prixachat2 + charge Then
                    Tampon2Ok.Text = (vendu1 * prixvente1 + vendu2 * prixvente2).ToString & "f" & " - " & (qte1 * prixachat1 + qte2 * prixachat2 + charge).ToString & " = " & Tampon1Ok.Text
                Else
                    Tampon2Ok.Text = (qte1 * prixachat1 + qte2 * prixachat2 + charge).ToString & " - " & (vendu1 * prixvente1 + vendu2 * prixvente2).ToString & " = " & Tampon1Ok.Text
                End If

            ElseIf typecommercant = 1 Then
                Tampon1Ok.Text = (Math.Abs(vendu1 * prixvente1 + vendu3 * prixvente3 - (qte1 * prixachat1 + qte3 * prixachat3 + charge))).ToString & "f"
                Tampon3Ok.Text = CStr(vendu1 * prixvente1 + vendu3 * prixvente3 - (qte1 * prixachat1 + qte3 * prixachat3 + charge))
                If vendu1 * prixvente1 + vendu3 * prixvente3 > qte1 * prixachat1 + qte3 * prixachat3 + charge Then
                    Tampon2Ok.Text = (vendu1 * prixvente1 + vendu3 * prixvente3).ToString & "f" & " - " & (qte1 * prixachat1 + qte3 * prixachat3 + charge).ToString & "f" & " = " & Tampon1Ok.Text
                Else
                    Tampon2Ok.Text = (qte1 * prixachat1 + qte3 * prixachat3 + charge).ToString & "f" & " - " & (vendu1 * prixvente1 + vendu3 * prixvente3).ToString & "f" & " = " & Tampon1Ok.Text
                End If
            Else
                Tampon1Ok.Text = (Math.Abs(vendu2 * prixvente2 + vendu3 * prixvente3 - (qte2 * prixachat2 + qte3 * prixachat3 + charge))).ToString & "f"
                Tampon3Ok.Text = CStr(vendu2 * prixvente2 + vendu3 * prixvente3 - (qte2 * prixachat2 + qte3 * prixachat3 + charge))
                ' A strictly greater sales total writes sales first; otherwise, break-even
                ' included, cost is written first.
                If vendu2 * prixvente2 + vendu3 * prixvente3 > qte2 * prixachat2 + qte3 * prixachat3 + charge Then
                    Tampon2Ok.Text = (vendu2 * prixvente2 + vendu3 * prixvente3).ToString & "f" & " - " & (qte2 * prixachat2 + qte3 * prixachat3 + charge).ToString & "f" & " = " & Tampon1Ok.Text
                Else
                    Tampon2Ok.Text = (qte2 * prixachat2 + qte3 * prixachat3 + charge).ToString & "f" & " - " & (vendu2 * prixvente2 + vendu3 * prixvente3).ToString & "f" & " = " & Tampon1Ok.Text
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts Chrono down by one on each tick and ends the round at zero; the length of a tick
    ''' comes from Timer1's interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented and written back as text. This works
        ' only while it holds digits, as the "180" set by each new problem does.
        Chrono.Text -= 1
        ' At 0 the round closes: the failure image and TempsFini appear, the success items are
        ' hidden and input is disabled. Later answer clicks only reveal the solution, because they
        ' exit on this same zero test.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False

        End If
    End Sub

End Class
