' Runs a randomly generated statics exercise on a form, in which a solid rests on a table and the
' pupil is given a mass, a weight or a reaction and must compute another of them. Load and
' BtnSuivant_Click draw new random values, choose the exercise kind k and store the expected
' answers in the Tampon controls. Construction_Click then reads those stored answers, grades the
' typed reply and draws the weight and reaction arrows. Masse2_TextChanged redraws the same arrows
' from a mass and a gravity the user types. Every handler draws through the Graphics object g,
' which Load creates, so the handlers rely on Load having run first.
Imports System.Math

Public Class C1PoidsCorps


    '******************DECLARATION DES VARIABLES******************

    'Coordonnee du point d'application de la réaction
    Dim xN As Double
    Dim yN As Double

    'Coordonnee du point d'application du poids
    Dim xP As Double
    Dim yP As Double


    'Coordonnee du centre de gravite
    'qui est confondu avec l'extremite gauche de la droite
    Dim z As Double

    'Coordonnees du vecteur directeur de la droite
    Dim Vx As Double
    Dim Vy As Double

    'Coordonnees de l'origine du vecteur directeur de la droite
    Dim a As Double
    Dim b As Double


    ''' <summary>
    ''' Random given values in newtons (P, R) and kilograms (m). Int of 13000 or 1400 times Rnd
    ''' gives whole numbers from 0 up to 12999 or 1399.
    ''' </summary>
    Dim P As Double
    ''' <summary>
    ''' Arrow length in pixels, which is the force in newtons divided by 50, so 5000 N gives 100 px.
    ''' </summary>
    Dim P2 As Double
    ''' <summary>
    ''' Weight computed in Masse2_TextChanged from the mass and gravity the user types.
    ''' </summary>
    Dim P3 As Double
    Dim m As Double
    Dim R As Double
    Dim R2 As Double
    Dim Pesanteur As Double

    ''' <summary>
    ''' Exercise kind from 0 to 3. Kind 0 gives m and asks for P, kind 1 gives P and asks for m,
    ''' kind 2 gives R and asks for m, and kind 3 gives P and asks for R.
    ''' </summary>
    Dim k As Integer
    ''' <summary>
    ''' Drawing surface made once at load and shared by all handlers, each of which calls Clear
    ''' before redrawing.
    ''' </summary>
    Dim g As System.Drawing.Graphics

    '******************FIN DES DECLARATIONS******************






    Private Sub C1PoidsCorps_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        g = CreateGraphics()
        Observation.BackColor = Color.White
        Randomize()
        P = Int(13000 * (Rnd() + 0))
        m = Int(1400 * (Rnd() + 0))
        R = Int(13000 * (Rnd() + 0))
        Pesanteur = 9.81
        Pesanteurs.Text = Pesanteur & "N/Kg"
        TamponGrandeur.Text = m
        TamponPesanteur.Text = Pesanteur
        ' Int(4 * Rnd()) yields 0, 1, 2 or 3.
        k = Int(4 * (Rnd() + 0))
        ' TamponP first holds k, and only kinds 0 and 2 overwrite it with a force. When grading,
        ' only kind 0 reads it back.
        TamponP.Text = k
        If k = 0 Then
            MasseOuPoids.Text = m & "Kg"
            Grandeur.Text = "m = "
            Enoncer.Text = "Calcule le poids puis représente toutes les forces appliquées au solide."
            ' Expected answer with its unit, so m = 100 gives 981N. The reaction equals the
            ' weight, so TamponR gets the same text, and TamponP2 keeps the bare number for the
            ' arrow length.
            TamponP.Text = Math.Round(m * Pesanteur, 2) & "N"
            TamponR.Text = Math.Round(m * Pesanteur, 2) & "N"
            TamponP2.Text = Math.Round(m * Pesanteur, 2)
        End If
        If k = 1 Then
            MasseOuPoids.Text = P & "N"
            Grandeur.Text = "P = "
            Enoncer.Text = "Calcule la masse puis représente toutes les forces appliquées au solide."
            ' Mass rounded to two decimals, so P = 1000 gives 101.94Kg.
            TamponM.Text = Math.Round(P / Pesanteur, 2) & "Kg"
            TamponR.Text = P & "N"
            TamponP2.Text = P
        End If
        If k = 2 Then
            MasseOuPoids.Text = R & "N"
            Grandeur.Text = "R = "
            Enoncer.Text = "Calcule la masse puis représente toutes les forces appliquées au solide."
            TamponM.Text = Math.Round(R / Pesanteur, 2) & "Kg"
            TamponP.Text = R & "N"
            TamponP2.Text = R
        End If
        If k = 3 Then
            MasseOuPoids.Text = P & "N"
            Grandeur.Text = "P = "
            Enoncer.Text = "Calcule la réaction puis représente toutes les forces appliquées au solide."
            ' On a level table at rest the reaction equals the weight, so the expected answer is P
            ' itself.
            TamponR.Text = P & "N"
            TamponP2.Text = P
        End If
    End Sub

    Private Sub Construction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConstruction.Click
        ' Wipes the previous diagram so that arrows from an earlier answer do not remain.
        g.Clear(Color.White)
        Objet.Visible = False

        Objet.Visible = False
        ReactionR.Visible = True
        PoidsP.Visible = True
        CentreGravite.Visible = True
        ApplicationPlan.Visible = True
        Formule1.Visible = True
        If k = 0 Then
            ReponseOk.Text = TamponP.Text
        End If
        If k = 1 Then
            ReponseOk.Text = TamponM.Text
        End If
        If k = 2 Then
            ReponseOk.Text = TamponM.Text
        End If
        If k = 3 Then
            ReponseOk.Text = TamponR.Text
        End If
        ' Grading is an exact text comparison, so the reply must match the unit and digits
        ' exactly. For 981N, the replies 981 N and 981,00N both count as wrong.
        If Reponse.Text = ReponseOk.Text Then
            Observation.BackColor = Color.LightGreen
        Else
            Observation.BackColor = Color.OrangeRed
        End If

        If k = 0 Then
            Formule1.Text = "P = m x g = " & " " & Val(m) & "Kg" & " x " & Val(Pesanteur) & "N/Kg = " & Math.Round(Val(m) * Val(Pesanteur), 2) & "N"
        End If
        If k = 1 Then
            Formule1.Text = "m = P : g = " & " " & Val(P) & "N" & " : " & Val(Pesanteur) & "N/Kg = " & Math.Round(Val(P) / Val(Pesanteur), 2) & "Kg"
        End If
        If k = 2 Then
            Formule1.Text = "m = R : g = " & " " & Val(R) & "N" & " : " & Val(Pesanteur) & "N/Kg = " & Math.Round(Val(R) / Val(Pesanteur), 2) & "Kg"
        End If
        If k = 3 Then
            Formule1.Text = "R = P = " & " " & P & "N"
        End If

        ' Both arrows use this one length because P and R are equal, so 5000 N gives 100 px each.
        P2 = Val(TamponP2.Text) / 50

        '********************CONSTRUCTION GRAPHIQUE*********************

        g.DrawRectangle(Pens.Black, New Rectangle(New Point(300, 250), New Size(210, 160)))

        ' The rectangle's bottom edge lies at y = 410 (250 + 160), which is the height of this
        ' table line, so the solid sits on it.
        g.DrawLine(Pens.Blue, New Point(0, 410), New Point(900, 410))

        'Création et dessin du point d'application du poids puis du vecteur représentant le poidds

        CentreGravite.Location = New Point(400, 325)
        ' Weight arrow, which runs down from the centre-of-gravity marker by P2. The two short
        ' strokes form a head 10 px back from the tip, and with P2 = 100 the tip lands at y = 425,
        ' below the table.
        g.DrawLine(Pens.ForestGreen, New Point(402, 325), New Point(402, 325 + P2))
        g.DrawLine(Pens.ForestGreen, New Point(392, 325 + P2 - 10), New Point(402, 325 + P2))
        g.DrawLine(Pens.ForestGreen, New Point(412, 325 + P2 - 10), New Point(402, 325 + P2))
        PoidsP.Location = New Point(408, 325 + P2 + 10)

        'Création et dessin du point d'application de la reaction de la table puis du vecteur représentant la reaction

        ApplicationPlan.Location = New Point(400, 405)

        ' Reaction arrow, which runs up from the contact point by P2, so with P2 = 100 its tip is
        ' at y = 305. A force of 0 leaves only the two head strokes visible.
        g.DrawLine(Pens.Red, New Point(400, 405), New Point(400, 405 - P2))
        g.DrawLine(Pens.Red, New Point(390, 405 - P2 + 10), New Point(400, 405 - P2))
        g.DrawLine(Pens.Red, New Point(410, 405 - P2 + 10), New Point(400, 405 - P2))
        ReactionR.Location = New Point(409, 405 - P2 - 40)
    End Sub

    ''' <summary>
    ''' This repeats the set-up in C1PoidsCorps_Load, so both must be changed together.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        ' Returns the form to its question state by hiding the diagram labels and formula,
        ' restoring the white grading colour and emptying both answer boxes before a new exercise
        ' is drawn.
        Objet.Visible = True
        g.Clear(Color.White)
        ReactionR.Visible = False
        PoidsP.Visible = False
        CentreGravite.Visible = False
        ApplicationPlan.Visible = False
        Observation.BackColor = Color.White
        ReponseOk.Text = ""
        Reponse.Text = ""
        Formule1.Visible = False

        Randomize()
        P = Int(13000 * (Rnd() + 0))
        m = Int(1400 * (Rnd() + 0))
        R = Int(13000 * (Rnd() + 0))
        Pesanteur = 9.81
        Pesanteurs.Text = Pesanteur & "N/Kg"
        TamponGrandeur.Text = m
        TamponPesanteur.Text = Pesanteur

        k = Int(4 * (Rnd() + 0))
        TamponP.Text = k
        If k = 0 Then
            MasseOuPoids.Text = m & "Kg"
            Grandeur.Text = "m = "
            Enoncer.Text = "Calcule le poids puis représente toutes les forces appliquées au solide."
            TamponP.Text = Math.Round(m * Pesanteur, 2) & "N"
            TamponR.Text = Math.Round(m * Pesanteur, 2) & "N"
            TamponP2.Text = Math.Round(m * Pesanteur, 2)
        End If
        If k = 1 Then
            MasseOuPoids.Text = P & "N"
            Grandeur.Text = "P = "
            Enoncer.Text = "Calcule la masse puis représente toutes les forces appliquées au solide."
            TamponM.Text = Math.Round(P / Pesanteur, 2) & "Kg"
            TamponR.Text = P & "N"
            TamponP2.Text = P
        End If
        If k = 2 Then
            MasseOuPoids.Text = R & "N"
            Grandeur.Text = "R = "
            Enoncer.Text = "Calcule la masse puis représente toutes les forces appliquées au solide."
            TamponM.Text = Math.Round(R / Pesanteur, 2) & "Kg"
            TamponP.Text = R & "N"
            TamponP2.Text = R
        End If
        If k = 3 Then
            MasseOuPoids.Text = P & "N"
            Grandeur.Text = "P = "
            Enoncer.Text = "Calcule la réaction puis représente toutes les forces appliquées au solide."
            TamponR.Text = P & "N"
            TamponP2.Text = P
        End If
    End Sub

    ''' <summary>
    ''' Runs whenever either Masse2 or GrandeurPesanteur changes, so the diagram is redrawn on each
    ''' keystroke in either box.
    ''' </summary>
    Private Sub Masse2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Masse2.TextChanged, GrandeurPesanteur.TextChanged

        g.Clear(Color.White)

        Objet.Visible = False
        ReactionR.Visible = True
        PoidsP.Visible = True
        CentreGravite.Visible = True
        ApplicationPlan.Visible = True

        ' Val reads the leading number of each box and gives 0 for empty or non-numeric text, so a
        ' blank box yields 0N. Val takes only a dot as the decimal separator, so 9.81 reads as
        ' 9.81 while 9,81 reads as 9.
        GrandeurPoids.Text = Math.Round(Val(Masse2.Text) * Val(GrandeurPesanteur.Text), 2) & "N"

        P3 = Math.Round(Val(Masse2.Text) * Val(GrandeurPesanteur.Text), 2)

        ' Same scale of 50 N per pixel as Construction_Click, so 20 kg at 9.81 gives 196.2 N and
        ' about 3.9 px. The coordinates are converted to whole pixels when the Points are built.
        P2 = P3 / 50

        '********************CONSTRUCTION GRAPHIQUE*********************

        g.DrawRectangle(Pens.Black, New Rectangle(New Point(300, 250), New Size(210, 160)))

        g.DrawLine(Pens.Blue, New Point(0, 410), New Point(900, 410))

        'Création et dessin du point d'application du poids puis du vecteur représentant le poidds

        CentreGravite.Location = New Point(400, 325)
        ' Repeats the arrow layout of Construction_Click, so any change to positions or scale must
        ' be made in both places.
        g.DrawLine(Pens.ForestGreen, New Point(402, 325), New Point(402, 325 + P2))
        g.DrawLine(Pens.ForestGreen, New Point(392, 325 + P2 - 10), New Point(402, 325 + P2))
        g.DrawLine(Pens.ForestGreen, New Point(412, 325 + P2 - 10), New Point(402, 325 + P2))
        PoidsP.Location = New Point(408, 325 + P2 + 10)

        'Création et dessin du point d'application de la reaction de la table puis du vecteur représentant la reaction

        ApplicationPlan.Location = New Point(400, 405)

        g.DrawLine(Pens.Red, New Point(400, 405), New Point(400, 405 - P2))
        g.DrawLine(Pens.Red, New Point(390, 405 - P2 + 10), New Point(400, 405 - P2))
        g.DrawLine(Pens.Red, New Point(410, 405 - P2 + 10), New Point(400, 405 - P2))
        ReactionR.Location = New Point(409, 405 - P2 - 40)

    End Sub


End Class
