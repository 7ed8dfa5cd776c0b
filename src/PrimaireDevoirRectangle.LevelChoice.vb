' Sets up one timed rectangle exercise each time a level is picked in NiveauFait. Level 0 expects
' the perimeter, level 1 expects the area, and level 2 gives the perimeter and length and expects
' the width. Each branch draws random sides and stores the expected answer text in Tampon1Ok. It
' builds the question in OperationFait from a random phrase row of ListView5 and a random name
' from ListView15. It then resets the result display, disables the level list and both action
' buttons, and starts Timer1.
Partial Public Class PrimaireDevoirRectangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the width as an Integer; the string built in each branch is converted when it is
    ''' assigned.
    ''' </summary>
    Dim Largeur As Integer
    Dim lon As Integer
    Dim lar As Integer
    ''' <summary>
    ''' Set and shown by level 2, where the perimeter is given in the question instead of being
    ''' asked for.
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
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The three branches are separate If tests, so a SelectedIndex of -1 (nothing selected)
    ''' matches none of them and leaves the form unchanged.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' Chrono starts from the third column of ListView4's first row, so ListView4 needs at
            ' least one item with three subitems.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' Rnd returns values in [0,1), so lon falls in 10..34 and lar in 35..234. Because lar
            ' always exceeds lon, the width lar - lon runs from 1 to 224 and the length lar + lon
            ' runs from 45 to 268.
            lon = Int((25) * Rnd()) + (10)
            lar = Int((200) * Rnd()) + (35)
            Longueur = (lar + lon).ToString
            Largeur = (lar - lon).ToString
            ' The expected answer is the perimeter. With lon = 10 and lar = 50, length 60 and
            ' width 40 give (60 + 40) * 2 = 200, stored as "200m".
            Tampon1Ok.Text = ((Longueur + Largeur) * (2)) & "m"
            ' ListView5 and ListView15 must hold at least one item. With an empty list the index
            ' is 0 and hits no item, and the Item lookup throws.
            i = ListView5.Items.Count
            y = ListView6.Items.Count - (1)
            z = ListView7.Items.Count - (1)
            k = ListView8.Items.Count - (1)
            x = ListView9.Items.Count - (1)
            p = ListView10.Items.Count - (1)
            m = ListView11.Items.Count - (1)
            n = ListView12.Items.Count - (1)
            o = ListView13.Items.Count - (1)
            q = ListView14.Items.Count - (1)
            r = ListView15.Items.Count
            u = ListView16.Items.Count - (1)
            ' Scaling the count by Rnd and truncating gives a row index from 0 to Count - 1. For
            ' example, 4 rows and Rnd = 0.9 give Int(3.6) = 3.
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
            QuestionRectangle = ListView5.Items.Item(i)
            Nom = ListView15.Items.Item(r)
            ' The question is spliced from the chosen name and columns 0, 1 and 2 of the phrase
            ' row, with the length and width inserted between them. The column text supplies all
            ' wording and spacing.
            OperationFait.Text = (Nom.SubItems(0).Text & QuestionRectangle.SubItems(0).Text & (Longueur) & "m" & QuestionRectangle.SubItems(1).Text & (Largeur) & "m" & QuestionRectangle.SubItems(2).Text)
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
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
            ' Disabling the level list stops the user from drawing a new question while this one
            ' is being timed.
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True
            ' Clearing ReponseOk and Reponse keeps the previous answer and its check from carrying
            ' into the new question.
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            lon = Int((25) * Rnd()) + (10)
            lar = Int((200) * Rnd()) + (35)
            Longueur = (lar + lon).ToString
            Largeur = (lar - lon).ToString
            ' Level 1 expects the area. The same 60 by 40 rectangle gives 60 * 40 = 2400, stored
            ' as "2400m²".
            Tampon1Ok.Text = ((Longueur * Largeur) & "m²")
            i = ListView5.Items.Count
            y = ListView6.Items.Count - (1)
            z = ListView7.Items.Count - (1)
            k = ListView8.Items.Count - (1)
            x = ListView9.Items.Count - (1)
            p = ListView10.Items.Count - (1)
            m = ListView11.Items.Count - (1)
            n = ListView12.Items.Count - (1)
            o = ListView13.Items.Count - (1)
            q = ListView14.Items.Count - (1)
            r = ListView15.Items.Count
            u = ListView16.Items.Count - (1)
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
            QuestionRectangle = ListView5.Items.Item(i)
            Nom = ListView15.Items.Item(r)
            ' The closing phrase comes from column 5 instead of column 2, so each ListView5 row
            ' needs at least six subitems for this level.
            OperationFait.Text = (Nom.SubItems(0).Text & QuestionRectangle.SubItems(0).Text & (Longueur) & "m" & QuestionRectangle.SubItems(1).Text & (Largeur) & "m" & QuestionRectangle.SubItems(5).Text)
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
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            lon = Int((25) * Rnd()) + (10)
            lar = Int((200) * Rnd()) + (35)
            Longueur = (lar + lon).ToString
            Largeur = (lar - lon).ToString
            ' Level 2 reverses the task: the perimeter and length are shown and the width is
            ' expected. A length of 60 and a width of 40 give Peri = 200 and an expected "40m".
            Peri = ((Longueur + Largeur) * 2)
            Tampon1Ok.Text = (Largeur) & "m"
            i = ListView5.Items.Count
            y = ListView6.Items.Count - (1)
            z = ListView7.Items.Count - (1)
            k = ListView8.Items.Count - (1)
            x = ListView9.Items.Count - (1)
            p = ListView10.Items.Count - (1)
            m = ListView11.Items.Count - (1)
            n = ListView12.Items.Count - (1)
            o = ListView13.Items.Count - (1)
            q = ListView14.Items.Count - (1)
            r = ListView15.Items.Count
            u = ListView16.Items.Count - (1)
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
            QuestionRectangle = ListView5.Items.Item(i)
            Nom = ListView15.Items.Item(r)
            ' Columns 8, 12 and 9 of the phrase row are read here, so the rows must carry at least
            ' thirteen subitems for this level.
            OperationFait.Text = (Nom.SubItems(0).Text & QuestionRectangle.SubItems(8).Text & (Peri) & "m" & QuestionRectangle.SubItems(12).Text & (Longueur) & "m" & QuestionRectangle.SubItems(9).Text)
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
    End Sub
End Class
