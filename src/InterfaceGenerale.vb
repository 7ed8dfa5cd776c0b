' A welcome form whose load handler hides the logo and rounds six buttons by clipping each one to
' a custom outline. Click handlers open other forms by making them visible. The English button
' rewrites labels here and on the AproposDeClearning and NosPartenaire forms, while the French
' button restores only this form's two button captions. When the media player gains focus,
' playback stops and the logo appears.
Imports System.IO
Public Class InterfaceGenerale
    'information de fichier

    Dim userName As String
    Dim machineName As String

    Dim info As New DirectoryInfo("C:\SYVEBEX")
    Dim info2 As New FileInfo("CLEARNING")

    Dim infoCreationTime As Integer
    Dim tailleUserName As Integer
    Dim tailleMachineName As Integer

    Dim Code1 As Integer
    Dim Code2 As Integer
    Dim Code3 As Integer

    Dim valeur As Integer

    Dim seconde As Integer
    Dim minute As Integer
    Dim heure As Integer
    Dim timedossier As Integer

    Dim compteur As Integer

    Dim File

    Dim DateFile As Date

    Dim Mdp As Integer

    ''' <summary>
    ''' Clips the button to a rounded outline; the flat style with no border keeps a square frame
    ''' from being drawn and then cut off at the corners.
    ''' </summary>
    Private Sub BoutonArrondi(ByVal btn As Button)

        ' Avoir un bouton arrondi

        btn.FlatStyle = FlatStyle.Flat
        btn.FlatAppearance.BorderSize = 0
        btn.Cursor = Cursors.Hand

        Dim path As System.Drawing.Drawing2D.GraphicsPath
        path = New System.Drawing.Drawing2D.GraphicsPath

        path.StartFigure()

        ' Arcs and lines run clockwise from the top-left corner, and each added segment is joined
        ' to the previous end point. On a 100x40 button, the top-right arc uses the rectangle
        ' (80,0,20,40), giving an elliptical corner 10 wide and 20 tall. The right edge then runs
        ' from (100,20) to (100,30), and the bottom-right arc uses (75,15,25,25).
        path.AddArc(New Rectangle(0, 0, 20, 20), 180, 90)
        path.AddLine(10, 0, btn.Width - 20, 0)
        path.AddArc(New Rectangle(btn.Width - 20, 0, 20, 40), -90, 90)
        path.AddLine(btn.Width, 20, btn.Width, btn.Height - 10)
        path.AddArc(New Rectangle(btn.Width - 25, btn.Height - 25, 25, 25), 0, 90)
        path.AddLine(btn.Width - 10, btn.Height, 20, btn.Height)
        path.AddArc(New Rectangle(0, btn.Height - 20, 20, 20), 90, 90)
        path.CloseFigure()

        ' The region is built from Width and Height at call time, so a later resize leaves the old
        ' outline in place. Areas outside the path are neither painted nor clickable.
        btn.Region = New Region(path)

    End Sub

    ''' <summary>
    ''' Hides the logo until the media player is entered, then gives every named button the same
    ''' rounded outline.
    ''' </summary>
    Private Sub InterfaceGenerale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LogoClearning.Visible = False
        BoutonArrondi(AproposDeNous)
        BoutonArrondi(ProduitService)
        BoutonArrondi(Button1)
        BoutonArrondi(AproposClearning)
        BoutonArrondi(Button2)
        BoutonArrondi(BtnSalutation)
    End Sub

    Private Sub AproposClearning_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AproposClearning.Click

        AproposDeClearning.Visible = True
    End Sub
    Private Sub AproposDeNous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AproposDeNous.Click
        NosPartenaire.Visible = True
    End Sub

    Private Sub Service_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProduitService.Click

        RecherchePartenaire.Visible = True
    End Sub

    ''' <summary>
    ''' Entering the player stops playback and reveals the logo that the load handler hid.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxWindowsMediaPlayer1.Enter
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        LogoClearning.Visible = True
    End Sub


    ''' <summary>
    ''' Besides this form's captions, it writes English text straight into the text boxes of two
    ''' other forms. Those texts stay in English until something else overwrites them.
    ''' </summary>
    Private Sub BtnEnglish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnglish.Click
        AproposDeNous.Text = "Our partners"
        ProduitService.Text = "Products and services"
        '---------english form AproposClearning--------
        AproposDeClearning.TextBox1.Text = "C-Learning is one of the products of Company SYVEBEX"
        AproposDeClearning.TextBox2.Text = "It was initiated in 2007 by the Young African Camerounais JEAN MBARGA. C-Learning Exists to mitigate the following problems:"
        AproposDeClearning.TextBox4.Text = "The pupils are increasingly lazy, the results and the school performances only go decreasing, the parents are with the search for the solutions for better following the children to the house. The teachers and the heads of establishments are with the search of the innovations for the good formation of learning."
        AproposDeClearning.TextBox5.Text = "For the wellbeing of all the educational community, a strong team of teachers, data processing specialists and Organizers Teaching work permanently."
        AproposDeClearning.TextBox6.Text = "Promoter"
        AproposDeClearning.TextBox3.Text = "Principal"
        AproposDeClearning.TextBox7.Text = "Stimulating Teaching"
        AproposDeClearning.TextBox12.Text = "General secretary"
        '---------------End new----------------

        '------- english form NosPartenaires -----------
        NosPartenaire.TextBox1.Text = "C-Learning has several partners of which here some"
        NosPartenaire.TextBox2.Text = "It is recorded with the SOCILADRA since 2017"
        NosPartenaire.TextBox3.Text = "Declaration N 011/01/SOCILADRA/DG/DT/2017"
        NosPartenaire.TextBox4.Text = "Regional and departmental delegations - inspections - school establishments - the centers multimedia - public and private institutions."

    End Sub

    ''' <summary>
    ''' Only the two captions on this form are switched back. Text already written into the other
    ''' forms by the English button is left unchanged.
    ''' </summary>
    Private Sub BtnFrancais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFrancais.Click
        AproposDeNous.Text = "Nos partenaires"
        ProduitService.Text = "Produits et services"

    End Sub

    ''' <summary>
    ''' Showing the form this way brings up the form's default instance; calling it again while that
    ''' instance is visible has no further effect.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        InterfaceConnexionstsh.Visible = True


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        RecapConnexion.Visible = True
    End Sub
End Class
