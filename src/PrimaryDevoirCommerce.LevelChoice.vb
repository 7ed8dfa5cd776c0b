' Sets up one commerce exercise each time a level is picked in NiveauFait, for indexes 0 to 5.
' Each branch reseeds the random generator and draws a quantity, a purchase price, a sale price,
' two extra fees and a lost quantity. From these it derives purchase cost, fees, cost price, sale
' revenue and profit or loss. It stores the answer for that level in Tampon1Ok and builds the
' question in OperationFait from a random row of ListView14 and a random name from ListView15. It
' then resets the feedback controls, starts Timer1 and locks the level selector. The drawn values
' live in variables not declared in this method, so they keep their values after it returns.
Imports System.Windows.Forms.Form
Imports System.Data.SqlClient
Imports System.Drawing.Color
Imports System.Convert

Imports System.Security.Permissions


Partial Public Class PrimaryDevoirCommerce
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The six If blocks are separate rather than ElseIf, but SelectedIndex does not change while
    ''' they run, so at most one of them runs. An index of -1 (no selection) or above 5 matches
    ''' none, and nothing happens.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(sender As Object, e As EventArgs) Handles NiveauFait.SelectedIndexChanged
    
        ' Level 0: the expected answer is the purchase cost, and the second answer box stays
        ' hidden.
        If NiveauFait.SelectedIndex = 0 Then
            ' Timer1 is started before the countdown text is set. A Tick handler runs on the UI
            ' thread, so it cannot fire in between and see the old text.
            Timer1.Start()

            ' The starting time comes from the second row, third column of ListView4, so that list
            ' needs at least two rows for any level to start.
            Chrono.Text = ListView4.Items(1).SubItems(2).Text

            ' Randomize reseeds Rnd from the system timer, so each level change draws a new
            ' problem.
            Randomize()
            ' Rnd returns a value in [0, 1), so Int(1000 * Rnd) + 100 gives 100 to 1099. Likewise
            ' PA is 25 to 74, PV is 25 to 174, FD1 and FD2 are 1000 to 2999, and QUANTITEGATE is
            ' 10 to 209.
            QUANTITE = Int(1000 * (Rnd() + 0)) + 100
            PA = Int(50 * (Rnd() + 0)) + 25
            PV = Int(150 * (Rnd() + 0)) + 25
            FD1 = Int(2000 * (Rnd() + 0)) + 1000
            FD2 = Int(2000 * (Rnd() + 0)) + 1000
            QUANTITEGATE = Int(200 * (Rnd() + 0)) + 10

            ' Worked example: QUANTITE 500, PA 40, PV 60, FD1 1500, FD2 2000, QUANTITEGATE 50.
            ' This gives QUANTITERESTANT 450, PRIXACHAT 20000, FRAISDIVERS 3500, PRIXREVIENT 23500
            ' and PRIXVENTE 27000. Only the remaining quantity is sold, while the whole quantity
            ' is paid for.
            QUANTITERESTANT = QUANTITE - QUANTITEGATE
            PRIXACHAT = QUANTITE * PA
            FRAISDIVERS = FD1 + FD2
            PRIXREVIENT = PRIXACHAT + FRAISDIVERS
            PRIXVENTE = QUANTITERESTANT * PV
            ' BENEFICE and PERTE are always negatives of each other. In the example they are 3500
            ' and -3500. Only level 5 chooses between them.
            BENEFICE = PRIXVENTE - PRIXREVIENT
            PERTE = PRIXREVIENT - PRIXVENTE
            ' Tampon1Ok holds the expected answer as text with an "F" suffix, for example
            ' "20000F". In this branch it is hidden a few lines below.
            Tampon1Ok.Text = PRIXACHAT & "F"
            ' For q and r, Count is scaled by Rnd below, which gives an index from 0 to Count - 1.
            ' An empty list gives 0.
            i = ListView5.Items.Count - 1
            ' For these lists the scale is Count - 1, so Int gives an index from 0 to Count - 2.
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
            ' Only q and r choose what is shown. If ListView14 or ListView15 is empty, the index
            ' is 0 and Items(q) or Items(r) throws.
            PrimaryQuestionCommerce = ListView14.Items(q)
            ' Nom is the name row from ListView15. Its first column opens the question sentence.
            Nom = ListView15.Items(r)
            ' Visual Basic names are case-insensitive, so quantite and QuantiteGate here are the
            ' same variables as QUANTITE and QUANTITEGATE. Fragments 0 to 5 of the chosen row are
            ' placed between the six drawn numbers. The closing fragment depends on the level:
            ' subitem 6 here, then 8, 10, 12, 14 and 16 for levels 1 to 5.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCommerce.SubItems(0).Text & quantite & PrimaryQuestionCommerce.SubItems(1).Text _
                & PA & "F" & PrimaryQuestionCommerce.SubItems(2).Text & FD1 & "F" & PrimaryQuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate _
            & PrimaryQuestionCommerce.SubItems(4).Text & PV & "F" & PrimaryQuestionCommerce.SubItems(5).Text & PrimaryQuestionCommerce.SubItems(6).Text

            ' Clears the right, wrong and time-up indicators left from a previous round, so
            ' feedback starts hidden.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            ' Only level 0 shows Nombre2 and hides both answer stamps, the solution and
            ' TamponGrand.
            Nombre2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False

            TamponSolution.Visible = False
            TamponGrand.Visible = False

            ' The answer box is opened and both buttons are disabled. NiveauFait is locked, so the
            ' level cannot be changed from it until it is enabled again.
            masquer.Visible = False
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False

            ' The second answer box is hidden but left enabled. Unlike the other levels, level 0
            ' does not clear its text.
            Reponse2.Visible = False
            Reponse2.Enabled = True
          
            ' Empties the answer box and its result label so the new round starts blank.
            ReponseOk.Text = ""
            Reponse.Text = ""
            
        End If

        ' Level 1: the expected answer is the total of the two extra fees, FD1 + FD2.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()

            Chrono.Text = ListView4.Items(1).SubItems(2).Text

            Randomize()
            QUANTITE = Int(1000 * (Rnd() + 0)) + 100
            PA = Int(50 * (Rnd() + 0)) + 25
            PV = Int(150 * (Rnd() + 0)) + 25
            FD1 = Int(2000 * (Rnd() + 0)) + 1000
            FD2 = Int(2000 * (Rnd() + 0)) + 1000
            QUANTITEGATE = Int(200 * (Rnd() + 0)) + 10

            QUANTITERESTANT = QUANTITE - QUANTITEGATE
            PRIXACHAT = QUANTITE * PA
            FRAISDIVERS = FD1 + FD2
            PRIXREVIENT = PRIXACHAT + FRAISDIVERS
            PRIXVENTE = QUANTITERESTANT * PV
            BENEFICE = PRIXVENTE - PRIXREVIENT
            PERTE = PRIXREVIENT - PRIXVENTE
            ' With FD1 1500 and FD2 2000, Tampon1Ok becomes "3500F".
            Tampon1Ok.Text = FRAISDIVERS & "F"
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
            PrimaryQuestionCommerce = ListView14.Items(q)
            Nom = ListView15.Items(r)
            ' Same sentence as level 0, but it ends with subitem 8, so each row of ListView14
            ' needs at least nine columns for this level.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCommerce.SubItems(0).Text & quantite & PrimaryQuestionCommerce.SubItems(1).Text _
               & PA & "F" & PrimaryQuestionCommerce.SubItems(2).Text & FD1 & "F" & PrimaryQuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate _
           & PrimaryQuestionCommerce.SubItems(4).Text & PV & "F" & PrimaryQuestionCommerce.SubItems(5).Text & PrimaryQuestionCommerce.SubItems(8).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            ' Reponse2 is hidden and re-enabled here. Levels 2 to 5 only hide it and leave its
            ' Enabled state as it was.
            Reponse.Enabled = True
            Reponse2.Visible = False
            Reponse2.Enabled = True

            masquer.Visible = False


            ' From level 1 upward both buttons are made visible, but they start disabled. Level 0
            ' sets only their Enabled state.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False

            ' Both answer boxes and both result labels are emptied, including the second pair that
            ' level 0 leaves alone.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If

        ' Level 2: the expected answer is the cost price, purchase cost plus fees.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()

            Chrono.Text = ListView4.Items(1).SubItems(2).Text

            Randomize()
            QUANTITE = Int(1000 * (Rnd() + 0)) + 100
            PA = Int(50 * (Rnd() + 0)) + 25
            PV = Int(150 * (Rnd() + 0)) + 25
            FD1 = Int(2000 * (Rnd() + 0)) + 1000
            FD2 = Int(2000 * (Rnd() + 0)) + 1000
            QUANTITEGATE = Int(200 * (Rnd() + 0)) + 10

            QUANTITERESTANT = QUANTITE - QUANTITEGATE
            PRIXACHAT = QUANTITE * PA
            FRAISDIVERS = FD1 + FD2
            PRIXREVIENT = PRIXACHAT + FRAISDIVERS
            PRIXVENTE = QUANTITERESTANT * PV
            BENEFICE = PRIXVENTE - PRIXREVIENT
            PERTE = PRIXREVIENT - PRIXVENTE
            ' In the example, 20000 + 3500 gives "23500F".
            Tampon1Ok.Text = PRIXREVIENT & "F"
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
            PrimaryQuestionCommerce = ListView14.Items(q)
            Nom = ListView15.Items(r)
            ' The closing fragment is subitem 10, so rows need at least eleven columns.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCommerce.SubItems(0).Text & quantite & PrimaryQuestionCommerce.SubItems(1).Text _
               & PA & "F" & PrimaryQuestionCommerce.SubItems(2).Text & FD1 & "F" & PrimaryQuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate _
           & PrimaryQuestionCommerce.SubItems(4).Text & PV & "F" & PrimaryQuestionCommerce.SubItems(5).Text & PrimaryQuestionCommerce.SubItems(10).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            ' Reponse2 is only hidden here. Its Enabled state is left as a previous round set it.
            Reponse.Enabled = True
            Reponse2.Visible = False

            masquer.Visible = False


            ' Buttons are shown but disabled, so they do nothing until they are enabled again.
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

        ' Level 3: the expected answer is the quantity left after the lost quantity.
        If NiveauFait.SelectedIndex = 3 Then
            Timer1.Start()

            Chrono.Text = ListView4.Items(1).SubItems(2).Text

            Randomize()
            QUANTITE = Int(1000 * (Rnd() + 0)) + 100
            PA = Int(50 * (Rnd() + 0)) + 25
            PV = Int(150 * (Rnd() + 0)) + 25
            FD1 = Int(2000 * (Rnd() + 0)) + 1000
            FD2 = Int(2000 * (Rnd() + 0)) + 1000
            QUANTITEGATE = Int(200 * (Rnd() + 0)) + 10

            QUANTITERESTANT = QUANTITE - QUANTITEGATE
            PRIXACHAT = QUANTITE * PA
            FRAISDIVERS = FD1 + FD2
            PRIXREVIENT = PRIXACHAT + FRAISDIVERS
            PRIXVENTE = QUANTITERESTANT * PV
            BENEFICE = PRIXVENTE - PRIXREVIENT
            PERTE = PRIXREVIENT - PRIXVENTE
            ' A quantity gets no "F" suffix. The number is turned into text by implicit
            ' conversion, so the example stores "450".
            Tampon1Ok.Text = QUANTITERESTANT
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
            PrimaryQuestionCommerce = ListView14.Items(q)
            Nom = ListView15.Items(r)
            ' The closing fragment is subitem 12, so rows need at least thirteen columns.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCommerce.SubItems(0).Text & quantite & PrimaryQuestionCommerce.SubItems(1).Text _
               & PA & "F" & PrimaryQuestionCommerce.SubItems(2).Text & FD1 & "F" & PrimaryQuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate _
           & PrimaryQuestionCommerce.SubItems(4).Text & PV & "F" & PrimaryQuestionCommerce.SubItems(5).Text & PrimaryQuestionCommerce.SubItems(12).Text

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

        ' Level 4: the expected answer is the revenue from selling the remaining quantity at PV.
        If NiveauFait.SelectedIndex = 4 Then
            Timer1.Start()

            Chrono.Text = ListView4.Items(1).SubItems(2).Text

            Randomize()
            QUANTITE = Int(1000 * (Rnd() + 0)) + 100
            PA = Int(50 * (Rnd() + 0)) + 25
            PV = Int(150 * (Rnd() + 0)) + 25
            FD1 = Int(2000 * (Rnd() + 0)) + 1000
            FD2 = Int(2000 * (Rnd() + 0)) + 1000
            QUANTITEGATE = Int(200 * (Rnd() + 0)) + 10

            QUANTITERESTANT = QUANTITE - QUANTITEGATE
            PRIXACHAT = QUANTITE * PA
            FRAISDIVERS = FD1 + FD2
            PRIXREVIENT = PRIXACHAT + FRAISDIVERS
            PRIXVENTE = QUANTITERESTANT * PV
            BENEFICE = PRIXVENTE - PRIXREVIENT
            PERTE = PRIXREVIENT - PRIXVENTE
            ' In the example, 450 * 60 gives "27000F".
            Tampon1Ok.Text = PRIXVENTE & "F"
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
            PrimaryQuestionCommerce = ListView14.Items(q)
            Nom = ListView15.Items(r)
            ' The closing fragment is subitem 14, so rows need at least fifteen columns.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCommerce.SubItems(0).Text & quantite & PrimaryQuestionCommerce.SubItems(1).Text _
               & PA & "F" & PrimaryQuestionCommerce.SubItems(2).Text & FD1 & "F" & PrimaryQuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate _
           & PrimaryQuestionCommerce.SubItems(4).Text & PV & "F" & PrimaryQuestionCommerce.SubItems(5).Text & PrimaryQuestionCommerce.SubItems(14).Text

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

        ' Level 5: the expected answer is the profit or the loss, whichever applies.
        If NiveauFait.SelectedIndex = 5 Then
            Timer1.Start()

            Chrono.Text = ListView4.Items(1).SubItems(2).Text

            Randomize()
            QUANTITE = Int(1000 * (Rnd() + 0)) + 100
            PA = Int(50 * (Rnd() + 0)) + 25
            PV = Int(150 * (Rnd() + 0)) + 25
            FD1 = Int(2000 * (Rnd() + 0)) + 1000
            FD2 = Int(2000 * (Rnd() + 0)) + 1000
            QUANTITEGATE = Int(200 * (Rnd() + 0)) + 10

            QUANTITERESTANT = QUANTITE - QUANTITEGATE
            PRIXACHAT = QUANTITE * PA
            FRAISDIVERS = FD1 + FD2
            PRIXREVIENT = PRIXACHAT + FRAISDIVERS
            PRIXVENTE = QUANTITERESTANT * PV
            BENEFICE = PRIXVENTE - PRIXREVIENT
            PERTE = PRIXREVIENT - PRIXVENTE
            ' Strictly greater: if sale revenue and cost price are equal, the else branch runs and
            ' PERTE is 0, giving "0F".
            If PRIXVENTE > PRIXREVIENT Then
                ' In the example, 27000 > 23500, so this gives "3500F".
                Tampon1Ok.Text = BENEFICE & "F"
            Else
                ' PERTE is positive here, so the loss is stored as a positive amount, for example
                ' cost 30000 against sales 27000 gives "3000F".
                Tampon1Ok.Text = PERTE & "F"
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
            PrimaryQuestionCommerce = ListView14.Items(q)
            Nom = ListView15.Items(r)
            ' The closing fragment is subitem 16, the highest used, so for this level each row of
            ' ListView14 needs at least seventeen columns or the lookup throws.
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionCommerce.SubItems(0).Text & quantite & PrimaryQuestionCommerce.SubItems(1).Text _
               & PA & "F" & PrimaryQuestionCommerce.SubItems(2).Text & FD1 & "F" & PrimaryQuestionCommerce.SubItems(3).Text & FD2 & "F. " & QuantiteGate _
           & PrimaryQuestionCommerce.SubItems(4).Text & PV & "F" & PrimaryQuestionCommerce.SubItems(5).Text & PrimaryQuestionCommerce.SubItems(16).Text
           
          
            ' Feedback from the previous round is hidden, as in every level.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            Reponse.Enabled = True
            Reponse2.Visible = False

            masquer.Visible = False


            ' Buttons are shown but start disabled, matching levels 1 to 4.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False

            ' Clears both answer pairs so no earlier entry is left over in the new round.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
        End Sub
    End Class
