''' <summary>
''' Runs a timed arithmetic exercise on trade. Each round builds a random purchase-and-sale
''' statement in Enonce and asks, depending on the OptionCommerce choice, for the cost price, the
''' sales revenue, or the profit or loss. OptionCommerce_SelectedIndexChanged and BtnOperation_Click
''' generate a round with the same inlined code. Each stores the expected answer in Tampon1Ok, the
''' worked formula in Tampon2Ok and, for profit or loss, the signed difference in Tampon3Ok, then
''' resets the countdown in Chrono to 180 and starts Timer1. Timer1_Tick counts Chrono down and
''' locks the answer box at zero, while BtnReponse_Click compares Reponse with Tampon1Ok and stops
''' the timer. The hidden Tampon labels and Chrono are the only state passed between these handlers,
''' so a round must be generated before an answer can be graded.
''' </summary>
Public Class JeuxPFCommerce

    ''' <summary>
    ''' Puts the form in its idle state: every result, heading and formula label hidden, masquer1
    ''' and Masquer2 shown, the answer box enabled and empty. Filling the list comes after these
    ''' settings, so the selection change it triggers sees them already in place.
    ''' </summary>
    Private Sub JeuxPFCommerce_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        beneficeRealise.Visible = False
        PerteRealise.Visible = False

        ' masquer1 and Masquer2 start visible; choosing an exercise hides masquer1, and
        ' BtnReponse_Click hides both.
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
        Reponse1Ok.Text = ""
        Reponse.Text = ""

        ' Entry labels in list order; the handlers test only their positions in the list, never
        ' their text.
        Dim OptionPa, OptionCommerceA, PrixA, BeneficeA As String
        OptionPa = "Choix"
        OptionCommerceA = "Prix de revient"
        PrixA = "Prix de vente"
        BeneficeA = "bénéfice ou perte"

        ' Position matters: 0 is the placeholder, 1 cost price, 2 sales revenue, 3 profit or loss,
        ' and every handler below compares SelectedIndex with these numbers.
        OptionCommerce.Items.AddRange(New String() {OptionPa, OptionCommerceA, PrixA, BeneficeA})
        ' Selecting index 0 raises OptionCommerce_SelectedIndexChanged, which with no exercise
        ' chosen only writes a statement into Enonce; it fills no Tampon label and does not start
        ' Timer1.
        OptionCommerce.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Starts a new round for the exercise just chosen. The body repeats BtnOperation_Click line
    ''' for line, so any change to ranges, wording or formulas has to be made in both. With index 0,
    ''' only Enonce changes; the timer, Chrono and panels keep their previous state.
    ''' </summary>
    Private Sub OptionCommerce_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionCommerce.SelectedIndexChanged

        ' Declared with upper bound 11 (twelve slots) but filled 0 to 10; the index drawn below
        ' never exceeds 10, so the empty slot is never read. The same holds for Légume (filled
        ' 0-5, index 0-5), Unité (0-3) and UnitéLot (0-6).
        Dim Prénom(11) As String
        Prénom(0) = "Paul"
        Prénom(1) = "Marc"
        Prénom(2) = "Sophie"
        Prénom(3) = "Lucie"
        Prénom(4) = "Claire"
        Prénom(5) = "Hugo"
        Prénom(6) = "Julie"
        Prénom(7) = "Nadia"
        Prénom(8) = "Eric"
        Prénom(9) = "Anne"
        Prénom(10) = "Yves"

        Dim Légume(6) As String
        Légume(0) = "oranges"
        Légume(1) = "pamplemousses"
        Légume(2) = "papayes"
        Légume(3) = "citrons"
        Légume(4) = "pastèques"
        Légume(5) = "concombres"

        Dim Unité(4) As String
        Unité(0) = "régimes de bananes"
        Unité(1) = "régimes de plantains"
        Unité(2) = "cajos de tomates"
        Unité(3) = "alvéoles d'oeufs"

        Dim UnitéLot(7) As String
        UnitéLot(0) = "sacs de pommes de terre"
        UnitéLot(1) = "sacs de patates"
        UnitéLot(2) = "sacs de macabos"
        UnitéLot(3) = "sacs de riz"
        UnitéLot(4) = "bidons d'huile"
        UnitéLot(5) = "sacs de farine"
        UnitéLot(6) = "sacs de maïs"

        Dim IndicePrenom As Integer
        Dim IndiceLegume As Integer
        Dim IndiceUnite As Integer
        Dim IndiceLot As Integer
        ' Randomize reseeds Rnd from the system timer on every round. Rnd returns a value in [0,
        ' 1), so Int(n * Rnd()) is an integer from 0 to n - 1; for example Int(11 * 0.999) = 10,
        ' the last filled name.
        Randomize()
        IndicePrenom = Int(((11 - 0) * Rnd()) + 0)
        IndiceLegume = Int(((6 - 0) * Rnd()) + 0)
        IndiceUnite = Int(((4 - 0) * Rnd()) + 0)
        IndiceLot = Int(((7 - 0) * Rnd()) + 0)

        ' Each Ecart is 0 to 4 and is the gap between the units bought and the units sold of one
        ' product.
        Dim EcartA As Integer
        EcartA = Int(((5 - 0) * Rnd()) + 0)
        Dim EcartB As Integer
        EcartB = Int(((5 - 0) * Rnd()) + 0)
        Dim EcartC As Integer
        EcartC = Int(((5 - 0) * Rnd()) + 0)

        ' Quantity bought of the first family, 5 to 54, used as the multiplier of Prix1a in the
        ' cost price. Subtracting EcartA keeps the quantity sold between 1 and 54 and never above
        ' the quantity bought.
        Dim PrixaAAKG As Integer
        PrixaAAKG = Int(((50 - 0) * Rnd()) + 0) + 5
        Dim nombresa1Vendu As Integer
        ' Example: PrixaAAKG 10 and EcartA 2 give 8 units sold.
        nombresa1Vendu = PrixaAAKG - EcartA

        Dim PrixbAAKG As Integer
        PrixbAAKG = Int(((50 - 0) * Rnd()) + 0) + 5
        Dim nombresb1Vendu As Integer
        nombresb1Vendu = PrixbAAKG - EcartB

        Dim PrixcAAKG As Integer
        PrixcAAKG = Int(((50 - 0) * Rnd()) + 0) + 5
        Dim nombresc1Vendu As Integer
        nombresc1Vendu = PrixcAAKG - EcartC

        ' Unit purchase prices in steps of 10: Prix1a 100-190, Prix1b 1000-1990 and Prix1c
        ' 10000-10990, so the three families differ by about a factor of ten.
        Dim Prix1a As Integer
        Prix1a = Int(((10 - 0) * Rnd()) + 0) * 10 + 100
        Dim Prix1b As Integer
        Prix1b = Int(((100 - 0) * Rnd()) + 0) * 10 + 1000
        Dim Prix1c As Integer
        Prix1c = Int(((100 - 0) * Rnd()) + 0) * 10 + 10000

        ' Each sale price adds a non-negative markup to its purchase price (0-90 for a, 0-990 for
        ' b and c), so no unit sells below its cost. A loss can still come from unsold units and
        ' from Deplacement.
        Dim Prix2a As Integer
        Dim Prix2b As Integer
        Dim Prix2c As Integer
        Prix2a = Prix1a + Int(((10 - 0) * Rnd()) + 0) * 10
        Prix2b = Prix1b + Int(((100 - 0) * Rnd()) + 0) * 10
        Prix2c = Prix1c + Int(((100 - 0) * Rnd()) + 0) * 10

        ' Transport and taxes, 2000 to 11990 in steps of 10; this amount enters only the cost
        ' price, never the revenue.
        Dim Deplacement As Integer
        Deplacement = Int(((1000 - 0) * Rnd()) + 0) * 10 + 2000

        ' Picks which two of the three families appear: 0 pairs Légume with Unité (a and b), 1
        ' pairs Légume with UnitéLot (a and c), and 2 pairs Unité with UnitéLot (b and c). Every
        ' formula below branches on this same value, so the statement and the expected answer
        ' always use the same pair.
        Dim PrixLot As Integer
        PrixLot = Int(((3 - 0) * Rnd()) + 0)

        ' The statement gives the quantities bought with their unit purchase prices, then the
        ' quantities sold with their unit sale prices, then Deplacement, each amount followed by
        ' f.
        If PrixLot = 0 Then
            Enonce.Text = Prénom(IndicePrenom).ToString + " achète " + PrixaAAKG.ToString + " " + Légume(IndiceLegume).ToString + " à " + Prix1a.ToString + "f l'unité puis " + PrixbAAKG.ToString + " " + Unité(IndiceUnite).ToString + " à " + Prix1b.ToString + "f l'unité. On vend " + nombresa1Vendu.ToString + " " + Légume(IndiceLegume).ToString + " à " + Prix2a.ToString + "f l'unité et " + nombresb1Vendu.ToString + " " + Unité(IndiceUnite).ToString + " à " + Prix2b.ToString + "f l'unité. Le transport et les taxes ont coûtés " + Deplacement.ToString + "f."
        ElseIf PrixLot = 1 Then
            Enonce.Text = Prénom(IndicePrenom).ToString + " achète " + PrixaAAKG.ToString + " " + Légume(IndiceLegume).ToString + " à " + Prix1a.ToString + "f l'unité puis " + PrixcAAKG.ToString + " " + UnitéLot(IndiceLot).ToString + " à " + Prix1c.ToString + "f l'unité. On vend " + nombresa1Vendu.ToString + " " + Légume(IndiceLegume).ToString + " à " + Prix2a.ToString + "f l'unité et " + nombresc1Vendu.ToString + " " + UnitéLot(IndiceLot).ToString + " à " + Prix2c.ToString + "f l'unité. Le transport et les taxes ont coûtés " + Deplacement.ToString + "f."
        Else
            Enonce.Text = Prénom(IndicePrenom).ToString + " achète " + PrixbAAKG.ToString + " " + Unité(IndiceUnite).ToString + " à " + Prix1b.ToString + "f l'unité puis " + PrixcAAKG.ToString + " " + UnitéLot(IndiceLot).ToString + " à " + Prix1c.ToString + "f l'unité. On vend " + nombresb1Vendu.ToString + " " + Unité(IndiceUnite).ToString + " à " + Prix2b.ToString + "f l'unité et " + nombresc1Vendu.ToString + " " + UnitéLot(IndiceLot).ToString + " à " + Prix2c.ToString + "f l'unité. Le transport et les taxes ont coûtés " + Deplacement.ToString + "f."
        End If

        ' Cost price: quantity bought times purchase price for both products, plus Deplacement.
        ' Each exercise block first clears any result left by the previous round and restarts the
        ' countdown.
        If OptionCommerce.SelectedIndex = 1 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            beneficeRealise.Visible = False
            PerteRealise.Visible = False

            ' Only the heading pair for the chosen exercise is shown: PR for index 1, PV for 2,
            ' Benefice for 3.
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
            ' Chrono holds the countdown as text; Timer1_Tick and BtnReponse_Click convert it to a
            ' number, so it must always hold digits.
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse1Ok.Text = ""
            ' Clearing Reponse and Reponse1Ok removes the previous round's answer and correction.
            Reponse.Text = ""
            If PrixLot = 0 Then
                ' Tampon1Ok holds the exact string the answer must match: the number followed by
                ' f. Example with PrixLot 0: 10 units at 120f, 6 at 1500f and 3000f of transport
                ' give 1200 + 9000 + 3000 = 13200, so the expected text is "13200f".
                Tampon1Ok.Text = ((PrixaAAKG * Prix1a) + (PrixbAAKG * Prix1b) + Deplacement).ToString + "f"
                ' Tampon2Ok holds the formula used as the correction, ending with the same total:
                ' "10 x 120f + 6 x 1500f + 3000f = 13200f".
                Tampon2Ok.Text = PrixaAAKG.ToString + " x " + Prix1a.ToString + "f + " + PrixbAAKG.ToString + " x " + Prix1b.ToString + "f + " + Deplacement.ToString + "f = " + ((PrixaAAKG * Prix1a) + (PrixbAAKG * Prix1b) + Deplacement).ToString + "f"
            ElseIf PrixLot = 1 Then
                Tampon1Ok.Text = ((PrixaAAKG * Prix1a) + (PrixcAAKG * Prix1c) + Deplacement).ToString + "f"
                Tampon2Ok.Text = PrixaAAKG.ToString + " x " + Prix1a.ToString + "f + " + PrixcAAKG.ToString + " x " + Prix1c.ToString + "f + " + Deplacement.ToString + "f = " + ((PrixaAAKG * Prix1a) + (PrixcAAKG * Prix1c) + Deplacement).ToString + "f"
            Else
                Tampon1Ok.Text = ((PrixbAAKG * Prix1b) + (PrixcAAKG * Prix1c) + Deplacement).ToString + "f"
                Tampon2Ok.Text = PrixbAAKG.ToString + " x " + Prix1b.ToString + "f + " + PrixcAAKG.ToString + " x " + Prix1c.ToString + "f + " + Deplacement.ToString + "f = " + ((PrixbAAKG * Prix1b) + (PrixcAAKG * Prix1c) + Deplacement).ToString + "f"
            End If

        End If

        ' Sales revenue: quantity sold times sale price for both products; Deplacement plays no
        ' part here.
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
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse1Ok.Text = ""
            Reponse.Text = ""
            ' Branches on the same PrixLot as the statement, so the pair matches.
            If PrixLot = 0 Then
                ' Continuing the example with EcartA 2, EcartB 1 and sale prices 150f and 1600f: 8
                ' x 150 + 5 x 1600 = 1200 + 8000 = 9200, so the expected answer is "9200f".
                Tampon1Ok.Text = ((nombresa1Vendu * Prix2a) + (nombresb1Vendu * Prix2b)).ToString + "f"
                Tampon2Ok.Text = nombresa1Vendu.ToString + " x " + Prix2a.ToString + "f + " + nombresb1Vendu.ToString + " x " + Prix2b.ToString + "f = " + ((nombresa1Vendu * Prix2a) + (nombresb1Vendu * Prix2b)).ToString + "f"
            ElseIf PrixLot = 1 Then
                Tampon1Ok.Text = ((nombresa1Vendu * Prix2a) + (nombresc1Vendu * Prix2c)).ToString + "f"
                Tampon2Ok.Text = nombresa1Vendu.ToString + " x " + Prix2a.ToString + "f + " + nombresc1Vendu.ToString + " x " + Prix2c.ToString + "f = " + ((nombresa1Vendu * Prix2a) + (nombresc1Vendu * Prix2c)).ToString + "f"
            Else
                Tampon1Ok.Text = ((nombresb1Vendu * Prix2b) + (nombresc1Vendu * Prix2c)).ToString + "f"
                Tampon2Ok.Text = nombresb1Vendu.ToString + " x " + Prix2b.ToString + "f + " + nombresc1Vendu.ToString + " x " + Prix2c.ToString + "f = " + ((nombresb1Vendu * Prix2b) + (nombresc1Vendu * Prix2c)).ToString + "f"
            End If

        End If

        ' Profit or loss: the index 2 revenue minus the index 1 cost, both rebuilt inline from the
        ' same drawn values.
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
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse1Ok.Text = ""
            Reponse.Text = ""
            If PrixLot = 0 Then
                ' The expected answer is the absolute difference, so the student types the amount
                ' without a sign; whether it is a profit or a loss is shown separately. In the
                ' example, 9200 - 13200 = -4000 gives "4000f".
                Tampon1Ok.Text = Math.Abs(((nombresa1Vendu * Prix2a) + (nombresb1Vendu * Prix2b)) - ((PrixaAAKG * Prix1a) + (PrixbAAKG * Prix1b) + Deplacement)).ToString + "f"
                ' The signed difference is stored through an implicit Integer-to-String
                ' conversion, with no f suffix. BtnReponse_Click reads it back as a number to
                ' choose between beneficeRealise and PerteRealise.
                Tampon3Ok.Text = ((nombresa1Vendu * Prix2a) + (nombresb1Vendu * Prix2b)) - ((PrixaAAKG * Prix1a) + (PrixbAAKG * Prix1b) + Deplacement)
                ' The formula always subtracts the smaller total from the larger. Equal totals
                ' fall to the Else branch and give cost minus revenue = 0f. In the example, 9200 >
                ' 13200 is false, so the text is "13200 - 9200 = 4000f".
                If ((nombresa1Vendu * Prix2a) + (nombresb1Vendu * Prix2b)) > ((PrixaAAKG * Prix1a) + (PrixbAAKG * Prix1b) + Deplacement) Then
                    Tampon2Ok.Text = ((nombresa1Vendu * Prix2a) + (nombresb1Vendu * Prix2b)).ToString + "f - " + ((PrixaAAKG * Prix1a) + (PrixbAAKG * Prix1b) + Deplacement).ToString + " = " + Tampon1Ok.Text
                Else
                    Tampon2Ok.Text = ((PrixaAAKG * Prix1a) + (PrixbAAKG * Prix1b) + Deplacement).ToString + " - " + ((nombresa1Vendu * Prix2a) + (nombresb1Vendu * Prix2b)).ToString + " = " + Tampon1Ok.Text
                End If
            ElseIf PrixLot = 1 Then
                ' Same computation as the branch above, for the a and c pair.
                Tampon1Ok.Text = Math.Abs(((nombresa1Vendu * Prix2a) + (nombresc1Vendu * Prix2c)) - ((PrixaAAKG * Prix1a) + (PrixcAAKG * Prix1c) + Deplacement)).ToString + "f"
                Tampon3Ok.Text = ((nombresa1Vendu * Prix2a) + (nombresc1Vendu * Prix2c)) - ((PrixaAAKG * Prix1a) + (PrixcAAKG * Prix1c) + Deplacement)
                If ((nombresa1Vendu * Prix2a) + (nombresc1Vendu * Prix2c)) > ((PrixaAAKG * Prix1a) + (PrixcAAKG * Prix1c) + Deplacement) Then
                    Tampon2Ok.Text = ((nombresa1Vendu * Prix2a) + (nombresc1Vendu * Prix2c)).ToString + "f - " + ((PrixaAAKG * Prix1a) + (PrixcAAKG * Prix1c) + Deplacement).ToString + "f = " + Tampon1Ok.Text
                Else
                    Tampon2Ok.Text = ((PrixaAAKG * Prix1a) + (PrixcAAKG * Prix1c) + Deplacement).ToString + "f - " + ((nombresa1Vendu * Prix2a) + (nombresc1Vendu * Prix2c)).ToString + "f = " + Tampon1Ok.Text
                End If
            Else
                Tampon1Ok.Text = Math.Abs(((nombresb1Vendu * Prix2b) + (nombresc1Vendu * Prix2c)) - ((PrixbAAKG * Prix1b) + (PrixcAAKG * Prix1c) + Deplacement)).ToString + "f"
                Tampon3Ok.Text = ((nombresb1Vendu * Prix2b) + (nombresc1Vendu * Prix2c)) - ((PrixbAAKG * Prix1b) + (PrixcAAKG * Prix1c) + Deplacement)
                If ((nombresb1Vendu * Prix2b) + (nombresc1Vendu * Prix2c)) > ((PrixbAAKG * Prix1b) + (PrixcAAKG * Prix1c) + Deplacement) Then
                    Tampon2Ok.Text = ((nombresb1Vendu * Prix2b) + (nombresc1Vendu * Prix2c)).ToString + "f - " + ((PrixbAAKG * Prix1b) + (PrixcAAKG * Prix1c) + Deplacement).ToString + "f = " + Tampon1Ok.Text
                Else
                    Tampon2Ok.Text = ((PrixbAAKG * Prix1b) + (PrixcAAKG * Prix1c) + Deplacement).ToString + "f - " + ((nombresb1Vendu * Prix2b) + (nombresc1Vendu * Prix2c)).ToString + "f = " + Tampon1Ok.Text
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Grades the typed answer against the text left in Tampon1Ok by the last round; with index 0
    ''' no block runs. A graded click stops Timer1 and disables Reponse, so a round allows one
    ''' attempt. Later clicks regrade the same text and give the same result.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If OptionCommerce.SelectedIndex = 1 Then
            ' The correction comes from Tampon2Ok of the current round, so it always matches the
            ' statement on screen.
            Reponse1Ok.Text = Tampon2Ok.Text
            ' Every click shows the worked solution (hiding Masquer2 exposes the formula and
            ' Reponse1Ok); after time-up nothing is graded and the time-up result stays.
            masquer1.Visible = False
            Masquer2.Visible = False
            ' Chrono.Text is converted to a number for this comparison, so the text "0" written by
            ' Timer1_Tick matches.
            If Chrono.Text = 0 Then Exit Sub
            ' Exact string comparison with Tampon1Ok, so the answer must carry the f suffix and no
            ' spaces or separators: "13200f" passes, while "13200" and "13 200f" fail.
            If Reponse.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                beneficeRealise.Visible = False
                PerteRealise.Visible = False
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            ' A second If rather than Else; neither block changes Reponse.Text or Tampon1Ok.Text,
            ' so exactly one of the two runs.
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

        ' Same grading steps for the sales revenue exercise.
        If OptionCommerce.SelectedIndex = 2 Then
            Reponse1Ok.Text = Tampon2Ok.Text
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
            Reponse1Ok.Text = Tampon2Ok.Text
            ' Tampon3Ok holds the signed difference as text and is converted for this comparison.
            ' A positive value shows beneficeRealise; zero or a negative value shows PerteRealise,
            ' so "-4000" from the example shows PerteRealise. This runs before the time check, so
            ' the label appears even after time is up.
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
    ''' Draws a new round for the exercise already selected, without changing the selection. The
    ''' code repeats OptionCommerce_SelectedIndexChanged, so the two must be kept in step.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        Dim Prénom(11) As String
        Prénom(0) = "Paul"
        Prénom(1) = "Marc"
        Prénom(2) = "Sophie"
        Prénom(3) = "Lucie"
        Prénom(4) = "Claire"
        Prénom(5) = "Hugo"
        Prénom(6) = "Julie"
        Prénom(7) = "Nadia"
        Prénom(8) = "Eric"
        Prénom(9) = "Anne"
        Prénom(10) = "Yves"

        Dim Légume(6) As String
        Légume(0) = "oranges"
        Légume(1) = "pamplemousses"
        Légume(2) = "papayes"
        Légume(3) = "citrons"
        Légume(4) = "pastèques"
        Légume(5) = "concombres"

        Dim Unité(4) As String
        Unité(0) = "régimes de bananes"
        Unité(1) = "régimes de plantains"
        Unité(2) = "cajos de tomates"
        Unité(3) = "alvéoles d'oeufs"

        Dim UnitéLot(7) As String
        UnitéLot(0) = "sacs de pommes de terre"
        UnitéLot(1) = "sacs de patates"
        UnitéLot(2) = "sacs de macabos"
        UnitéLot(3) = "sacs de riz"
        UnitéLot(4) = "bidons d'huile"
        UnitéLot(5) = "sacs de farine"
        UnitéLot(6) = "sacs de maïs"

        Dim IndicePrenom As Integer
        Dim IndiceLegume As Integer
        Dim IndiceUnite As Integer
        Dim IndiceLot As Integer
        ' All values are drawn fresh on each click. The statement, the three Tampon values and the
        ' countdown are all replaced, and any answer in progress is discarded.
        Randomize()
        IndicePrenom = Int(((11 - 0) * Rnd()) + 0)
        IndiceLegume = Int(((6 - 0) * Rnd()) + 0)
        IndiceUnite = Int(((4 - 0) * Rnd()) + 0)
        IndiceLot = Int(((7 - 0) * Rnd()) + 0)

        Dim EcartA As Integer
        EcartA = Int(((5 - 0) * Rnd()) + 0)
        Dim EcartB As Integer
        EcartB = Int(((5 - 0) * Rnd()) + 0)
        Dim EcartC As Integer
        EcartC = Int(((5 - 0) * Rnd()) + 0)

        Dim PrixaAAKG As Integer
        PrixaAAKG = Int(((50 - 0) * Rnd()) + 0) + 5
        Dim nombresa1Vendu As Integer
        nombresa1Vendu = PrixaAAKG - EcartA

        Dim PrixbAAKG As Integer
        PrixbAAKG = Int(((50 - 0) * Rnd()) + 0) + 5
        Dim nombresb1Vendu As Integer
        nombresb1Vendu = PrixbAAKG - EcartB

        Dim PrixcAAKG As Integer
        PrixcAAKG = Int(((50 - 0) * Rnd()) + 0) + 5
        Dim nombresc1Vendu As Integer
        nombresc1Vendu = PrixcAAKG - EcartC

        Dim Prix1a As Integer
        Prix1a = Int(((10 - 0) * Rnd()) + 0) * 10 + 100
        Dim Prix1b As Integer
        Prix1b = Int(((100 - 0) * Rnd()) + 0) * 10 + 1000
        Dim Prix1c As Integer
        Prix1c = Int(((100 - 0) * Rnd()) + 0) * 10 + 10000

        Dim Prix2a As Integer
        Dim Prix2b As Integer
        Dim Prix2c As Integer
        Prix2a = Prix1a + Int(((10 - 0) * Rnd()) + 0) * 10
        Prix2b = Prix1b + Int(((100 - 0) * Rnd()) + 0) * 10
        Prix2c = Prix1c + Int(((100 - 0) * Rnd()) + 0) * 10

        Dim Deplacement As Integer
        Deplacement = Int(((1000 - 0) * Rnd()) + 0) * 10 + 2000

        Dim PrixLot As Integer
        PrixLot = Int(((3 - 0) * Rnd()) + 0)

        If PrixLot = 0 Then
            Enonce.Text = Prénom(IndicePrenom).ToString + " achète " + PrixaAAKG.ToString + " " + Légume(IndiceLegume).ToString + " à " + Prix1a.ToString + "f l'unité puis " + PrixbAAKG.ToString + " " + Unité(IndiceUnite).ToString + " à " + Prix1b.ToString + "f l'unité. On vend " + nombresa1Vendu.ToString + " " + Légume(IndiceLegume).ToString + " à " + Prix2a.ToString + "f l'unité et " + nombresb1Vendu.ToString + " " + Unité(IndiceUnite).ToString + " à " + Prix2b.ToString + "f l'unité. Le transport et les taxes ont coûtés " + Deplacement.ToString + "f."
        ElseIf PrixLot = 1 Then
            Enonce.Text = Prénom(IndicePrenom).ToString + " achète " + PrixaAAKG.ToString + " " + Légume(IndiceLegume).ToString + " à " + Prix1a.ToString + "f l'unité puis " + PrixcAAKG.ToString + " " + UnitéLot(IndiceLot).ToString + " à " + Prix1c.ToString + "f l'unité. On vend " + nombresa1Vendu.ToString + " " + Légume(IndiceLegume).ToString + " à " + Prix2a.ToString + "f l'unité et " + nombresc1Vendu.ToString + " " + UnitéLot(IndiceLot).ToString + " à " + Prix2c.ToString + "f l'unité. Le transport et les taxes ont coûtés " + Deplacement.ToString + "f."
        Else
            Enonce.Text = Prénom(IndicePrenom).ToString + " achète " + PrixbAAKG.ToString + " " + Unité(IndiceUnite).ToString + " à " + Prix1b.ToString + "f l'unité puis " + PrixcAAKG.ToString + " " + UnitéLot(IndiceLot).ToString + " à " + Prix1c.ToString + "f l'unité. On vend " + nombresb1Vendu.ToString + " " + Unité(IndiceUnite).ToString + " à " + Prix2b.ToString + "f l'unité et " + nombresc1Vendu.ToString + " " + UnitéLot(IndiceLot).ToString + " à " + Prix2c.ToString + "f l'unité. Le transport et les taxes ont coûtés " + Deplacement.ToString + "f."
        End If

        ' The same three exercise blocks as in the selection handler; with index 0 only Enonce is
        ' rewritten.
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
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse1Ok.Text = ""
            Reponse.Text = ""
            If PrixLot = 0 Then
                Tampon1Ok.Text = ((PrixaAAKG * Prix1a) + (PrixbAAKG * Prix1b) + Deplacement).ToString + "f"
                Tampon2Ok.Text = PrixaAAKG.ToString + " x " + Prix1a.ToString + "f + " + PrixbAAKG.ToString + " x " + Prix1b.ToString + "f + " + Deplacement.ToString + "f = " + ((PrixaAAKG * Prix1a) + (PrixbAAKG * Prix1b) + Deplacement).ToString + "f"
            ElseIf PrixLot = 1 Then
                Tampon1Ok.Text = ((PrixaAAKG * Prix1a) + (PrixcAAKG * Prix1c) + Deplacement).ToString + "f"
                Tampon2Ok.Text = PrixaAAKG.ToString + " x " + Prix1a.ToString + "f + " + PrixcAAKG.ToString + " x " + Prix1c.ToString + "f + " + Deplacement.ToString + "f = " + ((PrixaAAKG * Prix1a) + (PrixcAAKG * Prix1c) + Deplacement).ToString + "f"
            Else
                Tampon1Ok.Text = ((PrixbAAKG * Prix1b) + (PrixcAAKG * Prix1c) + Deplacement).ToString + "f"
                Tampon2Ok.Text = PrixbAAKG.ToString + " x " + Prix1b.ToString + "f + " + PrixcAAKG.ToString + " x " + Prix1c.ToString + "f + " + Deplacement.ToString + "f = " + ((PrixbAAKG * Prix1b) + (PrixcAAKG * Prix1c) + Deplacement).ToString + "f"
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
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse1Ok.Text = ""
            Reponse.Text = ""
            If PrixLot = 0 Then
                Tampon1Ok.Text = ((nombresa1Vendu * Prix2a) + (nombresb1Vendu * Prix2b)).ToString + "f"
                Tampon2Ok.Text = nombresa1Vendu.ToString + " x " + Prix2a.ToString + "f + " + nombresb1Vendu.ToString + " x " + Prix2b.ToString + "f = " + ((nombresa1Vendu * Prix2a) + (nombresb1Vendu * Prix2b)).ToString + "f"
            ElseIf PrixLot = 1 Then
                Tampon1Ok.Text = ((nombresa1Vendu * Prix2a) + (nombresc1Vendu * Prix2c)).ToString + "f"
                Tampon2Ok.Text = nombresa1Vendu.ToString + " x " + Prix2a.ToString + "f + " + nombresc1Vendu.ToString + " x " + Prix2c.ToString + "f = " + ((nombresa1Vendu * Prix2a) + (nombresc1Vendu * Prix2c)).ToString + "f"
            Else
                Tampon1Ok.Text = ((nombresb1Vendu * Prix2b) + (nombresc1Vendu * Prix2c)).ToString + "f"
                Tampon2Ok.Text = nombresb1Vendu.ToString + " x " + Prix2b.ToString + "f + " + nombresc1Vendu.ToString + " x " + Prix2c.ToString + "f = " + ((nombresb1Vendu * Prix2b) + (nombresc1Vendu * Prix2c)).ToString + "f"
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
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse1Ok.Text = ""
            Reponse.Text = ""
            If PrixLot = 0 Then
                ' Same profit-or-loss computation as the selection handler: the absolute
                ' difference in Tampon1Ok and the signed one in Tampon3Ok.
                Tampon1Ok.Text = Math.Abs(((nombresa1Vendu * Prix2a) + (nombresb1Vendu * Prix2b)) - ((PrixaAAKG * Prix1a) + (PrixbAAKG * Prix1b) + Deplacement)).ToString + "f"
                Tampon3Ok.Text = ((nombresa1Vendu * Prix2a) + (nombresb1Vendu * Prix2b)) - ((PrixaAAKG * Prix1a) + (PrixbAAKG * Prix1b) + Deplacement)
                If ((nombresa1Vendu * Prix2a) + (nombresb1Vendu * Prix2b)) > ((PrixaAAKG * Prix1a) + (PrixbAAKG * Prix1b) + Deplacement) Then
                    Tampon2Ok.Text = ((nombresa1Vendu * Prix2a) + (nombresb1Vendu * Prix2b)).ToString + "f - " + ((PrixaAAKG * Prix1a) + (PrixbAAKG * Prix1b) + Deplacement).ToString + " = " + Tampon1Ok.Text
                Else
                    Tampon2Ok.Text = ((PrixaAAKG * Prix1a) + (PrixbAAKG * Prix1b) + Deplacement).ToString + " - " + ((nombresa1Vendu * Prix2a) + (nombresb1Vendu * Prix2b)).ToString + " = " + Tampon1Ok.Text
                End If
            ElseIf PrixLot = 1 Then
                Tampon1Ok.Text = Math.Abs(((nombresa1Vendu * Prix2a) + (nombresc1Vendu * Prix2c)) - ((PrixaAAKG * Prix1a) + (PrixcAAKG * Prix1c) + Deplacement)).ToString + "f"
                Tampon3Ok.Text = ((nombresa1Vendu * Prix2a) + (nombresc1Vendu * Prix2c)) - ((PrixaAAKG * Prix1a) + (PrixcAAKG * Prix1c) + Deplacement)
                If ((nombresa1Vendu * Prix2a) + (nombresc1Vendu * Prix2c)) > ((PrixaAAKG * Prix1a) + (PrixcAAKG * Prix1c) + Deplacement) Then
                    Tampon2Ok.Text = ((nombresa1Vendu * Prix2a) + (nombresc1Vendu * Prix2c)).ToString + "f - " + ((PrixaAAKG * Prix1a) + (PrixcAAKG * Prix1c) + Deplacement).ToString + "f = " + Tampon1Ok.Text
                Else
                    Tampon2Ok.Text = ((PrixaAAKG * Prix1a) + (PrixcAAKG * Prix1c) + Deplacement).ToString + "f - " + ((nombresa1Vendu * Prix2a) + (nombresc1Vendu * Prix2c)).ToString + "f = " + Tampon1Ok.Text
                End If
            Else
                Tampon1Ok.Text = Math.Abs(((nombresb1Vendu * Prix2b) + (nombresc1Vendu * Prix2c)) - ((PrixbAAKG * Prix1b) + (PrixcAAKG * Prix1c) + Deplacement)).ToString + "f"
                Tampon3Ok.Text = ((nombresb1Vendu * Prix2b) + (nombresc1Vendu * Prix2c)) - ((PrixbAAKG * Prix1b) + (PrixcAAKG * Prix1c) + Deplacement)
                If ((nombresb1Vendu * Prix2b) + (nombresc1Vendu * Prix2c)) > ((PrixbAAKG * Prix1b) + (PrixcAAKG * Prix1c) + Deplacement) Then
                    Tampon2Ok.Text = ((nombresb1Vendu * Prix2b) + (nombresc1Vendu * Prix2c)).ToString + "f - " + ((PrixbAAKG * Prix1b) + (PrixcAAKG * Prix1c) + Deplacement).ToString + "f = " + Tampon1Ok.Text
                Else
                    Tampon2Ok.Text = ((PrixbAAKG * Prix1b) + (PrixcAAKG * Prix1c) + Deplacement).ToString + "f - " + ((nombresb1Vendu * Prix2b) + (nombresc1Vendu * Prix2c)).ToString + "f = " + Tampon1Ok.Text
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Counts the round down; after 180 ticks without a graded answer, the round is marked as
    ''' failed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented and written back as text, which works
        ' because every round sets it to "180".
        Chrono.Text -= 1
        ' At zero the timer stops, and ImageRater and TempsFini mark the time-up instead of
        ' TexteRater. Disabling Reponse blocks further typing, and BtnReponse_Click then only
        ' shows the correction.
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
