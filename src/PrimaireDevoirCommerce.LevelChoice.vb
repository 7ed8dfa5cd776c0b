' Sets up one round of a commerce exercise whenever a level is picked in NiveauFait. It draws
' random quantities, prices and fees, then derives purchase cost, fees, cost price, remaining
' quantity, sale price and profit or loss, and stores in Tampon1Ok the one figure the chosen level
' asks for. The question text joins a random name from ListView15, a random wording row from
' ListView14 and the drawn numbers into OperationFait. Each level reads the same first six columns
' of that row plus one column of its own. The handler then starts Timer1, loads the starting time
' from ListView4, hides the result controls, opens Reponse for input and disables NiveauFait until
' other code enables it again.
Partial Public Class PrimaireDevoirCommerce
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Only indices 0 to 5 are handled; with no selection (-1) or any other index none of the
    ''' blocks runs and the form is left as it was. The blocks are separate If statements, but since
    ''' nothing inside them changes SelectedIndex, only one of them runs per event.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        ' Level 0: the stored figure is the purchase cost, quantity times unit purchase price, and
        ' the question ends with column 6 of the drawn row.
        If NiveauFait.SelectedIndex = 0 Then
            ' Timer1 is a Windows Forms timer that ticks on the UI thread, so its first Tick can
            ' only run after this handler returns, by which time the clock text below is already
            ' set.
            Timer1.Start()
            ' Every level reads row 1, column 2 of ListView4, so all levels start the clock from
            ' the same value, and ListView4 needs at least two rows with three columns.
            Chrono.Text = ListView4.Items(1).SubItems(2).Text 'affiche les min dans le chrono 

            ' Randomize reseeds from the system timer on each selection, so picking a level again
            ' gives a new set of numbers.
            Randomize() 'génère un nv tirage à chaque instruction

            ' Int(n * Rnd()) + b gives a whole number from b to b + n - 1, since Rnd returns at
            ' least 0 and less than 1: quantity 100 to 1099, purchase price 25 to 74, sale price
            ' 25 to 174, each fee 1000 to 2999, and quantity taken out 10 to 209.
            quantite = Int(1000 * (Rnd() + 0)) + 100
            PA = Int(50 * (Rnd() + 0)) + 25
            PV = Int(150 * (Rnd() + 0)) + 25
            FD1 = Int(2000 * (Rnd() + 0)) + 1000
            FD2 = Int(2000 * (Rnd() + 0)) + 1000
            QuantiteGate = Int(200 * (Rnd() + 0)) + 10

            ' Worked example: quantite 500, PA 30, FD1 1500, FD2 2000, QuantiteGate 50 and PV 40
            ' give QuantiteRestant 450, PrixAchat 15000, FraisDivers 3500, PrixRevient 18500 and
            ' PrixVente 450 × 40 = 18000.
            QuantiteRestant = quantite - QuantiteGate
            PrixAchat = quantite * PA
            FraisDivers = FD1 + FD2
            PrixRevient = PrixAchat + FraisDivers
            PrixVente = QuantiteRestant * PV
            ' Benefice and perte are always the negative of each other; in the example Benefice is
            ' -500 and perte is 500, and level 5 picks which one to store.
            Benefice = PrixVente - PrixRevient
            perte = PrixRevient - PrixVente

            ' Tampon1Ok receives the figure this level asks for, with the F currency suffix; it is
            ' hidden further down, so the figure sits on the form without being shown yet.
            Tampon1Ok.Text = PrixAchat & "F"

            ' Each of these index fields starts from its list's row count, and the draws below
            ' turn them into row indices; in this handler only q and r are used to read rows.
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            ' With q = Count, Int(q * Rnd()) gives an index from 0 to Count - 1, so every row of
            ' the list can be drawn and a one-row list always gives 0. With an empty list the
            ' value is 0, and the Items lookup that uses it then throws. The same rule holds for
            ' r, the other index read below.
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            ' The drawn ListView14 row supplies the wording around the numbers; QuestionCommerce
            ' and Nom are not declared here, so they keep these rows after the handler returns.
            QuestionCommerce = Me.ListView14.Items(q)

            Nom = Me.ListView15.Items(r) 'ocmste affiche le nom des objets trouvés
            ' The question is built as name, column 0, quantity, column 1, purchase price, column
            ' 2, first fee, column 3, second fee, quantity taken out, column 4, sale price, column
            ' 5, and finally the level's own column; every level uses this order and differs only
            ' in that last column.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionCommerce.SubItems(0).Text & quantite & QuestionCommerce.SubItems(1).Text & PA & "F" & QuestionCommerce.SubItems(2).Text & FD1 & "F" & QuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate & QuestionCommerce.SubItems(4).Text & PV & "F" & QuestionCommerce.SubItems(5).Text & QuestionCommerce.SubItems(6).Text
            ' Clears the result images and texts of any previous round, and the stored figure is
            ' hidden along with them.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Only level 0 shows Nombre2 and hides Tampon2Ok, TamponSolution and TamponGrand; the
            ' other levels leave those controls as they are.
            Nombre2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False
            ' Reponse is opened for the answer while BtnOperation and BtnReponse stay disabled;
            ' this handler never enables them, so that is left to other events of the form.
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' Disabling NiveauFait stops another level from being picked while this round runs,
            ' until something else enables it again.
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        ' Level 1: the stored figure is the total of the two fees, and the question ends with
        ' column 8.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(1).SubItems(2).Text 'affiche les min dans le chrono 

            Randomize() 'génère un nv tirage à chaque instruction

            quantite = Int(1000 * (Rnd() + 0)) + 100
            PA = Int(50 * (Rnd() + 0)) + 25
            PV = Int(150 * (Rnd() + 0)) + 25
            FD1 = Int(2000 * (Rnd() + 0)) + 1000
            FD2 = Int(2000 * (Rnd() + 0)) + 1000
            QuantiteGate = Int(200 * (Rnd() + 0)) + 10

            QuantiteRestant = quantite - QuantiteGate
            PrixAchat = quantite * PA
            FraisDivers = FD1 + FD2
            PrixRevient = PrixAchat + FraisDivers
            PrixVente = QuantiteRestant * PV
            Benefice = PrixVente - PrixRevient
            perte = PrixRevient - PrixVente

            ' With the example draw this is 1500 + 2000 = 3500, stored as 3500F.
            Tampon1Ok.Text = FraisDivers & "F"

            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionCommerce = Me.ListView14.Items(q)
            Nom = Me.ListView15.Items(r) 'ocmste affiche le nom des objets trouvés
            ' Same layout as level 0, closed with column 8 of the row instead of column 6.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionCommerce.SubItems(0).Text & quantite & QuestionCommerce.SubItems(1).Text & PA & "F" & QuestionCommerce.SubItems(2).Text & FD1 & "F" & QuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate & QuestionCommerce.SubItems(4).Text & PV & "F" & QuestionCommerce.SubItems(5).Text & QuestionCommerce.SubItems(8).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            ' Level 1 re-enables Reponse2 as level 0 does; levels 2 to 5 leave its Enabled state
            ' unchanged.
            Reponse2.Enabled = True
            masquer.Visible = False
            ' Unlike level 0, levels 1 to 5 also make both buttons visible and clear Reponse2 and
            ' Reponse2Ok.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
        ' Level 2: the stored figure is the cost price, purchase cost plus both fees, with column
        ' 10 closing the question.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(1).SubItems(2).Text 'affiche les min dans le chrono 

            Randomize() 'génère un nv tirage à chaque instruction

            quantite = Int(1000 * (Rnd() + 0)) + 100
            PA = Int(50 * (Rnd() + 0)) + 25
            PV = Int(150 * (Rnd() + 0)) + 25
            FD1 = Int(2000 * (Rnd() + 0)) + 1000
            FD2 = Int(2000 * (Rnd() + 0)) + 1000
            QuantiteGate = Int(200 * (Rnd() + 0)) + 10

            QuantiteRestant = quantite - QuantiteGate
            PrixAchat = quantite * PA
            FraisDivers = FD1 + FD2
            PrixRevient = PrixAchat + FraisDivers
            PrixVente = QuantiteRestant * PV
            Benefice = PrixVente - PrixRevient
            perte = PrixRevient - PrixVente

            ' In the example draw this is 15000 + 3500 = 18500, stored as 18500F.
            Tampon1Ok.Text = PrixRevient & "F"

            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionCommerce = Me.ListView14.Items(q)
            Nom = Me.ListView15.Items(r) 'ocmste affiche le nom des objets trouvés
            OperationFait.Text = Nom.SubItems(0).Text & QuestionCommerce.SubItems(0).Text & quantite & QuestionCommerce.SubItems(1).Text & PA & "F" & QuestionCommerce.SubItems(2).Text & FD1 & "F" & QuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate & QuestionCommerce.SubItems(4).Text & PV & "F" & QuestionCommerce.SubItems(5).Text & QuestionCommerce.SubItems(10).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
        ' Level 3: the stored figure is the quantity left after QuantiteGate is taken out, with
        ' column 12 closing the question.
        If NiveauFait.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(1).SubItems(2).Text 'affiche les min dans le chrono 

            Randomize() 'génère un nv tirage à chaque instruction

            quantite = Int(1000 * (Rnd() + 0)) + 100
            PA = Int(50 * (Rnd() + 0)) + 25
            PV = Int(150 * (Rnd() + 0)) + 25
            FD1 = Int(2000 * (Rnd() + 0)) + 1000
            FD2 = Int(2000 * (Rnd() + 0)) + 1000
            QuantiteGate = Int(200 * (Rnd() + 0)) + 10

            QuantiteRestant = quantite - QuantiteGate
            PrixAchat = quantite * PA
            FraisDivers = FD1 + FD2
            PrixRevient = PrixAchat + FraisDivers
            PrixVente = QuantiteRestant * PV
            Benefice = PrixVente - PrixRevient
            perte = PrixRevient - PrixVente

            ' This is a quantity rather than an amount, so no F is appended and the number is
            ' converted to text on assignment; with the example draw it is 500 - 50 = 450.
            Tampon1Ok.Text = QuantiteRestant

            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionCommerce = Me.ListView14.Items(q)
            Nom = Me.ListView15.Items(r) 'ocmste affiche le nom des objets trouvés
            OperationFait.Text = Nom.SubItems(0).Text & QuestionCommerce.SubItems(0).Text & quantite & QuestionCommerce.SubItems(1).Text & PA & "F" & QuestionCommerce.SubItems(2).Text & FD1 & "F" & QuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate & QuestionCommerce.SubItems(4).Text & PV & "F" & QuestionCommerce.SubItems(5).Text & QuestionCommerce.SubItems(12).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
        ' Level 4: the stored figure is the sale price of the remaining quantity, with column 14
        ' closing the question.
        If NiveauFait.SelectedIndex = 4 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(1).SubItems(2).Text 'affiche les min dans le chrono 

            Randomize() 'génère un nv tirage à chaque instruction

            quantite = Int(1000 * (Rnd() + 0)) + 100
            PA = Int(50 * (Rnd() + 0)) + 25
            PV = Int(150 * (Rnd() + 0)) + 25
            FD1 = Int(2000 * (Rnd() + 0)) + 1000
            FD2 = Int(2000 * (Rnd() + 0)) + 1000
            QuantiteGate = Int(200 * (Rnd() + 0)) + 10

            QuantiteRestant = quantite - QuantiteGate
            PrixAchat = quantite * PA
            FraisDivers = FD1 + FD2
            PrixRevient = PrixAchat + FraisDivers
            PrixVente = QuantiteRestant * PV
            Benefice = PrixVente - PrixRevient
            perte = PrixRevient - PrixVente

            ' PrixVente uses QuantiteRestant, not quantite, so in the example it is 450 × 40 =
            ' 18000F rather than 500 × 40.
            Tampon1Ok.Text = PrixVente & "F"

            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionCommerce = Me.ListView14.Items(q)
            Nom = Me.ListView15.Items(r) 'ocmste affiche le nom des objets trouvés
            ' ListView14 rows need at least 15 columns for this level and 17 for level 5,
            ' otherwise the SubItems lookup throws.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionCommerce.SubItems(0).Text & quantite & QuestionCommerce.SubItems(1).Text & PA & "F" & QuestionCommerce.SubItems(2).Text & FD1 & "F" & QuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate & QuestionCommerce.SubItems(4).Text & PV & "F" & QuestionCommerce.SubItems(5).Text & QuestionCommerce.SubItems(14).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

        ' Level 5: the stored figure is the profit or the loss, whichever applies, with column 16
        ' closing the question.
        If NiveauFait.SelectedIndex = 5 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(1).SubItems(2).Text 'affiche les min dans le chrono 

            Randomize() 'génère un nv tirage à chaque instruction

            quantite = Int(1000 * (Rnd() + 0)) + 100
            PA = Int(50 * (Rnd() + 0)) + 25
            PV = Int(150 * (Rnd() + 0)) + 25
            FD1 = Int(2000 * (Rnd() + 0)) + 1000
            FD2 = Int(2000 * (Rnd() + 0)) + 1000
            QuantiteGate = Int(200 * (Rnd() + 0)) + 10

            QuantiteRestant = quantite - QuantiteGate
            PrixAchat = quantite * PA
            FraisDivers = FD1 + FD2
            PrixRevient = PrixAchat + FraisDivers
            PrixVente = QuantiteRestant * PV
            Benefice = PrixVente - PrixRevient
            perte = PrixRevient - PrixVente

            ' Only a sale price strictly above the cost price stores the profit; otherwise the
            ' loss, zero or positive, is stored, so an exact break-even gives 0F. In the example
            ' 18000 is not above 18500, so 500F is stored.
            If PrixVente > PrixRevient Then
                Tampon1Ok.Text = Benefice & "F"
            Else
                Tampon1Ok.Text = perte & "F"
            End If


            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionCommerce = Me.ListView14.Items(q)
            Nom = Me.ListView15.Items(r) 'ocmste affiche le nom des objets trouvés
            ' Same layout as the other levels, closed with column 16, the highest column any level
            ' reads.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionCommerce.SubItems(0).Text & quantite & QuestionCommerce.SubItems(1).Text & PA & "F" & QuestionCommerce.SubItems(2).Text & FD1 & "F" & QuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate & QuestionCommerce.SubItems(4).Text & PV & "F" & QuestionCommerce.SubItems(5).Text & QuestionCommerce.SubItems(16).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ' As in the other levels, the reset ends by clearing the answer boxes and their result
            ' labels, so the new round starts with empty input.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub

End Class
