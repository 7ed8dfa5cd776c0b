Imports System.Reflection
Imports WindowsApplication1

''' <summary>The welcome screen and the way from it to the main menu and its pages.</summary>
Public Class WelcomeTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance of the class for each test and disposes it afterwards, so
    ''' CloseAll runs after every test and no form stays open for the next one.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub TheProgramStartsAtTheWelcomeScreenWhoseButtonsOpenTheMainMenuAndItsPages()
        ' OnCreateMainForm and MainForm are protected members of the Visual Basic application
        ' framework, so reflection with Instance and NonPublic flags reaches them; the call must
        ' come first because it is what sets MainForm.
        Dim app = WindowsApplication1.My.MyProject.Application
        Const Hidden = BindingFlags.Instance Or BindingFlags.NonPublic
        app.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim welcome = Open(app.GetType().GetProperty("MainForm", Hidden).GetValue(app))
        Assert.IsType(Of InterfaceGenerale)(welcome)

        Click(welcome, "Button1")
        Assert.True(OpenForm(Of InterfaceConnexionstsh)().Visible)
        Click(welcome, "AproposDeNous")
        Assert.True(OpenForm(Of NosPartenaire)().Visible)
        Click(welcome, "ProduitService")
        Assert.True(OpenForm(Of RecherchePartenaire)().Visible)
        Click(welcome, "AproposClearning")
        Assert.True(OpenForm(Of AproposDeClearning)().Visible)
        Click(welcome, "Button2")
        Assert.True(OpenForm(Of RecapConnexion)().Visible)
    End Sub

End Class

''' <summary>The activation check of the main menu stays in force.</summary>
Public Class MainMenuTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub AWrongActivationCodeIsRefusedAndTheGuardedButtonsStayDisabled()
        ' The default instance from My.Forms is the same object that LogIn later returns, so these
        ' tests and the login tests inspect one shared menu instance.
        Dim menu = Open(WindowsApplication1.My.MyProject.Forms.InterfaceConnexionstsh)
        Type(menu, "code", "12345")
        Click(menu, "ValiderMdp")

        ' The code is refused only if Accepter turns red and each of the 14 guarded buttons listed
        ' below stays disabled.
        Assert.Equal(Color.Red, Ctl(menu, "Accepter").BackColor)
        For Each b In {"BtnIdentification", "BtnCalculatriceSYVEBEX", "Btnculture", "BtnMoteurRecherche", "BtnJeuxEducatif",
                       "BtnQuestionnaire", "BtnGestion", "BtnMF", "BtnPF", "BtnC1", "BtnNursery", "BtnPrimary", "BtnF1F5", "BtnAdministration"}
            ' Passing the name as the message makes a failure report which button was enabled.
            Assert.False(Ctl(menu, b).Enabled, b)
        Next
    End Sub

    <Fact>
    Public Sub AClickInTheMiddleOfEachButtonOfTheMainMenuReachesThatButton()
        Dim menu = Open(WindowsApplication1.My.MyProject.Forms.InterfaceConnexionstsh)
        ' Only visible buttons that at least partly overlap the client area are checked, since a
        ' hidden or off-screen button can't be clicked.
        For Each b In menu.Controls.OfType(Of Button)().Where(Function(c) c.Visible AndAlso menu.ClientRectangle.IntersectsWith(c.Bounds))
            ' GetChildAtPoint returns the control found at that point, so another control lying
            ' over a button's centre fails the test; for Left 10 and Width 101, integer division
            ' gives x = 10 + 50 = 60.
            Assert.Same(b, menu.GetChildAtPoint(New Point(b.Left + b.Width \ 2, b.Top + b.Height \ 2)))
        Next
    End Sub

End Class

''' <summary>Login behind the check, the connection log, and the accounts made by the administration forms.</summary>
Public Class LoginTests
    Implements IDisposable

    ''' <summary>
    ''' The order matters: Enabled keeps it, and EachButtonTheLoginEnablesOpensItsMenu pairs
    ''' LevelButtons(i) with menus(i); BtnGestionEmploiTemps is checked separately.
    ''' </summary>
    Private Shared ReadOnly LevelButtons As String() = {"BtnMF", "BtnNursery", "BtnPF", "BtnPrimary", "BtnC1", "BtnF1F5", "BtnInterfaceFormation", "BtnAdministration"}

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>Logs in as BtnIdentification's form does and returns the main menu it shows.</summary>
    Private Shared Function LogIn(ByVal user As String, ByVal password As String) As Form
        ' LogIn returns the default menu instance rather than searching the open forms, so callers
        ' read the buttons of that instance.
        Dim ident = Open(WindowsApplication1.My.MyProject.Forms.Identification)
        Type(ident, "Login", user)
        Type(ident, "Mdp", password)
        Click(ident, "BtnValiderIdentification")
        Return WindowsApplication1.My.MyProject.Forms.InterfaceConnexionstsh
    End Function

    Private Shared Function Enabled(ByVal menu As Form) As String()
        ' The result keeps the order of LevelButtons, so a primary account gives {"BtnPF",
        ' "BtnPrimary"}, which are positions 2 and 3 of the array.
        Return LevelButtons.Where(Function(b) Ctl(menu, b).Enabled).ToArray()
    End Function

    <Fact>
    Public Sub TheShippedAdminAccountEnablesTheAdminAndLevelButtonsAndIsLogged()
        Dim menu = LogIn("Admin Ecole", "admin2024")
        Assert.Equal(LevelButtons, Enabled(menu))
        Assert.True(Ctl(menu, "BtnGestionEmploiTemps").Enabled)

        ' The newest entry of the log is its last line, and it must start with the user name
        ' followed by "|".
        Assert.StartsWith("Admin Ecole|", File.ReadAllLines(Data & "JournalConnexion.txt").Last())
        Dim recap = Open(WindowsApplication1.My.MyProject.Forms.RecapConnexion)
        Dim rows = DirectCast(Ctl(recap, "ListView1"), ListView).Items
        ' The recap list must show the same login as its last row.
        Assert.Equal("Admin Ecole", rows(rows.Count - 1).Text)
    End Sub

    <Fact>
    Public Sub EachButtonTheLoginEnablesOpensItsMenu()
        Dim menu = LogIn("Admin Ecole", "admin2024")
        ' menus(i) is the form expected from LevelButtons(i), e.g. BtnNursery (index 1) opens
        ' MAMaternelle and BtnAdministration (index 7) opens InterfaceAdministration.
        Dim menus = {GetType(InterfaceMaternelle), GetType(MAMaternelle), GetType(InterfacePrimaire), GetType(InterfacePrimary),
                     GetType(InterfaceSecondaire), GetType(InterfaceSecondary), GetType(InterfaceFormation), GetType(InterfaceAdministration)}
        For i = 0 To LevelButtons.Length - 1
            Click(menu, LevelButtons(i))
            Dim shown = menus(i)
            ' Any visible open form of the expected type passes, so menus left open by earlier
            ' clicks in the loop don't cause a failure.
            Assert.True(Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType() Is shown AndAlso f.Visible), shown.Name)
        Next
    End Sub

    <Fact>
    Public Sub AWrongPasswordEnablesNoButton()
        Dim menu = LogIn("Admin Ecole", "wrong")
        Assert.Empty(Enabled(menu))
        Assert.False(Ctl(menu, "BtnGestionEmploiTemps").Enabled)
    End Sub

    <Fact>
    Public Sub AUserAddedInTheAccountFormLogsInWithHisLevelButtons()
        Dim admin = Open(WindowsApplication1.My.MyProject.Forms.InterfaceAdministration)
        Click(admin, "Button1")
        Dim users = OpenForm(Of EnregistrerUsers)()
        Type(users, "Colonne2", "Paul Eleve")
        Pick(users, "Colonne3", "Primaire/Primary")
        Type(users, "Colonne5", "pa55")
        Click(users, "BtnAdd")
        Click(users, "BtnSave")
        ' Closing everything before logging in makes the login run on new form instances, so it
        ' can only see what BtnSave kept.
        CloseAll()

        Dim menu = LogIn("Paul Eleve", "pa55")
        ' The level "Primaire/Primary" must enable exactly these two level buttons and none of the
        ' others.
        Assert.Equal({"BtnPF", "BtnPrimary"}, Enabled(menu))
    End Sub

    <Fact>
    Public Sub APersonRegisteredIsOfferedInTheAccountForm()
        Dim admin = Open(WindowsApplication1.My.MyProject.Forms.InterfaceAdministration)
        Click(admin, "BtnEnregistrerEnfant")
        Dim persons = OpenForm(Of EnregistrementEnfant)()
        Type(persons, "Colonne2", "Nkemi")
        Type(persons, "Colonne3", "Alice")
        Click(persons, "BtnAdd")
        Click(persons, "BtnSave")
        persons.Close()

        ' The administration form is shown again before Button1 is clicked, after the registration
        ' form was closed.
        Open(admin)
        Click(admin, "Button1")
        Dim users = OpenForm(Of EnregistrerUsers)()
        ' The registered surname and first name must appear joined by one space, surname first,
        ' among the items of the account form's name list.
        Assert.Contains("Nkemi Alice", DirectCast(Ctl(users, "Colonne2"), ComboBox).Items.Cast(Of String)())
    End Sub

End Class

''' <summary>Each level menu opens each of its forms: every button and every entry of its lists opens a form of its own.</summary>
Public Class LevelMenuTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>Uses every entry of the menu in turn and returns the type of the one form that each opened.</summary>
    Private Shared Function Walk(ByVal menu As Form) As List(Of String)
        Dim opened As New List(Of String)
        ' AllControls searches nested containers too, and the list is built before the walk so
        ' forms opened along the way don't add entries.
        Dim entries = AllControls(menu).Where(Function(c) TypeOf c Is Button OrElse TypeOf c Is ComboBox).ToList()
        ' use snapshots OpenForms before and after the action; Except leaves the forms that are
        ' new, exactly one must have opened, and it is shut so the next entry starts from the same
        ' set of forms.
        Dim use = Sub(act As Action)
                      Dim before = Application.OpenForms.Cast(Of Form)().ToList()
                      act()
                      Dim news = Application.OpenForms.Cast(Of Form)().Except(before).ToList()
                      Assert.Single(news)
                      opened.Add(news(0).GetType().Name)
                      Shut(news(0))
                  End Sub
        AnswerMessageBoxes()
        For Each c In entries
            ' The name is copied to a local so the lambda clicks this control.
            Dim name = c.Name
            If TypeOf c Is Button Then
                use(Sub() Click(menu, name))
            Else
                Dim cb = DirectCast(c, ComboBox)
                ' Index 0 is not treated as an entry; for a list of 4 items, indexes 1, 2 and 3
                ' are each selected, and the list is reset to 0 after each one so the next
                ' selection is a real change.
                For i = 1 To cb.Items.Count - 1
                    Dim index = i
                    use(Sub() cb.SelectedIndex = index)
                    cb.SelectedIndex = 0
                Next
            End If
        Next
        Return opened
    End Function

    Private Shared Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        ' The search is depth-first, and each parent comes before its children.
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    <Fact>
    Public Sub MaternelleOpensEachOfItsForms()
        Dim opened = Walk(Open(WindowsApplication1.My.MyProject.Forms.InterfaceMaternelle))
        ' Distinct counts form types, so two entries that open the same form type count once
        ' toward the 41 expected for this menu.
        Assert.Equal(41, opened.Distinct().Count())
    End Sub


    <Fact>
    Public Sub PrimaireOpensEachOfItsForms()
        Dim opened = Walk(Open(WindowsApplication1.My.MyProject.Forms.InterfacePrimaire))
        Assert.Equal(22, opened.Distinct().Count())
    End Sub

    <Fact>
    Public Sub PrimaryOpensEachOfItsForms()
        Dim opened = Walk(Open(WindowsApplication1.My.MyProject.Forms.InterfacePrimary))
        Assert.Equal(33, opened.Distinct().Count())
    End Sub

    <Fact>
    Public Sub JeuxEducatifsOpensEachOfItsForms()
        Dim opened = Walk(Open(WindowsApplication1.My.MyProject.Forms.InterfaceJeuxEducatifs))
        Assert.Equal(16, opened.Distinct().Count())
    End Sub

End Class
