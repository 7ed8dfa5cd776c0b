' Builds a random metric conversion question when a level is picked in NiveauFait: level 0 uses
' length units, level 1 mass units and level 2 capacity units. Each branch draws a target unit
' into Nombre2 and a whole quantity with a source unit into Nombre1. It computes the expected
' converted value from the gap between the two unit positions and stores it as text in Tampon1Ok.
' It then draws one random row from each of ListView5 to ListView16, keeps the chosen rows in
' form-level fields, and builds the question sentence in OperationFait from ListView13's row.
' Finally it restarts the timer display, clears earlier answers and feedback, and disables the
' level selector and both buttons.
Partial Public Class PrimaireDevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nombre1 shows the quantity joined to its source unit, such as "7dam", and Nombre2 shows only
    ''' the target unit; both texts are read back when the question sentence is assembled.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' Timer1 is started on every level choice, and Chrono is refilled just before that from
    ''' ListView4.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Tampon1Ok receives the expected converted value as text; the level 0 branch hides it along
    ''' with the other buffer boxes.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These form-level integers receive random row indexes drawn in the handler below; being
    ''' fields, their last values outlive each call.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim z As Integer
    Dim p As Integer
    Dim q As Integer
    Dim m As Integer
    Dim n As Integer
    Dim o As Integer
    Dim x As Integer
    Dim r As Integer
    Dim u As Integer
    Dim k As Integer

    ''' <summary>
    ''' The three If blocks are tested in turn, but SelectedIndex holds one value, so at most one
    ''' runs; with no selection (-1) none runs and the form is left unchanged.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        If NiveauFait.SelectedIndex = 0 Then

            ' Chrono is reset from the third column of the first row of ListView4 each time a
            ' level is chosen.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            ' The seven strings run from the smallest to the largest length unit, each ten times
            ' the one before; the arithmetic below relies only on their positions 1 to 7, not on
            ' the variable names.
            Dim Metre As String = "mm"
            Dim Decimetre As String = "cm"
            Dim Centimetre As String = "dm"
            Dim ElémentUn As String = "m"
            Dim Decametre As String = "dam"
            Dim Hectometre As String = "hm"
            Dim Kilometre As String = "km"

            ' Randomize reseeds Rnd from the system timer before the draws.
            Randomize()

            Dim Entier1Tire As Integer
            Dim Entier2Tire As Integer

            Dim ElémentTire As Integer

            ' Rnd returns a value in [0, 1), so Int(7 * Rnd) + 1 always falls between 1 and 7 and
            ' selects exactly one target unit.
            Entier1Tire = CInt(Int((7 * (Rnd() + 0))) + 1)

            If Entier1Tire = 1 Then
                Nombre2.Text = Metre
            ElseIf Entier1Tire = 2 Then
                Nombre2.Text = Decimetre
            ElseIf Entier1Tire = 3 Then
                Nombre2.Text = Centimetre
            ElseIf Entier1Tire = 4 Then
                Nombre2.Text = ElémentUn
            ElseIf Entier1Tire = 5 Then
                Nombre2.Text = Decametre
            ElseIf Entier1Tire = 6 Then
                Nombre2.Text = Hectometre
            ElseIf Entier1Tire = 7 Then
                Nombre2.Text = Kilometre
            End If


            Randomize()

            ' The source unit is drawn independently of the target, so both can be the same unit,
            ' giving a gap of 0.
            Entier2Tire = CInt(Int((7 * (Rnd() + 0))) + 1)

            ' The quantity ranges from 0 to 49; a draw of 0 makes the expected answer 0 whatever
            ' the units.
            ElémentTire = CInt(Int((50 * (Rnd() + 0))))

            If Entier2Tire = 1 Then
                Nombre1.Text = ElémentTire.ToString & Metre.ToString
            ElseIf Entier2Tire = 2 Then
                Nombre1.Text = ElémentTire.ToString & Decimetre.ToString
            ElseIf Entier2Tire = 3 Then
                Nombre1.Text = ElémentTire.ToString & Centimetre.ToString
            ElseIf Entier2Tire = 4 Then
                Nombre1.Text = ElémentTire.ToString & ElémentUn.ToString
            ElseIf Entier2Tire = 5 Then
                Nombre1.Text = ElémentTire.ToString & Decametre.ToString
            ElseIf Entier2Tire = 6 Then
                Nombre1.Text = ElémentTire.ToString & Hectometre.ToString
            ElseIf Entier2Tire = 7 Then
                Nombre1.Text = ElémentTire.ToString & Kilometre.ToString
            End If

            'Condition de remplissage du problème pour le niveau 3 
            If Entier2Tire - Entier1Tire = 1 Then

                ' A positive gap d means the source unit is larger, so the quantity is multiplied
                ' by 10 to the power d. Example: "7dam" (position 5) into cm (position 2) gives d
                ' = 3, so 7 * 1000 = 7000. The largest product, 49 * 1000000, still fits in an
                ' Integer, and the result is converted to text on assignment.
                Tampon1Ok.Text = ElémentTire * 10

            ElseIf Entier2Tire - Entier1Tire = 2 Then

                Tampon1Ok.Text = ElémentTire * 100

            ElseIf Entier2Tire - Entier1Tire = 3 Then

                Tampon1Ok.Text = ElémentTire * 1000

            ElseIf Entier2Tire - Entier1Tire = 4 Then

                Tampon1Ok.Text = ElémentTire * 10000

            ElseIf Entier2Tire - Entier1Tire = 5 Then

                Tampon1Ok.Text = ElémentTire * 100000

            ElseIf Entier2Tire - Entier1Tire = 6 Then

                Tampon1Ok.Text = ElémentTire * 1000000

            ElseIf Entier2Tire - Entier1Tire = 0 Then

                Tampon1Ok.Text = ElémentTire * 1

            End If
            '-------------------------------------------------------------------

            'Condition de remplissage du problème pour le niveau 3 Test avec des nombres décimaux
            If Entier2Tire - Entier1Tire = -1 Then

                ' A negative gap divides instead, and / always yields a Double. Example: "7mm"
                ' (position 1) into m (position 4) gives d = -3, so 7 / 1000 = 0.007, written with
                ' the current culture's decimal separator.
                Tampon1Ok.Text = ElémentTire / 10


            ElseIf Entier2Tire - Entier1Tire = -2 Then

                Tampon1Ok.Text = ElémentTire / 100

            ElseIf Entier2Tire - Entier1Tire = -3 Then

                Tampon1Ok.Text = ElémentTire / 1000

            ElseIf Entier2Tire - Entier1Tire = -4 Then

                Tampon1Ok.Text = ElémentTire / 10000


            ElseIf Entier2Tire - Entier1Tire = -5 Then

                ' Format forces plain decimal digits here; converting a Double this small straight
                ' to text would use exponent notation, for example 0.00001 would appear as 1E-05.
                Tampon1Ok.Text = Format(ElémentTire / 100000, "0.#######")


            ElseIf Entier2Tire - Entier1Tire = -6 Then

                Tampon1Ok.Text = Format(ElémentTire / 1000000, "0.#######")


            ElseIf Entier2Tire - Entier1Tire = 0 Then

                ' With a gap of 0 both blocks assign the quantity itself, so Tampon1Ok ends up
                ' holding the same digits either way.
                Tampon1Ok.Text = ElémentTire / 1


            End If
            '----------------------------------------------------------------------------------------------------------

            'Définition des index des items pour les caractéristiques des problèmes et des nombres
            i = ListView5.Items.Count
            ' Each variable first holds the row count of its ListView and is turned into a random
            ' index just below.
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            ' Entier1Tire and ElémentTire are reused as scratch for ListView8 and ListView11; this
            ' must stay after the answer has been computed, since overwriting them earlier would
            ' change the value stored in Tampon1Ok.
            Entier1Tire = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            ElémentTire = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            ' q and r start from Count - 1, so after the draw they fall between 0 and Count - 2
            ' rather than covering every row.
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            'Détermination de la caractéristiques à prendre dans la prochaine question
            i = CInt(Int((i * (Rnd() + 0))))
            ' Int(Count * Rnd) yields 0 to Count - 1, always a valid row; an empty list yields 0,
            ' and Items(0) then throws ArgumentOutOfRangeException, so each list must hold at
            ' least one row.
            y = CInt(Int((y * (Rnd() + 0))))
            z = CInt(Int((z * (Rnd() + 0))))
            Entier1Tire = CInt(Int((Entier1Tire * (Rnd() + 0))))
            x = CInt(Int((x * (Rnd() + 0))))
            p = CInt(Int((p * (Rnd() + 0))))
            ElémentTire = CInt(Int((ElémentTire * (Rnd() + 0))))
            n = CInt(Int((n * (Rnd() + 0))))
            o = CInt(Int((o * (Rnd() + 0))))
            q = CInt(Int((q * (Rnd() + 0))))
            r = CInt(Int((r * (Rnd() + 0))))
            u = CInt(Int((u * (Rnd() + 0))))

            'Détermination des nombres à utiliser pour la prochaines questions
            QuestionAddition = ListView5.Items(i)
            ' The chosen rows are kept in form-level fields, so they stay reachable after this
            ' handler returns.
            QuestionAdditionN3 = ListView6.Items(y)

            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(Entier1Tire)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(ElémentTire)
            QuestionDivisionN3 = ListView12.Items(n)
            QuestionChamp = ListView13.Items(o)
            Nom = ListView16.Items(u)

            ' The sentence interleaves the two columns of the chosen ListView13 row with the
            ' quantity and the target unit, so it must be built after Nombre1 and Nombre2 are
            ' filled.
            OperationFait.Text = QuestionChamp.SubItems(0).Text & Nombre1.Text & QuestionChamp.SubItems(1).Text & Nombre2.Text

            'Cacher pour plus tard l'afficharge d'une réponse vrai ou fausse
            ImageRater.Visible = False
            ' The right and wrong feedback from the previous question is hidden before the new one
            ' is shown.
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            Nombre2.Visible = True
            ' The buffer boxes are hidden so the expected answer in Tampon1Ok is not displayed.
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False
            Reponse.Enabled = True
            ' Désactivation des boutons
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            Reponse2.Visible = True
            Reponse2.Enabled = True
            ' All answer boxes are emptied so no text from the previous question remains.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If

        If NiveauFait.SelectedIndex = 1 Then

            ' This branch follows the same steps as level 0, using mass units.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            'Jeu de caractéristiques

            Randomize()

            ' The mass strings sit in the same order as the length strings, from mg at position 1
            ' to kg at position 7, so the same power-of-ten arithmetic applies unchanged.
            Dim Metre As String = "mg"
            Dim Decimetre As String = "cg"
            Dim Centimetre As String = "dg"
            Dim ElémentUn As String = "g"
            Dim Decametre As String = "dag"
            Dim Hectometre As String = "hg"
            Dim Kilometre As String = "kg"

            Randomize()

            Dim Entier1Tire As Integer
            Dim Entier2Tire As Integer

            Dim ElémentTire As Integer

            ' The draw again falls between 1 and 7, one position per mass unit.
            Entier1Tire = CInt(Int((7 * (Rnd() + 0))) + 1)

            If Entier1Tire = 1 Then
                Nombre2.Text = Metre
            ElseIf Entier1Tire = 2 Then
                Nombre2.Text = Decimetre
            ElseIf Entier1Tire = 3 Then
                Nombre2.Text = Centimetre
            ElseIf Entier1Tire = 4 Then
                Nombre2.Text = ElémentUn
            ElseIf Entier1Tire = 5 Then
                Nombre2.Text = Decametre
            ElseIf Entier1Tire = 6 Then
                Nombre2.Text = Hectometre
            ElseIf Entier1Tire = 7 Then
                Nombre2.Text = Kilometre
            End If

            Randomize()

            Entier2Tire = CInt(Int((7 * (Rnd() + 0))) + 1)

            ElémentTire = CInt(Int((50 * (Rnd() + 0))))

            If Entier2Tire = 1 Then
                Nombre1.Text = ElémentTire.ToString & Metre.ToString
            ElseIf Entier2Tire = 2 Then
                Nombre1.Text = ElémentTire.ToString & Decimetre.ToString
            ElseIf Entier2Tire = 3 Then
                Nombre1.Text = ElémentTire.ToString & Centimetre.ToString
            ElseIf Entier2Tire = 4 Then
                Nombre1.Text = ElémentTire.ToString & ElémentUn.ToString
            ElseIf Entier2Tire = 5 Then
                Nombre1.Text = ElémentTire.ToString & Decametre.ToString
            ElseIf Entier2Tire = 6 Then
                Nombre1.Text = ElémentTire.ToString & Hectometre.ToString
            ElseIf Entier2Tire = 7 Then
                Nombre1.Text = ElémentTire.ToString & Kilometre.ToString
            End If

            'Condition de remplissage du problème pour le niveau 3 

            If Entier2Tire - Entier1Tire = 1 Then

                ' Example: "12hg" (position 6) into g (position 4) gives d = 2, so 12 * 100 =
                ' 1200.
                Tampon1Ok.Text = ElémentTire * 10

            ElseIf Entier2Tire - Entier1Tire = 2 Then

                Tampon1Ok.Text = ElémentTire * 100

            ElseIf Entier2Tire - Entier1Tire = 3 Then

                Tampon1Ok.Text = ElémentTire * 1000

            ElseIf Entier2Tire - Entier1Tire = 4 Then

                Tampon1Ok.Text = ElémentTire * 10000

            ElseIf Entier2Tire - Entier1Tire = 5 Then

                Tampon1Ok.Text = ElémentTire * 100000

            ElseIf Entier2Tire - Entier1Tire = 6 Then

                Tampon1Ok.Text = ElémentTire * 1000000

            ElseIf Entier2Tire - Entier1Tire = 0 Then

                Tampon1Ok.Text = ElémentTire * 1

            End If
            '-------------------------------------------------------------------

            'Condition de remplissage du problème pour le niveau 3 avec des nombres décimaux
            If Entier2Tire - Entier1Tire = -1 Then

                ' Example: "12mg" (position 1) into dg (position 3) gives d = -2, so 12 / 100 =
                ' 0.12.
                Tampon1Ok.Text = ElémentTire / 10

            ElseIf Entier2Tire - Entier1Tire = -2 Then

                Tampon1Ok.Text = ElémentTire / 100

            ElseIf Entier2Tire - Entier1Tire = -3 Then

                Tampon1Ok.Text = ElémentTire / 1000

            ElseIf Entier2Tire - Entier1Tire = -4 Then

                Tampon1Ok.Text = ElémentTire / 10000

            ElseIf Entier2Tire - Entier1Tire = -5 Then

                ' Format keeps these very small results in plain decimal form instead of exponent
                ' notation.
                Tampon1Ok.Text = Format(ElémentTire / 100000, "0.#######")

            ElseIf Entier2Tire - Entier1Tire = -6 Then

                Tampon1Ok.Text = Format(ElémentTire / 1000000, "0.#######")

            ElseIf Entier2Tire - Entier1Tire = 0 Then

                Tampon1Ok.Text = ElémentTire / 1

            End If
            '------------------------------------------------------------------------------------------------------------

            'Définition des index des items pour les caractéristiques des problèmes et des nombres
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            ' As in level 0, the two locals are reused for row indexes only after Tampon1Ok has
            ' been filled.
            Entier1Tire = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            ElémentTire = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            'Détermination de la caractéristiques à prendre dans la prochaine question
            i = CInt(Int((i * (Rnd() + 0))))
            y = CInt(Int((y * (Rnd() + 0))))
            z = CInt(Int((z * (Rnd() + 0))))
            Entier1Tire = CInt(Int((Entier1Tire * (Rnd() + 0))))
            x = CInt(Int((x * (Rnd() + 0))))
            p = CInt(Int((p * (Rnd() + 0))))
            ElémentTire = CInt(Int((ElémentTire * (Rnd() + 0))))
            n = CInt(Int((n * (Rnd() + 0))))
            o = CInt(Int((o * (Rnd() + 0))))
            q = CInt(Int((q * (Rnd() + 0))))
            r = CInt(Int((r * (Rnd() + 0))))
            u = CInt(Int((u * (Rnd() + 0))))

            'Détermination des nombres à utiliser pour la prochaines questions
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)

            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(Entier1Tire)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(ElémentTire)
            QuestionDivisionN3 = ListView12.Items(n)
            QuestionChamp = ListView13.Items(o)
            Nom = ListView16.Items(u)

            ' The question text is assembled from the chosen ListView13 row exactly as in level 0.
            OperationFait.Text = QuestionChamp.SubItems(0).Text & Nombre1.Text & QuestionChamp.SubItems(1).Text & Nombre2.Text

            'Cacher pour plus tard l'afficharge d'une réponse vrai ou fausse
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            ' Unlike level 0, this branch leaves the buffer boxes and Nombre2's visibility as they
            ' are, and makes both buttons visible while still disabled.
            Reponse.Enabled = True
            Reponse2.Visible = True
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

            ' This branch follows the same steps for capacity units.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()

            ' Only the six strings from ml at position 1 to hl at position 6 are drawn here.
            Dim Metre As String = "ml"
            Dim Decimetre As String = "cl"
            Dim Centimetre As String = "dl"
            Dim ElémentUn As String = "l"
            Dim Decametre As String = "dal"
            Dim Hectometre As String = "hl"
            Dim Kilometre As String = ""

            Randomize()

            Dim Entier1Tire As Integer
            Dim Entier2Tire As Integer

            Dim ElémentTire As Integer


            ' Int(6 * Rnd) + 1 falls between 1 and 6, so the seventh string is never reached and
            ' no seventh case is tested.
            Entier1Tire = CInt(Int((6 * (Rnd() + 0))) + 1)

            If Entier1Tire = 1 Then
                Nombre2.Text = Metre
            ElseIf Entier1Tire = 2 Then
                Nombre2.Text = Decimetre
            ElseIf Entier1Tire = 3 Then
                Nombre2.Text = Centimetre
            ElseIf Entier1Tire = 4 Then
                Nombre2.Text = ElémentUn
            ElseIf Entier1Tire = 5 Then
                Nombre2.Text = Decametre
            ElseIf Entier1Tire = 6 Then
                Nombre2.Text = Hectometre
            End If

            Randomize()

            ' The source unit draw uses the same 1 to 6 range, so both positions come from the
            ' same six units.
            Entier2Tire = CInt(Int((6 * (Rnd() + 0))) + 1)

            ElémentTire = CInt(Int((50 * (Rnd() + 0))))

            If Entier2Tire = 1 Then
                Nombre1.Text = ElémentTire.ToString & Metre.ToString
            ElseIf Entier2Tire = 2 Then
                Nombre1.Text = ElémentTire.ToString & Decimetre.ToString
            ElseIf Entier2Tire = 3 Then
                Nombre1.Text = ElémentTire.ToString & Centimetre.ToString
            ElseIf Entier2Tire = 4 Then
                Nombre1.Text = ElémentTire.ToString & ElémentUn.ToString
            ElseIf Entier2Tire = 5 Then
                Nombre1.Text = ElémentTire.ToString & Decametre.ToString
            ElseIf Entier2Tire = 6 Then
                Nombre1.Text = ElémentTire.ToString & Hectometre.ToString
            End If

            'Condition de remplissage du problème pour le niveau 3 
            If Entier2Tire - Entier1Tire = 1 Then

                ' With six units the gap ranges from -5 to 5, so no branch for 6 or -6 is needed.
                ' Example: "3hl" (position 6) into dl (position 3) gives d = 3, so 3 * 1000 =
                ' 3000.
                Tampon1Ok.Text = ElémentTire * 10

            ElseIf Entier2Tire - Entier1Tire = 2 Then

                Tampon1Ok.Text = ElémentTire * 100

            ElseIf Entier2Tire - Entier1Tire = 3 Then

                Tampon1Ok.Text = ElémentTire * 1000

            ElseIf Entier2Tire - Entier1Tire = 4 Then

                Tampon1Ok.Text = ElémentTire * 10000

            ElseIf Entier2Tire - Entier1Tire = 5 Then

                Tampon1Ok.Text = ElémentTire * 100000

            ElseIf Entier2Tire - Entier1Tire = 0 Then

                Tampon1Ok.Text = ElémentTire * 1

            End If
            '-------------------------------------------------------------------

            'Condition de remplissage du problème pour le niveau 3 avec des nombres décimaux
            If Entier2Tire - Entier1Tire = -1 Then

                ' Example: "3ml" (position 1) into l (position 4) gives d = -3, so 3 / 1000 =
                ' 0.003.
                Tampon1Ok.Text = ElémentTire / 10

            ElseIf Entier2Tire - Entier1Tire = -2 Then

                Tampon1Ok.Text = ElémentTire / 100

            ElseIf Entier2Tire - Entier1Tire = -3 Then

                Tampon1Ok.Text = ElémentTire / 1000

            ElseIf Entier2Tire - Entier1Tire = -4 Then

                Tampon1Ok.Text = ElémentTire / 10000

            ElseIf Entier2Tire - Entier1Tire = -5 Then

                ' The gap of -5 is the smallest possible here, and Format keeps that result in
                ' plain decimal digits.
                Tampon1Ok.Text = Format(ElémentTire / 100000, "0.#######")

            ElseIf Entier2Tire - Entier1Tire = 0 Then

                Tampon1Ok.Text = ElémentTire / 1

            End If
            '------------------------------------------------------------------------------------------------------------

            'Définition des index des items pour les caractéristiques des problèmes et des nombres
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            ' The same reuse of the two locals as row indexes happens after the answer has been
            ' stored.
            Entier1Tire = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            ElémentTire = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            'Détermination de la caractéristiques à prendre dans la prochaine question
            i = CInt(Int((i * (Rnd() + 0))))
            y = CInt(Int((y * (Rnd() + 0))))
            z = CInt(Int((z * (Rnd() + 0))))
            Entier1Tire = CInt(Int((Entier1Tire * (Rnd() + 0))))
            x = CInt(Int((x * (Rnd() + 0))))
            p = CInt(Int((p * (Rnd() + 0))))
            ElémentTire = CInt(Int((ElémentTire * (Rnd() + 0))))
            n = CInt(Int((n * (Rnd() + 0))))
            o = CInt(Int((o * (Rnd() + 0))))
            q = CInt(Int((q * (Rnd() + 0))))
            r = CInt(Int((r * (Rnd() + 0))))
            u = CInt(Int((u * (Rnd() + 0))))

            'Détermination des nombres à utiliser pour la prochaines questions
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)

            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(Entier1Tire)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(ElémentTire)
            QuestionDivisionN3 = ListView12.Items(n)
            QuestionChamp = ListView13.Items(o)
            Nom = ListView16.Items(u)

            ' The capacity question sentence is built the same way from the chosen ListView13 row.
            OperationFait.Text = QuestionChamp.SubItems(0).Text & Nombre1.Text & QuestionChamp.SubItems(1).Text & Nombre2.Text

            'Cacher pour plus tard l'afficharge d'une réponse vrai ou fausse
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            Reponse.Enabled = True
            ' Reponse2 is hidden in this branch, so only Reponse accepts an answer for capacity
            ' questions, while levels 0 and 1 show and enable Reponse2.
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ' The answer boxes are cleared here as well, including Reponse2 even though it stays
            ' hidden.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If

    End Sub

End Class
