' Builds a random rectangle exercise whenever a level is picked in NiveauFait: index 0 asks for
' the perimeter, 1 for the area, and 2 for the width given the perimeter and length. Each branch
' reseeds Rnd, draws lon and lar, derives Longueur and Largeur from them, stores the expected
' answer with its unit in Tampon1Ok, and assembles the question in OperationFait from a random
' ListView15 item and sub-items of a random ListView5 item. It then starts Timer1, loads the
' starting time into Chrono from ListView4, hides earlier result images and texts, clears the
' answer boxes, and disables the level selector and both buttons.
Partial Public Class C1DevoirRectangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Width of the rectangle, lar - lon; since lar is at least 35 and lon at most 34, it is never
    ''' below 1.
    ''' </summary>
    Dim Largeur As Integer
    ''' <summary>
    ''' Random offset from 10 to 34, added to lar for the length and subtracted for the width, so
    ''' length minus width is always 2 * lon.
    ''' </summary>
    Dim lon As Integer
    Dim lar As Integer
    ''' <summary>
    ''' Perimeter for the level index 2 question, where the learner is given the perimeter and
    ''' length and must find the width.
    ''' </summary>
    Dim Peri As Integer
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

    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds the expected answer with its unit for the current question, filled before the question
    ''' text is built.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Three separate If blocks each match one index; SelectedIndex -1 (no selection) matches none
    ''' and leaves the form unchanged.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        If NiveauFait.SelectedIndex = 0 Then

            Timer1.Start()
            ' ListView4 must hold at least one item with three sub-items, or this throws before
            ' any question is built.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Reseeds Rnd from the system timer so each level pick draws new numbers.
            Randomize()
            'creation de longueur
            lon = Int(25 * (Rnd() + 0)) + 10 'variable lon en construction
            lar = Int(200 * (Rnd() + 0)) + 35

            Longueur = (lar + lon).ToString

            Largeur = (lar - lon).ToString

            ' Expected perimeter: Longueur 120 and Largeur 80 give (120 + 80) * 2 = 400, stored as
            ' "400m".
            Tampon1Ok.Text = ((Longueur + Largeur) * 2) & "m"

            i = ListView5.Items.Count ' Rectangle Nom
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

            ' i starts at the item count and Rnd stays below 1, so Int(i * Rnd) lands in 0 to
            ' Count - 1; 4 items and Rnd 0.9 give 3.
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

            ' An empty ListView5 or ListView15 gives index 0, which holds no item, and Items()
            ' throws, so both lists must hold items.
            QuestionRectangle = ListView5.Items(i)
            Nom = ListView15.Items(r)

            ' The question is the ListView15 text followed by sub-items 0, 1 and 2 of the
            ' ListView5 item, with the length and width, each suffixed "m", placed between them.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionRectangle.SubItems(0).Text & Longueur & "m" & QuestionRectangle.SubItems(1).Text & Largeur & "m" & QuestionRectangle.SubItems(2).Text


            'Masquage des Reponses
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Only this level shows Nombre2 and hides Tampon2Ok, TamponSolution and TamponGrand;
            ' the other levels leave them as they were.
            Nombre2.Visible = True
            ' Masquage du Périmètre de MaTable + Réponse 1 ok + Réponse 2 ok

            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False
            Reponse.Enabled = True

            'Masquer le bouton du dessous operation 
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' Locking the selector keeps a new pick from rerunning this handler, which would
            ' replace the question and restart the timer mid-round.
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If

        'niveau 2  = Aire
        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            'creation de longueur
            lon = Int(25 * (Rnd() + 0)) + 10 'variable lon en construction
            lar = Int(200 * (Rnd() + 0)) + 35

            Longueur = (lar + lon).ToString

            Largeur = (lar - lon).ToString

            ' Expected area, with ChrW(178), the superscript two, as the unit: Longueur 120 and
            ' Largeur 80 give "9600m²".
            Tampon1Ok.Text = (Longueur * Largeur) & "m" & ChrW(178)

            i = ListView5.Items.Count ' Rectangle Nom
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

            QuestionRectangle = ListView5.Items(i)
            Nom = ListView15.Items(r)
            ' Same layout as the perimeter question, but it closes with sub-item 5 instead of 2,
            ' so only the trailing ListView5 text differs between the two levels.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionRectangle.SubItems(0).Text & Longueur & "m" & QuestionRectangle.SubItems(1).Text & Largeur & "m" & QuestionRectangle.SubItems(5).Text

            'Masquage des Reponses
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            Reponse2.Enabled = True

            ' Masquage du Périmètre de MaTable

            masquer.Visible = False
            ' Unlike level index 0, this level makes both buttons visible again before disabling
            ' them.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False

            ReponseOk.Text = ""
            Reponse.Text = ""
            ' This level also clears the second answer box and its expected value, which the
            ' perimeter level does not touch.
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If
        'niveau 3 = Longueur
        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            'creation de longueur
            lon = Int(25 * (Rnd() + 0)) + 10 'variable lon en construction
            lar = Int(200 * (Rnd() + 0)) + 35

            Longueur = (lar + lon).ToString

            Largeur = (lar - lon).ToString

            ' The perimeter is computed first so it can be shown in the question; Longueur 120 and
            ' Largeur 80 give Peri 400.
            Peri = (Longueur + Largeur) * 2

            ' Here the expected answer is the width, which the learner recovers as Peri / 2 -
            ' Longueur: 400 / 2 - 120 = 80.
            Tampon1Ok.Text = Largeur & "m"


            i = ListView5.Items.Count ' Rectangle Nom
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

            QuestionRectangle = ListView5.Items(i)
            Nom = ListView15.Items(r)
            ' Uses sub-items 8, 12 and 9, so each ListView5 item needs at least 13 sub-items for
            ' this level; the perimeter and length appear in the text, and the width is withheld.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionRectangle.SubItems(8).Text & Peri & "m" & QuestionRectangle.SubItems(12).Text & Longueur & "m" & QuestionRectangle.SubItems(9).Text


            'Masquage des Reponses
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False

            ' Masquage du Périmètre de MaTable + Réponse 1 ok + Réponse 2 ok


            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True

            'Masquer le bouton du dessous operation 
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

End Class
