Imports System.IO ' Cette ligne donne l'accès all System.io
Imports System.Xml ' Cette ligne donne l'accès à XML
Imports System.Media ' Cette ligne donne l'accès aux sons
Partial Public Class PrimaryDevoirCommerce
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds one exercise for the level chosen in NiveauFait. It draws the figures, stores the
    ''' expected answer in Tampon1Ok, writes the statement into OperationFait and locks the controls
    ''' while the countdown runs. The six level blocks differ only in which figure goes into
    ''' Tampon1Ok and which column of the question row closes the statement.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click
        '*******************************  DANS LES OPERATION COMMERCIALE CERTAINES VARIABLES SONT DEJA DECLAREE
        '*******************************  AUTRES SONT DEJA, EGALEMENT, DECLAREE DANS LE CODE
        Dim rangListe8 As Integer

        ' The blocks are separate If tests, but SelectedIndex holds one value, so at most one
        ' block runs. With no level selected (index -1) or an index above 5, the click does
        ' nothing: no timer, no new figures.
        If NiveauFait.SelectedIndex = 0 Then ' Le niveau de jeu 1 est sélectionné
            Timer1.Start()
            ' The countdown start value is read from the third column of the second row of
            ' ListView4. That list needs at least two rows of three columns before any level can
            ' start; every level reads the same cell.
            Chrono.Text = ListView4.Items(1).SubItems(2).Text
            ' ***************************************************************  Tampon1 et Tampon2
            Randomize() ' générateur de nombres aléatoires
            ' Randomize reseeds from the system timer on each click, so every exercise gets new
            ' figures. Rnd returns a value in [0,1) and Int drops the fraction, so Int(n * Rnd())
            ' + b lies between b and b + n - 1. That gives quantite 100..1099, PA 25..74, PV
            ' 25..174, each fee 1000..2999 and QuantiteGate 10..209. The "+ 0" changes nothing.
            quantite = Int(1000 * (Rnd() + 0)) + 100
            PA = Int(50 * (Rnd() + 0)) + 25
            PV = Int(150 * (Rnd() + 0)) + 25
            FD1 = Int(2000 * (Rnd() + 0)) + 1000
            FD2 = Int(2000 * (Rnd() + 0)) + 1000
            QuantiteGate = Int(200 * (Rnd() + 0)) + 10
            ' Only the quantity left after taking off QuantiteGate is sold, so PrixVente below
            ' uses QuantiteRestant, not quantite. Example: 500 - 100 leaves 400.
            QuantiteRestant = quantite - QuantiteGate
            PrixAchat = quantite * PA
            FraisDivers = FD1 + FD2
            ' Worked example: quantite 500 at PA 40 gives PrixAchat 20000. Fees 1500 + 2500 give
            ' FraisDivers 4000, so PrixRevient is 24000.
            PrixRevient = PrixAchat + FraisDivers
            PrixVente = QuantiteRestant * PV
            ' Benefice and perte are the same gap with opposite signs. With PrixVente 400 x 80 =
            ' 32000 and PrixRevient 24000, Benefice is 8000 and perte is -8000. Both are computed
            ' on every level, though only level 6 shows them.
            Benefice = PrixVente - PrixRevient
            ' Level 1 expects PrixAchat, written to Tampon1Ok just below. In the example it is
            ' "20000F".
            perte = PrixRevient - PrixVente
            ' ************************************************Apres le calcul de toutes les variables de prix
            Tampon1Ok.Text = PrixAchat & "F"


            ' ******************************************DANS CE PROGRAMME ON SORT AU HASARD TOUT SAUF LA QUESTION PRIVILEGIE
            i = ListView5.Items.Count - 1 ' Nous affectons i le nombre de ligne... le nombre de ligneje ne pouvais le connaitreautrement
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            rangListe8 = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Int(i * (Rnd() + 0)) ' pour le random(générateur de chiffre aléatoire) en visual basic on multiplie toujours le Rnd+0 à un nombre
            ' pour le prendre au hasard ce nombre entre 0 qui sera le premierrang, et le nombre de ligne qui est le dernier rang
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            rangListe8 = Int(rangListe8 * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            ' *******************************************************Les affectations tampons des contenus du tableau
            PrimaryQuestionCommerce = ListView14.Items(q)
            ' The statement is joined in a fixed order: name, column 0, quantite, column 1, PA,
            ' column 2, FD1, column 3, FD2, QuantiteGate, column 4, PV, column 5, then the level's
            ' closing column (6 here). The stored question texts must fit between the figures in
            ' that order. "F" is added after each money figure. q picks the question row of
            ' ListView14 and r the row of ListView15 whose first column gives the name.
            Nom = ListView15.Items(r)

            ' ****************************************************************************************** OUTPUT
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCommerce.SubItems(0).Text & quantite & PrimaryQuestionCommerce.SubItems(1).Text & PA & "F" & PrimaryQuestionCommerce.SubItems(2).Text & FD1 & "F" & PrimaryQuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate & PrimaryQuestionCommerce.SubItems(4).Text & PV & "F" & PrimaryQuestionCommerce.SubItems(5).Text & PrimaryQuestionCommerce.SubItems(6).Text
            ' Hides the result images and texts left from the previous attempt before the new
            ' statement is answered.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' BtnOperation and NiveauFait are disabled so the figures and the level stay fixed for
            ' the current exercise. BtnReponse is disabled here as well.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Chrono.Visible = True
            ' The expected answer is already in Tampon1Ok. Here it and the other Tampon labels are
            ' hidden, so the answer is not on screen during the countdown.
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If


        If NiveauFait.SelectedIndex = 1 Then ' Le niveau de jeu 2 est sélectionné

            Timer1.Start()
            Chrono.Text = ListView4.Items(1).SubItems(2).Text

            ' ***************************************************************  Tampon1 et Tampon2
            Randomize() ' générateur de nombres aléatoires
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
            ' Level 2 expects FraisDivers, the sum of the two fees: 1500 + 2500 gives "4000F". Its
            ' closing question is column 8 of the question row.
            perte = PrixRevient - PrixVente
            ' ************************************************Apres le calcul de toutes les variables de prix
            Tampon1Ok.Text = FraisDivers & "F"


            ' ******************************************DANS CE PROGRAMME ON SORT AU HASARD TOUT SAUF LA QUESTION PRIVILEGIE
            i = ListView5.Items.Count - 1 ' Nous affectons i le nombre de ligne... le nombre de ligneje ne pouvais le connaitreautrement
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

            i = Int(i * (Rnd() + 0)) ' pour le random(générateur de chiffre aléatoire) en visual basic on multiplie toujours le Rnd+0 à un nombre
            ' pour le prendre au hasard ce nombre entre 0 qui sera le premierrang, et le nombre de ligne qui est le dernier rang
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

            ' *******************************************************Les affectations tampons des contenus du tableau
            PrimaryQuestionCommerce = ListView14.Items(q)
            ' Same joining order as level 1; only the closing column changes, here 8.
            Nom = ListView15.Items(r)

            ' ****************************************************************************************** OUTPUT
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCommerce.SubItems(0).Text & quantite & PrimaryQuestionCommerce.SubItems(1).Text & PA & "F" & PrimaryQuestionCommerce.SubItems(2).Text & FD1 & "F" & PrimaryQuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate & PrimaryQuestionCommerce.SubItems(4).Text & PV & "F" & PrimaryQuestionCommerce.SubItems(5).Text & PrimaryQuestionCommerce.SubItems(8).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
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
            Reponse2Ok.Text = ""
        End If

        If NiveauFait.SelectedIndex = 2 Then ' Le niveau de jeu 3 est sélectionné

            Timer1.Start()
            Chrono.Text = ListView4.Items(1).SubItems(2).Text


            ' ***************************************************************  Tampon1 et Tampon2
            Randomize() ' générateur de nombres aléatoires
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
            ' Level 3 expects PrixRevient, purchase price plus fees: "24000F" in the example. Its
            ' closing question is column 10.
            perte = PrixRevient - PrixVente
            ' ************************************************Apres le calcul de toutes les variables de prix
            Tampon1Ok.Text = PrixRevient & "F"


            ' ******************************************DANS CE PROGRAMME ON SORT AU HASARD TOUT SAUF LA QUESTION PRIVILEGIE
            i = ListView5.Items.Count - 1 ' Nous affectons i le nombre de ligne... le nombre de ligneje ne pouvais le connaitreautrement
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

            i = Int(i * (Rnd() + 0)) ' pour le random(générateur de chiffre aléatoire) en visual basic on multiplie toujours le Rnd+0 à un nombre
            ' pour le prendre au hasard ce nombre entre 0 qui sera le premierrang, et le nombre de ligne qui est le dernier rang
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

            ' *******************************************************Les affectations tampons des contenus du tableau
            PrimaryQuestionCommerce = ListView14.Items(q)
            ' Same joining order as level 1; only the closing column changes, here 10.
            Nom = ListView15.Items(r)

            ' ****************************************************************************************** OUTPUT
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCommerce.SubItems(0).Text & quantite & PrimaryQuestionCommerce.SubItems(1).Text & PA & "F" & PrimaryQuestionCommerce.SubItems(2).Text & FD1 & "F" & PrimaryQuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate & PrimaryQuestionCommerce.SubItems(4).Text & PV & "F" & PrimaryQuestionCommerce.SubItems(5).Text & PrimaryQuestionCommerce.SubItems(10).Text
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
            NiveauFait.Enabled = False
            Chrono.Visible = True

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

        If NiveauFait.SelectedIndex = 3 Then ' Le niveau de jeu 4 est sélectionné

            Timer1.Start()
            Chrono.Text = ListView4.Items(1).SubItems(2).Text


            ' ***************************************************************  Tampon1 et Tampon2
            Randomize() ' générateur de nombres aléatoires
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
            ' Level 4 expects QuantiteRestant as a plain count, written without the "F" money
            ' suffix. Its closing question is column 12.
            perte = PrixRevient - PrixVente
            ' ************************************************Apres le calcul de toutes les variables de prix
            Tampon1Ok.Text = QuantiteRestant ' Pour afficher le résultat
            ' ******************************************DANS CE PROGRAMME ON SORT AU HASARD TOUT SAUF LA QUESTION PRIVILEGIE
            i = ListView5.Items.Count - 1 ' Nous affectons i le nombre de ligne... le nombre de ligneje ne pouvais le connaitreautrement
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

            i = Int(i * (Rnd() + 0)) ' pour le random(générateur de chiffre aléatoire) en visual basic on multiplie toujours le Rnd+0 à un nombre
            ' pour le prendre au hasard ce nombre entre 0 qui sera le premierrang, et le nombre de ligne qui est le dernier rang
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

            ' *******************************************************Les affectations tampons des contenus du tableau
            PrimaryQuestionCommerce = ListView14.Items(q)
            ' Same joining order as level 1; only the closing column changes, here 12.
            Nom = ListView15.Items(r)

            ' ****************************************************************************************** OUTPUT
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCommerce.SubItems(0).Text & quantite & PrimaryQuestionCommerce.SubItems(1).Text & PA & "F" & PrimaryQuestionCommerce.SubItems(2).Text & FD1 & "F" & PrimaryQuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate & PrimaryQuestionCommerce.SubItems(4).Text & PV & "F" & PrimaryQuestionCommerce.SubItems(5).Text & PrimaryQuestionCommerce.SubItems(12).Text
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
            NiveauFait.Enabled = False
            Chrono.Visible = True

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

        If NiveauFait.SelectedIndex = 4 Then ' Le niveau de jeu 5 est sélectionné

            Timer1.Start()
            Chrono.Text = ListView4.Items(1).SubItems(2).Text


            ' ***************************************************************  Tampon1 et Tampon2
            Randomize() ' générateur de nombres aléatoires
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
            ' Level 5 expects PrixVente, the remaining quantity times PV: "32000F" in the example.
            ' Its closing question is column 14.
            perte = PrixRevient - PrixVente
            ' ************************************************Apres le calcul de toutes les variables de prix
            Tampon1Ok.Text = PrixVente & "F"


            ' ******************************************DANS CE PROGRAMME ON SORT AU HASARD TOUT SAUF LA QUESTION PRIVILEGIE
            i = ListView5.Items.Count - 1 ' Nous affectons i le nombre de ligne... le nombre de ligneje ne pouvais le connaitreautrement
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

            i = Int(i * (Rnd() + 0)) ' pour le random(générateur de chiffre aléatoire) en visual basic on multiplie toujours le Rnd+0 à un nombre
            ' pour le prendre au hasard ce nombre entre 0 qui sera le premierrang, et le nombre de ligne qui est le dernier rang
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

            ' *******************************************************Les affectations tampons des contenus du tableau
            PrimaryQuestionCommerce = ListView14.Items(q)
            ' Same joining order as level 1; only the closing column changes, here 14.
            Nom = ListView15.Items(r)

            ' ****************************************************************************************** OUTPUT
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCommerce.SubItems(0).Text & quantite & PrimaryQuestionCommerce.SubItems(1).Text & PA & "F" & PrimaryQuestionCommerce.SubItems(2).Text & FD1 & "F" & PrimaryQuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate & PrimaryQuestionCommerce.SubItems(4).Text & PV & "F" & PrimaryQuestionCommerce.SubItems(5).Text & PrimaryQuestionCommerce.SubItems(14).Text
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
            NiveauFait.Enabled = False
            Chrono.Visible = True

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

        ' Level 6 asks for a profit or a loss. Its closing text comes from column 16 of the
        ' question row, so every row of ListView14 needs at least 17 columns or reading it fails
        ' for this level.
        If NiveauFait.SelectedIndex = 5 Then ' Le niveau de jeu 6 est sélectionné

            Timer1.Start()
            Chrono.Text = ListView4.Items(1).SubItems(2).Text


            ' ***************************************************************  Tampon1 et Tampon2
            Randomize() ' générateur de nombres aléatoires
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
            ' ************************************************Apres le calcul de toutes les variables de prix
            If (PrixVente > PrixRevient) Then
                ' The amount is shown as a positive figure. Benefice is used when the sale beats
                ' the cost price. With PrixVente 32000 and PrixRevient 24000, Tampon1Ok reads
                ' "8000F".
                Tampon1Ok.Text = Benefice & "F" ' Pour afficher le résultat
            Else
                ' This branch is also taken when PrixVente equals PrixRevient, so a break-even
                ' draw shows "0F".
                Tampon1Ok.Text = perte & "F" ' Pour afficher le résultat
            End If
            ' ******************************************DANS CE PROGRAMME ON SORT AU HASARD TOUT SAUF LA QUESTION PRIVILEGIE
            i = ListView5.Items.Count - 1 ' Nous affectons i le nombre de ligne... le nombre de ligneje ne pouvais le connaitreautrement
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

            i = Int(i * (Rnd() + 0)) ' pour le random(générateur de chiffre aléatoire) en visual basic on multiplie toujours le Rnd+0 à un nombre
            ' pour le prendre au hasard ce nombre entre 0 qui sera le premierrang, et le nombre de ligne qui est le dernier rang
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

            ' *******************************************************Les affectations tampons des contenus du tableau
            PrimaryQuestionCommerce = ListView14.Items(q)
            ' Same joining order as level 1; only the closing column changes, here 16.
            Nom = ListView15.Items(r)

            ' ****************************************************************************************** OUTPUT
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCommerce.SubItems(0).Text & quantite & PrimaryQuestionCommerce.SubItems(1).Text & PA & "F" & PrimaryQuestionCommerce.SubItems(2).Text & FD1 & "F" & PrimaryQuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate & PrimaryQuestionCommerce.SubItems(4).Text & PV & "F" & PrimaryQuestionCommerce.SubItems(5).Text & PrimaryQuestionCommerce.SubItems(16).Text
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
            NiveauFait.Enabled = False
            Chrono.Visible = True

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If


    End Sub

End Class
