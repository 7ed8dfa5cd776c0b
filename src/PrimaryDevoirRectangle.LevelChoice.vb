' Sets up a new rectangle exercise whenever a level is picked in NiveauFait. It starts Timer1,
' resets Chrono's text and draws a random length and width. It stores the expected answer as text
' in Tampon1Ok, and builds the question sentence in OperationFait from a random ListView15 name
' row and a random ListView5 template row. Level 0 asks for the perimeter and level 1 for the
' area; level 2 gives the perimeter and length and expects the width. Each branch also clears the
' answer boxes, hides the previous result images and texts, and disables NiveauFait and both
' buttons while the round runs. The random values live in form fields, so they keep their values
' after the handler returns.
Partial Public Class PrimaryDevoirRectangle
    Inherits System.Windows.Forms.Form

    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Largeur is the width derived from the random values lon and lar, and Peri is the perimeter
    ''' used by level 2.
    ''' </summary>
    Dim Largeur As Integer
    Dim lon As Integer
    Dim lar As Integer
    Dim Peri As Integer
    ''' <summary>
    ''' Random row indexes for ListView6 to ListView16; each is drawn from Count - 1, so it ranges
    ''' from 0 to Count - 2.
    ''' </summary>
    Dim y As Integer
    Dim z As Integer
    Dim p As Integer
    Dim q As Integer
    Dim k As Integer
    Dim m As Integer
    Dim n As Integer
    Dim o As Integer
    Dim x As Integer
    Dim u As Integer
#Region "Niveau de difficulter"
    ''' <summary>
    ''' Each SelectedIndex value 0, 1 or 2 runs its own full setup branch; any other index,
    ''' including -1 when nothing is selected, leaves the form as it is.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then
            'Debute le chrono
            Timer1.Start()
            ' Chrono restarts from the third column of the first ListView4 row, so ListView4 must
            ' hold at least one row with three subitems.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            'Cacule
            lon = Int(25 * Rnd()) + 10
            lar = Int(200 * Rnd()) + 35
            Longueur = (lar + lon).ToString
            Largeur = (lar - lon).ToString
            ' The expected perimeter: for lar 50 and lon 10, Longueur is 60 and Largeur is 40, so
            ' the text is 200m.
            Tampon1Ok.Text = CStr((Longueur + Largeur) * 2) + "m"
            'assigner un nombre à i pour obtenir une réponse différente
            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1
            i = Int(i * Rnd())
            y = Int(y * Rnd())
            z = Int(z * Rnd())
            k = Int(k * Rnd())
            x = Int(x * Rnd())
            p = Int(p * Rnd())
            m = Int(m * Rnd())
            n = Int(n * Rnd())
            o = Int(o * Rnd())
            q = Int(q * Rnd())
            r = Int(r * Rnd())
            u = Int(u * Rnd())
            'Donne une valeur aux variables
            PrimaryQuestionRectangle = ListView5.Items(i)
            Nom = ListView15.Items(r)
            ' The question reads: the name, then template pieces from subitems 0, 1 and 2 around
            ' the length and width in metres, so the template row needs at least three subitems.
            OperationFait.Text = Nom.SubItems(0).Text + PrimaryQuestionRectangle.SubItems(0).Text + CStr(Longueur) + "m" + PrimaryQuestionRectangle.SubItems(1).Text + CStr(Largeur) + "m" + PrimaryQuestionRectangle.SubItems(2).Text
            'Affichage , desaffichage
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' At this level Nombre2 is shown and all the answer stores are hidden, whereas levels
            ' 1 and 2 make the two buttons visible instead.
            Nombre2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False
            Reponse.Enabled = True


            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' Locking the level list keeps a new selection from replacing the running exercise
            ' while the chrono counts.
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            'Debute le chrono
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            'Cacule
            lon = Int(25 * Rnd()) + 10
            lar = Int(200 * Rnd()) + 35
            Longueur = (lar + lon).ToString
            Largeur = (lar - lon).ToString
            ' The expected area: with Longueur 60 and Largeur 40, the text is 2400m².
            Tampon1Ok.Text = CStr(Longueur * Largeur) + "m²"
            'assigner un nombre à i pour obtenir une réponse différente
            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1
            i = Int(i * Rnd())
            y = Int(y * Rnd())
            z = Int(z * Rnd())
            k = Int(k * Rnd())
            x = Int(x * Rnd())
            p = Int(p * Rnd())
            m = Int(m * Rnd())
            n = Int(n * Rnd())
            o = Int(o * Rnd())
            q = Int(q * Rnd())
            r = Int(r * Rnd())
            u = Int(u * Rnd())
            'Donne une valeur aux variables
            PrimaryQuestionRectangle = ListView5.Items(i)
            Nom = ListView15.Items(r)
            ' This sentence follows the level 0 pattern but closes with subitem 5 instead of 2.
            OperationFait.Text = Nom.SubItems(0).Text + PrimaryQuestionRectangle.SubItems(0).Text + CStr(Longueur) + "m" + PrimaryQuestionRectangle.SubItems(1).Text + CStr(Largeur) + "m" + PrimaryQuestionRectangle.SubItems(5).Text
            'Affichage , desaffichage
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            Reponse2.Enabled = True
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
        If NiveauFait.SelectedIndex = 2 Then

            'Debute le chrono
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            'Cacule
            lon = Int(25 * Rnd()) + 10
            lar = Int(200 * Rnd()) + 35
            Longueur = (lar + lon).ToString
            Largeur = (lar - lon).ToString
            ' The perimeter goes into the question and the width becomes the answer: with Longueur
            ' 60 and Largeur 40, Peri is 200 and the expected text is 40m.
            Peri = (Longueur + Largeur) * 2
            Tampon1Ok.Text = Largeur & "m"
            'assigner un nombre à i pour obtenir une réponse différente

            i = ListView5.Items.Count
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count - 1
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1
            i = Int(i * Rnd())
            y = Int(y * Rnd())
            z = Int(z * Rnd())
            k = Int(k * Rnd())
            x = Int(x * Rnd())
            p = Int(p * Rnd())
            m = Int(m * Rnd())
            n = Int(n * Rnd())
            o = Int(o * Rnd())
            q = Int(q * Rnd())
            r = Int(r * Rnd())
            u = Int(u * Rnd())
            'Donne une valeur aux variables
            PrimaryQuestionRectangle = ListView5.Items(i)
            Nom = ListView15.Items(r)
            ' Subitems 8, 12 and 9 are read here, so each ListView5 row needs at least 13 subitems
            ' for this level.
            OperationFait.Text = Nom.SubItems(0).Text + PrimaryQuestionRectangle.SubItems(8).Text + CStr(Peri) + "m" + PrimaryQuestionRectangle.SubItems(12).Text + CStr(Longueur) + "m" + PrimaryQuestionRectangle.SubItems(9).Text
            'Affichage , desaffichage
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Unlike levels 0 and 1, Reponse2.Enabled is not set here and keeps whatever state the
            ' previous round left.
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
    End Sub
#End Region

End Class
