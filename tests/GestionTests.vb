Imports WindowsApplication1

''' <summary>Opens the management screens as the program does: from InterfaceGestion (which the main
''' menu's "Gestion et comptabilité" opens) or GestionEmploiTemps, through their sub-menus.</summary>
Public MustInherit Class GestionTestBase
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates one instance of the test class per test and disposes it afterwards, so
    ''' CloseAll runs after every test, including one whose assertion failed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>The open form of that class name shown last.</summary>
    Protected Shared Function Shown(ByVal name As String) As Form
        ' The runtime type name is compared without its namespace, and hidden forms are skipped.
        ' If several visible forms share the class, the last one in Application.OpenForms is
        ' returned. When none matches, the assertion stops the test instead of returning Nothing.
        Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.GetType().Name = name AndAlso x.Visible)
        Assert.True(f IsNot Nothing, name & " is not open")
        Return f
    End Function

    ''' <summary>Clicks the button of InterfaceGestion, then each following button on the screen it opened.</summary>
    Protected Shared Function FromGestion(ByVal ParamArray path() As String) As Form
        ' The path is read in pairs: a button to click, then the class name of the form that click
        ' must show. For example ("Button3", "InterfaceEpargne", "BtnNouvelleBanque",
        ' "EpargneEnregistrementBanque") clicks Button3 on InterfaceGestion, then clicks
        ' BtnNouvelleBanque on InterfaceEpargne, and returns EpargneEnregistrementBanque. An empty
        ' path returns InterfaceGestion itself. An odd-length path makes path(k + 1) throw.
        Dim f As Form = Open(WindowsApplication1.My.MyProject.Forms.InterfaceGestion)
        For k = 0 To path.Length - 1 Step 2
            Click(f, path(k))
            f = Shown(path(k + 1))
        Next
        Return f
    End Function

    ''' <summary>Types the texts into Colonne1, Colonne2... (Nothing skips a field; a combo is picked).</summary>
    Protected Shared Sub Fill(ByVal f As Form, ByVal ParamArray texts() As String)
        ' Argument k goes to Colonne(k + 1), so Fill(f, Nothing, Nothing, "Banque Test") leaves
        ' Colonne1 and Colonne2 untouched and starts at Colonne3. An empty string is not skipped;
        ' it is typed, which clears the field.
        For k = 0 To texts.Length - 1
            If texts(k) Is Nothing Then Continue For
            ' Whether a field is picked or typed is decided per control at run time, so callers
            ' pass plain text for both kinds.
            If TypeOf Ctl(f, "Colonne" & (k + 1)) Is ComboBox Then
                Pick(f, "Colonne" & (k + 1), texts(k))
            Else
                Type(f, "Colonne" & (k + 1), texts(k))
            End If
        Next
    End Sub

    Protected Shared Function Rows(ByVal f As Form) As List(Of String())
        ' Each row becomes the texts of its subitems, and index 0 is the item's own text. Column
        ' numbers passed to Row and PickRow count from that first column.
        Return CType(Ctl(f, "ListView1"), ListView).Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()).ToList()
    End Function

    Protected Shared Function Row(ByVal f As Form, ByVal column As Integer, ByVal text As String) As String()
        ' Only the first matching row is returned. A row with fewer than column + 1 subitems makes
        ' the lookup throw instead of being skipped.
        Dim r = Rows(f).FirstOrDefault(Function(x) x(column) = text)
        ' The message uses the form's Name property, not its class name as Shown does.
        Assert.True(r IsNot Nothing, f.Name & " lists no " & text)
        Return r
    End Function

    ''' <summary>
    ''' First throws when no item has that text. The ListView is clicked after the selection, so the
    ''' form reacts to a row the user chose.
    ''' </summary>
    Protected Shared Sub PickRow(ByVal f As Form, ByVal column As Integer, ByVal text As String)
        Dim list = CType(Ctl(f, "ListView1"), ListView)
        list.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(column).Text = text).Selected = True
        Click(f, "ListView1")
    End Sub

    Protected Shared Function Lines(ByVal file As String) As String()
        ' Data is joined with no separator, so it has to end with a directory separator for
        ' relative paths such as "Gestion\InventaireMateriel.txt".
        Return IO.File.ReadAllLines(Data & file)
    End Function

End Class

''' <summary>
''' The savings screens are chained by name: a bank and a manager are saved, an account names both,
''' operations name the account number, and the recap joins them.
''' </summary>
Public Class SavingsTests
    Inherits GestionTestBase

    <Fact>
    Public Sub ABankAManagerAnAccountAndItsOperationsMakeItsTotal()
        Dim banque = FromGestion("Button3", "InterfaceEpargne", "BtnNouvelleBanque", "EpargneEnregistrementBanque")
        Fill(banque, Nothing, Nothing, "Banque Test", "Rue 1", "611", "b@t.cm")
        Click(banque, "BtnAdd")
        Click(banque, "BtnSave")
        Dim gestionnaire = FromGestion("Button3", "InterfaceEpargne", "BtnNouveauGestionnaire", "EpargneEnregistrementGestionnaire")
        Fill(gestionnaire, Nothing, Nothing, "Gest Test", "622", "Rue 2", "g@t.cm")
        Click(gestionnaire, "BtnAdd")
        Click(gestionnaire, "BtnSave")
        Dim compte = FromGestion("Button3", "InterfaceEpargne", "BtnNouveauCompte", "EpargneEnregistrementCompteBancaire")
        ' Colonne3 takes the bank name and Colonne6 the manager name. The next two assertions
        ' expect the form to copy the saved phones, 611 and 622, into Colonne5 and Colonne7.
        Fill(compte, Nothing, "777", "Banque Test", Nothing, Nothing, "Gest Test")
        Assert.Equal("611", Ctl(compte, "Colonne5").Text)
        Assert.Equal("622", Ctl(compte, "Colonne7").Text)
        Click(compte, "BtnAdd")
        Click(compte, "BtnSave")
        Dim operation = FromGestion("Button3", "InterfaceEpargne", "BtnNouvelleOpération", "EpargneGestion")
        ' Colonne4 holds a deposit and Colonne5 a withdrawal, and each operation leaves the other
        ' one empty.
        Fill(operation, Nothing, Nothing, "777", "1000", "", "Dépôt")
        Click(operation, "BtnAdd")
        Fill(operation, Nothing, Nothing, "777", "", "300", "Retrait")
        Click(operation, "BtnAdd")
        Click(operation, "BtnSave")
        Dim recap = FromGestion("Button3", "InterfaceEpargne", "BtnRecapBanque", "EpargneRecapitulatif")
        ' The recap row ends with deposits 1000, withdrawals 300 and balance 1000 − 300 = 700.
        Assert.Equal({"777", "Banque Test", "Gest Test", "1000", "300", "700"}, Row(recap, 0, "777"))
    End Sub

    <Fact>
    Public Sub AnOperationWithoutAccountIsRefused()
        ' Message boxes are answered before any action, so a refusal shows up in Messages instead
        ' of blocking the test.
        AnswerMessageBoxes()
        Dim operation = FromGestion("Button3", "InterfaceEpargne", "BtnNouvelleOpération", "EpargneGestion")
        Dim before = Rows(operation).Count
        ' Colonne3, the account, stays unset and only the amount 500 is typed.
        Fill(operation, Nothing, Nothing, Nothing, "500")
        Click(operation, "BtnAdd")
        ' DoEvents runs pending window messages before the row count and messages are checked.
        Application.DoEvents()
        Assert.Equal(before, Rows(operation).Count)
        Assert.Contains("Veuillez remplir tous les champs obligatoires", Messages)
    End Sub

End Class

Public Class InventoryTests
    Inherits GestionTestBase

    ''' <summary>New article, its count (price 500, 10 at the start, 7 at the end, final price 400), the summary.</summary>
    Private Shared Sub CountAnArticle(ByVal button As String, ByVal menu As String, ByVal article As String, ByVal form As String, ByVal summary As String, ByVal name As String)
        ' The article form takes the name in Colonne2, the final price 400 in Colonne4, the price
        ' 500 in Colonne5 and the alert level 3 in Colonne9. The inventory form then reads these
        ' back into Colonne3, Colonne11 and StockAlerte.
        Dim nouveau = FromGestion(button, menu, "BtnEnregistrerarticle", article)
        Fill(nouveau, Nothing, name, Nothing, "400", "500", "", "", "", "3")
        Click(nouveau, "BtnAdd")
        Click(nouveau, "BtnSave")
        Dim f = FromGestion(button, menu, "Button1", form)
        Pick(f, "Colonne2", name)
        Assert.Equal("500", Ctl(f, "Colonne3").Text)
        Assert.Equal("400", Ctl(f, "Colonne11").Text)
        Assert.Equal("3", Ctl(f, "StockAlerte").Text)
        Type(f, "Colonne4", "10")
        Type(f, "Colonne7", "7")
        ' From start 10, final 7, price 500 and final price 400: 10 × 500 = 5000, 7 × 500 = 3500,
        ' shortfall 10 − 7 = 3, 3 × 500 = 1500, 3 × 400 = 1200, and 1500 − 1200 = 300. The
        ' shortfall makes the status Manquant.
        Assert.Equal({"5000", "3500", "3", "1500", "1200", "300", "Manquant"},
                     {"Colonne5", "Colonne8", "Colonne9", "Colonne10", "Colonne12", "Colonne13", "Colonne14"}.Select(Function(c) Ctl(f, c).Text).ToArray())
        Click(f, "BtnAdd")
        Click(f, "BtnSave")
        Dim bilan = FromGestion(button, menu, "Button2", summary)
        ' In the summary list the name sits in column 1 and the status in column 13.
        Assert.Equal("Manquant", Row(bilan, 1, name)(13))
    End Sub

    <Fact>
    Public Sub AMaterialIsAddedCountedSavedAndSummed()
        CountAnArticle("Button8", "InterfaceInventaitreMateriel", "InventaireMaterielDesignation", "InventaireMateriel", "InventaireMaterielImprimer", "Chaise")
        ' EndsWith leaves any fields before the name unchecked. The rest repeats the counted
        ' values in saved order, with final price 400 after the shortfall value 1500.
        Assert.Contains(Lines("Gestion\InventaireMateriel.txt"), Function(l) l.EndsWith("|Chaise|500|10|5000|500|7|3500|3|1500|400|1200|300|Manquant"))
        Assert.Equal("3000", Shown("InventaireMaterielImprimer").Controls("TotalPerte").Text) ' 1800 shipped + 1200
    End Sub

    <Fact>
    Public Sub TheShopCountsItsArticlesInItsOwnFiles()
        CountAnArticle("Button7", "InterfaceInventaitreBoutique", "InventaireBoutiqueArticle", "InventaireBoutique", "InventaireBoutiqueImprimer", "Stylo")
        ' The shop keeps its articles and counts in its own two files, and the material file must
        ' not receive them.
        Assert.Contains(Lines("Gestion\DesignationInventaireBoutique.txt"), Function(l) l.Contains("|Stylo|"))
        Assert.Contains(Lines("Gestion\InventaireBoutique.txt"), Function(l) l.Contains("|Stylo|"))
        Assert.DoesNotContain(Lines("Gestion\InventaireMateriel.txt"), Function(l) l.Contains("|Stylo|"))
        ' Unlike the material summary, the shop's total loss is only this count's 1200.
        Assert.Equal("1200", Shown("InventaireBoutiqueImprimer").Controls("TotalPerte").Text)
    End Sub

    <Fact>
    Public Sub AFullCountIsRasAndAFinalCountAboveTheStartIsRefused()
        AnswerMessageBoxes()
        ' "Table" is an article already present in the material data.
        Dim f = FromGestion("Button8", "InterfaceInventaitreMateriel", "Button1", "InventaireMateriel")
        Pick(f, "Colonne2", "Table")
        Type(f, "Colonne4", "6")
        Type(f, "Colonne7", "6")
        ' Start and final are both 6, so nothing is missing.
        Assert.Equal("RAS", Ctl(f, "Colonne14").Text)
        ' A final count of 9 above the start of 6 is expected to raise a message, reset Colonne7
        ' to 0, and turn the status to Manquant, since all 6 are then missing.
        Type(f, "Colonne7", "9")
        Application.DoEvents()
        Assert.Contains("Cette quantité est supérieure à la quantité initiale", Messages)
        Assert.Equal("0", Ctl(f, "Colonne7").Text)
        Assert.Equal("Manquant", Ctl(f, "Colonne14").Text)
    End Sub

    <Fact>
    Public Sub AStockOutOfTheArticleJustCountedFillsItsPricesAgain()
        Dim f = FromGestion("Button8", "InterfaceInventaitreMateriel", "Button1", "InventaireMateriel")
        ' The article is picked again after the first Add; the test expects its prices to be
        ' filled again for the second count.
        For Each final In {"10", "4"}
            Pick(f, "Colonne2", "Table")
            Type(f, "Colonne4", "10")
            Type(f, "Colonne7", final)
            Click(f, "BtnAdd")
        Next
        Click(f, "BtnSave")
        ' Only the second count is checked. Price 1000: 10 × 1000 = 10000, 4 × 1000 = 4000,
        ' shortfall 6 with value 6000, final price 900 gives 6 × 900 = 5400, and 6000 − 5400 =
        ' 600.
        Assert.Contains(Lines("Gestion\InventaireMateriel.txt"), Function(l) l.EndsWith("|Table|1000|10|10000|1000|4|4000|6|6000|900|5400|600|Manquant"))
    End Sub

    <Fact>
    Public Sub AStartCountCorrectedToTheFinalCountIsRas()
        Dim f = FromGestion("Button8", "InterfaceInventaitreMateriel", "Button1", "InventaireMateriel")
        Pick(f, "Colonne2", "Table")
        Type(f, "Colonne4", "10")
        Type(f, "Colonne7", "7")
        ' Changing the start count after the final count must recompute: 7 − 7 = 0 missing, so the
        ' status is RAS.
        Type(f, "Colonne4", "7")
        Assert.Equal({"0", "RAS"}, {Ctl(f, "Colonne9").Text, Ctl(f, "Colonne14").Text})
    End Sub

End Class

Public Class EquipmentStockTests
    Inherits GestionTestBase

    ''' <summary>
    ''' part prefixes the form class names, for example "Agriculture" &amp; "Designation" gives
    ''' AgricultureDesignation.
    ''' </summary>
    <Theory>
    <InlineData("BtnInterfaceAgriculture", "InterfaceGestionAgricuture", "Agriculture")>
    <InlineData("Button2", "InterfaceGestionContruction", "Construction")>
    Public Sub StockInAndOutGiveTheAlertAndTheSummary(ByVal button As String, ByVal menu As String, ByVal part As String)
        AnswerMessageBoxes()
        Dim designation = FromGestion(button, menu, "BtnEnregistrerEnfant", part & "Designation")
        ' Colonne4 to Colonne7 take 150, 100, Pièce and Quincaillerie. The stock form shows them
        ' in Colonne4, Colonne12, Colonne10 and Colonne11.
        Fill(designation, Nothing, Nothing, "Brouette", "150", "100", "Pièce", "Quincaillerie")
        Click(designation, "BtnAdd")
        Click(designation, "BtnSave")
        Dim f = FromGestion(button, menu, "Button4", part & "GestionMateriel")
        Pick(f, "Colonne3", "Brouette")
        Assert.Equal({"150", "100", "Pièce", "Quincaillerie"}, {"Colonne4", "Colonne12", "Colonne10", "Colonne11"}.Select(Function(c) Ctl(f, c).Text).ToArray())
        Type(f, "Colonne5", "300")
        ' 300 in × price 150 = 45000.
        Assert.Equal("45000", Ctl(f, "Colonne6").Text)
        Click(f, "BtnAdd")
        Pick(f, "Colonne3", "Brouette") ' the same designation again fills its fields again
        Assert.Equal("150", Ctl(f, "Colonne4").Text)
        Click(f, "BtnSave")
        ' The form is looked up again after saving instead of reusing f.
        f = Shown(part & "GestionMateriel")
        Pick(f, "Colonne3", "Brouette")
        Assert.Equal({"300", "Stock suffisant"}, {Ctl(f, "EnStock").Text, Ctl(f, "Alerte").Text})
        Type(f, "Colonne15", "250")
        ' 250 out × 150 = 37500.
        Assert.Equal("37500", Ctl(f, "Colonne16").Text)
        Click(f, "BtnAdd")
        Click(f, "BtnSave")
        f = Shown(part & "GestionMateriel")
        Pick(f, "Colonne3", "Brouette")
        ' Stock 300 − 250 = 50. With 100 carried alongside, 300 gave Stock suffisant and 50 gives
        ' Passer la commande.
        Assert.Equal({"50", "Passer la commande"}, {Ctl(f, "EnStock").Text, Ctl(f, "Alerte").Text})
        ' Column 14 of the list holds the quantity taken out. Picking that row is expected to load
        ' its name, quantity and value back into the fields.
        PickRow(f, 14, "250")
        Assert.Equal({"Brouette", "250", "37500"}, {"Colonne3", "Colonne15", "Colonne16"}.Select(Function(c) Ctl(f, c).Text).ToArray())
        Dim bilan = FromGestion(button, menu, "Button5", part & "RecapitulatifGestionMateriel")
        Assert.Equal({"Brouette", "100", "300", "250", "50", "Passer la commande"}, Row(bilan, 0, "Brouette"))
    End Sub

    <Fact>
    Public Sub MoreOutThanInStockIsRefused()
        AnswerMessageBoxes()
        Dim f = FromGestion("Button2", "InterfaceGestionContruction", "Button4", "ConstructionGestionMateriel")
        Pick(f, "Colonne3", "Sac de ciment")
        ' The existing data holds 20 bags of cement, so taking out 25 exceeds the stock.
        Assert.Equal("20", Ctl(f, "EnStock").Text)
        Type(f, "Colonne15", "25")
        Application.DoEvents()
        Assert.Contains("Stock insuffisant", Messages)
        Assert.False(Ctl(f, "BtnAdd").Enabled)
    End Sub

End Class

Public Class LedgerTests
    Inherits GestionTestBase

    ''' <summary>Each ledger ships one row (recette, dépense); a new income of 1000 and expense of 400 add to it.</summary>
    <Theory>
    <InlineData("BtnInterfaceAgriculture", "InterfaceGestionAgricuture", "Agriculture", 0, 25000)>
    <InlineData("Button2", "InterfaceGestionContruction", "Construction", 0, 100000)>
    <InlineData("Button4", "InterfaceGestionAnneScolaire", "AnneeScolaire", 0, 50000)>
    <InlineData("Button1", "InterfaceGestionBudgetFamilial", "BudgetFamilial", 150000, 0)>
    <InlineData("Button5", "InterfaceGestionVehicule", "Vehicule", 0, 20000)>
    Public Sub IncomeAndExpensesMakeTheTotalsAndTheBalance(ByVal button As String, ByVal menu As String, ByVal part As String, ByVal recette As Integer, ByVal depense As Integer)
        ' The theory data gives each ledger's existing income and expense. The designation Divers
        ' is saved first so the ledger can use it.
        Dim designation = FromGestion(button, menu, "BtnEnregistrerEnfant", part & "Designation")
        Fill(designation, Nothing, Nothing, "Divers")
        Click(designation, "BtnAdd")
        Click(designation, "BtnSave")
        Dim f = FromGestion(button, menu, "Button1", part & "Gestion")
        ' Colonne4 takes income and Colonne5 expense, with the other one left empty.
        Fill(f, Nothing, Nothing, "Divers", "1000", "", "Vente")
        Click(f, "BtnAdd")
        Fill(f, Nothing, Nothing, "Divers", "", "400", "Achat")
        Click(f, "BtnAdd")
        Click(f, "BtnSave")
        Dim bilan = FromGestion(button, menu, "Button2", part & "Recapitulatif")
        Assert.Equal(3, Rows(bilan).Count)
        ' For Agriculture the totals are 0 + 1000 = 1000 and 25000 + 400 = 25400, with balance
        ' 1000 − 25400 = −24600. For BudgetFamilial they are 151000 and 400, with balance 150600.
        Assert.Equal({(recette + 1000).ToString(), (depense + 400).ToString(), (recette + 1000 - depense - 400).ToString()},
                     {"TotalRecette", "TotalDepense", "Solde"}.Select(Function(c) Ctl(bilan, c).Text).ToArray())
    End Sub

    <Fact>
    Public Sub ARegisterRowIsPickedChangedAndRemovedThenSaved()
        Dim f = FromGestion("Button2", "InterfaceGestionContruction", "Button3", "ConstructionFournisseur")
        Fill(f, Nothing, Nothing, "Scierie", "Edéa", "633", "s@t.cm")
        Click(f, "BtnAdd")
        Assert.Equal("3", Ctl(f, "Colonne1").Text)
        ' Picking a row is expected to disable BtnAdd until BtnModifier is clicked, and to load
        ' the row, with its city Douala in Colonne4.
        PickRow(f, 2, "Cimenterie")
        Assert.False(Ctl(f, "BtnAdd").Enabled)
        Assert.Equal("Douala", Ctl(f, "Colonne4").Text)
        Type(f, "Colonne4", "Kribi")
        Click(f, "BtnModifier")
        Assert.True(Ctl(f, "BtnAdd").Enabled)
        PickRow(f, 2, "Cimenterie")
        Click(f, "BtnDelete")
        Click(f, "BtnSave")
        Dim saved = Lines("Gestion\ConstructionFournisseur.txt")
        ' After Cimenterie is deleted, the saved file must hold exactly one line, the new Scierie
        ' row.
        Assert.Single(saved)
        Assert.EndsWith("|Scierie|Edéa|633|s@t.cm", saved(0))
    End Sub

End Class

Public Class TimetableTests
    Inherits GestionTestBase

    ''' <summary>
    ''' Unlike FromGestion, this goes only one level deep, from GestionEmploiTemps to the form its
    ''' button shows.
    ''' </summary>
    Private Shared Function FromMenu(ByVal button As String, ByVal form As String) As Form
        Click(Open(WindowsApplication1.My.MyProject.Forms.GestionEmploiTemps), button)
        Return Shown(form)
    End Function

    <Fact>
    Public Sub ASubjectAndAClassMakeATimetableThatTheFollowUpShows()
        Dim matiere = FromMenu("Button1", "MatiereEmploiTemps")
        Fill(matiere, Nothing, Nothing, "Histoire")
        Click(matiere, "BtnAdd")
        Click(matiere, "BtnSave")
        Dim classe = FromMenu("Button4", "LesClasses")
        Fill(classe, Nothing, Nothing, "CM2")
        Click(classe, "BtnAdd")
        Click(classe, "BtnSave")
        Dim emploi = FromMenu("Button2", "EmploiDeTempsEnfant")
        ' Colonne2 to Colonne5 take class, day, hour and subject.
        Fill(emploi, Nothing, "CM2", "Mardi", "10:00", "Histoire")
        Click(emploi, "BtnAdd")
        Click(emploi, "BtnSave")
        Dim suivi = FromMenu("Button3", "SuiviEmploiTemps")
        Pick(suivi, "Classe", "CM2")
        ' Single requires that CM2 shows exactly this one timetable row.
        Assert.Equal({"Mardi", "10:00", "Histoire"}, Rows(suivi).Single())
        ' Shown already asserts that the form is open, so this only confirms that the button
        ' reaches the child registration screen.
        Assert.NotNull(FromMenu("BtnEnregistrerEnfant", "EnregistrementEnfant"))
    End Sub

    ''' <summary>The subject list of the C1 or the primary question bank, opened from InterfaceQuestionnaire.</summary>
    Private Shared Function Subjects(ByVal c1 As Boolean) As Form
        ' c1 selects between two parallel chains of screens, the C1 one and the primary one.
        Click(Open(WindowsApplication1.My.MyProject.Forms.InterfaceQuestionnaire), If(c1, "BtnOutilQuestionnaire", "BtnQuestionnairePrimaire"))
        Click(Shown(If(c1, "InterfaceQuestionnaireC1", "InterfaceQuestionnairePrimaire")), "BtnMatiereQuestionnaire")
        Return Shown(If(c1, "MatiereQuestionnaireC1", "MatiereQuestionnairePrimaire"))
    End Function

    <Fact>
    Public Sub ASubjectThatBeginsLikeAListedOneIsAdded()
        AnswerMessageBoxes()
        ' Both banks are tested in turn. CloseAll between them keeps Shown from finding the other
        ' bank's forms.
        For Each c1 In {True, False}
            Dim f = Subjects(c1)
            Dim before = Rows(f).Count
            ' "Langues" is a prefix of "Langues vivantes", yet both must be added, with no
            ' message.
            For Each subject In {"Langues vivantes", "Langues"}
                Type(f, "Colonne1", subject)
                Click(f, "BtnAdd2")
            Next
            Assert.Equal(before + 2, Rows(f).Count)
            Assert.Empty(Messages)
            CloseAll()
        Next
    End Sub

    <Fact>
    Public Sub ASubjectReachedWithTheArrowKeysKeepsItsNameWhenModified()
        AnswerMessageBoxes()
        For Each c1 In {True, False}
            Dim f = Subjects(c1)
            For Each subject In {"Dessin", "Musique"}
                Type(f, "Colonne1", subject)
                Click(f, "BtnAdd2")
            Next
            PickRow(f, 0, "Dessin")
            Dim list = CType(Ctl(f, "ListView1"), ListView)
            ' The selection is moved directly without a click, as the arrow keys would move it.
            ' DoEvents lets the form update Colonne1 from the newly selected row.
            list.SelectedItems(0).Selected = False
            list.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "Musique").Selected = True
            Application.DoEvents()
            Assert.Equal("Musique", Ctl(f, "Colonne1").Text)
            Click(f, "BtnModifier2")
            ' After the change both names must still be listed, in list order Dessin then Musique.
            Assert.Equal({"Dessin", "Musique"}, Rows(f).Select(Function(r) r(0)).Where(Function(t) t = "Dessin" OrElse t = "Musique"))
            CloseAll()
        Next
    End Sub

    <Fact>
    Public Sub ASubjectListThatCannotBeReadIsNotOverwritten()
        AnswerMessageBoxes()
        For Each c1 In {True, False}
            Dim file = Data & "Questionnaire\Devoir\" & If(c1, "MatiereQuestionnaireC1", "MatiereQuestionnairePrimaire") & ".txt"
            ' The raw bytes are kept so the file can be restored exactly. The lines are kept for
            ' the comparison.
            Dim before = IO.File.ReadAllLines(file), shipped = IO.File.ReadAllBytes(file)
            Try
                Dim f As Form
                ' The exclusive lock (FileShare.None) lasts only while the form loads, so its
                ' reading fails. The lock is released before BtnSave2, so saving could write, yet
                ' the lines must stay unchanged.
                Using IO.File.Open(file, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
                    f = Subjects(c1)
                End Using
                Click(f, "BtnSave2")
                Assert.Equal(before, IO.File.ReadAllLines(file))
                CloseAll()
            Finally
                ' A failure leaves the subject list as the other tests expect it.
                IO.File.WriteAllBytes(file, shipped)
            End Try
        Next
    End Sub

End Class
