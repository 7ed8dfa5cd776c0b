' Generates a randomized buying-and-selling word problem when BtnOperation is clicked, at the
' difficulty picked in NiveauFait. Each of the six levels draws the same random quantities, unit
' prices and extra costs, and derives purchase cost, total cost, remaining quantity, sale amount
' and profit or loss from them. The expected answer for the level goes into Tampon1Ok.Text. The
' question sentence in OperationFait is built from a random row of ListView14 and a random name
' from ListView15. The handler then starts Timer1 with a starting time read from ListView4, clears
' the answer boxes and locks the level selector and buttons so one question stays open at a time.
Partial Public Class PrimaireDevoirCommerce
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The six If blocks are independent, but SelectedIndex holds one value, so at most one runs;
    ''' an index of -1 or above 5 leaves the form unchanged. The branches are identical apart from
    ''' the answer stored in Tampon1Ok and the ListView14 column that ends the question, which is 6
    ''' + 2 × level.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        ' Local, so level 0 draws its ListView8 index without touching the form-level k that
        ' levels 1 to 5 overwrite.
        Dim indice8 As Integer

        ' Level 0 asks for the purchase cost. ListView4 needs at least two rows with three columns
        ' in row 1, and ListView14 and ListView15 need at least one row each, or the Items lookups
        ' below throw.
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' The countdown starts from the text in row 1, column 2 of ListView4, the same cell
            ' for every level.
            Chrono.Text = ListView4.Items(1).SubItems(2).Text

            ' Randomize reseeds Rnd from the system timer on each click, so repeated clicks do not
            ' replay the same numbers.
            Randomize()
            ' Rnd returns a value in [0, 1), so Int(1000 * Rnd()) is 0 to 999 and quantite is 100
            ' to 1099. By the same pattern PA is 25 to 74, PV is 25 to 174, FD1 and FD2 are 1000
            ' to 2999, and QuantiteGate is 10 to 209.
            quantite = CInt(Int((1000 * Rnd()) + 0) + 100)
            PA = CInt(Int((50 * Rnd()) + 0) + 25)
            PV = CInt(Int((150 * Rnd()) + 0) + 25)
            FD1 = CInt(Int((2000 * Rnd()) + 0) + 1000)
            FD2 = CInt(Int((2000 * Rnd()) + 0) + 1000)
            QuantiteGate = CInt(Int((200 * Rnd()) + 0) + 10)
            ' Worked example: quantite 500, PA 40, PV 60, FD1 1500, FD2 2000 and QuantiteGate 50
            ' give QuantiteRestant 450, PrixAchat 20000, FraisDivers 3500, PrixRevient 23500,
            ' PrixVente 27000, Benefice 3500 and perte -3500.
            QuantiteRestant = quantite - QuantiteGate
            PrixAchat = quantite * PA
            FraisDivers = FD1 + FD2
            PrixRevient = PrixAchat + FraisDivers
            PrixVente = QuantiteRestant * PV
            ' The sale amount uses only the units left after QuantiteGate is removed, while the
            ' cost covers the full quantity.
            Benefice = PrixVente - PrixRevient
            ' Benefice and perte are always each other's negation. Both are kept so level 5 can
            ' show whichever one is positive.
            perte = PrixRevient - PrixVente
            ' Tampon1Ok holds the expected answer as text with the F suffix, 20000F in the example
            ' above. It is hidden just below, so the value is stored without being shown.
            Tampon1Ok.Text = PrixAchat & "F"

            ' Lists 5 to 13 and 16 start from Count - 1, while q and r start from the full Count,
            ' which the comment below relies on.
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            indice8 = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            ' Int(Count * Rnd()) falls between 0 and Count - 1 for q and r, so every row of those
            ' lists can be drawn, and a list with a single row always gives index 0.
            i = Int((i * Rnd()) + 0)
            y = Int((y * Rnd()) + 0)
            z = Int((z * Rnd()) + 0)
            indice8 = Int((indice8 * Rnd()) + 0)
            x = Int((x * Rnd()) + 0)
            p = Int((p * Rnd()) + 0)
            m = Int((m * Rnd()) + 0)
            n = Int((n * Rnd()) + 0)
            o = Int((o * Rnd()) + 0)
            q = Int((q * Rnd()) + 0)
            r = Int((r * Rnd()) + 0)
            u = Int((u * Rnd()) + 0)


            ' QuestionCommerce and Nom are form-level, so the chosen question row and name stay
            ' available after the handler returns.
            QuestionCommerce = ListView14.Items(q)
            Nom = ListView15.Items(r)


            ' The sentence interleaves ListView14 columns 0 to 5 with the generated numbers and
            ' ends with column 6 for this level. QuantiteGate, column 4 and PV are joined without
            ' added spaces, so any spacing there has to come from the column text.
            OperationFait.Text = Nom.SubItems(0).Text & " " & QuestionCommerce.SubItems(0).Text & " " & quantite & " " & QuestionCommerce.SubItems(1).Text & " " & PA & "F" & " " & QuestionCommerce.SubItems(2).Text & " " & FD1 & "F" & " " & QuestionCommerce.SubItems(3).Text & " " & FD2 & "F. " & QuantiteGate & QuestionCommerce.SubItems(4).Text & PV & "F" & " " & QuestionCommerce.SubItems(5).Text & " " & QuestionCommerce.SubItems(6).Text

            ' Clears the outcome shown for any previous question before the new one appears.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' Disabling BtnOperation and BtnReponse and enabling the answer boxes leaves typing as
            ' the only action open when the question appears.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            ' The level selector is locked, so the answer stored in Tampon1Ok keeps matching the
            ' level of the open question.
            NiveauFait.Enabled = False
            ' Reponse2 is enabled above but hidden here, so it cannot be used until it is shown
            ' again.
            Reponse2.Visible = False
            Chrono.Visible = True
            ' Only this branch hides Tampon1Ok, Tampon2Ok, TamponSolution and TamponGrand; levels
            ' 1 to 5 leave their visibility as it was.
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False


            ' Unlike levels 1 to 5, this branch leaves Reponse2Ok.Text as it was.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If


        ' Level 1 asks for the total of the two extra costs. The draws and derived values are the
        ' same as at level 0.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(1).SubItems(2).Text

            Randomize()
            quantite = CInt(Int((1000 * Rnd()) + 0) + 100)
            PA = CInt(Int((50 * Rnd()) + 0) + 25)
            PV = CInt(Int((150 * Rnd()) + 0) + 25)
            FD1 = CInt(Int((2000 * Rnd()) + 0) + 1000)
            FD2 = CInt(Int((2000 * Rnd()) + 0) + 1000)
            QuantiteGate = CInt(Int((200 * Rnd()) + 0) + 10)
            QuantiteRestant = quantite - QuantiteGate
            PrixAchat = quantite * PA
            FraisDivers = FD1 + FD2
            PrixRevient = PrixAchat + FraisDivers
            PrixVente = QuantiteRestant * PV
            Benefice = PrixVente - PrixRevient
            perte = PrixRevient - PrixVente
            ' In the example, FD1 1500 plus FD2 2000 stores 3500F.
            Tampon1Ok.Text = FraisDivers & "F"

            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            ' Levels 1 to 5 write this index to the form-level k, not to the local indice8.
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Int((i * Rnd()) + 0)
            y = Int((y * Rnd()) + 0)
            z = Int((z * Rnd()) + 0)
            k = Int((k * Rnd()) + 0)
            x = Int((x * Rnd()) + 0)
            p = Int((p * Rnd()) + 0)
            m = Int((m * Rnd()) + 0)
            n = Int((n * Rnd()) + 0)
            o = Int((o * Rnd()) + 0)
            q = Int((q * Rnd()) + 0)
            r = Int((r * Rnd()) + 0)
            u = Int((u * Rnd()) + 0)


            QuestionCommerce = ListView14.Items(q)
            Nom = ListView15.Items(r)


            ' The level-1 question ends with ListView14 column 8.
            OperationFait.Text = Nom.SubItems(0).Text & " " & QuestionCommerce.SubItems(0).Text & " " & quantite & " " & QuestionCommerce.SubItems(1).Text & " " & PA & "F" & " " & QuestionCommerce.SubItems(2).Text & " " & FD1 & "F" & " " & QuestionCommerce.SubItems(3).Text & " " & FD2 & "F. " & QuantiteGate & QuestionCommerce.SubItems(4).Text & PV & "F" & " " & QuestionCommerce.SubItems(5).Text & " " & QuestionCommerce.SubItems(8).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            ' Both answer boxes are enabled, but Reponse2 is hidden a few lines further down.
            Reponse.Enabled = True
            Reponse2.Enabled = True


            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            Reponse2.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ' Also clears Reponse2Ok, which level 0 does not.
            Reponse2Ok.Text = ""
        End If

        ' Level 2 asks for the total cost, meaning purchase cost plus extra costs.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(1).SubItems(2).Text


            Randomize()
            quantite = CInt(Int((1000 * Rnd()) + 0) + 100)
            PA = CInt(Int((50 * Rnd()) + 0) + 25)
            PV = CInt(Int((150 * Rnd()) + 0) + 25)
            FD1 = CInt(Int((2000 * Rnd()) + 0) + 1000)
            FD2 = CInt(Int((2000 * Rnd()) + 0) + 1000)
            QuantiteGate = CInt(Int((200 * Rnd()) + 0) + 10)
            QuantiteRestant = quantite - QuantiteGate
            PrixAchat = quantite * PA
            FraisDivers = FD1 + FD2
            PrixRevient = PrixAchat + FraisDivers
            PrixVente = QuantiteRestant * PV
            Benefice = PrixVente - PrixRevient
            perte = PrixRevient - PrixVente
            ' In the example, 20000 + 3500 stores 23500F.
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

            i = Int((i * Rnd()) + 0)
            y = Int((y * Rnd()) + 0)
            z = Int((z * Rnd()) + 0)
            k = Int((k * Rnd()) + 0)
            x = Int((x * Rnd()) + 0)
            p = Int((p * Rnd()) + 0)
            m = Int((m * Rnd()) + 0)
            n = Int((n * Rnd()) + 0)
            o = Int((o * Rnd()) + 0)
            q = Int((q * Rnd()) + 0)
            r = Int((r * Rnd()) + 0)
            u = Int((u * Rnd()) + 0)


            QuestionCommerce = ListView14.Items(q)
            Nom = ListView15.Items(r)


            ' The level-2 question ends with ListView14 column 10.
            OperationFait.Text = Nom.SubItems(0).Text & " " & QuestionCommerce.SubItems(0).Text & " " & quantite & " " & QuestionCommerce.SubItems(1).Text & " " & PA & "F" & " " & QuestionCommerce.SubItems(2).Text & " " & FD1 & "F" & " " & QuestionCommerce.SubItems(3).Text & " " & FD2 & "F. " & QuantiteGate & QuestionCommerce.SubItems(4).Text & PV & "F" & " " & QuestionCommerce.SubItems(5).Text & " " & QuestionCommerce.SubItems(10).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            ' The outcome images and texts are reset as at every level, so no previous result
            ' stays on screen.
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

        ' Level 3 asks for the quantity left after QuantiteGate is removed.
        If NiveauFait.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(1).SubItems(2).Text


            Randomize()
            quantite = CInt(Int((1000 * Rnd()) + 0) + 100)
            PA = CInt(Int((50 * Rnd()) + 0) + 25)
            PV = CInt(Int((150 * Rnd()) + 0) + 25)
            FD1 = CInt(Int((2000 * Rnd()) + 0) + 1000)
            FD2 = CInt(Int((2000 * Rnd()) + 0) + 1000)
            QuantiteGate = CInt(Int((200 * Rnd()) + 0) + 10)
            QuantiteRestant = quantite - QuantiteGate
            PrixAchat = quantite * PA
            FraisDivers = FD1 + FD2
            PrixRevient = PrixAchat + FraisDivers
            PrixVente = QuantiteRestant * PV
            Benefice = PrixVente - PrixRevient
            perte = PrixRevient - PrixVente
            ' A quantity, not a price, so no F suffix is added and the number becomes the label
            ' text by implicit conversion; 500 - 50 stores 450.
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

            i = Int((i * Rnd()) + 0)
            y = Int((y * Rnd()) + 0)
            z = Int((z * Rnd()) + 0)
            k = Int((k * Rnd()) + 0)
            x = Int((x * Rnd()) + 0)
            p = Int((p * Rnd()) + 0)
            m = Int((m * Rnd()) + 0)
            n = Int((n * Rnd()) + 0)
            o = Int((o * Rnd()) + 0)
            q = Int((q * Rnd()) + 0)
            r = Int((r * Rnd()) + 0)
            u = Int((u * Rnd()) + 0)


            ' ListView14 and ListView15 are read with the drawn q and r exactly as at the other
            ' levels, so their row requirements still hold.
            QuestionCommerce = ListView14.Items(q)
            Nom = ListView15.Items(r)


            ' The level-3 question ends with ListView14 column 12.
            OperationFait.Text = Nom.SubItems(0).Text & " " & QuestionCommerce.SubItems(0).Text & " " & quantite & " " & QuestionCommerce.SubItems(1).Text & " " & PA & "F" & " " & QuestionCommerce.SubItems(2).Text & " " & FD1 & "F" & " " & QuestionCommerce.SubItems(3).Text & " " & FD2 & "F. " & QuantiteGate & QuestionCommerce.SubItems(4).Text & PV & "F" & " " & QuestionCommerce.SubItems(5).Text & " " & QuestionCommerce.SubItems(12).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            Reponse2.Visible = False
            masquer.Visible = False
            ' Locks the controls the same way as at the other levels.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

        ' Level 4 asks for the sale amount of the remaining units.
        If NiveauFait.SelectedIndex = 4 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(1).SubItems(2).Text


            Randomize()
            quantite = CInt(Int((1000 * Rnd()) + 0) + 100)
            PA = CInt(Int((50 * Rnd()) + 0) + 25)
            PV = CInt(Int((150 * Rnd()) + 0) + 25)
            FD1 = CInt(Int((2000 * Rnd()) + 0) + 1000)
            FD2 = CInt(Int((2000 * Rnd()) + 0) + 1000)
            QuantiteGate = CInt(Int((200 * Rnd()) + 0) + 10)
            QuantiteRestant = quantite - QuantiteGate
            PrixAchat = quantite * PA
            FraisDivers = FD1 + FD2
            PrixRevient = PrixAchat + FraisDivers
            PrixVente = QuantiteRestant * PV
            Benefice = PrixVente - PrixRevient
            perte = PrixRevient - PrixVente
            ' In the example, 450 × 60 stores 27000F.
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

            i = Int((i * Rnd()) + 0)
            y = Int((y * Rnd()) + 0)
            z = Int((z * Rnd()) + 0)
            k = Int((k * Rnd()) + 0)
            x = Int((x * Rnd()) + 0)
            p = Int((p * Rnd()) + 0)
            m = Int((m * Rnd()) + 0)
            n = Int((n * Rnd()) + 0)
            o = Int((o * Rnd()) + 0)
            q = Int((q * Rnd()) + 0)
            r = Int((r * Rnd()) + 0)
            u = Int((u * Rnd()) + 0)


            QuestionCommerce = ListView14.Items(q)
            Nom = ListView15.Items(r)


            ' The level-4 question ends with ListView14 column 14.
            OperationFait.Text = Nom.SubItems(0).Text & " " & QuestionCommerce.SubItems(0).Text & " " & quantite & " " & QuestionCommerce.SubItems(1).Text & " " & PA & "F" & " " & QuestionCommerce.SubItems(2).Text & " " & FD1 & "F" & " " & QuestionCommerce.SubItems(3).Text & " " & FD2 & "F. " & QuantiteGate & QuestionCommerce.SubItems(4).Text & PV & "F" & " " & QuestionCommerce.SubItems(5).Text & " " & QuestionCommerce.SubItems(14).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            ' Keeps the level fixed while the question is open.
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If


        ' Level 5 asks for the profit or the loss, whichever applies.
        If NiveauFait.SelectedIndex = 5 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(1).SubItems(2).Text

            Randomize()
            quantite = CInt(Int((1000 * Rnd()) + 0) + 100)
            PA = CInt(Int((50 * Rnd()) + 0) + 25)
            PV = CInt(Int((150 * Rnd()) + 0) + 25)
            FD1 = CInt(Int((2000 * Rnd()) + 0) + 1000)
            FD2 = CInt(Int((2000 * Rnd()) + 0) + 1000)
            QuantiteGate = CInt(Int((200 * Rnd()) + 0) + 10)
            QuantiteRestant = quantite - QuantiteGate
            PrixAchat = quantite * PA
            FraisDivers = FD1 + FD2
            PrixRevient = PrixAchat + FraisDivers
            PrixVente = QuantiteRestant * PV
            Benefice = PrixVente - PrixRevient
            perte = PrixRevient - PrixVente

            ' The answer is always the non-negative figure. In the example, 27000 > 23500 stores
            ' Benefice as 3500F. When PrixVente equals PrixRevient, the Else branch stores perte,
            ' which is then 0F.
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

            i = Int((i * Rnd()) + 0)
            y = Int((y * Rnd()) + 0)
            z = Int((z * Rnd()) + 0)
            k = Int((k * Rnd()) + 0)
            x = Int((x * Rnd()) + 0)
            p = Int((p * Rnd()) + 0)
            m = Int((m * Rnd()) + 0)
            n = Int((n * Rnd()) + 0)
            o = Int((o * Rnd()) + 0)
            q = Int((q * Rnd()) + 0)
            r = Int((r * Rnd()) + 0)
            u = Int((u * Rnd()) + 0)


            ' Same question-row and name lookup as the other levels.
            QuestionCommerce = ListView14.Items(q)
            Nom = ListView15.Items(r)


            ' The level-5 question ends with ListView14 column 16, so rows of ListView14 need at
            ' least 17 columns for this level to avoid an index exception.
            OperationFait.Text = Nom.SubItems(0).Text & " " & QuestionCommerce.SubItems(0).Text & " " & quantite & " " & QuestionCommerce.SubItems(1).Text & " " & PA & "F" & " " & QuestionCommerce.SubItems(2).Text & " " & FD1 & "F" & " " & QuestionCommerce.SubItems(3).Text & " " & FD2 & "F. " & QuantiteGate & QuestionCommerce.SubItems(4).Text & PV & "F" & " " & QuestionCommerce.SubItems(5).Text & " " & QuestionCommerce.SubItems(16).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            Reponse2.Visible = False
            masquer.Visible = False
            ' Locks the controls the same way as at the other levels.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ' Last reset step. Every field the new question reads has now been set.
            Reponse2Ok.Text = ""
        End If

    End Sub
End Class
