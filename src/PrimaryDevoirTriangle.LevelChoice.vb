Option Strict Off
Option Explicit On

Partial Public Class PrimaryDevoirTriangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' After a level is picked, each of i, y, z, k, x, p, m, n, o, q, r, u holds a random row index
    ''' into ListView5 to ListView16, in that order. Only p (ListView10) and r (ListView15) are read
    ''' to build the question.
    ''' </summary>
    Private i As Integer
    Private y As Integer
    Private z As Integer
    Private q As Integer
    Private k As Integer
    Private m As Integer
    Private n As Integer
    Private o As Integer
    Private x As Integer
    Private u As Integer
    ''' <summary>
    ''' These hold the current triangle. Every level choice overwrites them.
    ''' </summary>
    Private peri As Integer
    Private surface As Double
    Private cote1 As Integer
    Private cote2 As Integer
    Private cote3 As Integer
    Private hauteur As Integer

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
    ''' Level indexes 0, 1 and 2 each build a new triangle and ask for its perimeter, its area or
    ''' its third side. Any other index, such as -1 with nothing selected, leaves the form as it is.
    ''' ListView4 row 0 must have a SubItems(2), which gives the starting time shown in Chrono.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        'Programme qui gère les différents niveaux de difficulté 3 au total.
        If NiveauFait.SelectedIndex = 0 Then 'primairetriangle de calcul pour trouver la strip
            'Foncion qui sert à lancer le chrono
            Timer1.Start()
            'affichage du temps
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            'Programme pour avoir teois cotés et trouver  à partir de la stripairete
            Randomize()
            Dim c1, c2, c3 As Integer
            Dim b As Integer
            ' c1 is 0 to 14, c2 is 0 to 9 and c3 is 0 to 4, because Int floors Rnd values in [0,
            ' 1).
            c1 = Int(15 * (Rnd() + 0)) 'permet de rendre unique les cotés de la stripairete
            c2 = Int(10 * (Rnd() + 0)) 'permet de rendre unique les cotés de la stripairete
            c3 = Int(5 * (Rnd() + 0)) 'permet de rendre unique les cotés de la stripairete
            ' b is 20 to 69, so cote1 is 10 to 73, cote2 is 15 to 73 and cote3 is 5 to 58. Every
            ' side stays positive.
            b = Int(50 * (Rnd() + 0)) + 20 'permet de créer une base toujours supérieur à 20 pour éviter les cotés négatifs et trop petits
            ' Example: b = 30, c1 = 4, c2 = 2, c3 = 1 gives sides 24, 27 and 16 and a perimeter of
            ' 67.
            cote1 = b - 10 + c1
            cote2 = b - 5 + c2
            cote3 = b - 15 + c3
            hauteur = Int(500 * (Rnd() + 0)) + 5 'on randomise la hauteur entre 5 et 504
            peri = cote1 + cote2 + cote3 'on calcule le périmètre du triangle puis selon l'exercice choisi on demandera cette réponse
            ' The result is stored in a Double, so a .5 result keeps its half: 25 × 5 / 2 = 62.5.
            surface = Math.Round(cote1 * hauteur / 2, 2) 'on calcule la surface du triangle puis selon l'exercice choisi on demandera cette réponse
            ' This keeps cote3 equal to peri minus the two other sides, so the sides shown add up
            ' to the stored perimeter.
            cote3 = (peri) - ((cote1) + (cote2))
            ' The expected answer is kept with its unit, for example 67m, and is hidden further
            ' down.
            Tampon1Ok.Text = peri & "m" 'on stock le périmètre du triangle pour la fin de l'exercice
            'on défini le nombre de questions/réponses de la catégorie 1....12 
            i = ListView5.Items.Count - 1
            ' Count - 1 is the highest valid row index of each list. p and r, the indexes read
            ' below, start at Count so that Int(Count * Rnd()) can reach that last row.
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1
            ' aléatoire sur le nombre de question listview count
            i = Int(i * (Rnd() + 0))
            ' If a list has one row the index is 0. ListView10 and ListView15 must each hold at
            ' least one row, otherwise Items(p) or Items(r) throws.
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
            ' Level 0 reads SubItems 0 and 3 of this row. Level 1 reads 1, 2 and 6, and level 2
            ' reads 9, 10 and 13, so the row needs at least 14 subitems for every level to work.
            PrimaryQuestionTriangle = ListView10.Items(p)
            ' SubItems(0) of this row opens every question text.
            Nom = ListView15.Items(r)
            'Choix de l'exercice et question/réponse
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionTriangle.SubItems(0).Text & cote1 & "m; " & cote2 & "m; " & cote3 & "m" & PrimaryQuestionTriangle.SubItems(3).Text
            'Afficha
            ImageRater.Visible = False
            ' This clears any result pictures and messages left by the previous exercise before
            ' the new question is shown.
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
            ' Both buttons stay disabled when a level starts, and nothing in this method enables
            ' them again.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' While the list is disabled, a second selection cannot rebuild the triangle during
            ' the countdown.
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True
            ' This clears the previous answer and its check field so the old result does not carry
            ' over.
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        ' This block repeats the triangle generation on its own, so values from level 0 are never
        ' reused.
        If NiveauFait.SelectedIndex = 1 Then 'primaire 2 éme niveau type de points à trouver
            'Foncion qui sert à lancer le chrono
            Timer1.Start()
            'affichage du temps
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            'Programme pour avoir trois cotés et trouver  à partir de la stripairete
            Randomize()
            Dim c1, c2, c3 As Integer
            Dim b As Integer
            c1 = Int(15 * (Rnd() + 0)) 'permet de rendre unique les cotés de la stripairete
            c2 = Int(10 * (Rnd() + 0)) 'permet de rendre unique les cotés de la stripairete
            c3 = Int(5 * (Rnd() + 0)) 'permet de rendre unique les cotés de la stripairete
            b = Int(50 * (Rnd() + 0)) + 20 'permet de créer une base toujours supérieur à 20 pour éviter les cotés négatifs et trop petits
            cote1 = b - 10 + c1
            cote2 = b - 5 + c2
            cote3 = b - 15 + c3
            hauteur = Int(500 * (Rnd() + 0)) + 5 'on randomise la hauteur entre 5 et 504
            peri = cote1 + cote2 + cote3 'on calcule le périmètre du triangle puis selon l'exercice choisi on demandera cette réponse
            surface = Math.Round(cote1 * hauteur / 2, 2) 'on calcule la surface du triangle puis selon l'exercice choisi on demandera cette réponse
            cote3 = (peri) - ((cote1) + (cote2))
            ' For level 1 the expected answer is the area with its unit. For example, cote1 = 24
            ' and hauteur = 10 give 120m².
            Tampon1Ok.Text = surface & "m²" 'on stock la surface du triangle pour la fin de l'exercice
            'on défini le nombre de questions/réponses de la catégorie 1....12 
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1
            ' aléatoire sur le nombre de question listview count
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
            PrimaryQuestionTriangle = ListView10.Items(p)
            Nom = ListView15.Items(r)
            'Choix de l'exercice et question/réponse
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionTriangle.SubItems(1).Text & hauteur & "m" & PrimaryQuestionTriangle.SubItems(2).Text & cote1 & "m" & PrimaryQuestionTriangle.SubItems(6).Text
            'Afficha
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

        ' For level 2 the question gives cote1, cote2 and the perimeter, and the pupil must find
        ' cote3.
        If NiveauFait.SelectedIndex = 2 Then 'primaire 3 éme niveau type de points à trouver
            'Foncion qui sert à lancer le chrono
            Timer1.Start()
            'affichage du temps
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            'Programme pour avoir trois cotés et trouver  à partir de la stripairete
            Randomize()
            Dim c1, c2, c3 As Integer
            Dim b As Integer
            c1 = Int(15 * (Rnd() + 0)) 'permet de rendre unique les cotés de la stripairete
            c2 = Int(10 * (Rnd() + 0)) 'permet de rendre unique les cotés de la stripairete
            c3 = Int(5 * (Rnd() + 0)) 'permet de rendre unique les cotés de la stripairete
            b = Int(50 * (Rnd() + 0)) + 20 'permet de créer une base toujours supérieur à 20 pour éviter les cotés négatifs et trop petits
            cote1 = b - 10 + c1
            cote2 = b - 5 + c2
            cote3 = b - 15 + c3
            hauteur = Int(500 * (Rnd() + 0)) + 5 'on randomise la hauteur entre 5 et 504
            peri = cote1 + cote2 + cote3 'on calcule le périmètre du triangle puis selon l'exercice choisi on demandera cette réponse
            surface = Math.Round(cote1 * hauteur / 2, 2) 'on calcule la surface du triangle puis selon l'exercice choisi on demandera cette réponse
            cote3 = (peri) - ((cote1) + (cote2))
            ' Example: sides 24 and 27 with a perimeter of 67 store 16m.
            Tampon1Ok.Text = cote3 & "m" 'on stock le troisième côté du triangle pour la fin de l'exercice
            'on défini le nombre de questions/réponses de la catégorie 1....12 
            i = ListView5.Items.Count - 1
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1
            ' aléatoire sur le nombre de question listview count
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
            PrimaryQuestionTriangle = ListView10.Items(p)
            Nom = ListView15.Items(r)
            'Choix de l'exercice et question/réponse
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionTriangle.SubItems(9).Text & cote1 & "m; " & cote2 & "m" & PrimaryQuestionTriangle.SubItems(13).Text & peri & "m" & PrimaryQuestionTriangle.SubItems(10).Text
            'Afficha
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
